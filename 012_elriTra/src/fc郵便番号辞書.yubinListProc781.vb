' Fills a flat string array with 605 code/address pairs for postal codes beginning with 781,
' passes it with the caller's code to yubinSub, and returns that method's result. Each pair takes
' two assignments, and each assignment is followed by one increment of iIndex, so slots fill
' strictly in source order from 0 to 1209. The ReDim size and the number of pairs written must
' agree. Each address is three fields joined by vbTab. Some codes occur in more than one pair, and
' the same town text occurs under more than one code.
Option Strict Off
Option Explicit On

Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Builds the dictionary list for every postal code starting with 781 and hands it, with
    ''' iCode unchanged, to yubinSub, which does the actual lookup. The list is a local array
    ''' rebuilt on every call: 605 pairs, 1210 strings. Nothing here checks iCode for Nothing,
    ''' an empty string or a code outside 781, so those cases behave however yubinSub treats
    ''' them.
    ''' </summary>
    Private Function yubinListProc781(iCode As String) As String
        ' READ_LEN is one less than the number of slots each entry uses. READ_LEN + 1 is
        ' therefore 2 (one code slot, one address slot), which is the factor in the ReDim
        ' below. Changing this constant changes the array size without changing how many slots
        ' each entry below actually writes.
        Const READ_LEN As Integer = 2 - 1 '2行ずつ読み込む
        ' iIndex is the only write cursor. It starts at 0 and ends at 1210, which is 605 × 2 and
        ' one past the last valid index. Nothing reads it after the final increment, so that end
        ' value has no effect on what is returned.
        Dim iIndex As Integer
        ' A flat array rather than a two-dimensional one. Codes sit at even indices and their
        ' addresses at the odd index right after, so yubinSub receives alternating
        ' code/address strings.
        Dim strYubin() As String

        ' 605 must equal the number of code/address pairs written below: 605 × 2 = 1210
        ' elements, upper bound 1209. Adding a pair without raising 605 makes the last write
        ' throw IndexOutOfRangeException. Raising 605 without adding pairs leaves the trailing
        ' slots as Nothing, and they are passed to yubinSub along with the rest.
        ReDim strYubin(605 * (READ_LEN + 1) - 1)
        ' Starting at 0 puts entry n's code at index 2n and its address at 2n + 1. For
        ' example, 781-0011 is the second pair and lands in slots 2 and 3, and the last pair,
        ' 781-8136, lands in slots 1208 and 1209.
        iIndex = 0

        ' Every code here is stored as three digits, a hyphen and four digits. The pairs run
        ' in ascending code order, and a new pair belongs at its code's position.
        strYubin(iIndex) = "781-0010"
        ' Each assignment is followed by exactly one increment. Dropping or doubling any
        ' single increment shifts every later code into an address slot and every address into
        ' a code slot, and the array overflows or ends short.
        iIndex = iIndex + 1
        ' The address holds three tab-separated fields: prefecture, municipality, then town.
        ' For towns and villages the municipality field includes the district name, as in
        ' 高岡郡越知町 further down.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "薊野"
        ' This second increment moves iIndex to the next even index, here 2, so the next code
        ' again lands in a code slot.
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0011"
        iIndex = iIndex + 1
        ' Every address in this first run has the same first two fields, "高知県" and "高知市", so
        ' within the run only the third field differs from pair to pair.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "薊野北町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0012"
        iIndex = iIndex + 1
        ' This is pair 3, so its code sits at slot 4 and this address at slot 5.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "薊野東町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0013"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "薊野中町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0014"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "薊野南町"
        iIndex = iIndex + 1

        ' 781-0015 is pair 6 and ends at slot 11, which leaves iIndex at 12 when 781-0111 is
        ' written.
        strYubin(iIndex) = "781-0015"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "薊野西町"
        iIndex = iIndex + 1

        ' The jump from 781-0015 to 781-0111 is only a gap in the codes. There is no separator
        ' entry, and the next pair follows directly at the next even index.
        strYubin(iIndex) = "781-0111"
        iIndex = iIndex + 1
        ' The town field can be a single character, as here. This is pair 7, at slots 12 and 13.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "池"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0112"
        iIndex = iIndex + 1
        ' 781-0112 to 781-0114 follow 0111 with no gaps. Each still needs its own four lines,
        ' because nothing here loops over a range of codes.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "仁井田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0113"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "種崎"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0114"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "十津"
        iIndex = iIndex + 1

        ' 781-0240 is pair 11, so it is written at slot 20 with its address at 21.
        strYubin(iIndex) = "781-0240"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "横浜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0241"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "横浜新町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0242"
        iIndex = iIndex + 1
        ' 横浜, 横浜新町, 横浜西町, 横浜東町 and 横浜南町 share a leading 横浜 but are separate strings under separate
        ' codes. Only the code picks one of them.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "横浜西町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0243"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "横浜東町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0244"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "横浜南町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0245"
        iIndex = iIndex + 1
        ' 長浜蒔絵台 sits between the 横浜 run and 瀬戸 because its code, 0245, falls there, even though
        ' its town text does not share the 横浜 prefix.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "長浜蒔絵台"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0250"
        iIndex = iIndex + 1
        ' The town text 瀬戸 also appears at 781-3337 under 土佐郡土佐町. The two addresses differ in the
        ' municipality field, and the codes differ too.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "瀬戸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0251"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "瀬戸西町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0252"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "瀬戸東町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0253"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "瀬戸南町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0261"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "御畳瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0262"
        iIndex = iIndex + 1
        ' 浦戸 is pair 22, at slots 42 and 43. The next code, 0270, skips 0263 to 0269.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "浦戸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0270"
        iIndex = iIndex + 1
        ' 長浜 (781-0270) and 長浜蒔絵台 (781-0245) are distinct entries with distinct codes. A
        ' lookup is keyed on the code, so a town name that prefixes another does not matter
        ' here.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "長浜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0271"
        iIndex = iIndex + 1
        ' 長浜宮田 is pair 24 and ends at slot 47, so the 春野町 run starts writing at slot 48.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "長浜宮田"
        iIndex = iIndex + 1

        ' The 春野町 pairs from 781-0301 to 781-0325 all carry the 町 prefix inside the town
        ' field. The municipality field stays 高知市.
        strYubin(iIndex) = "781-0301"
        iIndex = iIndex + 1
        ' 春野町弘岡上 is pair 25, at slots 48 and 49. The codes 0301 to 0303 run 上, 中, 下 in code order.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町弘岡上"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0302"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町弘岡中"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0303"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町弘岡下"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0304"
        iIndex = iIndex + 1
        ' After 0304 the codes jump to 0311. The jump is only a gap in the values, and the pair
        ' counter just goes on.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町西分"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0311"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町芳原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0312"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町平和"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0313"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町内ノ谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0314"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町南ケ丘"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0315"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町東諸木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0316"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町西諸木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0321"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町秋山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0322"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町甲殿"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0323"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町仁ノ"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0324"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町西畑"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-0325"
        iIndex = iIndex + 1
        ' 春野町森山 is pair 39 and ends the first 高知市 run at slot 77. The bare town text 森山 appears
        ' again under 吾川郡仁淀川町 at 781-1755.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "春野町森山"
        iIndex = iIndex + 1

        ' The town field is empty here, so the address string ends with a tab: "高知県", tab,
        ' "土佐市", tab. Splitting it on tab still yields three fields, the last one empty, which
        ' keeps the field count the same as in the other entries.
        strYubin(iIndex) = "781-1100"
        iIndex = iIndex + 1
        ' This pair is pair 40. Its code is at slot 78 and this address, with the empty third
        ' field, is at slot 79.
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1101"
        iIndex = iIndex + 1
        ' 高岡町甲 to 高岡町丁 (1101 to 1104) differ only in the last character of the town field. Each
        ' has its own code.
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "高岡町甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1102"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "高岡町乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1103"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "高岡町丙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1104"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "高岡町丁"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1105"
        iIndex = iIndex + 1
        ' 蓮池 at 1105 closes this block. The codes then jump to 1111.
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "蓮池"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1111"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "北地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1112"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "福田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1113"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "甲原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1114"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "谷地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1121"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "東鴨地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1122"
        iIndex = iIndex + 1
        ' 本村 also appears as the whole town field under 吾川郡仁淀川町 (781-1521) and 高岡郡日高村 (781-2164).
        ' Three pairs share this town text, each under a different code and municipality.
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "本村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1123"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "西鴨地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1124"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "宮ノ内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1125"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "積善寺"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1131"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "永野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1132"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "市野々"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1133"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "鷹ノ巣"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1134"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "家俊"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1135"
        iIndex = iIndex + 1
        ' 太郎丸 here is the full town field. Under 香美市 at 781-4214 it appears inside 香北町太郎丸, a
        ' different string.
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "太郎丸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1136"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "浅井"
        iIndex = iIndex + 1

        ' 岩戸 also appears under 吾川郡仁淀川町 with 781-1512. Town names repeat across municipalities
        ' throughout this list, and only the code distinguishes them.
        strYubin(iIndex) = "781-1141"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "岩戸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1142"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "出間"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1143"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "波介"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1151"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "中島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1152"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "用石"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1153"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "塚地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1154"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "新居"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1161"
        iIndex = iIndex + 1
        ' 宇佐町宇佐 to 宇佐町竜 (1161 to 1165) all begin with 宇佐町. That prefix lives inside the town
        ' field, as with 春野町 under 高知市.
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "宇佐町宇佐"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1162"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "宇佐町渭浜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1163"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "宇佐町福島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1164"
        iIndex = iIndex + 1
        ' 宇佐町井尻 is distinct from the bare 井尻 under 土佐郡土佐町 at 781-3524.
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "宇佐町井尻"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1165"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐市" & vbTab & "宇佐町竜"
        iIndex = iIndex + 1

        ' Another entry with an empty town field. Its address ends with a trailing tab, like
        ' 781-1100.
        strYubin(iIndex) = "781-1300"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 73, at slots 144 and 145. Here the municipality field
        ' carries the district, 高岡郡, in front of 越知町.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1301"
        iIndex = iIndex + 1
        ' 越知甲 to 越知丁 (1301 to 1304) follow the same last-character pattern as 高岡町甲 to 丁 under 土佐市.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "越知甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1302"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "越知乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1303"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "越知丙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1304"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "越知丁"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1305"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "野老山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1306"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "山室"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1307"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "柴尾"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1308"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "宮地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1311"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "今成"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1312"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "横畠南"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1313"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "横畠東"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1314"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "横畠中"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1315"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "横畠北"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1321"
        iIndex = iIndex + 1
        ' 鎌井田本村 to 鎌井田清助 (1321 to 1324) share the 鎌井田 prefix in the town field, and none of them
        ' matches the bare 本村 pairs.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "鎌井田本村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1322"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "鎌井田桑薮"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1323"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "鎌井田日ノ浦"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1324"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "鎌井田清助"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1325"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "浅尾"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1326"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "片岡"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1327"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "黒瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1328"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "南片岡"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1331"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "五味"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1332"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "中大平"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1333"
        iIndex = iIndex + 1
        ' The town text 大平 also appears under 吾川郡仁淀川町 (781-1601) and 土佐郡大川村 (781-3714), so three
        ' pairs carry it.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "大平"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1334"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "桐見川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1335"
        iIndex = iIndex + 1
        ' 長者 here differs from 長者乙, 長者丁 and 長者丙 under 吾川郡仁淀川町 (1911 to 1913). Those are different
        ' strings in a different municipality.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "長者"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1336"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "南ノ川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1337"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "佐之国"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1338"
        iIndex = iIndex + 1
        ' 峰 is pair 102, the last 越知町 pair, at slots 202 and 203.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡越知町" & vbTab & "峰"
        iIndex = iIndex + 1

        ' 781-1500 opens 吾川郡仁淀川町 with an empty town field. The named towns of that
        ' municipality follow under 781-1501 onward.
        strYubin(iIndex) = "781-1500"
        iIndex = iIndex + 1
        ' 781-1500 is pair 103, so this empty-town address is written at slot 205.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1501"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大崎"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1502"
        iIndex = iIndex + 1
        ' 川口 also occurs as the end of 清水下分川口 under 吾川郡いの町 at 781-2512. The two town fields are
        ' different strings.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "川口"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1503"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "橘谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1504"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "藤ノ野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1505"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "桜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1506"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "鹿森"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1511"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "寺村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1512"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "岩戸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1513"
        iIndex = iIndex + 1
        ' 峯岩戸 contains 岩戸 as a substring, and 明戸岩 at 1613 is yet another name. The code, not the
        ' town text, keeps these pairs apart.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "峯岩戸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1514"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大板"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1515"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "蕨谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1516"
        iIndex = iIndex + 1
        ' 中村 is pair 115, at slots 228 and 229.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "中村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1517"
        iIndex = iIndex + 1
        ' 葛原 appears again under 吾川郡いの町 at 781-2614 with the same town text and a different
        ' municipality.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "葛原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1518"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "加枝"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1520"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大蕨"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1521"
        iIndex = iIndex + 1
        ' This is the second of the three pairs whose whole town field is 本村.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "本村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1522"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "田村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1523"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "宗津"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1524"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "長屋"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1531"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "久喜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1532"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "相能"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1533"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "引地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1534"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "遅越"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1535"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "二子野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1601"
        iIndex = iIndex + 1
        ' 大平 appears again under 仁淀川町 here, after 越知町's 781-1333. The two entries have
        ' different codes and different municipalities.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大平"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1602"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "楮原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1603"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "日浦"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1604"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "見ノ越"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1605"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "川内谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1606"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "土居"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1607"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "北浦"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1608"
        iIndex = iIndex + 1
        ' 坂本 appears again under 長岡郡本山町 at 781-3620.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "坂本"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1609"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "寄合"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1610"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "竹ノ谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1611"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "岩丸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1612"
        iIndex = iIndex + 1
        ' 池川大渡 and the bare 大渡 at 1751 are both in this municipality as separate pairs with
        ' separate codes.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "池川大渡"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1613"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "明戸岩"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1614"
        iIndex = iIndex + 1
        ' 大西 also occurs inside 物部町大西 under 香美市 at 781-4528.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大西"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1615"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "岩柄"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1616"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "百川内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1617"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1618"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "椿山"
        iIndex = iIndex + 1

        ' Three consecutive pairs share 781-1619 and differ only in the town field. All three
        ' are kept as separate pairs, and which one a lookup of 781-1619 yields is up to
        ' yubinSub.
        strYubin(iIndex) = "781-1619"
        iIndex = iIndex + 1
        ' The first 781-1619 pair is pair 146. Its code is at slot 290 and this address at slot
        ' 291.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "用居甲出丸"
        iIndex = iIndex + 1

        ' Second of the three 781-1619 pairs. Its code string is identical to the one above,
        ' and each copy still occupies its own slot pair.
        strYubin(iIndex) = "781-1619"
        iIndex = iIndex + 1
        ' The second 781-1619 pair fills slots 292 and 293.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "用居甲舟形"
        iIndex = iIndex + 1

        ' Third and last 781-1619 pair. The next code, 781-1620, repeats in the same way.
        strYubin(iIndex) = "781-1619"
        iIndex = iIndex + 1
        ' The third 781-1619 pair fills slots 294 and 295.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "用居甲用居"
        iIndex = iIndex + 1

        ' Three consecutive pairs share 781-1620, differing only in the town under 用居乙. These
        ' duplicates make the 605 count larger than the number of distinct codes.
        strYubin(iIndex) = "781-1620"
        iIndex = iIndex + 1
        ' The 781-1620 pairs are pairs 149 to 151, with codes at slots 296, 298 and 300. 瓜生野 here
        ' is inside 用居乙瓜生野, while the bare 瓜生野 sits under 長岡郡本山町 at 781-3623.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "用居乙瓜生野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1620"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "用居乙折尾"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1620"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "用居乙桧谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1621"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "入江谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1622"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "成川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1623"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "余能"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1624"
        iIndex = iIndex + 1
        ' The town field itself contains 土居 twice (土居安居土居), with no separator. The address has
        ' only the two tabs.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "土居安居土居"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1625"
        iIndex = iIndex + 1
        ' 吉ケ成 uses the full-size ケ. The string is stored exactly as written, and no normalisation
        ' happens here.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "吉ケ成"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1626"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "坪井川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1627"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "宮ケ平"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1628"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大屋"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1741"
        iIndex = iIndex + 1
        ' After 1628 the codes jump to 1741. 仁淀川町 continues, and the jump is only a gap between
        ' values.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "名野川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1742"
        iIndex = iIndex + 1
        ' 竹屋敷 appears again under 安芸郡北川村 at 781-6460.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "竹屋敷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1743"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "崎ノ山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1744"
        iIndex = iIndex + 1
        ' 名野川大平 contains 大平, but it is a separate town string from the three bare 大平 pairs.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "名野川大平"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1745"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "下北川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1746"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "北川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1751"
        iIndex = iIndex + 1
        ' The bare 大渡 here is distinct from 池川大渡 at 1612, although both sit in the same
        ' municipality.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大渡"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1752"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "峠ノ越"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1753"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "潰溜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1754"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "北"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1755"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "森山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1756"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大尾"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1757"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "鷲ノ巣"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1758"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "橘"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1761"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "二ノ滝"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1762"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "下名野川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1763"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "中"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1764"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "長坂"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1765"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "津江"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1766"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "上名野川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1801"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "森"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1802"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "高瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1803"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "別枝"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1804"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "川渡"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1911"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "長者乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1912"
        iIndex = iIndex + 1
        ' 長者丁 (1912) comes before 長者丙 (1913). Town fields follow whatever order the codes give
        ' them.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "長者丁"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1913"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "長者丙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1914"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "泉"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-1915"
        iIndex = iIndex + 1
        ' 大植 is pair 188, the last 仁淀川町 pair, at slots 374 and 375.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡仁淀川町" & vbTab & "大植"
        iIndex = iIndex + 1

        ' 781-2100 is used by two municipalities. This pair and the next have the same code
        ' but different municipality fields, both with an empty town.
        strYubin(iIndex) = "781-2100"
        iIndex = iIndex + 1
        ' The first 781-2100 pair is pair 189, at slots 376 and 377.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & ""
        iIndex = iIndex + 1

        ' Second 781-2100 pair, for 高岡郡日高村. Code order is kept, so this municipality appears
        ' here once and then again from 781-2151.
        strYubin(iIndex) = "781-2100"
        iIndex = iIndex + 1
        ' The second 781-2100 pair is pair 190, at slots 378 and 379.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2101"
        iIndex = iIndex + 1
        ' The municipality field mixes kana and kanji (吾川郡いの町). It has to match the other いの町
        ' pairs character for character wherever addresses are compared as strings.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "大国町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2102"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "公園町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2103"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "幸町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2104"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "藤町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2105"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "新町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2106"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "駅南町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2107"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "駅前町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2108"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "駅東町"
        iIndex = iIndex + 1

        ' A second empty-town entry for 吾川郡いの町, under 781-2110, separate from the 781-2100 one
        ' above.
        strYubin(iIndex) = "781-2110"
        iIndex = iIndex + 1
        ' This is pair 199, at slots 396 and 397.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2111"
        iIndex = iIndex + 1
        ' 羽根町 here is a whole town field. Under 室戸市, 羽根町甲 and 羽根町乙 (781-6741, 6742) are different
        ' strings.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "羽根町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2112"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "西町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2113"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "元町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2114"
        iIndex = iIndex + 1
        ' 加茂町 differs from the bare 加茂 under 安芸郡北川村 at 781-6443.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "加茂町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2115"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "旭町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2116"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "柳町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2117"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "内野東町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2118"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "内野南町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2119"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "内野北町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2120"
        iIndex = iIndex + 1
        ' 枝川 here is separate from 上八川甲枝川 at 781-2401. Only the longer string is in the 2401
        ' group.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "枝川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2121"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "池の内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2122"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "天王北"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2123"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "天王南"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2124"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "八田"
        iIndex = iIndex + 1

        ' The codes skip 781-2125. Nothing else in the list depends on the codes being
        ' contiguous.
        strYubin(iIndex) = "781-2126"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "大内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2127"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "鎌田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2128"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "波川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2131"
        iIndex = iIndex + 1
        ' 槇 is a one-character town field, like 池 at 781-0111.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "槇"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2132"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "成山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2133"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "加田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2134"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "神谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2135"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "小野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2136"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "鹿敷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2141"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "勝賀瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2142"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "中追"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2143"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "楠瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2144"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "柳瀬本村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2145"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "柳瀬石見"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2146"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "柳瀬上分"
        iIndex = iIndex + 1

        ' 日高村's named towns start here, interleaved by code between いの町 ranges. いの町 resumes at
        ' 781-2321.
        strYubin(iIndex) = "781-2151"
        iIndex = iIndex + 1
        ' 下分 here is the whole field. 香我美町下分 under 香南市 (781-5452) is another string.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "下分"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2152"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "沖名"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2153"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "本郷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2154"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "岩目地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2155"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "九頭"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2161"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "柱谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2162"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "名越屋"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2163"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "大花"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2164"
        iIndex = iIndex + 1
        ' This is the third pair whose whole town field is 本村.
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "本村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2165"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "宮ノ谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2166"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "長畑"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2167"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高岡郡日高村" & vbTab & "鴨地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2321"
        iIndex = iIndex + 1
        ' 小川東津賀才 is pair 241, at slots 480 and 481, and it restarts いの町 after 日高村's pairs.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "小川東津賀才"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2322"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "小川西津賀才"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2323"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "小川樅ノ木山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2324"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "小川新別"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2325"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "小川柳野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2331"
        iIndex = iIndex + 1
        ' 下八川甲 to 下八川丁 (2331 to 2334) run in 甲乙丙丁 order here, and 下八川十田 follows at 2335.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "下八川甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2332"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "下八川乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2333"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "下八川丙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2334"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "下八川丁"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2335"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "下八川十田"
        iIndex = iIndex + 1

        ' Seven consecutive pairs share 781-2401, each naming a different 上八川甲 locality. As
        ' with 781-1619, all seven stay as separate pairs.
        strYubin(iIndex) = "781-2401"
        iIndex = iIndex + 1
        ' The first 781-2401 pair is pair 251, at slots 500 and 501.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川甲枝川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2401"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川甲大久保"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2401"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川甲木ノ瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2401"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川甲土居"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2401"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川甲西川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2401"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川甲本郷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2401"
        iIndex = iIndex + 1
        ' The seventh and last 781-2401 pair is pair 257, at slots 512 and 513.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川甲柚ノ木野"
        iIndex = iIndex + 1

        ' Six consecutive pairs share 781-2402, all under 上八川丙.
        strYubin(iIndex) = "781-2402"
        iIndex = iIndex + 1
        ' The six 781-2402 pairs are pairs 258 to 263, with codes at slots 514 to 524.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川丙柿薮"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川丙小申田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川丙津賀谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川丙寺野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川丙古江"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "上八川丙連行"
        iIndex = iIndex + 1

        ' Five consecutive pairs share 781-2511, all under 清水上分.
        strYubin(iIndex) = "781-2511"
        iIndex = iIndex + 1
        ' The five 781-2511 pairs are pairs 264 to 268, with codes at slots 526 to 534.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水上分伊守川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2511"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水上分川窪"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2511"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水上分敷槇"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2511"
        iIndex = iIndex + 1
        ' 清水上分土居 ends in 土居, but it is not the same string as the bare 土居 pairs under 仁淀川町 (1606)
        ' and 土佐町 (3401).
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水上分土居"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2511"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水上分程野"
        iIndex = iIndex + 1

        ' Six consecutive pairs share 781-2512, all under 清水下分.
        strYubin(iIndex) = "781-2512"
        iIndex = iIndex + 1
        ' The six 781-2512 pairs are pairs 269 to 274, with codes at slots 536 to 546.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水下分馬路"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2512"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水下分大野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2512"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水下分川口"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2512"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水下分日比原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2512"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水下分槇川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2512"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "清水下分松ノ木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2601"
        iIndex = iIndex + 1
        ' 長沢 is pair 275, at slots 548 and 549.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "長沢"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2602"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "戸中"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2603"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "大森"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2604"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "越裏門"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2605"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "寺川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2611"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "脇ノ山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2612"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "高薮"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2613"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "足谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2614"
        iIndex = iIndex + 1
        ' This is the second 葛原 pair. The first is under 吾川郡仁淀川町 at 781-1517.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "葛原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2615"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "桑瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-2616"
        iIndex = iIndex + 1
        ' 中ノ川 is pair 285, the last いの町 pair, at slots 568 and 569. 中ノ川 also appears under 安芸郡安田町
        ' at 781-6433.
        strYubin(iIndex) = "高知県" & vbTab & "吾川郡いの町" & vbTab & "中ノ川"
        iIndex = iIndex + 1

        ' 高知市 reappears here after several other municipalities. Entries are grouped by code,
        ' not by municipality, and 高知市 occurs in four separate runs: 781-00xx to 03xx, 31xx to
        ' 32xx, 51xx, and 81xx.
        strYubin(iIndex) = "781-3101"
        iIndex = iIndex + 1
        ' 鏡大河内 is pair 286, at slots 570 and 571. All 鏡 pairs keep that prefix inside the town
        ' field.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡大河内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3102"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡小浜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3103"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡大利"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3104"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡今井"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3105"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡草峰"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3106"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡白岩"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3107"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡狩山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3108"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡吉原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3111"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡的渕"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3112"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡去坂"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3113"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡竹奈路"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3114"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡敷ノ山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3115"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡柿ノ又"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3121"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡横矢"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3122"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡増原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3123"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡葛山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3124"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡梅ノ木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3125"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "鏡小山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3201"
        iIndex = iIndex + 1
        ' 土佐山 is a town field on its own and also the prefix of the nine town fields from 3202 to
        ' 3223.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3202"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山都網"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3203"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山弘瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3211"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山高川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3212"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山梶谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3213"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山西川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3214"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山菖蒲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3221"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山桑尾"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3222"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山東川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3223"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "土佐山中切"
        ' 土佐山中切 is pair 313, at slots 624 and 625, and it ends the second 高知市 run. 中切 alone
        ' appears under 土佐郡大川村 at 781-3721.
        iIndex = iIndex + 1

        ' 土佐郡土佐町's named towns 781-3331 to 3337 come before its empty-town entry 781-3400,
        ' because the list follows code order.
        strYubin(iIndex) = "781-3331"
        iIndex = iIndex + 1
        ' 地蔵寺 is pair 314, so the 土佐町 run starts writing at slot 626.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "地蔵寺"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3332"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "栗木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3333"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "東石原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3334"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "西石原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3335"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "有間"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3336"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "芥川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3337"
        iIndex = iIndex + 1
        ' This is the second pair with the town text 瀬戸, after 781-0250 under 高知市.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "瀬戸"
        iIndex = iIndex + 1

        ' The empty-town entry for 土佐町 sits between its two runs of named towns.
        strYubin(iIndex) = "781-3400"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 321, at slots 640 and 641.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3401"
        iIndex = iIndex + 1
        ' 土居 is also the whole town field under 吾川郡仁淀川町 at 781-1606.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "土居"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "境"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3403"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "宮古野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3404"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "溜井"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3405"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "南泉"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3406"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "高須"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3407"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "樫山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3408"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "相川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3409"
        iIndex = iIndex + 1
        ' 和田 appears again under 安芸郡北川村 at 781-6450.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "和田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3521"
        iIndex = iIndex + 1
        ' After 3409 the codes jump to 3521 without leaving 土佐町.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "田井"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3522"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "大渕"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3523"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "古味"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3524"
        iIndex = iIndex + 1
        ' The bare 井尻 here differs from 宇佐町井尻 under 土佐市 (781-1164).
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "井尻"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3525"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "下川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3526"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "上津川"
        iIndex = iIndex + 1

        ' Empty-town entry for 長岡郡本山町. Its named towns follow from 781-3601.
        strYubin(iIndex) = "781-3600"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 337, at slots 672 and 673.
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3601"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "本山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3602"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "大石"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3603"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "吉延"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3604"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "井窪"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3605"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "下津野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3606"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "高角"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3607"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "古田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3608"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "木能津"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3609"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "助藤"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3610"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "下関"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3611"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "上関甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3612"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "上関乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3613"
        iIndex = iIndex + 1
        ' 北山甲, 北山乙 and 北山丙 (3613 to 3615) follow 上関甲 and 上関乙 in the same suffix pattern.
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "北山甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3614"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "北山乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3615"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "北山丙"
        iIndex = iIndex + 1

        ' 781-3616 does not occur, and the list goes from 3615 straight to 3617.
        strYubin(iIndex) = "781-3617"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "寺家"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3618"
        iIndex = iIndex + 1
        ' 吉野 here is the whole field. 香北町吉野 under 香美市 (781-4205) is another string.
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "吉野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3619"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "立野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3620"
        iIndex = iIndex + 1
        ' This is the second 坂本 pair, after 781-1608 under 仁淀川町.
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "坂本"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3621"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "屋所"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3622"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "沢ケ内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3623"
        iIndex = iIndex + 1
        ' The bare 瓜生野 is distinct from 用居乙瓜生野 at 781-1620.
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "瓜生野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3624"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "長岡郡本山町" & vbTab & "七戸"
        iIndex = iIndex + 1

        ' Empty-town entry for 土佐郡大川村.
        strYubin(iIndex) = "781-3700"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 361, at slots 720 and 721.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3701"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "船戸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3702"
        iIndex = iIndex + 1
        ' 船戸桃ケ谷 begins with 船戸, the town field of 3701, but it is its own string under its own
        ' code.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "船戸桃ケ谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3703"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "小松"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3704"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "朝谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3705"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "大北川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3711"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "高野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3712"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "川崎"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3713"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "井野川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3714"
        iIndex = iIndex + 1
        ' This is the third 大平 pair, after 781-1333 and 781-1601.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "大平"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3715"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "小麦畝"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3716"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "小北川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3717"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "大薮"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3721"
        iIndex = iIndex + 1
        ' The bare 中切 here differs from 土佐山中切 under 高知市 at 781-3223.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "中切"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3722"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "下小南川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3723"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "上小南川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3724"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "南野山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3725"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡大川村" & vbTab & "下切"
        iIndex = iIndex + 1

        ' 土佐郡土佐町 appears a third time here, after 大川村, because 781-3741 and 3742 sort after
        ' 大川村's codes.
        strYubin(iIndex) = "781-3741"
        iIndex = iIndex + 1
        ' 柚ノ木 is pair 379, at slots 756 and 757.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "柚ノ木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-3742"
        iIndex = iIndex + 1
        ' 南川 is pair 380 and ends the last 土佐町 run at slot 759.
        strYubin(iIndex) = "高知県" & vbTab & "土佐郡土佐町" & vbTab & "南川"
        iIndex = iIndex + 1

        ' 香美市 has no empty-town entry in this list. Every 香美市 pair names a town beginning with
        ' 香北町 or 物部町.
        strYubin(iIndex) = "781-4201"
        iIndex = iIndex + 1
        ' 香北町永瀬 is pair 381, at slots 760 and 761.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町永瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4202"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町蕨野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4203"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町白石"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4204"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町根須"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4205"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町吉野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4206"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町小川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4207"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町西川乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4208"
        iIndex = iIndex + 1
        ' 香北町西川甲 (4208) comes after 香北町西川乙 (4207) because of code order.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町西川甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4211"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町韮生野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4212"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町美良布"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4213"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町下野尻"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4214"
        iIndex = iIndex + 1
        ' This is the 太郎丸 inside 香北町, distinct from the bare 太郎丸 under 土佐市.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町太郎丸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4215"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町岩改"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4216"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町萩野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4217"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町橋川野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4221"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町白川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4222"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町五百蔵"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4223"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町有川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4224"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町有瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4225"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町西峯"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4226"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町河野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4227"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町川ノ内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4231"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町日ノ御子"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4232"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町谷相"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4233"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町中谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4234"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町横谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4235"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町朴ノ木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4236"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町永野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4241"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町大井平"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4242"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町大束"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4243"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町梅久保"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4244"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町日浦込"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4245"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町清爪"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4246"
        iIndex = iIndex + 1
        ' 香北町日比原 and 清水下分日比原 under いの町 both end in 日比原 but are different strings.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町日比原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4247"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "香北町猪野々"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4401"
        iIndex = iIndex + 1
        ' 物部町大栃 is pair 416, at slots 830 and 831. It is the first pair with the 物部町 prefix.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町大栃"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町山崎"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4403"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町押谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4404"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町小浜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4405"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町根木屋"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4406"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町仙頭"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4411"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町中谷川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4412"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町拓"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4413"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町庄谷相"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4414"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町頓定"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4415"
        iIndex = iIndex + 1
        ' 物部町舞川 differs from 香我美町舞川 under 香南市 at 781-5469.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町舞川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4521"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町安丸"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4522"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町黒代"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4523"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町神池"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4524"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町楮佐古"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4525"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町柳瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4526"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町五王堂"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4527"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町南池"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4528"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町大西"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4529"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町中上"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4530"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町笹"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4531"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町久保"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4641"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町岡ノ内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4642"
        iIndex = iIndex + 1
        ' 物部町別役 differs from 香我美町別役 under 香南市 at 781-5466.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町別役"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4643"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町市宇"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4644"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町別府"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-4645"
        iIndex = iIndex + 1
        ' 物部町山崎桑ノ川 extends 物部町山崎 at 4402. It is pair 442 and ends 香美市 at slot 883.
        strYubin(iIndex) = "高知県" & vbTab & "香美市" & vbTab & "物部町山崎桑ノ川"
        iIndex = iIndex + 1

        ' Third 高知市 run, 781-5101 to 5108.
        strYubin(iIndex) = "781-5101"
        iIndex = iIndex + 1
        ' 布師田 is pair 443, at slots 884 and 885.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "布師田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5102"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "大津甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5103"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "大津乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5104"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "介良"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5105"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "介良甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5106"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "介良乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5107"
        iIndex = iIndex + 1
        ' 介良, 介良甲, 介良乙 and 介良丙 (5104 to 5107) are four distinct strings, and the bare 介良 is one of
        ' them.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "介良丙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5108"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "潮見台"
        iIndex = iIndex + 1

        ' Empty-town entry for 香南市. Its named towns follow from 781-5201.
        strYubin(iIndex) = "781-5200"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 451, at slots 900 and 901.
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5201"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町本村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5202"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町兎田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5203"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町中山田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5204"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町新宮"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5205"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町みどり野東"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5206"
        iIndex = iIndex + 1
        ' 野市町みどり野 (5206) follows 野市町みどり野東 (5205) because of code order, although it is the shorter
        ' name.
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町みどり野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5211"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町中ノ村"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5212"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町土居"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5213"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町東野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5221"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町父養寺"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5222"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町母代寺"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5223"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町西佐古"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5224"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町東佐古"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5231"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町深渕"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5232"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町西野"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5233"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町大谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5234"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町上岡"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5235"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "野市町下井"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5241"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "吉川町吉原"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5242"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "吉川町古川"
        iIndex = iIndex + 1

        ' The town field is 赤岡町 alone, with no sub-area, which differs from the neighbouring
        ' 香南市 entries that add a name after the 町.
        strYubin(iIndex) = "781-5310"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "赤岡町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5331"
        iIndex = iIndex + 1
        ' The 香我美町 pairs start at 5331, with 赤岡町 at 5310 before them, and resume at 5451 after a
        ' gap.
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町岸本"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5332"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町徳王子"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5451"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町上分"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5452"
        iIndex = iIndex + 1
        ' 香我美町下分 differs from the bare 下分 under 高岡郡日高村 at 781-2151.
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町下分"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5453"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町山北"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5454"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町口西川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5455"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町中西川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5461"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町福万"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5462"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町山川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5463"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町末延"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5464"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町末清"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5465"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町正延"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5466"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町別役"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5467"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町奥西川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5468"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町撫川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5469"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "香我美町舞川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5601"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町坪井"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5602"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町千切"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5603"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町西山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5604"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町出口"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5605"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町十ノ木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5606"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町上夜須"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5611"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町夜須川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5612"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町細川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5613"
        iIndex = iIndex + 1
        ' 夜須町国光 differs from the bare 国光 under 安芸郡芸西村 at 781-5707.
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町国光"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5614"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町羽尾"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5615"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町沢谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5616"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町仲木屋"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5621"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町手結"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5622"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "香南市" & vbTab & "夜須町手結山"
        iIndex = iIndex + 1

        ' Empty-town entry for 安芸郡芸西村.
        strYubin(iIndex) = "781-5700"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 503, at slots 1004 and 1005.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5701"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "和食甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5702"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "和食乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5703"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "西分甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5704"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "西分乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5705"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "馬ノ上"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5706"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "道家"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5707"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "国光"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-5708"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡芸西村" & vbTab & "久重"
        iIndex = iIndex + 1

        ' Empty-town entry for 安芸郡馬路村.
        strYubin(iIndex) = "781-6200"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 512, at slots 1022 and 1023.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡馬路村" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6201"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡馬路村" & vbTab & "馬路"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6202"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡馬路村" & vbTab & "魚梁瀬"
        iIndex = iIndex + 1

        ' Three consecutive pairs share 781-6400, one per municipality (奈半利町, 安田町, 北川村), all
        ' with an empty town field.
        strYubin(iIndex) = "781-6400"
        iIndex = iIndex + 1
        ' The first 781-6400 pair is pair 515, at slots 1028 and 1029.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡奈半利町" & vbTab & ""
        iIndex = iIndex + 1

        ' Second 781-6400 pair. It has the same code as the one above but a different
        ' municipality field.
        strYubin(iIndex) = "781-6400"
        iIndex = iIndex + 1
        ' This pair is pair 516, at slots 1030 and 1031.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & ""
        iIndex = iIndex + 1

        ' Third 781-6400 pair. The municipality's named towns follow under their own codes
        ' further on.
        strYubin(iIndex) = "781-6400"
        iIndex = iIndex + 1
        ' This pair is pair 517, at slots 1032 and 1033.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & ""
        iIndex = iIndex + 1

        ' The town fields here are single characters (甲, 乙, 丙). Each is still a full third
        ' field after the second tab.
        strYubin(iIndex) = "781-6401"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡奈半利町" & vbTab & "甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6402"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡奈半利町" & vbTab & "乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6403"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡奈半利町" & vbTab & "丙"
        iIndex = iIndex + 1

        ' 安芸郡田野町 has only this empty-town entry in the list and no named towns.
        strYubin(iIndex) = "781-6410"
        iIndex = iIndex + 1
        ' This pair is pair 521, at slots 1040 and 1041.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡田野町" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6421"
        iIndex = iIndex + 1
        ' 安田町's named towns come here, after its empty-town pair at 781-6400 and after 田野町's pair
        ' at 6410, which is where their codes place them.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "安田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6422"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "唐浜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6423"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "西島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6424"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "隆見"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6425"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "東島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6426"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "間下"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6427"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "内京坊"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6430"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "正弘"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6431"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "別所"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6432"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "西ノ川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6433"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "中ノ川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6434"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "与床"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6435"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "船倉"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6436"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "瀬切"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6437"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "中里"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6438"
        iIndex = iIndex + 1
        ' The bare 小川 here differs from 香北町小川 under 香美市 at 781-4206.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "小川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6439"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡安田町" & vbTab & "日々入"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6441"
        iIndex = iIndex + 1
        ' 北川村's named towns run from 6441 to 6460 with no code skipped, twenty pairs in all.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "野友甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6442"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "野友乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6443"
        iIndex = iIndex + 1
        ' This bare 加茂 differs from 加茂町 under 吾川郡いの町.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "加茂"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6444"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "野川"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6445"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "長山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6446"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "西谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6447"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "木積"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6448"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "宗ノ上"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6449"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "柏木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6450"
        iIndex = iIndex + 1
        ' This is the second pair with the bare town text 和田, after 781-3409 under 土佐町.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "和田"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6451"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "小島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6452"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "平鍋"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6453"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "二タ又"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6454"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6455"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "久江ノ上"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6456"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "久木"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6457"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "弘瀬"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6458"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "安倉"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6459"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "菅ノ上"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6460"
        iIndex = iIndex + 1
        ' 竹屋敷 is pair 558 and ends 北川村 at slot 1115.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡北川村" & vbTab & "竹屋敷"
        iIndex = iIndex + 1

        ' 室戸市's named towns at 781-6741 to 6833 precede its empty-town entry 781-7100 in code
        ' order.
        strYubin(iIndex) = "781-6741"
        iIndex = iIndex + 1
        ' 羽根町甲 is pair 559, at slots 1116 and 1117.
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "羽根町甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6742"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "羽根町乙"
        iIndex = iIndex + 1

        ' 乙 comes before 甲 here because the entries follow code order (6831, 6832), not the
        ' order of the town names.
        strYubin(iIndex) = "781-6831"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "吉良川町乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6832"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "吉良川町甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-6833"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "吉良川町丙"
        iIndex = iIndex + 1

        ' Empty-town entry for 室戸市.
        strYubin(iIndex) = "781-7100"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 564, at slots 1126 and 1127.
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7101"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "室戸岬町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7102"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "室津"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7103"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "浮津"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7104"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "浮津一番町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7105"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "浮津二番町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7106"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "浮津三番町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7107"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "元甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7108"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "元乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7109"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "領家"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7220"
        iIndex = iIndex + 1
        ' 佐喜浜町 is a town field ending in 町 with nothing after it, like 室戸岬町 at 7101.
        strYubin(iIndex) = "高知県" & vbTab & "室戸市" & vbTab & "佐喜浜町"
        iIndex = iIndex + 1

        ' Empty-town entry for 安芸郡東洋町.
        strYubin(iIndex) = "781-7300"
        iIndex = iIndex + 1
        ' This empty-town pair is pair 575, at slots 1148 and 1149.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & ""
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7301"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "野根丙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7302"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "野根甲"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7303"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "野根丁"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7304"
        iIndex = iIndex + 1
        ' 野根丙, 野根甲, 野根丁 and 野根乙 (7301 to 7304) follow code order, not 甲乙丙丁 order.
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "野根乙"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7411"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "甲浦"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7412"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "河内"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7413"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "白浜"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-7414"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "安芸郡東洋町" & vbTab & "生見"
        iIndex = iIndex + 1

        ' Fourth and last 高知市 run. It continues to the end of the list.
        strYubin(iIndex) = "781-8101"
        iIndex = iIndex + 1
        ' 高須砂地 is pair 584, at slots 1166 and 1167.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須砂地"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8102"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須本町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8103"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須新木"
        iIndex = iIndex + 1

        ' This address string is identical to the one stored under 781-8123, so the address
        ' alone does not identify the code.
        strYubin(iIndex) = "781-8104"
        iIndex = iIndex + 1
        ' This pair is pair 587, so its code is at slot 1172 and this address at 1173.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8105"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須東町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8111"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須大島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8112"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須大谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8113"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須絶海"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8114"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須西町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8121"
        iIndex = iIndex + 1
        ' 葛島 breaks the run of 高須 town fields inside the 812x codes. Only the code order puts it
        ' here.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "葛島"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8122"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須新町"
        iIndex = iIndex + 1

        ' Same address string as 781-8104 above, under a different code.
        strYubin(iIndex) = "781-8123"
        iIndex = iIndex + 1
        ' This pair is pair 595, at slots 1188 and 1189.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "高須"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8124"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "屋頭"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8125"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "五台山"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8126"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "吸江"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8130"
        iIndex = iIndex + 1
        ' 一宮 at 8130 is both a whole town field and the prefix of the six town fields from 8131 to
        ' 8136.
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "一宮"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8131"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "一宮しなね"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8132"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "一宮東町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8133"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "一宮徳谷"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8134"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "一宮中町"
        iIndex = iIndex + 1

        strYubin(iIndex) = "781-8135"
        iIndex = iIndex + 1
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "一宮南町"
        iIndex = iIndex + 1

        ' Last pair. It fills slots 1208 and 1209, exactly the upper bound set by the ReDim,
        ' so this pair brings the count to 605.
        strYubin(iIndex) = "781-8136"
        iIndex = iIndex + 1
        ' This final address goes to slot 1209. The increment after it leaves iIndex at 1210,
        ' which equals 605 × (READ_LEN + 1).
        strYubin(iIndex) = "高知県" & vbTab & "高知市" & vbTab & "一宮西町"
        iIndex = iIndex + 1

        ' The whole array is passed, including every duplicate code. Whatever yubinSub
        ' returns, including its result for a code not present here, is returned unchanged.
        Return yubinSub(iCode, strYubin)

    End Function
End Class
