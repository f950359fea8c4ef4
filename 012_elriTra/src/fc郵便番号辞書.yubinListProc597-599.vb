' Holds three lookup tables of seven-digit postal codes starting with 597, 598 and 599, each built
' as a local string array on every call and passed with the caller's code to yubinSub, whose
' result is returned unchanged. In every table, entries alternate: an even index holds a code
' written as NNN-NNNN, and the next odd index holds prefecture, city and town area joined by
' vbTab. A pair stays aligned only while both of its elements are written together. Entries marked
' with a star are city-level records whose town field is empty. The functions share no state, and
' nothing carries over between calls.
Partial Public Class fc郵便番号辞書
#Region " VB郵便番号抽出データ "
    ''' <summary>
    ''' Covers the 597 block, which in this table holds a single city, 貝塚市, as 55 code/address pairs
    ''' at indices 0 through 109. Nothing here checks that iCode really begins with 597, so whatever
    ''' the caller passes is forwarded as is.
    ''' </summary>
    Private Function yubinListProc597(iCode As String) As String
        ' rc only renames the argument; strings are immutable and the parameter is ByVal, so the
        ' caller's value is not affected either way.
        Dim rc As String = iCode
        ' Upper bound 109 means 110 elements. Adding a pair means raising this bound by 2, or the
        ' new assignments throw IndexOutOfRangeException. A raised bound that is left unfilled
        ' leaves Nothing in the trailing elements.
        Dim List(109) As String

        ' The star marks the city-level record, whose code ends in 0000 and has no town of its
        ' own.
        List(0) = "597-0000"            '★
        ' The address ends with a trailing vbTab and no town, so splitting it on vbTab still gives
        ' three fields, the last of zero length: 大阪府, 貝塚市 and an empty town.
        List(1) = "大阪府" & vbTab & "貝塚市" & vbTab
        List(2) = "597-0001"
        ' Town records keep the same three-field shape as the city record, with the town area
        ' filled in; none of the names contains a tab, so every odd-index element splits into
        ' exactly three fields.
        List(3) = "大阪府" & vbTab & "貝塚市" & vbTab & "近木"               '町域
        List(4) = "597-0002"
        List(5) = "大阪府" & vbTab & "貝塚市" & vbTab & "新町"               '町域
        List(6) = "597-0003"
        List(7) = "大阪府" & vbTab & "貝塚市" & vbTab & "中"                 '町域
        List(8) = "597-0004"
        List(9) = "大阪府" & vbTab & "貝塚市" & vbTab & "西町"               '町域
        List(10) = "597-0005"
        List(11) = "大阪府" & vbTab & "貝塚市" & vbTab & "南町"               '町域
        ' Codes skip numbers (0005 is followed by 0011), so an array position cannot be computed
        ' from a code; the codes are only listed in ascending order.
        List(12) = "597-0011"
        List(13) = "大阪府" & vbTab & "貝塚市" & vbTab & "北町"               '町域
        List(14) = "597-0012"
        List(15) = "大阪府" & vbTab & "貝塚市" & vbTab & "津田"               '町域
        List(16) = "597-0013"
        List(17) = "大阪府" & vbTab & "貝塚市" & vbTab & "津田北町"           '町域
        List(18) = "597-0014"
        List(19) = "大阪府" & vbTab & "貝塚市" & vbTab & "津田南町"           '町域
        List(20) = "597-0015"
        List(21) = "大阪府" & vbTab & "貝塚市" & vbTab & "堀"                 '町域
        List(22) = "597-0021"
        List(23) = "大阪府" & vbTab & "貝塚市" & vbTab & "小瀬"               '町域
        List(24) = "597-0022"
        List(25) = "大阪府" & vbTab & "貝塚市" & vbTab & "新井"               '町域
        List(26) = "597-0023"
        List(27) = "大阪府" & vbTab & "貝塚市" & vbTab & "福田"               '町域
        List(28) = "597-0031"
        List(29) = "大阪府" & vbTab & "貝塚市" & vbTab & "久保"               '町域
        List(30) = "597-0032"
        List(31) = "大阪府" & vbTab & "貝塚市" & vbTab & "永吉"               '町域
        List(32) = "597-0033"
        List(33) = "大阪府" & vbTab & "貝塚市" & vbTab & "半田"               '町域
        List(34) = "597-0041"
        List(35) = "大阪府" & vbTab & "貝塚市" & vbTab & "清児"               '町域
        List(36) = "597-0042"
        List(37) = "大阪府" & vbTab & "貝塚市" & vbTab & "名越"               '町域
        List(38) = "597-0043"
        List(39) = "大阪府" & vbTab & "貝塚市" & vbTab & "橋本"               '町域
        List(40) = "597-0044"
        List(41) = "大阪府" & vbTab & "貝塚市" & vbTab & "森"                 '町域
        List(42) = "597-0045"
        List(43) = "大阪府" & vbTab & "貝塚市" & vbTab & "三ツ松"             '町域
        List(44) = "597-0046"
        List(45) = "大阪府" & vbTab & "貝塚市" & vbTab & "東山"               '町域
        List(46) = "597-0051"
        List(47) = "大阪府" & vbTab & "貝塚市" & vbTab & "王子"               '町域
        List(48) = "597-0052"
        List(49) = "大阪府" & vbTab & "貝塚市" & vbTab & "窪田"               '町域
        List(50) = "597-0053"
        List(51) = "大阪府" & vbTab & "貝塚市" & vbTab & "地蔵堂"             '町域
        List(52) = "597-0054"
        List(53) = "大阪府" & vbTab & "貝塚市" & vbTab & "堤"                 '町域
        List(54) = "597-0061"
        List(55) = "大阪府" & vbTab & "貝塚市" & vbTab & "浦田"               '町域
        List(56) = "597-0062"
        List(57) = "大阪府" & vbTab & "貝塚市" & vbTab & "澤"                 '町域
        List(58) = "597-0063"
        List(59) = "大阪府" & vbTab & "貝塚市" & vbTab & "二色港町"           '町域
        List(60) = "597-0071"
        List(61) = "大阪府" & vbTab & "貝塚市" & vbTab & "加神"               '町域
        List(62) = "597-0072"
        List(63) = "大阪府" & vbTab & "貝塚市" & vbTab & "畠中"               '町域
        List(64) = "597-0073"
        List(65) = "大阪府" & vbTab & "貝塚市" & vbTab & "脇浜"               '町域
        List(66) = "597-0074"
        List(67) = "大阪府" & vbTab & "貝塚市" & vbTab & "加治"               '町域
        List(68) = "597-0075"
        List(69) = "大阪府" & vbTab & "貝塚市" & vbTab & "神前"               '町域
        List(70) = "597-0081"
        List(71) = "大阪府" & vbTab & "貝塚市" & vbTab & "麻生中"             '町域
        List(72) = "597-0082"
        List(73) = "大阪府" & vbTab & "貝塚市" & vbTab & "石才"               '町域
        List(74) = "597-0083"
        List(75) = "大阪府" & vbTab & "貝塚市" & vbTab & "海塚"               '町域
        List(76) = "597-0084"
        List(77) = "大阪府" & vbTab & "貝塚市" & vbTab & "鳥羽"               '町域
        List(78) = "597-0085"
        List(79) = "大阪府" & vbTab & "貝塚市" & vbTab & "東"                 '町域
        List(80) = "597-0091"
        List(81) = "大阪府" & vbTab & "貝塚市" & vbTab & "二色"               '町域
        List(82) = "597-0092"
        List(83) = "大阪府" & vbTab & "貝塚市" & vbTab & "二色北町"           '町域
        List(84) = "597-0093"
        List(85) = "大阪府" & vbTab & "貝塚市" & vbTab & "二色中町"           '町域
        List(86) = "597-0094"
        List(87) = "大阪府" & vbTab & "貝塚市" & vbTab & "二色南町"           '町域
        List(88) = "597-0095"
        List(89) = "大阪府" & vbTab & "貝塚市" & vbTab & "港"                 '町域
        List(90) = "597-0101"
        ' 三ツ松 already appeared under 597-0045, and 畠中 and 地蔵堂 below also repeat earlier names
        ' under new codes, so a town name alone can match two codes in this table.
        List(91) = "大阪府" & vbTab & "貝塚市" & vbTab & "三ケ山"             '町域
        List(92) = "597-0102"
        List(93) = "大阪府" & vbTab & "貝塚市" & vbTab & "木積"               '町域
        List(94) = "597-0103"
        List(95) = "大阪府" & vbTab & "貝塚市" & vbTab & "馬場"               '町域
        List(96) = "597-0104"
        List(97) = "大阪府" & vbTab & "貝塚市" & vbTab & "水間"               '町域
        List(98) = "597-0105"
        List(99) = "大阪府" & vbTab & "貝塚市" & vbTab & "三ツ松"             '町域
        List(100) = "597-0106"
        List(101) = "大阪府" & vbTab & "貝塚市" & vbTab & "畠中"              '町域
        List(102) = "597-0107"
        List(103) = "大阪府" & vbTab & "貝塚市" & vbTab & "地蔵堂"            '町域
        List(104) = "597-0111"
        List(105) = "大阪府" & vbTab & "貝塚市" & vbTab & "蕎原"              '町域
        List(106) = "597-0112"
        List(107) = "大阪府" & vbTab & "貝塚市" & vbTab & "大川"              '町域
        List(108) = "597-0113"
        List(109) = "大阪府" & vbTab & "貝塚市" & vbTab & "秬谷"              '町域
        ' The full array goes to yubinSub together with the untouched input, and its return value
        ' becomes this function's result; yubinSub receives the alternating code/address layout
        ' described above.
        Return yubinSub(rc, List)
    End Function

    ''' <summary>
    ''' Covers the 598 block, split between two municipalities, 泉佐野市 and 泉南郡田尻町, as 56 pairs at
    ''' indices 0 to 111. Unlike the 597 table, it opens with two city-level records instead of one.
    ''' </summary>
    Private Function yubinListProc598(iCode As String) As String
        Dim rc As String = iCode
        ' Upper bound 111 gives 112 elements; the table is larger than the 597 one because of the
        ' second city-level record, and the same resize rule applies.
        Dim List(111) As String

        List(0) = "598-0000"            '★
        List(1) = "大阪府" & vbTab & "泉佐野市" & vbTab
        ' 598-0000 appears a second time, now paired with 田尻町, so this code maps to two addresses.
        ' They sit in array order: 泉佐野市 at index 1, then 田尻町 at index 3.
        List(2) = "598-0000"            '★
        List(3) = "大阪府" & vbTab & "泉南郡田尻町" & vbTab
        ' From here the 泉佐野市 town records run in ascending code order up to 598-0075, and the 田尻町
        ' towns follow last under 598-0091 to 598-0094.
        List(4) = "598-0001"
        List(5) = "大阪府" & vbTab & "泉佐野市" & vbTab & "上瓦屋"            '町域
        List(6) = "598-0002"
        List(7) = "大阪府" & vbTab & "泉佐野市" & vbTab & "中庄"              '町域
        List(8) = "598-0003"
        List(9) = "大阪府" & vbTab & "泉佐野市" & vbTab & "俵屋"              '町域
        List(10) = "598-0004"
        List(11) = "大阪府" & vbTab & "泉佐野市" & vbTab & "市場南"           '町域
        List(12) = "598-0005"
        List(13) = "大阪府" & vbTab & "泉佐野市" & vbTab & "市場東"           '町域
        List(14) = "598-0006"
        List(15) = "大阪府" & vbTab & "泉佐野市" & vbTab & "市場西"           '町域
        List(16) = "598-0007"
        List(17) = "大阪府" & vbTab & "泉佐野市" & vbTab & "上町"             '町域
        List(18) = "598-0008"
        List(19) = "大阪府" & vbTab & "泉佐野市" & vbTab & "松風台"           '町域
        List(20) = "598-0011"
        List(21) = "大阪府" & vbTab & "泉佐野市" & vbTab & "高松北"           '町域
        List(22) = "598-0012"
        List(23) = "大阪府" & vbTab & "泉佐野市" & vbTab & "高松東"           '町域
        List(24) = "598-0013"
        List(25) = "大阪府" & vbTab & "泉佐野市" & vbTab & "中町"             '町域
        List(26) = "598-0014"
        List(27) = "大阪府" & vbTab & "泉佐野市" & vbTab & "葵町"             '町域
        List(28) = "598-0015"
        List(29) = "大阪府" & vbTab & "泉佐野市" & vbTab & "高松南"           '町域
        List(30) = "598-0016"
        List(31) = "大阪府" & vbTab & "泉佐野市" & vbTab & "高松西"           '町域
        List(32) = "598-0021"
        List(33) = "大阪府" & vbTab & "泉佐野市" & vbTab & "日根野"           '町域
        List(34) = "598-0022"
        List(35) = "大阪府" & vbTab & "泉佐野市" & vbTab & "土丸"             '町域
        List(36) = "598-0023"
        List(37) = "大阪府" & vbTab & "泉佐野市" & vbTab & "大木"             '町域
        List(38) = "598-0024"
        List(39) = "大阪府" & vbTab & "泉佐野市" & vbTab & "上之郷"           '町域
        List(40) = "598-0031"
        List(41) = "大阪府" & vbTab & "泉佐野市" & vbTab & "東羽倉崎町"       '町域
        List(42) = "598-0032"
        List(43) = "大阪府" & vbTab & "泉佐野市" & vbTab & "新安松"           '町域
        List(44) = "598-0033"
        List(45) = "大阪府" & vbTab & "泉佐野市" & vbTab & "南中安松"         '町域
        List(46) = "598-0034"
        List(47) = "大阪府" & vbTab & "泉佐野市" & vbTab & "長滝"             '町域
        List(48) = "598-0035"
        List(49) = "大阪府" & vbTab & "泉佐野市" & vbTab & "南中樫井"         '町域
        List(50) = "598-0036"
        List(51) = "大阪府" & vbTab & "泉佐野市" & vbTab & "南中岡本"         '町域
        List(52) = "598-0037"
        List(53) = "大阪府" & vbTab & "泉佐野市" & vbTab & "羽倉崎上町"       '町域
        List(54) = "598-0041"
        List(55) = "大阪府" & vbTab & "泉佐野市" & vbTab & "野出町"           '町域
        List(56) = "598-0042"
        List(57) = "大阪府" & vbTab & "泉佐野市" & vbTab & "西本町"           '町域
        List(58) = "598-0043"
        List(59) = "大阪府" & vbTab & "泉佐野市" & vbTab & "大西"             '町域
        List(60) = "598-0044"
        List(61) = "大阪府" & vbTab & "泉佐野市" & vbTab & "笠松"             '町域
        List(62) = "598-0045"
        List(63) = "大阪府" & vbTab & "泉佐野市" & vbTab & "松原"             '町域
        List(64) = "598-0046"
        List(65) = "大阪府" & vbTab & "泉佐野市" & vbTab & "羽倉崎"           '町域
        List(66) = "598-0047"
        List(67) = "大阪府" & vbTab & "泉佐野市" & vbTab & "りんくう往来南"   '町域
        List(68) = "598-0048"
        List(69) = "大阪府" & vbTab & "泉佐野市" & vbTab & "りんくう往来北"   '町域
        List(70) = "598-0051"
        List(71) = "大阪府" & vbTab & "泉佐野市" & vbTab & "新町"             '町域
        List(72) = "598-0052"
        List(73) = "大阪府" & vbTab & "泉佐野市" & vbTab & "旭町"             '町域
        List(74) = "598-0053"
        List(75) = "大阪府" & vbTab & "泉佐野市" & vbTab & "大宮町"           '町域
        List(76) = "598-0054"
        List(77) = "大阪府" & vbTab & "泉佐野市" & vbTab & "栄町"             '町域
        List(78) = "598-0055"
        List(79) = "大阪府" & vbTab & "泉佐野市" & vbTab & "若宮町"           '町域
        List(80) = "598-0056"
        List(81) = "大阪府" & vbTab & "泉佐野市" & vbTab & "元町"             '町域
        List(82) = "598-0057"
        List(83) = "大阪府" & vbTab & "泉佐野市" & vbTab & "本町"             '町域
        List(84) = "598-0058"
        List(85) = "大阪府" & vbTab & "泉佐野市" & vbTab & "春日町"           '町域
        List(86) = "598-0061"
        List(87) = "大阪府" & vbTab & "泉佐野市" & vbTab & "住吉町"           '町域
        List(88) = "598-0062"
        List(89) = "大阪府" & vbTab & "泉佐野市" & vbTab & "下瓦屋"           '町域
        List(90) = "598-0063"
        List(91) = "大阪府" & vbTab & "泉佐野市" & vbTab & "湊"               '町域
        List(92) = "598-0064"
        List(93) = "大阪府" & vbTab & "泉佐野市" & vbTab & "新浜町"           '町域
        List(94) = "598-0071"
        List(95) = "大阪府" & vbTab & "泉佐野市" & vbTab & "鶴原"             '町域
        List(96) = "598-0072"
        List(97) = "大阪府" & vbTab & "泉佐野市" & vbTab & "泉ケ丘"           '町域
        List(98) = "598-0073"
        List(99) = "大阪府" & vbTab & "泉佐野市" & vbTab & "南泉ケ丘"         '町域
        List(100) = "598-0074"
        List(101) = "大阪府" & vbTab & "泉佐野市" & vbTab & "東佐野台"        '町域
        List(102) = "598-0075"
        List(103) = "大阪府" & vbTab & "泉佐野市" & vbTab & "佐野台"          '町域
        List(104) = "598-0091"
        ' The 田尻町 town records reuse the city field of the city-level record at index 3; codes
        ' 598-0076 through 598-0090 have no entries at all.
        List(105) = "大阪府" & vbTab & "泉南郡田尻町" & vbTab & "嘉祥寺"       '町域
        List(106) = "598-0092"
        List(107) = "大阪府" & vbTab & "泉南郡田尻町" & vbTab & "吉見"         '町域
        List(108) = "598-0093"
        List(109) = "大阪府" & vbTab & "泉南郡田尻町" & vbTab & "りんくうポート北"    '町域
        List(110) = "598-0094"
        List(111) = "大阪府" & vbTab & "泉南郡田尻町" & vbTab & "りんくうポート南"    '町域
        ' This is the same handoff as in the 597 table; the shared 598-0000 key reaches yubinSub
        ' as two separate pairs, in the order they were written.
        Return yubinSub(rc, List)
    End Function

    ''' <summary>
    ''' Covers the 599 block, which mixes 堺市中区, 堺市東区, 阪南市 and 泉南郡岬町 as 86 pairs at indices 0 to 171,
    ''' the largest of the three tables.
    ''' </summary>
    Private Function yubinListProc599(iCode As String) As String
        Dim rc As String = iCode
        ' Upper bound 171 gives 172 elements, that is, 86 pairs; adding or removing a pair means
        ' moving this bound by 2 and renumbering every later index.
        Dim List(171) As String

        ' 中区 and 東区 share the single city-level code 599-0000, as 598-0000 is shared in the 598
        ' table, so this code again maps to two addresses.
        List(0) = "599-0000"            '★
        List(1) = "大阪府" & vbTab & "堺市中区" & vbTab
        List(2) = "599-0000"            '★
        List(3) = "大阪府" & vbTab & "堺市東区" & vbTab
        ' 阪南市 has its own city-level code, ending in 00 rather than 0000, and it sits right before
        ' its town records. The 0000 pair above is far from the 中区 and 東区 towns, which appear much
        ' later in the array.
        List(4) = "599-0200"            '★
        List(5) = "大阪府" & vbTab & "阪南市" & vbTab
        List(6) = "599-0201"
        List(7) = "大阪府" & vbTab & "阪南市" & vbTab & "尾崎町"             '町域
        List(8) = "599-0202"
        List(9) = "大阪府" & vbTab & "阪南市" & vbTab & "下出"               '町域
        List(10) = "599-0203"
        List(11) = "大阪府" & vbTab & "阪南市" & vbTab & "黒田"               '町域
        List(12) = "599-0204"
        List(13) = "大阪府" & vbTab & "阪南市" & vbTab & "鳥取"               '町域
        List(14) = "599-0205"
        List(15) = "大阪府" & vbTab & "阪南市" & vbTab & "新町"               '町域
        List(16) = "599-0211"
        List(17) = "大阪府" & vbTab & "阪南市" & vbTab & "鳥取中"             '町域
        List(18) = "599-0212"
        List(19) = "大阪府" & vbTab & "阪南市" & vbTab & "自然田"             '町域
        List(20) = "599-0213"
        List(21) = "大阪府" & vbTab & "阪南市" & vbTab & "和泉鳥取"           '町域
        List(22) = "599-0214"
        List(23) = "大阪府" & vbTab & "阪南市" & vbTab & "山中渓"             '町域
        List(24) = "599-0215"
        List(25) = "大阪府" & vbTab & "阪南市" & vbTab & "さつき台"           '町域
        List(26) = "599-0216"
        List(27) = "大阪府" & vbTab & "阪南市" & vbTab & "緑ケ丘"             '町域
        List(28) = "599-0221"
        List(29) = "大阪府" & vbTab & "阪南市" & vbTab & "石田"               '町域
        List(30) = "599-0222"
        List(31) = "大阪府" & vbTab & "阪南市" & vbTab & "桑畑"               '町域
        List(32) = "599-0223"
        List(33) = "大阪府" & vbTab & "阪南市" & vbTab & "光陽台"             '町域
        List(34) = "599-0224"
        List(35) = "大阪府" & vbTab & "阪南市" & vbTab & "舞"                 '町域
        List(36) = "599-0225"
        List(37) = "大阪府" & vbTab & "阪南市" & vbTab & "鳥取三井"           '町域
        List(38) = "599-0231"
        List(39) = "大阪府" & vbTab & "阪南市" & vbTab & "貝掛"               '町域
        List(40) = "599-0232"
        List(41) = "大阪府" & vbTab & "阪南市" & vbTab & "箱作"               '町域
        List(42) = "599-0233"
        List(43) = "大阪府" & vbTab & "阪南市" & vbTab & "南山中"             '町域
        List(44) = "599-0234"
        List(45) = "大阪府" & vbTab & "阪南市" & vbTab & "淡輪"               '町域
        List(46) = "599-0235"
        List(47) = "大阪府" & vbTab & "阪南市" & vbTab & "箱の浦"             '町域
        List(48) = "599-0236"
        List(49) = "大阪府" & vbTab & "阪南市" & vbTab & "桃の木台"           '町域
        ' 岬町 likewise gets its own city-level code, 599-0300, placed directly ahead of its towns
        ' 599-0301 to 599-0314.
        List(50) = "599-0300"           '★
        List(51) = "大阪府" & vbTab & "泉南郡岬町" & vbTab
        List(52) = "599-0301"
        ' 淡輪 also appears under 阪南市 at 599-0234; only the code and the city field tell the two
        ' records apart.
        List(53) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "淡輪"           '町域
        List(54) = "599-0302"
        List(55) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "孝子"           '町域
        List(56) = "599-0303"
        List(57) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "深日"           '町域
        List(58) = "599-0304"
        List(59) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "望海坂"         '町域
        List(60) = "599-0311"
        List(61) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "多奈川谷川"     '町域
        List(62) = "599-0312"
        List(63) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "多奈川東畑"     '町域
        List(64) = "599-0313"
        List(65) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "多奈川西畑"     '町域
        List(66) = "599-0314"
        List(67) = "大阪府" & vbTab & "泉南郡岬町" & vbTab & "多奈川小島"     '町域
        ' The codes jump from 599-0314 to 599-8101. The 東区 towns come before the 中区 towns because
        ' records follow ascending code order, even though the city-level records list 中区 first.
        List(68) = "599-8101"
        List(69) = "大阪府" & vbTab & "堺市東区" & vbTab & "八下町"           '町域
        List(70) = "599-8102"
        List(71) = "大阪府" & vbTab & "堺市東区" & vbTab & "石原町"           '町域
        List(72) = "599-8103"
        List(73) = "大阪府" & vbTab & "堺市東区" & vbTab & "菩提町"           '町域
        List(74) = "599-8104"
        List(75) = "大阪府" & vbTab & "堺市東区" & vbTab & "引野町"           '町域
        List(76) = "599-8107"
        List(77) = "大阪府" & vbTab & "堺市東区" & vbTab & "白鷺町"           '町域
        List(78) = "599-8111"
        List(79) = "大阪府" & vbTab & "堺市東区" & vbTab & "日置荘北町"       '町域
        List(80) = "599-8112"
        List(81) = "大阪府" & vbTab & "堺市東区" & vbTab & "日置荘原寺町"     '町域
        List(82) = "599-8113"
        List(83) = "大阪府" & vbTab & "堺市東区" & vbTab & "日置荘田中町"     '町域
        List(84) = "599-8114"
        List(85) = "大阪府" & vbTab & "堺市東区" & vbTab & "日置荘西町"       '町域
        List(86) = "599-8115"
        List(87) = "大阪府" & vbTab & "堺市東区" & vbTab & "関茶屋"           '町域
        List(88) = "599-8116"
        List(89) = "大阪府" & vbTab & "堺市東区" & vbTab & "野尻町"           '町域
        List(90) = "599-8121"
        List(91) = "大阪府" & vbTab & "堺市東区" & vbTab & "高松"             '町域
        List(92) = "599-8122"
        List(93) = "大阪府" & vbTab & "堺市東区" & vbTab & "丈六"             '町域
        List(94) = "599-8123"
        List(95) = "大阪府" & vbTab & "堺市東区" & vbTab & "北野田"           '町域
        List(96) = "599-8124"
        List(97) = "大阪府" & vbTab & "堺市東区" & vbTab & "南野田"           '町域
        List(98) = "599-8125"
        List(99) = "大阪府" & vbTab & "堺市東区" & vbTab & "西野"             '町域
        List(100) = "599-8126"
        List(101) = "大阪府" & vbTab & "堺市東区" & vbTab & "大美野"          '町域
        List(102) = "599-8127"
        List(103) = "大阪府" & vbTab & "堺市東区" & vbTab & "草尾"            '町域
        List(104) = "599-8128"
        List(105) = "大阪府" & vbTab & "堺市東区" & vbTab & "中茶屋"          '町域
        ' The 中区 town records start at 599-8231, and codes 599-8129 through 599-8230 have no entry
        ' in this table.
        List(106) = "599-8231"
        List(107) = "大阪府" & vbTab & "堺市中区" & vbTab & "学園町"          '町域
        List(108) = "599-8232"
        List(109) = "大阪府" & vbTab & "堺市中区" & vbTab & "新家町"          '町域
        List(110) = "599-8233"
        List(111) = "大阪府" & vbTab & "堺市中区" & vbTab & "大野芝町"        '町域
        List(112) = "599-8234"
        List(113) = "大阪府" & vbTab & "堺市中区" & vbTab & "土塔町"          '町域
        List(114) = "599-8235"
        List(115) = "大阪府" & vbTab & "堺市中区" & vbTab & "深井東町"        '町域
        List(116) = "599-8236"
        List(117) = "大阪府" & vbTab & "堺市中区" & vbTab & "深井沢町"        '町域
        List(118) = "599-8237"
        List(119) = "大阪府" & vbTab & "堺市中区" & vbTab & "深井水池町"      '町域
        List(120) = "599-8238"
        List(121) = "大阪府" & vbTab & "堺市中区" & vbTab & "土師町"          '町域
        List(122) = "599-8241"
        ' 福田 is also a town in the 597 table under 貝塚市; the two live in different functions and
        ' carry different city fields and codes.
        List(123) = "大阪府" & vbTab & "堺市中区" & vbTab & "福田"            '町域
        List(124) = "599-8242"
        List(125) = "大阪府" & vbTab & "堺市中区" & vbTab & "陶器北"          '町域
        List(126) = "599-8243"
        List(127) = "大阪府" & vbTab & "堺市中区" & vbTab & "見野山"          '町域
        List(128) = "599-8244"
        List(129) = "大阪府" & vbTab & "堺市中区" & vbTab & "上之"            '町域
        List(130) = "599-8245"
        List(131) = "大阪府" & vbTab & "堺市中区" & vbTab & "辻之"            '町域
        List(132) = "599-8246"
        List(133) = "大阪府" & vbTab & "堺市中区" & vbTab & "田園"            '町域
        List(134) = "599-8247"
        List(135) = "大阪府" & vbTab & "堺市中区" & vbTab & "東山"            '町域
        List(136) = "599-8248"
        List(137) = "大阪府" & vbTab & "堺市中区" & vbTab & "深井畑山町"      '町域
        List(138) = "599-8251"
        List(139) = "大阪府" & vbTab & "堺市中区" & vbTab & "平井"            '町域
        List(140) = "599-8252"
        List(141) = "大阪府" & vbTab & "堺市中区" & vbTab & "楢葉"            '町域
        List(142) = "599-8253"
        List(143) = "大阪府" & vbTab & "堺市中区" & vbTab & "深阪"            '町域
        List(144) = "599-8254"
        List(145) = "大阪府" & vbTab & "堺市中区" & vbTab & "伏尾"            '町域
        List(146) = "599-8261"
        List(147) = "大阪府" & vbTab & "堺市中区" & vbTab & "堀上町"          '町域
        List(148) = "599-8262"
        List(149) = "大阪府" & vbTab & "堺市中区" & vbTab & "八田北町"        '町域
        List(150) = "599-8263"
        List(151) = "大阪府" & vbTab & "堺市中区" & vbTab & "八田南之町"      '町域
        List(152) = "599-8264"
        List(153) = "大阪府" & vbTab & "堺市中区" & vbTab & "小阪西町"        '町域
        List(154) = "599-8265"
        List(155) = "大阪府" & vbTab & "堺市中区" & vbTab & "八田西町"        '町域
        List(156) = "599-8266"
        List(157) = "大阪府" & vbTab & "堺市中区" & vbTab & "毛穴町"          '町域
        List(158) = "599-8267"
        List(159) = "大阪府" & vbTab & "堺市中区" & vbTab & "八田寺町"        '町域
        List(160) = "599-8271"
        List(161) = "大阪府" & vbTab & "堺市中区" & vbTab & "深井北町"        '町域
        List(162) = "599-8272"
        List(163) = "大阪府" & vbTab & "堺市中区" & vbTab & "深井中町"        '町域
        List(164) = "599-8273"
        List(165) = "大阪府" & vbTab & "堺市中区" & vbTab & "深井清水町"      '町域
        List(166) = "599-8274"
        List(167) = "大阪府" & vbTab & "堺市中区" & vbTab & "宮園町"          '町域
        List(168) = "599-8275"
        List(169) = "大阪府" & vbTab & "堺市中区" & vbTab & "東八田"          '町域
        List(170) = "599-8276"
        List(171) = "大阪府" & vbTab & "堺市中区" & vbTab & "小阪"            '町域
        ' Returns yubinSub's result for the whole 599 table. As with 598-0000, the two 599-0000
        ' pairs give one code two addresses, in array order.
        Return yubinSub(rc, List)
    End Function
#End Region
End Class
