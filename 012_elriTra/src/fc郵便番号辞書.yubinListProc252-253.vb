' Holds the postal-code tables for the 252 and 253 prefixes. Each method fills a local string
' array that alternates a code with its address, then passes that array and the caller's code
' unchanged to yubinSub and returns its result. The array is rebuilt on every call, so the two
' methods share no state and nothing is kept between calls. A code such as "252-0001" sits at an
' even index, and the slot right after it holds prefecture, tab, municipality, tab, town. Whatever
' use is made of iCode happens inside yubinSub. Option Strict Off allows implicit narrowing
' conversions and late binding in this file, and Option Explicit On still requires every variable
' to be declared.
Option Strict Off
Option Explicit On

Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Returns whatever yubinSub yields for iCode against the 252 table. The table has 192
    ''' code/address pairs covering 座間市, the 緑区, 中央区 and 南区 wards of 相模原市, part of 藤沢市, and 綾瀬市.
    ''' Pair k sits at indices 2k and 2k+1. For example, pair 20 is "252-0101" at index 40, and its
    ''' address "神奈川県", tab, "相模原市緑区", tab, "町屋" is at index 41.
    ''' </summary>
    Private Function yubinListProc252(ByVal iCode As String) As String

        ' Declared without bounds so the ReDim below sets the size. Because it is a local, every
        ' call builds a new array and writes all of its slots again.
        Dim strdt() As String

        ' The bound is the last index, not the count. 383 gives 384 slots, which is 192 pairs
        ' ending at indices 382 and 383. To add a pair, raise the bound by two and write indices
        ' 384 and 385. Writing past the bound throws IndexOutOfRangeException. A bound set too
        ' high leaves the trailing slots as Nothing when the array reaches yubinSub.
        ReDim strdt(383)
        ' vbTab is the only field separator, so every address has three fields. This record ends
        ' right after the second tab, so it names the prefecture and 座間市 but carries no town part.
        ' The same head form appears at 252-0100, 252-0200, 252-0300 and 252-1100.
        strdt(0) = "252-0000" : strdt(1) = "神奈川県" & vbTab & "座間市" & vbTab
        ' Every later pair follows this pattern. Codes rise steadily through the whole array and
        ' skip numbers that have no entry; for example, 252-0005 is followed directly by 252-0011.
        ' Keep that ordering when inserting a pair, and shift the indices of everything after it
        ' by two.
        strdt(2) = "252-0001" : strdt(3) = "神奈川県" & vbTab & "座間市" & vbTab & "相模が丘"
        strdt(4) = "252-0002" : strdt(5) = "神奈川県" & vbTab & "座間市" & vbTab & "小松原"
        strdt(6) = "252-0003" : strdt(7) = "神奈川県" & vbTab & "座間市" & vbTab & "ひばりが丘"
        strdt(8) = "252-0004" : strdt(9) = "神奈川県" & vbTab & "座間市" & vbTab & "東原"
        strdt(10) = "252-0005" : strdt(11) = "神奈川県" & vbTab & "座間市" & vbTab & "さがみ野"
        strdt(12) = "252-0011" : strdt(13) = "神奈川県" & vbTab & "座間市" & vbTab & "相武台"
        strdt(14) = "252-0012" : strdt(15) = "神奈川県" & vbTab & "座間市" & vbTab & "広野台"
        strdt(16) = "252-0013" : strdt(17) = "神奈川県" & vbTab & "座間市" & vbTab & "栗原"
        strdt(18) = "252-0014" : strdt(19) = "神奈川県" & vbTab & "座間市" & vbTab & "栗原中央"
        strdt(20) = "252-0015" : strdt(21) = "神奈川県" & vbTab & "座間市" & vbTab & "南栗原"
        strdt(22) = "252-0016" : strdt(23) = "神奈川県" & vbTab & "座間市" & vbTab & "西栗原"
        strdt(24) = "252-0021" : strdt(25) = "神奈川県" & vbTab & "座間市" & vbTab & "緑ケ丘"
        strdt(26) = "252-0022" : strdt(27) = "神奈川県" & vbTab & "座間市" & vbTab & "明王"
        strdt(28) = "252-0023" : strdt(29) = "神奈川県" & vbTab & "座間市" & vbTab & "立野台"
        strdt(30) = "252-0024" : strdt(31) = "神奈川県" & vbTab & "座間市" & vbTab & "入谷"
        strdt(32) = "252-0025" : strdt(33) = "神奈川県" & vbTab & "座間市" & vbTab & "四ツ谷"
        strdt(34) = "252-0026" : strdt(35) = "神奈川県" & vbTab & "座間市" & vbTab & "新田宿"
        strdt(36) = "252-0027" : strdt(37) = "神奈川県" & vbTab & "座間市" & vbTab & "座間"
        ' The municipality field can hold a city and its ward joined with no separator, as in
        ' 相模原市緑区. Splitting this text on tabs puts the ward inside the second field, not in a
        ' field of its own.
        strdt(38) = "252-0100" : strdt(39) = "神奈川県" & vbTab & "相模原市緑区" & vbTab
        strdt(40) = "252-0101" : strdt(41) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "町屋"
        strdt(42) = "252-0102" : strdt(43) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "原宿"
        strdt(44) = "252-0103" : strdt(45) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "原宿南"
        strdt(46) = "252-0104" : strdt(47) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "向原"
        strdt(48) = "252-0105" : strdt(49) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "久保沢"
        strdt(50) = "252-0106" : strdt(51) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "広田"
        strdt(52) = "252-0111" : strdt(53) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "川尻"
        strdt(54) = "252-0112" : strdt(55) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "若葉台"
        strdt(56) = "252-0113" : strdt(57) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "谷ヶ原"
        strdt(58) = "252-0114" : strdt(59) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "葉山島"
        strdt(60) = "252-0115" : strdt(61) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "小倉"
        strdt(62) = "252-0116" : strdt(63) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "城山"
        strdt(64) = "252-0117" : strdt(65) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "中沢"
        ' Town names repeat within this table. 田名 is 252-0124 here under 緑区 and 252-0244 under
        ' 中央区, and 下九沢 is both 252-0134 and 252-0254. Only the code, or the municipality field,
        ' tells such entries apart.
        strdt(66) = "252-0124" : strdt(67) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "田名"
        strdt(68) = "252-0131" : strdt(69) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "西橋本"
        strdt(70) = "252-0132" : strdt(71) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "橋本台"
        strdt(72) = "252-0134" : strdt(73) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "下九沢"
        strdt(74) = "252-0135" : strdt(75) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "大島"
        strdt(76) = "252-0136" : strdt(77) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "上九沢"
        strdt(78) = "252-0137" : strdt(79) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "二本松"
        strdt(80) = "252-0141" : strdt(81) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "相原"
        strdt(82) = "252-0142" : strdt(83) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "元橋本町"
        strdt(84) = "252-0143" : strdt(85) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "橋本"
        strdt(86) = "252-0144" : strdt(87) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "東橋本"
        strdt(88) = "252-0146" : strdt(89) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "大山町"
        strdt(90) = "252-0151" : strdt(91) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "三井"
        strdt(92) = "252-0152" : strdt(93) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "太井"
        strdt(94) = "252-0153" : strdt(95) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "根小屋"
        strdt(96) = "252-0154" : strdt(97) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "長竹"
        strdt(98) = "252-0155" : strdt(99) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "鳥屋"
        strdt(100) = "252-0156" : strdt(101) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "青山"
        strdt(102) = "252-0157" : strdt(103) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "中野"
        strdt(104) = "252-0158" : strdt(105) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "又野"
        strdt(106) = "252-0159" : strdt(107) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "三ケ木"
        strdt(108) = "252-0161" : strdt(109) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "青野原"
        strdt(110) = "252-0162" : strdt(111) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "青根"
        strdt(112) = "252-0171" : strdt(113) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "与瀬"
        strdt(114) = "252-0172" : strdt(115) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "与瀬本町"
        strdt(116) = "252-0173" : strdt(117) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "小原"
        strdt(118) = "252-0174" : strdt(119) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "千木良"
        strdt(120) = "252-0175" : strdt(121) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "若柳"
        strdt(122) = "252-0176" : strdt(123) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "寸沢嵐"
        strdt(124) = "252-0181" : strdt(125) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "佐野川"
        strdt(126) = "252-0182" : strdt(127) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "澤井"
        strdt(128) = "252-0183" : strdt(129) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "吉野"
        strdt(130) = "252-0184" : strdt(131) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "小渕"
        strdt(132) = "252-0185" : strdt(133) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "日連"
        strdt(134) = "252-0186" : strdt(135) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "牧野"
        strdt(136) = "252-0187" : strdt(137) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "名倉"
        strdt(138) = "252-0188" : strdt(139) = "神奈川県" & vbTab & "相模原市緑区" & vbTab & "寸沢嵐新戸"
        ' Head record for 中央区, laid out like 252-0100. The prefix and the municipality are
        ' present, but there is no town after the second tab.
        strdt(140) = "252-0200" : strdt(141) = "神奈川県" & vbTab & "相模原市中央区" & vbTab
        strdt(142) = "252-0201" : strdt(143) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "上矢部"
        strdt(144) = "252-0202" : strdt(145) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "淵野辺本町"
        strdt(146) = "252-0203" : strdt(147) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "東淵野辺"
        strdt(148) = "252-0205" : strdt(149) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "小山"
        strdt(150) = "252-0206" : strdt(151) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "淵野辺"
        strdt(152) = "252-0207" : strdt(153) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "矢部新町"
        strdt(154) = "252-0208" : strdt(155) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "矢部新田"
        strdt(156) = "252-0211" : strdt(157) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "宮下本町"
        strdt(158) = "252-0212" : strdt(159) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "宮下"
        strdt(160) = "252-0213" : strdt(161) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "すすきの町"
        strdt(162) = "252-0214" : strdt(163) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "向陽町"
        strdt(164) = "252-0215" : strdt(165) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "氷川町"
        strdt(166) = "252-0216" : strdt(167) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "清新"
        strdt(168) = "252-0217" : strdt(169) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "小町通"
        strdt(170) = "252-0221" : strdt(171) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "高根"
        strdt(172) = "252-0222" : strdt(173) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "由野台"
        strdt(174) = "252-0223" : strdt(175) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "松が丘"
        strdt(176) = "252-0224" : strdt(177) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "青葉"
        strdt(178) = "252-0225" : strdt(179) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "緑が丘"
        strdt(180) = "252-0226" : strdt(181) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "陽光台"
        strdt(182) = "252-0227" : strdt(183) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "光が丘"
        strdt(184) = "252-0228" : strdt(185) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "並木"
        strdt(186) = "252-0229" : strdt(187) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "弥栄"
        strdt(188) = "252-0231" : strdt(189) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "相模原"
        strdt(190) = "252-0232" : strdt(191) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "矢部"
        strdt(192) = "252-0233" : strdt(193) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "鹿沼台"
        strdt(194) = "252-0234" : strdt(195) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "共和"
        strdt(196) = "252-0235" : strdt(197) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "相生"
        strdt(198) = "252-0236" : strdt(199) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "富士見"
        strdt(200) = "252-0237" : strdt(201) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "千代田"
        strdt(202) = "252-0238" : strdt(203) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "星が丘"
        strdt(204) = "252-0239" : strdt(205) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "中央"
        strdt(206) = "252-0241" : strdt(207) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "横山台"
        strdt(208) = "252-0242" : strdt(209) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "横山"
        strdt(210) = "252-0243" : strdt(211) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "上溝"
        ' Second 田名 entry, under 中央区 rather than 緑区. The address text differs only in the
        ' municipality field, so editing one of the two does not touch the other.
        strdt(212) = "252-0244" : strdt(213) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "田名"
        strdt(214) = "252-0245" : strdt(215) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "田名塩田"
        strdt(216) = "252-0246" : strdt(217) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "水郷田名"
        strdt(218) = "252-0251" : strdt(219) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "大野台"
        strdt(220) = "252-0253" : strdt(221) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "南橋本"
        strdt(222) = "252-0254" : strdt(223) = "神奈川県" & vbTab & "相模原市中央区" & vbTab & "下九沢"
        ' Head record for 南区, the last 相模原市 ward in the table. Its block runs from 252-0300 to
        ' 252-0344 with gaps, for example 252-0336 is followed by 252-0344.
        strdt(224) = "252-0300" : strdt(225) = "神奈川県" & vbTab & "相模原市南区" & vbTab
        strdt(226) = "252-0301" : strdt(227) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "鵜野森"
        strdt(228) = "252-0302" : strdt(229) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "上鶴間"
        strdt(230) = "252-0303" : strdt(231) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "相模大野"
        strdt(232) = "252-0304" : strdt(233) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "旭町"
        strdt(234) = "252-0305" : strdt(235) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "豊町"
        strdt(236) = "252-0306" : strdt(237) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "栄町"
        strdt(238) = "252-0307" : strdt(239) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "文京"
        strdt(240) = "252-0311" : strdt(241) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "東林間"
        strdt(242) = "252-0312" : strdt(243) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "相南"
        strdt(244) = "252-0313" : strdt(245) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "松が枝町"
        strdt(246) = "252-0314" : strdt(247) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "南台"
        strdt(248) = "252-0315" : strdt(249) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "桜台"
        strdt(250) = "252-0316" : strdt(251) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "双葉"
        strdt(252) = "252-0317" : strdt(253) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "御園"
        strdt(254) = "252-0318" : strdt(255) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "上鶴間本町"
        strdt(256) = "252-0321" : strdt(257) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "相模台"
        strdt(258) = "252-0322" : strdt(259) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "相模台団地"
        strdt(260) = "252-0323" : strdt(261) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "相武台団地"
        ' 相武台 also appears under 座間市 as 252-0011, and 大野台 appears under 中央区 as 252-0251 and again
        ' under 南区 as 252-0331. The same town name can therefore map to different municipalities
        ' depending on the code.
        strdt(262) = "252-0324" : strdt(263) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "相武台"
        strdt(264) = "252-0325" : strdt(265) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "新磯野"
        strdt(266) = "252-0326" : strdt(267) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "新戸"
        strdt(268) = "252-0327" : strdt(269) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "磯部"
        strdt(270) = "252-0328" : strdt(271) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "麻溝台"
        strdt(272) = "252-0329" : strdt(273) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "北里"
        strdt(274) = "252-0331" : strdt(275) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "大野台"
        strdt(276) = "252-0332" : strdt(277) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "西大沼"
        strdt(278) = "252-0333" : strdt(279) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "東大沼"
        strdt(280) = "252-0334" : strdt(281) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "若松"
        strdt(282) = "252-0335" : strdt(283) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "下溝"
        strdt(284) = "252-0336" : strdt(285) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "当麻"
        strdt(286) = "252-0344" : strdt(287) = "神奈川県" & vbTab & "相模原市南区" & vbTab & "古淵"
        ' The 藤沢市 block starts at 252-0801, and there is no 252-0800 head record before it. So not
        ' every municipality here has a code without a town. The codes also jump from 252-0344 to
        ' 252-0801 with nothing in between.
        strdt(288) = "252-0801" : strdt(289) = "神奈川県" & vbTab & "藤沢市" & vbTab & "長後"
        strdt(290) = "252-0802" : strdt(291) = "神奈川県" & vbTab & "藤沢市" & vbTab & "高倉"
        strdt(292) = "252-0803" : strdt(293) = "神奈川県" & vbTab & "藤沢市" & vbTab & "今田"
        strdt(294) = "252-0804" : strdt(295) = "神奈川県" & vbTab & "藤沢市" & vbTab & "湘南台"
        strdt(296) = "252-0805" : strdt(297) = "神奈川県" & vbTab & "藤沢市" & vbTab & "円行"
        strdt(298) = "252-0806" : strdt(299) = "神奈川県" & vbTab & "藤沢市" & vbTab & "土棚"
        strdt(300) = "252-0807" : strdt(301) = "神奈川県" & vbTab & "藤沢市" & vbTab & "下土棚"
        strdt(302) = "252-0811" : strdt(303) = "神奈川県" & vbTab & "藤沢市" & vbTab & "桐原町"
        strdt(304) = "252-0812" : strdt(305) = "神奈川県" & vbTab & "藤沢市" & vbTab & "西俣野"
        strdt(306) = "252-0813" : strdt(307) = "神奈川県" & vbTab & "藤沢市" & vbTab & "亀井野"
        strdt(308) = "252-0814" : strdt(309) = "神奈川県" & vbTab & "藤沢市" & vbTab & "天神町"
        strdt(310) = "252-0815" : strdt(311) = "神奈川県" & vbTab & "藤沢市" & vbTab & "石川"
        strdt(312) = "252-0816" : strdt(313) = "神奈川県" & vbTab & "藤沢市" & vbTab & "遠藤"
        strdt(314) = "252-0821" : strdt(315) = "神奈川県" & vbTab & "藤沢市" & vbTab & "用田"
        strdt(316) = "252-0822" : strdt(317) = "神奈川県" & vbTab & "藤沢市" & vbTab & "葛原"
        strdt(318) = "252-0823" : strdt(319) = "神奈川県" & vbTab & "藤沢市" & vbTab & "菖蒲沢"
        strdt(320) = "252-0824" : strdt(321) = "神奈川県" & vbTab & "藤沢市" & vbTab & "打戻"
        strdt(322) = "252-0825" : strdt(323) = "神奈川県" & vbTab & "藤沢市" & vbTab & "獺郷"
        strdt(324) = "252-0826" : strdt(325) = "神奈川県" & vbTab & "藤沢市" & vbTab & "宮原"
        ' Head record for 綾瀬市 after the jump from 252-0826 to 252-1100. The ascending order
        ' continues across that gap up to 252-1137.
        strdt(326) = "252-1100" : strdt(327) = "神奈川県" & vbTab & "綾瀬市" & vbTab
        strdt(328) = "252-1101" : strdt(329) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "厚木航空基地"
        strdt(330) = "252-1102" : strdt(331) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "本蓼川"
        strdt(332) = "252-1103" : strdt(333) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "深谷"
        strdt(334) = "252-1104" : strdt(335) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "大上"
        strdt(336) = "252-1105" : strdt(337) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "蓼川"
        strdt(338) = "252-1106" : strdt(339) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "深谷南"
        strdt(340) = "252-1107" : strdt(341) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "深谷中"
        strdt(342) = "252-1108" : strdt(343) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "深谷上"
        strdt(344) = "252-1111" : strdt(345) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "上土棚北"
        strdt(346) = "252-1112" : strdt(347) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "上土棚"
        strdt(348) = "252-1113" : strdt(349) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "上土棚中"
        strdt(350) = "252-1114" : strdt(351) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "上土棚南"
        strdt(352) = "252-1115" : strdt(353) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "落合南"
        strdt(354) = "252-1116" : strdt(355) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "落合北"
        strdt(356) = "252-1121" : strdt(357) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "小園"
        strdt(358) = "252-1122" : strdt(359) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "小園南"
        strdt(360) = "252-1123" : strdt(361) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "早川"
        strdt(362) = "252-1124" : strdt(363) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "吉岡"
        strdt(364) = "252-1125" : strdt(365) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "吉岡東"
        strdt(366) = "252-1126" : strdt(367) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "綾西"
        strdt(368) = "252-1127" : strdt(369) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "早川城山"
        strdt(370) = "252-1131" : strdt(371) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "寺尾北"
        strdt(372) = "252-1132" : strdt(373) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "寺尾中"
        strdt(374) = "252-1133" : strdt(375) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "寺尾本町"
        strdt(376) = "252-1134" : strdt(377) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "寺尾南"
        strdt(378) = "252-1135" : strdt(379) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "寺尾釜田"
        strdt(380) = "252-1136" : strdt(381) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "寺尾西"
        ' Final pair. Indices 382 and 383 must stay equal to the ReDim bound; otherwise a write
        ' overflows or unused slots are left behind.
        strdt(382) = "252-1137" : strdt(383) = "神奈川県" & vbTab & "綾瀬市" & vbTab & "寺尾台"

        ' The whole array and the unchanged iCode go to yubinSub, and its result is returned as it
        ' is. This method adds no handling of its own for empty, malformed or unmatched codes.
        Return yubinSub(iCode, strdt)

    End Function

    ''' <summary>
    ''' Builds the 253 table the same way as yubinListProc252 and returns yubinSub's result for
    ''' iCode. There are 71 pairs: 茅ヶ崎市 from 253-0000 to 253-0088, then 高座郡寒川町 from 253-0100 to
    ''' 253-0114, with pair k again at indices 2k and 2k+1.
    ''' </summary>
    Private Function yubinListProc253(ByVal iCode As String) As String

        ' A local array declared without bounds, sized by the ReDim below and rebuilt on every
        ' call, as in the 252 method.
        Dim strdt() As String


        ' 141 as the last index gives 142 slots, which is 71 pairs with the final pair at 140 and
        ' 141. One more pair would need ReDim strdt(143) and writes to indices 142 and 143.
        ReDim strdt(141)
        ' Head record for 茅ヶ崎市. The text stops after the second tab, so it has the prefecture and
        ' municipality but no town, like 252-0000.
        strdt(0) = "253-0000" : strdt(1) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab
        strdt(2) = "253-0001" : strdt(3) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "赤羽根"
        strdt(4) = "253-0002" : strdt(5) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "高田"
        strdt(6) = "253-0003" : strdt(7) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "鶴が台"
        strdt(8) = "253-0004" : strdt(9) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "甘沼"
        strdt(10) = "253-0005" : strdt(11) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "松風台"
        strdt(12) = "253-0006" : strdt(13) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "堤"
        strdt(14) = "253-0007" : strdt(15) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "行谷"
        strdt(16) = "253-0008" : strdt(17) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "芹沢"
        strdt(18) = "253-0011" : strdt(19) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "菱沼"
        strdt(20) = "253-0012" : strdt(21) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "小和田"
        strdt(22) = "253-0013" : strdt(23) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "赤松町"
        strdt(24) = "253-0014" : strdt(25) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "本宿町"
        strdt(26) = "253-0015" : strdt(27) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "代官町"
        strdt(28) = "253-0016" : strdt(29) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "小桜町"
        strdt(30) = "253-0017" : strdt(31) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "松林"
        strdt(32) = "253-0018" : strdt(33) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "室田"
        strdt(34) = "253-0021" : strdt(35) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "浜竹"
        strdt(36) = "253-0022" : strdt(37) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "松浪"
        strdt(38) = "253-0023" : strdt(39) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "美住町"
        strdt(40) = "253-0024" : strdt(41) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "平和町"
        strdt(42) = "253-0025" : strdt(43) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "松が丘"
        strdt(44) = "253-0026" : strdt(45) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "旭が丘"
        ' ひばりが丘 also appears in the 252 table under 座間市 as 252-0003. 松が丘 appears both here as
        ' 253-0025 and under 相模原市中央区 as 252-0223. A town name by itself does not identify a single
        ' code across the two tables.
        strdt(46) = "253-0027" : strdt(47) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "ひばりが丘"
        strdt(48) = "253-0028" : strdt(49) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "出口町"
        strdt(50) = "253-0031" : strdt(51) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "富士見町"
        strdt(52) = "253-0032" : strdt(53) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "常盤町"
        strdt(54) = "253-0033" : strdt(55) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "汐見台"
        strdt(56) = "253-0034" : strdt(57) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "緑が浜"
        strdt(58) = "253-0035" : strdt(59) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "浜須賀"
        strdt(60) = "253-0036" : strdt(61) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "白浜町"
        strdt(62) = "253-0037" : strdt(63) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "菱沼海岸"
        strdt(64) = "253-0041" : strdt(65) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "茅ヶ崎"
        strdt(66) = "253-0042" : strdt(67) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "本村"
        strdt(68) = "253-0043" : strdt(69) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "元町"
        strdt(70) = "253-0044" : strdt(71) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "新栄町"
        strdt(72) = "253-0045" : strdt(73) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "十間坂"
        strdt(74) = "253-0051" : strdt(75) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "若松町"
        strdt(76) = "253-0052" : strdt(77) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "幸町"
        strdt(78) = "253-0053" : strdt(79) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "東海岸北"
        strdt(80) = "253-0054" : strdt(81) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "東海岸南"
        strdt(82) = "253-0055" : strdt(83) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "中海岸"
        strdt(84) = "253-0056" : strdt(85) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "共恵"
        strdt(86) = "253-0061" : strdt(87) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "南湖"
        strdt(88) = "253-0062" : strdt(89) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "浜見平"
        strdt(90) = "253-0063" : strdt(91) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "柳島海岸"
        strdt(92) = "253-0064" : strdt(93) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "柳島"
        strdt(94) = "253-0065" : strdt(95) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "松尾"
        strdt(96) = "253-0071" : strdt(97) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "萩園"
        strdt(98) = "253-0072" : strdt(99) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "今宿"
        strdt(100) = "253-0073" : strdt(101) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "中島"
        strdt(102) = "253-0074" : strdt(103) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "平太夫新田"
        strdt(104) = "253-0081" : strdt(105) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "下寺尾"
        strdt(106) = "253-0082" : strdt(107) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "香川"
        strdt(108) = "253-0083" : strdt(109) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "西久保"
        strdt(110) = "253-0084" : strdt(111) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "円蔵"
        strdt(112) = "253-0085" : strdt(113) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "矢畑"
        strdt(114) = "253-0086" : strdt(115) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "浜之郷"
        strdt(116) = "253-0087" : strdt(117) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "下町屋"
        strdt(118) = "253-0088" : strdt(119) = "神奈川県" & vbTab & "茅ヶ崎市" & vbTab & "みずき"
        ' Head record for the second municipality block. 高座郡寒川町 keeps county and town together in
        ' one municipality field, the same way 相模原市緑区 does in the 252 table.
        strdt(120) = "253-0100" : strdt(121) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab
        strdt(122) = "253-0101" : strdt(123) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "倉見"
        strdt(124) = "253-0102" : strdt(125) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "小動"
        strdt(126) = "253-0103" : strdt(127) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "小谷"
        strdt(128) = "253-0104" : strdt(129) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "大蔵"
        strdt(130) = "253-0105" : strdt(131) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "岡田"
        strdt(132) = "253-0106" : strdt(133) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "宮山"
        strdt(134) = "253-0111" : strdt(135) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "一之宮"
        strdt(136) = "253-0112" : strdt(137) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "中瀬"
        strdt(138) = "253-0113" : strdt(139) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "大曲"
        ' Last pair, at indices 140 and 141, matching the bound set by ReDim strdt(141).
        strdt(140) = "253-0114" : strdt(141) = "神奈川県" & vbTab & "高座郡寒川町" & vbTab & "田端"

        ' Hands the finished array and the caller's code to yubinSub and returns its result
        ' unchanged, as the 252 method does.
        Return yubinSub(iCode, strdt)

    End Function

End Class
