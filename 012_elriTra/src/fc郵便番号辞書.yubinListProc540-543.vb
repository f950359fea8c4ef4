' Four private functions each cover one code prefix, 540 to 543. Each one builds a table of
' postal-code and address strings inside the call, passes it with the unchanged iCode to yubinSub,
' and returns yubinSub's result as it is. Each table lives only in a local array named cd, so the
' four functions share no fields with one another. All four use the same fixed layout: the n-th
' code text is at index 2n, its address is at 2n + 1, and cn is the last index. None of them looks
' at iCode, so a code with a different prefix is passed on all the same.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Builds the table for codes starting 540 and passes it with iCode to yubinSub, which produces
    ''' the result. This method never compares iCode to anything itself. The array is rebuilt on
    ''' every call, so nothing is kept between lookups.
    ''' </summary>
    Private Function yubinListProc540(iCode As String) As String
        '--- 初期処理 -----------------------------------------------------------
        Const cn As Short = 357
        ' VB declares cd with upper bound cn, so the array holds cn + 1 slots. Here 179 codes take
        ' two slots each, 358 slots in all, so the highest index is 357. Adding a code means
        ' raising cn by 2, or the new assignments past index 357 throw IndexOutOfRangeException
        ' when this method runs. If cn is set larger than needed, the extra slots stay Nothing.
        Dim cd(cn) As String
        '--- データセット -------------------------------------------------------
        Dim kIdx As Integer = 0
        ' Slots come in pairs. The code, written with a hyphen as in "540-0001", sits at an even
        ' index and its address at the next odd index. Every line but the last ends with kIdx +=
        ' 1; dropping one increment shifts every later entry and lets an address overwrite a code.
        cd(kIdx) = "540-0001" : kIdx += 1
        ' An address is three fields joined by vbTab: prefecture, then city and ward, then town or
        ' building floor. Every entry in these tables splits into exactly three parts on the tab.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見" : kIdx += 1
        ' The n-th entry, counting from zero, puts its code at index 2n. So 540-0002, the second
        ' entry, lands at index 2 and its address at 3. A pair's position comes only from how many
        ' lines come before it, never from the digits of the code.
        cd(kIdx) = "540-0002" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "大阪城" : kIdx += 1
        ' This method neither sorts nor checks for duplicates. The array handed on keeps exactly
        ' the order written here, and a code written twice gives two pairs with the same
        ' even-index text.
        cd(kIdx) = "540-0003" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "森ノ宮中央" : kIdx += 1
        ' Every address in the 540 table repeats the same first two fields literally. No shared
        ' constant holds them, so a change to the ward text has to be made on every odd-index line
        ' of the table.
        cd(kIdx) = "540-0004" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "玉造" : kIdx += 1
        ' Each code is eight characters of text: three digits, a hyphen, four digits. A code
        ' written here without the hyphen would be a different string from every other even-index
        ' entry.
        cd(kIdx) = "540-0005" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "上町" : kIdx += 1
        ' Across all 179 codes of this table, each even-index string is distinct, so each code
        ' appears at exactly one index.
        cd(kIdx) = "540-0006" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "法円坂" : kIdx += 1
        cd(kIdx) = "540-0007" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "馬場町" : kIdx += 1
        ' 540-0008 is entry 7, at index 14, and its address fills index 15. The next code,
        ' 540-0010, therefore starts at index 16. Numbers skipped in the code sequence take up no
        ' slots, because slots follow line count only.
        cd(kIdx) = "540-0008" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "大手前" : kIdx += 1
        ' The codes skip 540-0009, 540-0020 and 540-0030, so those codes have no pair in this
        ' table.
        cd(kIdx) = "540-0010" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "材木町" : kIdx += 1
        ' With 540-0010 at index 16, 540-0011 sits at 18. Inserting the absent 540-0009 before
        ' 540-0010 would push every later pair two slots higher. That is harmless only if cn is
        ' raised by 2 in the same change.
        cd(kIdx) = "540-0011" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "農人橋" : kIdx += 1
        cd(kIdx) = "540-0012" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "谷町" : kIdx += 1
        cd(kIdx) = "540-0013" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "内久宝寺町" : kIdx += 1
        cd(kIdx) = "540-0014" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "龍造寺町" : kIdx += 1
        cd(kIdx) = "540-0015" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "十二軒町" : kIdx += 1
        ' The run from 540-0010 to 540-0019 has no breaks: ten pairs at indexes 16 to 35.
        cd(kIdx) = "540-0016" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "神崎町" : kIdx += 1
        cd(kIdx) = "540-0017" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "松屋町住吉" : kIdx += 1
        cd(kIdx) = "540-0018" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "粉川町" : kIdx += 1
        cd(kIdx) = "540-0019" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "和泉町" : kIdx += 1
        ' 540-0021 is entry 18, so it sits at index 36, directly after the address of 540-0019 at
        ' 35.
        cd(kIdx) = "540-0021" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "大手通" : kIdx += 1
        cd(kIdx) = "540-0022" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "糸屋町" : kIdx += 1
        cd(kIdx) = "540-0023" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "北新町" : kIdx += 1
        cd(kIdx) = "540-0024" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "南新町" : kIdx += 1
        ' Town names in this table run from two to five characters and are not padded, so the
        ' address strings differ in total length. Only the two tab positions stay the same from
        ' line to line, because the first two fields are identical throughout the table.
        cd(kIdx) = "540-0025" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "徳井町" : kIdx += 1
        cd(kIdx) = "540-0026" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "内本町" : kIdx += 1
        cd(kIdx) = "540-0027" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "鎗屋町" : kIdx += 1
        cd(kIdx) = "540-0028" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "常盤町" : kIdx += 1
        cd(kIdx) = "540-0029" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "本町橋" : kIdx += 1
        ' 540-0031 is entry 27, at index 54. The codes from here through 540-0039 run without a
        ' break, nine pairs ending at index 71.
        cd(kIdx) = "540-0031" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "北浜東" : kIdx += 1
        cd(kIdx) = "540-0032" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "天満橋京町" : kIdx += 1
        cd(kIdx) = "540-0033" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "石町" : kIdx += 1
        cd(kIdx) = "540-0034" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "島町" : kIdx += 1
        ' From this run back to 540-0001, the four digits after the hyphen count upward with gaps
        ' only at the multiples of ten. Codes are ascending but not dense, so an entry's index
        ' cannot be computed from its code.
        cd(kIdx) = "540-0035" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "釣鐘町" : kIdx += 1
        cd(kIdx) = "540-0036" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "船越町" : kIdx += 1
        cd(kIdx) = "540-0037" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "内平野町" : kIdx += 1
        cd(kIdx) = "540-0038" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "内淡路町" : kIdx += 1
        ' 540-0039 is the last town code. Its address at index 71 is the final slot before the
        ' building blocks begin at index 72, so the 36 town entries fill exactly 72 slots.
        cd(kIdx) = "540-0039" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "東高麗橋" : kIdx += 1
        ' From here the codes in the 6000s give one building to each hundred block, and the last
        ' two digits are the floor, so 540-6015 carries the "１５階" text. Floor numbers inside the
        ' strings are full-width digits after a full-width space, not ASCII.
        cd(kIdx) = "540-6001" : kIdx += 1
        ' Building entries keep the same first two fields and put both the building name and the
        ' floor into the third field. Splitting on vbTab alone therefore leaves name and floor
        ' joined, and separating them needs a further split on the full-width space.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１階" : kIdx += 1
        cd(kIdx) = "540-6002" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２階" : kIdx += 1
        cd(kIdx) = "540-6003" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３階" : kIdx += 1
        cd(kIdx) = "540-6004" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　４階" : kIdx += 1
        cd(kIdx) = "540-6005" : kIdx += 1
        ' On every floor line of all four building blocks, the code's last two digits match the
        ' floor number in the text; here 540-6005 pairs with ５階. Both are typed by hand, so
        ' changing one does not update the other.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　５階" : kIdx += 1
        cd(kIdx) = "540-6006" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　６階" : kIdx += 1
        cd(kIdx) = "540-6007" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　７階" : kIdx += 1
        cd(kIdx) = "540-6008" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　８階" : kIdx += 1
        cd(kIdx) = "540-6009" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　９階" : kIdx += 1
        cd(kIdx) = "540-6010" : kIdx += 1
        ' Floors from ten upward use two full-width digits, so this third field is one character
        ' longer than the one for 540-6009. Anything that reads the floor must allow for both
        ' lengths.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１０階" : kIdx += 1
        cd(kIdx) = "540-6011" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１１階" : kIdx += 1
        cd(kIdx) = "540-6012" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１２階" : kIdx += 1
        cd(kIdx) = "540-6013" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１３階" : kIdx += 1
        cd(kIdx) = "540-6014" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１４階" : kIdx += 1
        cd(kIdx) = "540-6015" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１５階" : kIdx += 1
        cd(kIdx) = "540-6016" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１６階" : kIdx += 1
        cd(kIdx) = "540-6017" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１７階" : kIdx += 1
        cd(kIdx) = "540-6018" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１８階" : kIdx += 1
        cd(kIdx) = "540-6019" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　１９階" : kIdx += 1
        cd(kIdx) = "540-6020" : kIdx += 1
        ' Floors 1 to 37 of the first block fill indexes 72 to 145. With the name-only entry
        ' added, the block covers 38 codes and 76 slots, ending at 147.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２０階" : kIdx += 1
        cd(kIdx) = "540-6021" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２１階" : kIdx += 1
        cd(kIdx) = "540-6022" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２２階" : kIdx += 1
        cd(kIdx) = "540-6023" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２３階" : kIdx += 1
        cd(kIdx) = "540-6024" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２４階" : kIdx += 1
        cd(kIdx) = "540-6025" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２５階" : kIdx += 1
        cd(kIdx) = "540-6026" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２６階" : kIdx += 1
        cd(kIdx) = "540-6027" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２７階" : kIdx += 1
        cd(kIdx) = "540-6028" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２８階" : kIdx += 1
        cd(kIdx) = "540-6029" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　２９階" : kIdx += 1
        cd(kIdx) = "540-6030" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３０階" : kIdx += 1
        cd(kIdx) = "540-6031" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３１階" : kIdx += 1
        cd(kIdx) = "540-6032" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３２階" : kIdx += 1
        cd(kIdx) = "540-6033" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３３階" : kIdx += 1
        cd(kIdx) = "540-6034" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３４階" : kIdx += 1
        cd(kIdx) = "540-6035" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３５階" : kIdx += 1
        cd(kIdx) = "540-6036" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３６階" : kIdx += 1
        cd(kIdx) = "540-6037" : kIdx += 1
        ' Floor 37 is the top floor listed for this block, and its address fills index 145. The
        ' codes 540-6038 to 540-6089 do not appear, so 540-6090 follows at index 146 with no empty
        ' slots between.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー　３７階" : kIdx += 1
        ' The xx90 code in each building block carries the building name with no floor, kept apart
        ' from the numbered floors. Here 540-6090 follows floor 37.
        cd(kIdx) = "540-6090" : kIdx += 1
        ' The name-only address for 540-6090 lands at index 147, so the second block starts at
        ' 148. Its third field is the bare building name, with no full-width space and no floor
        ' suffix.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見クリスタルタワー" : kIdx += 1
        ' 540-6101 opens the second block at index 148. The hundreds digit moves from 0 to 1 here,
        ' and that change alone marks the switch from the first building's codes to the second's.
        cd(kIdx) = "540-6101" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１階" : kIdx += 1
        cd(kIdx) = "540-6102" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２階" : kIdx += 1
        cd(kIdx) = "540-6103" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３階" : kIdx += 1
        cd(kIdx) = "540-6104" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　４階" : kIdx += 1
        cd(kIdx) = "540-6105" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　５階" : kIdx += 1
        cd(kIdx) = "540-6106" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　６階" : kIdx += 1
        cd(kIdx) = "540-6107" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　７階" : kIdx += 1
        cd(kIdx) = "540-6108" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　８階" : kIdx += 1
        cd(kIdx) = "540-6109" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　９階" : kIdx += 1
        cd(kIdx) = "540-6110" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１０階" : kIdx += 1
        cd(kIdx) = "540-6111" : kIdx += 1
        ' This block's building name uses full-width Latin letters as well as full-width floor
        ' digits. A comparison written with ASCII letters will not match these strings unless
        ' character width is normalised first.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１１階" : kIdx += 1
        cd(kIdx) = "540-6112" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１２階" : kIdx += 1
        cd(kIdx) = "540-6113" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１３階" : kIdx += 1
        cd(kIdx) = "540-6114" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１４階" : kIdx += 1
        cd(kIdx) = "540-6115" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１５階" : kIdx += 1
        cd(kIdx) = "540-6116" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１６階" : kIdx += 1
        cd(kIdx) = "540-6117" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１７階" : kIdx += 1
        cd(kIdx) = "540-6118" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１８階" : kIdx += 1
        cd(kIdx) = "540-6119" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　１９階" : kIdx += 1
        cd(kIdx) = "540-6120" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２０階" : kIdx += 1
        cd(kIdx) = "540-6121" : kIdx += 1
        ' Floor n of the second block has its code at 148 + 2(n − 1) and its address one slot
        ' later. For n = 21 that gives the code on the line above at 188 and this address at 189.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２１階" : kIdx += 1
        cd(kIdx) = "540-6122" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２２階" : kIdx += 1
        cd(kIdx) = "540-6123" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２３階" : kIdx += 1
        cd(kIdx) = "540-6124" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２４階" : kIdx += 1
        cd(kIdx) = "540-6125" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２５階" : kIdx += 1
        cd(kIdx) = "540-6126" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２６階" : kIdx += 1
        cd(kIdx) = "540-6127" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２７階" : kIdx += 1
        cd(kIdx) = "540-6128" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２８階" : kIdx += 1
        cd(kIdx) = "540-6129" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　２９階" : kIdx += 1
        cd(kIdx) = "540-6130" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３０階" : kIdx += 1
        cd(kIdx) = "540-6131" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３１階" : kIdx += 1
        cd(kIdx) = "540-6132" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３２階" : kIdx += 1
        cd(kIdx) = "540-6133" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３３階" : kIdx += 1
        cd(kIdx) = "540-6134" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３４階" : kIdx += 1
        cd(kIdx) = "540-6135" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３５階" : kIdx += 1
        cd(kIdx) = "540-6136" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３６階" : kIdx += 1
        cd(kIdx) = "540-6137" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３７階" : kIdx += 1
        cd(kIdx) = "540-6138" : kIdx += 1
        ' Floor 38's address fills index 223, the last floor slot of the second block. That makes
        ' this block one floor taller than the first.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー　３８階" : kIdx += 1
        ' This block runs to floor 38, one more than the block before it. The blocks are not the
        ' same size, so each one has to be counted on its own when cn is recomputed.
        cd(kIdx) = "540-6190" : kIdx += 1
        ' The name-only address for 540-6190 fills index 225. The second block therefore covers
        ' indexes 148 to 225: 78 slots for 39 codes.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見ＭＩＤタワー" : kIdx += 1
        ' 540-6201 opens the third block at index 226. Like the second block it runs to floor 38,
        ' so floor n has its code at 226 + 2(n − 1), which reaches 300 for floor 38.
        cd(kIdx) = "540-6201" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１階" : kIdx += 1
        cd(kIdx) = "540-6202" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２階" : kIdx += 1
        cd(kIdx) = "540-6203" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３階" : kIdx += 1
        cd(kIdx) = "540-6204" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　４階" : kIdx += 1
        cd(kIdx) = "540-6205" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　５階" : kIdx += 1
        cd(kIdx) = "540-6206" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　６階" : kIdx += 1
        cd(kIdx) = "540-6207" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　７階" : kIdx += 1
        cd(kIdx) = "540-6208" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　８階" : kIdx += 1
        cd(kIdx) = "540-6209" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　９階" : kIdx += 1
        cd(kIdx) = "540-6210" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１０階" : kIdx += 1
        cd(kIdx) = "540-6211" : kIdx += 1
        ' Each line carries its own full copy of this block's building name. Renaming the building
        ' means editing all 39 address strings of the block, the floor entries and the name-only
        ' entry alike.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１１階" : kIdx += 1
        cd(kIdx) = "540-6212" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１２階" : kIdx += 1
        cd(kIdx) = "540-6213" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１３階" : kIdx += 1
        cd(kIdx) = "540-6214" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１４階" : kIdx += 1
        cd(kIdx) = "540-6215" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１５階" : kIdx += 1
        cd(kIdx) = "540-6216" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１６階" : kIdx += 1
        cd(kIdx) = "540-6217" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１７階" : kIdx += 1
        cd(kIdx) = "540-6218" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１８階" : kIdx += 1
        cd(kIdx) = "540-6219" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　１９階" : kIdx += 1
        cd(kIdx) = "540-6220" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２０階" : kIdx += 1
        cd(kIdx) = "540-6221" : kIdx += 1
        ' The floor codes in this block count up by one from 01 with no gaps. Position and digits
        ' stay in step: the code at index 226 + 2k ends in k + 1, for k from 0 to 37.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２１階" : kIdx += 1
        cd(kIdx) = "540-6222" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２２階" : kIdx += 1
        cd(kIdx) = "540-6223" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２３階" : kIdx += 1
        cd(kIdx) = "540-6224" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２４階" : kIdx += 1
        cd(kIdx) = "540-6225" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２５階" : kIdx += 1
        cd(kIdx) = "540-6226" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２６階" : kIdx += 1
        cd(kIdx) = "540-6227" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２７階" : kIdx += 1
        cd(kIdx) = "540-6228" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２８階" : kIdx += 1
        cd(kIdx) = "540-6229" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　２９階" : kIdx += 1
        cd(kIdx) = "540-6230" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３０階" : kIdx += 1
        cd(kIdx) = "540-6231" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３１階" : kIdx += 1
        cd(kIdx) = "540-6232" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３２階" : kIdx += 1
        cd(kIdx) = "540-6233" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３３階" : kIdx += 1
        cd(kIdx) = "540-6234" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３４階" : kIdx += 1
        cd(kIdx) = "540-6235" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３５階" : kIdx += 1
        cd(kIdx) = "540-6236" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３６階" : kIdx += 1
        cd(kIdx) = "540-6237" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３７階" : kIdx += 1
        cd(kIdx) = "540-6238" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー　３８階" : kIdx += 1
        ' 540-6290 is entry 151, at index 302, directly after floor 38's address at 301. The third
        ' block thus spans indexes 226 to 303.
        cd(kIdx) = "540-6290" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見パナソニックタワー" : kIdx += 1
        ' This block stops at floor 26 before its 540-6390 entry. The 540 table therefore totals
        ' 36 town codes plus 38, 39, 39 and 27 building entries, 179 codes in all.
        cd(kIdx) = "540-6301" : kIdx += 1
        ' The fourth block begins at index 304 with 540-6301. Its 26 floors occupy indexes 304 to
        ' 355, which leaves only 356 and 357 for its name-only pair.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１階" : kIdx += 1
        cd(kIdx) = "540-6302" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２階" : kIdx += 1
        cd(kIdx) = "540-6303" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　３階" : kIdx += 1
        cd(kIdx) = "540-6304" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　４階" : kIdx += 1
        cd(kIdx) = "540-6305" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　５階" : kIdx += 1
        cd(kIdx) = "540-6306" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　６階" : kIdx += 1
        cd(kIdx) = "540-6307" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　７階" : kIdx += 1
        cd(kIdx) = "540-6308" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　８階" : kIdx += 1
        cd(kIdx) = "540-6309" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　９階" : kIdx += 1
        cd(kIdx) = "540-6310" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１０階" : kIdx += 1
        cd(kIdx) = "540-6311" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１１階" : kIdx += 1
        cd(kIdx) = "540-6312" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１２階" : kIdx += 1
        cd(kIdx) = "540-6313" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１３階" : kIdx += 1
        cd(kIdx) = "540-6314" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１４階" : kIdx += 1
        cd(kIdx) = "540-6315" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１５階" : kIdx += 1
        cd(kIdx) = "540-6316" : kIdx += 1
        ' Floor 16's address sits at index 335, because its code is at 304 + 2 × 15 = 334.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１６階" : kIdx += 1
        cd(kIdx) = "540-6317" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１７階" : kIdx += 1
        cd(kIdx) = "540-6318" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１８階" : kIdx += 1
        cd(kIdx) = "540-6319" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　１９階" : kIdx += 1
        cd(kIdx) = "540-6320" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２０階" : kIdx += 1
        cd(kIdx) = "540-6321" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２１階" : kIdx += 1
        cd(kIdx) = "540-6322" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２２階" : kIdx += 1
        cd(kIdx) = "540-6323" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２３階" : kIdx += 1
        cd(kIdx) = "540-6324" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２４階" : kIdx += 1
        cd(kIdx) = "540-6325" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２５階" : kIdx += 1
        cd(kIdx) = "540-6326" : kIdx += 1
        ' Floor 26 is the last floor in this block, at indexes 354 and 355. The jump to 540-6390
        ' on the next line adds no blank slots, because codes that are not listed take up no
        ' lines.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル　２６階" : kIdx += 1
        ' 540-6390 takes index 356, and its address on the next line takes 357, the upper bound.
        ' kIdx ends at 357 rather than 358 because the final line does not advance it.
        cd(kIdx) = "540-6390" : kIdx += 1
        ' The final assignment has no kIdx += 1 because no slot follows it. A new entry appended
        ' after this line needs that increment added here first, along with cn raised by 2.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "城見松下ＩＭＰビル"
        '--- 戻り値 -------------------------------------------------------------
        Return yubinSub(iCode, cd)
    End Function

    ''' <summary>
    ''' Same pair layout as the 540 table, for codes starting 541. Every address here is in one
    ''' ward.
    ''' </summary>
    Private Function yubinListProc541(iCode As String) As String
        '--- 初期処理 -----------------------------------------------------------
        Const cn As Short = 33
        ' 17 codes take 34 slots, indexes 0 to 33, which is why cn is 33.
        Dim cd(cn) As String
        '--- データセット -------------------------------------------------------
        Dim kIdx As Integer = 0
        ' Indexes start again at 0 in this method's own cd, so no index arithmetic from the 540
        ' table carries over. 541-0041 therefore sits at index 0 even though it is not the lowest
        ' possible 541 code.
        cd(kIdx) = "541-0041" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "北浜" : kIdx += 1
        cd(kIdx) = "541-0042" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "今橋" : kIdx += 1
        cd(kIdx) = "541-0043" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "高麗橋" : kIdx += 1
        cd(kIdx) = "541-0044" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "伏見町" : kIdx += 1
        ' The codes are stored as text, so leading zeros such as those in 0045 are kept exactly as
        ' written. Turning a code into a number would drop them and break equality with strings
        ' written this way.
        cd(kIdx) = "541-0045" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "道修町" : kIdx += 1
        cd(kIdx) = "541-0046" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "平野町" : kIdx += 1
        ' Town names in this table run from two to five characters. As in the 540 table, the first
        ' two fields never change from line to line.
        cd(kIdx) = "541-0047" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "淡路町" : kIdx += 1
        cd(kIdx) = "541-0048" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "瓦町" : kIdx += 1
        ' The table jumps from 541-0048 to 541-0051, so 541-0049 and 541-0050 are not present.
        cd(kIdx) = "541-0051" : kIdx += 1
        ' 541-0051 is entry 8, at index 16. The codes 541-0041 to 541-0048 fill indexes 0 to 15
        ' before it.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "備後町" : kIdx += 1
        cd(kIdx) = "541-0052" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "安土町" : kIdx += 1
        cd(kIdx) = "541-0053" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "本町" : kIdx += 1
        cd(kIdx) = "541-0054" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "南本町" : kIdx += 1
        cd(kIdx) = "541-0055" : kIdx += 1
        ' The codes 541-0051 through 541-0059 form nine unbroken pairs, filling indexes 16 to 33,
        ' where the 34-slot array ends.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "船場中央" : kIdx += 1
        cd(kIdx) = "541-0056" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "久太郎町" : kIdx += 1
        cd(kIdx) = "541-0057" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "北久宝寺町" : kIdx += 1
        cd(kIdx) = "541-0058" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "南久宝寺町" : kIdx += 1
        ' 541-0059 is entry 16, at index 32. Its address on the next line is written to index 33,
        ' the upper bound set by cn.
        cd(kIdx) = "541-0059" : kIdx += 1
        ' This is the last slot, index 33, so kIdx is not advanced after it.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "博労町"
        '--- 戻り値 -------------------------------------------------------------
        Return yubinSub(iCode, cd)
    End Function

    ''' <summary>
    ''' Table for codes starting 542, with the same pair layout and three tab-separated fields as
    ''' the others.
    ''' </summary>
    Private Function yubinListProc542(iCode As String) As String
        '--- 初期処理 -----------------------------------------------------------
        Const cn As Short = 41
        ' 21 codes take 42 slots, indexes 0 to 41, so cn is 41.
        Dim cd(cn) As String
        '--- データセット -------------------------------------------------------
        Dim kIdx As Integer = 0
        ' The same four trailing digits and the same town text appear as 540-0012 in the 540
        ' table. The two entries differ only in the three-digit prefix.
        cd(kIdx) = "542-0012" : kIdx += 1
        ' The 542 table opens with 542-0012 and then jumps to 542-0061. The two codes are far
        ' apart in number, yet they sit at indexes 0 and 2.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "谷町" : kIdx += 1
        cd(kIdx) = "542-0061" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "安堂寺町" : kIdx += 1
        cd(kIdx) = "542-0062" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "上本町西" : kIdx += 1
        cd(kIdx) = "542-0063" : kIdx += 1
        ' The codes 542-0061 to 542-0067 fill indexes 2 to 15. Because 542-0068 to 542-0070 are
        ' absent, 542-0071 begins at index 16.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "東平" : kIdx += 1
        cd(kIdx) = "542-0064" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "上汐" : kIdx += 1
        cd(kIdx) = "542-0065" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "中寺" : kIdx += 1
        cd(kIdx) = "542-0066" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "瓦屋町" : kIdx += 1
        cd(kIdx) = "542-0067" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "松屋町" : kIdx += 1
        ' 542-0071 is entry 8, at index 16. The seven codes 542-0071 to 542-0077 run up to index
        ' 29.
        cd(kIdx) = "542-0071" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "道頓堀" : kIdx += 1
        cd(kIdx) = "542-0072" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "高津" : kIdx += 1
        cd(kIdx) = "542-0073" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "日本橋" : kIdx += 1
        cd(kIdx) = "542-0074" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "千日前" : kIdx += 1
        cd(kIdx) = "542-0075" : kIdx += 1
        ' Town fields can overlap in part as well as in full: the town 難波 on the next address line
        ' is the start of this one. A prefix match on that text returns both pairs.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "難波千日前" : kIdx += 1
        cd(kIdx) = "542-0076" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "難波" : kIdx += 1
        cd(kIdx) = "542-0077" : kIdx += 1
        ' 542-0071 and 542-0077 both carry this same address string, so mapping an address back to
        ' a code is not one-to-one.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "道頓堀" : kIdx += 1
        ' 542-0081 is entry 15, at index 30. The six codes from 542-0081 to 542-0086 close the
        ' table at index 41.
        cd(kIdx) = "542-0081" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "南船場" : kIdx += 1
        cd(kIdx) = "542-0082" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "島之内" : kIdx += 1
        cd(kIdx) = "542-0083" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "東心斎橋" : kIdx += 1
        cd(kIdx) = "542-0084" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "宗右衛門町" : kIdx += 1
        cd(kIdx) = "542-0085" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "心斎橋筋" : kIdx += 1
        ' 542-0086 is entry 20, at index 40. Its address on the next line fills index 41, the
        ' upper bound set by cn.
        cd(kIdx) = "542-0086" : kIdx += 1
        ' This is the last slot, index 41, so no increment follows.
        cd(kIdx) = "大阪府" & vbTab & "大阪市中央区" & vbTab & "西心斎橋"
        '--- 戻り値 -------------------------------------------------------------
        Return yubinSub(iCode, cd)
    End Function

    ''' <summary>
    ''' Table for codes starting 543. Its ward differs from the one used in the 540 to 542 tables,
    ''' so ward text cannot be carried over when entries are copied between tables.
    ''' </summary>
    Private Function yubinListProc543(iCode As String) As String
        '--- 初期処理 -----------------------------------------------------------
        Const cn As Short = 91
        ' 46 codes take 92 slots, indexes 0 to 91, so cn is 91.
        Dim cd(cn) As String
        '--- データセット -------------------------------------------------------
        Dim kIdx As Integer = 0
        ' 543-0000 is listed first as an entry of its own, with a ward but no town.
        cd(kIdx) = "543-0000" : kIdx += 1
        ' The third field is an empty string, so this value ends with the vbTab. Splitting on the
        ' tab still yields three parts, the last one empty.
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "" : kIdx += 1
        ' 543-0001 follows the ward-only 543-0000 and sits at index 2. The ward-only entry takes a
        ' full pair of slots, just like the town entries.
        cd(kIdx) = "543-0001" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "上本町" : kIdx += 1
        ' 543-0002 is entry 2, at index 4. After it the codes jump to 543-0011, so the indexes
        ' stay contiguous while the numbers do not.
        cd(kIdx) = "543-0002" : kIdx += 1
        ' This town text also appears under 542-0064 with a different ward, so the town field
        ' alone does not identify a code.
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "上汐" : kIdx += 1
        ' 543-0011 is entry 3, at index 6. The eight codes through 543-0018 fill indexes 6 to 21.
        cd(kIdx) = "543-0011" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "清水谷町" : kIdx += 1
        cd(kIdx) = "543-0012" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "空堀町" : kIdx += 1
        cd(kIdx) = "543-0013" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "玉造本町" : kIdx += 1
        cd(kIdx) = "543-0014" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "玉造元町" : kIdx += 1
        cd(kIdx) = "543-0015" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "真田山町" : kIdx += 1
        cd(kIdx) = "543-0016" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "餌差町" : kIdx += 1
        cd(kIdx) = "543-0017" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "城南寺町" : kIdx += 1
        cd(kIdx) = "543-0018" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "空清町" : kIdx += 1
        ' 543-0021 is entry 11, at index 22. 543-0019 and 543-0020 have no pairs, and the eight
        ' codes through 543-0028 end at index 37.
        cd(kIdx) = "543-0021" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "東高津町" : kIdx += 1
        cd(kIdx) = "543-0022" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "味原本町" : kIdx += 1
        cd(kIdx) = "543-0023" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "味原町" : kIdx += 1
        cd(kIdx) = "543-0024" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "舟橋町" : kIdx += 1
        cd(kIdx) = "543-0025" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "下味原町" : kIdx += 1
        cd(kIdx) = "543-0026" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "東上町" : kIdx += 1
        cd(kIdx) = "543-0027" : kIdx += 1
        ' Several town fields in this table write ケ as a full-size katakana. A search using the
        ' small form ヶ will not match these strings unless the text is normalised first.
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "筆ケ崎町" : kIdx += 1
        cd(kIdx) = "543-0028" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "小橋町" : kIdx += 1
        ' 543-0031 is entry 19, at index 38. The run from 543-0031 to 543-0037 ends at index 51.
        cd(kIdx) = "543-0031" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "石ケ辻町" : kIdx += 1
        cd(kIdx) = "543-0032" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "細工谷" : kIdx += 1
        cd(kIdx) = "543-0033" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "堂ケ芝" : kIdx += 1
        cd(kIdx) = "543-0034" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "松ケ鼻町" : kIdx += 1
        cd(kIdx) = "543-0035" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "北山町" : kIdx += 1
        cd(kIdx) = "543-0036" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "小宮町" : kIdx += 1
        cd(kIdx) = "543-0037" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "上之宮町" : kIdx += 1
        ' 543-0041 is entry 26, at index 52. The five codes through 543-0045 end at index 61.
        cd(kIdx) = "543-0041" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "真法院町" : kIdx += 1
        cd(kIdx) = "543-0042" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "烏ケ辻" : kIdx += 1
        cd(kIdx) = "543-0043" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "勝山" : kIdx += 1
        cd(kIdx) = "543-0044" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "国分町" : kIdx += 1
        cd(kIdx) = "543-0045" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "寺田町" : kIdx += 1
        ' 543-0051 is entry 31, at index 62. The six codes through 543-0056 take indexes 62 to 73.
        cd(kIdx) = "543-0051" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "四天王寺" : kIdx += 1
        cd(kIdx) = "543-0052" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "大道" : kIdx += 1
        cd(kIdx) = "543-0053" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "北河堀町" : kIdx += 1
        cd(kIdx) = "543-0054" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "南河堀町" : kIdx += 1
        cd(kIdx) = "543-0055" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "悲田院町" : kIdx += 1
        cd(kIdx) = "543-0056" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "堀越町" : kIdx += 1
        ' 543-0061 is entry 37, at index 74. 543-0063 ends that group with its address at index
        ' 79.
        cd(kIdx) = "543-0061" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "伶人町" : kIdx += 1
        cd(kIdx) = "543-0062" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "逢阪" : kIdx += 1
        cd(kIdx) = "543-0063" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "茶臼山町" : kIdx += 1
        ' 543-0071 is entry 40, at index 80. The six codes through 543-0076 fill the last twelve
        ' slots, 80 to 91.
        cd(kIdx) = "543-0071" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "生玉町" : kIdx += 1
        cd(kIdx) = "543-0072" : kIdx += 1
        ' The town fields for 543-0071 to 543-0073 all begin with the same two characters. A
        ' prefix search on those characters matches three pairs in a row.
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "生玉前町" : kIdx += 1
        cd(kIdx) = "543-0073" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "生玉寺町" : kIdx += 1
        cd(kIdx) = "543-0074" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "六万体町" : kIdx += 1
        cd(kIdx) = "543-0075" : kIdx += 1
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "夕陽丘町" : kIdx += 1
        ' 543-0076 is entry 45, at index 90. Its address on the next line goes to index 91, the
        ' upper bound.
        cd(kIdx) = "543-0076" : kIdx += 1
        ' This is the last slot, index 91, so no increment follows.
        cd(kIdx) = "大阪府" & vbTab & "大阪市天王寺区" & vbTab & "下寺町"
        '--- 戻り値 -------------------------------------------------------------
        Return yubinSub(iCode, cd)
    End Function

End Class
