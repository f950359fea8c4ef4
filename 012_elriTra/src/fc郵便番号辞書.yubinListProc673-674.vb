' Provides two private lookup tables of Japanese postal codes, one for codes beginning with 673-
' and one for codes beginning with 674-, each pairing a code with a tab-separated prefecture, city
' and town string. Each function fills a local string array in pairs, with the code at an even
' index and its address text at the next odd index. It then hands the caller's code and the whole
' array to yubinSub and returns whatever that call returns. Neither function keeps state between
' calls, because the array is rebuilt every time, so an entry changes only when its literal here
' is edited. Both are Private, so only code in this class can call them, and each passes only its
' own array.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Builds the 673 table and delegates the lookup. iCode goes through untouched to yubinSub
    ''' together with the finished array, so any trimming, format check or handling of a Nothing or
    ''' unmatched code happens there and not here. The table holds 277 code/address pairs covering
    ''' three cities, 明石市, 三木市 and 加東市. These are interleaved in ascending code order rather than
    ''' grouped by city.
    ''' </summary>
    Private Function yubinListProc673(iCode As String) As String
        ' The bound 553 gives 554 slots, indices 0 through 553, which is exactly 277 pairs. Adding
        ' a pair means raising this bound by 2 and continuing the even/odd numbering. Writing to
        ' wList(554) without doing so throws IndexOutOfRangeException at run time. Raising the
        ' bound without filling the new slots leaves Nothing entries at the end of the array that
        ' yubinSub receives.
        Dim wList(553) As String

        ' Pair layout: the code sits at index 2k and its address at 2k+1, so this first pair is
        ' k=0. The value for 673-0000 ends in vbTab with no town name. It still has two tab
        ' separators, and therefore three fields when split on vbTab, the last one empty. The same
        ' city-only form appears for 673-0400 and 673-1400.
        wList(0) = "673-0000" : wList(1) = "兵庫県" & vbTab & "明石市" & vbTab
        wList(2) = "673-0001" : wList(3) = "兵庫県" & vbTab & "明石市" & vbTab & "明南町"
        wList(4) = "673-0002" : wList(5) = "兵庫県" & vbTab & "明石市" & vbTab & "旭が丘"
        wList(6) = "673-0003" : wList(7) = "兵庫県" & vbTab & "明石市" & vbTab & "鳥羽"
        wList(8) = "673-0004" : wList(9) = "兵庫県" & vbTab & "明石市" & vbTab & "鳥羽弁財天"
        wList(10) = "673-0005" : wList(11) = "兵庫県" & vbTab & "明石市" & vbTab & "小久保"
        wList(12) = "673-0006" : wList(13) = "兵庫県" & vbTab & "明石市" & vbTab & "鳥羽二本松"
        wList(14) = "673-0007" : wList(15) = "兵庫県" & vbTab & "明石市" & vbTab & "鳥羽西鳥羽"
        wList(16) = "673-0008" : wList(17) = "兵庫県" & vbTab & "明石市" & vbTab & "沢野"
        wList(18) = "673-0009" : wList(19) = "兵庫県" & vbTab & "明石市" & vbTab & "西明石東町"

        ' Codes run in ascending order but are not contiguous. 673-0010 is not listed, so no pair
        ' carries it, and the blank lines only group codes by their sixth digit. The pair number k
        ' stays sequential across the gap: 673-0011 is pair 10, at indices 20 and 21.
        wList(20) = "673-0011" : wList(21) = "兵庫県" & vbTab & "明石市" & vbTab & "西明石町"
        wList(22) = "673-0012" : wList(23) = "兵庫県" & vbTab & "明石市" & vbTab & "和坂"
        ' 673-0012 occurs twice, as pairs 11 and 12, with identical address text in both.
        ' Whichever of the two a lookup lands on gives the same string. Removing one copy shifts
        ' every later index down by 2 and requires lowering the array bound by 2 to match.
        wList(24) = "673-0012" : wList(25) = "兵庫県" & vbTab & "明石市" & vbTab & "和坂"
        wList(26) = "673-0013" : wList(27) = "兵庫県" & vbTab & "明石市" & vbTab & "和坂稲荷町"
        wList(28) = "673-0014" : wList(29) = "兵庫県" & vbTab & "明石市" & vbTab & "川崎町"
        wList(30) = "673-0015" : wList(31) = "兵庫県" & vbTab & "明石市" & vbTab & "花園町"
        wList(32) = "673-0016" : wList(33) = "兵庫県" & vbTab & "明石市" & vbTab & "松の内"
        wList(34) = "673-0017" : wList(35) = "兵庫県" & vbTab & "明石市" & vbTab & "野々上"
        wList(36) = "673-0018" : wList(37) = "兵庫県" & vbTab & "明石市" & vbTab & "西明石北町"

        wList(38) = "673-0021" : wList(39) = "兵庫県" & vbTab & "明石市" & vbTab & "北王子町"
        wList(40) = "673-0022" : wList(41) = "兵庫県" & vbTab & "明石市" & vbTab & "王子"
        wList(42) = "673-0023" : wList(43) = "兵庫県" & vbTab & "明石市" & vbTab & "西新町"
        wList(44) = "673-0024" : wList(45) = "兵庫県" & vbTab & "明石市" & vbTab & "南王子町"
        wList(46) = "673-0025" : wList(47) = "兵庫県" & vbTab & "明石市" & vbTab & "田町"
        wList(48) = "673-0026" : wList(49) = "兵庫県" & vbTab & "明石市" & vbTab & "船上町"
        wList(50) = "673-0027" : wList(51) = "兵庫県" & vbTab & "明石市" & vbTab & "新明町"
        wList(52) = "673-0028" : wList(53) = "兵庫県" & vbTab & "明石市" & vbTab & "硯町"
        wList(54) = "673-0029" : wList(55) = "兵庫県" & vbTab & "明石市" & vbTab & "大道町"

        ' The 673-0031 to 673-0038 group follows 673-0029 directly, so 673-0030 has no pair. The
        ' same holds for 673-0039 and 673-0040 before the next group.
        wList(56) = "673-0031" : wList(57) = "兵庫県" & vbTab & "明石市" & vbTab & "宮の上"
        wList(58) = "673-0032" : wList(59) = "兵庫県" & vbTab & "明石市" & vbTab & "立石"
        wList(60) = "673-0033" : wList(61) = "兵庫県" & vbTab & "明石市" & vbTab & "林崎町"
        wList(62) = "673-0034" : wList(63) = "兵庫県" & vbTab & "明石市" & vbTab & "林"
        wList(64) = "673-0035" : wList(65) = "兵庫県" & vbTab & "明石市" & vbTab & "南貴崎町"
        wList(66) = "673-0036" : wList(67) = "兵庫県" & vbTab & "明石市" & vbTab & "松江"
        wList(68) = "673-0037" : wList(69) = "兵庫県" & vbTab & "明石市" & vbTab & "貴崎"
        wList(70) = "673-0038" : wList(71) = "兵庫県" & vbTab & "明石市" & vbTab & "別所町"

        wList(72) = "673-0041" : wList(73) = "兵庫県" & vbTab & "明石市" & vbTab & "西明石南町"
        wList(74) = "673-0042" : wList(75) = "兵庫県" & vbTab & "明石市" & vbTab & "東藤江"
        wList(76) = "673-0043" : wList(77) = "兵庫県" & vbTab & "明石市" & vbTab & "藤江川添"
        wList(78) = "673-0044" : wList(79) = "兵庫県" & vbTab & "明石市" & vbTab & "藤江"
        wList(80) = "673-0045" : wList(81) = "兵庫県" & vbTab & "明石市" & vbTab & "藤江若林"
        wList(82) = "673-0046" : wList(83) = "兵庫県" & vbTab & "明石市" & vbTab & "藤が丘"
        wList(84) = "673-0047" : wList(85) = "兵庫県" & vbTab & "明石市" & vbTab & "藤江中谷町"
        wList(86) = "673-0048" : wList(87) = "兵庫県" & vbTab & "明石市" & vbTab & "藤江中谷山"
        wList(88) = "673-0049" : wList(89) = "兵庫県" & vbTab & "明石市" & vbTab & "西明石西町"

        ' From here the city field changes to 三木市, and 673-0400 is that city's city-level entry
        ' with an empty town field, like 673-0000 for 明石市. The city is written literally into
        ' every value rather than carried over from an earlier entry, so each address string
        ' stands on its own. Codes 673-0050 to 673-0399 have no pair.
        wList(90) = "673-0400" : wList(91) = "兵庫県" & vbTab & "三木市" & vbTab
        wList(92) = "673-0401" : wList(93) = "兵庫県" & vbTab & "三木市" & vbTab & "跡部"
        wList(94) = "673-0402" : wList(95) = "兵庫県" & vbTab & "三木市" & vbTab & "加佐"
        wList(96) = "673-0403" : wList(97) = "兵庫県" & vbTab & "三木市" & vbTab & "末広"
        wList(98) = "673-0404" : wList(99) = "兵庫県" & vbTab & "三木市" & vbTab & "大村"
        wList(100) = "673-0405" : wList(101) = "兵庫県" & vbTab & "三木市" & vbTab & "平田"

        wList(102) = "673-0411" : wList(103) = "兵庫県" & vbTab & "三木市" & vbTab & "久留美"
        wList(104) = "673-0412" : wList(105) = "兵庫県" & vbTab & "三木市" & vbTab & "岩宮"
        wList(106) = "673-0413" : wList(107) = "兵庫県" & vbTab & "三木市" & vbTab & "大塚"
        wList(108) = "673-0414" : wList(109) = "兵庫県" & vbTab & "三木市" & vbTab & "芝町"
        wList(110) = "673-0415" : wList(111) = "兵庫県" & vbTab & "三木市" & vbTab & "府内"

        wList(112) = "673-0421" : wList(113) = "兵庫県" & vbTab & "三木市" & vbTab & "平井"
        wList(114) = "673-0422" : wList(115) = "兵庫県" & vbTab & "三木市" & vbTab & "与呂木"
        wList(116) = "673-0423" : wList(117) = "兵庫県" & vbTab & "三木市" & vbTab & "宿原"
        wList(118) = "673-0424" : wList(119) = "兵庫県" & vbTab & "三木市" & vbTab & "自由が丘本町"
        wList(120) = "673-0425" : wList(121) = "兵庫県" & vbTab & "三木市" & vbTab & "君が峰町"

        wList(122) = "673-0431" : wList(123) = "兵庫県" & vbTab & "三木市" & vbTab & "本町"
        wList(124) = "673-0432" : wList(125) = "兵庫県" & vbTab & "三木市" & vbTab & "上の丸町"
        wList(126) = "673-0433" : wList(127) = "兵庫県" & vbTab & "三木市" & vbTab & "福井"
        wList(128) = "673-0434" : wList(129) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町小林"
        wList(130) = "673-0435" : wList(131) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町高木"
        wList(132) = "673-0436" : wList(133) = "兵庫県" & vbTab & "三木市" & vbTab & "さつき台"

        wList(134) = "673-0441" : wList(135) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町朝日ケ丘"
        wList(136) = "673-0442" : wList(137) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町興治"
        wList(138) = "673-0443" : wList(139) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町巴"
        wList(140) = "673-0444" : wList(141) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町東這田"
        wList(142) = "673-0445" : wList(143) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町西這田"
        wList(144) = "673-0446" : wList(145) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町花尻"

        wList(146) = "673-0451" : wList(147) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町近藤"
        wList(148) = "673-0452" : wList(149) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町石野"
        wList(150) = "673-0453" : wList(151) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町下石野"
        wList(152) = "673-0454" : wList(153) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町正法寺"
        wList(154) = "673-0455" : wList(155) = "兵庫県" & vbTab & "三木市" & vbTab & "別所町和田"
        wList(156) = "673-0456" : wList(157) = "兵庫県" & vbTab & "三木市" & vbTab & "鳥町"

        ' The jump from 673-0456 to 673-0501 leaves no entries in between, so codes in that gap
        ' have no pair in this table. Many towns in this range carry the 志染町 prefix inside the
        ' town field itself rather than in a separate field. The value therefore still has exactly
        ' three tab-separated parts.
        wList(158) = "673-0501" : wList(159) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町吉田"
        wList(160) = "673-0502" : wList(161) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町安福田"
        wList(162) = "673-0503" : wList(163) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町窟屋"
        wList(164) = "673-0504" : wList(165) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町高男寺"
        wList(166) = "673-0505" : wList(167) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町細目"
        wList(168) = "673-0506" : wList(169) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町四合谷"

        wList(170) = "673-0511" : wList(171) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町志染中"
        wList(172) = "673-0512" : wList(173) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町井上"
        wList(174) = "673-0513" : wList(175) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町大谷"
        wList(176) = "673-0514" : wList(177) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町戸田"
        wList(178) = "673-0515" : wList(179) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町三津田"
        wList(180) = "673-0516" : wList(181) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町御坂"

        wList(182) = "673-0521" : wList(183) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町青山"
        ' 673-0521 and 673-0531 are adjacent pairs with nothing from 0522 to 0530 between them.
        ' The town field switches from the 志染町 prefix to 緑が丘町 here and back to 志染町 at 673-0541.
        wList(184) = "673-0531" : wList(185) = "兵庫県" & vbTab & "三木市" & vbTab & "緑が丘町西"
        wList(186) = "673-0532" : wList(187) = "兵庫県" & vbTab & "三木市" & vbTab & "緑が丘町中"
        wList(188) = "673-0533" : wList(189) = "兵庫県" & vbTab & "三木市" & vbTab & "緑が丘町東"
        wList(190) = "673-0534" : wList(191) = "兵庫県" & vbTab & "三木市" & vbTab & "緑が丘町本町"

        wList(192) = "673-0541" : wList(193) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町広野"
        wList(194) = "673-0551" : wList(195) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町西自由が丘"
        wList(196) = "673-0552" : wList(197) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町中自由が丘"
        wList(198) = "673-0553" : wList(199) = "兵庫県" & vbTab & "三木市" & vbTab & "志染町東自由が丘"

        ' The 細川町 block starts at 673-0701, and codes 673-0554 to 673-0700 have no pair. Index
        ' numbering simply continues at 200 across the jump.
        wList(200) = "673-0701" : wList(201) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町瑞穂"
        wList(202) = "673-0702" : wList(203) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町中里"
        wList(204) = "673-0703" : wList(205) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町垂穂"
        wList(206) = "673-0704" : wList(207) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町増田"

        wList(208) = "673-0711" : wList(209) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町金屋"
        wList(210) = "673-0712" : wList(211) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町桃津"
        wList(212) = "673-0713" : wList(213) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町豊地"
        wList(214) = "673-0714" : wList(215) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町細川中"
        wList(216) = "673-0715" : wList(217) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町西"

        wList(218) = "673-0721" : wList(219) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町高篠"
        wList(220) = "673-0722" : wList(221) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町脇川"
        wList(222) = "673-0723" : wList(223) = "兵庫県" & vbTab & "三木市" & vbTab & "加佐草荷野"
        wList(224) = "673-0724" : wList(225) = "兵庫県" & vbTab & "三木市" & vbTab & "細川町高畑"

        wList(226) = "673-0731" : wList(227) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町東中"
        wList(228) = "673-0732" : wList(229) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町馬場"
        wList(230) = "673-0733" : wList(231) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町東"
        wList(232) = "673-0734" : wList(233) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町蓮花寺"
        wList(234) = "673-0735" : wList(235) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町西中"
        wList(236) = "673-0736" : wList(237) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町桃坂"

        wList(238) = "673-0741" : wList(239) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町殿畑"
        wList(240) = "673-0742" : wList(241) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町保木"
        wList(242) = "673-0743" : wList(243) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町桾原"

        wList(244) = "673-0751" : wList(245) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町里脇"
        wList(246) = "673-0752" : wList(247) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町吉祥寺"
        wList(248) = "673-0753" : wList(249) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町槇"
        wList(250) = "673-0754" : wList(251) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町善祥寺"
        wList(252) = "673-0755" : wList(253) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町大島"
        wList(254) = "673-0756" : wList(255) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町南畑"
        wList(256) = "673-0757" : wList(257) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町笹原"
        wList(258) = "673-0758" : wList(259) = "兵庫県" & vbTab & "三木市" & vbTab & "口吉川町久次"

        ' Codes from 673-0841 onward return to 明石市 even though they come after the 三木市 blocks.
        ' Ordering is by code only, so a city is not one contiguous run in the array, and nothing
        ' that edits this table should assume it is. Codes 673-0759 to 673-0840 have no pair.
        wList(260) = "673-0841" : wList(261) = "兵庫県" & vbTab & "明石市" & vbTab & "太寺天王町"
        wList(262) = "673-0842" : wList(263) = "兵庫県" & vbTab & "明石市" & vbTab & "荷山町"
        wList(264) = "673-0843" : wList(265) = "兵庫県" & vbTab & "明石市" & vbTab & "太寺大野町"
        wList(266) = "673-0844" : wList(267) = "兵庫県" & vbTab & "明石市" & vbTab & "東野町"
        wList(268) = "673-0845" : wList(269) = "兵庫県" & vbTab & "明石市" & vbTab & "太寺"
        wList(270) = "673-0846" : wList(271) = "兵庫県" & vbTab & "明石市" & vbTab & "上ノ丸"
        wList(272) = "673-0847" : wList(273) = "兵庫県" & vbTab & "明石市" & vbTab & "明石公園"
        wList(274) = "673-0848" : wList(275) = "兵庫県" & vbTab & "明石市" & vbTab & "鷹匠町"
        wList(276) = "673-0849" : wList(277) = "兵庫県" & vbTab & "明石市" & vbTab & "茶園場町"

        ' The 朝霧 group covers 673-0851 to 673-0857, so 673-0850, 673-0858 and 673-0859 have no
        ' pair.
        wList(278) = "673-0851" : wList(279) = "兵庫県" & vbTab & "明石市" & vbTab & "朝霧北町"
        wList(280) = "673-0852" : wList(281) = "兵庫県" & vbTab & "明石市" & vbTab & "朝霧台"
        wList(282) = "673-0853" : wList(283) = "兵庫県" & vbTab & "明石市" & vbTab & "朝霧山手町"
        wList(284) = "673-0854" : wList(285) = "兵庫県" & vbTab & "明石市" & vbTab & "東朝霧丘"
        wList(286) = "673-0855" : wList(287) = "兵庫県" & vbTab & "明石市" & vbTab & "中朝霧丘"
        wList(288) = "673-0856" : wList(289) = "兵庫県" & vbTab & "明石市" & vbTab & "西朝霧丘"
        wList(290) = "673-0857" : wList(291) = "兵庫県" & vbTab & "明石市" & vbTab & "北朝霧丘"

        ' 673-0860 opens this group, while 673-0863 to 673-0865 are absent. The group therefore
        ' covers 0860 to 0862 and 0866 to 0868 only.
        wList(292) = "673-0860" : wList(293) = "兵庫県" & vbTab & "明石市" & vbTab & "朝霧東町"
        wList(294) = "673-0861" : wList(295) = "兵庫県" & vbTab & "明石市" & vbTab & "松が丘北町"
        wList(296) = "673-0862" : wList(297) = "兵庫県" & vbTab & "明石市" & vbTab & "松が丘"
        wList(298) = "673-0866" : wList(299) = "兵庫県" & vbTab & "明石市" & vbTab & "朝霧町"
        wList(300) = "673-0867" : wList(301) = "兵庫県" & vbTab & "明石市" & vbTab & "大蔵谷奥"
        wList(302) = "673-0868" : wList(303) = "兵庫県" & vbTab & "明石市" & vbTab & "東山町"

        wList(304) = "673-0870" : wList(305) = "兵庫県" & vbTab & "明石市" & vbTab & "朝霧南町"
        wList(306) = "673-0871" : wList(307) = "兵庫県" & vbTab & "明石市" & vbTab & "大蔵八幡町"
        wList(308) = "673-0872" : wList(309) = "兵庫県" & vbTab & "明石市" & vbTab & "大蔵町"
        wList(310) = "673-0873" : wList(311) = "兵庫県" & vbTab & "明石市" & vbTab & "大蔵中町"
        wList(312) = "673-0874" : wList(313) = "兵庫県" & vbTab & "明石市" & vbTab & "大蔵本町"
        wList(314) = "673-0875" : wList(315) = "兵庫県" & vbTab & "明石市" & vbTab & "大蔵天神町"
        wList(316) = "673-0876" : wList(317) = "兵庫県" & vbTab & "明石市" & vbTab & "東人丸町"
        wList(318) = "673-0877" : wList(319) = "兵庫県" & vbTab & "明石市" & vbTab & "人丸町"
        wList(320) = "673-0878" : wList(321) = "兵庫県" & vbTab & "明石市" & vbTab & "山下町"
        wList(322) = "673-0879" : wList(323) = "兵庫県" & vbTab & "明石市" & vbTab & "大蔵海岸通"

        wList(324) = "673-0881" : wList(325) = "兵庫県" & vbTab & "明石市" & vbTab & "天文町"
        wList(326) = "673-0882" : wList(327) = "兵庫県" & vbTab & "明石市" & vbTab & "相生町"
        wList(328) = "673-0883" : wList(329) = "兵庫県" & vbTab & "明石市" & vbTab & "中崎"
        wList(330) = "673-0884" : wList(331) = "兵庫県" & vbTab & "明石市" & vbTab & "鍛治屋町"
        wList(332) = "673-0885" : wList(333) = "兵庫県" & vbTab & "明石市" & vbTab & "桜町"
        wList(334) = "673-0886" : wList(335) = "兵庫県" & vbTab & "明石市" & vbTab & "東仲ノ町"

        wList(336) = "673-0891" : wList(337) = "兵庫県" & vbTab & "明石市" & vbTab & "大明石町"
        wList(338) = "673-0892" : wList(339) = "兵庫県" & vbTab & "明石市" & vbTab & "本町"
        wList(340) = "673-0893" : wList(341) = "兵庫県" & vbTab & "明石市" & vbTab & "材木町"
        wList(342) = "673-0894" : wList(343) = "兵庫県" & vbTab & "明石市" & vbTab & "港町"
        wList(344) = "673-0895" : wList(345) = "兵庫県" & vbTab & "明石市" & vbTab & "岬町"
        wList(346) = "673-0896" : wList(347) = "兵庫県" & vbTab & "明石市" & vbTab & "日富美町"
        wList(348) = "673-0897" : wList(349) = "兵庫県" & vbTab & "明石市" & vbTab & "大観町"
        wList(350) = "673-0898" : wList(351) = "兵庫県" & vbTab & "明石市" & vbTab & "樽屋町"

        ' This is the second 三木市 range, all with the 吉川町 town prefix. It runs from 673-1101 to
        ' 673-1129 in runs broken at 0009 and 0010 endings, then resumes at 673-1231 to 673-1244.
        ' Codes 673-0899 to 673-1100, and 673-1130 to 673-1230, have no pair.
        wList(352) = "673-1101" : wList(353) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町新田"
        wList(354) = "673-1102" : wList(355) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町冨岡"
        wList(356) = "673-1103" : wList(357) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町前田"
        wList(358) = "673-1104" : wList(359) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町上中"
        wList(360) = "673-1105" : wList(361) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町古川"
        wList(362) = "673-1106" : wList(363) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町実楽"
        wList(364) = "673-1107" : wList(365) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町有安"
        wList(366) = "673-1108" : wList(367) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町古市"

        wList(368) = "673-1111" : wList(369) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町上荒川"
        wList(370) = "673-1112" : wList(371) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町畑枝"
        wList(372) = "673-1113" : wList(373) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町福井"
        wList(374) = "673-1114" : wList(375) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町吉安"
        wList(376) = "673-1115" : wList(377) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町大沢"
        wList(378) = "673-1116" : wList(379) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町大畑"
        wList(380) = "673-1117" : wList(381) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町みなぎ台"
        wList(382) = "673-1118" : wList(383) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町貸潮"
        wList(384) = "673-1119" : wList(385) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町鍛治屋"

        wList(386) = "673-1121" : wList(387) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町米田"
        wList(388) = "673-1122" : wList(389) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町西奥"
        wList(390) = "673-1123" : wList(391) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町湯谷"
        wList(392) = "673-1124" : wList(393) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町法光寺"
        wList(394) = "673-1125" : wList(395) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町田谷"
        wList(396) = "673-1126" : wList(397) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町上松"
        wList(398) = "673-1127" : wList(399) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町長谷"
        wList(400) = "673-1128" : wList(401) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町山上"
        wList(402) = "673-1129" : wList(403) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町渡瀬"

        wList(404) = "673-1231" : wList(405) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町稲田"
        wList(406) = "673-1232" : wList(407) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町金会"
        wList(408) = "673-1233" : wList(409) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町毘沙門"
        wList(410) = "673-1234" : wList(411) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町福吉"
        wList(412) = "673-1235" : wList(413) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町市野瀬"
        wList(414) = "673-1236" : wList(415) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町東田"
        wList(416) = "673-1241" : wList(417) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町楠原"
        wList(418) = "673-1242" : wList(419) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町奥谷"
        wList(420) = "673-1243" : wList(421) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町豊岡"
        wList(422) = "673-1244" : wList(423) = "兵庫県" & vbTab & "三木市" & vbTab & "吉川町水上"

        ' 加東市 begins here and runs to the end of the table. The remaining lines are not split into
        ' blank-line groups, but the same even/odd pairing and ascending code order hold
        ' throughout.
        wList(424) = "673-1301" : wList(425) = "兵庫県" & vbTab & "加東市" & vbTab & "黒谷"
        wList(426) = "673-1302" : wList(427) = "兵庫県" & vbTab & "加東市" & vbTab & "秋津"
        wList(428) = "673-1303" : wList(429) = "兵庫県" & vbTab & "加東市" & vbTab & "少分谷"
        wList(430) = "673-1304" : wList(431) = "兵庫県" & vbTab & "加東市" & vbTab & "長貞"
        wList(432) = "673-1311" : wList(433) = "兵庫県" & vbTab & "加東市" & vbTab & "天神"
        wList(434) = "673-1312" : wList(435) = "兵庫県" & vbTab & "加東市" & vbTab & "掎鹿谷"
        wList(436) = "673-1313" : wList(437) = "兵庫県" & vbTab & "加東市" & vbTab & "永福"
        wList(438) = "673-1314" : wList(439) = "兵庫県" & vbTab & "加東市" & vbTab & "横谷"
        wList(440) = "673-1321" : wList(441) = "兵庫県" & vbTab & "加東市" & vbTab & "岩屋"
        wList(442) = "673-1322" : wList(443) = "兵庫県" & vbTab & "加東市" & vbTab & "森"
        wList(444) = "673-1323" : wList(445) = "兵庫県" & vbTab & "加東市" & vbTab & "岡本"
        wList(446) = "673-1324" : wList(447) = "兵庫県" & vbTab & "加東市" & vbTab & "新定"
        wList(448) = "673-1325" : wList(449) = "兵庫県" & vbTab & "加東市" & vbTab & "大畑"
        wList(450) = "673-1331" : wList(451) = "兵庫県" & vbTab & "加東市" & vbTab & "森尾"
        wList(452) = "673-1332" : wList(453) = "兵庫県" & vbTab & "加東市" & vbTab & "栄枝"
        wList(454) = "673-1333" : wList(455) = "兵庫県" & vbTab & "加東市" & vbTab & "小沢"
        wList(456) = "673-1334" : wList(457) = "兵庫県" & vbTab & "加東市" & vbTab & "吉井"
        wList(458) = "673-1335" : wList(459) = "兵庫県" & vbTab & "加東市" & vbTab & "藪"
        wList(460) = "673-1336" : wList(461) = "兵庫県" & vbTab & "加東市" & vbTab & "東垂水"
        wList(462) = "673-1337" : wList(463) = "兵庫県" & vbTab & "加東市" & vbTab & "松沢"
        wList(464) = "673-1338" : wList(465) = "兵庫県" & vbTab & "加東市" & vbTab & "厚利"
        wList(466) = "673-1341" : wList(467) = "兵庫県" & vbTab & "加東市" & vbTab & "南山"
        ' 673-1400 is the city-level entry for 加東市, again ending in vbTab with an empty town
        ' field. It sits mid-range rather than at the start of that city's entries, because
        ' 673-1301 to 673-1341 come before it numerically.
        wList(468) = "673-1400" : wList(469) = "兵庫県" & vbTab & "加東市" & vbTab
        wList(470) = "673-1401" : wList(471) = "兵庫県" & vbTab & "加東市" & vbTab & "上鴨川"
        wList(472) = "673-1402" : wList(473) = "兵庫県" & vbTab & "加東市" & vbTab & "平木"
        wList(474) = "673-1403" : wList(475) = "兵庫県" & vbTab & "加東市" & vbTab & "下鴨川"
        wList(476) = "673-1404" : wList(477) = "兵庫県" & vbTab & "加東市" & vbTab & "馬瀬"
        wList(478) = "673-1411" : wList(479) = "兵庫県" & vbTab & "加東市" & vbTab & "畑"
        wList(480) = "673-1412" : wList(481) = "兵庫県" & vbTab & "加東市" & vbTab & "廻渕"
        wList(482) = "673-1413" : wList(483) = "兵庫県" & vbTab & "加東市" & vbTab & "池之内"
        wList(484) = "673-1414" : wList(485) = "兵庫県" & vbTab & "加東市" & vbTab & "上久米"
        wList(486) = "673-1415" : wList(487) = "兵庫県" & vbTab & "加東市" & vbTab & "下久米"
        wList(488) = "673-1416" : wList(489) = "兵庫県" & vbTab & "加東市" & vbTab & "久米"
        wList(490) = "673-1421" : wList(491) = "兵庫県" & vbTab & "加東市" & vbTab & "山国"
        wList(492) = "673-1422" : wList(493) = "兵庫県" & vbTab & "加東市" & vbTab & "屋度"
        wList(494) = "673-1423" : wList(495) = "兵庫県" & vbTab & "加東市" & vbTab & "東古瀬"
        wList(496) = "673-1424" : wList(497) = "兵庫県" & vbTab & "加東市" & vbTab & "中古瀬"
        wList(498) = "673-1425" : wList(499) = "兵庫県" & vbTab & "加東市" & vbTab & "西古瀬"
        wList(500) = "673-1431" : wList(501) = "兵庫県" & vbTab & "加東市" & vbTab & "社"
        wList(502) = "673-1432" : wList(503) = "兵庫県" & vbTab & "加東市" & vbTab & "ひろのが丘"
        wList(504) = "673-1433" : wList(505) = "兵庫県" & vbTab & "加東市" & vbTab & "松尾"
        wList(506) = "673-1434" : wList(507) = "兵庫県" & vbTab & "加東市" & vbTab & "東実"
        wList(508) = "673-1441" : wList(509) = "兵庫県" & vbTab & "加東市" & vbTab & "田中"
        wList(510) = "673-1442" : wList(511) = "兵庫県" & vbTab & "加東市" & vbTab & "出水"
        wList(512) = "673-1443" : wList(513) = "兵庫県" & vbTab & "加東市" & vbTab & "福吉"
        wList(514) = "673-1444" : wList(515) = "兵庫県" & vbTab & "加東市" & vbTab & "沢部"
        wList(516) = "673-1445" : wList(517) = "兵庫県" & vbTab & "加東市" & vbTab & "大門"
        wList(518) = "673-1446" : wList(519) = "兵庫県" & vbTab & "加東市" & vbTab & "上田"
        wList(520) = "673-1447" : wList(521) = "兵庫県" & vbTab & "加東市" & vbTab & "佐保"
        wList(522) = "673-1451" : wList(523) = "兵庫県" & vbTab & "加東市" & vbTab & "家原"
        wList(524) = "673-1452" : wList(525) = "兵庫県" & vbTab & "加東市" & vbTab & "鳥居"
        wList(526) = "673-1453" : wList(527) = "兵庫県" & vbTab & "加東市" & vbTab & "貝原"
        wList(528) = "673-1454" : wList(529) = "兵庫県" & vbTab & "加東市" & vbTab & "野村"
        wList(530) = "673-1455" : wList(531) = "兵庫県" & vbTab & "加東市" & vbTab & "西垂水"
        wList(532) = "673-1456" : wList(533) = "兵庫県" & vbTab & "加東市" & vbTab & "窪田"
        wList(534) = "673-1461" : wList(535) = "兵庫県" & vbTab & "加東市" & vbTab & "木梨"
        wList(536) = "673-1462" : wList(537) = "兵庫県" & vbTab & "加東市" & vbTab & "藤田"
        wList(538) = "673-1463" : wList(539) = "兵庫県" & vbTab & "加東市" & vbTab & "梶原"
        wList(540) = "673-1464" : wList(541) = "兵庫県" & vbTab & "加東市" & vbTab & "上中"
        wList(542) = "673-1465" : wList(543) = "兵庫県" & vbTab & "加東市" & vbTab & "喜田"
        wList(544) = "673-1471" : wList(545) = "兵庫県" & vbTab & "加東市" & vbTab & "山口"
        wList(546) = "673-1472" : wList(547) = "兵庫県" & vbTab & "加東市" & vbTab & "上三草"
        wList(548) = "673-1473" : wList(549) = "兵庫県" & vbTab & "加東市" & vbTab & "下三草"
        wList(550) = "673-1474" : wList(551) = "兵庫県" & vbTab & "加東市" & vbTab & "牧野"
        ' This is the last pair, k=276 at indices 552 and 553, and it uses the final slot the
        ' bound of 553 allows. A new entry after it needs that bound raised first.
        wList(552) = "673-1475" : wList(553) = "兵庫県" & vbTab & "加東市" & vbTab & "吉馬"

        ' The result is whatever yubinSub returns for iCode and this array, and this function adds
        ' no matching, default or error handling of its own. Because wList is a local, every call
        ' builds all 554 strings again before the call.
        Return yubinSub(iCode, wList)
    End Function

    ''' <summary>
    ''' Uses the same scheme as the 673 table but is far smaller: 30 pairs, all in 明石市, with codes
    ''' from 674-0051 to 674-0095. It builds its own array and never touches the 673 table.
    ''' </summary>
    Private Function yubinListProc674(iCode As String) As String
        ' The bound 59 gives 60 slots, indices 0 to 59, matching the 30 pairs. The rule from the
        ' 673 table applies here too: grow the bound by 2 for each pair added.
        Dim wList(59) As String

        ' This is the first pair, k=0. Unlike the 673 table, there is no city-level entry ending
        ' in an empty town field, so every value here carries a town name. Codes below 674-0051
        ' have no pair.
        wList(0) = "674-0051" : wList(1) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町大窪"
        wList(2) = "674-0052" : wList(3) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町松陰新田"
        wList(4) = "674-0053" : wList(5) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町松陰"
        wList(6) = "674-0054" : wList(7) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町西脇"
        wList(8) = "674-0055" : wList(9) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町緑が丘"
        wList(10) = "674-0056" : wList(11) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町山手台"
        wList(12) = "674-0057" : wList(13) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町高丘"
        wList(14) = "674-0058" : wList(15) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町駅前"

        wList(16) = "674-0061" : wList(17) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町森田"
        wList(18) = "674-0062" : wList(19) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町谷八木"
        wList(20) = "674-0063" : wList(21) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町八木"
        wList(22) = "674-0064" : wList(23) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町江井島"
        wList(24) = "674-0065" : wList(25) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町西島"
        wList(26) = "674-0066" : wList(27) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町福田"
        ' The town field repeats 大久保町 as written, giving 大久保町大久保町, and it is passed on exactly as
        ' stored. 大久保町 also prefixes every town from 674-0051 to 674-0069.
        wList(28) = "674-0067" : wList(29) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町大久保町"
        wList(30) = "674-0068" : wList(31) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町ゆりのき通"
        wList(32) = "674-0069" : wList(33) = "兵庫県" & vbTab & "明石市" & vbTab & "大久保町わかば"

        ' The 魚住町 block skips from 674-0074 to 674-0081, so 674-0075 to 674-0080 have no pair. No
        ' blank line marks that gap inside the block.
        wList(34) = "674-0071" : wList(35) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町金ケ崎"
        wList(36) = "674-0072" : wList(37) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町長坂寺"
        wList(38) = "674-0073" : wList(39) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町鴨池"
        wList(40) = "674-0074" : wList(41) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町清水"
        wList(42) = "674-0081" : wList(43) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町錦が丘"
        wList(44) = "674-0082" : wList(45) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町中尾"
        wList(46) = "674-0083" : wList(47) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町住吉"
        wList(48) = "674-0084" : wList(49) = "兵庫県" & vbTab & "明石市" & vbTab & "魚住町西岡"

        ' The 二見町 block runs from 674-0091 to 674-0095, the highest codes in this table. 674-0085
        ' to 674-0090 have no pair.
        wList(50) = "674-0091" : wList(51) = "兵庫県" & vbTab & "明石市" & vbTab & "二見町福里"
        wList(52) = "674-0092" : wList(53) = "兵庫県" & vbTab & "明石市" & vbTab & "二見町東二見"
        wList(54) = "674-0093" : wList(55) = "兵庫県" & vbTab & "明石市" & vbTab & "二見町南二見"
        wList(56) = "674-0094" : wList(57) = "兵庫県" & vbTab & "明石市" & vbTab & "二見町西二見"
        ' This is the last pair, k=29 at indices 58 and 59, filling the final slot the bound of 59
        ' allows.
        wList(58) = "674-0095" : wList(59) = "兵庫県" & vbTab & "明石市" & vbTab & "二見町西二見駅前"

        ' Delegates exactly as yubinListProc673 does, passing iCode unchanged with this 60-element
        ' array and returning yubinSub's result as is.
        Return yubinSub(iCode, wList)
    End Function

End Class
