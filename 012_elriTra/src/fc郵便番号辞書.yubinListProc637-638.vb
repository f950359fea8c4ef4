' Holds part of a postal-code table as string arrays built in code, with one method per
' three-digit code prefix found in its entries (637 and 638 here). Each method fills a local
' array: each even index holds a hyphenated seven-digit code, and the odd index after it holds the
' address as prefecture, municipality and town separated by tabs. The method then passes the
' incoming code and that array to yubinSub and returns the result unchanged. The two methods share
' no state, and each call rebuilds its array from literals, so these assignments are the only
' place the table exists.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Passes the caller's code on exactly as given, with no trimming or reformatting. Any matching
    ''' against entries such as "637-0001" is therefore left to yubinSub, and this method adds no
    ''' fallback result of its own.
    ''' </summary>
    Private Function yubinListProc637(ByVal iCode As String) As String

        ' The upper bound 335 gives 336 slots, which is exactly 168 code/address pairs: the last
        ' code sits at index 334 and its address at 335. Each added pair needs the bound raised by
        ' 2. Assigning past the bound throws IndexOutOfRangeException at run time, and raising it
        ' without filling the new slots leaves them as Nothing.
        Dim buf(335) As String, ret As String

        ' Each address is built as prefecture, vbTab, municipality, vbTab, town. Here the town is
        ' absent but the second tab is still appended. Splitting "奈良県<tab>五條市<tab>" on tabs
        ' therefore yields three fields, the last one empty, which keeps the same field count as
        ' the named entries.
        buf(0) = "637-0000" : buf(1) = "奈良県" & vbTab & "五條市" & vbTab
        buf(2) = "637-0001" : buf(3) = "奈良県" & vbTab & "五條市" & vbTab & "西河内町"
        buf(4) = "637-0002" : buf(5) = "奈良県" & vbTab & "五條市" & vbTab & "三在町"
        buf(6) = "637-0003" : buf(7) = "奈良県" & vbTab & "五條市" & vbTab & "宇野町"
        ' Code 637-0004 occurs on two consecutive pairs, once for 今井 and once for 今井町, so this
        ' code alone does not single out one address in the table. Which one a lookup yields is
        ' settled by yubinSub, not here. Each pair still needs its own even and odd index.
        buf(8) = "637-0004" : buf(9) = "奈良県" & vbTab & "五條市" & vbTab & "今井"
        buf(10) = "637-0004" : buf(11) = "奈良県" & vbTab & "五條市" & vbTab & "今井町"
        buf(12) = "637-0005" : buf(13) = "奈良県" & vbTab & "五條市" & vbTab & "須恵"
        buf(14) = "637-0006" : buf(15) = "奈良県" & vbTab & "五條市" & vbTab & "岡口"
        ' Codes rise through the array but are not contiguous: 637-0006 is followed by 637-0011. A
        ' code that falls in a gap simply has no pair in this array.
        buf(16) = "637-0011" : buf(17) = "奈良県" & vbTab & "五條市" & vbTab & "出屋敷町"
        buf(18) = "637-0012" : buf(19) = "奈良県" & vbTab & "五條市" & vbTab & "小山町"
        buf(20) = "637-0013" : buf(21) = "奈良県" & vbTab & "五條市" & vbTab & "居伝町"
        buf(22) = "637-0014" : buf(23) = "奈良県" & vbTab & "五條市" & vbTab & "住川町"
        buf(24) = "637-0015" : buf(25) = "奈良県" & vbTab & "五條市" & vbTab & "大野新田町"
        buf(26) = "637-0016" : buf(27) = "奈良県" & vbTab & "五條市" & vbTab & "近内町"
        buf(28) = "637-0017" : buf(29) = "奈良県" & vbTab & "五條市" & vbTab & "西久留野町"
        buf(30) = "637-0018" : buf(31) = "奈良県" & vbTab & "五條市" & vbTab & "久留野町"
        buf(32) = "637-0019" : buf(33) = "奈良県" & vbTab & "五條市" & vbTab & "小和町"
        buf(34) = "637-0020" : buf(35) = "奈良県" & vbTab & "五條市" & vbTab & "西阿田町"
        buf(36) = "637-0021" : buf(37) = "奈良県" & vbTab & "五條市" & vbTab & "東阿田町"
        buf(38) = "637-0022" : buf(39) = "奈良県" & vbTab & "五條市" & vbTab & "八田町"
        buf(40) = "637-0023" : buf(41) = "奈良県" & vbTab & "五條市" & vbTab & "南阿田町"
        buf(42) = "637-0024" : buf(43) = "奈良県" & vbTab & "五條市" & vbTab & "滝町"
        buf(44) = "637-0025" : buf(45) = "奈良県" & vbTab & "五條市" & vbTab & "車谷町"
        buf(46) = "637-0026" : buf(47) = "奈良県" & vbTab & "五條市" & vbTab & "湯谷市塚町"
        buf(48) = "637-0027" : buf(49) = "奈良県" & vbTab & "五條市" & vbTab & "島野町"
        buf(50) = "637-0028" : buf(51) = "奈良県" & vbTab & "五條市" & vbTab & "原町"
        buf(52) = "637-0029" : buf(53) = "奈良県" & vbTab & "五條市" & vbTab & "山田町"
        buf(54) = "637-0031" : buf(55) = "奈良県" & vbTab & "五條市" & vbTab & "小島町"
        buf(56) = "637-0032" : buf(57) = "奈良県" & vbTab & "五條市" & vbTab & "六倉町"
        buf(58) = "637-0033" : buf(59) = "奈良県" & vbTab & "五條市" & vbTab & "牧町"
        buf(60) = "637-0034" : buf(61) = "奈良県" & vbTab & "五條市" & vbTab & "野原町"
        buf(62) = "637-0035" : buf(63) = "奈良県" & vbTab & "五條市" & vbTab & "霊安寺町"
        buf(64) = "637-0036" : buf(65) = "奈良県" & vbTab & "五條市" & vbTab & "野原西"
        buf(66) = "637-0037" : buf(67) = "奈良県" & vbTab & "五條市" & vbTab & "野原中"
        buf(68) = "637-0038" : buf(69) = "奈良県" & vbTab & "五條市" & vbTab & "野原東"
        buf(70) = "637-0041" : buf(71) = "奈良県" & vbTab & "五條市" & vbTab & "本町"
        buf(72) = "637-0042" : buf(73) = "奈良県" & vbTab & "五條市" & vbTab & "五條"
        buf(74) = "637-0043" : buf(75) = "奈良県" & vbTab & "五條市" & vbTab & "新町"
        buf(76) = "637-0051" : buf(77) = "奈良県" & vbTab & "五條市" & vbTab & "御山町"
        buf(78) = "637-0052" : buf(79) = "奈良県" & vbTab & "五條市" & vbTab & "丹原町"
        buf(80) = "637-0053" : buf(81) = "奈良県" & vbTab & "五條市" & vbTab & "生子町"
        buf(82) = "637-0054" : buf(83) = "奈良県" & vbTab & "五條市" & vbTab & "樫辻町"
        buf(84) = "637-0060" : buf(85) = "奈良県" & vbTab & "五條市" & vbTab & "大津町"
        buf(86) = "637-0061" : buf(87) = "奈良県" & vbTab & "五條市" & vbTab & "中町"
        buf(88) = "637-0062" : buf(89) = "奈良県" & vbTab & "五條市" & vbTab & "黒駒町"
        buf(90) = "637-0063" : buf(91) = "奈良県" & vbTab & "五條市" & vbTab & "大野町"
        buf(92) = "637-0064" : buf(93) = "奈良県" & vbTab & "五條市" & vbTab & "山陰町"
        buf(94) = "637-0065" : buf(95) = "奈良県" & vbTab & "五條市" & vbTab & "阪合部新田町"
        buf(96) = "637-0066" : buf(97) = "奈良県" & vbTab & "五條市" & vbTab & "大深町"
        buf(98) = "637-0067" : buf(99) = "奈良県" & vbTab & "五條市" & vbTab & "田殿町"
        buf(100) = "637-0068" : buf(101) = "奈良県" & vbTab & "五條市" & vbTab & "火打町"
        buf(102) = "637-0069" : buf(103) = "奈良県" & vbTab & "五條市" & vbTab & "表野町"
        buf(104) = "637-0071" : buf(105) = "奈良県" & vbTab & "五條市" & vbTab & "二見"
        buf(106) = "637-0072" : buf(107) = "奈良県" & vbTab & "五條市" & vbTab & "犬飼町"
        buf(108) = "637-0073" : buf(109) = "奈良県" & vbTab & "五條市" & vbTab & "上野町"
        buf(110) = "637-0074" : buf(111) = "奈良県" & vbTab & "五條市" & vbTab & "相谷町"
        buf(112) = "637-0075" : buf(113) = "奈良県" & vbTab & "五條市" & vbTab & "畑田町"
        buf(114) = "637-0076" : buf(115) = "奈良県" & vbTab & "五條市" & vbTab & "木ノ原町"
        buf(116) = "637-0077" : buf(117) = "奈良県" & vbTab & "五條市" & vbTab & "大沢町"
        buf(118) = "637-0078" : buf(119) = "奈良県" & vbTab & "五條市" & vbTab & "なつみ台"
        buf(120) = "637-0081" : buf(121) = "奈良県" & vbTab & "五條市" & vbTab & "上之町"
        buf(122) = "637-0082" : buf(123) = "奈良県" & vbTab & "五條市" & vbTab & "中之町"
        buf(124) = "637-0083" : buf(125) = "奈良県" & vbTab & "五條市" & vbTab & "下之町"
        buf(126) = "637-0084" : buf(127) = "奈良県" & vbTab & "五條市" & vbTab & "釜窪町"
        buf(128) = "637-0091" : buf(129) = "奈良県" & vbTab & "五條市" & vbTab & "北山町"
        buf(130) = "637-0092" : buf(131) = "奈良県" & vbTab & "五條市" & vbTab & "岡町"
        buf(132) = "637-0093" : buf(133) = "奈良県" & vbTab & "五條市" & vbTab & "田園"
        ' The 西吉野町 districts of 五條市 start here at 637-0101. The town field carries the district
        ' name joined to its sub-area, as one string with no further separator.
        buf(134) = "637-0101" : buf(135) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町大日川"
        buf(136) = "637-0102" : buf(137) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町黒淵"
        buf(138) = "637-0103" : buf(139) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町向加名生"
        buf(140) = "637-0104" : buf(141) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町屋那瀬"
        buf(142) = "637-0105" : buf(143) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町湯塩"
        buf(144) = "637-0111" : buf(145) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町江出"
        buf(146) = "637-0112" : buf(147) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町老野"
        buf(148) = "637-0113" : buf(149) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町神野"
        buf(150) = "637-0114" : buf(151) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町滝"
        buf(152) = "637-0115" : buf(153) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町北曽木"
        buf(154) = "637-0116" : buf(155) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町和田"
        buf(156) = "637-0117" : buf(157) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町賀名生"
        buf(158) = "637-0221" : buf(159) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町永谷"
        buf(160) = "637-0222" : buf(161) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町立川渡"
        buf(162) = "637-0223" : buf(163) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町本谷"
        buf(164) = "637-0224" : buf(165) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町茄子原"
        buf(166) = "637-0225" : buf(167) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町川股"
        buf(168) = "637-0226" : buf(169) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町西日裏"
        buf(170) = "637-0227" : buf(171) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町勢井"
        buf(172) = "637-0230" : buf(173) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町城戸"
        buf(174) = "637-0231" : buf(175) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町川岸"
        buf(176) = "637-0232" : buf(177) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町津越"
        buf(178) = "637-0233" : buf(179) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町桧川迫"
        buf(180) = "637-0234" : buf(181) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町大峯"
        buf(182) = "637-0235" : buf(183) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町平雄"
        buf(184) = "637-0236" : buf(185) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町阪巻"
        buf(186) = "637-0237" : buf(187) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町宗川野"
        buf(188) = "637-0238" : buf(189) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町西野"
        buf(190) = "637-0239" : buf(191) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町陰地"
        ' 大塔町 entries follow the same joined naming. Note that 637-0418 is skipped between 0417
        ' and 0419; the indices stay consecutive even where the codes do not.
        buf(192) = "637-0401" : buf(193) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町篠原"
        buf(194) = "637-0402" : buf(195) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町惣谷"
        buf(196) = "637-0403" : buf(197) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町中井傍示"
        buf(198) = "637-0404" : buf(199) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町中峯"
        buf(200) = "637-0405" : buf(201) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町宇井"
        buf(202) = "637-0406" : buf(203) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町清水"
        buf(204) = "637-0407" : buf(205) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町閉君"
        buf(206) = "637-0408" : buf(207) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町辻堂"
        buf(208) = "637-0409" : buf(209) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町殿野"
        buf(210) = "637-0411" : buf(211) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町堂平"
        buf(212) = "637-0412" : buf(213) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町飛養曽"
        buf(214) = "637-0413" : buf(215) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町引土"
        buf(216) = "637-0414" : buf(217) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町猿谷"
        buf(218) = "637-0415" : buf(219) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町中原"
        buf(220) = "637-0416" : buf(221) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町小代"
        buf(222) = "637-0417" : buf(223) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町阪本"
        buf(224) = "637-0419" : buf(225) = "奈良県" & vbTab & "五條市" & vbTab & "大塔町簾"
        ' From here the municipality changes to 吉野郡野迫川村 while the prefix stays 637. The table is
        ' grouped by code prefix, not by municipality.
        buf(226) = "637-0421" : buf(227) = "奈良県" & vbTab & "吉野郡野迫川村" & vbTab & "今井"
        buf(228) = "637-0422" : buf(229) = "奈良県" & vbTab & "吉野郡野迫川村" & vbTab & "平川"
        buf(230) = "637-0423" : buf(231) = "奈良県" & vbTab & "吉野郡野迫川村" & vbTab & "柞原"
        buf(232) = "637-0424" : buf(233) = "奈良県" & vbTab & "吉野郡野迫川村" & vbTab & "中"
        buf(234) = "637-0425" : buf(235) = "奈良県" & vbTab & "吉野郡野迫川村" & vbTab & "上"
        ' 吉野郡十津川村 begins here. Its codes jump from 0425 to 1101 and then run in blocks of 11xx,
        ' 12xx, 13xx, 14xx, 15xx and 16xx, still in ascending order.
        buf(236) = "637-1101" : buf(237) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "沼田原"
        buf(238) = "637-1102" : buf(239) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "旭"
        buf(240) = "637-1103" : buf(241) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "上野地"
        buf(242) = "637-1104" : buf(243) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "高津"
        buf(244) = "637-1105" : buf(245) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "林"
        buf(246) = "637-1106" : buf(247) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "谷瀬"
        buf(248) = "637-1107" : buf(249) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "宇宮原"
        buf(250) = "637-1108" : buf(251) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "長殿"
        buf(252) = "637-1211" : buf(253) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "滝川"
        buf(254) = "637-1212" : buf(255) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "内原"
        buf(256) = "637-1213" : buf(257) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "野尻"
        buf(258) = "637-1214" : buf(259) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "山崎"
        buf(260) = "637-1215" : buf(261) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "池穴"
        buf(262) = "637-1216" : buf(263) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "川津"
        buf(264) = "637-1217" : buf(265) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "風屋"
        buf(266) = "637-1221" : buf(267) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "内野"
        buf(268) = "637-1222" : buf(269) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "山天"
        buf(270) = "637-1223" : buf(271) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "三浦"
        buf(272) = "637-1224" : buf(273) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "五百瀬"
        buf(274) = "637-1225" : buf(275) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "杉清"
        buf(276) = "637-1331" : buf(277) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "大野"
        buf(278) = "637-1332" : buf(279) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "武蔵"
        buf(280) = "637-1333" : buf(281) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "小原"
        buf(282) = "637-1334" : buf(283) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "小森"
        buf(284) = "637-1335" : buf(285) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "湯之原"
        buf(286) = "637-1336" : buf(287) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "小井"
        buf(288) = "637-1441" : buf(289) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "小川"
        buf(290) = "637-1442" : buf(291) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "高滝"
        buf(292) = "637-1443" : buf(293) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "折立"
        buf(294) = "637-1444" : buf(295) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "山手谷"
        buf(296) = "637-1445" : buf(297) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "込之上"
        buf(298) = "637-1446" : buf(299) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "樫原"
        ' The 637-1500 entry gives 十津川村 an explicit empty town literal. The stored string has the
        ' same "…<tab>" ending as the 637-0000 entry; it is only written with & "" instead of
        ' stopping after the tab.
        buf(300) = "637-1500" : buf(301) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & ""
        buf(302) = "637-1551" : buf(303) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "那知合"
        buf(304) = "637-1552" : buf(305) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "谷垣内"
        buf(306) = "637-1553" : buf(307) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "山手"
        buf(308) = "637-1554" : buf(309) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "平谷"
        buf(310) = "637-1555" : buf(311) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "猿飼"
        buf(312) = "637-1556" : buf(313) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "桑畑"
        buf(314) = "637-1557" : buf(315) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "七色"
        buf(316) = "637-1558" : buf(317) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "出谷"
        buf(318) = "637-1559" : buf(319) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "上湯川"
        buf(320) = "637-1661" : buf(321) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "重里"
        buf(322) = "637-1662" : buf(323) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "永井"
        buf(324) = "637-1663" : buf(325) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "玉垣内"
        buf(326) = "637-1664" : buf(327) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "今西"
        buf(328) = "637-1665" : buf(329) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "西中"
        buf(330) = "637-1666" : buf(331) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "小山手"
        buf(332) = "637-1667" : buf(333) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "小坪瀬"
        ' This is the final pair of the method. Index 335 must equal the bound declared above, so
        ' a pair appended after this line goes into buf(336) and buf(337), and the bound must
        ' become 337.
        buf(334) = "637-1668" : buf(335) = "奈良県" & vbTab & "吉野郡十津川村" & vbTab & "迫西川"

        ' Hands the filled array and the unaltered code to yubinSub. The lookup rule, and the
        ' result for a code that appears in no pair, are both determined there rather than in this
        ' file.
        ret = yubinSub(iCode, buf)
        ' The value is returned as yubinSub produced it, with no check or change.
        Return ret

    End Function
    ''' <summary>
    ''' Follows the same shape as the 637 method, for entries whose codes all start with 638-.
    ''' </summary>
    Private Function yubinListProc638(ByVal iCode As String) As String

        ' The bound 183 gives 184 slots, which is 92 pairs, with the last address at index 183. As
        ' above, each new pair raises this bound by 2.
        Dim buf(183) As String, ret As String

        ' The array opens with two pairs sharing 638-0000, one for 吉野郡大淀町 and one for 吉野郡下市町, both
        ' with an empty town field. A request for 638-0000 therefore has two candidate addresses,
        ' and which one comes back is decided inside yubinSub.
        buf(0) = "638-0000" : buf(1) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & ""
        buf(2) = "638-0000" : buf(3) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & ""
        buf(4) = "638-0001" : buf(5) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "阿知賀"
        buf(6) = "638-0002" : buf(7) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "小路"
        buf(8) = "638-0003" : buf(9) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "善城"
        buf(10) = "638-0011" : buf(11) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "よ邑"
        buf(12) = "638-0012" : buf(13) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "岩森"
        buf(14) = "638-0013" : buf(15) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "立石"
        buf(16) = "638-0014" : buf(17) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "才谷"
        buf(18) = "638-0015" : buf(19) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "広橋"
        buf(20) = "638-0021" : buf(21) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "長谷"
        buf(22) = "638-0022" : buf(23) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "丹生"
        buf(24) = "638-0023" : buf(25) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "黒木"
        buf(26) = "638-0024" : buf(27) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "貝原"
        buf(28) = "638-0025" : buf(29) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "谷"
        buf(30) = "638-0026" : buf(31) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "西山"
        buf(32) = "638-0031" : buf(33) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "栃本"
        buf(34) = "638-0032" : buf(35) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "原谷"
        buf(36) = "638-0033" : buf(37) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "梨子堂"
        buf(38) = "638-0034" : buf(39) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "平原"
        buf(40) = "638-0035" : buf(41) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "栃原"
        buf(42) = "638-0041" : buf(43) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "下市"
        buf(44) = "638-0042" : buf(45) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "栄町"
        buf(46) = "638-0043" : buf(47) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "大峯"
        buf(48) = "638-0044" : buf(49) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "田中"
        buf(50) = "638-0045" : buf(51) = "奈良県" & vbTab & "吉野郡下市町" & vbTab & "新住"
        ' 638-0200 gives 黒滝村 the same empty-town entry ahead of its numbered codes, and 638-0300
        ' below does the same for 天川村.
        buf(52) = "638-0200" : buf(53) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & ""
        buf(54) = "638-0201" : buf(55) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "槇尾"
        buf(56) = "638-0202" : buf(57) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "脇川"
        buf(58) = "638-0203" : buf(59) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "鳥住"
        buf(60) = "638-0211" : buf(61) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "赤滝"
        buf(62) = "638-0221" : buf(63) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "中戸"
        buf(64) = "638-0231" : buf(65) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "笠木"
        buf(66) = "638-0232" : buf(67) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "桂原"
        buf(68) = "638-0233" : buf(69) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "長瀬"
        buf(70) = "638-0241" : buf(71) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "粟飯谷"
        buf(72) = "638-0242" : buf(73) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "御吉野"
        buf(74) = "638-0243" : buf(75) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "堂原"
        buf(76) = "638-0251" : buf(77) = "奈良県" & vbTab & "吉野郡黒滝村" & vbTab & "寺戸"
        buf(78) = "638-0300" : buf(79) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & ""
        buf(80) = "638-0301" : buf(81) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "川合"
        buf(82) = "638-0302" : buf(83) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "中越"
        buf(84) = "638-0303" : buf(85) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "北角"
        buf(86) = "638-0304" : buf(87) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "南角"
        buf(88) = "638-0305" : buf(89) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "沢谷"
        buf(90) = "638-0311" : buf(91) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "沖金"
        buf(92) = "638-0312" : buf(93) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "中谷"
        buf(94) = "638-0313" : buf(95) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "北小原"
        buf(96) = "638-0314" : buf(97) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "五色"
        buf(98) = "638-0315" : buf(99) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "沢原"
        buf(100) = "638-0321" : buf(101) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "坪内"
        buf(102) = "638-0322" : buf(103) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "南日裏"
        ' 638-0431 stands alone between the 032x and 054x runs for 天川村. The ascending order holds
        ' even though the gaps are wide.
        buf(104) = "638-0431" : buf(105) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "洞川"
        buf(106) = "638-0541" : buf(107) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "九尾"
        buf(108) = "638-0542" : buf(109) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "栃尾"
        buf(110) = "638-0543" : buf(111) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "和田"
        buf(112) = "638-0551" : buf(113) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "籠山"
        buf(114) = "638-0552" : buf(115) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "庵住"
        buf(116) = "638-0553" : buf(117) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "山西"
        buf(118) = "638-0561" : buf(119) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "広瀬"
        buf(120) = "638-0562" : buf(121) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "滝尾"
        buf(122) = "638-0563" : buf(123) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "塩野"
        buf(124) = "638-0564" : buf(125) = "奈良県" & vbTab & "吉野郡天川村" & vbTab & "塩谷"
        ' 五條市 reappears here under 638-06xx. Its 西吉野町 districts are therefore split across both
        ' methods, so editing them means checking 637-01xx, 637-02xx and this block.
        buf(126) = "638-0641" : buf(127) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町百谷"
        buf(128) = "638-0642" : buf(129) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町平沼田"
        buf(130) = "638-0643" : buf(131) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町赤松"
        buf(132) = "638-0644" : buf(133) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町湯川"
        buf(134) = "638-0651" : buf(135) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町唐戸"
        buf(136) = "638-0652" : buf(137) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町尼ケ生"
        buf(138) = "638-0653" : buf(139) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町十日市"
        buf(140) = "638-0654" : buf(141) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町南山"
        buf(142) = "638-0655" : buf(143) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町小古田"
        buf(144) = "638-0656" : buf(145) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町鹿場"
        buf(146) = "638-0657" : buf(147) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町八ツ川"
        buf(148) = "638-0661" : buf(149) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町西新子"
        buf(150) = "638-0662" : buf(151) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町夜中"
        buf(152) = "638-0663" : buf(153) = "奈良県" & vbTab & "五條市" & vbTab & "西吉野町奥谷"
        ' 吉野郡大淀町 resumes at 638-0801 after its empty-town entry at 638-0000. Entries follow
        ' ascending code order rather than being grouped by municipality.
        buf(154) = "638-0801" : buf(155) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "芦原"
        buf(156) = "638-0802" : buf(157) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "畑屋"
        buf(158) = "638-0803" : buf(159) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "越部"
        buf(160) = "638-0811" : buf(161) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "土田"
        buf(162) = "638-0812" : buf(163) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "桧垣本"
        buf(164) = "638-0821" : buf(165) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "下渕"
        buf(166) = "638-0831" : buf(167) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "佐名伝"
        buf(168) = "638-0832" : buf(169) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "薬水"
        buf(170) = "638-0833" : buf(171) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "福神"
        buf(172) = "638-0841" : buf(173) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "今木"
        buf(174) = "638-0842" : buf(175) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "大岩"
        buf(176) = "638-0843" : buf(177) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "鉾立"
        buf(178) = "638-0851" : buf(179) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "岩壺"
        buf(180) = "638-0852" : buf(181) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "持尾"
        ' This is the last pair. Index 183 matches the declared bound, so anything added after it
        ' needs that bound raised by 2 for each pair.
        buf(182) = "638-0853" : buf(183) = "奈良県" & vbTab & "吉野郡大淀町" & vbTab & "矢走"

        ' As in the 637 method, the code and array go to yubinSub, and its result is returned as
        ' is.
        ret = yubinSub(iCode, buf)
        Return ret

    End Function
End Class
