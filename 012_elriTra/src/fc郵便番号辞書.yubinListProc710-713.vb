' Four lookup tables for postal codes beginning 710, 711, 712 and 713, each mapping a hyphenated
' code to a prefecture, city and town. Each function fills a local string array with alternating
' code and tab-separated address entries, then passes the caller's code and that array to yubinSub
' and returns its result unchanged. The functions share no fields and keep no state, so they can
' be called in any order and each call builds its table again. None of them inspects the prefix of
' the code it receives, so choosing the right table is left to the caller.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Lookup table for codes beginning 710. It builds the full list of pairs and passes it to
    ''' yubinSub together with the requested code. The result is whatever yubinSub returns for that
    ''' list.
    ''' </summary>
    Private Function yubinListProc710(ByVal iCode As String) As String
        ' The array holds pairs. Each even index is a code written as "NNN-NNNN", and the odd
        ' index after it holds that code's prefecture, city and town, separated by tabs. Every
        ' line below writes one whole pair, so a single slipped index misaligns every later pair.
        ' The bound is 2 × pairs − 1: 115 pairs give 229, i.e. 230 slots. Adding a pair without
        ' raising the bound by 2 throws IndexOutOfRangeException at the assignment. Raising the
        ' bound without adding a pair leaves the trailing slots as Nothing.
        Dim wList(229) As String

        ' This value ends with a tab after the city and has no town text. It still splits on tabs
        ' into three fields, with an empty third field. Without the trailing tab it would split
        ' into only two.
        wList(0) = "710-0000" : wList(1) = "岡山県" & vbTab & "倉敷市" & vbTab
        ' The first pair with a town, 710-0001, sits at indexes 2 and 3, following the rule of
        ' code at 2k and address at 2k+1 with k = 1. Its value splits into 岡山県, 倉敷市 and 三田.
        wList(2) = "710-0001" : wList(3) = "岡山県" & vbTab & "倉敷市" & vbTab & "三田"
        wList(4) = "710-0002" : wList(5) = "岡山県" & vbTab & "倉敷市" & vbTab & "生坂"
        wList(6) = "710-0003" : wList(7) = "岡山県" & vbTab & "倉敷市" & vbTab & "平田"
        wList(8) = "710-0004" : wList(9) = "岡山県" & vbTab & "倉敷市" & vbTab & "西坂"
        wList(10) = "710-0005" : wList(11) = "岡山県" & vbTab & "倉敷市" & vbTab & "西岡"
        wList(12) = "710-0006" : wList(13) = "岡山県" & vbTab & "倉敷市" & vbTab & "祐安"
        wList(14) = "710-0007" : wList(15) = "岡山県" & vbTab & "倉敷市" & vbTab & "浅原"
        ' Numbering jumps from 710-0007 to 710-0011, so this list holds no pair for 710-0008 to
        ' 710-0010. Those codes reach yubinSub with no matching entry here.
        wList(16) = "710-0011" : wList(17) = "岡山県" & vbTab & "倉敷市" & vbTab & "徳芳"
        wList(18) = "710-0012" : wList(19) = "岡山県" & vbTab & "倉敷市" & vbTab & "鳥羽"
        wList(20) = "710-0013" : wList(21) = "岡山県" & vbTab & "倉敷市" & vbTab & "中帯江"
        wList(22) = "710-0014" : wList(23) = "岡山県" & vbTab & "倉敷市" & vbTab & "黒崎"
        ' 中庄団地 here and 中庄 on the next line have separate codes, 0015 and 0016. The town field
        ' holds the full name as written, so the two stay distinct even though one name contains
        ' the other.
        wList(24) = "710-0015" : wList(25) = "岡山県" & vbTab & "倉敷市" & vbTab & "中庄団地"
        wList(26) = "710-0016" : wList(27) = "岡山県" & vbTab & "倉敷市" & vbTab & "中庄"
        wList(28) = "710-0021" : wList(29) = "岡山県" & vbTab & "倉敷市" & vbTab & "高須賀"
        wList(30) = "710-0022" : wList(31) = "岡山県" & vbTab & "倉敷市" & vbTab & "早高"
        wList(32) = "710-0023" : wList(33) = "岡山県" & vbTab & "倉敷市" & vbTab & "帯高"
        wList(34) = "710-0024" : wList(35) = "岡山県" & vbTab & "倉敷市" & vbTab & "亀山"
        ' Town names can mix katakana and kanji, as in 倉敷ハイツ. The strings are stored exactly as
        ' written with no normalising, so edits must keep the same characters.
        wList(36) = "710-0025" : wList(37) = "岡山県" & vbTab & "倉敷市" & vbTab & "倉敷ハイツ"
        wList(38) = "710-0026" : wList(39) = "岡山県" & vbTab & "倉敷市" & vbTab & "加須山"
        wList(40) = "710-0027" : wList(41) = "岡山県" & vbTab & "倉敷市" & vbTab & "西田"
        wList(42) = "710-0031" : wList(43) = "岡山県" & vbTab & "倉敷市" & vbTab & "有城"
        wList(44) = "710-0032" : wList(45) = "岡山県" & vbTab & "倉敷市" & vbTab & "東粒浦"
        wList(46) = "710-0033" : wList(47) = "岡山県" & vbTab & "倉敷市" & vbTab & "粒江団地"
        wList(48) = "710-0034" : wList(49) = "岡山県" & vbTab & "倉敷市" & vbTab & "粒江"
        wList(50) = "710-0035" : wList(51) = "岡山県" & vbTab & "倉敷市" & vbTab & "黒石"
        wList(52) = "710-0036" : wList(53) = "岡山県" & vbTab & "倉敷市" & vbTab & "粒浦"
        wList(54) = "710-0037" : wList(55) = "岡山県" & vbTab & "倉敷市" & vbTab & "八軒屋"
        wList(56) = "710-0038" : wList(57) = "岡山県" & vbTab & "倉敷市" & vbTab & "新田"
        wList(58) = "710-0041" : wList(59) = "岡山県" & vbTab & "倉敷市" & vbTab & "五日市"
        wList(60) = "710-0042" : wList(61) = "岡山県" & vbTab & "倉敷市" & vbTab & "二日市"
        wList(62) = "710-0043" : wList(63) = "岡山県" & vbTab & "倉敷市" & vbTab & "羽島"
        wList(64) = "710-0044" : wList(65) = "岡山県" & vbTab & "倉敷市" & vbTab & "向山"
        wList(66) = "710-0045" : wList(67) = "岡山県" & vbTab & "倉敷市" & vbTab & "船倉町"
        wList(68) = "710-0046" : wList(69) = "岡山県" & vbTab & "倉敷市" & vbTab & "中央"
        wList(70) = "710-0047" : wList(71) = "岡山県" & vbTab & "倉敷市" & vbTab & "大島"
        wList(72) = "710-0048" : wList(73) = "岡山県" & vbTab & "倉敷市" & vbTab & "福島"
        ' From 710-0051 the tens digit advances again. Within each block the last digit counts up
        ' from 1, and the list keeps ascending code order throughout.
        wList(74) = "710-0051" : wList(75) = "岡山県" & vbTab & "倉敷市" & vbTab & "幸町"
        wList(76) = "710-0052" : wList(77) = "岡山県" & vbTab & "倉敷市" & vbTab & "美和"
        wList(78) = "710-0053" : wList(79) = "岡山県" & vbTab & "倉敷市" & vbTab & "東町"
        wList(80) = "710-0054" : wList(81) = "岡山県" & vbTab & "倉敷市" & vbTab & "本町"
        wList(82) = "710-0055" : wList(83) = "岡山県" & vbTab & "倉敷市" & vbTab & "阿知"
        wList(84) = "710-0056" : wList(85) = "岡山県" & vbTab & "倉敷市" & vbTab & "鶴形"
        wList(86) = "710-0057" : wList(87) = "岡山県" & vbTab & "倉敷市" & vbTab & "昭和"
        wList(88) = "710-0061" : wList(89) = "岡山県" & vbTab & "倉敷市" & vbTab & "浜ノ茶屋"
        wList(90) = "710-0062" : wList(91) = "岡山県" & vbTab & "倉敷市" & vbTab & "浜町"
        wList(92) = "710-0063" : wList(93) = "岡山県" & vbTab & "倉敷市" & vbTab & "日ノ出町"
        wList(94) = "710-0064" : wList(95) = "岡山県" & vbTab & "倉敷市" & vbTab & "青江"
        wList(96) = "710-0065" : wList(97) = "岡山県" & vbTab & "倉敷市" & vbTab & "宮前"
        ' The code jumps here from 710-0065 to 710-0131. Index 98 is pair 50 (k = 49), so the 49
        ' pairs before it fill indexes 0 to 97.
        wList(98) = "710-0131" : wList(99) = "岡山県" & vbTab & "倉敷市" & vbTab & "天城台"
        wList(100) = "710-0132" : wList(101) = "岡山県" & vbTab & "倉敷市" & vbTab & "藤戸町天城"
        wList(102) = "710-0133" : wList(103) = "岡山県" & vbTab & "倉敷市" & vbTab & "藤戸町藤戸"
        wList(104) = "710-0141" : wList(105) = "岡山県" & vbTab & "倉敷市" & vbTab & "串田"
        wList(106) = "710-0142" : wList(107) = "岡山県" & vbTab & "倉敷市" & vbTab & "林"
        wList(108) = "710-0143" : wList(109) = "岡山県" & vbTab & "倉敷市" & vbTab & "木見"
        wList(110) = "710-0144" : wList(111) = "岡山県" & vbTab & "倉敷市" & vbTab & "尾原"
        wList(112) = "710-0145" : wList(113) = "岡山県" & vbTab & "倉敷市" & vbTab & "福江"
        ' 710-0146 at index 114 is pair 58. The 岡山市南区 pair that follows takes indexes 116 and 117.
        wList(114) = "710-0146" : wList(115) = "岡山県" & vbTab & "倉敷市" & vbTab & "曽原"
        ' Not every 710 code lies in 倉敷市. This one belongs to 岡山市南区, so the city has to be read
        ' from the city field, not assumed from the prefix.
        wList(116) = "710-0151" : wList(117) = "岡山県" & vbTab & "岡山市南区" & vbTab & "植松"
        ' The city returns to 倉敷市 after the single 岡山市南区 pair, and codes leap from 0151 to 0251.
        wList(118) = "710-0251" : wList(119) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島長尾"
        wList(120) = "710-0252" : wList(121) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島爪崎"
        wList(122) = "710-0253" : wList(123) = "岡山県" & vbTab & "倉敷市" & vbTab & "新倉敷駅前"
        wList(124) = "710-0261" : wList(125) = "岡山県" & vbTab & "倉敷市" & vbTab & "船穂町船穂"
        ' 船穂町水江 here and 水江 under 710-0802 are separate towns with separate codes. Only the whole
        ' town string tells them apart.
        wList(126) = "710-0262" : wList(127) = "岡山県" & vbTab & "倉敷市" & vbTab & "船穂町水江"
        wList(128) = "710-0263" : wList(129) = "岡山県" & vbTab & "倉敷市" & vbTab & "船穂町柳井原"
        ' From 710-0801 the list enters the 08xx block. Index 130 is pair 66.
        wList(130) = "710-0801" : wList(131) = "岡山県" & vbTab & "倉敷市" & vbTab & "酒津"
        wList(132) = "710-0802" : wList(133) = "岡山県" & vbTab & "倉敷市" & vbTab & "水江"
        wList(134) = "710-0803" : wList(135) = "岡山県" & vbTab & "倉敷市" & vbTab & "中島"
        wList(136) = "710-0804" : wList(137) = "岡山県" & vbTab & "倉敷市" & vbTab & "西阿知町新田"
        wList(138) = "710-0805" : wList(139) = "岡山県" & vbTab & "倉敷市" & vbTab & "片島町"
        wList(140) = "710-0806" : wList(141) = "岡山県" & vbTab & "倉敷市" & vbTab & "西阿知町西原"
        ' 西阿知町 follows 西阿知町新田 and 西阿知町西原. The three names share a prefix but carry codes 0807,
        ' 0804 and 0806, and 片島町 at 0805 sits between them, so the list is ordered by code, not by
        ' name.
        wList(142) = "710-0807" : wList(143) = "岡山県" & vbTab & "倉敷市" & vbTab & "西阿知町"
        wList(144) = "710-0811" : wList(145) = "岡山県" & vbTab & "倉敷市" & vbTab & "川入"
        wList(146) = "710-0812" : wList(147) = "岡山県" & vbTab & "倉敷市" & vbTab & "北浜町"
        wList(148) = "710-0813" : wList(149) = "岡山県" & vbTab & "倉敷市" & vbTab & "寿町"
        wList(150) = "710-0814" : wList(151) = "岡山県" & vbTab & "倉敷市" & vbTab & "石見町"
        wList(152) = "710-0815" : wList(153) = "岡山県" & vbTab & "倉敷市" & vbTab & "日吉町"
        wList(154) = "710-0816" : wList(155) = "岡山県" & vbTab & "倉敷市" & vbTab & "八王寺町"
        wList(156) = "710-0817" : wList(157) = "岡山県" & vbTab & "倉敷市" & vbTab & "大内"
        wList(158) = "710-0821" : wList(159) = "岡山県" & vbTab & "倉敷市" & vbTab & "川西町"
        wList(160) = "710-0822" : wList(161) = "岡山県" & vbTab & "倉敷市" & vbTab & "稲荷町"
        wList(162) = "710-0823" : wList(163) = "岡山県" & vbTab & "倉敷市" & vbTab & "南町"
        wList(164) = "710-0824" : wList(165) = "岡山県" & vbTab & "倉敷市" & vbTab & "白楽町"
        wList(166) = "710-0825" : wList(167) = "岡山県" & vbTab & "倉敷市" & vbTab & "安江"
        wList(168) = "710-0826" : wList(169) = "岡山県" & vbTab & "倉敷市" & vbTab & "老松町"
        wList(170) = "710-0831" : wList(171) = "岡山県" & vbTab & "倉敷市" & vbTab & "田ノ上"
        wList(172) = "710-0832" : wList(173) = "岡山県" & vbTab & "倉敷市" & vbTab & "田ノ上新町"
        wList(174) = "710-0833" : wList(175) = "岡山県" & vbTab & "倉敷市" & vbTab & "西中新田"
        wList(176) = "710-0834" : wList(177) = "岡山県" & vbTab & "倉敷市" & vbTab & "笹沖"
        wList(178) = "710-0835" : wList(179) = "岡山県" & vbTab & "倉敷市" & vbTab & "四十瀬"
        wList(180) = "710-0836" : wList(181) = "岡山県" & vbTab & "倉敷市" & vbTab & "沖"
        wList(182) = "710-0837" : wList(183) = "岡山県" & vbTab & "倉敷市" & vbTab & "沖新町"
        wList(184) = "710-0841" : wList(185) = "岡山県" & vbTab & "倉敷市" & vbTab & "堀南"
        wList(186) = "710-0842" : wList(187) = "岡山県" & vbTab & "倉敷市" & vbTab & "吉岡"
        wList(188) = "710-0843" : wList(189) = "岡山県" & vbTab & "倉敷市" & vbTab & "浦田"
        wList(190) = "710-0844" : wList(191) = "岡山県" & vbTab & "倉敷市" & vbTab & "福井"
        wList(192) = "710-0845" : wList(193) = "岡山県" & vbTab & "倉敷市" & vbTab & "西富井"
        wList(194) = "710-0846" : wList(195) = "岡山県" & vbTab & "倉敷市" & vbTab & "上富井"
        wList(196) = "710-0847" : wList(197) = "岡山県" & vbTab & "倉敷市" & vbTab & "東富井"
        ' 710-1101 at index 198 is pair 100, the first of the 11xx codes.
        wList(198) = "710-1101" : wList(199) = "岡山県" & vbTab & "倉敷市" & vbTab & "茶屋町"
        wList(200) = "710-1102" : wList(201) = "岡山県" & vbTab & "倉敷市" & vbTab & "茶屋町早沖"
        ' 710-1201 to 710-1203 are in 総社市. They sit between the 倉敷市 entries for 茶屋町 and 真備町.
        wList(202) = "710-1201" : wList(203) = "岡山県" & vbTab & "総社市" & vbTab & "久代"
        ' The 総社市 entries keep the same three-field shape, and only the middle field differs from
        ' their neighbours.
        wList(204) = "710-1202" : wList(205) = "岡山県" & vbTab & "総社市" & vbTab & "山田"
        wList(206) = "710-1203" : wList(207) = "岡山県" & vbTab & "総社市" & vbTab & "新本"
        ' The 真備町 entries run from 710-1301 to 710-1315, with a gap from 1306 to 1311.
        wList(208) = "710-1301" : wList(209) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町箭田"
        wList(210) = "710-1302" : wList(211) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町服部"
        wList(212) = "710-1303" : wList(213) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町妹"
        wList(214) = "710-1304" : wList(215) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町尾崎"
        wList(216) = "710-1305" : wList(217) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町市場"
        wList(218) = "710-1306" : wList(219) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町有井"
        wList(220) = "710-1311" : wList(221) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町岡田"
        wList(222) = "710-1312" : wList(223) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町辻田"
        wList(224) = "710-1313" : wList(225) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町川辺"
        wList(226) = "710-1314" : wList(227) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町下二万"
        ' The last pair fills indexes 228 and 229, exactly the declared bound: (229 + 1) / 2 = 115
        ' pairs.
        wList(228) = "710-1315" : wList(229) = "岡山県" & vbTab & "倉敷市" & vbTab & "真備町上二万"

        ' The list is a local array, so it is rebuilt on every call and discarded afterwards.
        ' Nothing is kept between lookups.
        Return yubinSub(iCode, wList)
    End Function

    ''' <summary>
    ''' Lookup table for codes beginning 711. Every entry is in 倉敷市, numbered from 711-0901 upward,
    ''' and the pair layout matches yubinListProc710.
    ''' </summary>
    Private Function yubinListProc711(ByVal iCode As String) As String
        ' 28 pairs, so the highest index is 55 (56 slots).
        Dim wList(55) As String

        ' The table starts at index 0 with 711-0901. Unlike the 710 table, it has no pair with an
        ' empty town field.
        wList(0) = "711-0901" : wList(1) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島由加"
        wList(2) = "711-0902" : wList(3) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島白尾"
        wList(4) = "711-0903" : wList(5) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島田の口"
        wList(6) = "711-0904" : wList(7) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島唐琴"
        ' 児島唐琴 (0904) and 児島唐琴町 (0905) differ only by a trailing 町, as do 児島小川 and 児島小川町. Each
        ' keeps its own code.
        wList(8) = "711-0905" : wList(9) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島唐琴町"
        wList(10) = "711-0906" : wList(11) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島下の町"
        wList(12) = "711-0907" : wList(13) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島上の町"
        wList(14) = "711-0911" : wList(15) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島小川"
        wList(16) = "711-0912" : wList(17) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島小川町"
        wList(18) = "711-0913" : wList(19) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島味野"
        wList(20) = "711-0914" : wList(21) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島味野城"
        wList(22) = "711-0915" : wList(23) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島味野山田町"
        wList(24) = "711-0916" : wList(25) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島味野城山"
        wList(26) = "711-0917" : wList(27) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島味野上"
        wList(28) = "711-0921" : wList(29) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島駅前"
        wList(30) = "711-0922" : wList(31) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島元浜町"
        wList(32) = "711-0923" : wList(33) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島阿津"
        ' Not every town here starts with 児島. 大畠, the three 下津井 names and 菰池 are stored without
        ' it, yet the city field is still 倉敷市.
        wList(34) = "711-0924" : wList(35) = "岡山県" & vbTab & "倉敷市" & vbTab & "大畠"
        wList(36) = "711-0925" : wList(37) = "岡山県" & vbTab & "倉敷市" & vbTab & "下津井田之浦"
        wList(38) = "711-0926" : wList(39) = "岡山県" & vbTab & "倉敷市" & vbTab & "下津井吹上"
        wList(40) = "711-0927" : wList(41) = "岡山県" & vbTab & "倉敷市" & vbTab & "下津井"
        wList(42) = "711-0931" : wList(43) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島赤崎"
        wList(44) = "711-0932" : wList(45) = "岡山県" & vbTab & "倉敷市" & vbTab & "菰池"
        wList(46) = "711-0933" : wList(47) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島通生"
        wList(48) = "711-0934" : wList(49) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島塩生"
        wList(50) = "711-0935" : wList(51) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島宇野津"
        wList(52) = "711-0936" : wList(53) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島柳田町"
        ' Index 55 is pair 28 and the last slot, so the bound of 55 leaves no slot as Nothing.
        wList(54) = "711-0937" : wList(55) = "岡山県" & vbTab & "倉敷市" & vbTab & "児島稗田町"

        ' iCode is passed on unchanged. None of these functions checks its format or its prefix,
        ' so a code from another prefix is still looked up in this 711 list.
        Return yubinSub(iCode, wList)
    End Function

    ''' <summary>
    ''' Lookup table for codes beginning 712. Every entry is in 倉敷市, numbered from 712-8001 upward.
    ''' </summary>
    Private Function yubinListProc712(ByVal iCode As String) As String
        ' 54 pairs, counting both 712-8053 entries, so the highest index is 107 (108 slots).
        Dim wList(107) As String

        ' Codes in this table start at 712-8001 rather than at a 0xxx number, and every pair has a
        ' non-empty town field.
        wList(0) = "712-8001" : wList(1) = "岡山県" & vbTab & "倉敷市" & vbTab & "連島町西之浦"
        wList(2) = "712-8002" : wList(3) = "岡山県" & vbTab & "倉敷市" & vbTab & "連島町亀島新田"
        wList(4) = "712-8003" : wList(5) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島明神町"
        wList(6) = "712-8004" : wList(7) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島南亀島町"
        wList(8) = "712-8005" : wList(9) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島北亀島町"
        wList(10) = "712-8006" : wList(11) = "岡山県" & vbTab & "倉敷市" & vbTab & "連島町鶴新田"
        wList(12) = "712-8007" : wList(13) = "岡山県" & vbTab & "倉敷市" & vbTab & "鶴の浦"
        ' 連島町連島 at 8011 and 連島 at 8012 are different towns with adjacent codes. The names overlap,
        ' but the pairs are independent.
        wList(14) = "712-8011" : wList(15) = "岡山県" & vbTab & "倉敷市" & vbTab & "連島町連島"
        wList(16) = "712-8012" : wList(17) = "岡山県" & vbTab & "倉敷市" & vbTab & "連島"
        wList(18) = "712-8013" : wList(19) = "岡山県" & vbTab & "倉敷市" & vbTab & "亀島"
        wList(20) = "712-8014" : wList(21) = "岡山県" & vbTab & "倉敷市" & vbTab & "連島中央"
        wList(22) = "712-8015" : wList(23) = "岡山県" & vbTab & "倉敷市" & vbTab & "連島町矢柄"
        wList(24) = "712-8021" : wList(25) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島東川町"
        wList(26) = "712-8022" : wList(27) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島北緑町"
        wList(28) = "712-8023" : wList(29) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島南緑町"
        wList(30) = "712-8024" : wList(31) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島北春日町"
        wList(32) = "712-8025" : wList(33) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島南春日町"
        wList(34) = "712-8026" : wList(35) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島南瑞穂町"
        wList(36) = "712-8027" : wList(37) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島北瑞穂町"
        wList(38) = "712-8031" : wList(39) = "岡山県" & vbTab & "倉敷市" & vbTab & "福田町浦田"
        wList(40) = "712-8032" : wList(41) = "岡山県" & vbTab & "倉敷市" & vbTab & "北畝"
        wList(42) = "712-8033" : wList(43) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島東栄町"
        wList(44) = "712-8034" : wList(45) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島西栄町"
        wList(46) = "712-8035" : wList(47) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島東弥生町"
        wList(48) = "712-8036" : wList(49) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島西弥生町"
        wList(50) = "712-8037" : wList(51) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島東寿町"
        wList(52) = "712-8038" : wList(53) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島西寿町"
        wList(54) = "712-8039" : wList(55) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島相生町"
        wList(56) = "712-8041" : wList(57) = "岡山県" & vbTab & "倉敷市" & vbTab & "福田町福田"
        wList(58) = "712-8042" : wList(59) = "岡山県" & vbTab & "倉敷市" & vbTab & "福田町広江"
        ' 広江 at 8043 and 福田町広江 at 8042 share part of a name. 東塚 and 福田町東塚 at 8044 and 8045 follow
        ' the same pattern.
        wList(60) = "712-8043" : wList(61) = "岡山県" & vbTab & "倉敷市" & vbTab & "広江"
        wList(62) = "712-8044" : wList(63) = "岡山県" & vbTab & "倉敷市" & vbTab & "東塚"
        wList(64) = "712-8045" : wList(65) = "岡山県" & vbTab & "倉敷市" & vbTab & "福田町東塚"
        wList(66) = "712-8046" : wList(67) = "岡山県" & vbTab & "倉敷市" & vbTab & "福田町古新田"
        wList(68) = "712-8051" : wList(69) = "岡山県" & vbTab & "倉敷市" & vbTab & "中畝"
        wList(70) = "712-8052" : wList(71) = "岡山県" & vbTab & "倉敷市" & vbTab & "松江"
        ' The first 712-8053 pair lands at indexes 72 and 73, so the second takes 74 and 75. Every
        ' later pair sits one pair further along than it would in a list of unique codes.
        wList(72) = "712-8053" : wList(73) = "岡山県" & vbTab & "倉敷市" & vbTab & "呼松"
        ' Code 712-8053 appears in two pairs, one with town 呼松 and one with 呼松町. The list
        ' therefore holds 54 pairs but only 53 distinct codes. Which of the two a lookup returns
        ' is decided by yubinSub. Dropping either pair means lowering the array bound by 2.
        wList(74) = "712-8053" : wList(75) = "岡山県" & vbTab & "倉敷市" & vbTab & "呼松町"
        wList(76) = "712-8054" : wList(77) = "岡山県" & vbTab & "倉敷市" & vbTab & "潮通"
        wList(78) = "712-8055" : wList(79) = "岡山県" & vbTab & "倉敷市" & vbTab & "南畝"
        wList(80) = "712-8056" : wList(81) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島福崎町"
        wList(82) = "712-8057" : wList(83) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島東千鳥町"
        wList(84) = "712-8058" : wList(85) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島東常盤町"
        wList(86) = "712-8059" : wList(87) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島西常盤町"
        wList(88) = "712-8061" : wList(89) = "岡山県" & vbTab & "倉敷市" & vbTab & "神田"
        wList(90) = "712-8062" : wList(91) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島北幸町"
        wList(92) = "712-8063" : wList(93) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島南幸町"
        wList(94) = "712-8064" : wList(95) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島青葉町"
        wList(96) = "712-8065" : wList(97) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島西千鳥町"
        wList(98) = "712-8066" : wList(99) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島高砂町"
        wList(100) = "712-8071" : wList(101) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島海岸通"
        wList(102) = "712-8072" : wList(103) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島中通"
        wList(104) = "712-8073" : wList(105) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島西通"
        ' 712-8074 at index 106 is pair 54. With the duplicate, 53 distinct codes fill all 108
        ' slots.
        wList(106) = "712-8074" : wList(107) = "岡山県" & vbTab & "倉敷市" & vbTab & "水島川崎通"

        ' The duplicate code reaches yubinSub as two separate pairs, exactly as listed.
        Return yubinSub(iCode, wList)
    End Function

    ''' <summary>
    ''' Lookup table for codes beginning 713. Every entry is in 倉敷市, numbered from 713-8101 upward.
    ''' </summary>
    Private Function yubinListProc713(ByVal iCode As String) As String
        ' 16 pairs, so the highest index is 31 (32 slots).
        Dim wList(31) As String

        ' 713-8101 takes index 0. This table has no empty-town pair and no entry outside 倉敷市.
        wList(0) = "713-8101" : wList(1) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島上成"
        ' 玉島 is a town of its own at 713-8102. Every other town in this table begins with 玉島 and
        ' adds more characters.
        wList(2) = "713-8102" : wList(3) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島"
        wList(4) = "713-8103" : wList(5) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島乙島"
        wList(6) = "713-8111" : wList(7) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島服部"
        wList(8) = "713-8112" : wList(9) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島陶"
        wList(10) = "713-8113" : wList(11) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島八島"
        wList(12) = "713-8114" : wList(13) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島道越"
        wList(14) = "713-8115" : wList(15) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島道口"
        wList(16) = "713-8116" : wList(17) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島富"
        wList(18) = "713-8121" : wList(19) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島阿賀崎"
        wList(20) = "713-8122" : wList(21) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島中央町"
        wList(22) = "713-8123" : wList(23) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島柏島"
        wList(24) = "713-8124" : wList(25) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島柏台"
        wList(26) = "713-8125" : wList(27) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島勇崎"
        ' 玉島黒崎 here and 黒崎 at 710-0014 are different towns in different tables. A lookup only
        ' reaches the list of the function that was called.
        wList(28) = "713-8126" : wList(29) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島黒崎"
        ' Pair 16 fills indexes 30 and 31, matching the bound of 31.
        wList(30) = "713-8127" : wList(31) = "岡山県" & vbTab & "倉敷市" & vbTab & "玉島黒崎新町"

        ' As in the other three functions, the array goes out of scope on return, and only
        ' yubinSub's result leaves the method.
        Return yubinSub(iCode, wList)
    End Function

End Class
