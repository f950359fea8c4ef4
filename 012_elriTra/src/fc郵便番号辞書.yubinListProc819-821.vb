' Holds three hard-coded postal code tables, one for each three-digit prefix 819, 820 and 821, and
' each table pairs a hyphenated code with a tab-separated address. Each method fills a local
' String array in which an even slot holds a code and the next odd slot holds its address as
' prefecture, city and town joined by vbTab. The method then passes the received code and that
' array to yubinSub and returns whatever string it gives back. The methods share no state, with
' each other or between calls, because every call rebuilds its array from scratch; so they need no
' particular calling order.
Option Explicit On
Option Strict On

Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Builds the 819 table of 170 code/address pairs, covering the 福岡市西区 and 糸島市 rows, then hands
    ''' the code and the table to yubinSub. Every code in this array starts with 819-, so a code
    ''' with any other prefix is never among its keys.
    ''' </summary>
    Private Function yubinListProc819(ByVal iCode As String) As String
        ' The With block only lets the final call be written as .yubinSub. No other member is
        ' reached through it, and removing it would mean calling yubinSub directly.
        With Me
            ' iCode is passed on as received. Nothing in this method trims it, checks its length
            ' or inserts the hyphen, while every key below is stored as NNN-NNNN with a hyphen,
            ' for example 819-0001.
            Dim wstrCode As String = iCode
            ' The bound 0 To 339 gives 340 slots, exactly 170 pairs, and every slot is assigned
            ' below. Entry k lives at index 2k (code) and 2k+1 (address): 819-0001 is entry k = 1,
            ' so it sits at 2 and 3. Adding an entry means raising the bound by 2. Raising it
            ' without filling the new slots leaves them as Nothing, because VB initialises String
            ' array elements that way.
            Dim lstrCur(0 To 339) As String
            ' This row's code ends in 0000 and its third field is empty, so the address string
            ' still holds two tabs and ends with one. Splitting it on vbTab yields three fields,
            ' the last of length zero. The same shape recurs at 819-1100.
            lstrCur(0) = "819-0000" : lstrCur(1) = "福岡県" & vbTab & "福岡市西区" & vbTab & ""
            lstrCur(2) = "819-0001" : lstrCur(3) = "福岡県" & vbTab & "福岡市西区" & vbTab & "小戸"
            lstrCur(4) = "819-0002" : lstrCur(5) = "福岡県" & vbTab & "福岡市西区" & vbTab & "姪の浜"
            lstrCur(6) = "819-0005" : lstrCur(7) = "福岡県" & vbTab & "福岡市西区" & vbTab & "内浜"
            lstrCur(8) = "819-0006" : lstrCur(9) = "福岡県" & vbTab & "福岡市西区" & vbTab & "姪浜駅南"
            lstrCur(10) = "819-0007" : lstrCur(11) = "福岡県" & vbTab & "福岡市西区" & vbTab & "愛宕南"
            lstrCur(12) = "819-0011" : lstrCur(13) = "福岡県" & vbTab & "福岡市西区" & vbTab & "小呂島"
            lstrCur(14) = "819-0012" : lstrCur(15) = "福岡県" & vbTab & "福岡市西区" & vbTab & "能古"
            lstrCur(16) = "819-0013" : lstrCur(17) = "福岡県" & vbTab & "福岡市西区" & vbTab & "愛宕浜"
            lstrCur(18) = "819-0014" : lstrCur(19) = "福岡県" & vbTab & "福岡市西区" & vbTab & "豊浜"
            lstrCur(20) = "819-0015" : lstrCur(21) = "福岡県" & vbTab & "福岡市西区" & vbTab & "愛宕"
            lstrCur(22) = "819-0021" : lstrCur(23) = "福岡県" & vbTab & "福岡市西区" & vbTab & "大町団地"
            lstrCur(24) = "819-0022" : lstrCur(25) = "福岡県" & vbTab & "福岡市西区" & vbTab & "福重"
            lstrCur(26) = "819-0023" : lstrCur(27) = "福岡県" & vbTab & "福岡市西区" & vbTab & "福重団地"
            lstrCur(28) = "819-0024" : lstrCur(29) = "福岡県" & vbTab & "福岡市西区" & vbTab & "十郎川団地"
            lstrCur(30) = "819-0025" : lstrCur(31) = "福岡県" & vbTab & "福岡市西区" & vbTab & "石丸"
            ' Codes are not consecutive: 819-0025 is followed by 819-0030. The array lists only
            ' the codes in the table, so each gap simply has no entry, and an entry's index says
            ' nothing about its code's number.
            lstrCur(32) = "819-0030" : lstrCur(33) = "福岡県" & vbTab & "福岡市西区" & vbTab & "室見が丘"
            lstrCur(34) = "819-0031" : lstrCur(35) = "福岡県" & vbTab & "福岡市西区" & vbTab & "橋本"
            lstrCur(36) = "819-0032" : lstrCur(37) = "福岡県" & vbTab & "福岡市西区" & vbTab & "戸切"
            lstrCur(38) = "819-0033" : lstrCur(39) = "福岡県" & vbTab & "福岡市西区" & vbTab & "橋本大字"
            lstrCur(40) = "819-0034" : lstrCur(41) = "福岡県" & vbTab & "福岡市西区" & vbTab & "田"
            lstrCur(42) = "819-0035" : lstrCur(43) = "福岡県" & vbTab & "福岡市西区" & vbTab & "金武"
            lstrCur(44) = "819-0036" : lstrCur(45) = "福岡県" & vbTab & "福岡市西区" & vbTab & "吉武"
            lstrCur(46) = "819-0037" : lstrCur(47) = "福岡県" & vbTab & "福岡市西区" & vbTab & "飯盛"
            lstrCur(48) = "819-0038" : lstrCur(49) = "福岡県" & vbTab & "福岡市西区" & vbTab & "羽根戸"
            lstrCur(50) = "819-0039" : lstrCur(51) = "福岡県" & vbTab & "福岡市西区" & vbTab & "西入部"
            lstrCur(52) = "819-0041" : lstrCur(53) = "福岡県" & vbTab & "福岡市西区" & vbTab & "拾六町"
            lstrCur(54) = "819-0042" : lstrCur(55) = "福岡県" & vbTab & "福岡市西区" & vbTab & "壱岐団地"
            lstrCur(56) = "819-0043" : lstrCur(57) = "福岡県" & vbTab & "福岡市西区" & vbTab & "野方"
            lstrCur(58) = "819-0044" : lstrCur(59) = "福岡県" & vbTab & "福岡市西区" & vbTab & "生松台"
            lstrCur(60) = "819-0045" : lstrCur(61) = "福岡県" & vbTab & "福岡市西区" & vbTab & "拾六町団地"
            lstrCur(62) = "819-0046" : lstrCur(63) = "福岡県" & vbTab & "福岡市西区" & vbTab & "西の丘"
            lstrCur(64) = "819-0051" : lstrCur(65) = "福岡県" & vbTab & "福岡市西区" & vbTab & "下山門団地"
            lstrCur(66) = "819-0052" : lstrCur(67) = "福岡県" & vbTab & "福岡市西区" & vbTab & "下山門"
            lstrCur(68) = "819-0053" : lstrCur(69) = "福岡県" & vbTab & "福岡市西区" & vbTab & "城の原団地"
            lstrCur(70) = "819-0054" : lstrCur(71) = "福岡県" & vbTab & "福岡市西区" & vbTab & "上山門"
            lstrCur(72) = "819-0055" : lstrCur(73) = "福岡県" & vbTab & "福岡市西区" & vbTab & "生の松原"
            ' After 819-0055 the codes jump straight to 819-0161. The 今宿 group up to 819-0169
            ' shares that leading text in its town strings, for example 今宿東, 今宿青木 and the plain 今宿
            ' at 819-0167, so only the code tells these rows apart.
            lstrCur(74) = "819-0161" : lstrCur(75) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今宿東"
            lstrCur(76) = "819-0162" : lstrCur(77) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今宿青木"
            lstrCur(78) = "819-0163" : lstrCur(79) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今宿上ノ原"
            lstrCur(80) = "819-0164" : lstrCur(81) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今宿町"
            lstrCur(82) = "819-0165" : lstrCur(83) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今津"
            ' The town text 横浜 appears twice in this array, here under 819-0166 and again under
            ' 819-0366, with the same prefecture and city. The address string is therefore not
            ' unique, and only the code tells the two rows apart.
            lstrCur(84) = "819-0166" : lstrCur(85) = "福岡県" & vbTab & "福岡市西区" & vbTab & "横浜"
            lstrCur(86) = "819-0167" : lstrCur(87) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今宿"
            lstrCur(88) = "819-0168" : lstrCur(89) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今宿駅前"
            lstrCur(90) = "819-0169" : lstrCur(91) = "福岡県" & vbTab & "福岡市西区" & vbTab & "今宿西"
            lstrCur(92) = "819-0201" : lstrCur(93) = "福岡県" & vbTab & "福岡市西区" & vbTab & "宮浦"
            lstrCur(94) = "819-0202" : lstrCur(95) = "福岡県" & vbTab & "福岡市西区" & vbTab & "西浦"
            lstrCur(96) = "819-0203" : lstrCur(97) = "福岡県" & vbTab & "福岡市西区" & vbTab & "小田"
            lstrCur(98) = "819-0204" : lstrCur(99) = "福岡県" & vbTab & "福岡市西区" & vbTab & "草場"
            lstrCur(100) = "819-0205" : lstrCur(101) = "福岡県" & vbTab & "福岡市西区" & vbTab & "玄界島"
            lstrCur(102) = "819-0366" : lstrCur(103) = "福岡県" & vbTab & "福岡市西区" & vbTab & "横浜"
            lstrCur(104) = "819-0367" : lstrCur(105) = "福岡県" & vbTab & "福岡市西区" & vbTab & "西都"
            lstrCur(106) = "819-0371" : lstrCur(107) = "福岡県" & vbTab & "福岡市西区" & vbTab & "飯氏"
            lstrCur(108) = "819-0372" : lstrCur(109) = "福岡県" & vbTab & "福岡市西区" & vbTab & "宇田川原"
            lstrCur(110) = "819-0373" : lstrCur(111) = "福岡県" & vbTab & "福岡市西区" & vbTab & "周船寺"
            lstrCur(112) = "819-0374" : lstrCur(113) = "福岡県" & vbTab & "福岡市西区" & vbTab & "千里"
            lstrCur(114) = "819-0375" : lstrCur(115) = "福岡県" & vbTab & "福岡市西区" & vbTab & "徳永"
            lstrCur(116) = "819-0376" : lstrCur(117) = "福岡県" & vbTab & "福岡市西区" & vbTab & "女原"
            lstrCur(118) = "819-0377" : lstrCur(119) = "福岡県" & vbTab & "福岡市西区" & vbTab & "女原北"
            lstrCur(120) = "819-0378" : lstrCur(121) = "福岡県" & vbTab & "福岡市西区" & vbTab & "徳永北"
            lstrCur(122) = "819-0379" : lstrCur(123) = "福岡県" & vbTab & "福岡市西区" & vbTab & "北原"
            lstrCur(124) = "819-0381" : lstrCur(125) = "福岡県" & vbTab & "福岡市西区" & vbTab & "泉"
            lstrCur(126) = "819-0382" : lstrCur(127) = "福岡県" & vbTab & "福岡市西区" & vbTab & "桑原"
            lstrCur(128) = "819-0383" : lstrCur(129) = "福岡県" & vbTab & "福岡市西区" & vbTab & "田尻"
            lstrCur(130) = "819-0384" : lstrCur(131) = "福岡県" & vbTab & "福岡市西区" & vbTab & "太郎丸"
            lstrCur(132) = "819-0385" : lstrCur(133) = "福岡県" & vbTab & "福岡市西区" & vbTab & "元岡"
            lstrCur(134) = "819-0386" : lstrCur(135) = "福岡県" & vbTab & "福岡市西区" & vbTab & "元浜"
            lstrCur(136) = "819-0387" : lstrCur(137) = "福岡県" & vbTab & "福岡市西区" & vbTab & "富士見"
            lstrCur(138) = "819-0388" : lstrCur(139) = "福岡県" & vbTab & "福岡市西区" & vbTab & "九大新町"
            ' The city column switches from 福岡市西区 to 糸島市 at index 140 (entry k = 70) and stays 糸島市
            ' to the end of the array. This row is that city's own blank-town row, shaped like the
            ' one at index 1.
            lstrCur(140) = "819-1100" : lstrCur(141) = "福岡県" & vbTab & "糸島市" & vbTab & ""
            lstrCur(142) = "819-1101" : lstrCur(143) = "福岡県" & vbTab & "糸島市" & vbTab & "板持"
            lstrCur(144) = "819-1102" : lstrCur(145) = "福岡県" & vbTab & "糸島市" & vbTab & "高田"
            lstrCur(146) = "819-1103" : lstrCur(147) = "福岡県" & vbTab & "糸島市" & vbTab & "池田"
            lstrCur(148) = "819-1104" : lstrCur(149) = "福岡県" & vbTab & "糸島市" & vbTab & "波多江"
            lstrCur(150) = "819-1105" : lstrCur(151) = "福岡県" & vbTab & "糸島市" & vbTab & "潤"
            lstrCur(152) = "819-1106" : lstrCur(153) = "福岡県" & vbTab & "糸島市" & vbTab & "志登"
            lstrCur(154) = "819-1107" : lstrCur(155) = "福岡県" & vbTab & "糸島市" & vbTab & "波多江駅北"
            lstrCur(156) = "819-1108" : lstrCur(157) = "福岡県" & vbTab & "糸島市" & vbTab & "波多江駅南"
            lstrCur(158) = "819-1111" : lstrCur(159) = "福岡県" & vbTab & "糸島市" & vbTab & "泊"
            lstrCur(160) = "819-1112" : lstrCur(161) = "福岡県" & vbTab & "糸島市" & vbTab & "浦志"
            lstrCur(162) = "819-1113" : lstrCur(163) = "福岡県" & vbTab & "糸島市" & vbTab & "前原"
            lstrCur(164) = "819-1114" : lstrCur(165) = "福岡県" & vbTab & "糸島市" & vbTab & "新田"
            lstrCur(166) = "819-1115" : lstrCur(167) = "福岡県" & vbTab & "糸島市" & vbTab & "油比"
            lstrCur(168) = "819-1116" : lstrCur(169) = "福岡県" & vbTab & "糸島市" & vbTab & "前原中央"
            lstrCur(170) = "819-1117" : lstrCur(171) = "福岡県" & vbTab & "糸島市" & vbTab & "前原西"
            lstrCur(172) = "819-1118" : lstrCur(173) = "福岡県" & vbTab & "糸島市" & vbTab & "前原北"
            lstrCur(174) = "819-1119" : lstrCur(175) = "福岡県" & vbTab & "糸島市" & vbTab & "前原東"
            lstrCur(176) = "819-1121" : lstrCur(177) = "福岡県" & vbTab & "糸島市" & vbTab & "荻浦"
            lstrCur(178) = "819-1122" : lstrCur(179) = "福岡県" & vbTab & "糸島市" & vbTab & "東"
            lstrCur(180) = "819-1123" : lstrCur(181) = "福岡県" & vbTab & "糸島市" & vbTab & "神在"
            lstrCur(182) = "819-1124" : lstrCur(183) = "福岡県" & vbTab & "糸島市" & vbTab & "加布里"
            lstrCur(184) = "819-1125" : lstrCur(185) = "福岡県" & vbTab & "糸島市" & vbTab & "千早新田"
            lstrCur(186) = "819-1126" : lstrCur(187) = "福岡県" & vbTab & "糸島市" & vbTab & "岩本"
            lstrCur(188) = "819-1127" : lstrCur(189) = "福岡県" & vbTab & "糸島市" & vbTab & "有田中央"
            lstrCur(190) = "819-1128" : lstrCur(191) = "福岡県" & vbTab & "糸島市" & vbTab & "篠原東"
            lstrCur(192) = "819-1129" : lstrCur(193) = "福岡県" & vbTab & "糸島市" & vbTab & "篠原西"
            lstrCur(194) = "819-1131" : lstrCur(195) = "福岡県" & vbTab & "糸島市" & vbTab & "篠原"
            lstrCur(196) = "819-1132" : lstrCur(197) = "福岡県" & vbTab & "糸島市" & vbTab & "有田"
            lstrCur(198) = "819-1133" : lstrCur(199) = "福岡県" & vbTab & "糸島市" & vbTab & "富"
            lstrCur(200) = "819-1134" : lstrCur(201) = "福岡県" & vbTab & "糸島市" & vbTab & "多久"
            lstrCur(202) = "819-1135" : lstrCur(203) = "福岡県" & vbTab & "糸島市" & vbTab & "大浦"
            lstrCur(204) = "819-1136" : lstrCur(205) = "福岡県" & vbTab & "糸島市" & vbTab & "美咲が丘"
            lstrCur(206) = "819-1137" : lstrCur(207) = "福岡県" & vbTab & "糸島市" & vbTab & "南風台"
            lstrCur(208) = "819-1138" : lstrCur(209) = "福岡県" & vbTab & "糸島市" & vbTab & "前原駅南"
            lstrCur(210) = "819-1139" : lstrCur(211) = "福岡県" & vbTab & "糸島市" & vbTab & "前原南"
            lstrCur(212) = "819-1141" : lstrCur(213) = "福岡県" & vbTab & "糸島市" & vbTab & "蔵持"
            lstrCur(214) = "819-1142" : lstrCur(215) = "福岡県" & vbTab & "糸島市" & vbTab & "八島"
            lstrCur(216) = "819-1143" : lstrCur(217) = "福岡県" & vbTab & "糸島市" & vbTab & "高上"
            lstrCur(218) = "819-1144" : lstrCur(219) = "福岡県" & vbTab & "糸島市" & vbTab & "山北"
            lstrCur(220) = "819-1145" : lstrCur(221) = "福岡県" & vbTab & "糸島市" & vbTab & "雷山"
            lstrCur(222) = "819-1146" : lstrCur(223) = "福岡県" & vbTab & "糸島市" & vbTab & "三坂"
            lstrCur(224) = "819-1147" : lstrCur(225) = "福岡県" & vbTab & "糸島市" & vbTab & "香力"
            lstrCur(226) = "819-1151" : lstrCur(227) = "福岡県" & vbTab & "糸島市" & vbTab & "本"
            lstrCur(228) = "819-1152" : lstrCur(229) = "福岡県" & vbTab & "糸島市" & vbTab & "飯原"
            lstrCur(230) = "819-1153" : lstrCur(231) = "福岡県" & vbTab & "糸島市" & vbTab & "長野"
            lstrCur(232) = "819-1154" : lstrCur(233) = "福岡県" & vbTab & "糸島市" & vbTab & "白糸"
            lstrCur(234) = "819-1155" : lstrCur(235) = "福岡県" & vbTab & "糸島市" & vbTab & "川付"
            lstrCur(236) = "819-1156" : lstrCur(237) = "福岡県" & vbTab & "糸島市" & vbTab & "瀬戸"
            ' From 819-1301 the town field carries a 志摩 prefix, and from 819-1601 a 二丈 prefix. The
            ' prefix is part of the town string itself, not a separate tab-separated field, so the
            ' address still has exactly three fields.
            lstrCur(238) = "819-1301" : lstrCur(239) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩井田原"
            lstrCur(240) = "819-1302" : lstrCur(241) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩吉田"
            lstrCur(242) = "819-1303" : lstrCur(243) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩野北"
            lstrCur(244) = "819-1304" : lstrCur(245) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩桜井"
            lstrCur(246) = "819-1305" : lstrCur(247) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩馬場"
            lstrCur(248) = "819-1306" : lstrCur(249) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩松隈"
            lstrCur(250) = "819-1311" : lstrCur(251) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩津和崎"
            lstrCur(252) = "819-1312" : lstrCur(253) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩初"
            lstrCur(254) = "819-1313" : lstrCur(255) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩稲留"
            lstrCur(256) = "819-1314" : lstrCur(257) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩師吉"
            lstrCur(258) = "819-1315" : lstrCur(259) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩稲葉"
            lstrCur(260) = "819-1321" : lstrCur(261) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩小富士"
            lstrCur(262) = "819-1322" : lstrCur(263) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩御床"
            lstrCur(264) = "819-1323" : lstrCur(265) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩小金丸"
            lstrCur(266) = "819-1324" : lstrCur(267) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩東貝塚"
            lstrCur(268) = "819-1325" : lstrCur(269) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩西貝塚"
            lstrCur(270) = "819-1331" : lstrCur(271) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩久家"
            lstrCur(272) = "819-1332" : lstrCur(273) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩船越"
            lstrCur(274) = "819-1333" : lstrCur(275) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩新町"
            lstrCur(276) = "819-1334" : lstrCur(277) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩岐志"
            lstrCur(278) = "819-1335" : lstrCur(279) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩芥屋"
            lstrCur(280) = "819-1336" : lstrCur(281) = "福岡県" & vbTab & "糸島市" & vbTab & "志摩姫島"
            ' After the 志摩 block, which ends at 819-1336, the codes jump to 819-1561. The order
            ' still rises, and from entry k = 141, at index 282, the pairs keep the same even/odd
            ' layout.
            lstrCur(282) = "819-1561" : lstrCur(283) = "福岡県" & vbTab & "糸島市" & vbTab & "曽根"
            lstrCur(284) = "819-1562" : lstrCur(285) = "福岡県" & vbTab & "糸島市" & vbTab & "井田"
            lstrCur(286) = "819-1563" : lstrCur(287) = "福岡県" & vbTab & "糸島市" & vbTab & "高来寺"
            lstrCur(288) = "819-1564" : lstrCur(289) = "福岡県" & vbTab & "糸島市" & vbTab & "大門"
            lstrCur(290) = "819-1571" : lstrCur(291) = "福岡県" & vbTab & "糸島市" & vbTab & "高祖"
            lstrCur(292) = "819-1572" : lstrCur(293) = "福岡県" & vbTab & "糸島市" & vbTab & "末永"
            lstrCur(294) = "819-1573" : lstrCur(295) = "福岡県" & vbTab & "糸島市" & vbTab & "王丸"
            lstrCur(296) = "819-1574" : lstrCur(297) = "福岡県" & vbTab & "糸島市" & vbTab & "川原"
            lstrCur(298) = "819-1575" : lstrCur(299) = "福岡県" & vbTab & "糸島市" & vbTab & "西堂"
            lstrCur(300) = "819-1581" : lstrCur(301) = "福岡県" & vbTab & "糸島市" & vbTab & "瑞梅寺"
            lstrCur(302) = "819-1582" : lstrCur(303) = "福岡県" & vbTab & "糸島市" & vbTab & "井原"
            lstrCur(304) = "819-1583" : lstrCur(305) = "福岡県" & vbTab & "糸島市" & vbTab & "三雲"
            lstrCur(306) = "819-1601" : lstrCur(307) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈深江"
            lstrCur(308) = "819-1611" : lstrCur(309) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈片山"
            ' 二丈松末下松末 under 819-1612 begins with the full text of 二丈松末 under 819-1613, so any
            ' comparison on a leading part of the town field would match both rows. The codes
            ' themselves are distinct.
            lstrCur(310) = "819-1612" : lstrCur(311) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈松末下松末"
            lstrCur(312) = "819-1613" : lstrCur(313) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈松末"
            lstrCur(314) = "819-1614" : lstrCur(315) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈浜窪"
            lstrCur(316) = "819-1615" : lstrCur(317) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈田中"
            lstrCur(318) = "819-1616" : lstrCur(319) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈武"
            lstrCur(320) = "819-1621" : lstrCur(321) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈上深江"
            lstrCur(322) = "819-1622" : lstrCur(323) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈一貴山"
            lstrCur(324) = "819-1623" : lstrCur(325) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈石崎"
            lstrCur(326) = "819-1624" : lstrCur(327) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈満吉"
            lstrCur(328) = "819-1625" : lstrCur(329) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈長石"
            lstrCur(330) = "819-1626" : lstrCur(331) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈波呂"
            lstrCur(332) = "819-1627" : lstrCur(333) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈松国"
            lstrCur(334) = "819-1631" : lstrCur(335) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈福井"
            lstrCur(336) = "819-1641" : lstrCur(337) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈吉井"
            ' This is entry k = 169 at indices 338 and 339, the last slots allowed by the 0 To 339
            ' bound. Writing a further entry here would raise an IndexOutOfRangeException at
            ' runtime unless the bound first grows by 2.
            lstrCur(338) = "819-1642" : lstrCur(339) = "福岡県" & vbTab & "糸島市" & vbTab & "二丈鹿家"
            ' Returns yubinSub's result unchanged. The array is local and goes out of scope after
            ' the call, so each call to this method allocates and fills all 340 strings again.
            Return .yubinSub(wstrCode, lstrCur)
        End With
    End Function
    ''' <summary>
    ''' Builds the 820 table the same way, 140 pairs across several cities and towns of 福岡県, then
    ''' defers to yubinSub with the received code. Every key starts with 820-.
    ''' </summary>
    Private Function yubinListProc820(ByVal iCode As String) As String
        With Me
            Dim wstrCode As String = iCode
            ' 0 To 279 gives 280 slots, or 140 pairs. The last entry, k = 139, is 820-1114 at
            ' indices 278 and 279, and every slot in between is assigned.
            Dim lstrCur(0 To 279) As String
            ' As in the 819 table, the first row is a city-level entry, here for 飯塚市, with an
            ' empty town field and a trailing tab.
            lstrCur(0) = "820-0000" : lstrCur(1) = "福岡県" & vbTab & "飯塚市" & vbTab & ""
            lstrCur(2) = "820-0001" : lstrCur(3) = "福岡県" & vbTab & "飯塚市" & vbTab & "鯰田"
            lstrCur(4) = "820-0002" : lstrCur(5) = "福岡県" & vbTab & "飯塚市" & vbTab & "川島"
            lstrCur(6) = "820-0003" : lstrCur(7) = "福岡県" & vbTab & "飯塚市" & vbTab & "立岩"
            lstrCur(8) = "820-0004" : lstrCur(9) = "福岡県" & vbTab & "飯塚市" & vbTab & "新立岩"
            lstrCur(10) = "820-0005" : lstrCur(11) = "福岡県" & vbTab & "飯塚市" & vbTab & "新飯塚"
            lstrCur(12) = "820-0011" : lstrCur(13) = "福岡県" & vbTab & "飯塚市" & vbTab & "柏の森"
            lstrCur(14) = "820-0012" : lstrCur(15) = "福岡県" & vbTab & "飯塚市" & vbTab & "下三緒"
            lstrCur(16) = "820-0013" : lstrCur(17) = "福岡県" & vbTab & "飯塚市" & vbTab & "上三緒"
            lstrCur(18) = "820-0014" : lstrCur(19) = "福岡県" & vbTab & "飯塚市" & vbTab & "鶴三緒"
            lstrCur(20) = "820-0015" : lstrCur(21) = "福岡県" & vbTab & "飯塚市" & vbTab & "菰田"
            lstrCur(22) = "820-0016" : lstrCur(23) = "福岡県" & vbTab & "飯塚市" & vbTab & "菰田東"
            lstrCur(24) = "820-0017" : lstrCur(25) = "福岡県" & vbTab & "飯塚市" & vbTab & "菰田西"
            lstrCur(26) = "820-0018" : lstrCur(27) = "福岡県" & vbTab & "飯塚市" & vbTab & "芳雄町"
            lstrCur(28) = "820-0021" : lstrCur(29) = "福岡県" & vbTab & "飯塚市" & vbTab & "潤野"
            lstrCur(30) = "820-0022" : lstrCur(31) = "福岡県" & vbTab & "飯塚市" & vbTab & "明星寺"
            lstrCur(32) = "820-0031" : lstrCur(33) = "福岡県" & vbTab & "飯塚市" & vbTab & "西徳前"
            lstrCur(34) = "820-0032" : lstrCur(35) = "福岡県" & vbTab & "飯塚市" & vbTab & "東徳前"
            lstrCur(36) = "820-0033" : lstrCur(37) = "福岡県" & vbTab & "飯塚市" & vbTab & "徳前"
            ' A trailing zero alone does not mark a blank-town row: 820-0040 and 820-0070 both
            ' carry town names. The blank rows in this table are 820-0000, 820-0200, 820-0600 and
            ' 820-1100.
            lstrCur(38) = "820-0040" : lstrCur(39) = "福岡県" & vbTab & "飯塚市" & vbTab & "吉原町"
            lstrCur(40) = "820-0041" : lstrCur(41) = "福岡県" & vbTab & "飯塚市" & vbTab & "飯塚"
            lstrCur(42) = "820-0042" : lstrCur(43) = "福岡県" & vbTab & "飯塚市" & vbTab & "本町"
            lstrCur(44) = "820-0043" : lstrCur(45) = "福岡県" & vbTab & "飯塚市" & vbTab & "西町"
            lstrCur(46) = "820-0044" : lstrCur(47) = "福岡県" & vbTab & "飯塚市" & vbTab & "横田"
            lstrCur(48) = "820-0045" : lstrCur(49) = "福岡県" & vbTab & "飯塚市" & vbTab & "花瀬"
            lstrCur(50) = "820-0046" : lstrCur(51) = "福岡県" & vbTab & "飯塚市" & vbTab & "大日寺"
            lstrCur(52) = "820-0047" : lstrCur(53) = "福岡県" & vbTab & "飯塚市" & vbTab & "八木山"
            lstrCur(54) = "820-0048" : lstrCur(55) = "福岡県" & vbTab & "飯塚市" & vbTab & "蓮台寺"
            lstrCur(56) = "820-0049" : lstrCur(57) = "福岡県" & vbTab & "飯塚市" & vbTab & "建花寺"
            lstrCur(58) = "820-0051" : lstrCur(59) = "福岡県" & vbTab & "飯塚市" & vbTab & "庄司"
            lstrCur(60) = "820-0052" : lstrCur(61) = "福岡県" & vbTab & "飯塚市" & vbTab & "相田"
            lstrCur(62) = "820-0053" : lstrCur(63) = "福岡県" & vbTab & "飯塚市" & vbTab & "伊岐須"
            lstrCur(64) = "820-0054" : lstrCur(65) = "福岡県" & vbTab & "飯塚市" & vbTab & "伊川"
            lstrCur(66) = "820-0061" : lstrCur(67) = "福岡県" & vbTab & "飯塚市" & vbTab & "吉北"
            lstrCur(68) = "820-0062" : lstrCur(69) = "福岡県" & vbTab & "飯塚市" & vbTab & "目尾"
            lstrCur(70) = "820-0063" : lstrCur(71) = "福岡県" & vbTab & "飯塚市" & vbTab & "柳橋"
            lstrCur(72) = "820-0064" : lstrCur(73) = "福岡県" & vbTab & "飯塚市" & vbTab & "津島"
            lstrCur(74) = "820-0065" : lstrCur(75) = "福岡県" & vbTab & "飯塚市" & vbTab & "中"
            lstrCur(76) = "820-0066" : lstrCur(77) = "福岡県" & vbTab & "飯塚市" & vbTab & "幸袋"
            lstrCur(78) = "820-0067" : lstrCur(79) = "福岡県" & vbTab & "飯塚市" & vbTab & "川津"
            lstrCur(80) = "820-0068" : lstrCur(81) = "福岡県" & vbTab & "飯塚市" & vbTab & "片島"
            lstrCur(82) = "820-0069" : lstrCur(83) = "福岡県" & vbTab & "飯塚市" & vbTab & "宮町"
            lstrCur(84) = "820-0070" : lstrCur(85) = "福岡県" & vbTab & "飯塚市" & vbTab & "堀池"
            lstrCur(86) = "820-0071" : lstrCur(87) = "福岡県" & vbTab & "飯塚市" & vbTab & "忠隈"
            lstrCur(88) = "820-0072" : lstrCur(89) = "福岡県" & vbTab & "飯塚市" & vbTab & "南尾"
            lstrCur(90) = "820-0073" : lstrCur(91) = "福岡県" & vbTab & "飯塚市" & vbTab & "平恒"
            lstrCur(92) = "820-0074" : lstrCur(93) = "福岡県" & vbTab & "飯塚市" & vbTab & "楽市"
            lstrCur(94) = "820-0075" : lstrCur(95) = "福岡県" & vbTab & "飯塚市" & vbTab & "天道"
            lstrCur(96) = "820-0076" : lstrCur(97) = "福岡県" & vbTab & "飯塚市" & vbTab & "太郎丸"
            lstrCur(98) = "820-0077" : lstrCur(99) = "福岡県" & vbTab & "飯塚市" & vbTab & "椋本"
            lstrCur(100) = "820-0078" : lstrCur(101) = "福岡県" & vbTab & "飯塚市" & vbTab & "久保白"
            lstrCur(102) = "820-0079" : lstrCur(103) = "福岡県" & vbTab & "飯塚市" & vbTab & "高田"
            lstrCur(104) = "820-0081" : lstrCur(105) = "福岡県" & vbTab & "飯塚市" & vbTab & "枝国"
            lstrCur(106) = "820-0082" : lstrCur(107) = "福岡県" & vbTab & "飯塚市" & vbTab & "若菜"
            lstrCur(108) = "820-0083" : lstrCur(109) = "福岡県" & vbTab & "飯塚市" & vbTab & "秋松"
            lstrCur(110) = "820-0084" : lstrCur(111) = "福岡県" & vbTab & "飯塚市" & vbTab & "椿"
            lstrCur(112) = "820-0085" : lstrCur(113) = "福岡県" & vbTab & "飯塚市" & vbTab & "安恒"
            lstrCur(114) = "820-0086" : lstrCur(115) = "福岡県" & vbTab & "飯塚市" & vbTab & "津原"
            lstrCur(116) = "820-0087" : lstrCur(117) = "福岡県" & vbTab & "飯塚市" & vbTab & "舎利蔵"
            lstrCur(118) = "820-0088" : lstrCur(119) = "福岡県" & vbTab & "飯塚市" & vbTab & "弁分"
            lstrCur(120) = "820-0089" : lstrCur(121) = "福岡県" & vbTab & "飯塚市" & vbTab & "小正"
            lstrCur(122) = "820-0101" : lstrCur(123) = "福岡県" & vbTab & "飯塚市" & vbTab & "綱分"
            lstrCur(124) = "820-0102" : lstrCur(125) = "福岡県" & vbTab & "飯塚市" & vbTab & "山倉"
            lstrCur(126) = "820-0103" : lstrCur(127) = "福岡県" & vbTab & "飯塚市" & vbTab & "入水"
            lstrCur(128) = "820-0104" : lstrCur(129) = "福岡県" & vbTab & "飯塚市" & vbTab & "高倉"
            lstrCur(130) = "820-0105" : lstrCur(131) = "福岡県" & vbTab & "飯塚市" & vbTab & "筒野"
            lstrCur(132) = "820-0106" : lstrCur(133) = "福岡県" & vbTab & "飯塚市" & vbTab & "赤坂"
            lstrCur(134) = "820-0111" : lstrCur(135) = "福岡県" & vbTab & "飯塚市" & vbTab & "有安"
            lstrCur(136) = "820-0112" : lstrCur(137) = "福岡県" & vbTab & "飯塚市" & vbTab & "有井"
            lstrCur(138) = "820-0113" : lstrCur(139) = "福岡県" & vbTab & "飯塚市" & vbTab & "庄内元吉"
            lstrCur(140) = "820-0114" : lstrCur(141) = "福岡県" & vbTab & "飯塚市" & vbTab & "大門"
            lstrCur(142) = "820-0115" : lstrCur(143) = "福岡県" & vbTab & "飯塚市" & vbTab & "仁保"
            lstrCur(144) = "820-0116" : lstrCur(145) = "福岡県" & vbTab & "飯塚市" & vbTab & "多田"
            ' 嘉麻市 starts at index 146 (k = 73) with its own blank-town row at 820-0200. The rows
            ' stay in ascending code order across the change of city, so inserting a code in the
            ' middle shifts every later index by two.
            lstrCur(146) = "820-0200" : lstrCur(147) = "福岡県" & vbTab & "嘉麻市" & vbTab & ""
            lstrCur(148) = "820-0201" : lstrCur(149) = "福岡県" & vbTab & "嘉麻市" & vbTab & "漆生"
            lstrCur(150) = "820-0202" : lstrCur(151) = "福岡県" & vbTab & "嘉麻市" & vbTab & "山野"
            lstrCur(152) = "820-0203" : lstrCur(153) = "福岡県" & vbTab & "嘉麻市" & vbTab & "平"
            lstrCur(154) = "820-0204" : lstrCur(155) = "福岡県" & vbTab & "嘉麻市" & vbTab & "稲築才田"
            lstrCur(156) = "820-0205" : lstrCur(157) = "福岡県" & vbTab & "嘉麻市" & vbTab & "岩崎"
            lstrCur(158) = "820-0206" : lstrCur(159) = "福岡県" & vbTab & "嘉麻市" & vbTab & "鴨生"
            lstrCur(160) = "820-0207" : lstrCur(161) = "福岡県" & vbTab & "嘉麻市" & vbTab & "口春"
            lstrCur(162) = "820-0301" : lstrCur(163) = "福岡県" & vbTab & "嘉麻市" & vbTab & "牛隈"
            lstrCur(164) = "820-0302" : lstrCur(165) = "福岡県" & vbTab & "嘉麻市" & vbTab & "大隈町"
            lstrCur(166) = "820-0303" : lstrCur(167) = "福岡県" & vbTab & "嘉麻市" & vbTab & "中益"
            lstrCur(168) = "820-0304" : lstrCur(169) = "福岡県" & vbTab & "嘉麻市" & vbTab & "大隈"
            lstrCur(170) = "820-0305" : lstrCur(171) = "福岡県" & vbTab & "嘉麻市" & vbTab & "貞月"
            lstrCur(172) = "820-0306" : lstrCur(173) = "福岡県" & vbTab & "嘉麻市" & vbTab & "上西郷"
            lstrCur(174) = "820-0311" : lstrCur(175) = "福岡県" & vbTab & "嘉麻市" & vbTab & "上"
            lstrCur(176) = "820-0312" : lstrCur(177) = "福岡県" & vbTab & "嘉麻市" & vbTab & "宮吉"
            lstrCur(178) = "820-0313" : lstrCur(179) = "福岡県" & vbTab & "嘉麻市" & vbTab & "桑野"
            lstrCur(180) = "820-0314" : lstrCur(181) = "福岡県" & vbTab & "嘉麻市" & vbTab & "小野谷"
            lstrCur(182) = "820-0321" : lstrCur(183) = "福岡県" & vbTab & "嘉麻市" & vbTab & "馬見"
            lstrCur(184) = "820-0322" : lstrCur(185) = "福岡県" & vbTab & "嘉麻市" & vbTab & "屏"
            lstrCur(186) = "820-0323" : lstrCur(187) = "福岡県" & vbTab & "嘉麻市" & vbTab & "椎木"
            lstrCur(188) = "820-0331" : lstrCur(189) = "福岡県" & vbTab & "嘉麻市" & vbTab & "芥田"
            lstrCur(190) = "820-0332" : lstrCur(191) = "福岡県" & vbTab & "嘉麻市" & vbTab & "千手"
            lstrCur(192) = "820-0333" : lstrCur(193) = "福岡県" & vbTab & "嘉麻市" & vbTab & "大力"
            lstrCur(194) = "820-0334" : lstrCur(195) = "福岡県" & vbTab & "嘉麻市" & vbTab & "泉河内"
            lstrCur(196) = "820-0335" : lstrCur(197) = "福岡県" & vbTab & "嘉麻市" & vbTab & "東畑"
            lstrCur(198) = "820-0336" : lstrCur(199) = "福岡県" & vbTab & "嘉麻市" & vbTab & "嘉穂才田"
            lstrCur(200) = "820-0337" : lstrCur(201) = "福岡県" & vbTab & "嘉麻市" & vbTab & "九郎原"
            lstrCur(202) = "820-0501" : lstrCur(203) = "福岡県" & vbTab & "嘉麻市" & vbTab & "飯田"
            lstrCur(204) = "820-0502" : lstrCur(205) = "福岡県" & vbTab & "嘉麻市" & vbTab & "上臼井"
            lstrCur(206) = "820-0503" : lstrCur(207) = "福岡県" & vbTab & "嘉麻市" & vbTab & "光代"
            lstrCur(208) = "820-0504" : lstrCur(209) = "福岡県" & vbTab & "嘉麻市" & vbTab & "下臼井"
            lstrCur(210) = "820-0505" : lstrCur(211) = "福岡県" & vbTab & "嘉麻市" & vbTab & "西郷"
            lstrCur(212) = "820-0506" : lstrCur(213) = "福岡県" & vbTab & "嘉麻市" & vbTab & "平山"
            ' The city field for 820-0600 to 820-0609 is 嘉穂郡桂川町, county and town in one string
            ' with no tab between them. These addresses therefore still split into three fields
            ' like the rest.
            lstrCur(214) = "820-0600" : lstrCur(215) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & ""
            lstrCur(216) = "820-0601" : lstrCur(217) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "内山田"
            lstrCur(218) = "820-0602" : lstrCur(219) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "九郎丸"
            lstrCur(220) = "820-0603" : lstrCur(221) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "寿命"
            lstrCur(222) = "820-0604" : lstrCur(223) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "瀬戸"
            lstrCur(224) = "820-0605" : lstrCur(225) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "中屋"
            lstrCur(226) = "820-0606" : lstrCur(227) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "土居"
            lstrCur(228) = "820-0607" : lstrCur(229) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "土師"
            lstrCur(230) = "820-0608" : lstrCur(231) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "豆田"
            lstrCur(232) = "820-0609" : lstrCur(233) = "福岡県" & vbTab & "嘉穂郡桂川町" & vbTab & "吉隈"
            ' 飯塚市 reappears from 820-0701, after the 嘉麻市 and 桂川町 blocks, and again from 820-1111,
            ' after 小竹町. Rows for one city are not contiguous in the array, and no single code
            ' range gives the city.
            lstrCur(234) = "820-0701" : lstrCur(235) = "福岡県" & vbTab & "飯塚市" & vbTab & "長尾"
            lstrCur(236) = "820-0702" : lstrCur(237) = "福岡県" & vbTab & "飯塚市" & vbTab & "平塚"
            lstrCur(238) = "820-0703" : lstrCur(239) = "福岡県" & vbTab & "飯塚市" & vbTab & "北古賀"
            lstrCur(240) = "820-0704" : lstrCur(241) = "福岡県" & vbTab & "飯塚市" & vbTab & "阿恵"
            lstrCur(242) = "820-0705" : lstrCur(243) = "福岡県" & vbTab & "飯塚市" & vbTab & "筑穂元吉"
            lstrCur(244) = "820-0706" : lstrCur(245) = "福岡県" & vbTab & "飯塚市" & vbTab & "内野"
            lstrCur(246) = "820-0707" : lstrCur(247) = "福岡県" & vbTab & "飯塚市" & vbTab & "桑曲"
            lstrCur(248) = "820-0708" : lstrCur(249) = "福岡県" & vbTab & "飯塚市" & vbTab & "弥山"
            lstrCur(250) = "820-0709" : lstrCur(251) = "福岡県" & vbTab & "飯塚市" & vbTab & "馬敷"
            lstrCur(252) = "820-0711" : lstrCur(253) = "福岡県" & vbTab & "飯塚市" & vbTab & "山口"
            lstrCur(254) = "820-0712" : lstrCur(255) = "福岡県" & vbTab & "飯塚市" & vbTab & "大分"
            lstrCur(256) = "820-0713" : lstrCur(257) = "福岡県" & vbTab & "飯塚市" & vbTab & "内住"
            ' 鞍手郡小竹町 gets a blank-town row at 820-1100, index 258 (k = 129), the last such row in
            ' this table.
            lstrCur(258) = "820-1100" : lstrCur(259) = "福岡県" & vbTab & "鞍手郡小竹町" & vbTab & ""
            lstrCur(260) = "820-1101" : lstrCur(261) = "福岡県" & vbTab & "鞍手郡小竹町" & vbTab & "御徳"
            lstrCur(262) = "820-1102" : lstrCur(263) = "福岡県" & vbTab & "鞍手郡小竹町" & vbTab & "赤地"
            lstrCur(264) = "820-1103" : lstrCur(265) = "福岡県" & vbTab & "鞍手郡小竹町" & vbTab & "勝野"
            lstrCur(266) = "820-1104" : lstrCur(267) = "福岡県" & vbTab & "鞍手郡小竹町" & vbTab & "新多"
            lstrCur(268) = "820-1105" : lstrCur(269) = "福岡県" & vbTab & "鞍手郡小竹町" & vbTab & "新山崎"
            lstrCur(270) = "820-1106" : lstrCur(271) = "福岡県" & vbTab & "鞍手郡小竹町" & vbTab & "南良津"
            lstrCur(272) = "820-1111" : lstrCur(273) = "福岡県" & vbTab & "飯塚市" & vbTab & "勢田"
            lstrCur(274) = "820-1112" : lstrCur(275) = "福岡県" & vbTab & "飯塚市" & vbTab & "鹿毛馬"
            lstrCur(276) = "820-1113" : lstrCur(277) = "福岡県" & vbTab & "飯塚市" & vbTab & "佐與"
            ' This is the final pair, k = 139, filling indices 278 and 279 to match the declared
            ' bound exactly.
            lstrCur(278) = "820-1114" : lstrCur(279) = "福岡県" & vbTab & "飯塚市" & vbTab & "口原"
            ' Hands over in the same way as the 819 method, and the 280-string array is rebuilt on
            ' every call.
            Return .yubinSub(wstrCode, lstrCur)
        End With
    End Function
    ''' <summary>
    ''' Builds the shortest of the three tables, six 嘉麻市 rows under prefix 821, and passes them with
    ''' the received code to yubinSub.
    ''' </summary>
    Private Function yubinListProc821(ByVal iCode As String) As String
        With Me
            Dim wstrCode As String = iCode
            ' 0 To 11 gives 12 slots, six pairs, from k = 0 at indices 0 and 1 to k = 5 at 10 and
            ' 11. Unlike the 819 and 820 tables there is no 821-0000 row, so the first entry,
            ' 821-0002, already carries a town name.
            Dim lstrCur(0 To 11) As String
            lstrCur(0) = "821-0002" : lstrCur(1) = "福岡県" & vbTab & "嘉麻市" & vbTab & "大隈町猪之鼻"
            ' The address for 821-0004 is the same string as the one for 820-0304 in the 820
            ' table, with prefecture, city and town all equal. An identical address can therefore
            ' sit under two prefixes in two different methods.
            lstrCur(2) = "821-0004" : lstrCur(3) = "福岡県" & vbTab & "嘉麻市" & vbTab & "大隈"
            lstrCur(4) = "821-0011" : lstrCur(5) = "福岡県" & vbTab & "嘉麻市" & vbTab & "下山田"
            lstrCur(6) = "821-0012" : lstrCur(7) = "福岡県" & vbTab & "嘉麻市" & vbTab & "上山田"
            lstrCur(8) = "821-0013" : lstrCur(9) = "福岡県" & vbTab & "嘉麻市" & vbTab & "熊ケ畑"
            lstrCur(10) = "821-0014" : lstrCur(11) = "福岡県" & vbTab & "嘉麻市" & vbTab & "猪国"
            ' Returns yubinSub's result for the code and this six-pair array, with no further
            ' processing in this method.
            Return .yubinSub(wstrCode, lstrCur)
        End With
    End Function
End Class
