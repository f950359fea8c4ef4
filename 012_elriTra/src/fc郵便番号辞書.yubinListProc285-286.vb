' Holds fixed lookup tables that pair seven-digit postal codes with tab-separated prefecture, city
' and town strings. There is one private function per three-digit prefix, and every code in a
' table starts with the prefix in that function's name, 285 or 286. Each function fills a local
' string array: an even index holds a code written as "NNN-NNNN", and the odd index after it holds
' that code's address. It then hands the caller's code and the whole array to yubinSub and returns
' what that call returns. Nothing is cached or shared between calls, so the functions can be
' called in any order and any number of times, and each call rebuilds its table from literals.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Builds the table for codes beginning with 285 and passes iCode to yubinSub exactly as
    ''' received. The value is not checked, trimmed or reformatted here, so whatever form the caller
    ''' supplies is what yubinSub sees.
    ''' </summary>
    Private Function yubinListProc285(iCode As String) As String
        ' The bound 259 gives 260 slots, which is exactly 130 code/address pairs (2 × 130 − 1 =
        ' 259). Adding one pair means raising the bound by two. Writing past the bound throws
        ' IndexOutOfRangeException. A bound left larger than needed leaves the trailing slots as
        ' Nothing in the array passed to yubinSub.
        Dim iArgs(259) As String

        ' The "-0000" entry's address ends with a tab and has no town after it, so its third field
        ' is empty. Splitting "千葉県", tab, "佐倉市", tab on the tab character gives three parts, the
        ' last being "".
        iArgs(0) = "285-0000" : iArgs(1) = "千葉県" & vbTab & "佐倉市" & vbTab
        ' The table is laid out so that the code for pair k sits at index 2k and its address at
        ' index 2k+1. Here k = 1, so "285-0001" is at index 2 and its address is at index 3.
        ' Shifting any single index would misalign every later code with the wrong address.
        iArgs(2) = "285-0001" : iArgs(3) = "千葉県" & vbTab & "佐倉市" & vbTab & "土浮"
        iArgs(4) = "285-0002" : iArgs(5) = "千葉県" & vbTab & "佐倉市" & vbTab & "萩山新田"
        iArgs(6) = "285-0003" : iArgs(7) = "千葉県" & vbTab & "佐倉市" & vbTab & "飯野"
        iArgs(8) = "285-0004" : iArgs(9) = "千葉県" & vbTab & "佐倉市" & vbTab & "岩名"
        iArgs(10) = "285-0005" : iArgs(11) = "千葉県" & vbTab & "佐倉市" & vbTab & "宮前"
        iArgs(12) = "285-0006" : iArgs(13) = "千葉県" & vbTab & "佐倉市" & vbTab & "下根"
        ' 下根 at 285-0006 and 下根町 at 285-0007 are separate entries with different codes. Town
        ' strings that differ only by a trailing 町 are distinct values in this table, and the same
        ' holds for 飯野/飯野町 and 岩富/岩富町.
        iArgs(14) = "285-0007" : iArgs(15) = "千葉県" & vbTab & "佐倉市" & vbTab & "下根町"
        iArgs(16) = "285-0008" : iArgs(17) = "千葉県" & vbTab & "佐倉市" & vbTab & "鹿島干拓"
        iArgs(18) = "285-0009" : iArgs(19) = "千葉県" & vbTab & "佐倉市" & vbTab & "飯野町"
        ' The numbering skips from 285-0009 to 285-0011, so no pair in this array carries
        ' 285-0010. A code missing from the table is simply absent from the array, and what comes
        ' back for it is decided by yubinSub.
        iArgs(20) = "285-0011" : iArgs(21) = "千葉県" & vbTab & "佐倉市" & vbTab & "山崎"
        ' 田町 here and 田町 under 286-0024 in the next table show that the same town text can appear
        ' under different codes and cities. The same happens with 本町, 並木町 and 馬橋, so the town
        ' field alone does not identify a code.
        iArgs(22) = "285-0012" : iArgs(23) = "千葉県" & vbTab & "佐倉市" & vbTab & "田町"
        iArgs(24) = "285-0013" : iArgs(25) = "千葉県" & vbTab & "佐倉市" & vbTab & "海隣寺町"
        iArgs(26) = "285-0014" : iArgs(27) = "千葉県" & vbTab & "佐倉市" & vbTab & "栄町"
        iArgs(28) = "285-0015" : iArgs(29) = "千葉県" & vbTab & "佐倉市" & vbTab & "並木町"
        iArgs(30) = "285-0016" : iArgs(31) = "千葉県" & vbTab & "佐倉市" & vbTab & "宮小路町"
        iArgs(32) = "285-0017" : iArgs(33) = "千葉県" & vbTab & "佐倉市" & vbTab & "城内町"
        iArgs(34) = "285-0021" : iArgs(35) = "千葉県" & vbTab & "佐倉市" & vbTab & "最上町"
        iArgs(36) = "285-0022" : iArgs(37) = "千葉県" & vbTab & "佐倉市" & vbTab & "中尾余町"
        iArgs(38) = "285-0023" : iArgs(39) = "千葉県" & vbTab & "佐倉市" & vbTab & "新町"
        iArgs(40) = "285-0024" : iArgs(41) = "千葉県" & vbTab & "佐倉市" & vbTab & "裏新町"
        iArgs(42) = "285-0025" : iArgs(43) = "千葉県" & vbTab & "佐倉市" & vbTab & "鏑木町"
        iArgs(44) = "285-0026" : iArgs(45) = "千葉県" & vbTab & "佐倉市" & vbTab & "鏑木仲田町"
        iArgs(46) = "285-0031" : iArgs(47) = "千葉県" & vbTab & "佐倉市" & vbTab & "飯田台"
        iArgs(48) = "285-0032" : iArgs(49) = "千葉県" & vbTab & "佐倉市" & vbTab & "飯田"
        iArgs(50) = "285-0033" : iArgs(51) = "千葉県" & vbTab & "佐倉市" & vbTab & "鍋山町"
        iArgs(52) = "285-0034" : iArgs(53) = "千葉県" & vbTab & "佐倉市" & vbTab & "千成"
        iArgs(54) = "285-0035" : iArgs(55) = "千葉県" & vbTab & "佐倉市" & vbTab & "樹木町"
        iArgs(56) = "285-0036" : iArgs(57) = "千葉県" & vbTab & "佐倉市" & vbTab & "藤沢町"
        iArgs(58) = "285-0037" : iArgs(59) = "千葉県" & vbTab & "佐倉市" & vbTab & "本町"
        iArgs(60) = "285-0038" : iArgs(61) = "千葉県" & vbTab & "佐倉市" & vbTab & "弥勒町"
        iArgs(62) = "285-0039" : iArgs(63) = "千葉県" & vbTab & "佐倉市" & vbTab & "野狐台町"
        iArgs(64) = "285-0041" : iArgs(65) = "千葉県" & vbTab & "佐倉市" & vbTab & "大佐倉"
        iArgs(66) = "285-0042" : iArgs(67) = "千葉県" & vbTab & "佐倉市" & vbTab & "将門町"
        iArgs(68) = "285-0043" : iArgs(69) = "千葉県" & vbTab & "佐倉市" & vbTab & "大蛇町"
        iArgs(70) = "285-0044" : iArgs(71) = "千葉県" & vbTab & "佐倉市" & vbTab & "上代"
        iArgs(72) = "285-0045" : iArgs(73) = "千葉県" & vbTab & "佐倉市" & vbTab & "白銀"
        iArgs(74) = "285-0046" : iArgs(75) = "千葉県" & vbTab & "佐倉市" & vbTab & "高岡"
        iArgs(76) = "285-0051" : iArgs(77) = "千葉県" & vbTab & "佐倉市" & vbTab & "長熊"
        iArgs(78) = "285-0052" : iArgs(79) = "千葉県" & vbTab & "佐倉市" & vbTab & "八木"
        iArgs(80) = "285-0053" : iArgs(81) = "千葉県" & vbTab & "佐倉市" & vbTab & "下勝田"
        iArgs(82) = "285-0054" : iArgs(83) = "千葉県" & vbTab & "佐倉市" & vbTab & "上勝田"
        iArgs(84) = "285-0055" : iArgs(85) = "千葉県" & vbTab & "佐倉市" & vbTab & "瓜坪新田"
        iArgs(86) = "285-0056" : iArgs(87) = "千葉県" & vbTab & "佐倉市" & vbTab & "坪山新田"
        iArgs(88) = "285-0057" : iArgs(89) = "千葉県" & vbTab & "佐倉市" & vbTab & "米戸"
        iArgs(90) = "285-0061" : iArgs(91) = "千葉県" & vbTab & "佐倉市" & vbTab & "高崎"
        iArgs(92) = "285-0062" : iArgs(93) = "千葉県" & vbTab & "佐倉市" & vbTab & "寒風"
        iArgs(94) = "285-0063" : iArgs(95) = "千葉県" & vbTab & "佐倉市" & vbTab & "宮本"
        iArgs(96) = "285-0064" : iArgs(97) = "千葉県" & vbTab & "佐倉市" & vbTab & "天辺"
        iArgs(98) = "285-0065" : iArgs(99) = "千葉県" & vbTab & "佐倉市" & vbTab & "直弥"
        iArgs(100) = "285-0066" : iArgs(101) = "千葉県" & vbTab & "佐倉市" & vbTab & "上別所"
        iArgs(102) = "285-0071" : iArgs(103) = "千葉県" & vbTab & "佐倉市" & vbTab & "岩富"
        iArgs(104) = "285-0072" : iArgs(105) = "千葉県" & vbTab & "佐倉市" & vbTab & "岩富町"
        iArgs(106) = "285-0073" : iArgs(107) = "千葉県" & vbTab & "佐倉市" & vbTab & "七曲"
        iArgs(108) = "285-0074" : iArgs(109) = "千葉県" & vbTab & "佐倉市" & vbTab & "西御門"
        iArgs(110) = "285-0075" : iArgs(111) = "千葉県" & vbTab & "佐倉市" & vbTab & "宮内"
        iArgs(112) = "285-0076" : iArgs(113) = "千葉県" & vbTab & "佐倉市" & vbTab & "飯塚"
        iArgs(114) = "285-0077" : iArgs(115) = "千葉県" & vbTab & "佐倉市" & vbTab & "内田"
        iArgs(116) = "285-0078" : iArgs(117) = "千葉県" & vbTab & "佐倉市" & vbTab & "坂戸"
        ' Codes jump from 285-0078 to 285-0801 because the table lists only codes that have an
        ' address, not a dense range. As a result, an entry's index cannot be computed from its
        ' code: "285-0801" sits at index 118, not at any multiple of 801.
        iArgs(118) = "285-0801" : iArgs(119) = "千葉県" & vbTab & "佐倉市" & vbTab & "木野子"
        iArgs(120) = "285-0802" : iArgs(121) = "千葉県" & vbTab & "佐倉市" & vbTab & "大作"
        iArgs(122) = "285-0803" : iArgs(123) = "千葉県" & vbTab & "佐倉市" & vbTab & "神門"
        iArgs(124) = "285-0804" : iArgs(125) = "千葉県" & vbTab & "佐倉市" & vbTab & "馬渡"
        iArgs(126) = "285-0805" : iArgs(127) = "千葉県" & vbTab & "佐倉市" & vbTab & "小篠塚"
        iArgs(128) = "285-0806" : iArgs(129) = "千葉県" & vbTab & "佐倉市" & vbTab & "大篠塚"
        iArgs(130) = "285-0807" : iArgs(131) = "千葉県" & vbTab & "佐倉市" & vbTab & "山王"
        iArgs(132) = "285-0808" : iArgs(133) = "千葉県" & vbTab & "佐倉市" & vbTab & "太田"
        iArgs(134) = "285-0811" : iArgs(135) = "千葉県" & vbTab & "佐倉市" & vbTab & "表町"
        iArgs(136) = "285-0812" : iArgs(137) = "千葉県" & vbTab & "佐倉市" & vbTab & "六崎"
        iArgs(138) = "285-0813" : iArgs(139) = "千葉県" & vbTab & "佐倉市" & vbTab & "石川"
        iArgs(140) = "285-0814" : iArgs(141) = "千葉県" & vbTab & "佐倉市" & vbTab & "春路"
        iArgs(142) = "285-0815" : iArgs(143) = "千葉県" & vbTab & "佐倉市" & vbTab & "城"
        iArgs(144) = "285-0816" : iArgs(145) = "千葉県" & vbTab & "佐倉市" & vbTab & "藤治台"
        iArgs(146) = "285-0817" : iArgs(147) = "千葉県" & vbTab & "佐倉市" & vbTab & "大崎台"
        iArgs(148) = "285-0818" : iArgs(149) = "千葉県" & vbTab & "佐倉市" & vbTab & "寺崎"
        iArgs(150) = "285-0821" : iArgs(151) = "千葉県" & vbTab & "佐倉市" & vbTab & "角来"
        iArgs(152) = "285-0822" : iArgs(153) = "千葉県" & vbTab & "佐倉市" & vbTab & "印南"
        iArgs(154) = "285-0823" : iArgs(155) = "千葉県" & vbTab & "佐倉市" & vbTab & "江原新田"
        iArgs(156) = "285-0824" : iArgs(157) = "千葉県" & vbTab & "佐倉市" & vbTab & "江原"
        iArgs(158) = "285-0825" : iArgs(159) = "千葉県" & vbTab & "佐倉市" & vbTab & "江原台"
        iArgs(160) = "285-0831" : iArgs(161) = "千葉県" & vbTab & "佐倉市" & vbTab & "染井野"
        iArgs(162) = "285-0832" : iArgs(163) = "千葉県" & vbTab & "佐倉市" & vbTab & "飯重"
        iArgs(164) = "285-0833" : iArgs(165) = "千葉県" & vbTab & "佐倉市" & vbTab & "羽鳥"
        iArgs(166) = "285-0834" : iArgs(167) = "千葉県" & vbTab & "佐倉市" & vbTab & "吉見"
        iArgs(168) = "285-0835" : iArgs(169) = "千葉県" & vbTab & "佐倉市" & vbTab & "畔田"
        iArgs(170) = "285-0836" : iArgs(171) = "千葉県" & vbTab & "佐倉市" & vbTab & "生谷"
        iArgs(172) = "285-0837" : iArgs(173) = "千葉県" & vbTab & "佐倉市" & vbTab & "王子台"
        iArgs(174) = "285-0841" : iArgs(175) = "千葉県" & vbTab & "佐倉市" & vbTab & "下志津"
        iArgs(176) = "285-0842" : iArgs(177) = "千葉県" & vbTab & "佐倉市" & vbTab & "下志津原"
        iArgs(178) = "285-0843" : iArgs(179) = "千葉県" & vbTab & "佐倉市" & vbTab & "中志津"
        iArgs(180) = "285-0844" : iArgs(181) = "千葉県" & vbTab & "佐倉市" & vbTab & "上志津原"
        iArgs(182) = "285-0845" : iArgs(183) = "千葉県" & vbTab & "佐倉市" & vbTab & "西志津"
        iArgs(184) = "285-0846" : iArgs(185) = "千葉県" & vbTab & "佐倉市" & vbTab & "上志津"
        iArgs(186) = "285-0850" : iArgs(187) = "千葉県" & vbTab & "佐倉市" & vbTab & "西ユーカリが丘"
        iArgs(188) = "285-0851" : iArgs(189) = "千葉県" & vbTab & "佐倉市" & vbTab & "先崎"
        iArgs(190) = "285-0852" : iArgs(191) = "千葉県" & vbTab & "佐倉市" & vbTab & "青菅"
        iArgs(192) = "285-0853" : iArgs(193) = "千葉県" & vbTab & "佐倉市" & vbTab & "小竹"
        iArgs(194) = "285-0854" : iArgs(195) = "千葉県" & vbTab & "佐倉市" & vbTab & "上座"
        iArgs(196) = "285-0855" : iArgs(197) = "千葉県" & vbTab & "佐倉市" & vbTab & "井野"
        iArgs(198) = "285-0856" : iArgs(199) = "千葉県" & vbTab & "佐倉市" & vbTab & "井野町"
        iArgs(200) = "285-0857" : iArgs(201) = "千葉県" & vbTab & "佐倉市" & vbTab & "宮ノ台"
        ' ユーカリが丘 also appears inside 西ユーカリが丘 (285-0850) and 南ユーカリが丘 (285-0859). A substring search
        ' over town text would therefore match three codes, while an exact comparison matches only
        ' this one.
        iArgs(202) = "285-0858" : iArgs(203) = "千葉県" & vbTab & "佐倉市" & vbTab & "ユーカリが丘"
        iArgs(204) = "285-0859" : iArgs(205) = "千葉県" & vbTab & "佐倉市" & vbTab & "南ユーカリが丘"
        iArgs(206) = "285-0861" : iArgs(207) = "千葉県" & vbTab & "佐倉市" & vbTab & "臼井田"
        iArgs(208) = "285-0862" : iArgs(209) = "千葉県" & vbTab & "佐倉市" & vbTab & "新臼井田"
        iArgs(210) = "285-0863" : iArgs(211) = "千葉県" & vbTab & "佐倉市" & vbTab & "臼井"
        iArgs(212) = "285-0864" : iArgs(213) = "千葉県" & vbTab & "佐倉市" & vbTab & "稲荷台"
        iArgs(214) = "285-0865" : iArgs(215) = "千葉県" & vbTab & "佐倉市" & vbTab & "南臼井台"
        iArgs(216) = "285-0866" : iArgs(217) = "千葉県" & vbTab & "佐倉市" & vbTab & "臼井台"
        iArgs(218) = "285-0867" : iArgs(219) = "千葉県" & vbTab & "佐倉市" & vbTab & "八幡台"
        ' At 285-0900 the city changes from 佐倉市 to 印旛郡酒々井町, so one prefix covers more than one
        ' city and the city has to be read from the address rather than inferred from the prefix.
        ' The trailing & "" adds nothing, so this address has the same shape as the "-0000" one:
        ' prefecture, tab, city, tab, empty town.
        iArgs(220) = "285-0900" : iArgs(221) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & ""
        iArgs(222) = "285-0901" : iArgs(223) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "篠山新田"
        iArgs(224) = "285-0902" : iArgs(225) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "伊篠"
        iArgs(226) = "285-0903" : iArgs(227) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "今倉新田"
        iArgs(228) = "285-0904" : iArgs(229) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "伊篠新田"
        iArgs(230) = "285-0905" : iArgs(231) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "上岩橋"
        iArgs(232) = "285-0906" : iArgs(233) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "柏木"
        iArgs(234) = "285-0907" : iArgs(235) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "下岩橋"
        iArgs(236) = "285-0911" : iArgs(237) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "尾上"
        iArgs(238) = "285-0912" : iArgs(239) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "飯積"
        iArgs(240) = "285-0913" : iArgs(241) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "墨"
        iArgs(242) = "285-0914" : iArgs(243) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "馬橋"
        iArgs(244) = "285-0921" : iArgs(245) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "中川"
        iArgs(246) = "285-0922" : iArgs(247) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "中央台"
        iArgs(248) = "285-0923" : iArgs(249) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "東酒々井"
        iArgs(250) = "285-0924" : iArgs(251) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "下台"
        iArgs(252) = "285-0925" : iArgs(253) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "上本佐倉"
        iArgs(254) = "285-0926" : iArgs(255) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "本佐倉"
        iArgs(256) = "285-0927" : iArgs(257) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "酒々井"
        ' The final pair fills indices 258 and 259, the array's upper bound, so every slot is
        ' assigned before the array is passed on.
        iArgs(258) = "285-0928" : iArgs(259) = "千葉県" & vbTab & "印旛郡酒々井町" & vbTab & "ふじき野"

        ' Passes the caller's code together with the complete 130-pair table and returns
        ' yubinSub's result unchanged. For any given iCode, this function's result is whatever
        ' yubinSub produces for this particular array.
        Return yubinSub(iCode, iArgs)

    End Function

    ''' <summary>
    ''' Follows the same pattern as the 285 table, for codes beginning with 286. Only the literals
    ''' and the array size differ, so the lookup logic itself lives in yubinSub and is not repeated
    ''' in either function.
    ''' </summary>
    Private Function yubinListProc286(iCode As String) As String
        ' The bound 247 gives 248 slots, which is 124 pairs (2 × 124 − 1 = 247). As with the 285
        ' table, the bound and the number of pairs must change together.
        Dim iArgs(247) As String

        ' Like 285-0000, the "-0000" entry for 成田市 ends with a tab, so its town field is empty. It
        ' is the only 成田市 entry in this table without a town.
        iArgs(0) = "286-0000" : iArgs(1) = "千葉県" & vbTab & "成田市" & vbTab
        iArgs(2) = "286-0001" : iArgs(3) = "千葉県" & vbTab & "成田市" & vbTab & "船形"
        iArgs(4) = "286-0002" : iArgs(5) = "千葉県" & vbTab & "成田市" & vbTab & "八代"
        iArgs(6) = "286-0003" : iArgs(7) = "千葉県" & vbTab & "成田市" & vbTab & "台方"
        iArgs(8) = "286-0004" : iArgs(9) = "千葉県" & vbTab & "成田市" & vbTab & "宗吾"
        iArgs(10) = "286-0005" : iArgs(11) = "千葉県" & vbTab & "成田市" & vbTab & "下方"
        iArgs(12) = "286-0006" : iArgs(13) = "千葉県" & vbTab & "成田市" & vbTab & "北須賀"
        iArgs(14) = "286-0007" : iArgs(15) = "千葉県" & vbTab & "成田市" & vbTab & "はなのき台"
        iArgs(16) = "286-0011" : iArgs(17) = "千葉県" & vbTab & "成田市" & vbTab & "玉造"
        iArgs(18) = "286-0012" : iArgs(19) = "千葉県" & vbTab & "成田市" & vbTab & "山口"
        iArgs(20) = "286-0013" : iArgs(21) = "千葉県" & vbTab & "成田市" & vbTab & "美郷台"
        iArgs(22) = "286-0014" : iArgs(23) = "千葉県" & vbTab & "成田市" & vbTab & "郷部"
        iArgs(24) = "286-0015" : iArgs(25) = "千葉県" & vbTab & "成田市" & vbTab & "中台"
        iArgs(26) = "286-0016" : iArgs(27) = "千葉県" & vbTab & "成田市" & vbTab & "米野"
        iArgs(28) = "286-0017" : iArgs(29) = "千葉県" & vbTab & "成田市" & vbTab & "赤坂"
        iArgs(30) = "286-0018" : iArgs(31) = "千葉県" & vbTab & "成田市" & vbTab & "吾妻"
        iArgs(32) = "286-0021" : iArgs(33) = "千葉県" & vbTab & "成田市" & vbTab & "土屋"
        iArgs(34) = "286-0022" : iArgs(35) = "千葉県" & vbTab & "成田市" & vbTab & "寺台"
        iArgs(36) = "286-0023" : iArgs(37) = "千葉県" & vbTab & "成田市" & vbTab & "成田"
        iArgs(38) = "286-0024" : iArgs(39) = "千葉県" & vbTab & "成田市" & vbTab & "田町"
        iArgs(40) = "286-0025" : iArgs(41) = "千葉県" & vbTab & "成田市" & vbTab & "東町"
        iArgs(42) = "286-0026" : iArgs(43) = "千葉県" & vbTab & "成田市" & vbTab & "本町"
        iArgs(44) = "286-0027" : iArgs(45) = "千葉県" & vbTab & "成田市" & vbTab & "仲町"
        iArgs(46) = "286-0028" : iArgs(47) = "千葉県" & vbTab & "成田市" & vbTab & "幸町"
        iArgs(48) = "286-0029" : iArgs(49) = "千葉県" & vbTab & "成田市" & vbTab & "ウイング土屋"
        iArgs(50) = "286-0031" : iArgs(51) = "千葉県" & vbTab & "成田市" & vbTab & "新町"
        iArgs(52) = "286-0032" : iArgs(53) = "千葉県" & vbTab & "成田市" & vbTab & "上町"
        iArgs(54) = "286-0033" : iArgs(55) = "千葉県" & vbTab & "成田市" & vbTab & "花崎町"
        iArgs(56) = "286-0034" : iArgs(57) = "千葉県" & vbTab & "成田市" & vbTab & "馬橋"
        iArgs(58) = "286-0035" : iArgs(59) = "千葉県" & vbTab & "成田市" & vbTab & "囲護台"
        iArgs(60) = "286-0036" : iArgs(61) = "千葉県" & vbTab & "成田市" & vbTab & "加良部"
        iArgs(62) = "286-0037" : iArgs(63) = "千葉県" & vbTab & "成田市" & vbTab & "橋賀台"
        iArgs(64) = "286-0041" : iArgs(65) = "千葉県" & vbTab & "成田市" & vbTab & "飯田町"
        iArgs(66) = "286-0042" : iArgs(67) = "千葉県" & vbTab & "成田市" & vbTab & "南平台"
        iArgs(68) = "286-0043" : iArgs(69) = "千葉県" & vbTab & "成田市" & vbTab & "大袋"
        iArgs(70) = "286-0044" : iArgs(71) = "千葉県" & vbTab & "成田市" & vbTab & "不動ケ岡"
        iArgs(72) = "286-0045" : iArgs(73) = "千葉県" & vbTab & "成田市" & vbTab & "並木町"
        iArgs(74) = "286-0046" : iArgs(75) = "千葉県" & vbTab & "成田市" & vbTab & "飯仲"
        iArgs(76) = "286-0047" : iArgs(77) = "千葉県" & vbTab & "成田市" & vbTab & "江弁須"
        iArgs(78) = "286-0048" : iArgs(79) = "千葉県" & vbTab & "成田市" & vbTab & "公津の杜"
        ' After 286-0048 the codes continue at 286-0101. Numbers in between, such as 286-0049
        ' through 286-0100, have no pair, in the same way as the gaps in the 285 table.
        iArgs(80) = "286-0101" : iArgs(81) = "千葉県" & vbTab & "成田市" & vbTab & "十余三"
        iArgs(82) = "286-0102" : iArgs(83) = "千葉県" & vbTab & "成田市" & vbTab & "天神峰"
        iArgs(84) = "286-0103" : iArgs(85) = "千葉県" & vbTab & "成田市" & vbTab & "東峰"
        iArgs(86) = "286-0104" : iArgs(87) = "千葉県" & vbTab & "成田市" & vbTab & "古込"
        iArgs(88) = "286-0105" : iArgs(89) = "千葉県" & vbTab & "成田市" & vbTab & "木の根"
        iArgs(90) = "286-0106" : iArgs(91) = "千葉県" & vbTab & "成田市" & vbTab & "取香"
        iArgs(92) = "286-0107" : iArgs(93) = "千葉県" & vbTab & "成田市" & vbTab & "堀之内"
        iArgs(94) = "286-0108" : iArgs(95) = "千葉県" & vbTab & "成田市" & vbTab & "長田"
        iArgs(96) = "286-0111" : iArgs(97) = "千葉県" & vbTab & "成田市" & vbTab & "三里塚"
        iArgs(98) = "286-0112" : iArgs(99) = "千葉県" & vbTab & "成田市" & vbTab & "東三里塚"
        iArgs(100) = "286-0113" : iArgs(101) = "千葉県" & vbTab & "成田市" & vbTab & "南三里塚"
        iArgs(102) = "286-0114" : iArgs(103) = "千葉県" & vbTab & "成田市" & vbTab & "本城"
        iArgs(104) = "286-0115" : iArgs(105) = "千葉県" & vbTab & "成田市" & vbTab & "西三里塚"
        iArgs(106) = "286-0116" : iArgs(107) = "千葉県" & vbTab & "成田市" & vbTab & "三里塚御料"
        ' 三里塚 appears inside several neighbouring towns (286-0111 through 286-0118, for example
        ' 東三里塚 and 本三里塚). Text matching by substring would hit multiple codes here, while exact
        ' comparison hits one.
        iArgs(108) = "286-0117" : iArgs(109) = "千葉県" & vbTab & "成田市" & vbTab & "三里塚光ケ丘"
        iArgs(110) = "286-0118" : iArgs(111) = "千葉県" & vbTab & "成田市" & vbTab & "本三里塚"
        iArgs(112) = "286-0121" : iArgs(113) = "千葉県" & vbTab & "成田市" & vbTab & "駒井野"
        iArgs(114) = "286-0122" : iArgs(115) = "千葉県" & vbTab & "成田市" & vbTab & "大清水"
        iArgs(116) = "286-0123" : iArgs(117) = "千葉県" & vbTab & "成田市" & vbTab & "新駒井野"
        iArgs(118) = "286-0124" : iArgs(119) = "千葉県" & vbTab & "成田市" & vbTab & "畑ケ田"
        iArgs(120) = "286-0125" : iArgs(121) = "千葉県" & vbTab & "成田市" & vbTab & "川栗"
        iArgs(122) = "286-0126" : iArgs(123) = "千葉県" & vbTab & "成田市" & vbTab & "久米野"
        iArgs(124) = "286-0127" : iArgs(125) = "千葉県" & vbTab & "成田市" & vbTab & "小菅"
        iArgs(126) = "286-0131" : iArgs(127) = "千葉県" & vbTab & "成田市" & vbTab & "大山"
        iArgs(128) = "286-0132" : iArgs(129) = "千葉県" & vbTab & "成田市" & vbTab & "馬場"
        iArgs(130) = "286-0133" : iArgs(131) = "千葉県" & vbTab & "成田市" & vbTab & "吉倉"
        iArgs(132) = "286-0134" : iArgs(133) = "千葉県" & vbTab & "成田市" & vbTab & "東和田"
        iArgs(134) = "286-0135" : iArgs(135) = "千葉県" & vbTab & "成田市" & vbTab & "山之作"
        iArgs(136) = "286-0136" : iArgs(137) = "千葉県" & vbTab & "成田市" & vbTab & "久米"
        iArgs(138) = "286-0137" : iArgs(139) = "千葉県" & vbTab & "成田市" & vbTab & "御所の内"
        ' From 286-0200 to 286-0225 the city is 富里市, and 成田市 resumes at 286-0801. Within one
        ' prefix the city can change and change back as the codes rise, so entries are ordered by
        ' code and not grouped by city. This "-0200" entry again has an empty town field, produced
        ' by the trailing "".
        iArgs(140) = "286-0200" : iArgs(141) = "千葉県" & vbTab & "富里市" & vbTab & ""
        iArgs(142) = "286-0201" : iArgs(143) = "千葉県" & vbTab & "富里市" & vbTab & "日吉台"
        iArgs(144) = "286-0202" : iArgs(145) = "千葉県" & vbTab & "富里市" & vbTab & "日吉倉"
        iArgs(146) = "286-0203" : iArgs(147) = "千葉県" & vbTab & "富里市" & vbTab & "久能"
        iArgs(148) = "286-0204" : iArgs(149) = "千葉県" & vbTab & "富里市" & vbTab & "大和"
        iArgs(150) = "286-0205" : iArgs(151) = "千葉県" & vbTab & "富里市" & vbTab & "根木名"
        iArgs(152) = "286-0211" : iArgs(153) = "千葉県" & vbTab & "富里市" & vbTab & "御料"
        iArgs(154) = "286-0212" : iArgs(155) = "千葉県" & vbTab & "富里市" & vbTab & "十倉"
        iArgs(156) = "286-0213" : iArgs(157) = "千葉県" & vbTab & "富里市" & vbTab & "高松"
        iArgs(158) = "286-0214" : iArgs(159) = "千葉県" & vbTab & "富里市" & vbTab & "立沢"
        iArgs(160) = "286-0215" : iArgs(161) = "千葉県" & vbTab & "富里市" & vbTab & "立沢新田"
        iArgs(162) = "286-0216" : iArgs(163) = "千葉県" & vbTab & "富里市" & vbTab & "高野"
        iArgs(164) = "286-0221" : iArgs(165) = "千葉県" & vbTab & "富里市" & vbTab & "七栄"
        iArgs(166) = "286-0222" : iArgs(167) = "千葉県" & vbTab & "富里市" & vbTab & "中沢"
        iArgs(168) = "286-0223" : iArgs(169) = "千葉県" & vbTab & "富里市" & vbTab & "新中沢"
        iArgs(170) = "286-0224" : iArgs(171) = "千葉県" & vbTab & "富里市" & vbTab & "新橋"
        iArgs(172) = "286-0225" : iArgs(173) = "千葉県" & vbTab & "富里市" & vbTab & "美沢"
        ' From this pair to the end of the table, all entries are 成田市 again, in the 286-08xx
        ' range. The gap from 286-0225 to 286-0801 has no pairs.
        iArgs(174) = "286-0801" : iArgs(175) = "千葉県" & vbTab & "成田市" & vbTab & "竜台"
        iArgs(176) = "286-0802" : iArgs(177) = "千葉県" & vbTab & "成田市" & vbTab & "北部"
        iArgs(178) = "286-0803" : iArgs(179) = "千葉県" & vbTab & "成田市" & vbTab & "安西"
        iArgs(180) = "286-0804" : iArgs(181) = "千葉県" & vbTab & "成田市" & vbTab & "長沼"
        iArgs(182) = "286-0805" : iArgs(183) = "千葉県" & vbTab & "成田市" & vbTab & "南羽鳥"
        iArgs(184) = "286-0806" : iArgs(185) = "千葉県" & vbTab & "成田市" & vbTab & "南部"
        iArgs(186) = "286-0807" : iArgs(187) = "千葉県" & vbTab & "成田市" & vbTab & "北羽鳥"
        iArgs(188) = "286-0808" : iArgs(189) = "千葉県" & vbTab & "成田市" & vbTab & "佐野"
        iArgs(190) = "286-0811" : iArgs(191) = "千葉県" & vbTab & "成田市" & vbTab & "磯部"
        iArgs(192) = "286-0812" : iArgs(193) = "千葉県" & vbTab & "成田市" & vbTab & "水掛"
        iArgs(194) = "286-0813" : iArgs(195) = "千葉県" & vbTab & "成田市" & vbTab & "飯岡"
        iArgs(196) = "286-0814" : iArgs(197) = "千葉県" & vbTab & "成田市" & vbTab & "幡谷"
        iArgs(198) = "286-0815" : iArgs(199) = "千葉県" & vbTab & "成田市" & vbTab & "土室"
        iArgs(200) = "286-0816" : iArgs(201) = "千葉県" & vbTab & "成田市" & vbTab & "成毛"
        iArgs(202) = "286-0817" : iArgs(203) = "千葉県" & vbTab & "成田市" & vbTab & "大生"
        iArgs(204) = "286-0818" : iArgs(205) = "千葉県" & vbTab & "成田市" & vbTab & "荒海"
        iArgs(206) = "286-0819" : iArgs(207) = "千葉県" & vbTab & "成田市" & vbTab & "久住中央"
        iArgs(208) = "286-0821" : iArgs(209) = "千葉県" & vbTab & "成田市" & vbTab & "大室"
        iArgs(210) = "286-0822" : iArgs(211) = "千葉県" & vbTab & "成田市" & vbTab & "芝"
        iArgs(212) = "286-0823" : iArgs(213) = "千葉県" & vbTab & "成田市" & vbTab & "小泉"
        iArgs(214) = "286-0824" : iArgs(215) = "千葉県" & vbTab & "成田市" & vbTab & "野毛平"
        iArgs(216) = "286-0825" : iArgs(217) = "千葉県" & vbTab & "成田市" & vbTab & "新泉"
        iArgs(218) = "286-0826" : iArgs(219) = "千葉県" & vbTab & "成田市" & vbTab & "東和泉"
        iArgs(220) = "286-0827" : iArgs(221) = "千葉県" & vbTab & "成田市" & vbTab & "西和泉"
        iArgs(222) = "286-0831" : iArgs(223) = "千葉県" & vbTab & "成田市" & vbTab & "芦田"
        iArgs(224) = "286-0832" : iArgs(225) = "千葉県" & vbTab & "成田市" & vbTab & "赤荻"
        iArgs(226) = "286-0833" : iArgs(227) = "千葉県" & vbTab & "成田市" & vbTab & "東金山"
        iArgs(228) = "286-0834" : iArgs(229) = "千葉県" & vbTab & "成田市" & vbTab & "和田"
        iArgs(230) = "286-0835" : iArgs(231) = "千葉県" & vbTab & "成田市" & vbTab & "関戸"
        iArgs(232) = "286-0836" : iArgs(233) = "千葉県" & vbTab & "成田市" & vbTab & "下金山"
        iArgs(234) = "286-0837" : iArgs(235) = "千葉県" & vbTab & "成田市" & vbTab & "新妻"
        iArgs(236) = "286-0841" : iArgs(237) = "千葉県" & vbTab & "成田市" & vbTab & "大竹"
        iArgs(238) = "286-0842" : iArgs(239) = "千葉県" & vbTab & "成田市" & vbTab & "上福田"
        iArgs(240) = "286-0843" : iArgs(241) = "千葉県" & vbTab & "成田市" & vbTab & "下福田"
        iArgs(242) = "286-0844" : iArgs(243) = "千葉県" & vbTab & "成田市" & vbTab & "宝田"
        iArgs(244) = "286-0845" : iArgs(245) = "千葉県" & vbTab & "成田市" & vbTab & "押畑"
        ' The final pair fills indices 246 and 247, the array's upper bound, so no slot is left as
        ' Nothing.
        iArgs(246) = "286-0846" : iArgs(247) = "千葉県" & vbTab & "成田市" & vbTab & "松崎"

        ' Returns yubinSub's result for iCode against the 124-pair table. The array is local,
        ' built fresh on every call and not kept afterwards, so repeated lookups each rebuild the
        ' whole table.
        Return yubinSub(iCode, iArgs)

    End Function

End Class
