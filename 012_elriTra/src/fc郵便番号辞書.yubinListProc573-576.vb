' Defines four private functions of a partial class. Each one builds a fixed table that pairs
' codes of the form ddd-dddd with tab-separated text, passes that table and the caller's code to
' yubinSub, and returns that call's result unchanged. Each function covers one three-digit leading
' group, the number in its name, and every key it holds starts with that group. The tables are
' local arrays rebuilt on each call, so the functions share no state and can be called in any
' order. Within a table a key sits at an even index, its text sits at the next odd index, and keys
' run in ascending order.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Builds the 573 table and hands it on. iCode is not read, trimmed or checked here, only
    ''' forwarded, so any format handling or matching of it happens inside yubinSub. Because ary is
    ''' local, every call allocates and refills all 416 strings before yubinSub sees them, and
    ''' nothing is kept between calls.
    ''' </summary>
    Private Function yubinListProc573(ByVal iCode As String) As String
        ' In Visual Basic the number in Dim ary(415) is the upper bound, not the length, so the
        ' array has 416 slots, indices 0 to 415, holding 208 key/text pairs. Adding one pair means
        ' raising the bound by 2. Writing past the bound throws IndexOutOfRangeException at run
        ' time, and a bound set too high leaves the unused trailing slots as Nothing when the
        ' array reaches yubinSub.
        Dim ary(415) As String
        ' The first key ends in 0000, and its text stops after the city with a trailing vbTab, so
        ' its third field is empty; every later pair in this table carries a non-empty third
        ' field. The colon joins two statements so each key sits on the same line as its text,
        ' with the key at index 2k and the text at 2k+1 for pair k.
        ary(0) = "573-0000" : ary(1) = "大阪府" & vbTab & "枚方市" & vbTab
        ' Text is three fields joined by vbTab: prefecture, city, then a finer area name. Here
        ' pair 1 puts its key at index 2 and its text at index 3. In general the text for a key is
        ' always the element directly after it, so an edit that shifts one index without the other
        ' misaligns every following pair.
        ary(2) = "573-0001" : ary(3) = "大阪府" & vbTab & "枚方市" & vbTab & "田口山"
        ary(4) = "573-0002" : ary(5) = "大阪府" & vbTab & "枚方市" & vbTab & "出屋敷元町"
        ary(6) = "573-0003" : ary(7) = "大阪府" & vbTab & "枚方市" & vbTab & "出屋敷西町"
        ary(8) = "573-0004" : ary(9) = "大阪府" & vbTab & "枚方市" & vbTab & "中宮大池"
        ary(10) = "573-0005" : ary(11) = "大阪府" & vbTab & "枚方市" & vbTab & "池之宮"
        ary(12) = "573-0006" : ary(13) = "大阪府" & vbTab & "枚方市" & vbTab & "堂山東町"
        ary(14) = "573-0007" : ary(15) = "大阪府" & vbTab & "枚方市" & vbTab & "堂山"
        ' The key jumps from 0007 to 0011, and the table has no entries for the numbers in
        ' between. The gap does not affect indexing, because indexes count pairs rather than code
        ' values: this key is pair 8, so it sits at 2×8 = 16 and its text at 17.
        ary(16) = "573-0011" : ary(17) = "大阪府" & vbTab & "枚方市" & vbTab & "中宮山戸町"
        ary(18) = "573-0012" : ary(19) = "大阪府" & vbTab & "枚方市" & vbTab & "松丘町"
        ary(20) = "573-0013" : ary(21) = "大阪府" & vbTab & "枚方市" & vbTab & "星丘"
        ary(22) = "573-0014" : ary(23) = "大阪府" & vbTab & "枚方市" & vbTab & "村野高見台"
        ary(24) = "573-0015" : ary(25) = "大阪府" & vbTab & "枚方市" & vbTab & "村野東町"
        ary(26) = "573-0016" : ary(27) = "大阪府" & vbTab & "枚方市" & vbTab & "村野本町"
        ary(28) = "573-0017" : ary(29) = "大阪府" & vbTab & "枚方市" & vbTab & "印田町"
        ary(30) = "573-0018" : ary(31) = "大阪府" & vbTab & "枚方市" & vbTab & "桜丘町"
        ary(32) = "573-0021" : ary(33) = "大阪府" & vbTab & "枚方市" & vbTab & "中宮西之町"
        ary(34) = "573-0022" : ary(35) = "大阪府" & vbTab & "枚方市" & vbTab & "宮之阪"
        ary(36) = "573-0023" : ary(37) = "大阪府" & vbTab & "枚方市" & vbTab & "東田宮"
        ary(38) = "573-0024" : ary(39) = "大阪府" & vbTab & "枚方市" & vbTab & "田宮本町"
        ary(40) = "573-0025" : ary(41) = "大阪府" & vbTab & "枚方市" & vbTab & "西田宮町"
        ary(42) = "573-0026" : ary(43) = "大阪府" & vbTab & "枚方市" & vbTab & "朝日丘町"
        ary(44) = "573-0027" : ary(45) = "大阪府" & vbTab & "枚方市" & vbTab & "大垣内町"
        ary(46) = "573-0028" : ary(47) = "大阪府" & vbTab & "枚方市" & vbTab & "川原町"
        ary(48) = "573-0031" : ary(49) = "大阪府" & vbTab & "枚方市" & vbTab & "岡本町"
        ary(50) = "573-0032" : ary(51) = "大阪府" & vbTab & "枚方市" & vbTab & "岡東町"
        ary(52) = "573-0033" : ary(53) = "大阪府" & vbTab & "枚方市" & vbTab & "岡南町"
        ary(54) = "573-0034" : ary(55) = "大阪府" & vbTab & "枚方市" & vbTab & "岡山手町"
        ary(56) = "573-0035" : ary(57) = "大阪府" & vbTab & "枚方市" & vbTab & "高塚町"
        ary(58) = "573-0036" : ary(59) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀北町"
        ary(60) = "573-0037" : ary(61) = "大阪府" & vbTab & "枚方市" & vbTab & "枚方上之町"
        ary(62) = "573-0041" : ary(63) = "大阪府" & vbTab & "枚方市" & vbTab & "山之上東町"
        ary(64) = "573-0042" : ary(65) = "大阪府" & vbTab & "枚方市" & vbTab & "村野西町"
        ary(66) = "573-0043" : ary(67) = "大阪府" & vbTab & "枚方市" & vbTab & "村野南町"
        ary(68) = "573-0044" : ary(69) = "大阪府" & vbTab & "枚方市" & vbTab & "東藤田町"
        ary(70) = "573-0045" : ary(71) = "大阪府" & vbTab & "枚方市" & vbTab & "藤田町"
        ary(72) = "573-0046" : ary(73) = "大阪府" & vbTab & "枚方市" & vbTab & "宮之下町"
        ary(74) = "573-0047" : ary(75) = "大阪府" & vbTab & "枚方市" & vbTab & "山之上"
        ary(76) = "573-0048" : ary(77) = "大阪府" & vbTab & "枚方市" & vbTab & "山之上西町"
        ary(78) = "573-0049" : ary(79) = "大阪府" & vbTab & "枚方市" & vbTab & "山之上北町"
        ary(80) = "573-0051" : ary(81) = "大阪府" & vbTab & "枚方市" & vbTab & "三矢町"
        ary(82) = "573-0052" : ary(83) = "大阪府" & vbTab & "枚方市" & vbTab & "枚方元町"
        ary(84) = "573-0053" : ary(85) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀南町"
        ary(86) = "573-0054" : ary(87) = "大阪府" & vbTab & "枚方市" & vbTab & "枚方公園町"
        ary(88) = "573-0055" : ary(89) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀本町"
        ary(90) = "573-0056" : ary(91) = "大阪府" & vbTab & "枚方市" & vbTab & "桜町"
        ary(92) = "573-0057" : ary(93) = "大阪府" & vbTab & "枚方市" & vbTab & "堤町"
        ary(94) = "573-0058" : ary(95) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀東町"
        ary(96) = "573-0061" : ary(97) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀寿町"
        ary(98) = "573-0062" : ary(99) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀栄町"
        ary(100) = "573-0063" : ary(101) = "大阪府" & vbTab & "枚方市" & vbTab & "走谷"
        ary(102) = "573-0064" : ary(103) = "大阪府" & vbTab & "枚方市" & vbTab & "北中振"
        ary(104) = "573-0065" : ary(105) = "大阪府" & vbTab & "枚方市" & vbTab & "出口"
        ary(106) = "573-0066" : ary(107) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀西町"
        ary(108) = "573-0067" : ary(109) = "大阪府" & vbTab & "枚方市" & vbTab & "伊加賀緑町"
        ary(110) = "573-0071" : ary(111) = "大阪府" & vbTab & "枚方市" & vbTab & "茄子作"
        ary(112) = "573-0072" : ary(113) = "大阪府" & vbTab & "枚方市" & vbTab & "茄子作南町"
        ary(114) = "573-0073" : ary(115) = "大阪府" & vbTab & "枚方市" & vbTab & "高田"
        ary(116) = "573-0074" : ary(117) = "大阪府" & vbTab & "枚方市" & vbTab & "東香里南町"
        ary(118) = "573-0075" : ary(119) = "大阪府" & vbTab & "枚方市" & vbTab & "東香里"
        ary(120) = "573-0076" : ary(121) = "大阪府" & vbTab & "枚方市" & vbTab & "東香里元町"
        ary(122) = "573-0077" : ary(123) = "大阪府" & vbTab & "枚方市" & vbTab & "東香里新町"
        ary(124) = "573-0081" : ary(125) = "大阪府" & vbTab & "枚方市" & vbTab & "釈尊寺町"
        ary(126) = "573-0082" : ary(127) = "大阪府" & vbTab & "枚方市" & vbTab & "茄子作東町"
        ary(128) = "573-0083" : ary(129) = "大阪府" & vbTab & "枚方市" & vbTab & "茄子作北町"
        ary(130) = "573-0084" : ary(131) = "大阪府" & vbTab & "枚方市" & vbTab & "香里ケ丘"
        ary(132) = "573-0085" : ary(133) = "大阪府" & vbTab & "枚方市" & vbTab & "香里園東之町"
        ary(134) = "573-0086" : ary(135) = "大阪府" & vbTab & "枚方市" & vbTab & "香里園町"
        ary(136) = "573-0087" : ary(137) = "大阪府" & vbTab & "枚方市" & vbTab & "香里園山之手町"
        ary(138) = "573-0088" : ary(139) = "大阪府" & vbTab & "枚方市" & vbTab & "香里園桜木町"
        ary(140) = "573-0091" : ary(141) = "大阪府" & vbTab & "枚方市" & vbTab & "菊丘町"
        ary(142) = "573-0092" : ary(143) = "大阪府" & vbTab & "枚方市" & vbTab & "菊丘南町"
        ary(144) = "573-0093" : ary(145) = "大阪府" & vbTab & "枚方市" & vbTab & "東中振"
        ary(146) = "573-0094" : ary(147) = "大阪府" & vbTab & "枚方市" & vbTab & "南中振"
        ary(148) = "573-0095" : ary(149) = "大阪府" & vbTab & "枚方市" & vbTab & "翠香園町"
        ary(150) = "573-0101" : ary(151) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾峠町"
        ary(152) = "573-0102" : ary(153) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾家具町"
        ary(154) = "573-0103" : ary(155) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾荒阪"
        ary(156) = "573-0104" : ary(157) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾播磨谷"
        ary(158) = "573-0105" : ary(159) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾東町"
        ary(160) = "573-0106" : ary(161) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾台"
        ary(162) = "573-0107" : ary(163) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾宮前"
        ary(164) = "573-0111" : ary(165) = "大阪府" & vbTab & "枚方市" & vbTab & "杉北町"
        ary(166) = "573-0112" : ary(167) = "大阪府" & vbTab & "枚方市" & vbTab & "尊延寺"
        ary(168) = "573-0113" : ary(169) = "大阪府" & vbTab & "枚方市" & vbTab & "宗谷"
        ary(170) = "573-0114" : ary(171) = "大阪府" & vbTab & "枚方市" & vbTab & "穂谷"
        ary(172) = "573-0115" : ary(173) = "大阪府" & vbTab & "枚方市" & vbTab & "氷室台"
        ary(174) = "573-0116" : ary(175) = "大阪府" & vbTab & "枚方市" & vbTab & "杉責谷"
        ary(176) = "573-0117" : ary(177) = "大阪府" & vbTab & "枚方市" & vbTab & "杉"
        ary(178) = "573-0118" : ary(179) = "大阪府" & vbTab & "枚方市" & vbTab & "杉山手"
        ary(180) = "573-0121" : ary(181) = "大阪府" & vbTab & "枚方市" & vbTab & "津田北町"
        ary(182) = "573-0122" : ary(183) = "大阪府" & vbTab & "枚方市" & vbTab & "津田東町"
        ary(184) = "573-0123" : ary(185) = "大阪府" & vbTab & "枚方市" & vbTab & "津田"
        ary(186) = "573-0124" : ary(187) = "大阪府" & vbTab & "枚方市" & vbTab & "津田南町"
        ary(188) = "573-0125" : ary(189) = "大阪府" & vbTab & "枚方市" & vbTab & "津田駅前"
        ary(190) = "573-0126" : ary(191) = "大阪府" & vbTab & "枚方市" & vbTab & "津田西町"
        ary(192) = "573-0127" : ary(193) = "大阪府" & vbTab & "枚方市" & vbTab & "津田元町"
        ary(194) = "573-0128" : ary(195) = "大阪府" & vbTab & "枚方市" & vbTab & "津田山手"
        ary(196) = "573-0131" : ary(197) = "大阪府" & vbTab & "枚方市" & vbTab & "春日野"
        ary(198) = "573-0132" : ary(199) = "大阪府" & vbTab & "枚方市" & vbTab & "野村元町"
        ary(200) = "573-0133" : ary(201) = "大阪府" & vbTab & "枚方市" & vbTab & "野村南町"
        ary(202) = "573-0134" : ary(203) = "大阪府" & vbTab & "枚方市" & vbTab & "春日東町"
        ary(204) = "573-0135" : ary(205) = "大阪府" & vbTab & "枚方市" & vbTab & "春日元町"
        ary(206) = "573-0136" : ary(207) = "大阪府" & vbTab & "枚方市" & vbTab & "春日西町"
        ary(208) = "573-0137" : ary(209) = "大阪府" & vbTab & "枚方市" & vbTab & "春日北町"
        ary(210) = "573-0141" : ary(211) = "大阪府" & vbTab & "枚方市" & vbTab & "大峰北町"
        ary(212) = "573-0142" : ary(213) = "大阪府" & vbTab & "枚方市" & vbTab & "大峰東町"
        ary(214) = "573-0143" : ary(215) = "大阪府" & vbTab & "枚方市" & vbTab & "野村北町"
        ary(216) = "573-0144" : ary(217) = "大阪府" & vbTab & "枚方市" & vbTab & "野村中町"
        ary(218) = "573-0145" : ary(219) = "大阪府" & vbTab & "枚方市" & vbTab & "大峰南町"
        ary(220) = "573-0146" : ary(221) = "大阪府" & vbTab & "枚方市" & vbTab & "大峰元町"
        ary(222) = "573-0151" : ary(223) = "大阪府" & vbTab & "枚方市" & vbTab & "藤阪北町"
        ary(224) = "573-0152" : ary(225) = "大阪府" & vbTab & "枚方市" & vbTab & "藤阪中町"
        ary(226) = "573-0153" : ary(227) = "大阪府" & vbTab & "枚方市" & vbTab & "藤阪東町"
        ary(228) = "573-0154" : ary(229) = "大阪府" & vbTab & "枚方市" & vbTab & "王仁公園"
        ary(230) = "573-0155" : ary(231) = "大阪府" & vbTab & "枚方市" & vbTab & "藤阪天神町"
        ary(232) = "573-0156" : ary(233) = "大阪府" & vbTab & "枚方市" & vbTab & "藤阪南町"
        ary(234) = "573-0157" : ary(235) = "大阪府" & vbTab & "枚方市" & vbTab & "藤阪元町"
        ary(236) = "573-0158" : ary(237) = "大阪府" & vbTab & "枚方市" & vbTab & "藤阪西町"
        ary(238) = "573-0161" : ary(239) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾北町"
        ary(240) = "573-0162" : ary(241) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾西町"
        ary(242) = "573-0163" : ary(243) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾元町"
        ary(244) = "573-0164" : ary(245) = "大阪府" & vbTab & "枚方市" & vbTab & "長尾谷町"
        ary(246) = "573-0165" : ary(247) = "大阪府" & vbTab & "枚方市" & vbTab & "山田池東町"
        ary(248) = "573-0166" : ary(249) = "大阪府" & vbTab & "枚方市" & vbTab & "山田池北町"
        ary(250) = "573-0167" : ary(251) = "大阪府" & vbTab & "枚方市" & vbTab & "山田池公園"
        ary(252) = "573-0168" : ary(253) = "大阪府" & vbTab & "枚方市" & vbTab & "山田池南町"
        ary(254) = "573-0171" : ary(255) = "大阪府" & vbTab & "枚方市" & vbTab & "北山"
        ' After 0171 the keys jump to 1101 while still rising, and the index simply continues.
        ' This key is pair 128, at 2×128 = 256 with its text at 257. Everything from here to the
        ' end of this function belongs to the 1xxx part of the 573 group.
        ary(256) = "573-1101" : ary(257) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉中之芝"
        ary(258) = "573-1102" : ary(259) = "大阪府" & vbTab & "枚方市" & vbTab & "北楠葉町"
        ary(260) = "573-1103" : ary(261) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉野田"
        ary(262) = "573-1104" : ary(263) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉丘"
        ary(264) = "573-1105" : ary(265) = "大阪府" & vbTab & "枚方市" & vbTab & "南楠葉"
        ary(266) = "573-1106" : ary(267) = "大阪府" & vbTab & "枚方市" & vbTab & "町楠葉"
        ary(268) = "573-1107" : ary(269) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉中町"
        ary(270) = "573-1111" : ary(271) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉朝日"
        ary(272) = "573-1112" : ary(273) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉美咲"
        ary(274) = "573-1113" : ary(275) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉面取町"
        ary(276) = "573-1114" : ary(277) = "大阪府" & vbTab & "枚方市" & vbTab & "東山"
        ary(278) = "573-1115" : ary(279) = "大阪府" & vbTab & "枚方市" & vbTab & "東船橋"
        ary(280) = "573-1116" : ary(281) = "大阪府" & vbTab & "枚方市" & vbTab & "船橋本町"
        ary(282) = "573-1117" : ary(283) = "大阪府" & vbTab & "枚方市" & vbTab & "北船橋町"
        ary(284) = "573-1118" : ary(285) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉並木"
        ary(286) = "573-1121" : ary(287) = "大阪府" & vbTab & "枚方市" & vbTab & "楠葉花園町"
        ary(288) = "573-1122" : ary(289) = "大阪府" & vbTab & "枚方市" & vbTab & "西船橋"
        ary(290) = "573-1123" : ary(291) = "大阪府" & vbTab & "枚方市" & vbTab & "南船橋"
        ary(292) = "573-1124" : ary(293) = "大阪府" & vbTab & "枚方市" & vbTab & "養父東町"
        ary(294) = "573-1125" : ary(295) = "大阪府" & vbTab & "枚方市" & vbTab & "養父元町"
        ary(296) = "573-1126" : ary(297) = "大阪府" & vbTab & "枚方市" & vbTab & "上島東町"
        ary(298) = "573-1127" : ary(299) = "大阪府" & vbTab & "枚方市" & vbTab & "上島町"
        ary(300) = "573-1128" : ary(301) = "大阪府" & vbTab & "枚方市" & vbTab & "樋之上町"
        ary(302) = "573-1131" : ary(303) = "大阪府" & vbTab & "枚方市" & vbTab & "高野道"
        ary(304) = "573-1132" : ary(305) = "大阪府" & vbTab & "枚方市" & vbTab & "招提田近"
        ary(306) = "573-1133" : ary(307) = "大阪府" & vbTab & "枚方市" & vbTab & "招提元町"
        ary(308) = "573-1134" : ary(309) = "大阪府" & vbTab & "枚方市" & vbTab & "養父丘"
        ary(310) = "573-1135" : ary(311) = "大阪府" & vbTab & "枚方市" & vbTab & "招提平野町"
        ary(312) = "573-1136" : ary(313) = "大阪府" & vbTab & "枚方市" & vbTab & "宇山東町"
        ary(314) = "573-1137" : ary(315) = "大阪府" & vbTab & "枚方市" & vbTab & "西招提町"
        ary(316) = "573-1138" : ary(317) = "大阪府" & vbTab & "枚方市" & vbTab & "招提北町"
        ary(318) = "573-1141" : ary(319) = "大阪府" & vbTab & "枚方市" & vbTab & "養父西町"
        ary(320) = "573-1142" : ary(321) = "大阪府" & vbTab & "枚方市" & vbTab & "牧野下島町"
        ary(322) = "573-1143" : ary(323) = "大阪府" & vbTab & "枚方市" & vbTab & "宇山町"
        ary(324) = "573-1144" : ary(325) = "大阪府" & vbTab & "枚方市" & vbTab & "牧野本町"
        ary(326) = "573-1145" : ary(327) = "大阪府" & vbTab & "枚方市" & vbTab & "黄金野"
        ary(328) = "573-1146" : ary(329) = "大阪府" & vbTab & "枚方市" & vbTab & "牧野阪"
        ary(330) = "573-1147" : ary(331) = "大阪府" & vbTab & "枚方市" & vbTab & "渚内野"
        ary(332) = "573-1148" : ary(333) = "大阪府" & vbTab & "枚方市" & vbTab & "西牧野"
        ary(334) = "573-1149" : ary(335) = "大阪府" & vbTab & "枚方市" & vbTab & "牧野北町"
        ary(336) = "573-1151" : ary(337) = "大阪府" & vbTab & "枚方市" & vbTab & "東牧野町"
        ary(338) = "573-1152" : ary(339) = "大阪府" & vbTab & "枚方市" & vbTab & "招提中町"
        ary(340) = "573-1153" : ary(341) = "大阪府" & vbTab & "枚方市" & vbTab & "招提大谷"
        ary(342) = "573-1154" : ary(343) = "大阪府" & vbTab & "枚方市" & vbTab & "招提東町"
        ary(344) = "573-1155" : ary(345) = "大阪府" & vbTab & "枚方市" & vbTab & "招提南町"
        ary(346) = "573-1156" : ary(347) = "大阪府" & vbTab & "枚方市" & vbTab & "片鉾東町"
        ary(348) = "573-1157" : ary(349) = "大阪府" & vbTab & "枚方市" & vbTab & "片鉾本町"
        ary(350) = "573-1158" : ary(351) = "大阪府" & vbTab & "枚方市" & vbTab & "北片鉾町"
        ary(352) = "573-1159" : ary(353) = "大阪府" & vbTab & "枚方市" & vbTab & "車塚"
        ary(354) = "573-1161" : ary(355) = "大阪府" & vbTab & "枚方市" & vbTab & "交北"
        ary(356) = "573-1162" : ary(357) = "大阪府" & vbTab & "枚方市" & vbTab & "田口"
        ary(358) = "573-1163" : ary(359) = "大阪府" & vbTab & "枚方市" & vbTab & "甲斐田新町"
        ary(360) = "573-1164" : ary(361) = "大阪府" & vbTab & "枚方市" & vbTab & "須山町"
        ary(362) = "573-1165" : ary(363) = "大阪府" & vbTab & "枚方市" & vbTab & "都丘町"
        ary(364) = "573-1166" : ary(365) = "大阪府" & vbTab & "枚方市" & vbTab & "新之栄町"
        ary(366) = "573-1167" : ary(367) = "大阪府" & vbTab & "枚方市" & vbTab & "甲斐田町"
        ary(368) = "573-1168" : ary(369) = "大阪府" & vbTab & "枚方市" & vbTab & "甲斐田東町"
        ary(370) = "573-1171" : ary(371) = "大阪府" & vbTab & "枚方市" & vbTab & "三栗"
        ary(372) = "573-1172" : ary(373) = "大阪府" & vbTab & "枚方市" & vbTab & "渚栄町"
        ary(374) = "573-1173" : ary(375) = "大阪府" & vbTab & "枚方市" & vbTab & "小倉町"
        ary(376) = "573-1174" : ary(377) = "大阪府" & vbTab & "枚方市" & vbTab & "小倉東町"
        ary(378) = "573-1175" : ary(379) = "大阪府" & vbTab & "枚方市" & vbTab & "上野"
        ary(380) = "573-1176" : ary(381) = "大阪府" & vbTab & "枚方市" & vbTab & "渚東町"
        ary(382) = "573-1177" : ary(383) = "大阪府" & vbTab & "枚方市" & vbTab & "渚元町"
        ary(384) = "573-1178" : ary(385) = "大阪府" & vbTab & "枚方市" & vbTab & "渚西"
        ary(386) = "573-1181" : ary(387) = "大阪府" & vbTab & "枚方市" & vbTab & "渚本町"
        ary(388) = "573-1182" : ary(389) = "大阪府" & vbTab & "枚方市" & vbTab & "御殿山町"
        ary(390) = "573-1183" : ary(391) = "大阪府" & vbTab & "枚方市" & vbTab & "渚南町"
        ary(392) = "573-1184" : ary(393) = "大阪府" & vbTab & "枚方市" & vbTab & "磯島茶屋町"
        ary(394) = "573-1185" : ary(395) = "大阪府" & vbTab & "枚方市" & vbTab & "天之川町"
        ary(396) = "573-1186" : ary(397) = "大阪府" & vbTab & "枚方市" & vbTab & "磯島南町"
        ary(398) = "573-1187" : ary(399) = "大阪府" & vbTab & "枚方市" & vbTab & "磯島元町"
        ary(400) = "573-1188" : ary(401) = "大阪府" & vbTab & "枚方市" & vbTab & "磯島北町"
        ary(402) = "573-1191" : ary(403) = "大阪府" & vbTab & "枚方市" & vbTab & "新町"
        ary(404) = "573-1192" : ary(405) = "大阪府" & vbTab & "枚方市" & vbTab & "西禁野"
        ary(406) = "573-1193" : ary(407) = "大阪府" & vbTab & "枚方市" & vbTab & "御殿山南町"
        ary(408) = "573-1194" : ary(409) = "大阪府" & vbTab & "枚方市" & vbTab & "中宮北町"
        ary(410) = "573-1195" : ary(411) = "大阪府" & vbTab & "枚方市" & vbTab & "中宮東之町"
        ary(412) = "573-1196" : ary(413) = "大阪府" & vbTab & "枚方市" & vbTab & "中宮本町"
        ' This is the final pair, with its key at 414 and its text at 415, the array's upper
        ' bound. The 416 slots are therefore exactly filled and none is left as Nothing. As a
        ' check, (415 + 1) / 2 = 208 pairs, and the last pair is number 207 because counting
        ' starts at 0.
        ary(414) = "573-1197" : ary(415) = "大阪府" & vbTab & "枚方市" & vbTab & "禁野本町"

        ' The filled array and the unaltered iCode go to yubinSub, and its result is returned as
        ' is. This function adds no handling of its own for an empty, Nothing or unmatched code,
        ' so the behaviour in those cases is whatever yubinSub does.
        Return yubinSub(iCode, ary)
    End Function

    ''' <summary>
    ''' Repeats the 573 pattern for the 574 group with a smaller table. Apart from the bound and the
    ''' data, it matches the other three functions line for line, so a change to the pair layout
    ''' (key then text, three tab-separated fields) has to be made in all four, since each hands
    ''' yubinSub an array built the same way.
    ''' </summary>
    Private Function yubinListProc574(ByVal iCode As String) As String
        ' An upper bound of 109 gives 110 slots, which is 55 pairs. The last key therefore goes to
        ' index 108 and its text to 109. If a pair is added or removed below, this bound has to
        ' move by 2 to keep the array exactly full.
        Dim ary(109) As String
        ' As in the 573 table, the 0000 key comes first, and its text ends with a trailing vbTab
        ' and an empty third field. Every other pair in this function fills all three fields.
        ary(0) = "574-0000" : ary(1) = "大阪府" & vbTab & "大東市" & vbTab
        ary(2) = "574-0001" : ary(3) = "大阪府" & vbTab & "大東市" & vbTab & "学園町"
        ary(4) = "574-0002" : ary(5) = "大阪府" & vbTab & "大東市" & vbTab & "錦町"
        ary(6) = "574-0003" : ary(7) = "大阪府" & vbTab & "大東市" & vbTab & "明美の里町"
        ary(8) = "574-0004" : ary(9) = "大阪府" & vbTab & "大東市" & vbTab & "南楠の里町"
        ary(10) = "574-0005" : ary(11) = "大阪府" & vbTab & "大東市" & vbTab & "西楠の里町"
        ary(12) = "574-0006" : ary(13) = "大阪府" & vbTab & "大東市" & vbTab & "中楠の里町"
        ary(14) = "574-0007" : ary(15) = "大阪府" & vbTab & "大東市" & vbTab & "北楠の里町"
        ary(16) = "574-0008" : ary(17) = "大阪府" & vbTab & "大東市" & vbTab & "北新町"
        ary(18) = "574-0011" : ary(19) = "大阪府" & vbTab & "大東市" & vbTab & "北条"
        ary(20) = "574-0012" : ary(21) = "大阪府" & vbTab & "大東市" & vbTab & "龍間"
        ary(22) = "574-0013" : ary(23) = "大阪府" & vbTab & "大東市" & vbTab & "中垣内"
        ary(24) = "574-0014" : ary(25) = "大阪府" & vbTab & "大東市" & vbTab & "寺川"
        ary(26) = "574-0015" : ary(27) = "大阪府" & vbTab & "大東市" & vbTab & "野崎"
        ary(28) = "574-0016" : ary(29) = "大阪府" & vbTab & "大東市" & vbTab & "南津の辺町"
        ary(30) = "574-0017" : ary(31) = "大阪府" & vbTab & "大東市" & vbTab & "津の辺町"
        ary(32) = "574-0021" : ary(33) = "大阪府" & vbTab & "大東市" & vbTab & "平野屋新町"
        ary(34) = "574-0022" : ary(35) = "大阪府" & vbTab & "大東市" & vbTab & "平野屋"
        ary(36) = "574-0023" : ary(37) = "大阪府" & vbTab & "大東市" & vbTab & "南新田"
        ary(38) = "574-0024" : ary(39) = "大阪府" & vbTab & "大東市" & vbTab & "泉町"
        ary(40) = "574-0025" : ary(41) = "大阪府" & vbTab & "大東市" & vbTab & "御供田"
        ary(42) = "574-0026" : ary(43) = "大阪府" & vbTab & "大東市" & vbTab & "住道"
        ary(44) = "574-0027" : ary(45) = "大阪府" & vbTab & "大東市" & vbTab & "三住町"
        ary(46) = "574-0028" : ary(47) = "大阪府" & vbTab & "大東市" & vbTab & "幸町"
        ary(48) = "574-0031" : ary(49) = "大阪府" & vbTab & "大東市" & vbTab & "川中新町"
        ary(50) = "574-0032" : ary(51) = "大阪府" & vbTab & "大東市" & vbTab & "栄和町"
        ary(52) = "574-0033" : ary(53) = "大阪府" & vbTab & "大東市" & vbTab & "扇町"
        ary(54) = "574-0034" : ary(55) = "大阪府" & vbTab & "大東市" & vbTab & "朋来"
        ary(56) = "574-0035" : ary(57) = "大阪府" & vbTab & "大東市" & vbTab & "三洋町"
        ary(58) = "574-0036" : ary(59) = "大阪府" & vbTab & "大東市" & vbTab & "末広町"
        ary(60) = "574-0037" : ary(61) = "大阪府" & vbTab & "大東市" & vbTab & "新町"
        ary(62) = "574-0041" : ary(63) = "大阪府" & vbTab & "大東市" & vbTab & "浜町"
        ary(64) = "574-0042" : ary(65) = "大阪府" & vbTab & "大東市" & vbTab & "大野"
        ary(66) = "574-0043" : ary(67) = "大阪府" & vbTab & "大東市" & vbTab & "灰塚"
        ary(68) = "574-0044" : ary(69) = "大阪府" & vbTab & "大東市" & vbTab & "諸福"
        ary(70) = "574-0045" : ary(71) = "大阪府" & vbTab & "大東市" & vbTab & "太子田"
        ary(72) = "574-0046" : ary(73) = "大阪府" & vbTab & "大東市" & vbTab & "赤井"
        ary(74) = "574-0051" : ary(75) = "大阪府" & vbTab & "大東市" & vbTab & "新田境町"
        ary(76) = "574-0052" : ary(77) = "大阪府" & vbTab & "大東市" & vbTab & "新田北町"
        ary(78) = "574-0053" : ary(79) = "大阪府" & vbTab & "大東市" & vbTab & "新田旭町"
        ary(80) = "574-0054" : ary(81) = "大阪府" & vbTab & "大東市" & vbTab & "新田東本町"
        ary(82) = "574-0055" : ary(83) = "大阪府" & vbTab & "大東市" & vbTab & "新田本町"
        ary(84) = "574-0056" : ary(85) = "大阪府" & vbTab & "大東市" & vbTab & "新田中町"
        ary(86) = "574-0057" : ary(87) = "大阪府" & vbTab & "大東市" & vbTab & "新田西町"
        ary(88) = "574-0061" : ary(89) = "大阪府" & vbTab & "大東市" & vbTab & "大東町"
        ary(90) = "574-0062" : ary(91) = "大阪府" & vbTab & "大東市" & vbTab & "氷野"
        ary(92) = "574-0063" : ary(93) = "大阪府" & vbTab & "大東市" & vbTab & "南郷町"
        ary(94) = "574-0064" : ary(95) = "大阪府" & vbTab & "大東市" & vbTab & "御領"
        ary(96) = "574-0071" : ary(97) = "大阪府" & vbTab & "大東市" & vbTab & "深野北"
        ary(98) = "574-0072" : ary(99) = "大阪府" & vbTab & "大東市" & vbTab & "深野"
        ary(100) = "574-0073" : ary(101) = "大阪府" & vbTab & "大東市" & vbTab & "緑が丘"
        ary(102) = "574-0074" : ary(103) = "大阪府" & vbTab & "大東市" & vbTab & "谷川"
        ary(104) = "574-0075" : ary(105) = "大阪府" & vbTab & "大東市" & vbTab & "深野南町"
        ary(106) = "574-0076" : ary(107) = "大阪府" & vbTab & "大東市" & vbTab & "曙町"
        ' This is the final pair, at indexes 108 and 109, matching the declared bound, so no slot
        ' is left as Nothing.
        ary(108) = "574-0077" : ary(109) = "大阪府" & vbTab & "大東市" & vbTab & "三箇"

        ' Returns yubinSub's result for iCode against the 574 table without changing it.
        Return yubinSub(iCode, ary)
    End Function

    ''' <summary>
    ''' Builds the 575 group table in the same key/text layout and passes it to yubinSub with the
    ''' caller's code. Unlike the 573 and 574 tables, this one has several keys whose texts are
    ''' identical.
    ''' </summary>
    Private Function yubinListProc575(ByVal iCode As String) As String
        ' An upper bound of 65 gives 66 slots, which is 33 pairs, the last at indexes 64 and 65.
        Dim ary(65) As String
        ' The opening 0000 key again has a text with only prefecture and city filled, followed by
        ' an empty third field after the trailing tab.
        ary(0) = "575-0000" : ary(1) = "大阪府" & vbTab & "四條畷市" & vbTab
        ary(2) = "575-0001" : ary(3) = "大阪府" & vbTab & "四條畷市" & vbTab & "砂"
        ary(4) = "575-0002" : ary(5) = "大阪府" & vbTab & "四條畷市" & vbTab & "岡山"
        ary(6) = "575-0003" : ary(7) = "大阪府" & vbTab & "四條畷市" & vbTab & "岡山東"
        ' This text is identical to the one for 0002, two pairs earlier. Keys stay unique while
        ' texts may repeat, so a text alone does not identify its key. Changing one of the
        ' repeated texts does not change the other.
        ary(8) = "575-0004" : ary(9) = "大阪府" & vbTab & "四條畷市" & vbTab & "岡山"
        ary(10) = "575-0011" : ary(11) = "大阪府" & vbTab & "四條畷市" & vbTab & "逢阪"
        ary(12) = "575-0012" : ary(13) = "大阪府" & vbTab & "四條畷市" & vbTab & "下田原"
        ary(14) = "575-0013" : ary(15) = "大阪府" & vbTab & "四條畷市" & vbTab & "田原台"
        ary(16) = "575-0014" : ary(17) = "大阪府" & vbTab & "四條畷市" & vbTab & "上田原"
        ary(18) = "575-0015" : ary(19) = "大阪府" & vbTab & "四條畷市" & vbTab & "さつきケ丘"
        ary(20) = "575-0016" : ary(21) = "大阪府" & vbTab & "四條畷市" & vbTab & "緑風台"
        ary(22) = "575-0021" : ary(23) = "大阪府" & vbTab & "四條畷市" & vbTab & "南野"
        ' This key has the same text as 0021 just before it, another case of two distinct keys
        ' mapping to identical text in this table.
        ary(24) = "575-0022" : ary(25) = "大阪府" & vbTab & "四條畷市" & vbTab & "南野"
        ary(26) = "575-0023" : ary(27) = "大阪府" & vbTab & "四條畷市" & vbTab & "楠公"
        ary(28) = "575-0024" : ary(29) = "大阪府" & vbTab & "四條畷市" & vbTab & "塚脇町"
        ary(30) = "575-0031" : ary(31) = "大阪府" & vbTab & "四條畷市" & vbTab & "蔀屋"
        ary(32) = "575-0032" : ary(33) = "大阪府" & vbTab & "四條畷市" & vbTab & "米崎町"
        ary(34) = "575-0033" : ary(35) = "大阪府" & vbTab & "四條畷市" & vbTab & "美田町"
        ary(36) = "575-0034" : ary(37) = "大阪府" & vbTab & "四條畷市" & vbTab & "江瀬美町"
        ary(38) = "575-0035" : ary(39) = "大阪府" & vbTab & "四條畷市" & vbTab & "雁屋北町"
        ary(40) = "575-0036" : ary(41) = "大阪府" & vbTab & "四條畷市" & vbTab & "雁屋南町"
        ary(42) = "575-0041" : ary(43) = "大阪府" & vbTab & "四條畷市" & vbTab & "蔀屋新町"
        ary(44) = "575-0042" : ary(45) = "大阪府" & vbTab & "四條畷市" & vbTab & "蔀屋本町"
        ary(46) = "575-0043" : ary(47) = "大阪府" & vbTab & "四條畷市" & vbTab & "北出町"
        ary(48) = "575-0044" : ary(49) = "大阪府" & vbTab & "四條畷市" & vbTab & "二丁通町"
        ary(50) = "575-0045" : ary(51) = "大阪府" & vbTab & "四條畷市" & vbTab & "雁屋西町"
        ary(52) = "575-0051" : ary(53) = "大阪府" & vbTab & "四條畷市" & vbTab & "中野本町"
        ary(54) = "575-0052" : ary(55) = "大阪府" & vbTab & "四條畷市" & vbTab & "中野"
        ' This key shares its text with 0052 above it. The 575 table has three such repeated pairs
        ' of texts, each under distinct keys.
        ary(56) = "575-0053" : ary(57) = "大阪府" & vbTab & "四條畷市" & vbTab & "中野"
        ary(58) = "575-0054" : ary(59) = "大阪府" & vbTab & "四條畷市" & vbTab & "中野新町"
        ary(60) = "575-0061" : ary(61) = "大阪府" & vbTab & "四條畷市" & vbTab & "清滝中町"
        ary(62) = "575-0062" : ary(63) = "大阪府" & vbTab & "四條畷市" & vbTab & "清滝新町"
        ' This is the final pair, at indexes 64 and 65, the declared upper bound, so the array is
        ' exactly full.
        ary(64) = "575-0063" : ary(65) = "大阪府" & vbTab & "四條畷市" & vbTab & "清瀧"

        ' Returns yubinSub's result for iCode against the 575 table without changing it.
        Return yubinSub(iCode, ary)
    End Function

    ''' <summary>
    ''' Builds the 576 group table the same way and hands it, with the caller's code, to yubinSub.
    ''' Several texts in this table repeat under different keys, and the repeats are not always next
    ''' to each other.
    ''' </summary>
    Private Function yubinListProc576(ByVal iCode As String) As String
        ' An upper bound of 69 gives 70 slots, which is 35 pairs. The last key goes to index 68
        ' and its text to 69.
        Dim ary(69) As String
        ' The first key ends in 0000, and its text leaves the third field empty after the trailing
        ' tab, as in the other three tables.
        ary(0) = "576-0000" : ary(1) = "大阪府" & vbTab & "交野市" & vbTab
        ary(2) = "576-0001" : ary(3) = "大阪府" & vbTab & "交野市" & vbTab & "倉治"
        ary(4) = "576-0002" : ary(5) = "大阪府" & vbTab & "交野市" & vbTab & "私部"
        ary(6) = "576-0003" : ary(7) = "大阪府" & vbTab & "交野市" & vbTab & "傍示"
        ary(8) = "576-0004" : ary(9) = "大阪府" & vbTab & "交野市" & vbTab & "私市"
        ary(10) = "576-0005" : ary(11) = "大阪府" & vbTab & "交野市" & vbTab & "森"
        ary(12) = "576-0006" : ary(13) = "大阪府" & vbTab & "交野市" & vbTab & "寺"
        ary(14) = "576-0011" : ary(15) = "大阪府" & vbTab & "交野市" & vbTab & "星田"
        ary(16) = "576-0012" : ary(17) = "大阪府" & vbTab & "交野市" & vbTab & "妙見東"
        ary(18) = "576-0013" : ary(19) = "大阪府" & vbTab & "交野市" & vbTab & "南星台"
        ary(20) = "576-0014" : ary(21) = "大阪府" & vbTab & "交野市" & vbTab & "星田山手"
        ary(22) = "576-0015" : ary(23) = "大阪府" & vbTab & "交野市" & vbTab & "星田西"
        ' This text matches that of 0011, five pairs earlier. Identical texts can be spread apart
        ' in the table, so a search by text would find the earlier key first.
        ary(24) = "576-0016" : ary(25) = "大阪府" & vbTab & "交野市" & vbTab & "星田"
        ary(26) = "576-0017" : ary(27) = "大阪府" & vbTab & "交野市" & vbTab & "星田北"
        ary(28) = "576-0021" : ary(29) = "大阪府" & vbTab & "交野市" & vbTab & "妙見坂"
        ary(30) = "576-0022" : ary(31) = "大阪府" & vbTab & "交野市" & vbTab & "藤が尾"
        ary(32) = "576-0031" : ary(33) = "大阪府" & vbTab & "交野市" & vbTab & "森南"
        ary(34) = "576-0032" : ary(35) = "大阪府" & vbTab & "交野市" & vbTab & "私市山手"
        ' This key repeats the text of 0004 near the top of the table.
        ary(36) = "576-0033" : ary(37) = "大阪府" & vbTab & "交野市" & vbTab & "私市"
        ary(38) = "576-0034" : ary(39) = "大阪府" & vbTab & "交野市" & vbTab & "天野が原町"
        ary(40) = "576-0035" : ary(41) = "大阪府" & vbTab & "交野市" & vbTab & "私部南"
        ary(42) = "576-0036" : ary(43) = "大阪府" & vbTab & "交野市" & vbTab & "森北"
        ary(44) = "576-0041" : ary(45) = "大阪府" & vbTab & "交野市" & vbTab & "私部西"
        ary(46) = "576-0042" : ary(47) = "大阪府" & vbTab & "交野市" & vbTab & "梅が枝"
        ary(48) = "576-0043" : ary(49) = "大阪府" & vbTab & "交野市" & vbTab & "松塚"
        ' This text is the same as the one for 0001, and the next key repeats the text for 0002.
        ' Each of these keys is still distinct.
        ary(50) = "576-0051" : ary(51) = "大阪府" & vbTab & "交野市" & vbTab & "倉治"
        ary(52) = "576-0052" : ary(53) = "大阪府" & vbTab & "交野市" & vbTab & "私部"
        ary(54) = "576-0053" : ary(55) = "大阪府" & vbTab & "交野市" & vbTab & "郡津"
        ary(56) = "576-0054" : ary(57) = "大阪府" & vbTab & "交野市" & vbTab & "幾野"
        ary(58) = "576-0061" : ary(59) = "大阪府" & vbTab & "交野市" & vbTab & "東倉治"
        ary(60) = "576-0062" : ary(61) = "大阪府" & vbTab & "交野市" & vbTab & "神宮寺"
        ' This key has the same text as 0006.
        ary(62) = "576-0063" : ary(63) = "大阪府" & vbTab & "交野市" & vbTab & "寺"
        ary(64) = "576-0064" : ary(65) = "大阪府" & vbTab & "交野市" & vbTab & "寺南野"
        ary(66) = "576-0065" : ary(67) = "大阪府" & vbTab & "交野市" & vbTab & "向井田"
        ' This is the final pair, at indexes 68 and 69, exactly the declared upper bound, so no
        ' slot is left as Nothing.
        ary(68) = "576-0066" : ary(69) = "大阪府" & vbTab & "交野市" & vbTab & "青山"

        ' Returns yubinSub's result for iCode against the 576 table without changing it.
        Return yubinSub(iCode, ary)
    End Function

End Class
