' Maps a postal code in the 409 range to a tab-separated prefecture, municipality and district
' string. It builds a fixed lookup table and hands the search to yubinSub. The class is partial,
' and this part adds a single private function, so the path is short: the caller's code goes in,
' the newly built table and that code go to yubinSub, and its answer comes straight back. No field
' of the class is read or written here, and the table lives only for one call, so concurrent calls
' never share it. The table is ordered by code rather than by municipality, and some codes map to
' more than one address.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Returns the address for a postal code in the 409 range of Yamanashi Prefecture. The table is
    ''' held as a flat string array of pairs: each even index holds a code and the odd index right
    ''' after it holds that code's address. For example, index 2 holds "409-0111" and index 3 holds
    ''' its address. Both the code and the table go to yubinSub, and whatever it returns is handed
    ''' back unchanged.
    ''' </summary>
    Private Function yubinListProc409(iCode As String) As String

        ' Kens has no initial value and is assigned in exactly one place, from the yubinSub call
        ' just before the Return, so no path reads it before it is set.
        Dim Kens As String
        ' The code is passed on exactly as received. Nothing here trims it, inserts a hyphen or
        ' checks its range. The table keys all use the hyphenated form "409-NNNN".
        Dim ListStr As String = iCode

        ' The upper bound 547 gives 548 slots, which is 274 code/address pairs. The pairs use
        ' every slot through index 547. Adding a pair means raising this bound by 2, because
        ' assigning past it throws IndexOutOfRangeException. A bound left larger than the filled
        ' part leaves the trailing slots as Nothing. The array is allocated and filled again on
        ' every call.
        Dim yubinList(547) As String

        ' Each address is three tab-separated fields: prefecture, municipality and district. When
        ' a code covers a whole municipality, the district field is empty but the trailing tab is
        ' kept. That way the string still has three fields when split on the tab, with the last
        ' one being "". Codes run in ascending order through the table.
        yubinList(0) = "409-0100" : yubinList(1) = "山梨県	上野原市	"
        ' Every pair sits at indices 2k and 2k+1 for pair number k, counting from zero. Here k =
        ' 1, so the code lands at 2 and the address at 3. Inserting a pair in the middle means
        ' shifting every later index by 2 by hand, because the indices are literals and nothing
        ' computes them.
        yubinList(2) = "409-0111" : yubinList(3) = "山梨県	上野原市	棡原"
        ' The separators inside these literals are real tab characters typed into the source, not
        ' vbTab. An editor setting that turns tabs into spaces would silently change every address
        ' so that it no longer splits into three fields.
        yubinList(4) = "409-0112" : yubinList(5) = "山梨県	上野原市	上野原"
        yubinList(6) = "409-0113" : yubinList(7) = "山梨県	上野原市	新田"
        yubinList(8) = "409-0114" : yubinList(9) = "山梨県	上野原市	鶴島"

        yubinList(10) = "409-0115" : yubinList(11) = "山梨県	上野原市	松留"
        yubinList(12) = "409-0121" : yubinList(13) = "山梨県	上野原市	四方津"
        yubinList(14) = "409-0122" : yubinList(15) = "山梨県	上野原市	川合"
        yubinList(16) = "409-0123" : yubinList(17) = "山梨県	上野原市	大野"
        yubinList(18) = "409-0124" : yubinList(19) = "山梨県	上野原市	犬目"

        yubinList(20) = "409-0125" : yubinList(21) = "山梨県	上野原市	野田尻"
        ' The district text is stored exactly as written, here mixing katakana and hiragana.
        ' Nothing in this function normalises kana, width or spacing in either the keys or the
        ' addresses.
        yubinList(22) = "409-0126" : yubinList(23) = "山梨県	上野原市	コモアしおつ"
        yubinList(24) = "409-0131" : yubinList(25) = "山梨県	上野原市	大曽根"
        yubinList(26) = "409-0132" : yubinList(27) = "山梨県	上野原市	鶴川"
        yubinList(28) = "409-0133" : yubinList(29) = "山梨県	上野原市	八ツ沢"

        yubinList(30) = "409-0134" : yubinList(31) = "山梨県	上野原市	大椚"
        yubinList(32) = "409-0135" : yubinList(33) = "山梨県	上野原市	芦垣"
        yubinList(34) = "409-0136" : yubinList(35) = "山梨県	上野原市	桑久保"
        yubinList(36) = "409-0137" : yubinList(37) = "山梨県	上野原市	和見"
        yubinList(38) = "409-0138" : yubinList(39) = "山梨県	上野原市	大倉"

        yubinList(40) = "409-0141" : yubinList(41) = "山梨県	上野原市	西原"
        ' 409-0142 belongs to 北都留郡小菅村 even though it sits among the 上野原市 codes. Entries follow
        ' code order, so neighbouring codes cannot be assumed to share a municipality.
        yubinList(42) = "409-0142" : yubinList(43) = "山梨県	北都留郡小菅村	小菅村"
        ' Codes ending in 00 here, such as "409-0200", "409-2100" and "409-3600", carry an empty
        ' district. They stand for the municipality as a whole.
        yubinList(44) = "409-0200" : yubinList(45) = "山梨県	北都留郡小菅村	"
        ' Here and at index 43 the district field repeats the village name 小菅村 instead of being
        ' empty, unlike the whole-village entry at index 45. Codes 409-0142 and 409-0211 therefore
        ' produce the same three-field address.
        yubinList(46) = "409-0211" : yubinList(47) = "山梨県	北都留郡小菅村	小菅村"
        yubinList(48) = "409-0300" : yubinList(49) = "山梨県	北都留郡丹波山村	"

        yubinList(50) = "409-0301" : yubinList(51) = "山梨県	北都留郡丹波山村	奥秋"
        yubinList(52) = "409-0302" : yubinList(53) = "山梨県	北都留郡丹波山村	上組"
        yubinList(54) = "409-0303" : yubinList(55) = "山梨県	北都留郡丹波山村	中組"
        yubinList(56) = "409-0304" : yubinList(57) = "山梨県	北都留郡丹波山村	下組"
        yubinList(58) = "409-0305" : yubinList(59) = "山梨県	北都留郡丹波山村	高尾"

        yubinList(60) = "409-0306" : yubinList(61) = "山梨県	北都留郡丹波山村	押垣外"
        yubinList(62) = "409-0311" : yubinList(63) = "山梨県	北都留郡丹波山村	保之瀬"
        yubinList(64) = "409-0312" : yubinList(65) = "山梨県	北都留郡丹波山村	高畑"
        yubinList(66) = "409-0313" : yubinList(67) = "山梨県	北都留郡丹波山村	親川"
        yubinList(68) = "409-0314" : yubinList(69) = "山梨県	北都留郡丹波山村	御祭"

        yubinList(70) = "409-0315" : yubinList(71) = "山梨県	北都留郡丹波山村	杉奈久保"
        yubinList(72) = "409-0316" : yubinList(73) = "山梨県	北都留郡丹波山村	所畑"
        yubinList(74) = "409-0317" : yubinList(75) = "山梨県	北都留郡丹波山村	小袖"
        yubinList(76) = "409-0318" : yubinList(77) = "山梨県	北都留郡丹波山村	鴨沢"
        ' Not every municipality has a whole-area key ending in 00. 大月市 starts directly at
        ' 409-0501 with no 409-0500 key, and 甲州市, 北杜市, 笛吹市 and 甲府市 have none here either, so a
        ' code such as 409-0500 matches no pair in this table.
        yubinList(78) = "409-0501" : yubinList(79) = "山梨県	大月市	富浜町宮谷"

        yubinList(80) = "409-0502" : yubinList(81) = "山梨県	大月市	富浜町鳥沢"
        yubinList(82) = "409-0503" : yubinList(83) = "山梨県	大月市	梁川町綱の上"
        yubinList(84) = "409-0504" : yubinList(85) = "山梨県	大月市	梁川町新倉"
        yubinList(86) = "409-0505" : yubinList(87) = "山梨県	大月市	梁川町塩瀬"
        yubinList(88) = "409-0506" : yubinList(89) = "山梨県	大月市	梁川町立野"

        ' The codes jump from 409-0506 to 409-0611, and no key from 409-0507 through 409-0610 is
        ' present. Codes are listed only where an address exists, not at every number.
        yubinList(90) = "409-0611" : yubinList(91) = "山梨県	大月市	猿橋町小篠"
        yubinList(92) = "409-0612" : yubinList(93) = "山梨県	大月市	猿橋町藤崎"
        yubinList(94) = "409-0613" : yubinList(95) = "山梨県	大月市	猿橋町伊良原"
        yubinList(96) = "409-0614" : yubinList(97) = "山梨県	大月市	猿橋町猿橋"
        yubinList(98) = "409-0615" : yubinList(99) = "山梨県	大月市	猿橋町朝日小沢"

        yubinList(100) = "409-0616" : yubinList(101) = "山梨県	大月市	猿橋町小沢"
        yubinList(102) = "409-0617" : yubinList(103) = "山梨県	大月市	猿橋町殿上"
        yubinList(104) = "409-0618" : yubinList(105) = "山梨県	大月市	猿橋町桂台"
        yubinList(106) = "409-0621" : yubinList(107) = "山梨県	大月市	七保町浅川"
        yubinList(108) = "409-0622" : yubinList(109) = "山梨県	大月市	七保町下和田"

        yubinList(110) = "409-0623" : yubinList(111) = "山梨県	大月市	七保町葛野"
        yubinList(112) = "409-0624" : yubinList(113) = "山梨県	大月市	七保町林"
        ' 猿橋町朝日小沢 at 409-0615 and 猿橋町小沢 at 409-0616 share the ending 小沢. Each has its own code,
        ' and only an exact match on the whole district keeps them apart.
        yubinList(114) = "409-0625" : yubinList(115) = "山梨県	大月市	七保町奈良子"
        yubinList(116) = "409-0626" : yubinList(117) = "山梨県	大月市	七保町瀬戸"
        yubinList(118) = "409-0627" : yubinList(119) = "山梨県	大月市	七保町駒宮"

        ' For 甲州市 the district field joins a sub-area prefix such as 大和町, 塩山 or 勝沼町 to the
        ' locality name, so the third field is not always a single place name.
        yubinList(120) = "409-1201" : yubinList(121) = "山梨県	甲州市	大和町木賊"
        yubinList(122) = "409-1202" : yubinList(123) = "山梨県	甲州市	大和町田野"
        yubinList(124) = "409-1203" : yubinList(125) = "山梨県	甲州市	大和町初鹿野"
        yubinList(126) = "409-1204" : yubinList(127) = "山梨県	甲州市	大和町日影"
        yubinList(128) = "409-1205" : yubinList(129) = "山梨県	甲州市	大和町鶴瀬"

        yubinList(130) = "409-1211" : yubinList(131) = "山梨県	甲州市	塩山上萩原"
        ' A code can appear more than once. "409-1211" has three entries, each with a different
        ' district under the same municipality. Any single result for this code depends on how
        ' yubinSub handles repeated keys.
        yubinList(132) = "409-1211" : yubinList(133) = "山梨県	甲州市	塩山上萩原すずらん荘"
        yubinList(134) = "409-1211" : yubinList(135) = "山梨県	甲州市	塩山上萩原東電上部ダム"
        ' 409-1212 has only this extended name, 塩山中萩原日川小屋. Unlike 409-1211 and 409-1213, it has no
        ' plain base-locality entry beside it.
        yubinList(136) = "409-1212" : yubinList(137) = "山梨県	甲州市	塩山中萩原日川小屋"
        yubinList(138) = "409-1213" : yubinList(139) = "山梨県	甲州市	塩山牛奥"

        ' "409-1213" is repeated four times, from index 138 through index 144.
        yubinList(140) = "409-1213" : yubinList(141) = "山梨県	甲州市	塩山牛奥奥野田開拓"
        yubinList(142) = "409-1213" : yubinList(143) = "山梨県	甲州市	塩山牛奥嵯峨塩開拓"
        yubinList(144) = "409-1213" : yubinList(145) = "山梨県	甲州市	塩山牛奥嵯峨塩温泉"
        yubinList(146) = "409-1301" : yubinList(147) = "山梨県	甲州市	勝沼町中原"
        yubinList(148) = "409-1302" : yubinList(149) = "山梨県	甲州市	勝沼町菱山"

        yubinList(150) = "409-1303" : yubinList(151) = "山梨県	甲州市	勝沼町小佐手"
        yubinList(152) = "409-1304" : yubinList(153) = "山梨県	甲州市	勝沼町休息"
        yubinList(154) = "409-1305" : yubinList(155) = "山梨県	甲州市	勝沼町綿塚"
        yubinList(156) = "409-1306" : yubinList(157) = "山梨県	甲州市	勝沼町山"
        yubinList(158) = "409-1311" : yubinList(159) = "山梨県	甲州市	勝沼町深沢"

        yubinList(160) = "409-1312" : yubinList(161) = "山梨県	甲州市	勝沼町上岩崎"
        yubinList(162) = "409-1313" : yubinList(163) = "山梨県	甲州市	勝沼町下岩崎"
        yubinList(164) = "409-1314" : yubinList(165) = "山梨県	甲州市	勝沼町藤井"
        yubinList(166) = "409-1315" : yubinList(167) = "山梨県	甲州市	勝沼町等々力"
        yubinList(168) = "409-1316" : yubinList(169) = "山梨県	甲州市	勝沼町勝沼"

        ' The same district text can sit under more than one code. "塩山牛奥" is stored under both
        ' "409-1213" and "409-1321". An address therefore cannot be mapped back to a single code
        ' by its district alone.
        yubinList(170) = "409-1321" : yubinList(171) = "山梨県	甲州市	塩山牛奥"
        ' 北杜市 contributes just two pairs, 409-1501 and 409-1502, and has no whole-area key.
        yubinList(172) = "409-1501" : yubinList(173) = "山梨県	北杜市	大泉町西井出"
        yubinList(174) = "409-1502" : yubinList(175) = "山梨県	北杜市	大泉町谷戸"
        yubinList(176) = "409-2100" : yubinList(177) = "山梨県	南巨摩郡南部町	"
        yubinList(178) = "409-2101" : yubinList(179) = "山梨県	南巨摩郡南部町	楮根"

        yubinList(180) = "409-2102" : yubinList(181) = "山梨県	南巨摩郡南部町	福士"
        yubinList(182) = "409-2103" : yubinList(183) = "山梨県	南巨摩郡南部町	万沢"
        yubinList(184) = "409-2211" : yubinList(185) = "山梨県	南巨摩郡南部町	中野"
        yubinList(186) = "409-2212" : yubinList(187) = "山梨県	南巨摩郡南部町	南部"
        yubinList(188) = "409-2213" : yubinList(189) = "山梨県	南巨摩郡南部町	大和"

        yubinList(190) = "409-2214" : yubinList(191) = "山梨県	南巨摩郡南部町	塩沢"
        yubinList(192) = "409-2215" : yubinList(193) = "山梨県	南巨摩郡南部町	柳島"
        yubinList(194) = "409-2216" : yubinList(195) = "山梨県	南巨摩郡南部町	成島"
        yubinList(196) = "409-2217" : yubinList(197) = "山梨県	南巨摩郡南部町	本郷"
        yubinList(198) = "409-2301" : yubinList(199) = "山梨県	南巨摩郡南部町	上佐野"

        yubinList(200) = "409-2302" : yubinList(201) = "山梨県	南巨摩郡南部町	下佐野"
        yubinList(202) = "409-2303" : yubinList(203) = "山梨県	南巨摩郡南部町	十島"
        yubinList(204) = "409-2304" : yubinList(205) = "山梨県	南巨摩郡南部町	井出"
        yubinList(206) = "409-2305" : yubinList(207) = "山梨県	南巨摩郡南部町	内船"
        ' 身延町 appears in several separate runs: 409-2401 to 409-2539, 409-2931 to 409-2947,
        ' 409-3101 to 409-3126, 409-3301 to 409-3313 and 409-3421 to 409-3437, with other
        ' municipalities between them. A change to every 身延町 entry has to visit all of these runs.
        yubinList(208) = "409-2401" : yubinList(209) = "山梨県	南巨摩郡身延町	上八木沢"

        yubinList(210) = "409-2402" : yubinList(211) = "山梨県	南巨摩郡身延町	下八木沢"
        yubinList(212) = "409-2403" : yubinList(213) = "山梨県	南巨摩郡身延町	帯金"
        yubinList(214) = "409-2404" : yubinList(215) = "山梨県	南巨摩郡身延町	大垈"
        yubinList(216) = "409-2405" : yubinList(217) = "山梨県	南巨摩郡身延町	椿草里"
        yubinList(218) = "409-2406" : yubinList(219) = "山梨県	南巨摩郡身延町	大崩"

        yubinList(220) = "409-2411" : yubinList(221) = "山梨県	南巨摩郡身延町	丸滝"
        yubinList(222) = "409-2412" : yubinList(223) = "山梨県	南巨摩郡身延町	角打"
        yubinList(224) = "409-2413" : yubinList(225) = "山梨県	南巨摩郡身延町	和田"
        yubinList(226) = "409-2414" : yubinList(227) = "山梨県	南巨摩郡身延町	樋之上"
        ' The district 大島 appears here under 身延町 and again at index 295 under 早川町. District text
        ' is not unique across municipalities, and only the full three-field string tells such
        ' entries apart.
        yubinList(228) = "409-2415" : yubinList(229) = "山梨県	南巨摩郡身延町	大島"

        yubinList(230) = "409-2500" : yubinList(231) = "山梨県	南巨摩郡身延町	"
        yubinList(232) = "409-2521" : yubinList(233) = "山梨県	南巨摩郡身延町	粟倉"
        yubinList(234) = "409-2522" : yubinList(235) = "山梨県	南巨摩郡身延町	下山"
        yubinList(236) = "409-2523" : yubinList(237) = "山梨県	南巨摩郡身延町	波木井"
        yubinList(238) = "409-2524" : yubinList(239) = "山梨県	南巨摩郡身延町	身延"

        yubinList(240) = "409-2531" : yubinList(241) = "山梨県	南巨摩郡身延町	梅平"
        yubinList(242) = "409-2532" : yubinList(243) = "山梨県	南巨摩郡身延町	大野"
        yubinList(244) = "409-2533" : yubinList(245) = "山梨県	南巨摩郡身延町	清子"
        yubinList(246) = "409-2534" : yubinList(247) = "山梨県	南巨摩郡身延町	光子沢"
        yubinList(248) = "409-2535" : yubinList(249) = "山梨県	南巨摩郡身延町	横根中"

        yubinList(250) = "409-2536" : yubinList(251) = "山梨県	南巨摩郡身延町	相又"
        yubinList(252) = "409-2537" : yubinList(253) = "山梨県	南巨摩郡身延町	大城"
        yubinList(254) = "409-2538" : yubinList(255) = "山梨県	南巨摩郡身延町	門野"
        yubinList(256) = "409-2539" : yubinList(257) = "山梨県	南巨摩郡身延町	小田船原"
        yubinList(258) = "409-2700" : yubinList(259) = "山梨県	南巨摩郡早川町	"

        yubinList(260) = "409-2701" : yubinList(261) = "山梨県	南巨摩郡早川町	奈良田"
        yubinList(262) = "409-2702" : yubinList(263) = "山梨県	南巨摩郡早川町	湯島"
        ' 新倉 is the whole district for 409-2703 under 早川町, while index 85 holds 梁川町新倉 under 大月市.
        ' The strings differ, so an exact match keeps them apart, but a search on the end of the
        ' district would find both.
        yubinList(264) = "409-2703" : yubinList(265) = "山梨県	南巨摩郡早川町	新倉"
        yubinList(266) = "409-2704" : yubinList(267) = "山梨県	南巨摩郡早川町	大原野"
        yubinList(268) = "409-2705" : yubinList(269) = "山梨県	南巨摩郡早川町	早川"

        yubinList(270) = "409-2711" : yubinList(271) = "山梨県	南巨摩郡早川町	黒桂"
        yubinList(272) = "409-2712" : yubinList(273) = "山梨県	南巨摩郡早川町	西之宮"
        ' A district can be a single character, as 保 is here. Code that trims the third field or
        ' checks its length has to allow one-character values.
        yubinList(274) = "409-2713" : yubinList(275) = "山梨県	南巨摩郡早川町	保"
        yubinList(276) = "409-2714" : yubinList(277) = "山梨県	南巨摩郡早川町	草塩"
        ' 京ケ島, like 桃ケ窪 at index 325, is written with a full-size ケ. A value spelled with a small
        ' ヶ or with が would be a different string.
        yubinList(278) = "409-2715" : yubinList(279) = "山梨県	南巨摩郡早川町	京ケ島"

        yubinList(280) = "409-2721" : yubinList(281) = "山梨県	南巨摩郡早川町	塩之上"
        yubinList(282) = "409-2722" : yubinList(283) = "山梨県	南巨摩郡早川町	笹走"
        yubinList(284) = "409-2723" : yubinList(285) = "山梨県	南巨摩郡早川町	榑坪"
        yubinList(286) = "409-2724" : yubinList(287) = "山梨県	南巨摩郡早川町	初鹿島"
        yubinList(288) = "409-2725" : yubinList(289) = "山梨県	南巨摩郡早川町	小縄"

        yubinList(290) = "409-2726" : yubinList(291) = "山梨県	南巨摩郡早川町	千須和"
        yubinList(292) = "409-2727" : yubinList(293) = "山梨県	南巨摩郡早川町	薬袋"
        yubinList(294) = "409-2731" : yubinList(295) = "山梨県	南巨摩郡早川町	大島"
        yubinList(296) = "409-2732" : yubinList(297) = "山梨県	南巨摩郡早川町	高住"
        yubinList(298) = "409-2733" : yubinList(299) = "山梨県	南巨摩郡早川町	赤沢"

        yubinList(300) = "409-2734" : yubinList(301) = "山梨県	南巨摩郡早川町	雨畑"
        yubinList(302) = "409-2931" : yubinList(303) = "山梨県	南巨摩郡身延町	北川"
        yubinList(304) = "409-2932" : yubinList(305) = "山梨県	南巨摩郡身延町	杉山"
        yubinList(306) = "409-2933" : yubinList(307) = "山梨県	南巨摩郡身延町	岩欠"
        yubinList(308) = "409-2934" : yubinList(309) = "山梨県	南巨摩郡身延町	大炊平"

        yubinList(310) = "409-2935" : yubinList(311) = "山梨県	南巨摩郡身延町	清沢"
        yubinList(312) = "409-2936" : yubinList(313) = "山梨県	南巨摩郡身延町	常葉"
        yubinList(314) = "409-2937" : yubinList(315) = "山梨県	南巨摩郡身延町	一色"
        yubinList(316) = "409-2938" : yubinList(317) = "山梨県	南巨摩郡身延町	市之瀬"
        yubinList(318) = "409-2941" : yubinList(319) = "山梨県	南巨摩郡身延町	湯之奥"

        yubinList(320) = "409-2942" : yubinList(321) = "山梨県	南巨摩郡身延町	下部"
        yubinList(322) = "409-2943" : yubinList(323) = "山梨県	南巨摩郡身延町	川向"
        yubinList(324) = "409-2944" : yubinList(325) = "山梨県	南巨摩郡身延町	桃ケ窪"
        yubinList(326) = "409-2945" : yubinList(327) = "山梨県	南巨摩郡身延町	波高島"
        yubinList(328) = "409-2946" : yubinList(329) = "山梨県	南巨摩郡身延町	大子"

        yubinList(330) = "409-2947" : yubinList(331) = "山梨県	南巨摩郡身延町	上之平"
        yubinList(332) = "409-3101" : yubinList(333) = "山梨県	南巨摩郡身延町	折門"
        yubinList(334) = "409-3102" : yubinList(335) = "山梨県	南巨摩郡身延町	八坂"
        yubinList(336) = "409-3103" : yubinList(337) = "山梨県	南巨摩郡身延町	根子"
        yubinList(338) = "409-3104" : yubinList(339) = "山梨県	南巨摩郡身延町	中之倉"

        yubinList(340) = "409-3105" : yubinList(341) = "山梨県	南巨摩郡身延町	釜額"
        yubinList(342) = "409-3106" : yubinList(343) = "山梨県	南巨摩郡身延町	古関"
        yubinList(344) = "409-3107" : yubinList(345) = "山梨県	南巨摩郡身延町	瀬戸"
        yubinList(346) = "409-3111" : yubinList(347) = "山梨県	南巨摩郡身延町	大磯小磯"
        yubinList(348) = "409-3112" : yubinList(349) = "山梨県	南巨摩郡身延町	芝草"

        yubinList(350) = "409-3113" : yubinList(351) = "山梨県	南巨摩郡身延町	水船"
        yubinList(352) = "409-3114" : yubinList(353) = "山梨県	南巨摩郡身延町	道"
        yubinList(354) = "409-3115" : yubinList(355) = "山梨県	南巨摩郡身延町	切房木"
        yubinList(356) = "409-3116" : yubinList(357) = "山梨県	南巨摩郡身延町	車田"
        yubinList(358) = "409-3117" : yubinList(359) = "山梨県	南巨摩郡身延町	三沢"

        yubinList(360) = "409-3118" : yubinList(361) = "山梨県	南巨摩郡身延町	上田原"
        yubinList(362) = "409-3121" : yubinList(363) = "山梨県	南巨摩郡身延町	大山"
        yubinList(364) = "409-3122" : yubinList(365) = "山梨県	南巨摩郡身延町	久保"
        yubinList(366) = "409-3123" : yubinList(367) = "山梨県	南巨摩郡身延町	熊沢"
        yubinList(368) = "409-3124" : yubinList(369) = "山梨県	南巨摩郡身延町	樋田"

        yubinList(370) = "409-3125" : yubinList(371) = "山梨県	南巨摩郡身延町	嶺"
        yubinList(372) = "409-3126" : yubinList(373) = "山梨県	南巨摩郡身延町	山家"
        ' 市川三郷町 also appears in two runs, 409-3231 to 409-3245 and 409-3600 to 409-3626, with 身延町
        ' codes between them.
        yubinList(374) = "409-3231" : yubinList(375) = "山梨県	西八代郡市川三郷町	落居"
        yubinList(376) = "409-3232" : yubinList(377) = "山梨県	西八代郡市川三郷町	寺所"
        yubinList(378) = "409-3233" : yubinList(379) = "山梨県	西八代郡市川三郷町	五八"

        yubinList(380) = "409-3234" : yubinList(381) = "山梨県	西八代郡市川三郷町	岩下"
        yubinList(382) = "409-3241" : yubinList(383) = "山梨県	西八代郡市川三郷町	葛籠沢"
        yubinList(384) = "409-3242" : yubinList(385) = "山梨県	西八代郡市川三郷町	宮原"
        yubinList(386) = "409-3243" : yubinList(387) = "山梨県	西八代郡市川三郷町	鴨狩津向"
        yubinList(388) = "409-3244" : yubinList(389) = "山梨県	西八代郡市川三郷町	岩間"

        yubinList(390) = "409-3245" : yubinList(391) = "山梨県	西八代郡市川三郷町	楠甫"
        yubinList(392) = "409-3301" : yubinList(393) = "山梨県	南巨摩郡身延町	西嶋"
        yubinList(394) = "409-3302" : yubinList(395) = "山梨県	南巨摩郡身延町	手打沢"
        yubinList(396) = "409-3303" : yubinList(397) = "山梨県	南巨摩郡身延町	寺沢"
        yubinList(398) = "409-3304" : yubinList(399) = "山梨県	南巨摩郡身延町	切石"

        yubinList(400) = "409-3305" : yubinList(401) = "山梨県	南巨摩郡身延町	下田原"
        yubinList(402) = "409-3306" : yubinList(403) = "山梨県	南巨摩郡身延町	夜子沢"
        yubinList(404) = "409-3307" : yubinList(405) = "山梨県	南巨摩郡身延町	日向南沢"
        yubinList(406) = "409-3311" : yubinList(407) = "山梨県	南巨摩郡身延町	大塩"
        yubinList(408) = "409-3312" : yubinList(409) = "山梨県	南巨摩郡身延町	久成"

        yubinList(410) = "409-3313" : yubinList(411) = "山梨県	南巨摩郡身延町	平須"
        yubinList(412) = "409-3421" : yubinList(413) = "山梨県	南巨摩郡身延町	八日市場"
        yubinList(414) = "409-3422" : yubinList(415) = "山梨県	南巨摩郡身延町	宮木"
        yubinList(416) = "409-3423" : yubinList(417) = "山梨県	南巨摩郡身延町	飯富"
        yubinList(418) = "409-3424" : yubinList(419) = "山梨県	南巨摩郡身延町	伊沼"

        yubinList(420) = "409-3431" : yubinList(421) = "山梨県	南巨摩郡身延町	矢細工"
        ' 中山 is the district for both 409-3432 under 身延町 and 409-3625 under 市川三郷町, another
        ' district name shared by two municipalities.
        yubinList(422) = "409-3432" : yubinList(423) = "山梨県	南巨摩郡身延町	中山"
        yubinList(424) = "409-3433" : yubinList(425) = "山梨県	南巨摩郡身延町	遅沢"
        yubinList(426) = "409-3434" : yubinList(427) = "山梨県	南巨摩郡身延町	江尻窪"
        yubinList(428) = "409-3435" : yubinList(429) = "山梨県	南巨摩郡身延町	梨子"

        yubinList(430) = "409-3436" : yubinList(431) = "山梨県	南巨摩郡身延町	福原"
        yubinList(432) = "409-3437" : yubinList(433) = "山梨県	南巨摩郡身延町	古長谷"
        yubinList(434) = "409-3600" : yubinList(435) = "山梨県	西八代郡市川三郷町	"
        yubinList(436) = "409-3601" : yubinList(437) = "山梨県	西八代郡市川三郷町	市川大門"
        yubinList(438) = "409-3602" : yubinList(439) = "山梨県	西八代郡市川三郷町	山保"

        yubinList(440) = "409-3603" : yubinList(441) = "山梨県	西八代郡市川三郷町	黒沢"
        yubinList(442) = "409-3604" : yubinList(443) = "山梨県	西八代郡市川三郷町	八之尻"
        yubinList(444) = "409-3605" : yubinList(445) = "山梨県	西八代郡市川三郷町	下大鳥居"
        yubinList(446) = "409-3606" : yubinList(447) = "山梨県	西八代郡市川三郷町	高田"
        yubinList(448) = "409-3607" : yubinList(449) = "山梨県	西八代郡市川三郷町	印沢"

        yubinList(450) = "409-3611" : yubinList(451) = "山梨県	西八代郡市川三郷町	大塚"
        yubinList(452) = "409-3612" : yubinList(453) = "山梨県	西八代郡市川三郷町	上野"
        yubinList(454) = "409-3621" : yubinList(455) = "山梨県	西八代郡市川三郷町	下芦川"
        yubinList(456) = "409-3622" : yubinList(457) = "山梨県	西八代郡市川三郷町	三帳"
        yubinList(458) = "409-3623" : yubinList(459) = "山梨県	西八代郡市川三郷町	高萩"

        yubinList(460) = "409-3624" : yubinList(461) = "山梨県	西八代郡市川三郷町	垈"
        yubinList(462) = "409-3625" : yubinList(463) = "山梨県	西八代郡市川三郷町	中山"
        yubinList(464) = "409-3626" : yubinList(465) = "山梨県	西八代郡市川三郷町	畑熊"
        yubinList(466) = "409-3701" : yubinList(467) = "山梨県	笛吹市	芦川町上芦川"
        yubinList(468) = "409-3702" : yubinList(469) = "山梨県	笛吹市	芦川町新井原"

        yubinList(470) = "409-3703" : yubinList(471) = "山梨県	笛吹市	芦川町中芦川"
        yubinList(472) = "409-3704" : yubinList(473) = "山梨県	笛吹市	芦川町鶯宿"
        ' These two 甲府市 entries end their districts in 町, while the 甲州市 and 笛吹市 entries use 町 as
        ' part of a prefix before the locality. The third field has no fixed internal structure.
        yubinList(474) = "409-3711" : yubinList(475) = "山梨県	甲府市	梯町"
        yubinList(476) = "409-3712" : yubinList(477) = "山梨県	甲府市	古関町"
        ' "409-3800" is shared by two different municipalities: 中央市 at index 478 and 中巨摩郡昭和町 at
        ' index 480. Both entries have an empty district, so the code alone does not identify one
        ' municipality.
        yubinList(478) = "409-3800" : yubinList(479) = "山梨県	中央市	"

        ' The two 409-3800 pairs sit next to each other, so a front-to-back scan meets 中央市 at
        ' index 478 before 中巨摩郡昭和町 at index 480.
        yubinList(480) = "409-3800" : yubinList(481) = "山梨県	中巨摩郡昭和町	"
        ' After the shared 409-3800 key, 中央市 takes 409-3801 to 409-3845 and 中巨摩郡昭和町 takes 409-3851
        ' to 409-3867. From here on, the code alone separates the two municipalities.
        yubinList(482) = "409-3801" : yubinList(483) = "山梨県	中央市	中楯"
        yubinList(484) = "409-3802" : yubinList(485) = "山梨県	中央市	西新居"
        yubinList(486) = "409-3803" : yubinList(487) = "山梨県	中央市	若宮"
        yubinList(488) = "409-3804" : yubinList(489) = "山梨県	中央市	井之口"

        yubinList(490) = "409-3811" : yubinList(491) = "山梨県	中央市	極楽寺"
        yubinList(492) = "409-3812" : yubinList(493) = "山梨県	中央市	乙黒"
        yubinList(494) = "409-3813" : yubinList(495) = "山梨県	中央市	一町畑"
        yubinList(496) = "409-3814" : yubinList(497) = "山梨県	中央市	町之田"
        ' 成島 repeats the district text of 409-2216 under 南巨摩郡南部町. The two are told apart only by
        ' code and municipality.
        yubinList(498) = "409-3815" : yubinList(499) = "山梨県	中央市	成島"

        yubinList(500) = "409-3821" : yubinList(501) = "山梨県	中央市	下河東"
        yubinList(502) = "409-3822" : yubinList(503) = "山梨県	中央市	下三條"
        yubinList(504) = "409-3823" : yubinList(505) = "山梨県	中央市	上三條"
        yubinList(506) = "409-3831" : yubinList(507) = "山梨県	中央市	大田和"
        yubinList(508) = "409-3832" : yubinList(509) = "山梨県	中央市	馬籠"

        yubinList(510) = "409-3833" : yubinList(511) = "山梨県	中央市	藤巻"
        yubinList(512) = "409-3834" : yubinList(513) = "山梨県	中央市	今福"
        yubinList(514) = "409-3835" : yubinList(515) = "山梨県	中央市	今福新田"
        yubinList(516) = "409-3841" : yubinList(517) = "山梨県	中央市	布施"
        yubinList(518) = "409-3842" : yubinList(519) = "山梨県	中央市	東花輪"

        yubinList(520) = "409-3843" : yubinList(521) = "山梨県	中央市	西花輪"
        yubinList(522) = "409-3844" : yubinList(523) = "山梨県	中央市	臼井阿原"
        yubinList(524) = "409-3845" : yubinList(525) = "山梨県	中央市	山之神"
        yubinList(526) = "409-3851" : yubinList(527) = "山梨県	中巨摩郡昭和町	河西"
        yubinList(528) = "409-3852" : yubinList(529) = "山梨県	中巨摩郡昭和町	飯喰"

        yubinList(530) = "409-3853" : yubinList(531) = "山梨県	中巨摩郡昭和町	築地新居"
        yubinList(532) = "409-3854" : yubinList(533) = "山梨県	中巨摩郡昭和町	築地新田"
        yubinList(534) = "409-3861" : yubinList(535) = "山梨県	中巨摩郡昭和町	紙漉阿原"
        yubinList(536) = "409-3862" : yubinList(537) = "山梨県	中巨摩郡昭和町	上河東"
        yubinList(538) = "409-3863" : yubinList(539) = "山梨県	中巨摩郡昭和町	河東中島"

        yubinList(540) = "409-3864" : yubinList(541) = "山梨県	中巨摩郡昭和町	押越"
        yubinList(542) = "409-3865" : yubinList(543) = "山梨県	中巨摩郡昭和町	西条新田"
        ' As an index check, 409-3866 is pair number 272 counting from zero, so it lands at 2 ×
        ' 272 = 544 with its address at 545. The single remaining pair fills 546 and 547.
        yubinList(544) = "409-3866" : yubinList(545) = "山梨県	中巨摩郡昭和町	西条"
        ' This pair fills the last slot, index 547, which matches the bound declared above.
        yubinList(546) = "409-3867" : yubinList(547) = "山梨県	中巨摩郡昭和町	清水新居"


        ' yubinSub gets the whole table together with the code as the caller gave it.
        Kens = yubinSub(ListStr, yubinList)
        ' The result is not processed further here. Splitting on tabs, or handling an empty
        ' district field, is left to yubinSub or to the caller.
        Return Kens

    End Function

End Class
