' Builds three fixed lookup tables that map postal codes to addresses in 福井県, one table for each
' of the prefixes 911, 912 and 913. Each table is a local string array of code/address pairs. The
' method fills it in ascending code order and hands it, together with the caller's iCode, to
' yubinSub in the same class, then returns yubinSub's string unchanged. The three methods share no
' state and need no call order, because each one builds its own array on every call. They are
' Private, so only code inside this class can call them.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' 郵便番号リスト(内部処理用)
    ''' </summary>
    ''' <param name="iCode">都道府県番号</param>
    Private Function yubinListProc911(ByVal iCode As String) As String

        ' Builds the whole 911 list as one flat array of pairs. Each even index holds a code and
        ' the odd index after it holds that code's address. Every code here starts with 911,
        ' matching the method name. Dim dList(229) sets the upper bound, not the count, so the
        ' array has 230 elements: 115 code/address pairs, the last at 228 and 229. Adding a pair
        ' means raising the bound by 2. Writing past the bound throws IndexOutOfRangeException at
        ' run time, and a bound left too high leaves trailing elements as Nothing. The array is
        ' local, so it is allocated and filled again on every call.
        Dim dList(229) As String
        ' The first pair is the city-level entry. Its address ends with a tab and no town, so it
        ' still splits into three tab-separated fields, the last one empty. Every address has the
        ' form prefecture, tab, city, tab, town. For example, dList(3) splits into 福井県, 勝山市 and
        ' 北谷町小原.
        dList(0) = "911-0000" : dList(1) = "福井県" & vbTab & "勝山市" & vbTab
        ' Pair n keeps its code at index 2n and its address at 2n+1. This line is pair 1, so the
        ' code is at 2 and the address at 3. It holds 911-0001, the first code in the list that
        ' carries a town.
        dList(2) = "911-0001" : dList(3) = "福井県" & vbTab & "勝山市" & vbTab & "北谷町小原"
        dList(4) = "911-0002" : dList(5) = "福井県" & vbTab & "勝山市" & vbTab & "北谷町木根橋"
        dList(6) = "911-0003" : dList(7) = "福井県" & vbTab & "勝山市" & vbTab & "北谷町河合"
        dList(8) = "911-0004" : dList(9) = "福井県" & vbTab & "勝山市" & vbTab & "北谷町北六呂師"
        ' One code can map to several towns: 911-0004 sits at both 8 and 10. Such repeats stay in
        ' consecutive pairs, and codes run in ascending order through the list. Keep every pair of
        ' a repeated code, and keep that order when inserting.
        dList(10) = "911-0004" : dList(11) = "福井県" & vbTab & "勝山市" & vbTab & "北谷町中尾"
        ' The 911-0004 repeat used two pairs, so from here on the pair number no longer matches
        ' the code's last digits. 911-0005 is pair 6, not pair 5, so an index cannot be worked out
        ' from a code.
        dList(12) = "911-0005" : dList(13) = "福井県" & vbTab & "勝山市" & vbTab & "北谷町杉山"
        dList(14) = "911-0006" : dList(15) = "福井県" & vbTab & "勝山市" & vbTab & "北谷町谷"
        ' Codes skip from 911-0006 to 911-0011 with no blank line to mark it. Apart from the -0000
        ' entry, no code in the three lists ends in 0.
        dList(16) = "911-0011" : dList(17) = "福井県" & vbTab & "勝山市" & vbTab & "野向町牛ケ谷"
        dList(18) = "911-0012" : dList(19) = "福井県" & vbTab & "勝山市" & vbTab & "野向町薬師神谷"
        dList(20) = "911-0013" : dList(21) = "福井県" & vbTab & "勝山市" & vbTab & "野向町深谷"
        dList(22) = "911-0014" : dList(23) = "福井県" & vbTab & "勝山市" & vbTab & "野向町聖丸"
        dList(24) = "911-0015" : dList(25) = "福井県" & vbTab & "勝山市" & vbTab & "野向町竹林"
        dList(26) = "911-0016" : dList(27) = "福井県" & vbTab & "勝山市" & vbTab & "野向町竜谷"
        ' 911-0017 takes two adjacent pairs, at 28 and 30, for two different 野向町 towns.
        dList(28) = "911-0017" : dList(29) = "福井県" & vbTab & "勝山市" & vbTab & "野向町北野津又"
        dList(30) = "911-0017" : dList(31) = "福井県" & vbTab & "勝山市" & vbTab & "野向町横倉"
        dList(32) = "911-0021" : dList(33) = "福井県" & vbTab & "勝山市" & vbTab & "村岡町栃神谷"
        dList(34) = "911-0022" : dList(35) = "福井県" & vbTab & "勝山市" & vbTab & "村岡町暮見"
        ' A code can cover towns whose names share no prefix. 911-0022 is both 村岡町暮見 at 37 and
        ' 芳野ケ原 here at 43.
        dList(36) = "911-0022" : dList(37) = "福井県" & vbTab & "勝山市" & vbTab & "芳野ケ原"
        dList(38) = "911-0023" : dList(39) = "福井県" & vbTab & "勝山市" & vbTab & "村岡町寺尾"
        dList(40) = "911-0024" : dList(41) = "福井県" & vbTab & "勝山市" & vbTab & "村岡町浄土寺"
        dList(42) = "911-0025" : dList(43) = "福井県" & vbTab & "勝山市" & vbTab & "村岡町五本寺"
        dList(44) = "911-0026" : dList(45) = "福井県" & vbTab & "勝山市" & vbTab & "村岡町黒原"
        ' From 911-0031 through 911-0035 each town is a plain name with no district prefix, one
        ' pair per code.
        dList(46) = "911-0031" : dList(47) = "福井県" & vbTab & "勝山市" & vbTab & "長山町"
        dList(48) = "911-0032" : dList(49) = "福井県" & vbTab & "勝山市" & vbTab & "芳野町"
        dList(50) = "911-0033" : dList(51) = "福井県" & vbTab & "勝山市" & vbTab & "栄町"
        dList(52) = "911-0034" : dList(53) = "福井県" & vbTab & "勝山市" & vbTab & "滝波町"
        dList(54) = "911-0035" : dList(55) = "福井県" & vbTab & "勝山市" & vbTab & "郡町"
        ' 911-0041 opens a run of three pairs at 56, 58 and 60. Each is a separate 荒土町 town, and
        ' all of them stay ahead of 911-0042 so the ascending order holds.
        dList(56) = "911-0041" : dList(57) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町北新在家"
        dList(58) = "911-0041" : dList(59) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町清水島"
        dList(60) = "911-0041" : dList(61) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町布市"
        dList(62) = "911-0042" : dList(63) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町田名部"
        dList(64) = "911-0042" : dList(65) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町松田"
        dList(66) = "911-0043" : dList(67) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町新保"
        dList(68) = "911-0044" : dList(69) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町松ケ崎"
        dList(70) = "911-0045" : dList(71) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町伊波"
        dList(72) = "911-0045" : dList(73) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町妙金島"
        dList(74) = "911-0046" : dList(75) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町中清水"
        dList(76) = "911-0046" : dList(77) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町堀名"
        ' 荒土町堀名中清水 joins the two names just before it, yet it is its own pair under the same
        ' 911-0046. The three entries stay separate rather than being merged into one address.
        dList(78) = "911-0046" : dList(79) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町堀名中清水"
        dList(80) = "911-0047" : dList(81) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町北宮地"
        ' The 911-0048 run begins here at index 82 with 荒土町境 and continues through 荒土町細野口 at 94.
        ' That is seven pairs under one code.
        dList(82) = "911-0048" : dList(83) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町境"
        dList(84) = "911-0048" : dList(85) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町新道"
        ' 911-0048 is repeated seven times, from 88 through 94, the longest run of one code in
        ' this list.
        dList(86) = "911-0048" : dList(87) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町戸倉"
        dList(88) = "911-0048" : dList(89) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町西ケ原"
        dList(90) = "911-0048" : dList(91) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町別所"
        dList(92) = "911-0048" : dList(93) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町細野"
        dList(94) = "911-0048" : dList(95) = "福井県" & vbTab & "勝山市" & vbTab & "荒土町細野口"
        ' 911-0051 takes three pairs, at 96, 98 and 100. The 北郷町 block runs from here to index
        ' 118.
        dList(96) = "911-0051" : dList(97) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町新町"
        dList(98) = "911-0051" : dList(99) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町志比原"
        dList(100) = "911-0051" : dList(101) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町檜曽谷"
        dList(102) = "911-0052" : dList(103) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町西妙金島"
        dList(104) = "911-0053" : dList(105) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町上森川"
        dList(106) = "911-0053" : dList(107) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町下森川"
        dList(108) = "911-0053" : dList(109) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町森川"
        dList(110) = "911-0054" : dList(111) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町東野"
        dList(112) = "911-0055" : dList(113) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町伊知地"
        dList(114) = "911-0055" : dList(115) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町岩屋"
        dList(116) = "911-0055" : dList(117) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町上野"
        ' This is the last pair before the 0800 range. Its code sits at 118 and its address at
        ' 119, so the next pair must start at 120.
        dList(118) = "911-0056" : dList(119) = "福井県" & vbTab & "勝山市" & vbTab & "北郷町坂東島"

        ' Codes jump here from 911-0056 to 911-0801. The blank lines only group ranges and have no
        ' effect on the array. Indexes carry on from 120 without a gap, so inserting a pair
        ' anywhere shifts every later index by 2, and all later literals must be renumbered.
        dList(120) = "911-0801" : dList(121) = "福井県" & vbTab & "勝山市" & vbTab & "沢町"
        ' Codes 911-0801 through 911-0806 each have exactly one town, so these six pairs fill
        ' indexes 120 to 131 in step with the code.
        dList(122) = "911-0802" : dList(123) = "福井県" & vbTab & "勝山市" & vbTab & "昭和町"
        dList(124) = "911-0803" : dList(125) = "福井県" & vbTab & "勝山市" & vbTab & "旭町"
        dList(126) = "911-0804" : dList(127) = "福井県" & vbTab & "勝山市" & vbTab & "元町"
        dList(128) = "911-0805" : dList(129) = "福井県" & vbTab & "勝山市" & vbTab & "立川町"
        dList(130) = "911-0806" : dList(131) = "福井県" & vbTab & "勝山市" & vbTab & "本町"

        ' 片瀬 and 片瀬町 are stored as two entries under 911-0811. The bare name and the 町 form are
        ' kept as separate addresses.
        dList(132) = "911-0811" : dList(133) = "福井県" & vbTab & "勝山市" & vbTab & "片瀬"
        dList(134) = "911-0811" : dList(135) = "福井県" & vbTab & "勝山市" & vbTab & "片瀬町"
        dList(136) = "911-0812" : dList(137) = "福井県" & vbTab & "勝山市" & vbTab & "猪野"
        dList(138) = "911-0813" : dList(139) = "福井県" & vbTab & "勝山市" & vbTab & "猪野口"
        dList(140) = "911-0814" : dList(141) = "福井県" & vbTab & "勝山市" & vbTab & "若猪野"
        dList(142) = "911-0815" : dList(143) = "福井県" & vbTab & "勝山市" & vbTab & "上高島"
        dList(144) = "911-0815" : dList(145) = "福井県" & vbTab & "勝山市" & vbTab & "北市"
        ' 911-0815 covers five towns, at 142, 144, 146, 148 and 150. They are not in any name
        ' order, only grouped by code.
        dList(146) = "911-0815" : dList(147) = "福井県" & vbTab & "勝山市" & vbTab & "下高島"
        dList(148) = "911-0815" : dList(149) = "福井県" & vbTab & "勝山市" & vbTab & "高島"
        dList(150) = "911-0815" : dList(151) = "福井県" & vbTab & "勝山市" & vbTab & "西高島"
        dList(152) = "911-0816" : dList(153) = "福井県" & vbTab & "勝山市" & vbTab & "猪野毛屋"
        dList(154) = "911-0816" : dList(155) = "福井県" & vbTab & "勝山市" & vbTab & "毛屋"
        dList(156) = "911-0816" : dList(157) = "福井県" & vbTab & "勝山市" & vbTab & "毛屋町"
        dList(158) = "911-0816" : dList(159) = "福井県" & vbTab & "勝山市" & vbTab & "下毛屋"
        dList(160) = "911-0817" : dList(161) = "福井県" & vbTab & "勝山市" & vbTab & "旭毛屋町"


        ' Two blank lines come before this line. Like the single ones, they have no effect, and
        ' index 162 directly follows 160.
        dList(162) = "911-0821" : dList(163) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町岡横江"
        dList(164) = "911-0822" : dList(165) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町神野"
        ' The town 平泉寺町平泉寺 repeats the district name. The third field holds it as one string, so
        ' the part after 平泉寺町 is not split off.
        dList(166) = "911-0822" : dList(167) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町平泉寺"
        dList(168) = "911-0823" : dList(169) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町赤尾"
        dList(170) = "911-0824" : dList(171) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町池ケ原"
        dList(172) = "911-0824" : dList(173) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町大矢谷"
        dList(174) = "911-0824" : dList(175) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町小矢谷"
        dList(176) = "911-0825" : dList(177) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町岩ケ野"
        ' 上野 ends a town name here under 911-0825 and also under 911-0055 as 北郷町上野. A town field
        ' has to be compared in full, not by its tail.
        dList(178) = "911-0825" : dList(179) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町上野"
        dList(180) = "911-0826" : dList(181) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町壁倉"
        dList(182) = "911-0827" : dList(183) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町笹尾"
        dList(184) = "911-0828" : dList(185) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町大渡"
        dList(186) = "911-0828" : dList(187) = "福井県" & vbTab & "勝山市" & vbTab & "平泉寺町経塚"

        ' The 遅羽町 block is 911-0831 to 911-0836. Its first code takes three pairs, at 188, 190 and
        ' 192.
        dList(188) = "911-0831" : dList(189) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町千代田"
        dList(190) = "911-0831" : dList(191) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町中島"
        dList(192) = "911-0831" : dList(193) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町比島"
        dList(194) = "911-0832" : dList(195) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町蓬生"
        dList(196) = "911-0833" : dList(197) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町北山"
        dList(198) = "911-0834" : dList(199) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町大袋"
        ' 遅羽町新道 here and 荒土町新道 under 911-0048 share the name 新道. Only the full town string and the
        ' code tell them apart.
        dList(200) = "911-0834" : dList(201) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町新道"
        ' The town field mixes kana and kanji as written. It is stored as-is with no
        ' normalization.
        dList(202) = "911-0835" : dList(203) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町ほう崎"
        dList(204) = "911-0836" : dList(205) = "福井県" & vbTab & "勝山市" & vbTab & "遅羽町下荒井"

        dList(206) = "911-0841" : dList(207) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町発坂"
        dList(208) = "911-0842" : dList(209) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町志田"
        dList(210) = "911-0843" : dList(211) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町杉俣"
        dList(212) = "911-0843" : dList(213) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町本郷"
        dList(214) = "911-0844" : dList(215) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町東遅羽口"
        dList(216) = "911-0844" : dList(217) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町西遅羽口"
        dList(218) = "911-0845" : dList(219) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町矢戸口"
        dList(220) = "911-0846" : dList(221) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町北西俣"
        dList(222) = "911-0847" : dList(223) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町西光寺"
        dList(224) = "911-0848" : dList(225) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町出村"
        dList(226) = "911-0848" : dList(227) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町保田"
        ' This assignment fills index 229, the array's upper bound. Every index from 0 to 229 has
        ' been assigned exactly once, so no element is Nothing when the array is passed on.
        dList(228) = "911-0848" : dList(229) = "福井県" & vbTab & "勝山市" & vbTab & "鹿谷町保田出村"

        ' iCode is handed to yubinSub unchanged together with the filled list, and yubinSub's
        ' result is returned as is.
        Return Me.yubinSub(iCode, dList)

    End Function

    ''' <summary>
    ''' 郵便番号リスト(内部処理用)
    ''' </summary>
    ''' <param name="iCode">都道府県番号</param>
    Private Function yubinListProc912(ByVal iCode As String) As String

        ' Same layout as the 911 list. The bound 327 gives 328 elements, which is 164 pairs, the
        ' last at 326 and 327. Every code here starts with 912, matching the method name. Changing
        ' the number of pairs means moving this bound by 2 per pair.
        Dim dList(327) As String
        ' City-level entry for 大野市, with an empty third field after the trailing tab.
        dList(0) = "912-0000" : dList(1) = "福井県" & vbTab & "大野市" & vbTab
        ' As in the 911 list, the first code with a town is pair 1, at indexes 2 and 3.
        dList(2) = "912-0001" : dList(3) = "福井県" & vbTab & "大野市" & vbTab & "大矢戸"
        dList(4) = "912-0002" : dList(5) = "福井県" & vbTab & "大野市" & vbTab & "小矢戸"
        ' 西大月 and 東大月 share 912-0003 at 6 and 8. Both pairs must stay together and ahead of
        ' 912-0004 at 10.
        dList(6) = "912-0003" : dList(7) = "福井県" & vbTab & "大野市" & vbTab & "西大月"
        dList(8) = "912-0003" : dList(9) = "福井県" & vbTab & "大野市" & vbTab & "東大月"
        dList(10) = "912-0004" : dList(11) = "福井県" & vbTab & "大野市" & vbTab & "中津川"
        dList(12) = "912-0005" : dList(13) = "福井県" & vbTab & "大野市" & vbTab & "太田"
        dList(14) = "912-0006" : dList(15) = "福井県" & vbTab & "大野市" & vbTab & "庄林"
        dList(16) = "912-0007" : dList(17) = "福井県" & vbTab & "大野市" & vbTab & "西市"
        ' The town field can be a single character, as with 矢. The field's length is not fixed.
        dList(18) = "912-0008" : dList(19) = "福井県" & vbTab & "大野市" & vbTab & "矢"
        dList(20) = "912-0011" : dList(21) = "福井県" & vbTab & "大野市" & vbTab & "南新在家"
        dList(22) = "912-0012" : dList(23) = "福井県" & vbTab & "大野市" & vbTab & "横枕"
        dList(24) = "912-0013" : dList(25) = "福井県" & vbTab & "大野市" & vbTab & "堂本"
        dList(26) = "912-0014" : dList(27) = "福井県" & vbTab & "大野市" & vbTab & "中保"
        ' 912-0015 holds one town, which completes the run of single pairs from 912-0004 at index
        ' 10 up to this entry at 28.
        dList(28) = "912-0015" : dList(29) = "福井県" & vbTab & "大野市" & vbTab & "中挾"
        dList(30) = "912-0016" : dList(31) = "福井県" & vbTab & "大野市" & vbTab & "友江"
        dList(32) = "912-0017" : dList(33) = "福井県" & vbTab & "大野市" & vbTab & "東中野"
        ' 912-0021 starts here at index 34, and its second pair at 36 follows at once.
        dList(34) = "912-0021" : dList(35) = "福井県" & vbTab & "大野市" & vbTab & "中野"
        ' 912-0021 maps to both 中野 and 中野町. Both pairs stay and stay adjacent, as with the other
        ' repeated codes in this list.
        dList(36) = "912-0021" : dList(37) = "福井県" & vbTab & "大野市" & vbTab & "中野町"
        dList(38) = "912-0022" : dList(39) = "福井県" & vbTab & "大野市" & vbTab & "陽明町"
        dList(40) = "912-0023" : dList(41) = "福井県" & vbTab & "大野市" & vbTab & "中荒井"
        ' This list often stores a bare name and its 町 form under one code as two pairs. Examples
        ' are 中荒井 and 中荒井町 here, 東中 and 東中町, 神明 and 神明町, 篠座 and 篠座町, and 水落 and 水落町.
        dList(42) = "912-0023" : dList(43) = "福井県" & vbTab & "大野市" & vbTab & "中荒井町"
        dList(44) = "912-0024" : dList(45) = "福井県" & vbTab & "大野市" & vbTab & "錦町"
        dList(46) = "912-0025" : dList(47) = "福井県" & vbTab & "大野市" & vbTab & "本町"
        dList(48) = "912-0026" : dList(49) = "福井県" & vbTab & "大野市" & vbTab & "要町"
        dList(50) = "912-0027" : dList(51) = "福井県" & vbTab & "大野市" & vbTab & "新町"
        dList(52) = "912-0031" : dList(53) = "福井県" & vbTab & "大野市" & vbTab & "月美町"
        dList(54) = "912-0032" : dList(55) = "福井県" & vbTab & "大野市" & vbTab & "清和町"
        dList(56) = "912-0033" : dList(57) = "福井県" & vbTab & "大野市" & vbTab & "美里町"
        dList(58) = "912-0034" : dList(59) = "福井県" & vbTab & "大野市" & vbTab & "吉野町"
        ' 912-0031 through 912-0036 each map to one 町 name, filling indexes 52 to 63.
        dList(60) = "912-0035" : dList(61) = "福井県" & vbTab & "大野市" & vbTab & "有明町"
        dList(62) = "912-0036" : dList(63) = "福井県" & vbTab & "大野市" & vbTab & "美川町"
        dList(64) = "912-0041" : dList(65) = "福井県" & vbTab & "大野市" & vbTab & "菖蒲池"
        dList(66) = "912-0042" : dList(67) = "福井県" & vbTab & "大野市" & vbTab & "東中"
        dList(68) = "912-0042" : dList(69) = "福井県" & vbTab & "大野市" & vbTab & "東中町"
        dList(70) = "912-0043" : dList(71) = "福井県" & vbTab & "大野市" & vbTab & "国時町"
        dList(72) = "912-0044" : dList(73) = "福井県" & vbTab & "大野市" & vbTab & "桜塚町"
        dList(74) = "912-0045" : dList(75) = "福井県" & vbTab & "大野市" & vbTab & "若杉町"
        dList(76) = "912-0046" : dList(77) = "福井県" & vbTab & "大野市" & vbTab & "神明"
        dList(78) = "912-0046" : dList(79) = "福井県" & vbTab & "大野市" & vbTab & "神明町"
        dList(80) = "912-0047" : dList(81) = "福井県" & vbTab & "大野市" & vbTab & "幸町"
        dList(82) = "912-0051" : dList(83) = "福井県" & vbTab & "大野市" & vbTab & "日吉町"
        dList(84) = "912-0052" : dList(85) = "福井県" & vbTab & "大野市" & vbTab & "弥生町"
        dList(86) = "912-0053" : dList(87) = "福井県" & vbTab & "大野市" & vbTab & "春日"
        dList(88) = "912-0054" : dList(89) = "福井県" & vbTab & "大野市" & vbTab & "糸魚町"
        dList(90) = "912-0055" : dList(91) = "福井県" & vbTab & "大野市" & vbTab & "高砂町"
        dList(92) = "912-0061" : dList(93) = "福井県" & vbTab & "大野市" & vbTab & "篠座"
        dList(94) = "912-0061" : dList(95) = "福井県" & vbTab & "大野市" & vbTab & "篠座町"
        dList(96) = "912-0062" : dList(97) = "福井県" & vbTab & "大野市" & vbTab & "千歳"
        ' 912-0063 covers two towns, at 98 and 100, that share the 阿難祖 prefix.
        dList(98) = "912-0063" : dList(99) = "福井県" & vbTab & "大野市" & vbTab & "阿難祖地頭方"
        dList(100) = "912-0063" : dList(101) = "福井県" & vbTab & "大野市" & vbTab & "阿難祖領家"
        dList(102) = "912-0064" : dList(103) = "福井県" & vbTab & "大野市" & vbTab & "上舌"
        dList(104) = "912-0065" : dList(105) = "福井県" & vbTab & "大野市" & vbTab & "下舌"
        dList(106) = "912-0066" : dList(107) = "福井県" & vbTab & "大野市" & vbTab & "南春日野"
        dList(108) = "912-0067" : dList(109) = "福井県" & vbTab & "大野市" & vbTab & "右近次郎"
        dList(110) = "912-0068" : dList(111) = "福井県" & vbTab & "大野市" & vbTab & "茜町"
        dList(112) = "912-0071" : dList(113) = "福井県" & vbTab & "大野市" & vbTab & "鍬掛"
        dList(114) = "912-0072" : dList(115) = "福井県" & vbTab & "大野市" & vbTab & "飯降"
        dList(116) = "912-0073" : dList(117) = "福井県" & vbTab & "大野市" & vbTab & "深井"
        dList(118) = "912-0074" : dList(119) = "福井県" & vbTab & "大野市" & vbTab & "上荒井"
        dList(120) = "912-0075" : dList(121) = "福井県" & vbTab & "大野市" & vbTab & "下黒谷"
        dList(122) = "912-0076" : dList(123) = "福井県" & vbTab & "大野市" & vbTab & "上黒谷"

        ' After the blank line the codes move from 912-0076 to 912-0081. Indexes continue at 124.
        dList(124) = "912-0081" : dList(125) = "福井県" & vbTab & "大野市" & vbTab & "元町"
        dList(126) = "912-0082" : dList(127) = "福井県" & vbTab & "大野市" & vbTab & "大和町"
        dList(128) = "912-0083" : dList(129) = "福井県" & vbTab & "大野市" & vbTab & "明倫町"
        dList(130) = "912-0084" : dList(131) = "福井県" & vbTab & "大野市" & vbTab & "天神町"
        dList(132) = "912-0085" : dList(133) = "福井県" & vbTab & "大野市" & vbTab & "新庄"
        dList(134) = "912-0086" : dList(135) = "福井県" & vbTab & "大野市" & vbTab & "泉町"
        ' 泉町 and 清水 share 912-0086 despite having unrelated names, and 亀山 and 城町 do the same under
        ' 912-0087.
        dList(136) = "912-0086" : dList(137) = "福井県" & vbTab & "大野市" & vbTab & "清水"
        dList(138) = "912-0087" : dList(139) = "福井県" & vbTab & "大野市" & vbTab & "亀山"
        dList(140) = "912-0087" : dList(141) = "福井県" & vbTab & "大野市" & vbTab & "城町"
        dList(142) = "912-0088" : dList(143) = "福井県" & vbTab & "大野市" & vbTab & "水落"
        dList(144) = "912-0088" : dList(145) = "福井県" & vbTab & "大野市" & vbTab & "水落町"

        ' 912-0091 takes two pairs, at 146 and 148, and the 009x group ends with 912-0095 at 156.
        dList(146) = "912-0091" : dList(147) = "福井県" & vbTab & "大野市" & vbTab & "犬山"
        dList(148) = "912-0091" : dList(149) = "福井県" & vbTab & "大野市" & vbTab & "牛ケ原"
        dList(150) = "912-0092" : dList(151) = "福井県" & vbTab & "大野市" & vbTab & "清瀧"
        dList(152) = "912-0093" : dList(153) = "福井県" & vbTab & "大野市" & vbTab & "中丁"
        dList(154) = "912-0094" : dList(155) = "福井県" & vbTab & "大野市" & vbTab & "上丁"
        dList(156) = "912-0095" : dList(157) = "福井県" & vbTab & "大野市" & vbTab & "下丁"

        ' The codes jump from 912-0095 to 912-0131, skipping all of 0096 to 0130. The pairs still
        ' run on from index 158.
        dList(158) = "912-0131" : dList(159) = "福井県" & vbTab & "大野市" & vbTab & "南六呂師"
        dList(160) = "912-0132" : dList(161) = "福井県" & vbTab & "大野市" & vbTab & "大月"
        dList(162) = "912-0133" : dList(163) = "福井県" & vbTab & "大野市" & vbTab & "御領"
        dList(164) = "912-0134" : dList(165) = "福井県" & vbTab & "大野市" & vbTab & "石谷"
        dList(166) = "912-0135" : dList(167) = "福井県" & vbTab & "大野市" & vbTab & "森本"
        dList(168) = "912-0136" : dList(169) = "福井県" & vbTab & "大野市" & vbTab & "松丸"
        dList(170) = "912-0137" : dList(171) = "福井県" & vbTab & "大野市" & vbTab & "萩ケ野"
        dList(172) = "912-0138" : dList(173) = "福井県" & vbTab & "大野市" & vbTab & "花房"
        dList(174) = "912-0139" : dList(175) = "福井県" & vbTab & "大野市" & vbTab & "不動堂"
        ' 912-0139 is followed by 912-0141. The 013x and 014x groups sit together with no blank
        ' line between them.
        dList(176) = "912-0141" : dList(177) = "福井県" & vbTab & "大野市" & vbTab & "橋爪"
        dList(178) = "912-0142" : dList(179) = "福井県" & vbTab & "大野市" & vbTab & "蓑道"
        dList(180) = "912-0143" : dList(181) = "福井県" & vbTab & "大野市" & vbTab & "金山"
        dList(182) = "912-0144" : dList(183) = "福井県" & vbTab & "大野市" & vbTab & "小黒見"
        dList(184) = "912-0145" : dList(185) = "福井県" & vbTab & "大野市" & vbTab & "堂嶋"
        dList(186) = "912-0146" : dList(187) = "福井県" & vbTab & "大野市" & vbTab & "落合"
        dList(188) = "912-0147" : dList(189) = "福井県" & vbTab & "大野市" & vbTab & "柿ケ嶋"
        dList(190) = "912-0148" : dList(191) = "福井県" & vbTab & "大野市" & vbTab & "八町"
        dList(192) = "912-0149" : dList(193) = "福井県" & vbTab & "大野市" & vbTab & "伏石"

        ' 912-0151 to 912-0155 form a block of five single pairs, at indexes 194 to 203.
        dList(194) = "912-0151" : dList(195) = "福井県" & vbTab & "大野市" & vbTab & "上打波"
        dList(196) = "912-0152" : dList(197) = "福井県" & vbTab & "大野市" & vbTab & "下打波"
        dList(198) = "912-0153" : dList(199) = "福井県" & vbTab & "大野市" & vbTab & "仏原"
        dList(200) = "912-0154" : dList(201) = "福井県" & vbTab & "大野市" & vbTab & "東勝原"
        dList(202) = "912-0155" : dList(203) = "福井県" & vbTab & "大野市" & vbTab & "西勝原"

        ' Codes jump from 912-0222 to 912-0201's range start at 912-0201, while indexes continue
        ' from 204 with no gap.
        dList(204) = "912-0201" : dList(205) = "福井県" & vbTab & "大野市" & vbTab & "朝日前坂"
        ' From 912-0201 through 912-0207 there is one town per code, at indexes 204 to 217.
        dList(206) = "912-0202" : dList(207) = "福井県" & vbTab & "大野市" & vbTab & "角野前坂"
        dList(208) = "912-0203" : dList(209) = "福井県" & vbTab & "大野市" & vbTab & "後野"
        dList(210) = "912-0204" : dList(211) = "福井県" & vbTab & "大野市" & vbTab & "貝皿"
        dList(212) = "912-0205" : dList(213) = "福井県" & vbTab & "大野市" & vbTab & "朝日"
        dList(214) = "912-0206" : dList(215) = "福井県" & vbTab & "大野市" & vbTab & "板倉"
        dList(216) = "912-0207" : dList(217) = "福井県" & vbTab & "大野市" & vbTab & "下山"
        ' The codes move from 912-0207 to 912-0211 with no blank line. 912-0211 to 912-0218 run to
        ' index 233.
        dList(218) = "912-0211" : dList(219) = "福井県" & vbTab & "大野市" & vbTab & "下半原"
        dList(220) = "912-0212" : dList(221) = "福井県" & vbTab & "大野市" & vbTab & "箱ケ瀬"
        dList(222) = "912-0213" : dList(223) = "福井県" & vbTab & "大野市" & vbTab & "野尻"
        dList(224) = "912-0214" : dList(225) = "福井県" & vbTab & "大野市" & vbTab & "長野"
        dList(226) = "912-0215" : dList(227) = "福井県" & vbTab & "大野市" & vbTab & "下大納"
        dList(228) = "912-0216" : dList(229) = "福井県" & vbTab & "大野市" & vbTab & "上大納"
        dList(230) = "912-0217" : dList(231) = "福井県" & vbTab & "大野市" & vbTab & "角野"
        dList(232) = "912-0218" : dList(233) = "福井県" & vbTab & "大野市" & vbTab & "川合"

        ' 912-0221 and 912-0222 form the smallest group in this list: two pairs at 234 to 237.
        dList(234) = "912-0221" : dList(235) = "福井県" & vbTab & "大野市" & vbTab & "上半原"
        dList(236) = "912-0222" : dList(237) = "福井県" & vbTab & "大野市" & vbTab & "東市布"

        ' Codes jump from 912-0222 to 912-0401, while indexes continue from 238 with no gap.
        dList(238) = "912-0401" : dList(239) = "福井県" & vbTab & "大野市" & vbTab & "吉"
        ' 912-0401 through 912-0405 are single pairs. 912-0411 then follows directly at 248 with
        ' no blank line.
        dList(240) = "912-0402" : dList(241) = "福井県" & vbTab & "大野市" & vbTab & "北御門"
        dList(242) = "912-0403" : dList(243) = "福井県" & vbTab & "大野市" & vbTab & "森政領家"
        dList(244) = "912-0404" : dList(245) = "福井県" & vbTab & "大野市" & vbTab & "猪島"
        dList(246) = "912-0405" : dList(247) = "福井県" & vbTab & "大野市" & vbTab & "森政地頭"
        dList(248) = "912-0411" : dList(249) = "福井県" & vbTab & "大野市" & vbTab & "友兼"
        dList(250) = "912-0412" : dList(251) = "福井県" & vbTab & "大野市" & vbTab & "御給"
        dList(252) = "912-0413" : dList(253) = "福井県" & vbTab & "大野市" & vbTab & "東山"
        dList(254) = "912-0414" : dList(255) = "福井県" & vbTab & "大野市" & vbTab & "野中"
        dList(256) = "912-0415" : dList(257) = "福井県" & vbTab & "大野市" & vbTab & "稲郷"
        dList(258) = "912-0416" : dList(259) = "福井県" & vbTab & "大野市" & vbTab & "開発"
        dList(260) = "912-0421" : dList(261) = "福井県" & vbTab & "大野市" & vbTab & "五條方"
        dList(262) = "912-0422" : dList(263) = "福井県" & vbTab & "大野市" & vbTab & "佐開"
        dList(264) = "912-0423" : dList(265) = "福井県" & vbTab & "大野市" & vbTab & "下若生子"
        dList(266) = "912-0424" : dList(267) = "福井県" & vbTab & "大野市" & vbTab & "今井"
        dList(268) = "912-0425" : dList(269) = "福井県" & vbTab & "大野市" & vbTab & "平沢"
        dList(270) = "912-0426" : dList(271) = "福井県" & vbTab & "大野市" & vbTab & "西山"
        dList(272) = "912-0427" : dList(273) = "福井県" & vbTab & "大野市" & vbTab & "森山"
        ' 912-0431 is the only code in the 04xx block with two towns, 下据 at 274 and 西里 at 276.
        dList(274) = "912-0431" : dList(275) = "福井県" & vbTab & "大野市" & vbTab & "下据"
        dList(276) = "912-0431" : dList(277) = "福井県" & vbTab & "大野市" & vbTab & "西里"
        dList(278) = "912-0432" : dList(279) = "福井県" & vbTab & "大野市" & vbTab & "下郷"
        dList(280) = "912-0433" : dList(281) = "福井県" & vbTab & "大野市" & vbTab & "木本"
        dList(282) = "912-0434" : dList(283) = "福井県" & vbTab & "大野市" & vbTab & "宝慶寺"
        dList(284) = "912-0435" : dList(285) = "福井県" & vbTab & "大野市" & vbTab & "榎"
        dList(286) = "912-0436" : dList(287) = "福井県" & vbTab & "大野市" & vbTab & "西据"
        dList(288) = "912-0437" : dList(289) = "福井県" & vbTab & "大野市" & vbTab & "中据"

        ' The codes jump from 912-0437 to 912-0801 with only a blank line between them. The pairs
        ' continue at 290 and 291.
        dList(290) = "912-0801" : dList(291) = "福井県" & vbTab & "大野市" & vbTab & "新河原"
        dList(292) = "912-0802" : dList(293) = "福井県" & vbTab & "大野市" & vbTab & "新田"
        dList(294) = "912-0803" : dList(295) = "福井県" & vbTab & "大野市" & vbTab & "富嶋"
        dList(296) = "912-0804" : dList(297) = "福井県" & vbTab & "大野市" & vbTab & "森目"
        dList(298) = "912-0805" : dList(299) = "福井県" & vbTab & "大野市" & vbTab & "土布子"
        dList(300) = "912-0811" : dList(301) = "福井県" & vbTab & "大野市" & vbTab & "土打"
        dList(302) = "912-0812" : dList(303) = "福井県" & vbTab & "大野市" & vbTab & "富塚"
        ' 大野市上野 differs from 勝山市平泉寺町上野 and 勝山市北郷町上野 only in its second and third fields, so the
        ' city field is needed to tell the 上野 entries apart.
        dList(304) = "912-0813" : dList(305) = "福井県" & vbTab & "大野市" & vbTab & "上野"
        dList(306) = "912-0814" : dList(307) = "福井県" & vbTab & "大野市" & vbTab & "上麻生嶋"
        dList(308) = "912-0814" : dList(309) = "福井県" & vbTab & "大野市" & vbTab & "川嶋"
        dList(310) = "912-0815" : dList(311) = "福井県" & vbTab & "大野市" & vbTab & "下麻生嶋"
        dList(312) = "912-0821" : dList(313) = "福井県" & vbTab & "大野市" & vbTab & "七板"
        dList(314) = "912-0822" : dList(315) = "福井県" & vbTab & "大野市" & vbTab & "下唯野"
        dList(316) = "912-0823" : dList(317) = "福井県" & vbTab & "大野市" & vbTab & "蕨生"
        dList(318) = "912-0824" : dList(319) = "福井県" & vbTab & "大野市" & vbTab & "木落"
        dList(320) = "912-0825" : dList(321) = "福井県" & vbTab & "大野市" & vbTab & "新塚原"
        ' 新塚原 and 塚原 share 912-0825, at 320 and 322. One is the other name with a prefix.
        dList(322) = "912-0825" : dList(323) = "福井県" & vbTab & "大野市" & vbTab & "塚原"
        dList(324) = "912-0826" : dList(325) = "福井県" & vbTab & "大野市" & vbTab & "井ノ口"
        ' The last pair fills index 327, the array's bound. Indexes 0 to 327 are each assigned
        ' once, for 164 pairs.
        dList(326) = "912-0827" : dList(327) = "福井県" & vbTab & "大野市" & vbTab & "田野"

        ' iCode is handed to yubinSub unchanged together with the filled list, and yubinSub's
        ' result is returned as is.
        Return Me.yubinSub(iCode, dList)

    End Function

    ''' <summary>
    ''' 郵便番号リスト(内部処理用)
    ''' </summary>
    ''' <param name="iCode">都道府県番号</param>
    Private Function yubinListProc913(ByVal iCode As String) As String

        ' The bound 103 gives 104 elements, which is 52 pairs, the last at 102 and 103. Unlike the
        ' other two lists, this one has no -0000 entry. It starts at 913-0001, and every address
        ' carries a town in its third field. Every code here starts with 913, matching the method
        ' name.
        Dim dList(103) As String
        ' Index 0 already holds a code with a town, 913-0001, so this list has nothing at index 1
        ' that ends in an empty field.
        dList(0) = "913-0001" : dList(1) = "福井県" & vbTab & "坂井市" & vbTab & "三国町池上"
        dList(2) = "913-0002" : dList(3) = "福井県" & vbTab & "坂井市" & vbTab & "三国町加戸"
        dList(4) = "913-0003" : dList(5) = "福井県" & vbTab & "坂井市" & vbTab & "三国町西谷"
        dList(6) = "913-0004" : dList(7) = "福井県" & vbTab & "坂井市" & vbTab & "三国町平山"
        dList(8) = "913-0005" : dList(9) = "福井県" & vbTab & "坂井市" & vbTab & "三国町浜地"

        ' In this list the blank lines group codes by their tens digit. 913-0005 at 8 is followed
        ' by 913-0011 at 10.
        dList(10) = "913-0011" : dList(11) = "福井県" & vbTab & "坂井市" & vbTab & "三国町水居"
        dList(12) = "913-0012" : dList(13) = "福井県" & vbTab & "坂井市" & vbTab & "三国町西今市"
        dList(14) = "913-0013" : dList(15) = "福井県" & vbTab & "坂井市" & vbTab & "三国町藤沢"
        dList(16) = "913-0014" : dList(17) = "福井県" & vbTab & "坂井市" & vbTab & "三国町玉江"
        dList(18) = "913-0015" : dList(19) = "福井県" & vbTab & "坂井市" & vbTab & "三国町野中"
        dList(20) = "913-0016" : dList(21) = "福井県" & vbTab & "坂井市" & vbTab & "三国町三国東"
        dList(22) = "913-0017" : dList(23) = "福井県" & vbTab & "坂井市" & vbTab & "三国町竹松"

        ' The 002x group, 913-0021 to 913-0027, is seven single pairs at indexes 24 to 37.
        dList(24) = "913-0021" : dList(25) = "福井県" & vbTab & "坂井市" & vbTab & "三国町楽円"
        dList(26) = "913-0022" : dList(27) = "福井県" & vbTab & "坂井市" & vbTab & "三国町油屋"
        dList(28) = "913-0023" : dList(29) = "福井県" & vbTab & "坂井市" & vbTab & "三国町石丸"
        dList(30) = "913-0024" : dList(31) = "福井県" & vbTab & "坂井市" & vbTab & "三国町池見"
        dList(32) = "913-0025" : dList(33) = "福井県" & vbTab & "坂井市" & vbTab & "三国町川崎"
        dList(34) = "913-0026" : dList(35) = "福井県" & vbTab & "坂井市" & vbTab & "三国町殿島"
        dList(36) = "913-0027" : dList(37) = "福井県" & vbTab & "坂井市" & vbTab & "三国町汐見"

        ' The 003x group runs from index 38 to 61. Its last code takes four pairs.
        dList(38) = "913-0031" : dList(39) = "福井県" & vbTab & "坂井市" & vbTab & "三国町新保"
        dList(40) = "913-0032" : dList(41) = "福井県" & vbTab & "坂井市" & vbTab & "三国町山岸"
        dList(42) = "913-0033" : dList(43) = "福井県" & vbTab & "坂井市" & vbTab & "三国町下野"
        dList(44) = "913-0034" : dList(45) = "福井県" & vbTab & "坂井市" & vbTab & "三国町西野中"
        dList(46) = "913-0035" : dList(47) = "福井県" & vbTab & "坂井市" & vbTab & "三国町沖野々"
        ' 913-0035 maps to two towns at 46 and 48, kept adjacent like every repeated code.
        dList(48) = "913-0035" : dList(49) = "福井県" & vbTab & "坂井市" & vbTab & "三国町横越"
        ' 913-0036 and 913-0037 each have one town, at 50 and 52, between the two repeated codes.
        dList(50) = "913-0036" : dList(51) = "福井県" & vbTab & "坂井市" & vbTab & "三国町米納津"
        dList(52) = "913-0037" : dList(53) = "福井県" & vbTab & "坂井市" & vbTab & "三国町黒目"
        ' 913-0038 is repeated four times, from 54 through 60. A new town under this code goes
        ' next to these four, and the bound rises by 2.
        dList(54) = "913-0038" : dList(55) = "福井県" & vbTab & "坂井市" & vbTab & "三国町黒目テクノポート"
        ' 三国町黒目 at 53 and 三国町黒目テクノポート at 55 are separate entries with different codes, 913-0037
        ' and 913-0038, even though one name begins with the other.
        dList(56) = "913-0038" : dList(57) = "福井県" & vbTab & "坂井市" & vbTab & "三国町新保テクノポート"
        dList(58) = "913-0038" : dList(59) = "福井県" & vbTab & "坂井市" & vbTab & "三国町山岸テクノポート"
        dList(60) = "913-0038" : dList(61) = "福井県" & vbTab & "坂井市" & vbTab & "三国町米納津テクノポート"

        ' 913-0041 through 913-0048 are eight single pairs, at indexes 62 to 77.
        dList(62) = "913-0041" : dList(63) = "福井県" & vbTab & "坂井市" & vbTab & "三国町覚善"
        dList(64) = "913-0042" : dList(65) = "福井県" & vbTab & "坂井市" & vbTab & "三国町中央"
        dList(66) = "913-0043" : dList(67) = "福井県" & vbTab & "坂井市" & vbTab & "三国町錦"
        dList(68) = "913-0044" : dList(69) = "福井県" & vbTab & "坂井市" & vbTab & "三国町山王"
        dList(70) = "913-0045" : dList(71) = "福井県" & vbTab & "坂井市" & vbTab & "三国町南本町"
        dList(72) = "913-0046" : dList(73) = "福井県" & vbTab & "坂井市" & vbTab & "三国町北本町"
        dList(74) = "913-0047" : dList(75) = "福井県" & vbTab & "坂井市" & vbTab & "三国町神明"
        dList(76) = "913-0048" : dList(77) = "福井県" & vbTab & "坂井市" & vbTab & "三国町緑ケ丘"

        ' The 005x group holds 913-0051 to 913-0058, one town each, at indexes 78 to 93.
        dList(78) = "913-0051" : dList(79) = "福井県" & vbTab & "坂井市" & vbTab & "三国町嵩"
        dList(80) = "913-0052" : dList(81) = "福井県" & vbTab & "坂井市" & vbTab & "三国町運動公園"
        dList(82) = "913-0053" : dList(83) = "福井県" & vbTab & "坂井市" & vbTab & "三国町青葉台"
        dList(84) = "913-0054" : dList(85) = "福井県" & vbTab & "坂井市" & vbTab & "三国町滝谷"
        dList(86) = "913-0055" : dList(87) = "福井県" & vbTab & "坂井市" & vbTab & "三国町つつじが丘"
        dList(88) = "913-0056" : dList(89) = "福井県" & vbTab & "坂井市" & vbTab & "三国町宿"
        dList(90) = "913-0057" : dList(91) = "福井県" & vbTab & "坂井市" & vbTab & "三国町米ケ脇"
        dList(92) = "913-0058" : dList(93) = "福井県" & vbTab & "坂井市" & vbTab & "三国町新宿"

        ' The final group starts with 913-0061 at index 94. It runs to 913-0065 at 102.
        dList(94) = "913-0061" : dList(95) = "福井県" & vbTab & "坂井市" & vbTab & "三国町梶"
        dList(96) = "913-0062" : dList(97) = "福井県" & vbTab & "坂井市" & vbTab & "三国町陣ケ岡"
        ' 三国町安島東尋坊 at 913-0063 and 三国町安島 at 913-0064 are kept apart by code, even though one name
        ' extends the other.
        dList(98) = "913-0063" : dList(99) = "福井県" & vbTab & "坂井市" & vbTab & "三国町安島東尋坊"
        dList(100) = "913-0064" : dList(101) = "福井県" & vbTab & "坂井市" & vbTab & "三国町安島"
        ' The last pair fills index 103, the array's bound, so all 104 elements are set before the
        ' call below.
        dList(102) = "913-0065" : dList(103) = "福井県" & vbTab & "坂井市" & vbTab & "三国町崎"

        ' iCode is handed to yubinSub unchanged together with the filled list, and yubinSub's
        ' result is returned as is.
        Return Me.yubinSub(iCode, dList)

    End Function

End Class
