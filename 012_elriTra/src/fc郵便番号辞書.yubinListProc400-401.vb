' Holds the postal-code tables for codes that begin with 400 and with 401, one private function
' per prefix. Each function fills a local String array where every key is followed by its address,
' then passes that array and the caller's code to yubinSub and returns what yubinSub returns. The
' two functions share no fields and keep no state between calls, so they can be called in any
' order and any number of times. Every call rebuilds its whole table. An edit to one table never
' affects the other, even where both use the same key suffix, such as 400-0500 and 401-0500.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Builds the lookup table for postal codes beginning with 400 and hands it to yubinSub
    ''' together with the caller's code. The table is rebuilt on every call, because the array is
    ''' local. Nothing in this method reads or checks iCode. Matching it against the keys is left to
    ''' yubinSub.
    ''' </summary>
    Private Function yubinListProc400(ByVal iCode As String) As String
        ' The upper bound must equal the index of the last assignment below. VB's Dim argList(515)
        ' gives 516 elements, indices 0 to 515, which is 258 code/address pairs. Each new entry
        ' needs the bound raised by 2. If the bound is too small, the assignment past the end
        ' throws IndexOutOfRangeException. If it is too large, the trailing elements stay Nothing
        ' and are still passed to yubinSub.
        Dim argList(515) As String

        ' Layout rule: every even index holds a key written as "NNN-NNNN" with the hyphen, and the
        ' odd index right after it holds that key's address. Keeping a key and its value on one
        ' line with ":" keeps the pair together when lines are moved. Shifting one index breaks
        ' the even/odd pairing for every entry after it. The value is prefecture, tab, city, tab,
        ' town. A city-wide key such as 400-0000 ends in a tab after the city, so the value still
        ' has three tab-separated fields and the last one is empty.
        argList(0) = "400-0000" : argList(1) = "山梨県" & vbTab & "甲府市" & vbTab
        ' The first key with a town follows the city-wide 400-0000 entry. From here on, the
        ' value's third field names a town. Pair n sits at indices 2n and 2n+1, so this second
        ' pair (n = 1) uses 2 and 3.
        argList(2) = "400-0001" : argList(3) = "山梨県" & vbTab & "甲府市" & vbTab & "和田町"
        argList(4) = "400-0002" : argList(5) = "山梨県" & vbTab & "甲府市" & vbTab & "小松町"
        argList(6) = "400-0003" : argList(7) = "山梨県" & vbTab & "甲府市" & vbTab & "塚原町"
        argList(8) = "400-0004" : argList(9) = "山梨県" & vbTab & "甲府市" & vbTab & "西田町"
        argList(10) = "400-0005" : argList(11) = "山梨県" & vbTab & "甲府市" & vbTab & "北新"
        argList(12) = "400-0006" : argList(13) = "山梨県" & vbTab & "甲府市" & vbTab & "天神町"
        argList(14) = "400-0007" : argList(15) = "山梨県" & vbTab & "甲府市" & vbTab & "美咲"
        argList(16) = "400-0008" : argList(17) = "山梨県" & vbTab & "甲府市" & vbTab & "緑が丘"
        ' The keys jump from 400-0008 to 400-0011, with no pair for 0009 or 0010. The list holds
        ' only the codes written here, so adding a code in such a gap means inserting a pair and
        ' renumbering every later index.
        argList(18) = "400-0011" : argList(19) = "山梨県" & vbTab & "甲府市" & vbTab & "上積翠寺町"
        argList(20) = "400-0012" : argList(21) = "山梨県" & vbTab & "甲府市" & vbTab & "下積翠寺町"
        argList(22) = "400-0013" : argList(23) = "山梨県" & vbTab & "甲府市" & vbTab & "岩窪町"
        argList(24) = "400-0014" : argList(25) = "山梨県" & vbTab & "甲府市" & vbTab & "古府中町"
        argList(26) = "400-0015" : argList(27) = "山梨県" & vbTab & "甲府市" & vbTab & "大手"
        argList(28) = "400-0016" : argList(29) = "山梨県" & vbTab & "甲府市" & vbTab & "武田"
        argList(30) = "400-0017" : argList(31) = "山梨県" & vbTab & "甲府市" & vbTab & "屋形"
        argList(32) = "400-0021" : argList(33) = "山梨県" & vbTab & "甲府市" & vbTab & "宮前町"
        argList(34) = "400-0022" : argList(35) = "山梨県" & vbTab & "甲府市" & vbTab & "元紺屋町"
        argList(36) = "400-0023" : argList(37) = "山梨県" & vbTab & "甲府市" & vbTab & "愛宕町"
        argList(38) = "400-0024" : argList(39) = "山梨県" & vbTab & "甲府市" & vbTab & "北口"
        argList(40) = "400-0025" : argList(41) = "山梨県" & vbTab & "甲府市" & vbTab & "朝日"
        argList(42) = "400-0026" : argList(43) = "山梨県" & vbTab & "甲府市" & vbTab & "塩部"
        argList(44) = "400-0027" : argList(45) = "山梨県" & vbTab & "甲府市" & vbTab & "富士見"
        argList(46) = "400-0028" : argList(47) = "山梨県" & vbTab & "甲府市" & vbTab & "音羽町"
        ' The keys skip again, from 400-0028 to 400-0031. Gaps like this occur at most changes of
        ' the third digit in this block, and they are part of the data.
        argList(48) = "400-0031" : argList(49) = "山梨県" & vbTab & "甲府市" & vbTab & "丸の内"
        argList(50) = "400-0032" : argList(51) = "山梨県" & vbTab & "甲府市" & vbTab & "中央"
        argList(52) = "400-0033" : argList(53) = "山梨県" & vbTab & "甲府市" & vbTab & "寿町"
        argList(54) = "400-0034" : argList(55) = "山梨県" & vbTab & "甲府市" & vbTab & "宝"
        argList(56) = "400-0035" : argList(57) = "山梨県" & vbTab & "甲府市" & vbTab & "飯田"
        argList(58) = "400-0041" : argList(59) = "山梨県" & vbTab & "甲府市" & vbTab & "上石田"
        argList(60) = "400-0042" : argList(61) = "山梨県" & vbTab & "甲府市" & vbTab & "高畑"
        argList(62) = "400-0043" : argList(63) = "山梨県" & vbTab & "甲府市" & vbTab & "国母"
        argList(64) = "400-0044" : argList(65) = "山梨県" & vbTab & "甲府市" & vbTab & "上小河原町"
        argList(66) = "400-0045" : argList(67) = "山梨県" & vbTab & "甲府市" & vbTab & "後屋町"
        argList(68) = "400-0046" : argList(69) = "山梨県" & vbTab & "甲府市" & vbTab & "下石田"
        argList(70) = "400-0047" : argList(71) = "山梨県" & vbTab & "甲府市" & vbTab & "徳行"
        argList(72) = "400-0048" : argList(73) = "山梨県" & vbTab & "甲府市" & vbTab & "貢川本町"
        argList(74) = "400-0049" : argList(75) = "山梨県" & vbTab & "甲府市" & vbTab & "富竹"
        argList(76) = "400-0051" : argList(77) = "山梨県" & vbTab & "甲府市" & vbTab & "古上条町"
        argList(78) = "400-0052" : argList(79) = "山梨県" & vbTab & "甲府市" & vbTab & "上条新居町"
        argList(80) = "400-0053" : argList(81) = "山梨県" & vbTab & "甲府市" & vbTab & "大里町"
        argList(82) = "400-0054" : argList(83) = "山梨県" & vbTab & "甲府市" & vbTab & "西下条町"
        argList(84) = "400-0055" : argList(85) = "山梨県" & vbTab & "甲府市" & vbTab & "大津町"
        argList(86) = "400-0056" : argList(87) = "山梨県" & vbTab & "甲府市" & vbTab & "堀之内町"
        argList(88) = "400-0057" : argList(89) = "山梨県" & vbTab & "甲府市" & vbTab & "高室町"
        argList(90) = "400-0058" : argList(91) = "山梨県" & vbTab & "甲府市" & vbTab & "宮原町"
        ' The step from 400-0058 to 400-0061 is another gap. Index 92 is pair 46 (92 / 2), and the
        ' odd index 93 holds its address.
        argList(92) = "400-0061" : argList(93) = "山梨県" & vbTab & "甲府市" & vbTab & "荒川"
        argList(94) = "400-0062" : argList(95) = "山梨県" & vbTab & "甲府市" & vbTab & "池田"
        argList(96) = "400-0063" : argList(97) = "山梨県" & vbTab & "甲府市" & vbTab & "金竹町"
        argList(98) = "400-0064" : argList(99) = "山梨県" & vbTab & "甲府市" & vbTab & "下飯田"
        argList(100) = "400-0065" : argList(101) = "山梨県" & vbTab & "甲府市" & vbTab & "貢川"
        argList(102) = "400-0066" : argList(103) = "山梨県" & vbTab & "甲府市" & vbTab & "新田町"
        argList(104) = "400-0067" : argList(105) = "山梨県" & vbTab & "甲府市" & vbTab & "長松寺町"
        argList(106) = "400-0068" : argList(107) = "山梨県" & vbTab & "甲府市" & vbTab & "下河原町"
        argList(108) = "400-0069" : argList(109) = "山梨県" & vbTab & "甲府市" & vbTab & "中村町"
        argList(110) = "400-0071" : argList(111) = "山梨県" & vbTab & "甲府市" & vbTab & "羽黒町"
        argList(112) = "400-0072" : argList(113) = "山梨県" & vbTab & "甲府市" & vbTab & "大和町"
        argList(114) = "400-0073" : argList(115) = "山梨県" & vbTab & "甲府市" & vbTab & "湯村"
        argList(116) = "400-0074" : argList(117) = "山梨県" & vbTab & "甲府市" & vbTab & "千塚"
        argList(118) = "400-0075" : argList(119) = "山梨県" & vbTab & "甲府市" & vbTab & "山宮町"
        ' This 400-008x run ends at 400-0083, and the next key jumps to the 400-01xx range. Any
        ' new 甲府市 code between 400-0084 and 400-0099 would go after this line.
        argList(120) = "400-0081" : argList(121) = "山梨県" & vbTab & "甲府市" & vbTab & "上帯那町"
        argList(122) = "400-0082" : argList(123) = "山梨県" & vbTab & "甲府市" & vbTab & "下帯那町"
        argList(124) = "400-0083" : argList(125) = "山梨県" & vbTab & "甲府市" & vbTab & "平瀬町"

        ' Another city-wide key: the trailing tab keeps the three-field shape with an empty town
        ' field.
        argList(126) = "400-0100" : argList(127) = "山梨県" & vbTab & "甲斐市" & vbTab
        ' Pair 64 starts at index 128 (64 × 2), right after the city-wide 400-0100 pair at 126 and
        ' 127. Every 甲斐市 town entry in this block comes after its city-wide key.
        argList(128) = "400-0101" : argList(129) = "山梨県" & vbTab & "甲斐市" & vbTab & "菖蒲沢"
        argList(130) = "400-0102" : argList(131) = "山梨県" & vbTab & "甲斐市" & vbTab & "団子新居"
        argList(132) = "400-0103" : argList(133) = "山梨県" & vbTab & "甲斐市" & vbTab & "大垈"
        argList(134) = "400-0104" : argList(135) = "山梨県" & vbTab & "甲斐市" & vbTab & "龍地"
        argList(136) = "400-0105" : argList(137) = "山梨県" & vbTab & "甲斐市" & vbTab & "下今井"
        argList(138) = "400-0106" : argList(139) = "山梨県" & vbTab & "甲斐市" & vbTab & "岩森"
        argList(140) = "400-0107" : argList(141) = "山梨県" & vbTab & "甲斐市" & vbTab & "志田"
        argList(142) = "400-0108" : argList(143) = "山梨県" & vbTab & "甲斐市" & vbTab & "宇津谷"
        argList(144) = "400-0111" : argList(145) = "山梨県" & vbTab & "甲斐市" & vbTab & "竜王新町"
        argList(146) = "400-0112" : argList(147) = "山梨県" & vbTab & "甲斐市" & vbTab & "名取"
        argList(148) = "400-0113" : argList(149) = "山梨県" & vbTab & "甲斐市" & vbTab & "富竹新田"
        argList(150) = "400-0114" : argList(151) = "山梨県" & vbTab & "甲斐市" & vbTab & "万才"
        argList(152) = "400-0115" : argList(153) = "山梨県" & vbTab & "甲斐市" & vbTab & "篠原"
        argList(154) = "400-0116" : argList(155) = "山梨県" & vbTab & "甲斐市" & vbTab & "玉川"
        argList(156) = "400-0117" : argList(157) = "山梨県" & vbTab & "甲斐市" & vbTab & "西八幡"
        ' The town field 竜王 here and 竜王新町 at 400-0111 are different entries with different keys.
        ' Similar names are never merged.
        argList(158) = "400-0118" : argList(159) = "山梨県" & vbTab & "甲斐市" & vbTab & "竜王"
        argList(160) = "400-0121" : argList(161) = "山梨県" & vbTab & "甲斐市" & vbTab & "牛句"
        argList(162) = "400-0122" : argList(163) = "山梨県" & vbTab & "甲斐市" & vbTab & "境"
        argList(164) = "400-0123" : argList(165) = "山梨県" & vbTab & "甲斐市" & vbTab & "島上条"
        argList(166) = "400-0124" : argList(167) = "山梨県" & vbTab & "甲斐市" & vbTab & "中下条"
        argList(168) = "400-0125" : argList(169) = "山梨県" & vbTab & "甲斐市" & vbTab & "長塚"
        argList(170) = "400-0126" : argList(171) = "山梨県" & vbTab & "甲斐市" & vbTab & "大下条"
        argList(172) = "400-0127" : argList(173) = "山梨県" & vbTab & "甲斐市" & vbTab & "天狗沢"
        ' This is the last 甲斐市 entry before the 400-02xx range. 甲斐市 comes back much later in the
        ' 400-11xx range, so the city's codes sit in two separate runs of this array.
        argList(174) = "400-0128" : argList(175) = "山梨県" & vbTab & "甲斐市" & vbTab & "大久保"

        ' Keys stay in ascending order across the whole list, even where the city changes. The
        ' blank lines only group entries by their fourth digit, not by city.
        argList(176) = "400-0201" : argList(177) = "山梨県" & vbTab & "南アルプス市" & vbTab & "上高砂"
        ' Unlike 400-0100, the 400-02xx range has no 400-0200 city-wide key. This table holds no
        ' pair for 400-0200, and what yubinSub returns for such a code is up to yubinSub.
        argList(178) = "400-0202" : argList(179) = "山梨県" & vbTab & "南アルプス市" & vbTab & "下高砂"
        argList(180) = "400-0203" : argList(181) = "山梨県" & vbTab & "南アルプス市" & vbTab & "徳永"
        argList(182) = "400-0204" : argList(183) = "山梨県" & vbTab & "南アルプス市" & vbTab & "榎原"
        argList(184) = "400-0205" : argList(185) = "山梨県" & vbTab & "南アルプス市" & vbTab & "野牛島"
        argList(186) = "400-0206" : argList(187) = "山梨県" & vbTab & "南アルプス市" & vbTab & "六科"
        ' The fourth digit steps from 0206 to 0211. As in the 甲府市 block, the missing codes have no
        ' pair.
        argList(188) = "400-0211" : argList(189) = "山梨県" & vbTab & "南アルプス市" & vbTab & "上今諏訪"
        argList(190) = "400-0212" : argList(191) = "山梨県" & vbTab & "南アルプス市" & vbTab & "下今諏訪"
        argList(192) = "400-0213" : argList(193) = "山梨県" & vbTab & "南アルプス市" & vbTab & "西野"
        argList(194) = "400-0214" : argList(195) = "山梨県" & vbTab & "南アルプス市" & vbTab & "百々"
        argList(196) = "400-0215" : argList(197) = "山梨県" & vbTab & "南アルプス市" & vbTab & "上八田"
        argList(198) = "400-0221" : argList(199) = "山梨県" & vbTab & "南アルプス市" & vbTab & "在家塚"
        argList(200) = "400-0222" : argList(201) = "山梨県" & vbTab & "南アルプス市" & vbTab & "飯野"
        argList(202) = "400-0223" : argList(203) = "山梨県" & vbTab & "南アルプス市" & vbTab & "曲輪田新田"
        argList(204) = "400-0224" : argList(205) = "山梨県" & vbTab & "南アルプス市" & vbTab & "飯野新田"
        argList(206) = "400-0225" : argList(207) = "山梨県" & vbTab & "南アルプス市" & vbTab & "築山"
        argList(208) = "400-0226" : argList(209) = "山梨県" & vbTab & "南アルプス市" & vbTab & "有野"
        argList(210) = "400-0231" : argList(211) = "山梨県" & vbTab & "南アルプス市" & vbTab & "塩前"
        argList(212) = "400-0232" : argList(213) = "山梨県" & vbTab & "南アルプス市" & vbTab & "駒場"
        ' The town field 大嵐 is also used under 南都留郡富士河口湖町 in the 401 table. Town names repeat
        ' across cities, so only the key tells entries apart.
        argList(214) = "400-0233" : argList(215) = "山梨県" & vbTab & "南アルプス市" & vbTab & "須沢"
        argList(216) = "400-0234" : argList(217) = "山梨県" & vbTab & "南アルプス市" & vbTab & "大嵐"
        argList(218) = "400-0241" : argList(219) = "山梨県" & vbTab & "南アルプス市" & vbTab & "芦安芦倉"
        ' This is the last pair of the 400-02xx run. The next pair, at index 222, keeps the same
        ' city but starts the 400-03xx range.
        argList(220) = "400-0242" : argList(221) = "山梨県" & vbTab & "南アルプス市" & vbTab & "芦安安通"

        ' This 400-03xx range has no 400-0300 city-wide key either. The city's first entry here
        ' already names a town.
        argList(222) = "400-0301" : argList(223) = "山梨県" & vbTab & "南アルプス市" & vbTab & "桃園"
        argList(224) = "400-0302" : argList(225) = "山梨県" & vbTab & "南アルプス市" & vbTab & "沢登"
        argList(226) = "400-0303" : argList(227) = "山梨県" & vbTab & "南アルプス市" & vbTab & "上今井"
        argList(228) = "400-0304" : argList(229) = "山梨県" & vbTab & "南アルプス市" & vbTab & "吉田"
        argList(230) = "400-0305" : argList(231) = "山梨県" & vbTab & "南アルプス市" & vbTab & "十五所"
        argList(232) = "400-0306" : argList(233) = "山梨県" & vbTab & "南アルプス市" & vbTab & "小笠原"
        ' The key goes from 400-0306 straight to 400-0308. No pair exists for 400-0307.
        argList(234) = "400-0308" : argList(235) = "山梨県" & vbTab & "南アルプス市" & vbTab & "山寺"
        argList(236) = "400-0311" : argList(237) = "山梨県" & vbTab & "南アルプス市" & vbTab & "曲輪田"
        argList(238) = "400-0312" : argList(239) = "山梨県" & vbTab & "南アルプス市" & vbTab & "上宮地"
        argList(240) = "400-0313" : argList(241) = "山梨県" & vbTab & "南アルプス市" & vbTab & "平岡"
        argList(242) = "400-0314" : argList(243) = "山梨県" & vbTab & "南アルプス市" & vbTab & "下市之瀬"
        argList(244) = "400-0315" : argList(245) = "山梨県" & vbTab & "南アルプス市" & vbTab & "上野"
        argList(246) = "400-0316" : argList(247) = "山梨県" & vbTab & "南アルプス市" & vbTab & "中野"
        argList(248) = "400-0317" : argList(249) = "山梨県" & vbTab & "南アルプス市" & vbTab & "上市之瀬"
        argList(250) = "400-0318" : argList(251) = "山梨県" & vbTab & "南アルプス市" & vbTab & "高尾"
        argList(252) = "400-0319" : argList(253) = "山梨県" & vbTab & "南アルプス市" & vbTab & "あやめが丘"
        ' The town field 下今井 also appears at 400-0105 under 甲斐市, and the similar 下今井町 at 400-0842
        ' under 甲府市. Only the key and city fields tell these apart.
        argList(254) = "400-0331" : argList(255) = "山梨県" & vbTab & "南アルプス市" & vbTab & "下今井"
        argList(256) = "400-0332" : argList(257) = "山梨県" & vbTab & "南アルプス市" & vbTab & "鏡中條"
        argList(258) = "400-0333" : argList(259) = "山梨県" & vbTab & "南アルプス市" & vbTab & "浅原"
        argList(260) = "400-0334" : argList(261) = "山梨県" & vbTab & "南アルプス市" & vbTab & "藤田"
        argList(262) = "400-0335" : argList(263) = "山梨県" & vbTab & "南アルプス市" & vbTab & "加賀美"
        argList(264) = "400-0336" : argList(265) = "山梨県" & vbTab & "南アルプス市" & vbTab & "十日市場"
        ' The last pair of the 400-03xx run is at indices 266 and 267. 266 / 2 gives pair 133.
        argList(266) = "400-0337" : argList(267) = "山梨県" & vbTab & "南アルプス市" & vbTab & "寺部"

        ' 南アルプス市 gets a second city-wide key here, 400-0400, in addition to its 400-02xx and
        ' 400-03xx town entries. A city can have a city-wide key for one range and none for
        ' another.
        argList(268) = "400-0400" : argList(269) = "山梨県" & vbTab & "南アルプス市" & vbTab
        argList(270) = "400-0401" : argList(271) = "山梨県" & vbTab & "南アルプス市" & vbTab & "江原"
        argList(272) = "400-0402" : argList(273) = "山梨県" & vbTab & "南アルプス市" & vbTab & "田島"
        argList(274) = "400-0403" : argList(275) = "山梨県" & vbTab & "南アルプス市" & vbTab & "鮎沢"
        argList(276) = "400-0404" : argList(277) = "山梨県" & vbTab & "南アルプス市" & vbTab & "古市場"
        argList(278) = "400-0405" : argList(279) = "山梨県" & vbTab & "南アルプス市" & vbTab & "下宮地"
        argList(280) = "400-0411" : argList(281) = "山梨県" & vbTab & "南アルプス市" & vbTab & "西南湖"
        argList(282) = "400-0412" : argList(283) = "山梨県" & vbTab & "南アルプス市" & vbTab & "東南湖"
        argList(284) = "400-0413" : argList(285) = "山梨県" & vbTab & "南アルプス市" & vbTab & "和泉"
        argList(286) = "400-0414" : argList(287) = "山梨県" & vbTab & "南アルプス市" & vbTab & "戸田"
        ' The fourth digit steps from 0405 to 0411, and the next run continues the same city.
        argList(288) = "400-0415" : argList(289) = "山梨県" & vbTab & "南アルプス市" & vbTab & "宮沢"
        argList(290) = "400-0416" : argList(291) = "山梨県" & vbTab & "南アルプス市" & vbTab & "大師"
        argList(292) = "400-0417" : argList(293) = "山梨県" & vbTab & "南アルプス市" & vbTab & "清水"
        argList(294) = "400-0421" : argList(295) = "山梨県" & vbTab & "南アルプス市" & vbTab & "川上"
        argList(296) = "400-0422" : argList(297) = "山梨県" & vbTab & "南アルプス市" & vbTab & "荊沢"
        argList(298) = "400-0423" : argList(299) = "山梨県" & vbTab & "南アルプス市" & vbTab & "落合"
        argList(300) = "400-0424" : argList(301) = "山梨県" & vbTab & "南アルプス市" & vbTab & "秋山"
        argList(302) = "400-0425" : argList(303) = "山梨県" & vbTab & "南アルプス市" & vbTab & "湯沢"
        ' The town field 塚原 also matches the start of 塚原町 at 400-0003 under 甲府市. The two values
        ' differ in both the city and the town field.
        argList(304) = "400-0426" : argList(305) = "山梨県" & vbTab & "南アルプス市" & vbTab & "塚原"

        ' The city field holds a district and a town together (南巨摩郡富士川町) as one field. There is
        ' still a single tab before the empty town field, so the value has three fields, not four.
        argList(306) = "400-0500" : argList(307) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab
        argList(308) = "400-0501" : argList(309) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "青柳町"
        argList(310) = "400-0502" : argList(311) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "最勝寺"
        argList(312) = "400-0503" : argList(313) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "天神中條"
        argList(314) = "400-0504" : argList(315) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "小林"
        argList(316) = "400-0505" : argList(317) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "長澤"
        argList(318) = "400-0506" : argList(319) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "大椚"
        ' The town field 大久保 is also used at 400-0128 under 甲斐市. The key 400-0511 and the city
        ' field keep the two entries apart.
        argList(320) = "400-0511" : argList(321) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "大久保"
        argList(322) = "400-0512" : argList(323) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "小室"
        argList(324) = "400-0513" : argList(325) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "高下"
        argList(326) = "400-0514" : argList(327) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "平林"
        ' 400-0515 is the last key of this town's 400-05xx run. The next pair carries on the same
        ' town in 400-06xx, with no city-wide 400-0600 key.
        argList(328) = "400-0515" : argList(329) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "舂米"
        ' The same town block continues past 400-0515 into 400-06xx. One city can cover several
        ' key ranges here.
        argList(330) = "400-0601" : argList(331) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "鰍沢"
        ' The same city and town prefix repeat on every line because each value is built in full.
        ' No entry inherits fields from the one before it.
        argList(332) = "400-0602" : argList(333) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "駅前通"
        argList(334) = "400-0603" : argList(335) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "鹿島"
        argList(336) = "400-0604" : argList(337) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "箱原"
        argList(338) = "400-0605" : argList(339) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "柳川"
        argList(340) = "400-0606" : argList(341) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "十谷"
        argList(342) = "400-0607" : argList(343) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "鳥屋"
        ' This is the last 400-06xx pair, at indices 344 and 345. The keys jump from here to
        ' 400-0801, so no key in this table starts with 400-07.
        argList(344) = "400-0608" : argList(345) = "山梨県" & vbTab & "南巨摩郡富士川町" & vbTab & "長知沢"

        ' 甲府市 appears again after other cities. A city's entries are not one contiguous run, so
        ' edits for one city may have to touch several places in this list.
        argList(346) = "400-0801" : argList(347) = "山梨県" & vbTab & "甲府市" & vbTab & "善光寺町"
        ' Index 348 is pair 174. Each 甲府市 entry in this second run is still one even/odd pair,
        ' just like the entries in the first run.
        argList(348) = "400-0802" : argList(349) = "山梨県" & vbTab & "甲府市" & vbTab & "横根町"
        argList(350) = "400-0803" : argList(351) = "山梨県" & vbTab & "甲府市" & vbTab & "桜井町"
        argList(352) = "400-0804" : argList(353) = "山梨県" & vbTab & "甲府市" & vbTab & "酒折町"
        ' 酒折 here and 酒折町 at 400-0804 are separate entries with separate keys. The same holds for
        ' 善光寺 and 善光寺町, and for 東光寺 and 東光寺町.
        argList(354) = "400-0805" : argList(355) = "山梨県" & vbTab & "甲府市" & vbTab & "酒折"
        argList(356) = "400-0806" : argList(357) = "山梨県" & vbTab & "甲府市" & vbTab & "善光寺"
        argList(358) = "400-0807" : argList(359) = "山梨県" & vbTab & "甲府市" & vbTab & "東光寺"
        argList(360) = "400-0808" : argList(361) = "山梨県" & vbTab & "甲府市" & vbTab & "東光寺町"
        argList(362) = "400-0811" : argList(363) = "山梨県" & vbTab & "甲府市" & vbTab & "川田町"
        argList(364) = "400-0812" : argList(365) = "山梨県" & vbTab & "甲府市" & vbTab & "和戸町"
        argList(366) = "400-0813" : argList(367) = "山梨県" & vbTab & "甲府市" & vbTab & "向町"
        argList(368) = "400-0814" : argList(369) = "山梨県" & vbTab & "甲府市" & vbTab & "上阿原町"
        argList(370) = "400-0815" : argList(371) = "山梨県" & vbTab & "甲府市" & vbTab & "国玉町"
        argList(372) = "400-0821" : argList(373) = "山梨県" & vbTab & "甲府市" & vbTab & "砂田町"
        argList(374) = "400-0822" : argList(375) = "山梨県" & vbTab & "甲府市" & vbTab & "里吉"
        ' 里吉町 follows 里吉 at 400-0822. The only difference in the value is the final 町, so keep
        ' both when editing.
        argList(376) = "400-0823" : argList(377) = "山梨県" & vbTab & "甲府市" & vbTab & "里吉町"
        argList(378) = "400-0824" : argList(379) = "山梨県" & vbTab & "甲府市" & vbTab & "蓬沢町"
        argList(380) = "400-0825" : argList(381) = "山梨県" & vbTab & "甲府市" & vbTab & "七沢町"
        argList(382) = "400-0826" : argList(383) = "山梨県" & vbTab & "甲府市" & vbTab & "西高橋町"
        ' 蓬沢 at 400-0827 and 蓬沢町 at 400-0824 are a similar pair. The keys are not adjacent.
        argList(384) = "400-0827" : argList(385) = "山梨県" & vbTab & "甲府市" & vbTab & "蓬沢"
        argList(386) = "400-0828" : argList(387) = "山梨県" & vbTab & "甲府市" & vbTab & "青葉町"
        argList(388) = "400-0831" : argList(389) = "山梨県" & vbTab & "甲府市" & vbTab & "上町"
        argList(390) = "400-0832" : argList(391) = "山梨県" & vbTab & "甲府市" & vbTab & "増坪町"
        argList(392) = "400-0833" : argList(393) = "山梨県" & vbTab & "甲府市" & vbTab & "西油川町"
        argList(394) = "400-0834" : argList(395) = "山梨県" & vbTab & "甲府市" & vbTab & "落合町"
        argList(396) = "400-0835" : argList(397) = "山梨県" & vbTab & "甲府市" & vbTab & "下鍛冶屋町"
        argList(398) = "400-0836" : argList(399) = "山梨県" & vbTab & "甲府市" & vbTab & "小瀬町"
        argList(400) = "400-0841" : argList(401) = "山梨県" & vbTab & "甲府市" & vbTab & "小曲町"
        argList(402) = "400-0842" : argList(403) = "山梨県" & vbTab & "甲府市" & vbTab & "下今井町"
        argList(404) = "400-0843" : argList(405) = "山梨県" & vbTab & "甲府市" & vbTab & "東下条町"
        argList(406) = "400-0844" : argList(407) = "山梨県" & vbTab & "甲府市" & vbTab & "中町"
        argList(408) = "400-0845" : argList(409) = "山梨県" & vbTab & "甲府市" & vbTab & "上今井町"
        argList(410) = "400-0851" : argList(411) = "山梨県" & vbTab & "甲府市" & vbTab & "住吉"
        argList(412) = "400-0852" : argList(413) = "山梨県" & vbTab & "甲府市" & vbTab & "住吉本町"
        argList(414) = "400-0853" : argList(415) = "山梨県" & vbTab & "甲府市" & vbTab & "下小河原町"
        argList(416) = "400-0854" : argList(417) = "山梨県" & vbTab & "甲府市" & vbTab & "中小河原町"
        ' 中小河原 here and 中小河原町 at 400-0854 are another pair of entries that differ only by 町.
        argList(418) = "400-0855" : argList(419) = "山梨県" & vbTab & "甲府市" & vbTab & "中小河原"
        argList(420) = "400-0856" : argList(421) = "山梨県" & vbTab & "甲府市" & vbTab & "伊勢"
        argList(422) = "400-0857" : argList(423) = "山梨県" & vbTab & "甲府市" & vbTab & "幸町"
        argList(424) = "400-0858" : argList(425) = "山梨県" & vbTab & "甲府市" & vbTab & "相生"
        argList(426) = "400-0861" : argList(427) = "山梨県" & vbTab & "甲府市" & vbTab & "城東"
        argList(428) = "400-0862" : argList(429) = "山梨県" & vbTab & "甲府市" & vbTab & "朝気"
        argList(430) = "400-0863" : argList(431) = "山梨県" & vbTab & "甲府市" & vbTab & "南口町"
        argList(432) = "400-0864" : argList(433) = "山梨県" & vbTab & "甲府市" & vbTab & "湯田"
        argList(434) = "400-0865" : argList(435) = "山梨県" & vbTab & "甲府市" & vbTab & "太田町"
        argList(436) = "400-0866" : argList(437) = "山梨県" & vbTab & "甲府市" & vbTab & "若松町"
        ' This is the last 甲府市 entry of the 400-08xx run, at indices 438 and 439. The next key
        ' jumps to 400-1111.
        argList(438) = "400-0867" : argList(439) = "山梨県" & vbTab & "甲府市" & vbTab & "青沼"

        ' The 400-11xx range has no 400-1100 city-wide key. 甲斐市 resumes here at pair 220 (index
        ' 440).
        argList(440) = "400-1111" : argList(441) = "山梨県" & vbTab & "甲斐市" & vbTab & "千田"
        argList(442) = "400-1112" : argList(443) = "山梨県" & vbTab & "甲斐市" & vbTab & "吉沢"
        ' The town field 亀沢 is used here and again for the second 400-1131 pair below. The same
        ' address text is stored under two different keys.
        argList(444) = "400-1113" : argList(445) = "山梨県" & vbTab & "甲斐市" & vbTab & "亀沢"
        argList(446) = "400-1114" : argList(447) = "山梨県" & vbTab & "甲斐市" & vbTab & "打返"
        argList(448) = "400-1115" : argList(449) = "山梨県" & vbTab & "甲斐市" & vbTab & "漆戸"
        argList(450) = "400-1116" : argList(451) = "山梨県" & vbTab & "甲斐市" & vbTab & "獅子平"
        argList(452) = "400-1117" : argList(453) = "山梨県" & vbTab & "甲斐市" & vbTab & "上菅口"
        argList(454) = "400-1121" : argList(455) = "山梨県" & vbTab & "甲斐市" & vbTab & "上芦沢"
        argList(456) = "400-1122" : argList(457) = "山梨県" & vbTab & "甲斐市" & vbTab & "下芦沢"
        argList(458) = "400-1123" : argList(459) = "山梨県" & vbTab & "甲斐市" & vbTab & "上福沢"
        argList(460) = "400-1124" : argList(461) = "山梨県" & vbTab & "甲斐市" & vbTab & "下福沢"
        argList(462) = "400-1125" : argList(463) = "山梨県" & vbTab & "甲斐市" & vbTab & "下菅口"
        argList(464) = "400-1126" : argList(465) = "山梨県" & vbTab & "甲斐市" & vbTab & "安寺"
        argList(466) = "400-1127" : argList(467) = "山梨県" & vbTab & "甲斐市" & vbTab & "神戸"
        ' 400-1131 is used as a key twice in a row, here and in the next pair, with different town
        ' fields. Both pairs reach yubinSub in this index order. If either one is removed, every
        ' later index must shift down by 2 and the bound must be lowered.
        argList(468) = "400-1131" : argList(469) = "山梨県" & vbTab & "甲斐市" & vbTab & "亀沢大明神"
        ' This second 400-1131 pair repeats the key, but its town field is 亀沢, which is also the
        ' town field of 400-1113. This is the last 甲斐市 pair in the table.
        argList(470) = "400-1131" : argList(471) = "山梨県" & vbTab & "甲斐市" & vbTab & "亀沢"

        ' 甲府市 appears here for a third time, after the second 甲斐市 run. There is no 400-1200
        ' city-wide key.
        argList(472) = "400-1211" : argList(473) = "山梨県" & vbTab & "甲府市" & vbTab & "黒平町"
        argList(474) = "400-1212" : argList(475) = "山梨県" & vbTab & "甲府市" & vbTab & "高町"
        argList(476) = "400-1213" : argList(477) = "山梨県" & vbTab & "甲府市" & vbTab & "川窪町"
        argList(478) = "400-1214" : argList(479) = "山梨県" & vbTab & "甲府市" & vbTab & "高成町"
        argList(480) = "400-1215" : argList(481) = "山梨県" & vbTab & "甲府市" & vbTab & "竹日向町"
        argList(482) = "400-1216" : argList(483) = "山梨県" & vbTab & "甲府市" & vbTab & "塔岩町"
        argList(484) = "400-1217" : argList(485) = "山梨県" & vbTab & "甲府市" & vbTab & "猪狩町"
        argList(486) = "400-1218" : argList(487) = "山梨県" & vbTab & "甲府市" & vbTab & "御岳町"
        ' 400-1219 ends this run. The keys jump from here to 400-1501, so no key in this table
        ' starts with 400-13 or 400-14.
        argList(488) = "400-1219" : argList(489) = "山梨県" & vbTab & "甲府市" & vbTab & "草鹿沢町"

        ' 甲府市 resumes a fourth time. The 400-15xx range starts with town entries only.
        argList(490) = "400-1501" : argList(491) = "山梨県" & vbTab & "甲府市" & vbTab & "上曽根町"
        argList(492) = "400-1502" : argList(493) = "山梨県" & vbTab & "甲府市" & vbTab & "白井町"
        argList(494) = "400-1503" : argList(495) = "山梨県" & vbTab & "甲府市" & vbTab & "心経寺町"
        argList(496) = "400-1504" : argList(497) = "山梨県" & vbTab & "甲府市" & vbTab & "右左口町"
        argList(498) = "400-1505" : argList(499) = "山梨県" & vbTab & "甲府市" & vbTab & "中畑町"
        argList(500) = "400-1506" : argList(501) = "山梨県" & vbTab & "甲府市" & vbTab & "上向山町"
        argList(502) = "400-1507" : argList(503) = "山梨県" & vbTab & "甲府市" & vbTab & "下向山町"
        argList(504) = "400-1508" : argList(505) = "山梨県" & vbTab & "甲府市" & vbTab & "下曽根町"
        ' The city changes from 甲府市 to 中央市 inside the same 400-15xx block, at the step from 1508
        ' to 1511. The fourth digit, not the city, decides where a key belongs.
        argList(506) = "400-1511" : argList(507) = "山梨県" & vbTab & "中央市" & vbTab & "木原"
        argList(508) = "400-1512" : argList(509) = "山梨県" & vbTab & "中央市" & vbTab & "関原"
        argList(510) = "400-1513" : argList(511) = "山梨県" & vbTab & "中央市" & vbTab & "大鳥居"
        ' 中央市 has only town entries here, from 400-1511 to 400-1515, with no city-wide key.
        argList(512) = "400-1514" : argList(513) = "山梨県" & vbTab & "中央市" & vbTab & "浅利"
        ' Last pair: indices 514 and 515, which matches the bound of 515 in the Dim above.
        argList(514) = "400-1515" : argList(515) = "山梨県" & vbTab & "中央市" & vbTab & "高部"
        ' The result is whatever yubinSub returns for this table.
        Return yubinSub(iCode, argList)
    End Function

    ''' <summary>
    ''' Same scheme as the 400 table, for postal codes beginning with 401. Nothing in this method
    ''' reads or checks iCode before passing it on.
    ''' </summary>
    Private Function yubinListProc401(ByVal iCode As String) As String
        ' Dim argList(81) gives 82 elements, indices 0 to 81, which is 41 pairs. The last
        ' assignment below uses index 81, so the bound and the data agree. Raise the bound by 2
        ' for each entry added.
        Dim argList(81) As String

        ' Even index holds the key, odd index holds the address. This key is city-wide, so its
        ' value ends in a tab and the town field is empty.
        argList(0) = "401-0000" : argList(1) = "山梨県" & vbTab & "大月市" & vbTab
        ' The same layout as the 400 table: key at 2n, address at 2n+1. Here n = 1 gives indices 2
        ' and 3.
        argList(2) = "401-0001" : argList(3) = "山梨県" & vbTab & "大月市" & vbTab & "賑岡町畑倉"
        argList(4) = "401-0002" : argList(5) = "山梨県" & vbTab & "大月市" & vbTab & "賑岡町岩殿"
        argList(6) = "401-0003" : argList(7) = "山梨県" & vbTab & "大月市" & vbTab & "賑岡町ゆりケ丘"
        argList(8) = "401-0004" : argList(9) = "山梨県" & vbTab & "大月市" & vbTab & "賑岡町強瀬"
        argList(10) = "401-0005" : argList(11) = "山梨県" & vbTab & "大月市" & vbTab & "賑岡町浅利"
        argList(12) = "401-0006" : argList(13) = "山梨県" & vbTab & "大月市" & vbTab & "賑岡町奥山"
        ' The keys go from 401-0006 to 401-0011. The fourth digit skips 0007 to 0010.
        argList(14) = "401-0011" : argList(15) = "山梨県" & vbTab & "大月市" & vbTab & "駒橋"
        argList(16) = "401-0012" : argList(17) = "山梨県" & vbTab & "大月市" & vbTab & "御太刀"
        argList(18) = "401-0013" : argList(19) = "山梨県" & vbTab & "大月市" & vbTab & "大月"
        ' 大月町大月 differs from 大月 at 401-0013 only by the 大月町 prefix. Both stay as separate pairs.
        argList(20) = "401-0014" : argList(21) = "山梨県" & vbTab & "大月市" & vbTab & "大月町大月"
        argList(22) = "401-0015" : argList(23) = "山梨県" & vbTab & "大月市" & vbTab & "大月町花咲"
        argList(24) = "401-0016" : argList(25) = "山梨県" & vbTab & "大月市" & vbTab & "大月町真木"
        argList(26) = "401-0021" : argList(27) = "山梨県" & vbTab & "大月市" & vbTab & "初狩町下初狩"
        argList(28) = "401-0022" : argList(29) = "山梨県" & vbTab & "大月市" & vbTab & "初狩町中初狩"
        ' The town field changes from 初狩町 to 笹子町 while the city stays 大月市. The town field can hold
        ' a compound of two names, and it is stored as one field with no tab inside.
        argList(30) = "401-0023" : argList(31) = "山梨県" & vbTab & "大月市" & vbTab & "笹子町白野"
        argList(32) = "401-0024" : argList(33) = "山梨県" & vbTab & "大月市" & vbTab & "笹子町吉久保"
        ' This is the last 大月市 pair. The next key jumps to 401-0201, and no key in this table
        ' starts with 401-01.
        argList(34) = "401-0025" : argList(35) = "山梨県" & vbTab & "大月市" & vbTab & "笹子町黒野田"

        ' This range has a single entry, and that entry names a town, so it has no city-wide key.
        argList(36) = "401-0201" : argList(37) = "山梨県" & vbTab & "上野原市" & vbTab & "秋山"

        ' 南都留郡富士河口湖町 gets a city-wide key, 401-0300, with an empty town field, just like 400-0000
        ' in the other table.
        argList(38) = "401-0300" : argList(39) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab
        argList(40) = "401-0301" : argList(41) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "船津"
        argList(42) = "401-0302" : argList(43) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "小立"
        argList(44) = "401-0303" : argList(45) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "浅川"
        argList(46) = "401-0304" : argList(47) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "河口"
        argList(48) = "401-0305" : argList(49) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "大石"
        ' 401-0310 ends in 0 but is not city-wide, because its value has a town field (勝山). Only
        ' an empty third field marks a city-wide entry. The shape of the key does not.
        argList(50) = "401-0310" : argList(51) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "勝山"
        ' A different village sits between two 富士河口湖町 ranges. Its key is city-wide: the value ends
        ' in a tab, and the town field is empty. Key order here goes by code, not by municipality.
        argList(52) = "401-0320" : argList(53) = "山梨県" & vbTab & "南都留郡鳴沢村" & vbTab
        ' 南都留郡富士河口湖町 resumes after the 鳴沢村 entry. Its second run starts at 401-0331 and has no new
        ' city-wide key.
        argList(54) = "401-0331" : argList(55) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "長浜"
        argList(56) = "401-0332" : argList(57) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "西湖"
        argList(58) = "401-0333" : argList(59) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "西湖西"
        argList(60) = "401-0334" : argList(61) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "西湖南"
        argList(62) = "401-0335" : argList(63) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "大嵐"
        argList(64) = "401-0336" : argList(65) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "精進"
        argList(66) = "401-0337" : argList(67) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "本栖"
        ' This is the last pair of the 401-03xx range, at indices 68 and 69. 68 / 2 gives pair 34.
        argList(68) = "401-0338" : argList(69) = "山梨県" & vbTab & "南都留郡富士河口湖町" & vbTab & "富士ケ嶺"

        ' 401-0500 is used as a key twice in a row, for two different villages. Both entries are
        ' city-wide with an empty town field. The index order decides which comes first in the
        ' array given to yubinSub. Keep both entries and keep their order in mind when editing.
        argList(70) = "401-0500" : argList(71) = "山梨県" & vbTab & "南都留郡忍野村" & vbTab
        ' The second 401-0500 pair is 山中湖村's city-wide entry, and 山中湖村's town entries follow it
        ' directly. 忍野村's city-wide key comes first, but its town entries come after 山中湖村's.
        argList(72) = "401-0500" : argList(73) = "山梨県" & vbTab & "南都留郡山中湖村" & vbTab
        argList(74) = "401-0501" : argList(75) = "山梨県" & vbTab & "南都留郡山中湖村" & vbTab & "山中"
        argList(76) = "401-0502" : argList(77) = "山梨県" & vbTab & "南都留郡山中湖村" & vbTab & "平野"
        ' 忍野村's towns sit at 401-0511 and later, past 山中湖村's 401-0501 and 401-0502. The town
        ' entries of a village therefore need not follow its own city-wide key.
        argList(78) = "401-0511" : argList(79) = "山梨県" & vbTab & "南都留郡忍野村" & vbTab & "忍草"
        ' Index 81 is the last element allowed by the bound of 81 in the Dim. A new pair after
        ' this one needs the bound raised to 83.
        argList(80) = "401-0512" : argList(81) = "山梨県" & vbTab & "南都留郡忍野村" & vbTab & "内野"
        ' Last pair: indices 80 and 81. The result is whatever yubinSub returns for this table.
        Return yubinSub(iCode, argList)
    End Function
End Class
