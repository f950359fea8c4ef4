' Maps Japanese postal codes beginning 761 and 762 to address text. Each function builds a flat
' string array in which every even slot holds a code (three digits, a hyphen, four digits) and the
' next odd slot holds the prefecture, the city or county-and-town, and the town area, joined by
' tab characters. Each function passes the code it was given, together with its freshly built
' array, to yubinSub and returns exactly what yubinSub returns. The array is local and rebuilt on
' every call, not kept in a field, so the two functions share no state and may be called in any
' order.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Builds the table for codes beginning 761. This function does no trimming, hyphen handling or
    ''' validation of iCode itself; the argument is passed on to yubinSub unchanged.
    ''' </summary>
    Private Function yubinListProc761(ByVal iCode As String) As String

        ' The bound 425 is the last index, so the array has 426 slots, enough for 213 code/address
        ' pairs. Pair k uses slots 2k and 2k+1, so the final pair, number 212, lands in slots 424
        ' and 425. Adding a pair means raising this bound by 2, or the new assignments throw
        ' IndexOutOfRangeException at run time; raising it further without filling the slots
        ' leaves those slots as Nothing.
        Dim dList(425) As String
        ' Each line stores one pair with two statements joined by a colon: the code goes into the
        ' even slot and the tab-joined address into the following odd slot. Here 761-0101 goes in
        ' slot 0, and 香川県, 高松市 and 春日町 go in slot 1. Keeping both indexes on one line puts them
        ' side by side, so an off-by-one shift is easy to spot.
        dList(0) = "761-0101" : dList(1) = "香川県" & vbTab & "高松市" & vbTab & "春日町"
        ' The trailing apostrophe notes on some lines are Visual Basic comments outside the string
        ' literal, so they never become part of the stored address text.
        dList(2) = "761-0102" : dList(3) = "香川県" & vbTab & "高松市" & vbTab & "新田町甲" '２字の「上第二学区」
        dList(4) = "761-0103" : dList(5) = "香川県" & vbTab & "高松市" & vbTab & "新田町乙" '３字の「上第三学区」
        dList(6) = "761-0104" : dList(7) = "香川県" & vbTab & "高松市" & vbTab & "高松町"
        dList(8) = "761-0111" : dList(9) = "香川県" & vbTab & "高松市" & vbTab & "屋島東町"
        dList(10) = "761-0112" : dList(11) = "香川県" & vbTab & "高松市" & vbTab & "屋島中町"
        dList(12) = "761-0113" : dList(13) = "香川県" & vbTab & "高松市" & vbTab & "屋島西町"
        dList(14) = "761-0121" : dList(15) = "香川県" & vbTab & "高松市" & vbTab & "牟礼町牟礼"
        dList(16) = "761-0122" : dList(17) = "香川県" & vbTab & "高松市" & vbTab & "牟礼町大町" '１３Ａ９Ｂ以外
        dList(18) = "761-0123" : dList(19) = "香川県" & vbTab & "高松市" & vbTab & "牟礼町原"
        ' Codes are not contiguous. 761-0130 is followed directly by 761-0301, and only listed
        ' codes get a slot, so a code in the gap such as 761-0200 has no pair anywhere in this
        ' array.
        dList(20) = "761-0130" : dList(21) = "香川県" & vbTab & "高松市" & vbTab & "庵治町"
        dList(22) = "761-0301" : dList(23) = "香川県" & vbTab & "高松市" & vbTab & "林町"
        dList(24) = "761-0302" : dList(25) = "香川県" & vbTab & "高松市" & vbTab & "上林町"
        dList(26) = "761-0303" : dList(27) = "香川県" & vbTab & "高松市" & vbTab & "六条町"
        dList(28) = "761-0311" : dList(29) = "香川県" & vbTab & "高松市" & vbTab & "元山町"
        dList(30) = "761-0312" : dList(31) = "香川県" & vbTab & "高松市" & vbTab & "東山崎町"
        dList(32) = "761-0313" : dList(33) = "香川県" & vbTab & "高松市" & vbTab & "下田井町"
        dList(34) = "761-0321" : dList(35) = "香川県" & vbTab & "高松市" & vbTab & "前田西町"
        dList(36) = "761-0322" : dList(37) = "香川県" & vbTab & "高松市" & vbTab & "前田東町"
        dList(38) = "761-0323" : dList(39) = "香川県" & vbTab & "高松市" & vbTab & "亀田町"
        dList(40) = "761-0431" : dList(41) = "香川県" & vbTab & "高松市" & vbTab & "小村町"
        dList(42) = "761-0432" : dList(43) = "香川県" & vbTab & "高松市" & vbTab & "亀田南町"
        dList(44) = "761-0433" : dList(45) = "香川県" & vbTab & "高松市" & vbTab & "十川西町"
        dList(46) = "761-0434" : dList(47) = "香川県" & vbTab & "高松市" & vbTab & "十川東町"
        dList(48) = "761-0441" : dList(49) = "香川県" & vbTab & "高松市" & vbTab & "由良町"
        dList(50) = "761-0442" : dList(51) = "香川県" & vbTab & "高松市" & vbTab & "川島本町"
        dList(52) = "761-0443" : dList(53) = "香川県" & vbTab & "高松市" & vbTab & "川島東町"
        dList(54) = "761-0444" : dList(55) = "香川県" & vbTab & "高松市" & vbTab & "池田町"
        dList(56) = "761-0445" : dList(57) = "香川県" & vbTab & "高松市" & vbTab & "西植田町"
        dList(58) = "761-0446" : dList(59) = "香川県" & vbTab & "高松市" & vbTab & "東植田町"
        dList(60) = "761-0450" : dList(61) = "香川県" & vbTab & "高松市" & vbTab & "三谷町"

        ' From here the middle field holds the county-and-town 木田郡三木町 instead of a city. That
        ' field therefore holds whichever second-level name applies and is not always a city.
        dList(62) = "761-0611" : dList(63) = "香川県" & vbTab & "木田郡三木町" & vbTab & "田中"
        dList(64) = "761-0612" : dList(65) = "香川県" & vbTab & "木田郡三木町" & vbTab & "氷上"
        dList(66) = "761-0613" : dList(67) = "香川県" & vbTab & "木田郡三木町" & vbTab & "上高岡"
        dList(68) = "761-0614" : dList(69) = "香川県" & vbTab & "木田郡三木町" & vbTab & "朝倉"
        dList(70) = "761-0615" : dList(71) = "香川県" & vbTab & "木田郡三木町" & vbTab & "小蓑"
        ' The town field here is an empty string, so the stored value ends in a tab right after
        ' 木田郡三木町. Splitting it on tabs still yields three parts, the third one empty. The same
        ' pattern recurs for 761-2300, 761-3110, 761-4100, 761-4300 and 762-0000.
        dList(72) = "761-0700" : dList(73) = "香川県" & vbTab & "木田郡三木町" & vbTab & ""
        dList(74) = "761-0701" : dList(75) = "香川県" & vbTab & "木田郡三木町" & vbTab & "池戸"
        dList(76) = "761-0702" : dList(77) = "香川県" & vbTab & "木田郡三木町" & vbTab & "平木"
        dList(78) = "761-0703" : dList(79) = "香川県" & vbTab & "木田郡三木町" & vbTab & "鹿伏"
        dList(80) = "761-0704" : dList(81) = "香川県" & vbTab & "木田郡三木町" & vbTab & "下高岡"
        dList(82) = "761-0705" : dList(83) = "香川県" & vbTab & "木田郡三木町" & vbTab & "井上"
        dList(84) = "761-0821" : dList(85) = "香川県" & vbTab & "木田郡三木町" & vbTab & "鹿庭"
        dList(86) = "761-0822" : dList(87) = "香川県" & vbTab & "木田郡三木町" & vbTab & "奥山"
        dList(88) = "761-0823" : dList(89) = "香川県" & vbTab & "木田郡三木町" & vbTab & "井戸"

        ' The さぬき市 block has only five codes, 761-0901 to 761-0905, which fill slots 90 to 99.
        dList(90) = "761-0901" : dList(91) = "香川県" & vbTab & "さぬき市" & vbTab & "大川町富田西"
        dList(92) = "761-0902" : dList(93) = "香川県" & vbTab & "さぬき市" & vbTab & "大川町富田中"
        dList(94) = "761-0903" : dList(95) = "香川県" & vbTab & "さぬき市" & vbTab & "大川町富田東"
        dList(96) = "761-0904" : dList(97) = "香川県" & vbTab & "さぬき市" & vbTab & "大川町田面"
        dList(98) = "761-0905" : dList(99) = "香川県" & vbTab & "さぬき市" & vbTab & "大川町南川"

        ' 高松市 returns at 761-1401 after the 三木町 and さぬき市 blocks. The blank lines in this list only
        ' group entries visually; they do not affect any index.
        dList(100) = "761-1401" : dList(101) = "香川県" & vbTab & "高松市" & vbTab & "香南町岡"
        dList(102) = "761-1402" : dList(103) = "香川県" & vbTab & "高松市" & vbTab & "香南町由佐"
        dList(104) = "761-1403" : dList(105) = "香川県" & vbTab & "高松市" & vbTab & "香南町吉光"
        dList(106) = "761-1404" : dList(107) = "香川県" & vbTab & "高松市" & vbTab & "香南町横井"
        dList(108) = "761-1405" : dList(109) = "香川県" & vbTab & "高松市" & vbTab & "香南町池内"
        dList(110) = "761-1406" : dList(111) = "香川県" & vbTab & "高松市" & vbTab & "香南町西庄"
        ' The four codes 761-1501 to 761-1504 carry identical address text ending in 塩江町安原下, so
        ' the same address maps back to four codes. Each of those codes still appears in only one
        ' pair.
        dList(112) = "761-1501" : dList(113) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原下"
        dList(114) = "761-1502" : dList(115) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原下"
        dList(116) = "761-1503" : dList(117) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原下"
        dList(118) = "761-1504" : dList(119) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原下"

        dList(120) = "761-1611" : dList(121) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原上"
        dList(122) = "761-1612" : dList(123) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原上東"
        dList(124) = "761-1613" : dList(125) = "香川県" & vbTab & "高松市" & vbTab & "塩江町上西甲"
        dList(126) = "761-1614" : dList(127) = "香川県" & vbTab & "高松市" & vbTab & "塩江町上西乙"
        ' 761-1615 appears twice, in slots 128 and 130, with different town fields, 塩江町安原下上小田 and
        ' 塩江町安原下炭谷. Which of them a lookup yields, or whether both are yielded, depends on how
        ' yubinSub walks the array.
        dList(128) = "761-1615" : dList(129) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原下上小田"
        dList(130) = "761-1615" : dList(131) = "香川県" & vbTab & "高松市" & vbTab & "塩江町安原下炭谷"
        dList(132) = "761-1616" : dList(133) = "香川県" & vbTab & "高松市" & vbTab & "菅沢町"

        dList(134) = "761-1701" : dList(135) = "香川県" & vbTab & "高松市" & vbTab & "香川町大野"
        dList(136) = "761-1702" : dList(137) = "香川県" & vbTab & "高松市" & vbTab & "香川町寺井"
        dList(138) = "761-1703" : dList(139) = "香川県" & vbTab & "高松市" & vbTab & "香川町浅野"
        dList(140) = "761-1704" : dList(141) = "香川県" & vbTab & "高松市" & vbTab & "香川町川内原"
        dList(142) = "761-1705" : dList(143) = "香川県" & vbTab & "高松市" & vbTab & "香川町川東下"
        dList(144) = "761-1706" : dList(145) = "香川県" & vbTab & "高松市" & vbTab & "香川町川東上"
        dList(146) = "761-1707" : dList(147) = "香川県" & vbTab & "高松市" & vbTab & "香川町東谷"
        dList(148) = "761-1708" : dList(149) = "香川県" & vbTab & "高松市" & vbTab & "香川町安原下"

        dList(150) = "761-2101" : dList(151) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "畑田"
        dList(152) = "761-2102" : dList(153) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "千疋"
        dList(154) = "761-2103" : dList(155) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "陶"
        dList(156) = "761-2201" : dList(157) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "枌所東"
        dList(158) = "761-2202" : dList(159) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "枌所西"
        dList(160) = "761-2203" : dList(161) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "山田上"
        dList(162) = "761-2204" : dList(163) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "山田下"
        dList(164) = "761-2205" : dList(165) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "東分"
        dList(166) = "761-2206" : dList(167) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "西分"
        dList(168) = "761-2207" : dList(169) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "羽床上"
        dList(170) = "761-2208" : dList(171) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "牛川"
        dList(172) = "761-2300" : dList(173) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & ""
        dList(174) = "761-2304" : dList(175) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "萱原"
        ' 滝宮 appears here under 綾歌郡綾川町 and again at 761-4134 under 小豆郡土庄町. The town name alone
        ' therefore does not identify an entry; the middle field is what tells the two apart.
        dList(176) = "761-2305" : dList(177) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "滝宮"
        dList(178) = "761-2306" : dList(179) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "北"
        dList(180) = "761-2307" : dList(181) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "小野"
        dList(182) = "761-2308" : dList(183) = "香川県" & vbTab & "綾歌郡綾川町" & vbTab & "羽床下"

        ' 丸亀市 appears here inside the 761 range and again from 762-0081 in the second table, so
        ' the codes for one city are spread across both functions.
        dList(184) = "761-2401" : dList(185) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町岡田上"
        dList(186) = "761-2402" : dList(187) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町岡田下"
        dList(188) = "761-2403" : dList(189) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町岡田西"
        dList(190) = "761-2404" : dList(191) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町岡田東"
        dList(192) = "761-2405" : dList(193) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町栗熊西"
        dList(194) = "761-2406" : dList(195) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町栗熊東"
        dList(196) = "761-2407" : dList(197) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町富熊"
        dList(198) = "761-2408" : dList(199) = "香川県" & vbTab & "丸亀市" & vbTab & "綾歌町富熊富士見坂"

        dList(200) = "761-3110" : dList(201) = "香川県" & vbTab & "香川郡直島町" & vbTab & ""

        dList(202) = "761-4100" : dList(203) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & ""
        ' Eleven codes share the same town text 甲、乙: 761-4101 to 761-4106 and 761-4111 to
        ' 761-4115. That text contains a Japanese comma but no tab, so it stays a single third
        ' field.
        dList(204) = "761-4101" : dList(205) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(206) = "761-4102" : dList(207) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(208) = "761-4103" : dList(209) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(210) = "761-4104" : dList(211) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(212) = "761-4105" : dList(213) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(214) = "761-4106" : dList(215) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(216) = "761-4111" : dList(217) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(218) = "761-4112" : dList(219) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(220) = "761-4113" : dList(221) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(222) = "761-4114" : dList(223) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(224) = "761-4115" : dList(225) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "甲、乙"
        dList(226) = "761-4121" : dList(227) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "渕崎"
        dList(228) = "761-4122" : dList(229) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "上庄"
        dList(230) = "761-4131" : dList(231) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "伊喜末"
        dList(232) = "761-4132" : dList(233) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "小江"
        dList(234) = "761-4133" : dList(235) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "長浜"
        dList(236) = "761-4134" : dList(237) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "滝宮"
        dList(238) = "761-4141" : dList(239) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "馬越"
        dList(240) = "761-4142" : dList(241) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "屋形崎"
        dList(242) = "761-4143" : dList(243) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "見目"
        dList(244) = "761-4144" : dList(245) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "小海"
        dList(246) = "761-4145" : dList(247) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "大部"
        dList(248) = "761-4146" : dList(249) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "小部"
        dList(250) = "761-4151" : dList(251) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "肥土山"
        dList(252) = "761-4152" : dList(253) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "黒岩"
        dList(254) = "761-4153" : dList(255) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "小馬越"
        dList(256) = "761-4154" : dList(257) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "笠滝"
        ' Both 761-4155 entries name 小豆郡小豆島町, while the entries just before them name 小豆郡土庄町, so
        ' the middle field cannot be assumed from neighbouring codes. This is also the second
        ' duplicated code, in slots 258 and 260, each with a different town field.
        dList(258) = "761-4155" : dList(259) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "中山美しの原高原"
        dList(260) = "761-4155" : dList(261) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "中山蛙子鳴滝"

        dList(262) = "761-4300" : dList(263) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & ""
        dList(264) = "761-4301" : dList(265) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "池田"
        dList(266) = "761-4302" : dList(267) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "蒲生"
        dList(268) = "761-4303" : dList(269) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "中山"
        dList(270) = "761-4304" : dList(271) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "室生"
        dList(272) = "761-4305" : dList(273) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "二面"
        dList(274) = "761-4306" : dList(275) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "吉野"
        dList(276) = "761-4307" : dList(277) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "蒲野"
        dList(278) = "761-4308" : dList(279) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "神浦"
        dList(280) = "761-4401" : dList(281) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "吉田"
        dList(282) = "761-4402" : dList(283) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "福田"
        dList(284) = "761-4403" : dList(285) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "当浜"
        dList(286) = "761-4404" : dList(287) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "岩谷"
        dList(288) = "761-4405" : dList(289) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "橘"
        dList(290) = "761-4411" : dList(291) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "安田"
        dList(292) = "761-4412" : dList(293) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "木庄"
        dList(294) = "761-4421" : dList(295) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "苗羽"
        dList(296) = "761-4422" : dList(297) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "古江"
        dList(298) = "761-4423" : dList(299) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "堀越"
        dList(300) = "761-4424" : dList(301) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "田浦"
        dList(302) = "761-4425" : dList(303) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "坂手"
        dList(304) = "761-4426" : dList(305) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "馬木"
        dList(306) = "761-4431" : dList(307) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "片城"
        dList(308) = "761-4432" : dList(309) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "草壁本町"
        dList(310) = "761-4433" : dList(311) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "神懸通"
        dList(312) = "761-4434" : dList(313) = "香川県" & vbTab & "小豆郡小豆島町" & vbTab & "西村"

        ' After the 761-44xx codes the table jumps to 761-4661, and 土庄町 reappears here. Entries
        ' for one town are therefore not kept in a single block; the whole table runs in ascending
        ' code order, not grouped by place.
        dList(314) = "761-4661" : dList(315) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "豊島家浦"
        dList(316) = "761-4662" : dList(317) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "豊島唐櫃"
        dList(318) = "761-4663" : dList(319) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "豊島甲生"
        dList(320) = "761-4664" : dList(321) = "香川県" & vbTab & "小豆郡土庄町" & vbTab & "伊喜末小豊島"

        ' The 761-80xx block returns to 高松市 and runs from 761-8001 to 761-8085, after a gap from
        ' 761-4664.
        dList(322) = "761-8001" : dList(323) = "香川県" & vbTab & "高松市" & vbTab & "亀水町"
        dList(324) = "761-8002" : dList(325) = "香川県" & vbTab & "高松市" & vbTab & "生島町"
        dList(326) = "761-8003" : dList(327) = "香川県" & vbTab & "高松市" & vbTab & "神在川窪町"
        dList(328) = "761-8004" : dList(329) = "香川県" & vbTab & "高松市" & vbTab & "中山町"
        dList(330) = "761-8005" : dList(331) = "香川県" & vbTab & "高松市" & vbTab & "植松町"
        dList(332) = "761-8011" : dList(333) = "香川県" & vbTab & "高松市" & vbTab & "香西北町"
        dList(334) = "761-8012" : dList(335) = "香川県" & vbTab & "高松市" & vbTab & "香西本町"
        dList(336) = "761-8013" : dList(337) = "香川県" & vbTab & "高松市" & vbTab & "香西東町"
        dList(338) = "761-8014" : dList(339) = "香川県" & vbTab & "高松市" & vbTab & "香西南町"
        dList(340) = "761-8015" : dList(341) = "香川県" & vbTab & "高松市" & vbTab & "香西西町"
        dList(342) = "761-8021" : dList(343) = "香川県" & vbTab & "高松市" & vbTab & "鬼無町是竹"
        dList(344) = "761-8022" : dList(345) = "香川県" & vbTab & "高松市" & vbTab & "鬼無町佐料"
        dList(346) = "761-8023" : dList(347) = "香川県" & vbTab & "高松市" & vbTab & "鬼無町佐藤"
        dList(348) = "761-8024" : dList(349) = "香川県" & vbTab & "高松市" & vbTab & "鬼無町藤井"
        dList(350) = "761-8025" : dList(351) = "香川県" & vbTab & "高松市" & vbTab & "鬼無町山口"
        dList(352) = "761-8026" : dList(353) = "香川県" & vbTab & "高松市" & vbTab & "鬼無町鬼無"
        dList(354) = "761-8031" : dList(355) = "香川県" & vbTab & "高松市" & vbTab & "郷東町"
        dList(356) = "761-8032" : dList(357) = "香川県" & vbTab & "高松市" & vbTab & "鶴市町"
        dList(358) = "761-8033" : dList(359) = "香川県" & vbTab & "高松市" & vbTab & "飯田町"
        dList(360) = "761-8041" : dList(361) = "香川県" & vbTab & "高松市" & vbTab & "檀紙町"
        dList(362) = "761-8042" : dList(363) = "香川県" & vbTab & "高松市" & vbTab & "御厩町"
        dList(364) = "761-8043" : dList(365) = "香川県" & vbTab & "高松市" & vbTab & "中間町"
        dList(366) = "761-8044" : dList(367) = "香川県" & vbTab & "高松市" & vbTab & "円座町"
        dList(368) = "761-8045" : dList(369) = "香川県" & vbTab & "高松市" & vbTab & "西山崎町"
        dList(370) = "761-8046" : dList(371) = "香川県" & vbTab & "高松市" & vbTab & "川部町"
        dList(372) = "761-8047" : dList(373) = "香川県" & vbTab & "高松市" & vbTab & "岡本町"
        dList(374) = "761-8051" : dList(375) = "香川県" & vbTab & "高松市" & vbTab & "西春日町"
        dList(376) = "761-8052" : dList(377) = "香川県" & vbTab & "高松市" & vbTab & "松並町"
        dList(378) = "761-8053" : dList(379) = "香川県" & vbTab & "高松市" & vbTab & "西ハゼ町"
        dList(380) = "761-8054" : dList(381) = "香川県" & vbTab & "高松市" & vbTab & "東ハゼ町"
        dList(382) = "761-8055" : dList(383) = "香川県" & vbTab & "高松市" & vbTab & "紙町"
        dList(384) = "761-8056" : dList(385) = "香川県" & vbTab & "高松市" & vbTab & "上天神町"
        dList(386) = "761-8057" : dList(387) = "香川県" & vbTab & "高松市" & vbTab & "田村町"
        dList(388) = "761-8058" : dList(389) = "香川県" & vbTab & "高松市" & vbTab & "勅使町"
        dList(390) = "761-8061" : dList(391) = "香川県" & vbTab & "高松市" & vbTab & "室町"
        dList(392) = "761-8062" : dList(393) = "香川県" & vbTab & "高松市" & vbTab & "室新町"
        dList(394) = "761-8063" : dList(395) = "香川県" & vbTab & "高松市" & vbTab & "花ノ宮町"
        dList(396) = "761-8064" : dList(397) = "香川県" & vbTab & "高松市" & vbTab & "上之町"
        dList(398) = "761-8071" : dList(399) = "香川県" & vbTab & "高松市" & vbTab & "伏石町"
        dList(400) = "761-8072" : dList(401) = "香川県" & vbTab & "高松市" & vbTab & "三条町"
        dList(402) = "761-8073" : dList(403) = "香川県" & vbTab & "高松市" & vbTab & "太田下町"
        dList(404) = "761-8074" : dList(405) = "香川県" & vbTab & "高松市" & vbTab & "太田上町"
        dList(406) = "761-8075" : dList(407) = "香川県" & vbTab & "高松市" & vbTab & "多肥下町"
        dList(408) = "761-8076" : dList(409) = "香川県" & vbTab & "高松市" & vbTab & "多肥上町"
        dList(410) = "761-8077" : dList(411) = "香川県" & vbTab & "高松市" & vbTab & "出作町"
        dList(412) = "761-8078" : dList(413) = "香川県" & vbTab & "高松市" & vbTab & "仏生山町甲"
        dList(414) = "761-8079" : dList(415) = "香川県" & vbTab & "高松市" & vbTab & "仏生山町乙"
        dList(416) = "761-8081" : dList(417) = "香川県" & vbTab & "高松市" & vbTab & "成合町"
        dList(418) = "761-8082" : dList(419) = "香川県" & vbTab & "高松市" & vbTab & "鹿角町"
        dList(420) = "761-8083" : dList(421) = "香川県" & vbTab & "高松市" & vbTab & "三名町"
        dList(422) = "761-8084" : dList(423) = "香川県" & vbTab & "高松市" & vbTab & "一宮町"
        ' The last pair puts 761-8085 at index 424 and its address at 425, the bound declared for
        ' dList. The declared size and the 213 pairs match exactly, so no slot is left as Nothing.
        dList(424) = "761-8085" : dList(425) = "香川県" & vbTab & "高松市" & vbTab & "寺井町"

        ' The whole table is handed over in one call. The result is set by assigning to the
        ' function's own name, so whatever yubinSub returns for iCode, including whatever it
        ' returns when nothing matches, becomes this function's return value unchanged.
        yubinListProc761 = yubinSub(iCode, dList)
    End Function

    ''' <summary>
    ''' Builds the table for codes beginning 762, the same way as the 761 function: it creates its
    ''' own, smaller array and calls yubinSub identically, so the two functions differ only in their
    ''' data.
    ''' </summary>
    Private Function yubinListProc762(ByVal iCode As String) As String

        ' The bound 125 gives 126 slots, which hold 63 pairs. The last pair, 762-0087, occupies
        ' slots 124 and 125. As in the 761 table, each new pair needs the bound raised by 2.
        Dim dList(125) As String
        ' This table opens with a code ending in 0000 whose town field is empty. Its value is 香川県,
        ' a tab, 坂出市 and a trailing tab, and it sorts ahead of every named town in 坂出市.
        dList(0) = "762-0000" : dList(1) = "香川県" & vbTab & "坂出市" & vbTab & ""
        dList(2) = "762-0001" : dList(3) = "香川県" & vbTab & "坂出市" & vbTab & "京町"
        dList(4) = "762-0002" : dList(5) = "香川県" & vbTab & "坂出市" & vbTab & "入船町"
        dList(6) = "762-0003" : dList(7) = "香川県" & vbTab & "坂出市" & vbTab & "久米町"
        dList(8) = "762-0004" : dList(9) = "香川県" & vbTab & "坂出市" & vbTab & "昭和町"
        dList(10) = "762-0005" : dList(11) = "香川県" & vbTab & "坂出市" & vbTab & "横津町" '１７Ａ２２番以外
        dList(12) = "762-0006" : dList(13) = "香川県" & vbTab & "坂出市" & vbTab & "旭町"
        dList(14) = "762-0007" : dList(15) = "香川県" & vbTab & "坂出市" & vbTab & "室町"
        dList(16) = "762-0011" : dList(17) = "香川県" & vbTab & "坂出市" & vbTab & "江尻町"
        dList(18) = "762-0012" : dList(19) = "香川県" & vbTab & "坂出市" & vbTab & "林田町"
        dList(20) = "762-0013" : dList(21) = "香川県" & vbTab & "坂出市" & vbTab & "王越町乃生"
        dList(22) = "762-0014" : dList(23) = "香川県" & vbTab & "坂出市" & vbTab & "王越町木沢"
        dList(24) = "762-0015" : dList(25) = "香川県" & vbTab & "坂出市" & vbTab & "大屋冨町"
        dList(26) = "762-0016" : dList(27) = "香川県" & vbTab & "坂出市" & vbTab & "青海町"
        dList(28) = "762-0017" : dList(29) = "香川県" & vbTab & "坂出市" & vbTab & "高屋町"
        dList(30) = "762-0018" : dList(31) = "香川県" & vbTab & "坂出市" & vbTab & "神谷町"
        dList(32) = "762-0021" : dList(33) = "香川県" & vbTab & "坂出市" & vbTab & "西庄町"
        dList(34) = "762-0022" : dList(35) = "香川県" & vbTab & "坂出市" & vbTab & "加茂町甲氏部"
        dList(36) = "762-0023" : dList(37) = "香川県" & vbTab & "坂出市" & vbTab & "加茂町"
        dList(38) = "762-0024" : dList(39) = "香川県" & vbTab & "坂出市" & vbTab & "府中町"
        dList(40) = "762-0025" : dList(41) = "香川県" & vbTab & "坂出市" & vbTab & "川津町"
        dList(42) = "762-0026" : dList(43) = "香川県" & vbTab & "坂出市" & vbTab & "小山町"
        dList(44) = "762-0027" : dList(45) = "香川県" & vbTab & "坂出市" & vbTab & "大池町"
        dList(46) = "762-0031" : dList(47) = "香川県" & vbTab & "坂出市" & vbTab & "文京町"
        dList(48) = "762-0032" : dList(49) = "香川県" & vbTab & "坂出市" & vbTab & "駒止町"
        dList(50) = "762-0033" : dList(51) = "香川県" & vbTab & "坂出市" & vbTab & "谷町"
        dList(52) = "762-0034" : dList(53) = "香川県" & vbTab & "坂出市" & vbTab & "福江町"
        dList(54) = "762-0035" : dList(55) = "香川県" & vbTab & "坂出市" & vbTab & "池園町"
        dList(56) = "762-0036" : dList(57) = "香川県" & vbTab & "坂出市" & vbTab & "花町"
        dList(58) = "762-0037" : dList(59) = "香川県" & vbTab & "坂出市" & vbTab & "青葉町"
        dList(60) = "762-0038" : dList(61) = "香川県" & vbTab & "坂出市" & vbTab & "笠指町"

        dList(62) = "762-0041" : dList(63) = "香川県" & vbTab & "坂出市" & vbTab & "八幡町"
        dList(64) = "762-0042" : dList(65) = "香川県" & vbTab & "坂出市" & vbTab & "白金町"
        dList(66) = "762-0043" : dList(67) = "香川県" & vbTab & "坂出市" & vbTab & "寿町"
        dList(68) = "762-0044" : dList(69) = "香川県" & vbTab & "坂出市" & vbTab & "本町"
        dList(70) = "762-0045" : dList(71) = "香川県" & vbTab & "坂出市" & vbTab & "元町"
        dList(72) = "762-0046" : dList(73) = "香川県" & vbTab & "坂出市" & vbTab & "富士見町"
        dList(74) = "762-0047" : dList(75) = "香川県" & vbTab & "坂出市" & vbTab & "新浜町"
        dList(76) = "762-0051" : dList(77) = "香川県" & vbTab & "坂出市" & vbTab & "御供所町"
        ' Town fields do not always end in 町: 沖の浜, 西大浜北 and 番の州公園 are stored as written, so code
        ' reading the third field cannot rely on any particular suffix.
        dList(78) = "762-0052" : dList(79) = "香川県" & vbTab & "坂出市" & vbTab & "沖の浜"
        dList(80) = "762-0053" : dList(81) = "香川県" & vbTab & "坂出市" & vbTab & "西大浜北"
        dList(82) = "762-0054" : dList(83) = "香川県" & vbTab & "坂出市" & vbTab & "西大浜南"
        dList(84) = "762-0055" : dList(85) = "香川県" & vbTab & "坂出市" & vbTab & "築港町"
        dList(86) = "762-0056" : dList(87) = "香川県" & vbTab & "坂出市" & vbTab & "中央町"
        dList(88) = "762-0057" : dList(89) = "香川県" & vbTab & "坂出市" & vbTab & "宮下町"
        dList(90) = "762-0058" : dList(91) = "香川県" & vbTab & "坂出市" & vbTab & "常盤町"
        dList(92) = "762-0061" : dList(93) = "香川県" & vbTab & "坂出市" & vbTab & "坂出町"
        dList(94) = "762-0062" : dList(95) = "香川県" & vbTab & "坂出市" & vbTab & "川崎町"
        dList(96) = "762-0063" : dList(97) = "香川県" & vbTab & "坂出市" & vbTab & "番の州公園"
        dList(98) = "762-0064" : dList(99) = "香川県" & vbTab & "坂出市" & vbTab & "番の州町"
        dList(100) = "762-0065" : dList(101) = "香川県" & vbTab & "坂出市" & vbTab & "番の州緑町"
        dList(102) = "762-0066" : dList(103) = "香川県" & vbTab & "坂出市" & vbTab & "沙弥島"
        dList(104) = "762-0067" : dList(105) = "香川県" & vbTab & "坂出市" & vbTab & "瀬居町"

        ' 与島町, 岩黒 and 櫃石 form the block 762-0071 to 762-0073. The 丸亀市 entries start at 762-0081,
        ' so the city field changes within a single three-digit prefix.
        dList(106) = "762-0071" : dList(107) = "香川県" & vbTab & "坂出市" & vbTab & "与島町"
        dList(108) = "762-0072" : dList(109) = "香川県" & vbTab & "坂出市" & vbTab & "岩黒"
        dList(110) = "762-0073" : dList(111) = "香川県" & vbTab & "坂出市" & vbTab & "櫃石"

        ' These seven 丸亀市 codes, 762-0081 to 762-0087, continue the city begun under 761-2401.
        ' Each town field starts with 飯山町, so the town area here carries a two-part name in one
        ' field.
        dList(112) = "762-0081" : dList(113) = "香川県" & vbTab & "丸亀市" & vbTab & "飯山町東坂元"
        dList(114) = "762-0082" : dList(115) = "香川県" & vbTab & "丸亀市" & vbTab & "飯山町川原"
        dList(116) = "762-0083" : dList(117) = "香川県" & vbTab & "丸亀市" & vbTab & "飯山町下法軍寺"
        dList(118) = "762-0084" : dList(119) = "香川県" & vbTab & "丸亀市" & vbTab & "飯山町上法軍寺"
        dList(120) = "762-0085" : dList(121) = "香川県" & vbTab & "丸亀市" & vbTab & "飯山町東小川"
        dList(122) = "762-0086" : dList(123) = "香川県" & vbTab & "丸亀市" & vbTab & "飯山町真時"
        dList(124) = "762-0087" : dList(125) = "香川県" & vbTab & "丸亀市" & vbTab & "飯山町西坂元"
        ' As in the 761 function, the result is whatever yubinSub returns for iCode and this
        ' 126-slot array, assigned through the function name.
        yubinListProc762 = yubinSub(iCode, dList)
    End Function

End Class
