' Five private functions each turn one three-digit postal prefix, 360 through 364, into a fixed
' table held in a fresh string array. In that array every even slot holds a hyphenated code and
' the next odd slot holds its address: prefecture, municipality and town joined by vbTab. Each
' function fills its array with literal assignments, passes the caller's iCode and the finished
' array to yubinSub, and returns the string that comes back. No field of the class is read or
' written here, so nothing from one call carries into the next. Every key in a function begins
' with the number in that function's name.
Partial Public Class fc郵便番号辞書


    ''' <summary>
    ''' Builds the key/address pairs for the 360 codes (熊谷市) and passes them with iCode to yubinSub.
    ''' Each code appears once in this table, in ascending order.
    ''' </summary>
    Private Function yubinListProc360(ByVal iCode As String) As String
        ' tmp only relays the value returned by yubinSub to the Return statement. It is assigned
        ' once, after every slot of the table has been written.
        Dim tmp As String
        ' tmpArray is declared without bounds so that the ReDim below alone fixes its size. As a
        ' local, it is a new array on every call, and the table built here does not outlive the
        ' call.
        Dim tmpArray() As String

        ' The upper bound is twice the entry count minus one, because each entry takes two slots.
        ' 135 entries give 270 slots, indices 0 to 269. Adding a line without raising this bound
        ' throws IndexOutOfRangeException at that assignment. Raising it without adding a line
        ' leaves trailing slots as Nothing, and those are passed to yubinSub.
        ReDim tmpArray(269)

        ' Slots alternate: an even index holds the key and the next odd index holds its address.
        ' So code k is at 2k and its address at 2k+1. The address is prefecture, city and town
        ' joined by vbTab.
        tmpArray(0) = "360-0000" : tmpArray(1) = "埼玉県" & vbTab & "熊谷市" & vbTab
        ' Town entries begin at slot 2 because the "-0000" pair, whose town field is empty, takes
        ' slots 0 and 1. Counting town entries from 1, the nth one therefore has its key at slot
        ' 2n: 上中条 is n = 1 at slot 2, and 四方寺 is n = 6 at slot 12.
        tmpArray(2) = "360-0001" : tmpArray(3) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上中条"
        tmpArray(4) = "360-0002" : tmpArray(5) = "埼玉県" & vbTab & "熊谷市" & vbTab & "大塚"
        tmpArray(6) = "360-0003" : tmpArray(7) = "埼玉県" & vbTab & "熊谷市" & vbTab & "下川上"
        tmpArray(8) = "360-0004" : tmpArray(9) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上川上"
        tmpArray(10) = "360-0005" : tmpArray(11) = "埼玉県" & vbTab & "熊谷市" & vbTab & "今井"
        tmpArray(12) = "360-0006" : tmpArray(13) = "埼玉県" & vbTab & "熊谷市" & vbTab & "四方寺"
        ' Codes are not contiguous (360-0007 to 360-0010 are absent), so a slot cannot be worked
        ' out from the code. For example, 360-0011 sits at slot 14, not at slot 22.
        tmpArray(14) = "360-0011" : tmpArray(15) = "埼玉県" & vbTab & "熊谷市" & vbTab & "池上"
        tmpArray(16) = "360-0012" : tmpArray(17) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上之"
        tmpArray(18) = "360-0013" : tmpArray(19) = "埼玉県" & vbTab & "熊谷市" & vbTab & "中西"
        tmpArray(20) = "360-0014" : tmpArray(21) = "埼玉県" & vbTab & "熊谷市" & vbTab & "箱田"
        tmpArray(22) = "360-0015" : tmpArray(23) = "埼玉県" & vbTab & "熊谷市" & vbTab & "肥塚"
        tmpArray(24) = "360-0016" : tmpArray(25) = "埼玉県" & vbTab & "熊谷市" & vbTab & "熊谷"
        ' 小曽根 at 360-0017 contains 曽根, and 中曽根 at 360-0133 contains it as well, at slot 114. Only
        ' the codes keep these apart.
        tmpArray(26) = "360-0017" : tmpArray(27) = "埼玉県" & vbTab & "熊谷市" & vbTab & "小曽根"
        ' The town name 中央 also appears under 行田市 and 北本市 with different codes. Town names are not
        ' unique across tables, so only the code identifies an entry.
        tmpArray(28) = "360-0018" : tmpArray(29) = "埼玉県" & vbTab & "熊谷市" & vbTab & "中央"
        ' 360-0019 and 360-0020 are not keys, so the code after 360-0018 is 360-0021. The slot
        ' still advances by exactly two, from 28 to 30.
        tmpArray(30) = "360-0021" : tmpArray(31) = "埼玉県" & vbTab & "熊谷市" & vbTab & "平戸"
        tmpArray(32) = "360-0022" : tmpArray(33) = "埼玉県" & vbTab & "熊谷市" & vbTab & "戸出"
        tmpArray(34) = "360-0023" : tmpArray(35) = "埼玉県" & vbTab & "熊谷市" & vbTab & "佐谷田"
        tmpArray(36) = "360-0024" : tmpArray(37) = "埼玉県" & vbTab & "熊谷市" & vbTab & "問屋町"
        tmpArray(38) = "360-0025" : tmpArray(39) = "埼玉県" & vbTab & "熊谷市" & vbTab & "太井"
        tmpArray(40) = "360-0026" : tmpArray(41) = "埼玉県" & vbTab & "熊谷市" & vbTab & "久下"
        tmpArray(42) = "360-0027" : tmpArray(43) = "埼玉県" & vbTab & "熊谷市" & vbTab & "新川"
        ' After 360-0027 the next key is 360-0031, with no slot left for 0028 through 0030. No key
        ' in this array equals those codes.
        tmpArray(44) = "360-0031" : tmpArray(45) = "埼玉県" & vbTab & "熊谷市" & vbTab & "末広"
        tmpArray(46) = "360-0032" : tmpArray(47) = "埼玉県" & vbTab & "熊谷市" & vbTab & "銀座"
        tmpArray(48) = "360-0033" : tmpArray(49) = "埼玉県" & vbTab & "熊谷市" & vbTab & "曙町"
        tmpArray(50) = "360-0034" : tmpArray(51) = "埼玉県" & vbTab & "熊谷市" & vbTab & "万平町"
        tmpArray(52) = "360-0035" : tmpArray(53) = "埼玉県" & vbTab & "熊谷市" & vbTab & "河原町"
        ' 桜木町 here and 桜町 at 360-0814 both start with 桜, and 桜町 occurs again at 361-0022 under
        ' 行田市.
        tmpArray(54) = "360-0036" : tmpArray(55) = "埼玉県" & vbTab & "熊谷市" & vbTab & "桜木町"
        tmpArray(56) = "360-0037" : tmpArray(57) = "埼玉県" & vbTab & "熊谷市" & vbTab & "筑波"
        tmpArray(58) = "360-0041" : tmpArray(59) = "埼玉県" & vbTab & "熊谷市" & vbTab & "宮町"
        ' 本町 occurs four times across the five tables: 360-0042 here, 362-0014 under 上尾市, 362-0804
        ' under 北足立郡伊奈町 and 364-0033 under 北本市. Each occurrence sits under a different
        ' municipality field and a different key.
        tmpArray(60) = "360-0042" : tmpArray(61) = "埼玉県" & vbTab & "熊谷市" & vbTab & "本町"
        tmpArray(62) = "360-0043" : tmpArray(63) = "埼玉県" & vbTab & "熊谷市" & vbTab & "星川"
        tmpArray(64) = "360-0044" : tmpArray(65) = "埼玉県" & vbTab & "熊谷市" & vbTab & "弥生"
        tmpArray(66) = "360-0045" : tmpArray(67) = "埼玉県" & vbTab & "熊谷市" & vbTab & "宮前町"
        tmpArray(68) = "360-0046" : tmpArray(69) = "埼玉県" & vbTab & "熊谷市" & vbTab & "鎌倉町"
        ' 仲町 at 360-0047 appears again as 362-0035 under 上尾市. It is another town name shared
        ' between tables that only the key separates.
        tmpArray(70) = "360-0047" : tmpArray(71) = "埼玉県" & vbTab & "熊谷市" & vbTab & "仲町"
        ' The jump from 360-0047 to 360-0101 is a gap in the key range, not a break in the table.
        ' Pairs stay packed with no empty slots between them.
        tmpArray(72) = "360-0101" : tmpArray(73) = "埼玉県" & vbTab & "熊谷市" & vbTab & "野原"
        tmpArray(74) = "360-0102" : tmpArray(75) = "埼玉県" & vbTab & "熊谷市" & vbTab & "須賀広"
        tmpArray(76) = "360-0103" : tmpArray(77) = "埼玉県" & vbTab & "熊谷市" & vbTab & "小江川"
        ' 塩 is a one-character town field. Any text search for that character over the addresses
        ' in this table matches only this entry, because no other town name here contains it.
        tmpArray(78) = "360-0104" : tmpArray(79) = "埼玉県" & vbTab & "熊谷市" & vbTab & "塩"
        tmpArray(80) = "360-0105" : tmpArray(81) = "埼玉県" & vbTab & "熊谷市" & vbTab & "板井"
        tmpArray(82) = "360-0106" : tmpArray(83) = "埼玉県" & vbTab & "熊谷市" & vbTab & "柴"
        tmpArray(84) = "360-0107" : tmpArray(85) = "埼玉県" & vbTab & "熊谷市" & vbTab & "千代"
        tmpArray(86) = "360-0111" : tmpArray(87) = "埼玉県" & vbTab & "熊谷市" & vbTab & "押切"
        tmpArray(88) = "360-0112" : tmpArray(89) = "埼玉県" & vbTab & "熊谷市" & vbTab & "樋春"
        tmpArray(90) = "360-0113" : tmpArray(91) = "埼玉県" & vbTab & "熊谷市" & vbTab & "御正新田"
        tmpArray(92) = "360-0114" : tmpArray(93) = "埼玉県" & vbTab & "熊谷市" & vbTab & "江南中央"
        tmpArray(94) = "360-0115" : tmpArray(95) = "埼玉県" & vbTab & "熊谷市" & vbTab & "成沢"
        tmpArray(96) = "360-0116" : tmpArray(97) = "埼玉県" & vbTab & "熊谷市" & vbTab & "三本"
        tmpArray(98) = "360-0117" : tmpArray(99) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上新田"
        tmpArray(100) = "360-0121" : tmpArray(101) = "埼玉県" & vbTab & "熊谷市" & vbTab & "手島"
        ' 小泉 here at 360-0122 is repeated at 362-0063 under 上尾市, with the same town field and a
        ' different municipality field.
        tmpArray(102) = "360-0122" : tmpArray(103) = "埼玉県" & vbTab & "熊谷市" & vbTab & "小泉"
        tmpArray(104) = "360-0123" : tmpArray(105) = "埼玉県" & vbTab & "熊谷市" & vbTab & "下恩田"
        tmpArray(106) = "360-0124" : tmpArray(107) = "埼玉県" & vbTab & "熊谷市" & vbTab & "中恩田"
        ' 下恩田, 中恩田 and 上恩田 take three consecutive codes, 360-0123 to 360-0125, at slots 104, 106
        ' and 108. The name order follows the codes.
        tmpArray(108) = "360-0125" : tmpArray(109) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上恩田"
        tmpArray(110) = "360-0131" : tmpArray(111) = "埼玉県" & vbTab & "熊谷市" & vbTab & "屈戸"
        tmpArray(112) = "360-0132" : tmpArray(113) = "埼玉県" & vbTab & "熊谷市" & vbTab & "津田新田"
        tmpArray(114) = "360-0133" : tmpArray(115) = "埼玉県" & vbTab & "熊谷市" & vbTab & "中曽根"
        tmpArray(116) = "360-0134" : tmpArray(117) = "埼玉県" & vbTab & "熊谷市" & vbTab & "高本"
        tmpArray(118) = "360-0135" : tmpArray(119) = "埼玉県" & vbTab & "熊谷市" & vbTab & "沼黒"
        tmpArray(120) = "360-0136" : tmpArray(121) = "埼玉県" & vbTab & "熊谷市" & vbTab & "吉所敷"
        ' 360-0161 follows 360-0136 directly, at slot 122 after slot 120. No key in this table
        ' falls in the 0140s or 0150s.
        tmpArray(122) = "360-0161" : tmpArray(123) = "埼玉県" & vbTab & "熊谷市" & vbTab & "万吉"
        tmpArray(124) = "360-0162" : tmpArray(125) = "埼玉県" & vbTab & "熊谷市" & vbTab & "村岡"
        tmpArray(126) = "360-0163" : tmpArray(127) = "埼玉県" & vbTab & "熊谷市" & vbTab & "平塚新田"
        tmpArray(128) = "360-0164" : tmpArray(129) = "埼玉県" & vbTab & "熊谷市" & vbTab & "楊井"
        ' The 0201 block starts at slot 130. That makes it the 66th entry, because 130 / 2 + 1 =
        ' 66.
        tmpArray(130) = "360-0201" : tmpArray(131) = "埼玉県" & vbTab & "熊谷市" & vbTab & "妻沼"
        ' 妻沼 at 360-0201 is the start of five other town names in this table: 妻沼東, 妻沼中央, 妻沼西, 妻沼台
        ' and 妻沼小島. So matching on the name 妻沼 cannot single out one entry.
        tmpArray(132) = "360-0202" : tmpArray(133) = "埼玉県" & vbTab & "熊谷市" & vbTab & "妻沼東"
        tmpArray(134) = "360-0203" : tmpArray(135) = "埼玉県" & vbTab & "熊谷市" & vbTab & "弥藤吾"
        tmpArray(136) = "360-0204" : tmpArray(137) = "埼玉県" & vbTab & "熊谷市" & vbTab & "妻沼中央"
        tmpArray(138) = "360-0211" : tmpArray(139) = "埼玉県" & vbTab & "熊谷市" & vbTab & "善ケ島"
        tmpArray(140) = "360-0212" : tmpArray(141) = "埼玉県" & vbTab & "熊谷市" & vbTab & "江波"
        tmpArray(142) = "360-0213" : tmpArray(143) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上須戸"
        tmpArray(144) = "360-0214" : tmpArray(145) = "埼玉県" & vbTab & "熊谷市" & vbTab & "西城"
        tmpArray(146) = "360-0215" : tmpArray(147) = "埼玉県" & vbTab & "熊谷市" & vbTab & "田島"
        tmpArray(148) = "360-0216" : tmpArray(149) = "埼玉県" & vbTab & "熊谷市" & vbTab & "西野"
        tmpArray(150) = "360-0217" : tmpArray(151) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上根"
        tmpArray(152) = "360-0218" : tmpArray(153) = "埼玉県" & vbTab & "熊谷市" & vbTab & "八ツ口"
        tmpArray(154) = "360-0221" : tmpArray(155) = "埼玉県" & vbTab & "熊谷市" & vbTab & "大野"
        tmpArray(156) = "360-0222" : tmpArray(157) = "埼玉県" & vbTab & "熊谷市" & vbTab & "葛和田"
        tmpArray(158) = "360-0223" : tmpArray(159) = "埼玉県" & vbTab & "熊谷市" & vbTab & "俵瀬"
        tmpArray(160) = "360-0224" : tmpArray(161) = "埼玉県" & vbTab & "熊谷市" & vbTab & "日向"
        ' 弁財 at 360-0225 recurs as the last 上尾市 entry, 362-0076.
        tmpArray(162) = "360-0225" : tmpArray(163) = "埼玉県" & vbTab & "熊谷市" & vbTab & "弁財"
        tmpArray(164) = "360-0231" : tmpArray(165) = "埼玉県" & vbTab & "熊谷市" & vbTab & "飯塚"
        tmpArray(166) = "360-0232" : tmpArray(167) = "埼玉県" & vbTab & "熊谷市" & vbTab & "道ケ谷戸"
        tmpArray(168) = "360-0233" : tmpArray(169) = "埼玉県" & vbTab & "熊谷市" & vbTab & "八木田"
        tmpArray(170) = "360-0234" : tmpArray(171) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上江袋"
        tmpArray(172) = "360-0235" : tmpArray(173) = "埼玉県" & vbTab & "熊谷市" & vbTab & "原井"
        tmpArray(174) = "360-0236" : tmpArray(175) = "埼玉県" & vbTab & "熊谷市" & vbTab & "市ノ坪"
        tmpArray(176) = "360-0237" : tmpArray(177) = "埼玉県" & vbTab & "熊谷市" & vbTab & "永井太田"
        tmpArray(178) = "360-0238" : tmpArray(179) = "埼玉県" & vbTab & "熊谷市" & vbTab & "妻沼西"
        tmpArray(180) = "360-0241" : tmpArray(181) = "埼玉県" & vbTab & "熊谷市" & vbTab & "妻沼台"
        tmpArray(182) = "360-0242" : tmpArray(183) = "埼玉県" & vbTab & "熊谷市" & vbTab & "男沼"
        tmpArray(184) = "360-0243" : tmpArray(185) = "埼玉県" & vbTab & "熊谷市" & vbTab & "間々田"
        tmpArray(186) = "360-0244" : tmpArray(187) = "埼玉県" & vbTab & "熊谷市" & vbTab & "出来島"
        tmpArray(188) = "360-0245" : tmpArray(189) = "埼玉県" & vbTab & "熊谷市" & vbTab & "妻沼小島"
        ' The block from 360-0801 onward is still 熊谷市, and it continues the same pairing. Slot 190
        ' is the 96th code.
        tmpArray(190) = "360-0801" : tmpArray(191) = "埼玉県" & vbTab & "熊谷市" & vbTab & "中奈良"
        ' 中奈良, 下奈良, 上奈良 and 奈良新田 all contain 奈良. They sit at slots 190 to 200, interleaved with 柿沼
        ' and 代.
        tmpArray(192) = "360-0802" : tmpArray(193) = "埼玉県" & vbTab & "熊谷市" & vbTab & "下奈良"
        tmpArray(194) = "360-0803" : tmpArray(195) = "埼玉県" & vbTab & "熊谷市" & vbTab & "柿沼"
        ' 代 is the only town field in this table that is a single character other than 塩 and 柴.
        tmpArray(196) = "360-0804" : tmpArray(197) = "埼玉県" & vbTab & "熊谷市" & vbTab & "代"
        tmpArray(198) = "360-0805" : tmpArray(199) = "埼玉県" & vbTab & "熊谷市" & vbTab & "上奈良"
        tmpArray(200) = "360-0806" : tmpArray(201) = "埼玉県" & vbTab & "熊谷市" & vbTab & "奈良新田"
        tmpArray(202) = "360-0811" : tmpArray(203) = "埼玉県" & vbTab & "熊谷市" & vbTab & "原島"
        tmpArray(204) = "360-0812" : tmpArray(205) = "埼玉県" & vbTab & "熊谷市" & vbTab & "大原"
        tmpArray(206) = "360-0813" : tmpArray(207) = "埼玉県" & vbTab & "熊谷市" & vbTab & "円光"
        tmpArray(208) = "360-0814" : tmpArray(209) = "埼玉県" & vbTab & "熊谷市" & vbTab & "桜町"
        tmpArray(210) = "360-0815" : tmpArray(211) = "埼玉県" & vbTab & "熊谷市" & vbTab & "本石"
        tmpArray(212) = "360-0816" : tmpArray(213) = "埼玉県" & vbTab & "熊谷市" & vbTab & "石原"
        tmpArray(214) = "360-0817" : tmpArray(215) = "埼玉県" & vbTab & "熊谷市" & vbTab & "新島"
        tmpArray(216) = "360-0821" : tmpArray(217) = "埼玉県" & vbTab & "熊谷市" & vbTab & "伊勢町"
        tmpArray(218) = "360-0822" : tmpArray(219) = "埼玉県" & vbTab & "熊谷市" & vbTab & "宮本町"
        tmpArray(220) = "360-0823" : tmpArray(221) = "埼玉県" & vbTab & "熊谷市" & vbTab & "榎町"
        tmpArray(222) = "360-0824" : tmpArray(223) = "埼玉県" & vbTab & "熊谷市" & vbTab & "見晴町"
        tmpArray(224) = "360-0825" : tmpArray(225) = "埼玉県" & vbTab & "熊谷市" & vbTab & "月見町"
        tmpArray(226) = "360-0826" : tmpArray(227) = "埼玉県" & vbTab & "熊谷市" & vbTab & "赤城町"
        tmpArray(228) = "360-0831" : tmpArray(229) = "埼玉県" & vbTab & "熊谷市" & vbTab & "久保島"
        tmpArray(230) = "360-0832" : tmpArray(231) = "埼玉県" & vbTab & "熊谷市" & vbTab & "小島"
        tmpArray(232) = "360-0833" : tmpArray(233) = "埼玉県" & vbTab & "熊谷市" & vbTab & "広瀬"
        tmpArray(234) = "360-0834" : tmpArray(235) = "埼玉県" & vbTab & "熊谷市" & vbTab & "瀬南"
        tmpArray(236) = "360-0835" : tmpArray(237) = "埼玉県" & vbTab & "熊谷市" & vbTab & "大麻生"
        tmpArray(238) = "360-0836" : tmpArray(239) = "埼玉県" & vbTab & "熊谷市" & vbTab & "武体"
        tmpArray(240) = "360-0837" : tmpArray(241) = "埼玉県" & vbTab & "熊谷市" & vbTab & "川原明戸"
        tmpArray(242) = "360-0841" : tmpArray(243) = "埼玉県" & vbTab & "熊谷市" & vbTab & "新堀"
        ' 新堀新田 at 360-0842 extends 新堀 at 360-0841. The shorter name has the lower code and the
        ' earlier slot.
        tmpArray(244) = "360-0842" : tmpArray(245) = "埼玉県" & vbTab & "熊谷市" & vbTab & "新堀新田"
        tmpArray(246) = "360-0843" : tmpArray(247) = "埼玉県" & vbTab & "熊谷市" & vbTab & "三ケ尻"
        tmpArray(248) = "360-0844" : tmpArray(249) = "埼玉県" & vbTab & "熊谷市" & vbTab & "御稜威ケ原"
        tmpArray(250) = "360-0845" : tmpArray(251) = "埼玉県" & vbTab & "熊谷市" & vbTab & "美土里町"
        tmpArray(252) = "360-0846" : tmpArray(253) = "埼玉県" & vbTab & "熊谷市" & vbTab & "拾六間"
        tmpArray(254) = "360-0847" : tmpArray(255) = "埼玉県" & vbTab & "熊谷市" & vbTab & "籠原南"
        tmpArray(256) = "360-0851" : tmpArray(257) = "埼玉県" & vbTab & "熊谷市" & vbTab & "下増田"
        tmpArray(258) = "360-0852" : tmpArray(259) = "埼玉県" & vbTab & "熊谷市" & vbTab & "東別府"
        tmpArray(260) = "360-0853" : tmpArray(261) = "埼玉県" & vbTab & "熊谷市" & vbTab & "玉井"
        ' 玉井南 extends 玉井 at the previous code. The two entries sit at slots 262 and 260.
        tmpArray(262) = "360-0854" : tmpArray(263) = "埼玉県" & vbTab & "熊谷市" & vbTab & "玉井南"
        tmpArray(264) = "360-0855" : tmpArray(265) = "埼玉県" & vbTab & "熊谷市" & vbTab & "高柳"
        tmpArray(266) = "360-0856" : tmpArray(267) = "埼玉県" & vbTab & "熊谷市" & vbTab & "別府"
        ' The final pair fills slots 268 and 269, and 269 is the bound given to ReDim. So every
        ' slot in this table holds a string. 西別府 and 東別府 both contain 別府, the town at 360-0856.
        tmpArray(268) = "360-0857" : tmpArray(269) = "埼玉県" & vbTab & "熊谷市" & vbTab & "西別府"

        ' The whole table is rebuilt on every call; nothing is kept between calls. iCode is handed
        ' on exactly as received. The keys here are seven digits with a hyphen after the third,
        ' and no trimming or reformatting of iCode happens in this method.
        tmp = Me.yubinSub(iCode, tmpArray)
        ' Whatever yubinSub produces, including Nothing or an empty string, goes back to the
        ' caller as it is. This method adds nothing for a code that no key matches.
        Return tmp

    End Function

    ''' <summary>
    ''' Builds the key/address pairs for the 361 codes (行田市) and passes them with iCode to yubinSub.
    ''' </summary>
    Private Function yubinListProc361(ByVal iCode As String) As String
        ' As in the other list functions, tmp carries only yubinSub's result and is written once.
        Dim tmp As String
        ' tmpArray is sized by the ReDim below. Its length must stay exactly twice the number of
        ' pairs assigned in this function.
        Dim tmpArray() As String

        ' 62 entries give 124 slots, so the upper bound is 123.
        ReDim tmpArray(123)

        ' Same layout as the 360 table: the key at an even slot, the tab-joined address at the
        ' next odd slot, and a trailing vbTab for the town-less "-0000" entry.
        tmpArray(0) = "361-0000" : tmpArray(1) = "埼玉県" & vbTab & "行田市" & vbTab
        ' The keys in this table are also unique and strictly ascending, from 361-0000 at slot 0
        ' to 361-0084 at slot 122.
        tmpArray(2) = "361-0001" : tmpArray(3) = "埼玉県" & vbTab & "行田市" & vbTab & "北河原"
        tmpArray(4) = "361-0002" : tmpArray(5) = "埼玉県" & vbTab & "行田市" & vbTab & "酒巻"
        tmpArray(6) = "361-0003" : tmpArray(7) = "埼玉県" & vbTab & "行田市" & vbTab & "下中条"
        tmpArray(8) = "361-0004" : tmpArray(9) = "埼玉県" & vbTab & "行田市" & vbTab & "須加"
        tmpArray(10) = "361-0005" : tmpArray(11) = "埼玉県" & vbTab & "行田市" & vbTab & "斎条"
        tmpArray(12) = "361-0006" : tmpArray(13) = "埼玉県" & vbTab & "行田市" & vbTab & "白川戸"
        tmpArray(14) = "361-0007" : tmpArray(15) = "埼玉県" & vbTab & "行田市" & vbTab & "小見"
        ' Unlike the 360 table, 361-0007 is a key here, so the seven town entries 0001 to 0007
        ' fill slots 2 to 15. 361-0011 therefore lands at slot 16, where 360-0011 lands at slot
        ' 14.
        tmpArray(16) = "361-0011" : tmpArray(17) = "埼玉県" & vbTab & "行田市" & vbTab & "荒木"
        tmpArray(18) = "361-0012" : tmpArray(19) = "埼玉県" & vbTab & "行田市" & vbTab & "下須戸"
        tmpArray(20) = "361-0013" : tmpArray(21) = "埼玉県" & vbTab & "行田市" & vbTab & "真名板"
        tmpArray(22) = "361-0014" : tmpArray(23) = "埼玉県" & vbTab & "行田市" & vbTab & "藤間"
        tmpArray(24) = "361-0015" : tmpArray(25) = "埼玉県" & vbTab & "行田市" & vbTab & "関根"
        tmpArray(26) = "361-0016" : tmpArray(27) = "埼玉県" & vbTab & "行田市" & vbTab & "藤原町"
        tmpArray(28) = "361-0017" : tmpArray(29) = "埼玉県" & vbTab & "行田市" & vbTab & "若小玉"
        tmpArray(30) = "361-0021" : tmpArray(31) = "埼玉県" & vbTab & "行田市" & vbTab & "富士見町"
        ' 桜町 at 361-0022 has the same town field as 360-0814 in the 360 table. The municipality
        ' field, 行田市 or 熊谷市, differs.
        tmpArray(32) = "361-0022" : tmpArray(33) = "埼玉県" & vbTab & "行田市" & vbTab & "桜町"
        tmpArray(34) = "361-0023" : tmpArray(35) = "埼玉県" & vbTab & "行田市" & vbTab & "長野"
        tmpArray(36) = "361-0024" : tmpArray(37) = "埼玉県" & vbTab & "行田市" & vbTab & "小針"
        ' The town field 埼玉 is the opening of the prefecture field 埼玉県 carried by every address in
        ' all five tables. A substring search for 埼玉 over whole addresses would therefore match
        ' every entry, not just 361-0025.
        tmpArray(38) = "361-0025" : tmpArray(39) = "埼玉県" & vbTab & "行田市" & vbTab & "埼玉"
        tmpArray(40) = "361-0026" : tmpArray(41) = "埼玉県" & vbTab & "行田市" & vbTab & "野"
        tmpArray(42) = "361-0031" : tmpArray(43) = "埼玉県" & vbTab & "行田市" & vbTab & "緑町"
        tmpArray(44) = "361-0032" : tmpArray(45) = "埼玉県" & vbTab & "行田市" & vbTab & "佐間"
        tmpArray(46) = "361-0033" : tmpArray(47) = "埼玉県" & vbTab & "行田市" & vbTab & "渡柳"
        tmpArray(48) = "361-0034" : tmpArray(49) = "埼玉県" & vbTab & "行田市" & vbTab & "利田"
        tmpArray(50) = "361-0035" : tmpArray(51) = "埼玉県" & vbTab & "行田市" & vbTab & "堤根"
        tmpArray(52) = "361-0036" : tmpArray(53) = "埼玉県" & vbTab & "行田市" & vbTab & "樋上"
        ' 下忍 at 361-0037 and 忍 at 361-0077 share the character 忍. The one-character name sits at
        ' slot 112, far after the longer one.
        tmpArray(54) = "361-0037" : tmpArray(55) = "埼玉県" & vbTab & "行田市" & vbTab & "下忍"
        tmpArray(56) = "361-0038" : tmpArray(57) = "埼玉県" & vbTab & "行田市" & vbTab & "前谷"
        tmpArray(58) = "361-0041" : tmpArray(59) = "埼玉県" & vbTab & "行田市" & vbTab & "棚田町"
        tmpArray(60) = "361-0042" : tmpArray(61) = "埼玉県" & vbTab & "行田市" & vbTab & "西新町"
        tmpArray(62) = "361-0043" : tmpArray(63) = "埼玉県" & vbTab & "行田市" & vbTab & "深水町"
        tmpArray(64) = "361-0044" : tmpArray(65) = "埼玉県" & vbTab & "行田市" & vbTab & "門井町"
        tmpArray(66) = "361-0045" : tmpArray(67) = "埼玉県" & vbTab & "行田市" & vbTab & "押上町"
        tmpArray(68) = "361-0046" : tmpArray(69) = "埼玉県" & vbTab & "行田市" & vbTab & "壱里山町"
        tmpArray(70) = "361-0047" : tmpArray(71) = "埼玉県" & vbTab & "行田市" & vbTab & "清水町"
        tmpArray(72) = "361-0051" : tmpArray(73) = "埼玉県" & vbTab & "行田市" & vbTab & "矢場"
        tmpArray(74) = "361-0052" : tmpArray(75) = "埼玉県" & vbTab & "行田市" & vbTab & "本丸"
        ' 水城公園 is the longest town field in this table, at four characters. Like the others, it is
        ' stored as the third tab-separated field with nothing after it.
        tmpArray(76) = "361-0053" : tmpArray(77) = "埼玉県" & vbTab & "行田市" & vbTab & "水城公園"
        tmpArray(78) = "361-0054" : tmpArray(79) = "埼玉県" & vbTab & "行田市" & vbTab & "城南"
        tmpArray(80) = "361-0055" : tmpArray(81) = "埼玉県" & vbTab & "行田市" & vbTab & "駒形"
        tmpArray(82) = "361-0056" : tmpArray(83) = "埼玉県" & vbTab & "行田市" & vbTab & "持田"
        tmpArray(84) = "361-0057" : tmpArray(85) = "埼玉県" & vbTab & "行田市" & vbTab & "城西"
        tmpArray(86) = "361-0061" : tmpArray(87) = "埼玉県" & vbTab & "行田市" & vbTab & "和田"
        tmpArray(88) = "361-0062" : tmpArray(89) = "埼玉県" & vbTab & "行田市" & vbTab & "谷郷"
        tmpArray(90) = "361-0063" : tmpArray(91) = "埼玉県" & vbTab & "行田市" & vbTab & "皿尾"
        tmpArray(92) = "361-0064" : tmpArray(93) = "埼玉県" & vbTab & "行田市" & vbTab & "中里"
        tmpArray(94) = "361-0065" : tmpArray(95) = "埼玉県" & vbTab & "行田市" & vbTab & "小敷田"
        tmpArray(96) = "361-0066" : tmpArray(97) = "埼玉県" & vbTab & "行田市" & vbTab & "上池守"
        tmpArray(98) = "361-0067" : tmpArray(99) = "埼玉県" & vbTab & "行田市" & vbTab & "下池守"
        ' 栄町 at 361-0071 reappears as 362-0033 under 上尾市. 栄 alone is a town at 362-0805 and at
        ' 364-0027.
        tmpArray(100) = "361-0071" : tmpArray(101) = "埼玉県" & vbTab & "行田市" & vbTab & "栄町"
        tmpArray(102) = "361-0072" : tmpArray(103) = "埼玉県" & vbTab & "行田市" & vbTab & "宮本"
        ' 行田 at 361-0073 is the start of the municipality field 行田市 carried by every address in
        ' this table, so the town and municipality fields overlap in text.
        tmpArray(104) = "361-0073" : tmpArray(105) = "埼玉県" & vbTab & "行田市" & vbTab & "行田"
        tmpArray(106) = "361-0074" : tmpArray(107) = "埼玉県" & vbTab & "行田市" & vbTab & "旭町"
        tmpArray(108) = "361-0075" : tmpArray(109) = "埼玉県" & vbTab & "行田市" & vbTab & "向町"
        tmpArray(110) = "361-0076" : tmpArray(111) = "埼玉県" & vbTab & "行田市" & vbTab & "天満"
        tmpArray(112) = "361-0077" : tmpArray(113) = "埼玉県" & vbTab & "行田市" & vbTab & "忍"
        tmpArray(114) = "361-0078" : tmpArray(115) = "埼玉県" & vbTab & "行田市" & vbTab & "中央"
        tmpArray(116) = "361-0081" : tmpArray(117) = "埼玉県" & vbTab & "行田市" & vbTab & "犬塚"
        tmpArray(118) = "361-0082" : tmpArray(119) = "埼玉県" & vbTab & "行田市" & vbTab & "馬見塚"
        tmpArray(120) = "361-0083" : tmpArray(121) = "埼玉県" & vbTab & "行田市" & vbTab & "中江袋"
        ' The last pair fills slots 122 and 123, matching ReDim tmpArray(123). No slot is left as
        ' Nothing.
        tmpArray(122) = "361-0084" : tmpArray(123) = "埼玉県" & vbTab & "行田市" & vbTab & "南河原"
        ' The result of yubinSub is returned unchanged.
        tmp = Me.yubinSub(iCode, tmpArray)
        ' The string from yubinSub is passed straight back, with the same handling of Nothing as
        ' the other list functions.
        Return tmp

    End Function

    ''' <summary>
    ''' Builds the key/address pairs for the 362 codes and passes them with iCode to yubinSub.
    ''' </summary>
    Private Function yubinListProc362(ByVal iCode As String) As String
        ' tmp relays yubinSub's result only.
        Dim tmp As String
        ' tmpArray must have exactly 140 slots here, with the 上尾市 and 北足立郡伊奈町 pairs packed back to
        ' back.
        Dim tmpArray() As String

        ' 70 entries give 140 slots, so the upper bound is 139. This count covers both
        ' municipalities held in this table.
        ReDim tmpArray(139)

        ' This table mixes two municipalities: 上尾市 for 362-0000 to 362-0076 and 北足立郡伊奈町 from
        ' 362-0800. Both share one array, so the bound at ReDim must cover both.
        tmpArray(0) = "362-0000" : tmpArray(1) = "埼玉県" & vbTab & "上尾市" & vbTab
        ' 上 and 南 at 362-0001 and 362-0002 are one-character town fields. 上 also occurs inside
        ' 上尾市, the municipality field of every 上尾市 address, and inside names such as 上尾宿 and 上野.
        tmpArray(2) = "362-0001" : tmpArray(3) = "埼玉県" & vbTab & "上尾市" & vbTab & "上"
        tmpArray(4) = "362-0002" : tmpArray(5) = "埼玉県" & vbTab & "上尾市" & vbTab & "南"
        tmpArray(6) = "362-0003" : tmpArray(7) = "埼玉県" & vbTab & "上尾市" & vbTab & "菅谷"
        tmpArray(8) = "362-0004" : tmpArray(9) = "埼玉県" & vbTab & "上尾市" & vbTab & "須ケ谷"
        tmpArray(10) = "362-0005" : tmpArray(11) = "埼玉県" & vbTab & "上尾市" & vbTab & "西門前"
        tmpArray(12) = "362-0006" : tmpArray(13) = "埼玉県" & vbTab & "上尾市" & vbTab & "錦町"
        tmpArray(14) = "362-0007" : tmpArray(15) = "埼玉県" & vbTab & "上尾市" & vbTab & "久保"
        tmpArray(16) = "362-0011" : tmpArray(17) = "埼玉県" & vbTab & "上尾市" & vbTab & "平塚"
        ' 上尾宿, 上尾村 and 上尾下 all begin with 上尾, the same text as the start of their municipality
        ' field.
        tmpArray(18) = "362-0012" : tmpArray(19) = "埼玉県" & vbTab & "上尾市" & vbTab & "上尾宿"
        tmpArray(20) = "362-0013" : tmpArray(21) = "埼玉県" & vbTab & "上尾市" & vbTab & "上尾村"
        tmpArray(22) = "362-0014" : tmpArray(23) = "埼玉県" & vbTab & "上尾市" & vbTab & "本町"
        tmpArray(24) = "362-0015" : tmpArray(25) = "埼玉県" & vbTab & "上尾市" & vbTab & "緑丘"
        tmpArray(26) = "362-0016" : tmpArray(27) = "埼玉県" & vbTab & "上尾市" & vbTab & "原新町"
        tmpArray(28) = "362-0017" : tmpArray(29) = "埼玉県" & vbTab & "上尾市" & vbTab & "二ツ宮"
        tmpArray(30) = "362-0021" : tmpArray(31) = "埼玉県" & vbTab & "上尾市" & vbTab & "原市"
        tmpArray(32) = "362-0022" : tmpArray(33) = "埼玉県" & vbTab & "上尾市" & vbTab & "瓦葺"
        tmpArray(34) = "362-0023" : tmpArray(35) = "埼玉県" & vbTab & "上尾市" & vbTab & "原市中"
        tmpArray(36) = "362-0024" : tmpArray(37) = "埼玉県" & vbTab & "上尾市" & vbTab & "五番町"
        tmpArray(38) = "362-0025" : tmpArray(39) = "埼玉県" & vbTab & "上尾市" & vbTab & "上尾下"
        tmpArray(40) = "362-0026" : tmpArray(41) = "埼玉県" & vbTab & "上尾市" & vbTab & "原市北"
        tmpArray(42) = "362-0031" : tmpArray(43) = "埼玉県" & vbTab & "上尾市" & vbTab & "東町"
        ' 日の出 is the only town field in this table written with kana. It is stored like the others
        ' as the third field.
        tmpArray(44) = "362-0032" : tmpArray(45) = "埼玉県" & vbTab & "上尾市" & vbTab & "日の出"
        tmpArray(46) = "362-0033" : tmpArray(47) = "埼玉県" & vbTab & "上尾市" & vbTab & "栄町"
        tmpArray(48) = "362-0034" : tmpArray(49) = "埼玉県" & vbTab & "上尾市" & vbTab & "愛宕"
        tmpArray(50) = "362-0035" : tmpArray(51) = "埼玉県" & vbTab & "上尾市" & vbTab & "仲町"
        tmpArray(52) = "362-0036" : tmpArray(53) = "埼玉県" & vbTab & "上尾市" & vbTab & "宮本町"
        tmpArray(54) = "362-0037" : tmpArray(55) = "埼玉県" & vbTab & "上尾市" & vbTab & "上町"
        tmpArray(56) = "362-0041" : tmpArray(57) = "埼玉県" & vbTab & "上尾市" & vbTab & "富士見"
        tmpArray(58) = "362-0042" : tmpArray(59) = "埼玉県" & vbTab & "上尾市" & vbTab & "谷津"
        tmpArray(60) = "362-0043" : tmpArray(61) = "埼玉県" & vbTab & "上尾市" & vbTab & "西宮下"
        tmpArray(62) = "362-0044" : tmpArray(63) = "埼玉県" & vbTab & "上尾市" & vbTab & "大谷本郷"
        tmpArray(64) = "362-0045" : tmpArray(65) = "埼玉県" & vbTab & "上尾市" & vbTab & "向山"
        tmpArray(66) = "362-0046" : tmpArray(67) = "埼玉県" & vbTab & "上尾市" & vbTab & "壱丁目"
        tmpArray(68) = "362-0047" : tmpArray(69) = "埼玉県" & vbTab & "上尾市" & vbTab & "今泉"
        ' 川 at 362-0048 is a single character that also appears in 川田谷 at 363-0027 and in 新川 at
        ' 360-0027.
        tmpArray(70) = "362-0048" : tmpArray(71) = "埼玉県" & vbTab & "上尾市" & vbTab & "川"
        tmpArray(72) = "362-0051" : tmpArray(73) = "埼玉県" & vbTab & "上尾市" & vbTab & "地頭方"
        tmpArray(74) = "362-0052" : tmpArray(75) = "埼玉県" & vbTab & "上尾市" & vbTab & "中新井"
        tmpArray(76) = "362-0053" : tmpArray(77) = "埼玉県" & vbTab & "上尾市" & vbTab & "戸崎"
        tmpArray(78) = "362-0054" : tmpArray(79) = "埼玉県" & vbTab & "上尾市" & vbTab & "堤崎"
        tmpArray(80) = "362-0055" : tmpArray(81) = "埼玉県" & vbTab & "上尾市" & vbTab & "平方領々家"
        tmpArray(82) = "362-0056" : tmpArray(83) = "埼玉県" & vbTab & "上尾市" & vbTab & "上野本郷"
        tmpArray(84) = "362-0057" : tmpArray(85) = "埼玉県" & vbTab & "上尾市" & vbTab & "西貝塚"
        tmpArray(86) = "362-0058" : tmpArray(87) = "埼玉県" & vbTab & "上尾市" & vbTab & "上野"
        ' Both 362-0058 and 362-0059 are keys, so the 005x run has nine entries, 0051 to 0059,
        ' ending at slot 88. 362-0061 then follows at slot 90.
        tmpArray(88) = "362-0059" : tmpArray(89) = "埼玉県" & vbTab & "上尾市" & vbTab & "平方"
        tmpArray(90) = "362-0061" : tmpArray(91) = "埼玉県" & vbTab & "上尾市" & vbTab & "藤波"
        tmpArray(92) = "362-0062" : tmpArray(93) = "埼玉県" & vbTab & "上尾市" & vbTab & "泉台"
        tmpArray(94) = "362-0063" : tmpArray(95) = "埼玉県" & vbTab & "上尾市" & vbTab & "小泉"
        tmpArray(96) = "362-0064" : tmpArray(97) = "埼玉県" & vbTab & "上尾市" & vbTab & "小敷谷"
        tmpArray(98) = "362-0065" : tmpArray(99) = "埼玉県" & vbTab & "上尾市" & vbTab & "畔吉"
        tmpArray(100) = "362-0066" : tmpArray(101) = "埼玉県" & vbTab & "上尾市" & vbTab & "領家"
        tmpArray(102) = "362-0067" : tmpArray(103) = "埼玉県" & vbTab & "上尾市" & vbTab & "中分"
        tmpArray(104) = "362-0071" : tmpArray(105) = "埼玉県" & vbTab & "上尾市" & vbTab & "井戸木"
        tmpArray(106) = "362-0072" : tmpArray(107) = "埼玉県" & vbTab & "上尾市" & vbTab & "中妻"
        tmpArray(108) = "362-0073" : tmpArray(109) = "埼玉県" & vbTab & "上尾市" & vbTab & "浅間台"
        tmpArray(110) = "362-0074" : tmpArray(111) = "埼玉県" & vbTab & "上尾市" & vbTab & "春日"
        tmpArray(112) = "362-0075" : tmpArray(113) = "埼玉県" & vbTab & "上尾市" & vbTab & "柏座"
        ' 362-0076 at slot 114 is the last 上尾市 entry. 上尾市 takes slots 0 to 115, which is 58 pairs.
        ' 北足立郡伊奈町 takes the remaining 24 slots, 12 pairs, and 58 + 12 = 70 matches the stated
        ' entry count.
        tmpArray(114) = "362-0076" : tmpArray(115) = "埼玉県" & vbTab & "上尾市" & vbTab & "弁財"
        ' Appending "" yields the same string as the trailing vbTab used by the other
        ' "-0000"-style entries. This keeps the town-less entry at three fields.
        tmpArray(116) = "362-0800" : tmpArray(117) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & ""
        ' The municipality field here includes the district, 北足立郡伊奈町, as one value with no tab
        ' inside it. So these addresses still have exactly three fields, like the 上尾市 ones.
        tmpArray(118) = "362-0801" : tmpArray(119) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "小針内宿"
        tmpArray(120) = "362-0802" : tmpArray(121) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "羽貫"
        tmpArray(122) = "362-0803" : tmpArray(123) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "大針"
        ' 本町 here at 362-0804 repeats the town field at 362-0014 in this same array. The two
        ' entries differ only in municipality field and key.
        tmpArray(124) = "362-0804" : tmpArray(125) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "本町"
        tmpArray(126) = "362-0805" : tmpArray(127) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "栄"
        tmpArray(128) = "362-0806" : tmpArray(129) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "小室"
        tmpArray(130) = "362-0807" : tmpArray(131) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "寿"
        ' 小針新宿 and 小針内宿 at 362-0801 both begin with 小針, and 西小針 at 362-0811 contains it.
        tmpArray(132) = "362-0808" : tmpArray(133) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "小針新宿"
        tmpArray(134) = "362-0811" : tmpArray(135) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "西小針"
        tmpArray(136) = "362-0812" : tmpArray(137) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "内宿台"
        ' The last pair fills slots 138 and 139, the bound set by ReDim tmpArray(139).
        tmpArray(138) = "362-0813" : tmpArray(139) = "埼玉県" & vbTab & "北足立郡伊奈町" & vbTab & "学園"
        ' The result of yubinSub is returned unchanged.
        tmp = Me.yubinSub(iCode, tmpArray)
        ' yubinSub's string is returned without change.
        Return tmp
    End Function

    ''' <summary>
    ''' Builds the key/address pairs for the 363 codes (桶川市) and passes them with iCode to yubinSub.
    ''' </summary>
    Private Function yubinListProc363(ByVal iCode As String) As String
        ' tmp holds only the value returned by yubinSub.
        Dim tmp As String
        ' tmpArray is sized below to exactly 50 slots for 25 pairs.
        Dim tmpArray() As String

        ' 25 entries give 50 slots, so the upper bound is 49.
        ReDim tmpArray(49)

        ' The town-less "-0000" entry ends with vbTab so the address keeps three fields.
        tmpArray(0) = "363-0000" : tmpArray(1) = "埼玉県" & vbTab & "桶川市" & vbTab
        ' This is the only table of the five with keys through 0009: 363-0001 to 363-0009 are nine
        ' consecutive town entries at slots 2 to 19.
        tmpArray(2) = "363-0001" : tmpArray(3) = "埼玉県" & vbTab & "桶川市" & vbTab & "加納"
        tmpArray(4) = "363-0002" : tmpArray(5) = "埼玉県" & vbTab & "桶川市" & vbTab & "赤堀"
        tmpArray(6) = "363-0003" : tmpArray(7) = "埼玉県" & vbTab & "桶川市" & vbTab & "篠津"
        tmpArray(8) = "363-0004" : tmpArray(9) = "埼玉県" & vbTab & "桶川市" & vbTab & "五丁台"
        tmpArray(10) = "363-0005" : tmpArray(11) = "埼玉県" & vbTab & "桶川市" & vbTab & "舎人新田"
        tmpArray(12) = "363-0006" : tmpArray(13) = "埼玉県" & vbTab & "桶川市" & vbTab & "倉田"
        tmpArray(14) = "363-0007" : tmpArray(15) = "埼玉県" & vbTab & "桶川市" & vbTab & "小針領家"
        tmpArray(16) = "363-0008" : tmpArray(17) = "埼玉県" & vbTab & "桶川市" & vbTab & "坂田"
        tmpArray(18) = "363-0009" : tmpArray(19) = "埼玉県" & vbTab & "桶川市" & vbTab & "坂田東"
        ' Because of those nine entries, 363-0011 lands at slot 20. 北, like 東, 南 and 西 further
        ' down, is a one-character town field.
        tmpArray(20) = "363-0011" : tmpArray(21) = "埼玉県" & vbTab & "桶川市" & vbTab & "北"
        tmpArray(22) = "363-0012" : tmpArray(23) = "埼玉県" & vbTab & "桶川市" & vbTab & "末広"
        tmpArray(24) = "363-0013" : tmpArray(25) = "埼玉県" & vbTab & "桶川市" & vbTab & "東"
        tmpArray(26) = "363-0014" : tmpArray(27) = "埼玉県" & vbTab & "桶川市" & vbTab & "神明"
        tmpArray(28) = "363-0015" : tmpArray(29) = "埼玉県" & vbTab & "桶川市" & vbTab & "南"
        ' 寿 at 363-0016 has the same town field as 362-0807 under 北足立郡伊奈町.
        tmpArray(30) = "363-0016" : tmpArray(31) = "埼玉県" & vbTab & "桶川市" & vbTab & "寿"
        tmpArray(32) = "363-0017" : tmpArray(33) = "埼玉県" & vbTab & "桶川市" & vbTab & "西"
        tmpArray(34) = "363-0021" : tmpArray(35) = "埼玉県" & vbTab & "桶川市" & vbTab & "泉"
        tmpArray(36) = "363-0022" : tmpArray(37) = "埼玉県" & vbTab & "桶川市" & vbTab & "若宮"
        ' 朝日 at 363-0023 recurs at 364-0011 under 北本市.
        tmpArray(38) = "363-0023" : tmpArray(39) = "埼玉県" & vbTab & "桶川市" & vbTab & "朝日"
        tmpArray(40) = "363-0024" : tmpArray(41) = "埼玉県" & vbTab & "桶川市" & vbTab & "鴨川"
        tmpArray(42) = "363-0025" : tmpArray(43) = "埼玉県" & vbTab & "桶川市" & vbTab & "下日出谷"
        ' 上日出谷 at 363-0026 and 下日出谷 at 363-0025 differ only in the first character, and the codes
        ' keep them in adjacent slots, 44 and 42.
        tmpArray(44) = "363-0026" : tmpArray(45) = "埼玉県" & vbTab & "桶川市" & vbTab & "上日出谷"
        tmpArray(46) = "363-0027" : tmpArray(47) = "埼玉県" & vbTab & "桶川市" & vbTab & "川田谷"
        ' 363-0028 comes after 363-0027 and keeps ascending order. Its town name contains 下日出谷,
        ' which is also the full name at 363-0025, so a prefix match on town names would hit both.
        tmpArray(48) = "363-0028" : tmpArray(49) = "埼玉県" & vbTab & "桶川市" & vbTab & "下日出谷西"

        ' The result of yubinSub is returned unchanged.
        tmp = Me.yubinSub(iCode, tmpArray)
        ' The return value is yubinSub's, as in the other list functions.
        Return tmp

    End Function

    ''' <summary>
    ''' Builds the key/address pairs for the 364 codes (北本市) and passes them with iCode to yubinSub.
    ''' </summary>
    Private Function yubinListProc364(ByVal iCode As String) As String
        ' tmp relays yubinSub's result only.
        Dim tmp As String
        ' tmpArray is sized below to exactly 48 slots for 24 pairs.
        Dim tmpArray() As String

        ' 24 entries give 48 slots, so the upper bound is 47.
        ReDim tmpArray(47)

        ' The town-less "-0000" entry ends with vbTab so the address keeps three fields.
        tmpArray(0) = "364-0000" : tmpArray(1) = "埼玉県" & vbTab & "北本市" & vbTab
        ' The keys of this table are unique and strictly ascending, running from 364-0000 at slot
        ' 0 to 364-0035 at slot 46.
        tmpArray(2) = "364-0001" : tmpArray(3) = "埼玉県" & vbTab & "北本市" & vbTab & "深井"
        tmpArray(4) = "364-0002" : tmpArray(5) = "埼玉県" & vbTab & "北本市" & vbTab & "宮内"
        tmpArray(6) = "364-0003" : tmpArray(7) = "埼玉県" & vbTab & "北本市" & vbTab & "古市場"
        tmpArray(8) = "364-0004" : tmpArray(9) = "埼玉県" & vbTab & "北本市" & vbTab & "山中"
        tmpArray(10) = "364-0005" : tmpArray(11) = "埼玉県" & vbTab & "北本市" & vbTab & "本宿"
        ' 北本 at 364-0006 is the start of the municipality field 北本市 and also of 北本宿 at 364-0021.
        tmpArray(12) = "364-0006" : tmpArray(13) = "埼玉県" & vbTab & "北本市" & vbTab & "北本"
        tmpArray(14) = "364-0007" : tmpArray(15) = "埼玉県" & vbTab & "北本市" & vbTab & "東間"
        tmpArray(16) = "364-0011" : tmpArray(17) = "埼玉県" & vbTab & "北本市" & vbTab & "朝日"
        tmpArray(18) = "364-0012" : tmpArray(19) = "埼玉県" & vbTab & "北本市" & vbTab & "北中丸"
        ' 中丸 at 364-0013 is contained in 北中丸 at 364-0012 just above. The longer name comes first
        ' here because order follows the code, not the name.
        tmpArray(20) = "364-0013" : tmpArray(21) = "埼玉県" & vbTab & "北本市" & vbTab & "中丸"
        tmpArray(22) = "364-0014" : tmpArray(23) = "埼玉県" & vbTab & "北本市" & vbTab & "二ツ家"
        ' The jump from 364-0014 to 364-0021 leaves no empty slot. 364-0021 sits at slot 24,
        ' immediately after 364-0014's address at slot 23.
        tmpArray(24) = "364-0021" : tmpArray(25) = "埼玉県" & vbTab & "北本市" & vbTab & "北本宿"
        tmpArray(26) = "364-0022" : tmpArray(27) = "埼玉県" & vbTab & "北本市" & vbTab & "下石戸上"
        ' 下石戸上 and 下石戸下 both contain 石戸, which is itself a town at 364-0024, as is 石戸宿 at
        ' 364-0025.
        tmpArray(28) = "364-0023" : tmpArray(29) = "埼玉県" & vbTab & "北本市" & vbTab & "下石戸下"
        tmpArray(30) = "364-0024" : tmpArray(31) = "埼玉県" & vbTab & "北本市" & vbTab & "石戸"
        tmpArray(32) = "364-0025" : tmpArray(33) = "埼玉県" & vbTab & "北本市" & vbTab & "石戸宿"
        tmpArray(34) = "364-0026" : tmpArray(35) = "埼玉県" & vbTab & "北本市" & vbTab & "荒井"
        ' 栄 at 364-0027 matches the town field of 362-0805 in the 362 table.
        tmpArray(36) = "364-0027" : tmpArray(37) = "埼玉県" & vbTab & "北本市" & vbTab & "栄"
        tmpArray(38) = "364-0031" : tmpArray(39) = "埼玉県" & vbTab & "北本市" & vbTab & "中央"
        tmpArray(40) = "364-0032" : tmpArray(41) = "埼玉県" & vbTab & "北本市" & vbTab & "緑"
        tmpArray(42) = "364-0033" : tmpArray(43) = "埼玉県" & vbTab & "北本市" & vbTab & "本町"
        tmpArray(44) = "364-0034" : tmpArray(45) = "埼玉県" & vbTab & "北本市" & vbTab & "高尾"
        ' The final pair fills slots 46 and 47, the bound set by ReDim tmpArray(47). 西高尾 contains
        ' 高尾 from the pair just before it.
        tmpArray(46) = "364-0035" : tmpArray(47) = "埼玉県" & vbTab & "北本市" & vbTab & "西高尾"

        ' The result of yubinSub is returned unchanged.
        tmp = Me.yubinSub(iCode, tmpArray)
        ' The result from yubinSub is handed back untouched, so this function returns Nothing
        ' whenever yubinSub does.
        Return tmp

    End Function

End Class
