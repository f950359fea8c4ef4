' Holds fixed postal-code tables for the codes beginning 563, 564, 565 and 566, one private
' function per three-digit prefix in the partial class fc郵便番号辞書. Each function fills a local
' string array in pairs, with a code such as "563-0011" at an even index and its tab-separated
' prefecture, municipality and town at the next odd index. It then hands iCode and that array to
' yubinSub and returns yubinSub's result unchanged. No state is shared, because the array is
' rebuilt on every call and dropped afterwards, so the functions can be called in any order and
' any number of times.
Option Strict Off
Option Explicit On

Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Builds the 563 table and returns yubinSub(iCode, list). iCode is passed through untouched,
    ''' so this function does no parsing or checking of it; whatever format yubinSub expects applies
    ''' here as well.
    ''' </summary>
    Private Function yubinListProc563(ByVal iCode As String) As String
        ' The upper bound is 189, which gives 190 slots, or 95 code/address pairs. The bound must
        ' always equal twice the pair count minus one. Adding a pair without raising it throws
        ' IndexOutOfRangeException at run time. Raising it without filling the new slots leaves
        ' trailing elements as Nothing.
        Dim list(189) As String
        ' The address has no town after the second tab, so it ends in Chr(9). Splitting "大阪府" &
        ' Chr(9) & "池田市" & Chr(9) on the tab still gives three fields, the last one empty, which
        ' keeps the same field count as the rows that carry a town.
        list(0) = "563-0000" : list(1) = "大阪府" & Chr(9) & "池田市" & Chr(9)
        ' This is the general row shape: the code string on the left of the colon and exactly two
        ' tab separators on the right. For example, "大阪府" & Chr(9) & "池田市" & Chr(9) & "伏尾町" splits
        ' into prefecture, municipality and town.
        list(2) = "563-0011" : list(3) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "伏尾町"
        list(4) = "563-0012" : list(5) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "東山町"
        list(6) = "563-0013" : list(7) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "中川原町"
        list(8) = "563-0014" : list(9) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "木部町"
        list(10) = "563-0015" : list(11) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "古江町"
        list(12) = "563-0016" : list(13) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "吉田町"
        list(14) = "563-0017" : list(15) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "伏尾台"
        ' Codes skip numbers such as 0018 to 0020. A code that is not listed has no pair in this
        ' array, and whatever is returned for it then comes only from yubinSub.
        list(16) = "563-0021" : list(17) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "畑"
        list(18) = "563-0022" : list(19) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "旭丘"
        list(20) = "563-0023" : list(21) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "井口堂"
        list(22) = "563-0024" : list(23) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "鉢塚"
        list(24) = "563-0025" : list(25) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "城南"
        list(26) = "563-0026" : list(27) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "緑丘"
        list(28) = "563-0027" : list(29) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "上池田"
        list(30) = "563-0028" : list(31) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "渋谷"
        list(32) = "563-0029" : list(33) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "五月丘"
        list(34) = "563-0031" : list(35) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "天神"
        list(36) = "563-0032" : list(37) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "石橋"
        list(38) = "563-0033" : list(39) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "住吉"
        list(40) = "563-0034" : list(41) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "空港"
        list(42) = "563-0035" : list(43) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "豊島南"
        list(44) = "563-0036" : list(45) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "豊島北"
        list(46) = "563-0037" : list(47) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "八王寺"
        list(48) = "563-0038" : list(49) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "荘園"
        list(50) = "563-0041" : list(51) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "満寿美町"
        list(52) = "563-0042" : list(53) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "宇保町"
        list(54) = "563-0043" : list(55) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "神田"
        list(56) = "563-0044" : list(57) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "ダイハツ町"
        list(58) = "563-0045" : list(59) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "桃園"
        list(60) = "563-0046" : list(61) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "姫室町"
        list(62) = "563-0047" : list(63) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "室町"
        list(64) = "563-0048" : list(65) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "呉服町"
        ' The pairs run in ascending code order through the whole array, with 0050 after 0048
        ' here. New entries placed at their sorted position keep that order intact.
        list(66) = "563-0050" : list(67) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "新町"
        list(68) = "563-0051" : list(69) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "綾羽"
        list(70) = "563-0052" : list(71) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "城山町"
        list(72) = "563-0053" : list(73) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "建石町"
        list(74) = "563-0054" : list(75) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "大和町"
        list(76) = "563-0055" : list(77) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "菅原町"
        list(78) = "563-0056" : list(79) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "栄町"
        list(80) = "563-0057" : list(81) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "槻木町"
        list(82) = "563-0058" : list(83) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "栄本町"
        list(84) = "563-0059" : list(85) = "大阪府" & Chr(9) & "池田市" & Chr(9) & "西本町"
        ' The second field can hold a county and a town together as one value, with no tab between
        ' them, so 豊能郡豊能町 stays a single municipality field. As in the first row, this entry has
        ' an empty town.
        list(86) = "563-0100" : list(87) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9)
        list(88) = "563-0101" : list(89) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "吉川"
        list(90) = "563-0102" : list(91) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "ときわ台"
        list(92) = "563-0103" : list(93) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "東ときわ台"
        list(94) = "563-0104" : list(95) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "光風台"
        list(96) = "563-0105" : list(97) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "新光風台"
        list(98) = "563-0111" : list(99) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "吉野"
        list(100) = "563-0112" : list(101) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "杉原"
        list(102) = "563-0113" : list(103) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "倉垣"
        list(104) = "563-0114" : list(105) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "山内"
        list(106) = "563-0121" : list(107) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "地黄"
        list(108) = "563-0122" : list(109) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "上田尻"
        list(110) = "563-0123" : list(111) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "下田尻"
        list(112) = "563-0131" : list(113) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "野間大原"
        list(114) = "563-0132" : list(115) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "野間中"
        list(116) = "563-0133" : list(117) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "野間稲地"
        list(118) = "563-0134" : list(119) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "野間出野"
        list(120) = "563-0135" : list(121) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "野間西山"
        list(122) = "563-0211" : list(123) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "牧"
        list(124) = "563-0212" : list(125) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "寺田"
        list(126) = "563-0213" : list(127) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "切畑"
        list(128) = "563-0214" : list(129) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "希望ケ丘"
        list(130) = "563-0215" : list(131) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "木代"
        list(132) = "563-0216" : list(133) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "高山"
        list(134) = "563-0217" : list(135) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "川尻"
        list(136) = "563-0218" : list(137) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "野間口"
        list(138) = "563-0219" : list(139) = "大阪府" & Chr(9) & "豊能郡豊能町" & Chr(9) & "余野"
        ' Within the 563 prefix the municipality changes again to 箕面市. The prefix that selects
        ' this function does not fix one municipality.
        list(140) = "563-0251" : list(141) = "大阪府" & Chr(9) & "箕面市" & Chr(9) & "上止々呂美"
        list(142) = "563-0252" : list(143) = "大阪府" & Chr(9) & "箕面市" & Chr(9) & "下止々呂美"
        list(144) = "563-0256" : list(145) = "大阪府" & Chr(9) & "箕面市" & Chr(9) & "森町北"
        list(146) = "563-0257" : list(147) = "大阪府" & Chr(9) & "箕面市" & Chr(9) & "森町中"
        list(148) = "563-0258" : list(149) = "大阪府" & Chr(9) & "箕面市" & Chr(9) & "森町南"
        ' 563-0300 is the third entry in this table, after 563-0000 and 563-0100, that has an
        ' empty town field and a trailing tab.
        list(150) = "563-0300" : list(151) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9)
        list(152) = "563-0341" : list(153) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "宿野"
        list(154) = "563-0351" : list(155) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "栗栖"
        list(156) = "563-0352" : list(157) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "大里"
        list(158) = "563-0353" : list(159) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "柏原"
        list(160) = "563-0354" : list(161) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "片山"
        list(162) = "563-0355" : list(163) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "下田"
        list(164) = "563-0356" : list(165) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "平通"
        list(166) = "563-0361" : list(167) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "今西"
        list(168) = "563-0362" : list(169) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "森上"
        list(170) = "563-0363" : list(171) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "稲地"
        list(172) = "563-0364" : list(173) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "平野"
        list(174) = "563-0365" : list(175) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "上杉"
        list(176) = "563-0366" : list(177) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "垂水"
        list(178) = "563-0367" : list(179) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "神山"
        list(180) = "563-0368" : list(181) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "長谷"
        list(182) = "563-0371" : list(183) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "天王"
        list(184) = "563-0372" : list(185) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "山辺"
        list(186) = "563-0373" : list(187) = "大阪府" & Chr(9) & "豊能郡能勢町" & Chr(9) & "山田"
        ' This last pair is the only one in the 563 table with 兵庫県 as its prefecture. Its index
        ' 188/189 fills the array exactly up to the declared bound.
        list(188) = "563-0801" : list(189) = "兵庫県" & Chr(9) & "伊丹市" & Chr(9) & "小阪田食田"

        ' The fully built array is passed as it stands. Any change to the pair layout or to the
        ' tab count in the address strings has to match what yubinSub reads from it.
        Return yubinSub(iCode, list)
    End Function

    ''' <summary>
    ''' Builds the 564 table, in which every pair is 吹田市 in 大阪府, and returns yubinSub's result for
    ''' iCode.
    ''' </summary>
    Private Function yubinListProc564(ByVal iCode As String) As String
        ' Bound 93 gives 94 slots, or 47 pairs, from 564-0000 at index 0 to 564-0083 at index 92.
        Dim list(93) As String
        ' As in the 563 table, the xxx-0000 entry comes first and has an empty town field with a
        ' trailing tab.
        list(0) = "564-0000" : list(1) = "大阪府" & Chr(9) & "吹田市" & Chr(9)
        list(2) = "564-0001" : list(3) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "岸部北"
        list(4) = "564-0002" : list(5) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "岸部中"
        list(6) = "564-0003" : list(7) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "天道町"
        list(8) = "564-0004" : list(9) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "原町"
        list(10) = "564-0011" : list(11) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "岸部南"
        list(12) = "564-0012" : list(13) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "南正雀"
        list(14) = "564-0013" : list(15) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "川園町"
        list(16) = "564-0014" : list(17) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "吹東町"
        list(18) = "564-0015" : list(19) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "幸町"
        list(20) = "564-0016" : list(21) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "平松町"
        list(22) = "564-0017" : list(23) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "芝田町"
        list(24) = "564-0021" : list(25) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "目俵町"
        list(26) = "564-0022" : list(27) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "末広町"
        list(28) = "564-0023" : list(29) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "日の出町"
        list(30) = "564-0024" : list(31) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "高城町"
        list(32) = "564-0025" : list(33) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "南高浜町"
        list(34) = "564-0026" : list(35) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "高浜町"
        list(36) = "564-0027" : list(37) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "朝日町"
        list(38) = "564-0028" : list(39) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "昭和町"
        list(40) = "564-0031" : list(41) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "元町"
        list(42) = "564-0032" : list(43) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "内本町"
        list(44) = "564-0033" : list(45) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "東御旅町"
        list(46) = "564-0034" : list(47) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "西御旅町"
        list(48) = "564-0035" : list(49) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "中の島町"
        list(50) = "564-0036" : list(51) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "寿町"
        list(52) = "564-0037" : list(53) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "川岸町"
        list(54) = "564-0038" : list(55) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "南清和園町"
        list(56) = "564-0039" : list(57) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "清和園町"
        list(58) = "564-0041" : list(59) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "泉町"
        list(60) = "564-0042" : list(61) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "穂波町"
        list(62) = "564-0043" : list(63) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "南吹田"
        list(64) = "564-0044" : list(65) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "南金田"
        list(66) = "564-0045" : list(67) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "金田町"
        list(68) = "564-0051" : list(69) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "豊津町"
        list(70) = "564-0052" : list(71) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "広芝町"
        list(72) = "564-0053" : list(73) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "江の木町"
        list(74) = "564-0054" : list(75) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "芳野町"
        list(76) = "564-0061" : list(77) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "円山町"
        list(78) = "564-0062" : list(79) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "垂水町"
        list(80) = "564-0063" : list(81) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "江坂町"
        list(82) = "564-0071" : list(83) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "西の庄町"
        list(84) = "564-0072" : list(85) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "出口町"
        list(86) = "564-0073" : list(87) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "山手町"
        list(88) = "564-0081" : list(89) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "藤が丘町"
        list(90) = "564-0082" : list(91) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "片山町"
        list(92) = "564-0083" : list(93) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "朝日が丘町"
        ' The call is the same as in the other functions. Only the array contents differ, so the
        ' result for a given iCode depends on which prefix function the caller chose.
        Return yubinSub(iCode, list)
    End Function

    ''' <summary>
    ''' Builds the 565 table and returns yubinSub's result for iCode. Every pair is 吹田市 in 大阪府, and
    ''' all the codes fall between 565-0801 and 565-0875.
    ''' </summary>
    Private Function yubinListProc565(ByVal iCode As String) As String
        ' Bound 95 gives 96 slots, or 48 pairs, ending with 565-0875 at index 94 and its address
        ' at 95.
        Dim list(95) As String
        ' This table has no xxx-0000 pair with an empty town. Index 0 already holds 565-0801, so
        ' every row here has three non-empty fields.
        list(0) = "565-0801" : list(1) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "青葉丘北"
        list(2) = "565-0802" : list(3) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "青葉丘南"
        list(4) = "565-0803" : list(5) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "新芦屋下"
        list(6) = "565-0804" : list(7) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "新芦屋上"
        list(8) = "565-0805" : list(9) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "清水"
        list(10) = "565-0806" : list(11) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "樫切山"
        list(12) = "565-0811" : list(13) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里丘上"
        list(14) = "565-0812" : list(15) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里丘中"
        list(16) = "565-0813" : list(17) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里丘下"
        list(18) = "565-0814" : list(19) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里丘西"
        list(20) = "565-0815" : list(21) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里丘北"
        list(22) = "565-0816" : list(23) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "長野東"
        list(24) = "565-0817" : list(25) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "長野西"
        list(26) = "565-0818" : list(27) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "尺谷"
        list(28) = "565-0821" : list(29) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "山田東"
        list(30) = "565-0822" : list(31) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "山田市場"
        list(32) = "565-0823" : list(33) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "山田南"
        list(34) = "565-0824" : list(35) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "山田西"
        list(36) = "565-0825" : list(37) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "山田北"
        list(38) = "565-0826" : list(39) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里万博公園"
        list(40) = "565-0831" : list(41) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "五月が丘東"
        list(42) = "565-0832" : list(43) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "五月が丘南"
        list(44) = "565-0833" : list(45) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "五月が丘西"
        list(46) = "565-0834" : list(47) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "五月が丘北"
        list(48) = "565-0835" : list(49) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "竹谷町"
        list(50) = "565-0836" : list(51) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "佐井寺"
        list(52) = "565-0837" : list(53) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "佐井寺南が丘"
        list(54) = "565-0841" : list(55) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "上山手町"
        list(56) = "565-0842" : list(57) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山東"
        list(58) = "565-0843" : list(59) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山松が丘"
        list(60) = "565-0844" : list(61) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山霧が丘"
        list(62) = "565-0845" : list(63) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山星が丘"
        list(64) = "565-0846" : list(65) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山虹が丘"
        list(66) = "565-0847" : list(67) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山月が丘"
        list(68) = "565-0848" : list(69) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山高塚"
        list(70) = "565-0851" : list(71) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山西"
        list(72) = "565-0852" : list(73) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "千里山竹園"
        list(74) = "565-0853" : list(75) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "春日"
        list(76) = "565-0854" : list(77) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "桃山台"
        list(78) = "565-0855" : list(79) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "佐竹台"
        list(80) = "565-0861" : list(81) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "高野台"
        list(82) = "565-0862" : list(83) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "津雲台"
        list(84) = "565-0863" : list(85) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "竹見台"
        list(86) = "565-0871" : list(87) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "山田丘"
        list(88) = "565-0872" : list(89) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "上山田"
        list(90) = "565-0873" : list(91) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "藤白台"
        list(92) = "565-0874" : list(93) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "古江台"
        list(94) = "565-0875" : list(95) = "大阪府" & Chr(9) & "吹田市" & Chr(9) & "青山台"
        ' The array is complete at this point, with every slot from 0 to 95 assigned, so no
        ' Nothing element reaches yubinSub.
        Return yubinSub(iCode, list)
    End Function

    ''' <summary>
    ''' Builds the 566 table, in which every pair is 摂津市 in 大阪府, and returns yubinSub's result for
    ''' iCode.
    ''' </summary>
    Private Function yubinListProc566(ByVal iCode As String) As String
        ' Bound 71 gives 72 slots, or 36 pairs, from 566-0000 at index 0 to 566-0074 at index 70.
        Dim list(71) As String
        ' This is the empty-town pair for the whole prefix. Its address ends in a tab after 摂津市,
        ' matching the xxx-0000 rows in the 563 and 564 tables.
        list(0) = "566-0000" : list(1) = "大阪府" & Chr(9) & "摂津市" & Chr(9)
        list(2) = "566-0001" : list(3) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "千里丘"
        list(4) = "566-0011" : list(5) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "千里丘東"
        list(6) = "566-0012" : list(7) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "庄屋"
        list(8) = "566-0013" : list(9) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "阪急正雀"
        list(10) = "566-0021" : list(11) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "南千里丘"
        list(12) = "566-0022" : list(13) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "三島"
        list(14) = "566-0023" : list(15) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "正雀"
        list(16) = "566-0024" : list(17) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "正雀本町"
        list(18) = "566-0025" : list(19) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "東正雀"
        list(20) = "566-0031" : list(21) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "昭和園"
        list(22) = "566-0032" : list(23) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "桜町"
        list(24) = "566-0033" : list(25) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "学園町"
        list(26) = "566-0034" : list(27) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "香露園"
        list(28) = "566-0035" : list(29) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鶴野"
        list(30) = "566-0041" : list(31) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "北別府町"
        list(32) = "566-0042" : list(33) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "東別府"
        ' The neighbouring codes run 0043, 0044, 0045 and on in sorted order, even though names
        ' such as 一津屋 and 東一津屋 appear far apart. Rows are ordered by code only, never by name.
        list(34) = "566-0043" : list(35) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "一津屋"
        list(36) = "566-0044" : list(37) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "西一津屋"
        list(38) = "566-0045" : list(39) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "南別府町"
        list(40) = "566-0046" : list(41) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "別府"
        list(42) = "566-0047" : list(43) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "浜町"
        list(44) = "566-0051" : list(45) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "安威川南町"
        list(46) = "566-0052" : list(47) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼本町"
        list(48) = "566-0053" : list(49) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼野々"
        list(50) = "566-0054" : list(51) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼八防"
        list(52) = "566-0055" : list(53) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "新在家"
        list(54) = "566-0061" : list(55) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼八町"
        list(56) = "566-0062" : list(57) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼上"
        list(58) = "566-0063" : list(59) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼銘木町"
        list(60) = "566-0064" : list(61) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼中"
        list(62) = "566-0065" : list(63) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼新町"
        list(64) = "566-0071" : list(65) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼下"
        list(66) = "566-0072" : list(67) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼西"
        list(68) = "566-0073" : list(69) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "鳥飼和道"
        list(70) = "566-0074" : list(71) = "大阪府" & Chr(9) & "摂津市" & Chr(9) & "東一津屋"
        ' As in the other three functions, the result is exactly what yubinSub returns, and this
        ' function adds nothing to it and handles no error from it.
        Return yubinSub(iCode, list)
    End Function

End Class
