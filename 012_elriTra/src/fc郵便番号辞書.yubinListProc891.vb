' Builds a fixed table of Kagoshima Prefecture addresses whose codes start with 891, passes it
' with the caller's code to yubinSub, and returns whatever yubinSub gives back. The table is a
' local String array filled in pairs. Each even slot holds a code such as "891-0101", and the odd
' slot after it holds the prefecture, the municipality and the town, joined by tab characters. The
' array is built again on every call and nothing is kept in fields, so calls share no state and
' the data cannot be changed from outside. The function is Private inside the partial class
' fc郵便番号辞書, so only members of that class can reach it.
Option Strict Off
Option Explicit On

Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' iCode is not read, trimmed or checked here. It goes to yubinSub exactly as received, so an
    ''' empty string, Nothing or a code from another range reaches yubinSub untouched. The result is
    ''' yubinSub's return value, unchanged. Every call first performs all 700 assignments below, so
    ''' the cost of the table is paid on each call rather than once.
    ''' </summary>
    Private Function yubinListProc891(ByVal iCode As String) As String
        ' The 699 is the upper bound, not the length, so the array has 700 slots, indexes 0
        ' through 699, which hold 350 code/address pairs. Adding a pair means raising the bound by
        ' 2. Assigning index 700 without raising it throws IndexOutOfRangeException at run time.
        ' Raising the bound without filling the new slots leaves them as Nothing in the array that
        ' yubinSub receives.
        Dim aryStr(699) As String
        ' Codes are stored as eight-character strings with the hyphen after the third digit, in
        ' the form "891-" plus four digits. They are not numbers, so the text is kept exactly as
        ' typed, and a code written without the hyphen is a different string.
        aryStr(0) = "891-0101"
        ' The address is one string made of three fields joined by vbTab. Splitting it on vbTab
        ' gives three parts, here 鹿児島県, 鹿児島市 and 五ケ別府町. The prefecture is the same literal in
        ' every pair of this table.
        aryStr(1) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "五ケ別府町"

        ' Pair number k always uses index 2k for the code and 2k + 1 for its address. This second
        ' pair, k = 1, fills slots 2 and 3. If one assignment is left out or doubled, every later
        ' code lines up with the wrong address.
        aryStr(2) = "891-0102"
        aryStr(3) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "星ケ峯"

        aryStr(4) = "891-0103"
        aryStr(5) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "皇徳寺台"

        aryStr(6) = "891-0104"
        aryStr(7) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "山田町"

        aryStr(8) = "891-0105"
        aryStr(9) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "中山町"

        aryStr(10) = "891-0106"
        aryStr(11) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "自由ケ丘"

        aryStr(12) = "891-0107"
        aryStr(13) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "希望ケ丘町"

        aryStr(14) = "891-0108"
        aryStr(15) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "中山"

        aryStr(16) = "891-0109"
        aryStr(17) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "清和"

        aryStr(18) = "891-0111"
        aryStr(19) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "小原町"

        aryStr(20) = "891-0112"
        aryStr(21) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "魚見町"

        aryStr(22) = "891-0113"
        aryStr(23) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "東谷山"

        aryStr(24) = "891-0114"
        aryStr(25) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "小松原"

        aryStr(26) = "891-0115"
        aryStr(27) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "東開町"

        aryStr(28) = "891-0116"
        aryStr(29) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "上福元町"

        aryStr(30) = "891-0117"
        aryStr(31) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "西谷山"

        ' The codes jump from 891-0117 to 891-0122, and 0118 through 0121 have no pair. The table
        ' holds only the codes written here, not a continuous range.
        aryStr(32) = "891-0122"
        aryStr(33) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "南栄"

        aryStr(34) = "891-0123"
        aryStr(35) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "卸本町"

        aryStr(36) = "891-0131"
        aryStr(37) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "谷山港"

        aryStr(38) = "891-0132"
        aryStr(39) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "七ツ島"

        aryStr(40) = "891-0133"
        aryStr(41) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "平川町"

        ' The codes run in strictly ascending order through the whole table, which also means no
        ' code appears twice. This function itself does not depend on the order. Inserting a new
        ' pair in code order shifts every later index by 2.
        aryStr(42) = "891-0141"
        aryStr(43) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "谷山中央"

        aryStr(44) = "891-0143"
        aryStr(45) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "和田"

        aryStr(46) = "891-0144"
        aryStr(47) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "下福元町"

        aryStr(48) = "891-0145"
        aryStr(49) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "錦江台"

        aryStr(50) = "891-0146"
        aryStr(51) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "慈眼寺町"

        aryStr(52) = "891-0150"
        aryStr(53) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "坂之上"

        aryStr(54) = "891-0151"
        aryStr(55) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "光山"

        aryStr(56) = "891-0175"
        aryStr(57) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜ケ丘"

        aryStr(58) = "891-0201"
        aryStr(59) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "喜入瀬々串町"

        aryStr(60) = "891-0202"
        aryStr(61) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "喜入中名町"

        aryStr(62) = "891-0203"
        aryStr(63) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "喜入町"

        aryStr(64) = "891-0204"
        aryStr(65) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "喜入一倉町"

        aryStr(66) = "891-0205"
        aryStr(67) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "喜入前之浜町"

        aryStr(68) = "891-0206"
        aryStr(69) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "喜入生見町"

        ' From here the municipality field changes from 鹿児島市 to 指宿市. Addresses are not grouped
        ' under a shared prefix, so each pair spells out all three fields in full.
        aryStr(70) = "891-0304"
        aryStr(71) = "鹿児島県" & vbTab & "指宿市" & vbTab & "東方"

        aryStr(72) = "891-0311"
        aryStr(73) = "鹿児島県" & vbTab & "指宿市" & vbTab & "西方"

        aryStr(74) = "891-0312"
        aryStr(75) = "鹿児島県" & vbTab & "指宿市" & vbTab & "池田"

        aryStr(76) = "891-0313"
        aryStr(77) = "鹿児島県" & vbTab & "指宿市" & vbTab & "新西方"

        aryStr(78) = "891-0314"
        aryStr(79) = "鹿児島県" & vbTab & "指宿市" & vbTab & "小牧"

        aryStr(80) = "891-0315"
        aryStr(81) = "鹿児島県" & vbTab & "指宿市" & vbTab & "岩本"

        ' 891-0400 has an empty third field, so its address ends in a tab. Splitting on vbTab
        ' still gives three parts: 鹿児島県, 指宿市 and an empty string. Code that reads the town field
        ' has to allow for it being empty. Municipalities such as 垂水市 and 西之表市 have pairs of the
        ' same shape.
        aryStr(82) = "891-0400"
        aryStr(83) = "鹿児島県" & vbTab & "指宿市" & vbTab & ""

        aryStr(84) = "891-0401"
        aryStr(85) = "鹿児島県" & vbTab & "指宿市" & vbTab & "大牟礼"

        aryStr(86) = "891-0402"
        aryStr(87) = "鹿児島県" & vbTab & "指宿市" & vbTab & "十町"

        aryStr(88) = "891-0403"
        aryStr(89) = "鹿児島県" & vbTab & "指宿市" & vbTab & "十二町"

        ' The address here is the same text as the one stored for 891-0304. A code leads to
        ' exactly one address, but an address can belong to more than one code, so looking up a
        ' code from an address text does not give a single answer.
        aryStr(90) = "891-0404"
        aryStr(91) = "鹿児島県" & vbTab & "指宿市" & vbTab & "東方"

        aryStr(92) = "891-0405"
        aryStr(93) = "鹿児島県" & vbTab & "指宿市" & vbTab & "湊"

        aryStr(94) = "891-0406"
        aryStr(95) = "鹿児島県" & vbTab & "指宿市" & vbTab & "湯の浜"

        ' Town names in this run all begin with 山川, so the third field can carry a sub-area prefix
        ' before the town itself. Matching on the start of the town field would return the whole
        ' run of entries.
        aryStr(96) = "891-0501"
        aryStr(97) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川新栄町"

        aryStr(98) = "891-0502"
        aryStr(99) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川朝日町"

        aryStr(100) = "891-0503"
        aryStr(101) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川潮見町"

        aryStr(102) = "891-0504"
        aryStr(103) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川新生町"

        aryStr(104) = "891-0505"
        aryStr(105) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川山下町"

        aryStr(106) = "891-0506"
        aryStr(107) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川金生町"

        aryStr(108) = "891-0507"
        aryStr(109) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川入船町"

        aryStr(110) = "891-0511"
        aryStr(111) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川福元"

        aryStr(112) = "891-0512"
        aryStr(113) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川浜児ケ水"

        aryStr(114) = "891-0513"
        aryStr(115) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川岡児ケ水"

        aryStr(116) = "891-0514"
        aryStr(117) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川大山"

        aryStr(118) = "891-0515"
        aryStr(119) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川小川"

        aryStr(120) = "891-0516"
        aryStr(121) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川成川"

        aryStr(122) = "891-0601"
        aryStr(123) = "鹿児島県" & vbTab & "指宿市" & vbTab & "開聞上野"

        aryStr(124) = "891-0602"
        aryStr(125) = "鹿児島県" & vbTab & "指宿市" & vbTab & "開聞川尻"

        aryStr(126) = "891-0603"
        aryStr(127) = "鹿児島県" & vbTab & "指宿市" & vbTab & "開聞十町"

        aryStr(128) = "891-0604"
        aryStr(129) = "鹿児島県" & vbTab & "指宿市" & vbTab & "開聞仙田"

        ' 山川大山 also appears under 891-0514. This is a second case of the same address text with
        ' two codes.
        aryStr(130) = "891-0614"
        aryStr(131) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川大山"

        aryStr(132) = "891-0621"
        aryStr(133) = "鹿児島県" & vbTab & "指宿市" & vbTab & "山川利永"

        ' The municipality becomes 南九州市, and each town field starts with 頴娃町 or 知覧町. This is
        ' another case of the third field holding more than one level of place name.
        aryStr(134) = "891-0701"
        aryStr(135) = "鹿児島県" & vbTab & "南九州市" & vbTab & "頴娃町郡"

        aryStr(136) = "891-0702"
        aryStr(137) = "鹿児島県" & vbTab & "南九州市" & vbTab & "頴娃町牧之内"

        aryStr(138) = "891-0703"
        aryStr(139) = "鹿児島県" & vbTab & "南九州市" & vbTab & "頴娃町御領"

        aryStr(140) = "891-0704"
        aryStr(141) = "鹿児島県" & vbTab & "南九州市" & vbTab & "頴娃町別府"

        aryStr(142) = "891-0705"
        aryStr(143) = "鹿児島県" & vbTab & "南九州市" & vbTab & "頴娃町上別府"

        aryStr(144) = "891-0911"
        aryStr(145) = "鹿児島県" & vbTab & "南九州市" & vbTab & "知覧町塩屋"

        aryStr(146) = "891-0912"
        aryStr(147) = "鹿児島県" & vbTab & "南九州市" & vbTab & "知覧町南別府"

        ' 鹿児島市 comes back here after the 南九州市 pairs. Each municipality's entries therefore sit in
        ' more than one stretch of the array, because the order follows the codes and not the
        ' municipality. Gathering every 鹿児島市 address means scanning the whole table.
        aryStr(148) = "891-1101"
        aryStr(149) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "花尾町"

        aryStr(150) = "891-1102"
        aryStr(151) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "東俣町"

        aryStr(152) = "891-1103"
        aryStr(153) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "川田町"

        aryStr(154) = "891-1104"
        aryStr(155) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "油須木町"

        aryStr(156) = "891-1105"
        aryStr(157) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "郡山町"

        aryStr(158) = "891-1106"
        aryStr(159) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "西俣町"

        aryStr(160) = "891-1107"
        aryStr(161) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "有屋田町"

        aryStr(162) = "891-1108"
        aryStr(163) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "郡山岳町"

        aryStr(164) = "891-1201"
        aryStr(165) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "岡之原町"

        aryStr(166) = "891-1202"
        aryStr(167) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "西伊敷"

        aryStr(168) = "891-1203"
        aryStr(169) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "伊敷町"

        aryStr(170) = "891-1204"
        aryStr(171) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "花野光ケ丘"

        aryStr(172) = "891-1205"
        aryStr(173) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "犬迫町"

        aryStr(174) = "891-1206"
        aryStr(175) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "皆与志町"

        aryStr(176) = "891-1222"
        aryStr(177) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "小野町"

        aryStr(178) = "891-1231"
        aryStr(179) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "小山田町"

        ' The town 緑ヶ丘町 is written with the small ヶ, while names such as 星ケ峯 and 旭ケ丘 use the
        ' full-size ケ. Because the strings are stored exactly as written, any exact comparison
        ' against them sees the two characters as different.
        aryStr(180) = "891-1274"
        aryStr(181) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "緑ヶ丘町"

        aryStr(182) = "891-1275"
        aryStr(183) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "川上町"

        aryStr(184) = "891-1301"
        aryStr(185) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "西佐多町"

        aryStr(186) = "891-1302"
        aryStr(187) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "東佐多町"

        aryStr(188) = "891-1303"
        aryStr(189) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "本城町"

        aryStr(190) = "891-1304"
        aryStr(191) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "本名町"

        aryStr(192) = "891-1305"
        aryStr(193) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "宮之浦町"

        aryStr(194) = "891-1306"
        aryStr(195) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "牟礼岡"

        aryStr(196) = "891-1401"
        aryStr(197) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "黒神町"

        aryStr(198) = "891-1402"
        aryStr(199) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "高免町"

        aryStr(200) = "891-1403"
        aryStr(201) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "新島町"

        aryStr(202) = "891-1411"
        aryStr(203) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島白浜町"

        aryStr(204) = "891-1412"
        aryStr(205) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島二俣町"

        aryStr(206) = "891-1413"
        aryStr(207) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島松浦町"

        aryStr(208) = "891-1414"
        aryStr(209) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島西道町"

        aryStr(210) = "891-1415"
        aryStr(211) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島藤野町"

        aryStr(212) = "891-1416"
        aryStr(213) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島武町"

        aryStr(214) = "891-1417"
        aryStr(215) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島赤生原町"

        aryStr(216) = "891-1418"
        aryStr(217) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島小池町"

        aryStr(218) = "891-1419"
        aryStr(219) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島横山町"

        aryStr(220) = "891-1420"
        aryStr(221) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "桜島赤水町"

        aryStr(222) = "891-1501"
        ' This town field begins with 黒神町, the same text as the town stored for 891-1401. A prefix
        ' match on 黒神町 would therefore hit both pairs.
        aryStr(223) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "黒神町枦ノ木ケ谷"

        aryStr(224) = "891-1541"
        aryStr(225) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "野尻町"

        aryStr(226) = "891-1542"
        aryStr(227) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "持木町"

        aryStr(228) = "891-1543"
        aryStr(229) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "東桜島町"

        aryStr(230) = "891-1544"
        aryStr(231) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "古里町"

        aryStr(232) = "891-1545"
        aryStr(233) = "鹿児島県" & vbTab & "鹿児島市" & vbTab & "有村町"

        ' Another pair with an empty town: 垂水市 ends with a trailing tab. In this municipality the
        ' blank pair, 891-2100, comes before the named towns.
        aryStr(234) = "891-2100"
        aryStr(235) = "鹿児島県" & vbTab & "垂水市" & vbTab & ""

        aryStr(236) = "891-2101"
        aryStr(237) = "鹿児島県" & vbTab & "垂水市" & vbTab & "海潟"

        aryStr(238) = "891-2102"
        aryStr(239) = "鹿児島県" & vbTab & "垂水市" & vbTab & "中俣"

        aryStr(240) = "891-2103"
        aryStr(241) = "鹿児島県" & vbTab & "垂水市" & vbTab & "市木"

        aryStr(242) = "891-2104"
        aryStr(243) = "鹿児島県" & vbTab & "垂水市" & vbTab & "田神"

        aryStr(244) = "891-2105"
        aryStr(245) = "鹿児島県" & vbTab & "垂水市" & vbTab & "松原町"

        aryStr(246) = "891-2106"
        aryStr(247) = "鹿児島県" & vbTab & "垂水市" & vbTab & "中央町"

        aryStr(248) = "891-2111"
        aryStr(249) = "鹿児島県" & vbTab & "垂水市" & vbTab & "新御堂"

        aryStr(250) = "891-2112"
        aryStr(251) = "鹿児島県" & vbTab & "垂水市" & vbTab & "本城"

        aryStr(252) = "891-2113"
        aryStr(253) = "鹿児島県" & vbTab & "垂水市" & vbTab & "高城"

        aryStr(254) = "891-2114"
        aryStr(255) = "鹿児島県" & vbTab & "垂水市" & vbTab & "新城"

        aryStr(256) = "891-2115"
        aryStr(257) = "鹿児島県" & vbTab & "垂水市" & vbTab & "浜平"

        aryStr(258) = "891-2116"
        aryStr(259) = "鹿児島県" & vbTab & "垂水市" & vbTab & "柊原"

        aryStr(260) = "891-2117"
        aryStr(261) = "鹿児島県" & vbTab & "垂水市" & vbTab & "潮彩町"

        aryStr(262) = "891-2121"
        aryStr(263) = "鹿児島県" & vbTab & "垂水市" & vbTab & "栄町"

        aryStr(264) = "891-2122"
        aryStr(265) = "鹿児島県" & vbTab & "垂水市" & vbTab & "上町"

        aryStr(266) = "891-2123"
        aryStr(267) = "鹿児島県" & vbTab & "垂水市" & vbTab & "本町"

        aryStr(268) = "891-2124"
        aryStr(269) = "鹿児島県" & vbTab & "垂水市" & vbTab & "錦江町"

        aryStr(270) = "891-2125"
        aryStr(271) = "鹿児島県" & vbTab & "垂水市" & vbTab & "旭町"

        aryStr(272) = "891-2126"
        aryStr(273) = "鹿児島県" & vbTab & "垂水市" & vbTab & "南松原町"

        aryStr(274) = "891-2127"
        aryStr(275) = "鹿児島県" & vbTab & "垂水市" & vbTab & "下宮町"

        ' The municipality changes to 鹿屋市 for these pairs, and the code jumps from 891-2127 to
        ' 891-2301.
        aryStr(276) = "891-2301"
        aryStr(277) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "有武町"

        aryStr(278) = "891-2302"
        aryStr(279) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "小薄町"

        aryStr(280) = "891-2303"
        aryStr(281) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "海道町"

        aryStr(282) = "891-2304"
        aryStr(283) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "花岡町"

        aryStr(284) = "891-2305"
        aryStr(285) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "根木原町"

        aryStr(286) = "891-2306"
        aryStr(287) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "花里町"

        aryStr(288) = "891-2311"
        aryStr(289) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "白水町"

        aryStr(290) = "891-2312"
        aryStr(291) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "小野原町"

        aryStr(292) = "891-2313"
        aryStr(293) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "天神町"

        aryStr(294) = "891-2314"
        aryStr(295) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "船間町"

        aryStr(296) = "891-2321"
        aryStr(297) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "古江町"

        aryStr(298) = "891-2322"
        aryStr(299) = "鹿児島県" & vbTab & "鹿屋市" & vbTab & "古里町"

        aryStr(300) = "891-3100"
        aryStr(301) = "鹿児島県" & vbTab & "西之表市" & vbTab & ""

        aryStr(302) = "891-3101"
        aryStr(303) = "鹿児島県" & vbTab & "西之表市" & vbTab & "西之表"

        aryStr(304) = "891-3102"
        aryStr(305) = "鹿児島県" & vbTab & "西之表市" & vbTab & "安納"

        aryStr(306) = "891-3103"
        aryStr(307) = "鹿児島県" & vbTab & "西之表市" & vbTab & "現和"

        aryStr(308) = "891-3104"
        aryStr(309) = "鹿児島県" & vbTab & "西之表市" & vbTab & "住吉"

        aryStr(310) = "891-3111"
        aryStr(311) = "鹿児島県" & vbTab & "西之表市" & vbTab & "西町"

        aryStr(312) = "891-3112"
        aryStr(313) = "鹿児島県" & vbTab & "西之表市" & vbTab & "栄町"

        aryStr(314) = "891-3113"
        aryStr(315) = "鹿児島県" & vbTab & "西之表市" & vbTab & "東町"

        aryStr(316) = "891-3114"
        aryStr(317) = "鹿児島県" & vbTab & "西之表市" & vbTab & "池田"

        aryStr(318) = "891-3115"
        aryStr(319) = "鹿児島県" & vbTab & "西之表市" & vbTab & "天神町"

        aryStr(320) = "891-3116"
        aryStr(321) = "鹿児島県" & vbTab & "西之表市" & vbTab & "鴨女町"

        aryStr(322) = "891-3117"
        ' 桜が丘 uses the hiragana が. Elsewhere in the table, similar names use ケ or ヶ, so the three
        ' forms of this name part are all distinct strings.
        aryStr(323) = "鹿児島県" & vbTab & "西之表市" & vbTab & "桜が丘"

        aryStr(324) = "891-3118"
        aryStr(325) = "鹿児島県" & vbTab & "西之表市" & vbTab & "馬毛島"

        ' 安納 was already stored under 891-3102, so this is again the same address with two codes.
        ' The codes also skip from 891-3118 to 891-3202.
        aryStr(326) = "891-3202"
        aryStr(327) = "鹿児島県" & vbTab & "西之表市" & vbTab & "安納"

        aryStr(328) = "891-3221"
        aryStr(329) = "鹿児島県" & vbTab & "西之表市" & vbTab & "伊関"

        aryStr(330) = "891-3222"
        aryStr(331) = "鹿児島県" & vbTab & "西之表市" & vbTab & "国上"

        aryStr(332) = "891-3431"
        aryStr(333) = "鹿児島県" & vbTab & "西之表市" & vbTab & "古田"

        aryStr(334) = "891-3432"
        aryStr(335) = "鹿児島県" & vbTab & "西之表市" & vbTab & "安城"

        aryStr(336) = "891-3600"
        ' County and town share the second field, as in 熊毛郡中種子町. This keeps every address at
        ' exactly three tab-separated fields, even where the place name has an extra level.
        aryStr(337) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & ""

        aryStr(338) = "891-3601"
        aryStr(339) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & "納官"

        aryStr(340) = "891-3602"
        aryStr(341) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & "牧川"

        aryStr(342) = "891-3603"
        aryStr(343) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & "増田"

        aryStr(344) = "891-3604"
        aryStr(345) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & "野間"

        aryStr(346) = "891-3605"
        aryStr(347) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & "油久"

        aryStr(348) = "891-3606"
        aryStr(349) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & "坂井"

        aryStr(350) = "891-3607"
        aryStr(351) = "鹿児島県" & vbTab & "熊毛郡中種子町" & vbTab & "田島"

        aryStr(352) = "891-3700"
        aryStr(353) = "鹿児島県" & vbTab & "熊毛郡南種子町" & vbTab & ""

        aryStr(354) = "891-3701"
        aryStr(355) = "鹿児島県" & vbTab & "熊毛郡南種子町" & vbTab & "中之上"

        aryStr(356) = "891-3702"
        aryStr(357) = "鹿児島県" & vbTab & "熊毛郡南種子町" & vbTab & "平山"

        aryStr(358) = "891-3703"
        aryStr(359) = "鹿児島県" & vbTab & "熊毛郡南種子町" & vbTab & "茎永"

        aryStr(360) = "891-3704"
        aryStr(361) = "鹿児島県" & vbTab & "熊毛郡南種子町" & vbTab & "中之下"

        aryStr(362) = "891-3705"
        aryStr(363) = "鹿児島県" & vbTab & "熊毛郡南種子町" & vbTab & "西之"

        aryStr(364) = "891-3706"
        aryStr(365) = "鹿児島県" & vbTab & "熊毛郡南種子町" & vbTab & "島間"

        aryStr(366) = "891-4200"
        aryStr(367) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & ""

        aryStr(368) = "891-4201"
        aryStr(369) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "永田"

        aryStr(370) = "891-4202"
        aryStr(371) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "吉田"

        aryStr(372) = "891-4203"
        aryStr(373) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "一湊"

        aryStr(374) = "891-4204"
        aryStr(375) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "志戸子"

        aryStr(376) = "891-4205"
        aryStr(377) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "宮之浦"

        aryStr(378) = "891-4206"
        aryStr(379) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "楠川"

        aryStr(380) = "891-4207"
        aryStr(381) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "小瀬田"

        aryStr(382) = "891-4208"
        aryStr(383) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "口永良部島"

        aryStr(384) = "891-4311"
        aryStr(385) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "安房"

        aryStr(386) = "891-4312"
        aryStr(387) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "船行"

        aryStr(388) = "891-4401"
        aryStr(389) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "麦生高平"

        aryStr(390) = "891-4402"
        aryStr(391) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "麦生"

        aryStr(392) = "891-4403"
        aryStr(393) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "原"

        aryStr(394) = "891-4404"
        aryStr(395) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "尾之間"

        aryStr(396) = "891-4405"
        aryStr(397) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "小島"

        aryStr(398) = "891-4406"
        aryStr(399) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "平内"

        aryStr(400) = "891-4407"
        aryStr(401) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "湯泊"

        aryStr(402) = "891-4408"
        aryStr(403) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "中間"

        aryStr(404) = "891-4409"
        aryStr(405) = "鹿児島県" & vbTab & "熊毛郡屋久島町" & vbTab & "栗生"

        ' For 鹿児島郡十島村, a named town at 891-5101 comes before that municipality's blank pair at
        ' 891-5200. The empty-town pair is not always the first pair of its municipality.
        aryStr(406) = "891-5101"
        aryStr(407) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & "口之島"

        aryStr(408) = "891-5200"
        aryStr(409) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & ""

        aryStr(410) = "891-5201"
        aryStr(411) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & "中之島"

        aryStr(412) = "891-5202"
        aryStr(413) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & "平島"

        aryStr(414) = "891-5203"
        aryStr(415) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & "諏訪之瀬島"

        aryStr(416) = "891-5204"
        aryStr(417) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & "悪石島"

        aryStr(418) = "891-5205"
        aryStr(419) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & "小宝島"

        aryStr(420) = "891-5301"
        aryStr(421) = "鹿児島県" & vbTab & "鹿児島郡十島村" & vbTab & "宝島"

        ' The 大島郡喜界町 pairs begin at 891-6141, and the municipality's blank pair, 891-6200, falls
        ' in the middle of its run. This follows from the strict code order.
        aryStr(422) = "891-6141"
        aryStr(423) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "伊実久"

        aryStr(424) = "891-6142"
        aryStr(425) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "小野津"

        aryStr(426) = "891-6143"
        aryStr(427) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "志戸桶"

        aryStr(428) = "891-6144"
        aryStr(429) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "佐手久"

        aryStr(430) = "891-6151"
        aryStr(431) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "塩道"

        aryStr(432) = "891-6152"
        aryStr(433) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "早町"

        aryStr(434) = "891-6153"
        aryStr(435) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "長嶺"

        aryStr(436) = "891-6154"
        aryStr(437) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "白水"

        aryStr(438) = "891-6161"
        aryStr(439) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "嘉鈍"

        aryStr(440) = "891-6162"
        aryStr(441) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "阿伝"

        aryStr(442) = "891-6163"
        aryStr(443) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "花良治蒲生"

        aryStr(444) = "891-6164"
        aryStr(445) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "花良治"

        aryStr(446) = "891-6200"
        aryStr(447) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & ""

        aryStr(448) = "891-6201"
        aryStr(449) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "赤連"

        aryStr(450) = "891-6202"
        aryStr(451) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "湾"

        aryStr(452) = "891-6203"
        aryStr(453) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "中里"

        aryStr(454) = "891-6211"
        aryStr(455) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "中間"

        aryStr(456) = "891-6212"
        aryStr(457) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "中熊先内"

        aryStr(458) = "891-6213"
        aryStr(459) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "大朝戸"

        aryStr(460) = "891-6214"
        aryStr(461) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "西目"

        aryStr(462) = "891-6215"
        aryStr(463) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "中熊"

        aryStr(464) = "891-6216"
        aryStr(465) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "坂嶺"

        aryStr(466) = "891-6217"
        aryStr(467) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "伊砂"

        aryStr(468) = "891-6221"
        aryStr(469) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "池治"

        aryStr(470) = "891-6222"
        aryStr(471) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "島中"

        aryStr(472) = "891-6223"
        aryStr(473) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "滝川"

        aryStr(474) = "891-6224"
        aryStr(475) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "城久"

        aryStr(476) = "891-6225"
        aryStr(477) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "山田"

        aryStr(478) = "891-6226"
        aryStr(479) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "羽里"

        aryStr(480) = "891-6227"
        aryStr(481) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "川嶺"

        aryStr(482) = "891-6228"
        aryStr(483) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "浦原"

        aryStr(484) = "891-6229"
        aryStr(485) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "先山"

        aryStr(486) = "891-6231"
        aryStr(487) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "荒木"

        aryStr(488) = "891-6232"
        aryStr(489) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "手久津久"

        aryStr(490) = "891-6233"
        aryStr(491) = "鹿児島県" & vbTab & "大島郡喜界町" & vbTab & "上嘉鉄"

        ' The 大島郡徳之島町 run starts with its blank pair at 891-7100, then jumps from 891-7116 to
        ' 891-7421.
        aryStr(492) = "891-7100"
        aryStr(493) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & ""

        aryStr(494) = "891-7101"
        aryStr(495) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "亀津"

        aryStr(496) = "891-7102"
        aryStr(497) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "亀徳"

        aryStr(498) = "891-7103"
        aryStr(499) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "南原"

        aryStr(500) = "891-7104"
        aryStr(501) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "尾母"

        aryStr(502) = "891-7105"
        aryStr(503) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "白井"

        aryStr(504) = "891-7111"
        aryStr(505) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "徳和瀬"

        aryStr(506) = "891-7112"
        aryStr(507) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "諸田"

        aryStr(508) = "891-7113"
        aryStr(509) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "神之嶺"

        aryStr(510) = "891-7114"
        aryStr(511) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "井之川"

        aryStr(512) = "891-7115"
        aryStr(513) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "下久志"

        aryStr(514) = "891-7116"
        aryStr(515) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "旭ケ丘"

        aryStr(516) = "891-7421"
        aryStr(517) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "手々"

        aryStr(518) = "891-7422"
        aryStr(519) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "金見"

        aryStr(520) = "891-7423"
        aryStr(521) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "山"

        aryStr(522) = "891-7424"
        aryStr(523) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "轟木"

        aryStr(524) = "891-7425"
        aryStr(525) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "花徳"

        aryStr(526) = "891-7426"
        aryStr(527) = "鹿児島県" & vbTab & "大島郡徳之島町" & vbTab & "母間"

        aryStr(528) = "891-7600"
        aryStr(529) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & ""

        aryStr(530) = "891-7601"
        aryStr(531) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "与名間"

        aryStr(532) = "891-7602"
        aryStr(533) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "松原"

        aryStr(534) = "891-7603"
        aryStr(535) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "岡前"

        aryStr(536) = "891-7604"
        aryStr(537) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "前野"

        aryStr(538) = "891-7605"
        aryStr(539) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "浅間"

        aryStr(540) = "891-7611"
        aryStr(541) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "天城"

        aryStr(542) = "891-7612"
        aryStr(543) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "平土野"

        aryStr(544) = "891-7621"
        aryStr(545) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "兼久"

        aryStr(546) = "891-7622"
        aryStr(547) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "大津川"

        aryStr(548) = "891-7623"
        aryStr(549) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "瀬滝"

        aryStr(550) = "891-7624"
        aryStr(551) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "当部"

        aryStr(552) = "891-7731"
        aryStr(553) = "鹿児島県" & vbTab & "大島郡天城町" & vbTab & "西阿木名"

        aryStr(554) = "891-8111"
        aryStr(555) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "喜念"

        aryStr(556) = "891-8112"
        aryStr(557) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "佐弁"

        aryStr(558) = "891-8113"
        aryStr(559) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "目手久"

        aryStr(560) = "891-8114"
        aryStr(561) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "面縄"

        aryStr(562) = "891-8115"
        aryStr(563) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "古里"

        aryStr(564) = "891-8116"
        aryStr(565) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "検福"

        aryStr(566) = "891-8117"
        aryStr(567) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "中山"

        aryStr(568) = "891-8201"
        aryStr(569) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "伊仙"

        aryStr(570) = "891-8216"
        ' 検福 here repeats the address stored for 891-8116. In the same way, 阿三 appears under both
        ' 891-8221 and 891-8321.
        aryStr(571) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "検福"

        aryStr(572) = "891-8221"
        aryStr(573) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "阿三"

        ' The blank pair for 大島郡伊仙町 sits between its two 阿三 pairs. Reading the array in order, the
        ' addresses go 阿三, then an empty town, then 阿三 again.
        aryStr(574) = "891-8300"
        aryStr(575) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & ""

        aryStr(576) = "891-8321"
        aryStr(577) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "阿三"

        aryStr(578) = "891-8322"
        aryStr(579) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "阿権"

        aryStr(580) = "891-8323"
        aryStr(581) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "木之香"

        aryStr(582) = "891-8324"
        aryStr(583) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "糸木名"

        aryStr(584) = "891-8325"
        aryStr(585) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "八重竿"

        aryStr(586) = "891-8326"
        aryStr(587) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "馬根"

        aryStr(588) = "891-8327"
        aryStr(589) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "犬田布"

        aryStr(590) = "891-8328"
        aryStr(591) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "崎原"

        aryStr(592) = "891-8329"
        aryStr(593) = "鹿児島県" & vbTab & "大島郡伊仙町" & vbTab & "小島"

        aryStr(594) = "891-9100"
        aryStr(595) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & ""

        aryStr(596) = "891-9101"
        aryStr(597) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "国頭"

        aryStr(598) = "891-9102"
        aryStr(599) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "喜美留"

        aryStr(600) = "891-9103"
        aryStr(601) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "出花"

        aryStr(602) = "891-9104"
        aryStr(603) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "西原"

        aryStr(604) = "891-9111"
        aryStr(605) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "手々知名"

        aryStr(606) = "891-9112"
        aryStr(607) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "和泊"

        aryStr(608) = "891-9113"
        aryStr(609) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "和"

        aryStr(610) = "891-9114"
        aryStr(611) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "畦布"

        aryStr(612) = "891-9115"
        aryStr(613) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "伊延"

        aryStr(614) = "891-9116"
        aryStr(615) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "上手々知名"

        aryStr(616) = "891-9121"
        aryStr(617) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "根折"

        aryStr(618) = "891-9122"
        aryStr(619) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "玉城"

        aryStr(620) = "891-9123"
        aryStr(621) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "皆川"

        aryStr(622) = "891-9124"
        aryStr(623) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "古里"

        aryStr(624) = "891-9125"
        aryStr(625) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "大城"

        aryStr(626) = "891-9131"
        aryStr(627) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "内城"

        aryStr(628) = "891-9132"
        aryStr(629) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "後蘭"

        aryStr(630) = "891-9133"
        aryStr(631) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "谷山"

        aryStr(632) = "891-9134"
        aryStr(633) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "仁志"

        aryStr(634) = "891-9135"
        aryStr(635) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "永嶺"

        aryStr(636) = "891-9136"
        aryStr(637) = "鹿児島県" & vbTab & "大島郡和泊町" & vbTab & "瀬名"

        ' The 大島郡知名町 pairs run from its blank pair at 891-9200 through 891-9234, with gaps between
        ' the tens groups.
        aryStr(638) = "891-9200"
        aryStr(639) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & ""

        aryStr(640) = "891-9201"
        aryStr(641) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "余多"

        aryStr(642) = "891-9202"
        aryStr(643) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "屋者"

        aryStr(644) = "891-9203"
        aryStr(645) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "下平川"

        aryStr(646) = "891-9204"
        aryStr(647) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "上平川"

        aryStr(648) = "891-9205"
        aryStr(649) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "久志検"

        aryStr(650) = "891-9206"
        aryStr(651) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "赤嶺"

        aryStr(652) = "891-9207"
        aryStr(653) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "竿津"

        aryStr(654) = "891-9211"
        aryStr(655) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "芦清良"

        aryStr(656) = "891-9212"
        aryStr(657) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "黒貫"

        aryStr(658) = "891-9213"
        aryStr(659) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "瀬利覚"

        aryStr(660) = "891-9214"
        aryStr(661) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "知名"

        aryStr(662) = "891-9215"
        aryStr(663) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "屋子母"

        aryStr(664) = "891-9221"
        aryStr(665) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "大津勘"

        aryStr(666) = "891-9222"
        aryStr(667) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "徳時"

        aryStr(668) = "891-9223"
        aryStr(669) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "住吉"

        aryStr(670) = "891-9224"
        aryStr(671) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "正名"

        aryStr(672) = "891-9231"
        aryStr(673) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "田皆"

        aryStr(674) = "891-9232"
        aryStr(675) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "新城"

        aryStr(676) = "891-9233"
        aryStr(677) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "下城"

        aryStr(678) = "891-9234"
        aryStr(679) = "鹿児島県" & vbTab & "大島郡知名町" & vbTab & "上城"

        aryStr(680) = "891-9300"
        ' 大島郡与論町 ends with a trailing tab, the last empty-town pair in the table.
        aryStr(681) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & ""

        aryStr(682) = "891-9301"
        aryStr(683) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "茶花"

        aryStr(684) = "891-9302"
        aryStr(685) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "立長"

        aryStr(686) = "891-9303"
        aryStr(687) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "城"

        aryStr(688) = "891-9304"
        aryStr(689) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "朝戸"

        aryStr(690) = "891-9305"
        aryStr(691) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "西区"

        aryStr(692) = "891-9306"
        aryStr(693) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "東区"

        aryStr(694) = "891-9307"
        aryStr(695) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "古里"

        aryStr(696) = "891-9308"
        aryStr(697) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "那間"

        ' This final pair fills slots 698 and 699, the upper bound set at the declaration. Every
        ' one of the 700 slots is therefore assigned, and yubinSub receives no Nothing elements.
        aryStr(698) = "891-9309"
        aryStr(699) = "鹿児島県" & vbTab & "大島郡与論町" & vbTab & "叶"

        ' The array is passed by reference, because arrays are reference types in .NET. yubinSub
        ' works on this call's own table, and any change it makes to the elements disappears when
        ' the call ends. The next call builds a fresh table.
        Return yubinSub(iCode, aryStr)
    End Function
End Class
