' Holds fixed postal-code tables for codes beginning 523, 524 and 525, one table per function.
' Each function fills a local string array and passes it, together with the caller's code, to
' yubinSub, then returns that result unchanged. Every table stores alternating pairs: an even
' index holds a code in NNN-NNNN form, and the next odd index holds the address as prefecture,
' city and town joined by tabs. The arrays are declared inside each function, so they are rebuilt
' on every call, and the three functions share no state. Adding or removing a pair means changing
' the assignment lines and the array bound together.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Handles the 523 table, where every pair names the same prefecture and city. iCode is passed
    ''' on to yubinSub exactly as received; nothing here trims it or checks its format. All 280
    ''' strings are allocated and assigned on each call before the hand-off, so the cost of a call
    ''' is the same whatever code is asked for.
    ''' </summary>
    Private Function yubinListProc523(ByVal iCode As String) As String
        ' The bound 279 gives 280 slots, which is exactly 140 code/address pairs, with the last
        ' pair at ss(278) and ss(279). The size is fixed by this line, so a new pair needs the
        ' bound raised by 2. Otherwise the extra assignment throws IndexOutOfRangeException. A
        ' bound left too high leaves the trailing slots as Nothing, and those are passed to
        ' yubinSub too.
        Dim ss(279) As String
        ' The -0000 pair holds only prefecture and city and ends in a tab, so its town field is
        ' empty. Splitting ss(1) on vbTab gives three parts, and the last one is blank. Every
        ' other address in this table fills all three fields.
        ss(0) = "523-0000" : ss(1) = "滋賀県" & vbTab & "近江八幡市" & vbTab
        ss(2) = "523-0001" : ss(3) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "金剛寺町"
        ss(4) = "523-0002" : ss(5) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "野田町"
        ss(6) = "523-0003" : ss(7) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "御所内町"
        ss(8) = "523-0004" : ss(9) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西生来町"
        ss(10) = "523-0005" : ss(11) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "末広町"
        ss(12) = "523-0011" : ss(13) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "友定町"
        ss(14) = "523-0012" : ss(15) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "武佐町"
        ss(16) = "523-0013" : ss(17) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "長光寺町"
        ss(18) = "523-0014" : ss(19) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西宿町"
        ss(20) = "523-0015" : ss(21) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "上田町"
        ss(22) = "523-0016" : ss(23) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "千僧供町"
        ss(24) = "523-0021" : ss(25) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "長福寺町"
        ss(26) = "523-0022" : ss(27) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "馬淵町"
        ss(28) = "523-0023" : ss(29) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "倉橋部町"
        ss(30) = "523-0024" : ss(31) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "浄土寺町"
        ss(32) = "523-0025" : ss(33) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "新巻町"
        ss(34) = "523-0026" : ss(35) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "上畑町"
        ss(36) = "523-0027" : ss(37) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "東川町"
        ss(38) = "523-0031" : ss(39) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "堀上町"
        ss(40) = "523-0032" : ss(41) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "白鳥町"
        ss(42) = "523-0033" : ss(43) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "日吉野町"
        ss(44) = "523-0034" : ss(45) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "若宮町"
        ss(46) = "523-0035" : ss(47) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "東横関町"
        ss(48) = "523-0036" : ss(49) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "竹町"
        ss(50) = "523-0037" : ss(51) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "東町"
        ss(52) = "523-0041" : ss(53) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "中小森町"
        ss(54) = "523-0042" : ss(55) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "大森町"
        ss(56) = "523-0043" : ss(57) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "池田本町"
        ss(58) = "523-0044" : ss(59) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "篠原町"
        ss(60) = "523-0045" : ss(61) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "安養寺町"
        ss(62) = "523-0046" : ss(63) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "上野町"
        ss(64) = "523-0047" : ss(65) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "川原町"
        ss(66) = "523-0048" : ss(67) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "緑町"
        ss(68) = "523-0051" : ss(69) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "八木町"
        ss(70) = "523-0052" : ss(71) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "赤尾町"
        ss(72) = "523-0053" : ss(73) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "益田町"
        ss(74) = "523-0054" : ss(75) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "森尻町"
        ss(76) = "523-0055" : ss(77) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "柳町"
        ss(78) = "523-0056" : ss(79) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "古川町"
        ss(80) = "523-0057" : ss(81) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "田中江町"
        ss(82) = "523-0058" : ss(83) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "加茂町"
        ss(84) = "523-0061" : ss(85) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "江頭町"
        ss(86) = "523-0062" : ss(87) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "丸の内町"
        ss(88) = "523-0063" : ss(89) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "十王町"
        ss(90) = "523-0064" : ss(91) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "小田町"
        ss(92) = "523-0071" : ss(93) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "大房町"
        ss(94) = "523-0072" : ss(95) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "牧町"
        ss(96) = "523-0073" : ss(97) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "元水茎町"
        ss(98) = "523-0074" : ss(99) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "水茎町"
        ss(100) = "523-0075" : ss(101) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "野村町"
        ss(102) = "523-0076" : ss(103) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "佐波江町"
        ss(104) = "523-0081" : ss(105) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "新栄町"
        ss(106) = "523-0082" : ss(107) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "土田町"
        ss(108) = "523-0083" : ss(109) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "小船木町"
        ss(110) = "523-0084" : ss(111) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "船木町"
        ss(112) = "523-0085" : ss(113) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "南津田町"
        ss(114) = "523-0086" : ss(115) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "津田町"
        ss(116) = "523-0087" : ss(117) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "北津田町"
        ' The codes jump from 523-0087 straight to 523-0801, with no pairs between, and ascending
        ' code order is kept throughout. A pair's position is its index divided by two: ss(118) is
        ' pair 59, and its address sits at ss(119).
        ss(118) = "523-0801" : ss(119) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "沖島町"
        ss(120) = "523-0802" : ss(121) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "大中町"
        ss(122) = "523-0803" : ss(123) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "白王町"
        ss(124) = "523-0804" : ss(125) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "島町"
        ss(126) = "523-0805" : ss(127) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "円山町"
        ss(128) = "523-0806" : ss(129) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "北之庄町"
        ss(130) = "523-0807" : ss(131) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "中之庄町"
        ss(132) = "523-0808" : ss(133) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "長命寺町"
        ss(134) = "523-0811" : ss(135) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "長田町"
        ss(136) = "523-0812" : ss(137) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "杉森町"
        ss(138) = "523-0813" : ss(139) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西本郷町"
        ss(140) = "523-0814" : ss(141) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "南本郷町"
        ss(142) = "523-0815" : ss(143) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "若葉町"
        ss(144) = "523-0816" : ss(145) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西庄町"
        ss(146) = "523-0817" : ss(147) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "浅小井町"
        ss(148) = "523-0818" : ss(149) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西本郷町東"
        ss(150) = "523-0819" : ss(151) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西本郷町西"
        ss(152) = "523-0821" : ss(153) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "多賀町"
        ss(154) = "523-0822" : ss(155) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "船町"
        ss(156) = "523-0823" : ss(157) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "生須町"
        ss(158) = "523-0824" : ss(159) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "大工町"
        ss(160) = "523-0825" : ss(161) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "新左衛門町"
        ss(162) = "523-0826" : ss(163) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "薬師町"
        ss(164) = "523-0827" : ss(165) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "鉄炮町"
        ss(166) = "523-0828" : ss(167) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "宮内町"
        ss(168) = "523-0831" : ss(169) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "玉屋町"
        ss(170) = "523-0832" : ss(171) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "江南町"
        ss(172) = "523-0833" : ss(173) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "鍜治屋町"
        ss(174) = "523-0834" : ss(175) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "東畳屋町"
        ss(176) = "523-0835" : ss(177) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西畳屋町"
        ss(178) = "523-0836" : ss(179) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "間之町"
        ss(180) = "523-0837" : ss(181) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "大杉町"
        ' 慈恩寺町元, 中 and 上 take three consecutive codes, 0841 to 0843, as separate pairs. The same
        ' three-way split repeats below for several other towns. Each variant therefore has its
        ' own code rather than sharing one.
        ss(182) = "523-0841" : ss(183) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "慈恩寺町元"
        ss(184) = "523-0842" : ss(185) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "慈恩寺町中"
        ss(186) = "523-0843" : ss(187) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "慈恩寺町上"
        ss(188) = "523-0844" : ss(189) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "博労町元"
        ss(190) = "523-0845" : ss(191) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "博労町中"
        ss(192) = "523-0846" : ss(193) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "博労町上"
        ss(194) = "523-0847" : ss(195) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "永原町元"
        ss(196) = "523-0848" : ss(197) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "永原町中"
        ss(198) = "523-0849" : ss(199) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "永原町上"
        ss(200) = "523-0851" : ss(201) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "市井町"
        ss(202) = "523-0852" : ss(203) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "鍵之手町"
        ss(204) = "523-0853" : ss(205) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "縄手町元"
        ss(206) = "523-0854" : ss(207) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "縄手町中"
        ss(208) = "523-0855" : ss(209) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "縄手町末"
        ss(210) = "523-0856" : ss(211) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "音羽町"
        ss(212) = "523-0857" : ss(213) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "八幡町"
        ss(214) = "523-0861" : ss(215) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "仲屋町元"
        ss(216) = "523-0862" : ss(217) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "仲屋町中"
        ss(218) = "523-0863" : ss(219) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "仲屋町上"
        ss(220) = "523-0864" : ss(221) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "為心町元"
        ss(222) = "523-0865" : ss(223) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "為心町中"
        ss(224) = "523-0866" : ss(225) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "為心町上"
        ss(226) = "523-0867" : ss(227) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "魚屋町元"
        ss(228) = "523-0868" : ss(229) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "魚屋町中"
        ss(230) = "523-0869" : ss(231) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "魚屋町上"
        ss(232) = "523-0871" : ss(233) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "新町"
        ss(234) = "523-0872" : ss(235) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "玉木町"
        ss(236) = "523-0873" : ss(237) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "正神町"
        ss(238) = "523-0874" : ss(239) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "小幡町中"
        ss(240) = "523-0875" : ss(241) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "小幡町上"
        ss(242) = "523-0876" : ss(243) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "本町"
        ss(244) = "523-0877" : ss(245) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "池田町"
        ss(246) = "523-0881" : ss(247) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "佐久間町"
        ss(248) = "523-0882" : ss(249) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "元玉屋町"
        ss(250) = "523-0883" : ss(251) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "北元町"
        ss(252) = "523-0884" : ss(253) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "北末町"
        ss(254) = "523-0885" : ss(255) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "板屋町"
        ss(256) = "523-0886" : ss(257) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西末町"
        ss(258) = "523-0887" : ss(259) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "西元町"
        ss(260) = "523-0888" : ss(261) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "孫平治町"
        ss(262) = "523-0889" : ss(263) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "日杉町"
        ss(264) = "523-0891" : ss(265) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "鷹飼町"
        ss(266) = "523-0892" : ss(267) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "出町"
        ss(268) = "523-0893" : ss(269) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "桜宮町"
        ss(270) = "523-0894" : ss(271) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "中村町"
        ss(272) = "523-0895" : ss(273) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "宇津呂町"
        ss(274) = "523-0896" : ss(275) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "鷹飼町北"
        ss(276) = "523-0897" : ss(277) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "鷹飼町東"
        ss(278) = "523-0898" : ss(279) = "滋賀県" & vbTab & "近江八幡市" & vbTab & "鷹飼町南"
        ' The filled array and the untouched iCode go to yubinSub, and its string becomes this
        ' function's result. Nothing in this function builds or alters the returned value.
        Return yubinSub(iCode, ss)
    End Function


    ''' <summary>
    ''' Same scheme for codes starting 524, with 53 pairs. Unlike the 523 table, several codes
    ''' appear twice, and a short range belongs to a different city. So neither the code alone nor
    ''' the 524 prefix points to a single address.
    ''' </summary>
    Private Function yubinListProc524(ByVal iCode As String) As String
        ' Bound 105 gives 106 slots, which is 53 pairs ending at ss(104) and ss(105). When
        ' editing, keep the bound equal to twice the pair count minus one.
        Dim ss(105) As String
        ' As in the other tables, the -0000 pair ends with a tab and an empty town field.
        ss(0) = "524-0000" : ss(1) = "滋賀県" & vbTab & "守山市" & vbTab
        ss(2) = "524-0001" : ss(3) = "滋賀県" & vbTab & "守山市" & vbTab & "川田町"
        ss(4) = "524-0002" : ss(5) = "滋賀県" & vbTab & "守山市" & vbTab & "小島町"
        ss(6) = "524-0003" : ss(7) = "滋賀県" & vbTab & "守山市" & vbTab & "中町"
        ss(8) = "524-0004" : ss(9) = "滋賀県" & vbTab & "守山市" & vbTab & "笠原町"
        ss(10) = "524-0011" : ss(11) = "滋賀県" & vbTab & "守山市" & vbTab & "今市町"
        ss(12) = "524-0012" : ss(13) = "滋賀県" & vbTab & "守山市" & vbTab & "播磨田町"
        ' 524-0013 is stored twice in adjacent pairs, first with 下之郷 and then with 下之郷町. The same
        ' doubling occurs for 0021, 0022, 0041 and 0046. Both pairs reach yubinSub in this order,
        ' so editing or removing either one changes the data yubinSub receives for that code.
        ss(14) = "524-0013" : ss(15) = "滋賀県" & vbTab & "守山市" & vbTab & "下之郷"
        ss(16) = "524-0013" : ss(17) = "滋賀県" & vbTab & "守山市" & vbTab & "下之郷町"
        ss(18) = "524-0014" : ss(19) = "滋賀県" & vbTab & "守山市" & vbTab & "石田町"
        ss(20) = "524-0015" : ss(21) = "滋賀県" & vbTab & "守山市" & vbTab & "矢島町"
        ss(22) = "524-0016" : ss(23) = "滋賀県" & vbTab & "守山市" & vbTab & "荒見町"
        ss(24) = "524-0021" : ss(25) = "滋賀県" & vbTab & "守山市" & vbTab & "吉身"
        ss(26) = "524-0021" : ss(27) = "滋賀県" & vbTab & "守山市" & vbTab & "吉身町"
        ss(28) = "524-0022" : ss(29) = "滋賀県" & vbTab & "守山市" & vbTab & "守山"
        ss(30) = "524-0022" : ss(31) = "滋賀県" & vbTab & "守山市" & vbTab & "守山町"
        ss(32) = "524-0031" : ss(33) = "滋賀県" & vbTab & "守山市" & vbTab & "立入町"
        ss(34) = "524-0032" : ss(35) = "滋賀県" & vbTab & "守山市" & vbTab & "岡町"
        ss(36) = "524-0033" : ss(37) = "滋賀県" & vbTab & "守山市" & vbTab & "浮気町"
        ss(38) = "524-0034" : ss(39) = "滋賀県" & vbTab & "守山市" & vbTab & "千代町"
        ss(40) = "524-0035" : ss(41) = "滋賀県" & vbTab & "守山市" & vbTab & "阿村町"
        ss(42) = "524-0036" : ss(43) = "滋賀県" & vbTab & "守山市" & vbTab & "伊勢町"
        ss(44) = "524-0037" : ss(45) = "滋賀県" & vbTab & "守山市" & vbTab & "梅田町"
        ss(46) = "524-0041" : ss(47) = "滋賀県" & vbTab & "守山市" & vbTab & "勝部"
        ss(48) = "524-0041" : ss(49) = "滋賀県" & vbTab & "守山市" & vbTab & "勝部町"
        ss(50) = "524-0042" : ss(51) = "滋賀県" & vbTab & "守山市" & vbTab & "焔魔堂町"
        ss(52) = "524-0043" : ss(53) = "滋賀県" & vbTab & "守山市" & vbTab & "二町町"
        ss(54) = "524-0044" : ss(55) = "滋賀県" & vbTab & "守山市" & vbTab & "古高町"
        ss(56) = "524-0045" : ss(57) = "滋賀県" & vbTab & "守山市" & vbTab & "金森町"
        ss(58) = "524-0046" : ss(59) = "滋賀県" & vbTab & "守山市" & vbTab & "今宿"
        ss(60) = "524-0046" : ss(61) = "滋賀県" & vbTab & "守山市" & vbTab & "今宿町"
        ss(62) = "524-0051" : ss(63) = "滋賀県" & vbTab & "守山市" & vbTab & "三宅町"
        ss(64) = "524-0052" : ss(65) = "滋賀県" & vbTab & "守山市" & vbTab & "大門町"
        ss(66) = "524-0053" : ss(67) = "滋賀県" & vbTab & "守山市" & vbTab & "横江町"
        ss(68) = "524-0054" : ss(69) = "滋賀県" & vbTab & "守山市" & vbTab & "大林町"
        ss(70) = "524-0055" : ss(71) = "滋賀県" & vbTab & "守山市" & vbTab & "十二里町"
        ss(72) = "524-0061" : ss(73) = "滋賀県" & vbTab & "守山市" & vbTab & "赤野井町"
        ss(74) = "524-0062" : ss(75) = "滋賀県" & vbTab & "守山市" & vbTab & "杉江町"
        ss(76) = "524-0063" : ss(77) = "滋賀県" & vbTab & "守山市" & vbTab & "欲賀町"
        ss(78) = "524-0064" : ss(79) = "滋賀県" & vbTab & "守山市" & vbTab & "森川原町"
        ss(80) = "524-0065" : ss(81) = "滋賀県" & vbTab & "守山市" & vbTab & "山賀町"
        ss(82) = "524-0101" : ss(83) = "滋賀県" & vbTab & "守山市" & vbTab & "今浜町"
        ss(84) = "524-0102" : ss(85) = "滋賀県" & vbTab & "守山市" & vbTab & "水保町"
        ss(86) = "524-0103" : ss(87) = "滋賀県" & vbTab & "守山市" & vbTab & "洲本町"
        ss(88) = "524-0104" : ss(89) = "滋賀県" & vbTab & "守山市" & vbTab & "木浜町"
        ' Codes 524-0201 to 524-0203 have 野洲市 in the city field, while every other pair in this
        ' table has 守山市. The city must therefore be read from the address string, never assumed
        ' from the prefix. Ascending order is kept, so these pairs sit between 0104 and 0211.
        ss(90) = "524-0201" : ss(91) = "滋賀県" & vbTab & "野洲市" & vbTab & "吉川"
        ss(92) = "524-0202" : ss(93) = "滋賀県" & vbTab & "野洲市" & vbTab & "菖蒲"
        ss(94) = "524-0203" : ss(95) = "滋賀県" & vbTab & "野洲市" & vbTab & "喜合"
        ss(96) = "524-0211" : ss(97) = "滋賀県" & vbTab & "守山市" & vbTab & "小浜町"
        ss(98) = "524-0212" : ss(99) = "滋賀県" & vbTab & "守山市" & vbTab & "服部町"
        ss(100) = "524-0213" : ss(101) = "滋賀県" & vbTab & "守山市" & vbTab & "新庄町"
        ss(102) = "524-0214" : ss(103) = "滋賀県" & vbTab & "守山市" & vbTab & "立田町"
        ss(104) = "524-0215" : ss(105) = "滋賀県" & vbTab & "守山市" & vbTab & "幸津川町"
        ' Returns whatever yubinSub yields for iCode over these 53 pairs, with no further
        ' processing here.
        Return yubinSub(iCode, ss)
    End Function


    ''' <summary>
    ''' Handles codes starting 525: 56 pairs, all in 草津市, each code appearing once. As in the other
    ''' two functions, the array is rebuilt on every call and handed to yubinSub with the caller's
    ''' code.
    ''' </summary>
    Private Function yubinListProc525(ByVal iCode As String) As String
        ' Bound 111 gives 112 slots for the 56 pairs, so the last pair is ss(110) and ss(111). A
        ' pair added without raising the bound by 2 throws IndexOutOfRangeException when it is
        ' assigned.
        Dim ss(111) As String
        ' The -0000 pair again carries an empty town field after its trailing tab, while every
        ' later pair names a town.
        ss(0) = "525-0000" : ss(1) = "滋賀県" & vbTab & "草津市" & vbTab
        ss(2) = "525-0001" : ss(3) = "滋賀県" & vbTab & "草津市" & vbTab & "下物町"
        ss(4) = "525-0002" : ss(5) = "滋賀県" & vbTab & "草津市" & vbTab & "芦浦町"
        ss(6) = "525-0003" : ss(7) = "滋賀県" & vbTab & "草津市" & vbTab & "長束町"
        ss(8) = "525-0004" : ss(9) = "滋賀県" & vbTab & "草津市" & vbTab & "上寺町"
        ss(10) = "525-0005" : ss(11) = "滋賀県" & vbTab & "草津市" & vbTab & "志那町"
        ss(12) = "525-0006" : ss(13) = "滋賀県" & vbTab & "草津市" & vbTab & "志那中町"
        ss(14) = "525-0007" : ss(15) = "滋賀県" & vbTab & "草津市" & vbTab & "下寺町"
        ss(16) = "525-0011" : ss(17) = "滋賀県" & vbTab & "草津市" & vbTab & "片岡町"
        ss(18) = "525-0012" : ss(19) = "滋賀県" & vbTab & "草津市" & vbTab & "穴村町"
        ss(20) = "525-0013" : ss(21) = "滋賀県" & vbTab & "草津市" & vbTab & "新堂町"
        ss(22) = "525-0014" : ss(23) = "滋賀県" & vbTab & "草津市" & vbTab & "駒井沢町"
        ss(24) = "525-0015" : ss(25) = "滋賀県" & vbTab & "草津市" & vbTab & "集町"
        ss(26) = "525-0016" : ss(27) = "滋賀県" & vbTab & "草津市" & vbTab & "北大萱町"
        ' In this table, a name with the 町 suffix and the same name without it get distinct codes:
        ' 川原 is 0021 and 川原町 is 0022, and 平井 and 平井町 follow the same pattern. This differs from
        ' the 524 table, where such pairs share one code.
        ss(28) = "525-0021" : ss(29) = "滋賀県" & vbTab & "草津市" & vbTab & "川原"
        ss(30) = "525-0022" : ss(31) = "滋賀県" & vbTab & "草津市" & vbTab & "川原町"
        ss(32) = "525-0023" : ss(33) = "滋賀県" & vbTab & "草津市" & vbTab & "平井"
        ss(34) = "525-0024" : ss(35) = "滋賀県" & vbTab & "草津市" & vbTab & "平井町"
        ss(36) = "525-0025" : ss(37) = "滋賀県" & vbTab & "草津市" & vbTab & "西渋川"
        ss(38) = "525-0026" : ss(39) = "滋賀県" & vbTab & "草津市" & vbTab & "渋川"
        ss(40) = "525-0027" : ss(41) = "滋賀県" & vbTab & "草津市" & vbTab & "野村"
        ss(42) = "525-0028" : ss(43) = "滋賀県" & vbTab & "草津市" & vbTab & "上笠"
        ss(44) = "525-0029" : ss(45) = "滋賀県" & vbTab & "草津市" & vbTab & "下笠町"
        ss(46) = "525-0031" : ss(47) = "滋賀県" & vbTab & "草津市" & vbTab & "若竹町"
        ss(48) = "525-0032" : ss(49) = "滋賀県" & vbTab & "草津市" & vbTab & "大路"
        ss(50) = "525-0033" : ss(51) = "滋賀県" & vbTab & "草津市" & vbTab & "東草津"
        ss(52) = "525-0034" : ss(53) = "滋賀県" & vbTab & "草津市" & vbTab & "草津"
        ss(54) = "525-0035" : ss(55) = "滋賀県" & vbTab & "草津市" & vbTab & "西草津"
        ss(56) = "525-0036" : ss(57) = "滋賀県" & vbTab & "草津市" & vbTab & "草津町"
        ss(58) = "525-0037" : ss(59) = "滋賀県" & vbTab & "草津市" & vbTab & "西大路町"
        ss(60) = "525-0041" : ss(61) = "滋賀県" & vbTab & "草津市" & vbTab & "青地町"
        ss(62) = "525-0042" : ss(63) = "滋賀県" & vbTab & "草津市" & vbTab & "山寺町"
        ss(64) = "525-0043" : ss(65) = "滋賀県" & vbTab & "草津市" & vbTab & "馬場町"
        ss(66) = "525-0044" : ss(67) = "滋賀県" & vbTab & "草津市" & vbTab & "岡本町"
        ss(68) = "525-0045" : ss(69) = "滋賀県" & vbTab & "草津市" & vbTab & "若草"
        ' The sequence skips some codes: ss(68) holds 0045 and ss(70) holds 0047, and 0048 is
        ' followed directly by 0050. No pair exists for 0046 or 0049, so the array never contains
        ' those codes.
        ss(70) = "525-0047" : ss(71) = "滋賀県" & vbTab & "草津市" & vbTab & "追分"
        ss(72) = "525-0048" : ss(73) = "滋賀県" & vbTab & "草津市" & vbTab & "追分南"
        ss(74) = "525-0050" : ss(75) = "滋賀県" & vbTab & "草津市" & vbTab & "南草津"
        ss(76) = "525-0051" : ss(77) = "滋賀県" & vbTab & "草津市" & vbTab & "木川町"
        ss(78) = "525-0052" : ss(79) = "滋賀県" & vbTab & "草津市" & vbTab & "西矢倉"
        ss(80) = "525-0053" : ss(81) = "滋賀県" & vbTab & "草津市" & vbTab & "矢倉"
        ss(82) = "525-0054" : ss(83) = "滋賀県" & vbTab & "草津市" & vbTab & "東矢倉"
        ss(84) = "525-0055" : ss(85) = "滋賀県" & vbTab & "草津市" & vbTab & "野路町"
        ss(86) = "525-0056" : ss(87) = "滋賀県" & vbTab & "草津市" & vbTab & "南笠町"
        ss(88) = "525-0057" : ss(89) = "滋賀県" & vbTab & "草津市" & vbTab & "桜ケ丘"
        ss(90) = "525-0058" : ss(91) = "滋賀県" & vbTab & "草津市" & vbTab & "野路東"
        ss(92) = "525-0059" : ss(93) = "滋賀県" & vbTab & "草津市" & vbTab & "野路"
        ss(94) = "525-0061" : ss(95) = "滋賀県" & vbTab & "草津市" & vbTab & "北山田町"
        ss(96) = "525-0062" : ss(97) = "滋賀県" & vbTab & "草津市" & vbTab & "山田町"
        ss(98) = "525-0063" : ss(99) = "滋賀県" & vbTab & "草津市" & vbTab & "南山田町"
        ss(100) = "525-0064" : ss(101) = "滋賀県" & vbTab & "草津市" & vbTab & "御倉町"
        ss(102) = "525-0065" : ss(103) = "滋賀県" & vbTab & "草津市" & vbTab & "橋岡町"
        ss(104) = "525-0066" : ss(105) = "滋賀県" & vbTab & "草津市" & vbTab & "矢橋町"
        ss(106) = "525-0067" : ss(107) = "滋賀県" & vbTab & "草津市" & vbTab & "新浜町"
        ss(108) = "525-0071" : ss(109) = "滋賀県" & vbTab & "草津市" & vbTab & "南笠東"
        ss(110) = "525-0072" : ss(111) = "滋賀県" & vbTab & "草津市" & vbTab & "笠山"
        ' Same hand-off as the other two functions: the filled array and iCode go to yubinSub, and
        ' its result is returned as is.
        Return yubinSub(iCode, ss)
    End Function


End Class
