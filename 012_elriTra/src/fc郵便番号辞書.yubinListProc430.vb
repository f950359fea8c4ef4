' Supplies the postal-code entries whose codes begin with 430, all in Shizuoka prefecture's
' Hamamatsu wards, as one private function on the partial class. Each call fills a fresh local
' array with code and address pairs, then passes it together with the caller's code to the class's
' yubinSub, and returns that method's result unchanged. No state is kept between calls. The table
' is rebuilt every time, so nothing here depends on fields or on any earlier call. The address
' half of each pair is a tab-separated string of prefecture, city and ward, and town or building
' floor.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Takes the code to resolve as iCode and passes it on untouched. Any checking or normalising
    ''' of its format happens, if at all, inside yubinSub and not here. The string returned is
    ''' whatever yubinSub produces for this table.
    ''' </summary>
    Private Function yubinListProc430(iCode As String) As String
        Dim Ret As String
        ' The upper bound 259 gives 260 slots, that is 130 pairs. Each even index holds a code in
        ' "430-nnnn" form, and the odd index after it holds that code's address. Adding or
        ' removing an entry means changing this bound and keeping the pairs aligned. A slot left
        ' unfilled stays Nothing and is still passed to yubinSub with the rest.
        Dim Data(259) As String

        ' Each line assigns one pair, using the colon statement separator. Data(0) is the code
        ' "430-0801", and Data(1) joins prefecture, "浜松市東区" and town with vbTab. Splitting Data(1)
        ' on tab therefore yields exactly three fields. Entries run in ascending code order.
        Data(0) = "430-0801" : Data(1) = "静岡県" & vbTab & "浜松市東区" & vbTab & "神立町"
        Data(2) = "430-0802" : Data(3) = "静岡県" & vbTab & "浜松市東区" & vbTab & "将監町"
        Data(4) = "430-0803" : Data(5) = "静岡県" & vbTab & "浜松市東区" & vbTab & "植松町"
        ' The ward field changes within one code block: 0801 to 0803 are in 東区, and 0804 onward
        ' are in 中区. So the ward cannot be derived from the code prefix and has to be read from
        ' each entry.
        Data(6) = "430-0804" : Data(7) = "静岡県" & vbTab & "浜松市中区" & vbTab & "富吉町"
        Data(8) = "430-0805" : Data(9) = "静岡県" & vbTab & "浜松市中区" & vbTab & "相生町"
        Data(10) = "430-0806" : Data(11) = "静岡県" & vbTab & "浜松市中区" & vbTab & "木戸町"
        Data(12) = "430-0807" : Data(13) = "静岡県" & vbTab & "浜松市中区" & vbTab & "佐藤"
        Data(14) = "430-0808" : Data(15) = "静岡県" & vbTab & "浜松市中区" & vbTab & "天神町"
        Data(16) = "430-0811" : Data(17) = "静岡県" & vbTab & "浜松市中区" & vbTab & "名塚町"
        Data(18) = "430-0812" : Data(19) = "静岡県" & vbTab & "浜松市南区" & vbTab & "本郷町"
        Data(20) = "430-0813" : Data(21) = "静岡県" & vbTab & "浜松市南区" & vbTab & "芳川町"
        Data(22) = "430-0814" : Data(23) = "静岡県" & vbTab & "浜松市南区" & vbTab & "恩地町"
        Data(24) = "430-0815" : Data(25) = "静岡県" & vbTab & "浜松市南区" & vbTab & "都盛町"
        Data(26) = "430-0816" : Data(27) = "静岡県" & vbTab & "浜松市南区" & vbTab & "参野町"
        Data(28) = "430-0817" : Data(29) = "静岡県" & vbTab & "浜松市南区" & vbTab & "頭陀寺町"
        Data(30) = "430-0821" : Data(31) = "静岡県" & vbTab & "浜松市南区" & vbTab & "西町"
        Data(32) = "430-0822" : Data(33) = "静岡県" & vbTab & "浜松市南区" & vbTab & "東町"
        Data(34) = "430-0823" : Data(35) = "静岡県" & vbTab & "浜松市南区" & vbTab & "河輪町"
        Data(36) = "430-0824" : Data(37) = "静岡県" & vbTab & "浜松市南区" & vbTab & "富屋町"
        Data(38) = "430-0825" : Data(39) = "静岡県" & vbTab & "浜松市南区" & vbTab & "下江町"
        Data(40) = "430-0826" : Data(41) = "静岡県" & vbTab & "浜松市南区" & vbTab & "四本松町"
        Data(42) = "430-0827" : Data(43) = "静岡県" & vbTab & "浜松市南区" & vbTab & "立野町"
        Data(44) = "430-0831" : Data(45) = "静岡県" & vbTab & "浜松市南区" & vbTab & "御給町"
        Data(46) = "430-0832" : Data(47) = "静岡県" & vbTab & "浜松市南区" & vbTab & "長田町"
        Data(48) = "430-0833" : Data(49) = "静岡県" & vbTab & "浜松市南区" & vbTab & "三新町"
        Data(50) = "430-0834" : Data(51) = "静岡県" & vbTab & "浜松市南区" & vbTab & "松島町"
        Data(52) = "430-0835" : Data(53) = "静岡県" & vbTab & "浜松市南区" & vbTab & "遠州浜"
        Data(54) = "430-0836" : Data(55) = "静岡県" & vbTab & "浜松市南区" & vbTab & "福島町"
        Data(56) = "430-0837" : Data(57) = "静岡県" & vbTab & "浜松市南区" & vbTab & "西島町"
        Data(58) = "430-0838" : Data(59) = "静岡県" & vbTab & "浜松市南区" & vbTab & "鼡野町"
        Data(60) = "430-0841" : Data(61) = "静岡県" & vbTab & "浜松市南区" & vbTab & "寺脇町"
        Data(62) = "430-0842" : Data(63) = "静岡県" & vbTab & "浜松市南区" & vbTab & "大柳町"
        Data(64) = "430-0843" : Data(65) = "静岡県" & vbTab & "浜松市南区" & vbTab & "福塚町"
        Data(66) = "430-0844" : Data(67) = "静岡県" & vbTab & "浜松市南区" & vbTab & "江之島町"
        Data(68) = "430-0845" : Data(69) = "静岡県" & vbTab & "浜松市南区" & vbTab & "中田島町"
        Data(70) = "430-0846" : Data(71) = "静岡県" & vbTab & "浜松市南区" & vbTab & "白羽町"
        ' Codes 0821 to 0846 all sit in 南区, but the 085x block mixes wards. 0851 and 0852 are in
        ' 中区, 0853 and 0855 are in 南区, and 0856 and 0857 are back in 中区.
        Data(72) = "430-0851" : Data(73) = "静岡県" & vbTab & "浜松市中区" & vbTab & "向宿"
        Data(74) = "430-0852" : Data(75) = "静岡県" & vbTab & "浜松市中区" & vbTab & "領家"
        Data(76) = "430-0853" : Data(77) = "静岡県" & vbTab & "浜松市南区" & vbTab & "三島町"
        ' Code "430-0854" appears in two consecutive pairs, Data(78) and Data(80), with the same
        ' town under two different wards. Both pairs reach yubinSub, and the code alone does not
        ' tell them apart.
        Data(78) = "430-0854" : Data(79) = "静岡県" & vbTab & "浜松市中区" & vbTab & "瓜内町"
        Data(80) = "430-0854" : Data(81) = "静岡県" & vbTab & "浜松市南区" & vbTab & "瓜内町"
        Data(82) = "430-0855" : Data(83) = "静岡県" & vbTab & "浜松市南区" & vbTab & "楊子町"
        Data(84) = "430-0856" : Data(85) = "静岡県" & vbTab & "浜松市中区" & vbTab & "中島"
        Data(86) = "430-0857" : Data(87) = "静岡県" & vbTab & "浜松市中区" & vbTab & "中島町"
        ' From 430-0901 to the end of the array, every entry is in 中区. The town names here include
        ' both bare names and "町" forms that differ only by that suffix, such as 曳馬 at 0901 and
        ' 曳馬町 at 0902.
        Data(88) = "430-0901" : Data(89) = "静岡県" & vbTab & "浜松市中区" & vbTab & "曳馬"
        Data(90) = "430-0902" : Data(91) = "静岡県" & vbTab & "浜松市中区" & vbTab & "曳馬町"
        Data(92) = "430-0903" : Data(93) = "静岡県" & vbTab & "浜松市中区" & vbTab & "助信町"
        Data(94) = "430-0904" : Data(95) = "静岡県" & vbTab & "浜松市中区" & vbTab & "中沢町"
        Data(96) = "430-0905" : Data(97) = "静岡県" & vbTab & "浜松市中区" & vbTab & "下池川町"
        Data(98) = "430-0906" : Data(99) = "静岡県" & vbTab & "浜松市中区" & vbTab & "住吉"
        Data(100) = "430-0907" : Data(101) = "静岡県" & vbTab & "浜松市中区" & vbTab & "高林"
        Data(102) = "430-0911" : Data(103) = "静岡県" & vbTab & "浜松市中区" & vbTab & "新津町"
        Data(104) = "430-0912" : Data(105) = "静岡県" & vbTab & "浜松市中区" & vbTab & "茄子町"
        Data(106) = "430-0913" : Data(107) = "静岡県" & vbTab & "浜松市中区" & vbTab & "船越町"
        Data(108) = "430-0915" : Data(109) = "静岡県" & vbTab & "浜松市中区" & vbTab & "東田町"
        Data(110) = "430-0916" : Data(111) = "静岡県" & vbTab & "浜松市中区" & vbTab & "早馬町"
        Data(112) = "430-0917" : Data(113) = "静岡県" & vbTab & "浜松市中区" & vbTab & "常盤町"
        Data(114) = "430-0918" : Data(115) = "静岡県" & vbTab & "浜松市中区" & vbTab & "八幡町"
        Data(116) = "430-0919" : Data(117) = "静岡県" & vbTab & "浜松市中区" & vbTab & "野口町"
        Data(118) = "430-0923" : Data(119) = "静岡県" & vbTab & "浜松市中区" & vbTab & "北寺島町"
        Data(120) = "430-0924" : Data(121) = "静岡県" & vbTab & "浜松市中区" & vbTab & "龍禅寺町"
        Data(122) = "430-0925" : Data(123) = "静岡県" & vbTab & "浜松市中区" & vbTab & "寺島町"
        Data(124) = "430-0926" : Data(125) = "静岡県" & vbTab & "浜松市中区" & vbTab & "砂山町"
        Data(126) = "430-0927" : Data(127) = "静岡県" & vbTab & "浜松市中区" & vbTab & "旭町"
        Data(128) = "430-0928" : Data(129) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町"
        Data(130) = "430-0929" : Data(131) = "静岡県" & vbTab & "浜松市中区" & vbTab & "中央"
        Data(132) = "430-0931" : Data(133) = "静岡県" & vbTab & "浜松市中区" & vbTab & "神明町"
        Data(134) = "430-0932" : Data(135) = "静岡県" & vbTab & "浜松市中区" & vbTab & "肴町"
        Data(136) = "430-0933" : Data(137) = "静岡県" & vbTab & "浜松市中区" & vbTab & "鍛冶町"
        Data(138) = "430-0934" : Data(139) = "静岡県" & vbTab & "浜松市中区" & vbTab & "千歳町"
        Data(140) = "430-0935" : Data(141) = "静岡県" & vbTab & "浜松市中区" & vbTab & "伝馬町"
        Data(142) = "430-0936" : Data(143) = "静岡県" & vbTab & "浜松市中区" & vbTab & "大工町"
        Data(144) = "430-0937" : Data(145) = "静岡県" & vbTab & "浜松市中区" & vbTab & "利町"
        Data(146) = "430-0938" : Data(147) = "静岡県" & vbTab & "浜松市中区" & vbTab & "紺屋町"
        Data(148) = "430-0939" : Data(149) = "静岡県" & vbTab & "浜松市中区" & vbTab & "連尺町"
        Data(150) = "430-0941" : Data(151) = "静岡県" & vbTab & "浜松市中区" & vbTab & "山下町"
        Data(152) = "430-0942" : Data(153) = "静岡県" & vbTab & "浜松市中区" & vbTab & "元浜町"
        Data(154) = "430-0943" : Data(155) = "静岡県" & vbTab & "浜松市中区" & vbTab & "北田町"
        Data(156) = "430-0944" : Data(157) = "静岡県" & vbTab & "浜松市中区" & vbTab & "田町"
        Data(158) = "430-0945" : Data(159) = "静岡県" & vbTab & "浜松市中区" & vbTab & "池町"
        Data(160) = "430-0946" : Data(161) = "静岡県" & vbTab & "浜松市中区" & vbTab & "元城町"
        Data(162) = "430-0947" : Data(163) = "静岡県" & vbTab & "浜松市中区" & vbTab & "松城町"
        Data(164) = "430-0948" : Data(165) = "静岡県" & vbTab & "浜松市中区" & vbTab & "元目町"
        Data(166) = "430-0949" : Data(167) = "静岡県" & vbTab & "浜松市中区" & vbTab & "尾張町"
        ' Codes 430-7701 to 430-7745 cover the floors of one building. The last two digits of the
        ' code are the floor number, written in the address with full-width digits after a
        ' full-width space, so 430-7710 maps to the "１０階" floor. In each of these strings the town
        ' 板屋町 is followed directly by the building name, with no tab between them. The tab split
        ' therefore still gives three fields.
        Data(168) = "430-7701" : Data(169) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１階"
        Data(170) = "430-7702" : Data(171) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２階"
        Data(172) = "430-7703" : Data(173) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３階"
        Data(174) = "430-7704" : Data(175) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　４階"
        Data(176) = "430-7705" : Data(177) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　５階"
        Data(178) = "430-7706" : Data(179) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　６階"
        Data(180) = "430-7707" : Data(181) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　７階"
        Data(182) = "430-7708" : Data(183) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　８階"
        Data(184) = "430-7709" : Data(185) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　９階"
        Data(186) = "430-7710" : Data(187) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１０階"
        Data(188) = "430-7711" : Data(189) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１１階"
        Data(190) = "430-7712" : Data(191) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１２階"
        Data(192) = "430-7713" : Data(193) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１３階"
        Data(194) = "430-7714" : Data(195) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１４階"
        Data(196) = "430-7715" : Data(197) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１５階"
        Data(198) = "430-7716" : Data(199) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１６階"
        Data(200) = "430-7717" : Data(201) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１７階"
        Data(202) = "430-7718" : Data(203) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１８階"
        Data(204) = "430-7719" : Data(205) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　１９階"
        Data(206) = "430-7720" : Data(207) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２０階"
        Data(208) = "430-7721" : Data(209) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２１階"
        Data(210) = "430-7722" : Data(211) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２２階"
        Data(212) = "430-7723" : Data(213) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２３階"
        Data(214) = "430-7724" : Data(215) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２４階"
        Data(216) = "430-7725" : Data(217) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２５階"
        Data(218) = "430-7726" : Data(219) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２６階"
        Data(220) = "430-7727" : Data(221) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２７階"
        Data(222) = "430-7728" : Data(223) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２８階"
        Data(224) = "430-7729" : Data(225) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　２９階"
        Data(226) = "430-7730" : Data(227) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３０階"
        Data(228) = "430-7731" : Data(229) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３１階"
        Data(230) = "430-7732" : Data(231) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３２階"
        Data(232) = "430-7733" : Data(233) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３３階"
        Data(234) = "430-7734" : Data(235) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３４階"
        Data(236) = "430-7735" : Data(237) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３５階"
        Data(238) = "430-7736" : Data(239) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３６階"
        Data(240) = "430-7737" : Data(241) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３７階"
        Data(242) = "430-7738" : Data(243) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３８階"
        Data(244) = "430-7739" : Data(245) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　３９階"
        Data(246) = "430-7740" : Data(247) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　４０階"
        Data(248) = "430-7741" : Data(249) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　４１階"
        Data(250) = "430-7742" : Data(251) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　４２階"
        Data(252) = "430-7743" : Data(253) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　４３階"
        Data(254) = "430-7744" : Data(255) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　４４階"
        Data(256) = "430-7745" : Data(257) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー　４５階"
        ' 430-7790 names the building itself with no floor suffix, breaking the consecutive floor
        ' numbering. It is the last pair and fills Data(259), the final slot, so the array bound
        ' above is used exactly.
        Data(258) = "430-7790" : Data(259) = "静岡県" & vbTab & "浜松市中区" & vbTab & "板屋町浜松アクトタワー"

        ' Me.yubinSub receives the whole array plus iCode. This function only supplies the data;
        ' how an entry is chosen from the pairs, and what is returned when none matches, is
        ' decided there.
        Ret = Me.yubinSub(iCode, Data)
        Return Ret
    End Function

End Class
