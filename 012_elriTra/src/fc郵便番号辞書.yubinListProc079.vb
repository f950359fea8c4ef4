Partial Public Class fc郵便番号辞書


    ''' <summary>
    ''' Holds the address table for postal codes beginning 079 and hands it, with the code as
    ''' received, to yubinSub, whose return value is passed back unchanged. No trimming or
    ''' reformatting is done here, so iCode reaches yubinSub exactly as the caller wrote it. The
    ''' keys in this table all use the "079-NNNN" form, with a hyphen.
    ''' </summary>
    Private Function yubinListProc079(iCode As String) As String
        Dim sCode As String = iCode

        ' The upper bound is 405, so the array has 406 slots, which is 203 code/address pairs.
        ' Adding a pair means raising this bound by 2, or the new assignments throw
        ' IndexOutOfRangeException. Removing a pair without lowering the bound leaves the last
        ' slots as Nothing.
        Dim sAryV(405) As String
        ' Each entry takes two slots. The even index holds the postal code, and the odd index
        ' right after it holds "prefecture<Tab>city<Tab>town". Shifting an entry by one slot would
        ' pair every later code with the wrong address. The trailing comment on each code line
        ' repeats the prefecture and city but is never read, so keep it in step by hand when
        ' editing.
        sAryV(0) = "079-0161" '北海道	美唄市
        sAryV(1) = "北海道" & vbTab & "美唄市" & vbTab & "光珠内拓北"
        sAryV(2) = "079-0162" '北海道	美唄市
        sAryV(3) = "北海道" & vbTab & "美唄市" & vbTab & "光珠内北"
        sAryV(4) = "079-0164" '北海道	美唄市
        sAryV(5) = "北海道" & vbTab & "美唄市" & vbTab & "光珠内下中の沢"
        sAryV(6) = "079-0165" '北海道	美唄市
        sAryV(7) = "北海道" & vbTab & "美唄市" & vbTab & "光珠内上中の沢"
        sAryV(8) = "079-0166" '北海道	美唄市
        sAryV(9) = "北海道" & vbTab & "美唄市" & vbTab & "光珠内東山"
        sAryV(10) = "079-0167" '北海道	美唄市
        sAryV(11) = "北海道" & vbTab & "美唄市" & vbTab & "光珠内町南"
        sAryV(12) = "079-0171" '北海道	美唄市
        sAryV(13) = "北海道" & vbTab & "美唄市" & vbTab & "光珠内中央"
        sAryV(14) = "079-0172" '北海道	美唄市
        sAryV(15) = "北海道" & vbTab & "美唄市" & vbTab & "峰延町東"
        sAryV(16) = "079-0173" '北海道	美唄市
        sAryV(17) = "北海道" & vbTab & "美唄市" & vbTab & "峰延町公園"
        sAryV(18) = "079-0174" '北海道	美唄市
        sAryV(19) = "北海道" & vbTab & "美唄市" & vbTab & "峰延町本町"
        sAryV(20) = "079-0175" '北海道	美唄市
        sAryV(21) = "北海道" & vbTab & "美唄市" & vbTab & "峰延町峰樺"
        sAryV(22) = "079-0176" '北海道	美唄市
        sAryV(23) = "北海道" & vbTab & "美唄市" & vbTab & "豊葦町"
        sAryV(24) = "079-0177" '北海道	美唄市
        ' A code can appear more than once. 079-0177 has two town entries, and they sit next to
        ' each other in the table. Group any new duplicates the same way.
        sAryV(25) = "北海道" & vbTab & "美唄市" & vbTab & "上美唄町協和"
        sAryV(26) = "079-0177" '北海道	美唄市
        sAryV(27) = "北海道" & vbTab & "美唄市" & vbTab & "上美唄町南"
        ' A run of codes is not tied to one city. 079-0181 to 079-0183 belong to 岩見沢市 even though
        ' they sit inside a block of 美唄市 codes. The city must be read from each entry's own
        ' string, never assumed from the codes around it.
        sAryV(28) = "079-0181" '北海道	岩見沢市
        sAryV(29) = "北海道" & vbTab & "岩見沢市" & vbTab & "岡山町"
        sAryV(30) = "079-0182" '北海道	岩見沢市
        sAryV(31) = "北海道" & vbTab & "岩見沢市" & vbTab & "峰延町"
        sAryV(32) = "079-0183" '北海道	岩見沢市
        sAryV(33) = "北海道" & vbTab & "岩見沢市" & vbTab & "大願町"
        sAryV(34) = "079-0261" '北海道	美唄市
        sAryV(35) = "北海道" & vbTab & "美唄市" & vbTab & "茶志内町"
        sAryV(36) = "079-0262" '北海道	美唄市
        sAryV(37) = "北海道" & vbTab & "美唄市" & vbTab & "日東町栄町"
        sAryV(38) = "079-0263" '北海道	美唄市
        sAryV(39) = "北海道" & vbTab & "美唄市" & vbTab & "日東町住吉"
        sAryV(40) = "079-0264" '北海道	美唄市
        sAryV(41) = "北海道" & vbTab & "美唄市" & vbTab & "日東町本町"
        sAryV(42) = "079-0265" '北海道	美唄市
        sAryV(43) = "北海道" & vbTab & "美唄市" & vbTab & "日東町富の郷"
        sAryV(44) = "079-0266" '北海道	美唄市
        sAryV(45) = "北海道" & vbTab & "美唄市" & vbTab & "茶志内町本町"
        sAryV(46) = "079-0267" '北海道	美唄市
        sAryV(47) = "北海道" & vbTab & "美唄市" & vbTab & "茶志内町協和"
        sAryV(48) = "079-0271" '北海道	美唄市
        sAryV(49) = "北海道" & vbTab & "美唄市" & vbTab & "中村町南"
        sAryV(50) = "079-0272" '北海道	美唄市
        sAryV(51) = "北海道" & vbTab & "美唄市" & vbTab & "中村町中央"
        sAryV(52) = "079-0273" '北海道	美唄市
        sAryV(53) = "北海道" & vbTab & "美唄市" & vbTab & "中村町北"
        sAryV(54) = "079-0274" '北海道	美唄市
        sAryV(55) = "北海道" & vbTab & "美唄市" & vbTab & "北美唄町"
        ' For 079-0300 the town field is empty, but the second vbTab is still appended. Every
        ' address string therefore keeps three tab-separated fields even when the town part has
        ' nothing in it. The same layout repeats at 079-0500, 079-1100, 079-2200 and 079-2400.
        sAryV(56) = "079-0300" '北海道	空知郡奈井江町
        sAryV(57) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & ""
        sAryV(58) = "079-0301" '北海道	空知郡奈井江町
        sAryV(59) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "厳島"
        sAryV(60) = "079-0302" '北海道	空知郡奈井江町
        sAryV(61) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "白山"
        sAryV(62) = "079-0303" '北海道	空知郡奈井江町
        sAryV(63) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "向ケ丘"
        sAryV(64) = "079-0304" '北海道	空知郡奈井江町
        sAryV(65) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "宮村"
        sAryV(66) = "079-0305" '北海道	空知郡奈井江町
        sAryV(67) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "茶志内"
        sAryV(68) = "079-0306" '北海道	空知郡奈井江町
        sAryV(69) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "東町"
        sAryV(70) = "079-0311" '北海道	空知郡奈井江町
        sAryV(71) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "大和"
        sAryV(72) = "079-0312" '北海道	空知郡奈井江町
        sAryV(73) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "北町"
        sAryV(74) = "079-0313" '北海道	空知郡奈井江町
        sAryV(75) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "本町"
        sAryV(76) = "079-0314" '北海道	空知郡奈井江町
        sAryV(77) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "南町"
        sAryV(78) = "079-0315" '北海道	空知郡奈井江町
        sAryV(79) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "高島"
        sAryV(80) = "079-0316" '北海道	空知郡奈井江町
        sAryV(81) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "キナウスナイ"
        sAryV(82) = "079-0317" '北海道	空知郡奈井江町
        sAryV(83) = "北海道" & vbTab & "空知郡奈井江町" & vbTab & "瑞穂"
        sAryV(84) = "079-0461" '北海道	滝川市
        sAryV(85) = "北海道" & vbTab & "滝川市" & vbTab & "江部乙町"
        sAryV(86) = "079-0462" '北海道	滝川市
        sAryV(87) = "北海道" & vbTab & "滝川市" & vbTab & "江部乙町西"
        sAryV(88) = "079-0463" '北海道	滝川市
        sAryV(89) = "北海道" & vbTab & "滝川市" & vbTab & "江部乙町東"
        sAryV(90) = "079-0500" '北海道	雨竜郡妹背牛町
        sAryV(91) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & ""
        sAryV(92) = "079-0501" '北海道	雨竜郡妹背牛町
        ' Town names write their numbers with full-width digits, for example "１区" and "１０区". Text
        ' using half-width digits will not equal these strings, so new entries should follow the
        ' same width.
        sAryV(93) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "１区"
        sAryV(94) = "079-0502" '北海道	雨竜郡妹背牛町
        sAryV(95) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "２区"
        sAryV(96) = "079-0503" '北海道	雨竜郡妹背牛町
        sAryV(97) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "３区"
        sAryV(98) = "079-0504" '北海道	雨竜郡妹背牛町
        sAryV(99) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "４区"
        sAryV(100) = "079-0505" '北海道	雨竜郡妹背牛町
        sAryV(101) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "５区"
        sAryV(102) = "079-0506" '北海道	雨竜郡妹背牛町
        sAryV(103) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "６区"
        sAryV(104) = "079-0507" '北海道	雨竜郡妹背牛町
        sAryV(105) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "７区"
        sAryV(106) = "079-0508" '北海道	雨竜郡妹背牛町
        sAryV(107) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "８区"
        sAryV(108) = "079-0509" '北海道	雨竜郡妹背牛町
        sAryV(109) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "９区"
        sAryV(110) = "079-0510" '北海道	雨竜郡妹背牛町
        sAryV(111) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "１０区"
        sAryV(112) = "079-0511" '北海道	雨竜郡妹背牛町
        sAryV(113) = "北海道" & vbTab & "雨竜郡妹背牛町" & vbTab & "１１区"
        sAryV(114) = "079-1100" '北海道	赤平市
        sAryV(115) = "北海道" & vbTab & "赤平市" & vbTab & ""
        sAryV(116) = "079-1101" '北海道	赤平市
        sAryV(117) = "北海道" & vbTab & "赤平市" & vbTab & "共和町"
        sAryV(118) = "079-1102" '北海道	赤平市
        sAryV(119) = "北海道" & vbTab & "赤平市" & vbTab & "幌岡町"
        sAryV(120) = "079-1111" '北海道	赤平市
        sAryV(121) = "北海道" & vbTab & "赤平市" & vbTab & "若木町北"
        sAryV(122) = "079-1112" '北海道	赤平市
        sAryV(123) = "北海道" & vbTab & "赤平市" & vbTab & "若木町西"
        sAryV(124) = "079-1113" '北海道	赤平市
        sAryV(125) = "北海道" & vbTab & "赤平市" & vbTab & "若木町東"
        sAryV(126) = "079-1114" '北海道	赤平市
        sAryV(127) = "北海道" & vbTab & "赤平市" & vbTab & "若木町南"
        sAryV(128) = "079-1121" '北海道	赤平市
        sAryV(129) = "北海道" & vbTab & "赤平市" & vbTab & "北文京町"
        sAryV(130) = "079-1122" '北海道	赤平市
        sAryV(131) = "北海道" & vbTab & "赤平市" & vbTab & "西文京町"
        sAryV(132) = "079-1123" '北海道	赤平市
        sAryV(133) = "北海道" & vbTab & "赤平市" & vbTab & "東文京町"
        sAryV(134) = "079-1124" '北海道	赤平市
        sAryV(135) = "北海道" & vbTab & "赤平市" & vbTab & "豊丘町"
        sAryV(136) = "079-1131" '北海道	赤平市
        sAryV(137) = "北海道" & vbTab & "赤平市" & vbTab & "西豊里町"
        sAryV(138) = "079-1132" '北海道	赤平市
        sAryV(139) = "北海道" & vbTab & "赤平市" & vbTab & "東豊里町"
        sAryV(140) = "079-1133" '北海道	赤平市
        sAryV(141) = "北海道" & vbTab & "赤平市" & vbTab & "豊里"
        sAryV(142) = "079-1134" '北海道	赤平市
        sAryV(143) = "北海道" & vbTab & "赤平市" & vbTab & "泉町"
        sAryV(144) = "079-1135" '北海道	赤平市
        sAryV(145) = "北海道" & vbTab & "赤平市" & vbTab & "錦町"
        sAryV(146) = "079-1136" '北海道	赤平市
        sAryV(147) = "北海道" & vbTab & "赤平市" & vbTab & "本町"
        sAryV(148) = "079-1141" '北海道	赤平市
        sAryV(149) = "北海道" & vbTab & "赤平市" & vbTab & "大町"
        sAryV(150) = "079-1142" '北海道	赤平市
        sAryV(151) = "北海道" & vbTab & "赤平市" & vbTab & "東大町"
        sAryV(152) = "079-1143" '北海道	赤平市
        sAryV(153) = "北海道" & vbTab & "赤平市" & vbTab & "赤平"
        sAryV(154) = "079-1144" '北海道	赤平市
        ' 079-1181 is the only 砂川市 entry and falls between two 赤平市 blocks. This is another case
        ' where the city differs from the codes on either side of it.
        sAryV(155) = "北海道" & vbTab & "赤平市" & vbTab & "美園町"
        sAryV(156) = "079-1151" '北海道	赤平市
        ' Several 茂尻 towns share a code: 079-1261, 079-1262, 079-1264 and 079-1266 each map to two
        ' town names. The shared entries are kept next to each other.
        sAryV(157) = "北海道" & vbTab & "赤平市" & vbTab & "宮下町"
        sAryV(158) = "079-1152" '北海道	赤平市
        sAryV(159) = "北海道" & vbTab & "赤平市" & vbTab & "桜木町"
        sAryV(160) = "079-1153" '北海道	赤平市
        sAryV(161) = "北海道" & vbTab & "赤平市" & vbTab & "豊栄町"
        sAryV(162) = "079-1154" '北海道	赤平市
        sAryV(163) = "北海道" & vbTab & "赤平市" & vbTab & "幸町"
        sAryV(164) = "079-1155" '北海道	赤平市
        sAryV(165) = "北海道" & vbTab & "赤平市" & vbTab & "昭和町"
        sAryV(166) = "079-1156" '北海道	赤平市
        sAryV(167) = "北海道" & vbTab & "赤平市" & vbTab & "住吉町"
        sAryV(168) = "079-1181" '北海道	砂川市
        sAryV(169) = "北海道" & vbTab & "砂川市" & vbTab & "富平"
        sAryV(170) = "079-1261" '北海道	赤平市
        sAryV(171) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻中央町南"
        sAryV(172) = "079-1261" '北海道	赤平市
        sAryV(173) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻中央町北"
        sAryV(174) = "079-1262" '北海道	赤平市
        sAryV(175) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻春日町"
        sAryV(176) = "079-1262" '北海道	赤平市
        sAryV(177) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻新春日町"
        sAryV(178) = "079-1263" '北海道	赤平市
        sAryV(179) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻本町"
        sAryV(180) = "079-1264" '北海道	赤平市
        sAryV(181) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻旭町"
        sAryV(182) = "079-1264" '北海道	赤平市
        sAryV(183) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻宮下町"
        sAryV(184) = "079-1265" '北海道	赤平市
        sAryV(185) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻新町"
        sAryV(186) = "079-1266" '北海道	赤平市
        sAryV(187) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻"
        sAryV(188) = "079-1266" '北海道	赤平市
        sAryV(189) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻栄町"
        sAryV(190) = "079-1267" '北海道	赤平市
        sAryV(191) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻元町南"
        sAryV(192) = "079-1268" '北海道	赤平市
        sAryV(193) = "北海道" & vbTab & "赤平市" & vbTab & "茂尻元町北"
        sAryV(194) = "079-1271" '北海道	赤平市
        sAryV(195) = "北海道" & vbTab & "赤平市" & vbTab & "百戸町北"
        sAryV(196) = "079-1272" '北海道	赤平市
        sAryV(197) = "北海道" & vbTab & "赤平市" & vbTab & "百戸町東"
        sAryV(198) = "079-1273" '北海道	赤平市
        sAryV(199) = "北海道" & vbTab & "赤平市" & vbTab & "百戸町西"
        sAryV(200) = "079-1274" '北海道	赤平市
        sAryV(201) = "北海道" & vbTab & "赤平市" & vbTab & "エルム町"
        sAryV(202) = "079-1281" '北海道	赤平市
        sAryV(203) = "北海道" & vbTab & "赤平市" & vbTab & "平岸新光町"
        sAryV(204) = "079-1282" '北海道	赤平市
        sAryV(205) = "北海道" & vbTab & "赤平市" & vbTab & "平岸仲町"
        sAryV(206) = "079-1283" '北海道	赤平市
        sAryV(207) = "北海道" & vbTab & "赤平市" & vbTab & "平岸東町"
        sAryV(208) = "079-1284" '北海道	赤平市
        sAryV(209) = "北海道" & vbTab & "赤平市" & vbTab & "平岸南町"
        sAryV(210) = "079-1285" '北海道	赤平市
        sAryV(211) = "北海道" & vbTab & "赤平市" & vbTab & "平岸曙町"
        sAryV(212) = "079-1286" '北海道	赤平市
        sAryV(213) = "北海道" & vbTab & "赤平市" & vbTab & "平岸西町"
        sAryV(214) = "079-1287" '北海道	赤平市
        sAryV(215) = "北海道" & vbTab & "赤平市" & vbTab & "平岸桂町"
        sAryV(216) = "079-1371" '北海道	芦別市
        ' One code can cover a run of numbered 線 areas. 079-1571 maps to 山部西１２線 through 山部西１９線,
        ' which is 8 pairs in slots 230–245. 079-1572 covers ２０–２４ and 079-1573 covers ２５–２８. On
        ' the east side, 079-1581 covers 山部東１２–１９ and 079-1582 covers ２０–２７.
        sAryV(217) = "北海道" & vbTab & "芦別市" & vbTab & "上芦別町"
        sAryV(218) = "079-1372" '北海道	芦別市
        sAryV(219) = "北海道" & vbTab & "芦別市" & vbTab & "野花南町"
        sAryV(220) = "079-1562" '北海道	富良野市
        sAryV(221) = "北海道" & vbTab & "富良野市" & vbTab & "山部北町"
        sAryV(222) = "079-1563" '北海道	富良野市
        sAryV(223) = "北海道" & vbTab & "富良野市" & vbTab & "山部東町"
        sAryV(224) = "079-1564" '北海道	富良野市
        sAryV(225) = "北海道" & vbTab & "富良野市" & vbTab & "山部中町"
        sAryV(226) = "079-1565" '北海道	富良野市
        sAryV(227) = "北海道" & vbTab & "富良野市" & vbTab & "山部南町"
        sAryV(228) = "079-1566" '北海道	富良野市
        sAryV(229) = "北海道" & vbTab & "富良野市" & vbTab & "山部西町"
        sAryV(230) = "079-1571" '北海道	富良野市
        sAryV(231) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１２線"
        sAryV(232) = "079-1571" '北海道	富良野市
        sAryV(233) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１３線"
        sAryV(234) = "079-1571" '北海道	富良野市
        sAryV(235) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１４線"
        sAryV(236) = "079-1571" '北海道	富良野市
        sAryV(237) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１５線"
        sAryV(238) = "079-1571" '北海道	富良野市
        sAryV(239) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１６線"
        sAryV(240) = "079-1571" '北海道	富良野市
        sAryV(241) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１７線"
        sAryV(242) = "079-1571" '北海道	富良野市
        sAryV(243) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１８線"
        sAryV(244) = "079-1571" '北海道	富良野市
        sAryV(245) = "北海道" & vbTab & "富良野市" & vbTab & "山部西１９線"
        sAryV(246) = "079-1572" '北海道	富良野市
        sAryV(247) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２０線"
        sAryV(248) = "079-1572" '北海道	富良野市
        sAryV(249) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２１線"
        sAryV(250) = "079-1572" '北海道	富良野市
        sAryV(251) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２２線"
        sAryV(252) = "079-1572" '北海道	富良野市
        sAryV(253) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２３線"
        sAryV(254) = "079-1572" '北海道	富良野市
        sAryV(255) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２４線"
        sAryV(256) = "079-1573" '北海道	富良野市
        sAryV(257) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２５線"
        sAryV(258) = "079-1573" '北海道	富良野市
        sAryV(259) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２６線"
        sAryV(260) = "079-1573" '北海道	富良野市
        sAryV(261) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２７線"
        sAryV(262) = "079-1573" '北海道	富良野市
        sAryV(263) = "北海道" & vbTab & "富良野市" & vbTab & "山部西２８線"
        sAryV(264) = "079-1581" '北海道	富良野市
        sAryV(265) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１２線"
        sAryV(266) = "079-1581" '北海道	富良野市
        sAryV(267) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１３線"
        sAryV(268) = "079-1581" '北海道	富良野市
        sAryV(269) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１４線"
        sAryV(270) = "079-1581" '北海道	富良野市
        sAryV(271) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１５線"
        sAryV(272) = "079-1581" '北海道	富良野市
        sAryV(273) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１６線"
        sAryV(274) = "079-1581" '北海道	富良野市
        sAryV(275) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１７線"
        sAryV(276) = "079-1581" '北海道	富良野市
        sAryV(277) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１８線"
        sAryV(278) = "079-1581" '北海道	富良野市
        sAryV(279) = "北海道" & vbTab & "富良野市" & vbTab & "山部東１９線"
        sAryV(280) = "079-1582" '北海道	富良野市
        sAryV(281) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２０線"
        sAryV(282) = "079-1582" '北海道	富良野市
        sAryV(283) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２１線"
        sAryV(284) = "079-1582" '北海道	富良野市
        sAryV(285) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２２線"
        sAryV(286) = "079-1582" '北海道	富良野市
        ' 079-2133 belongs to 富良野市, although the codes just before it are 空知郡南富良野町. The two names
        ' differ only by the 南 prefix and the 空知郡 district, so check the full city string when
        ' matching.
        sAryV(287) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２３線"
        sAryV(288) = "079-1582" '北海道	富良野市
        sAryV(289) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２４線"
        sAryV(290) = "079-1582" '北海道	富良野市
        sAryV(291) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２５線"
        sAryV(292) = "079-1582" '北海道	富良野市
        sAryV(293) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２６線"
        sAryV(294) = "079-1582" '北海道	富良野市
        sAryV(295) = "北海道" & vbTab & "富良野市" & vbTab & "山部東２７線"
        sAryV(296) = "079-2131" '北海道	空知郡南富良野町
        sAryV(297) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "金山"
        sAryV(298) = "079-2132" '北海道	空知郡南富良野町
        sAryV(299) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "下金山"
        sAryV(300) = "079-2133" '北海道	富良野市
        sAryV(301) = "北海道" & vbTab & "富良野市" & vbTab & "東山"
        sAryV(302) = "079-2200" '北海道	勇払郡占冠村
        sAryV(303) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & ""
        sAryV(304) = "079-2201" '北海道	勇払郡占冠村
        sAryV(305) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & "中央"
        sAryV(306) = "079-2202" '北海道	勇払郡占冠村
        ' 079-2401, 079-2403 and 079-2404 each map to several 幾寅 towns, with 4, 5 and 3 entries
        ' respectively. All entries for one code are stored in consecutive pairs.
        sAryV(307) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & "占冠"
        sAryV(308) = "079-2203" '北海道	勇払郡占冠村
        sAryV(309) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & "下トマム"
        sAryV(310) = "079-2204" '北海道	勇払郡占冠村
        sAryV(311) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & "中トマム"
        sAryV(312) = "079-2205" '北海道	勇払郡占冠村
        sAryV(313) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & "上トマム"
        sAryV(314) = "079-2206" '北海道	勇払郡占冠村
        sAryV(315) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & "双珠別"
        sAryV(316) = "079-2207" '北海道	勇払郡占冠村
        sAryV(317) = "北海道" & vbTab & "勇払郡占冠村" & vbTab & "ニニウ"
        sAryV(318) = "079-2400" '北海道	空知郡南富良野町
        sAryV(319) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & ""
        sAryV(320) = "079-2401" '北海道	空知郡南富良野町
        sAryV(321) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅栄町"
        sAryV(322) = "079-2401" '北海道	空知郡南富良野町
        sAryV(323) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅住吉町"
        sAryV(324) = "079-2401" '北海道	空知郡南富良野町
        sAryV(325) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅内藤"
        sAryV(326) = "079-2401" '北海道	空知郡南富良野町
        sAryV(327) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅仲町"
        sAryV(328) = "079-2402" '北海道	空知郡南富良野町
        sAryV(329) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅西町"
        sAryV(330) = "079-2403" '北海道	空知郡南富良野町
        sAryV(331) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅浅野"
        sAryV(332) = "079-2403" '北海道	空知郡南富良野町
        sAryV(333) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅岐阜"
        sAryV(334) = "079-2403" '北海道	空知郡南富良野町
        sAryV(335) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅久住"
        sAryV(336) = "079-2403" '北海道	空知郡南富良野町
        sAryV(337) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅松井"
        sAryV(338) = "079-2403" '北海道	空知郡南富良野町
        sAryV(339) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅山畔"
        sAryV(340) = "079-2404" '北海道	空知郡南富良野町
        ' The codes jump from 079-2552 to 079-8401 and from there run to 079-8454 for 旭川市.
        ' Throughout the table the codes stay in ascending order, and a new pair should be placed
        ' at the matching point in that order.
        sAryV(341) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅朝日町"
        sAryV(342) = "079-2404" '北海道	空知郡南富良野町
        sAryV(343) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅千木町"
        sAryV(344) = "079-2404" '北海道	空知郡南富良野町
        sAryV(345) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "幾寅東町"
        sAryV(346) = "079-2411" '北海道	空知郡南富良野町
        sAryV(347) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "東鹿越"
        sAryV(348) = "079-2412" '北海道	空知郡南富良野町
        sAryV(349) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "東幾寅"
        sAryV(350) = "079-2551" '北海道	空知郡南富良野町
        sAryV(351) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "落合"
        sAryV(352) = "079-2552" '北海道	空知郡南富良野町
        sAryV(353) = "北海道" & vbTab & "空知郡南富良野町" & vbTab & "北落合"
        sAryV(354) = "079-8401" '北海道	旭川市
        sAryV(355) = "北海道" & vbTab & "旭川市" & vbTab & "秋月１条"
        sAryV(356) = "079-8402" '北海道	旭川市
        sAryV(357) = "北海道" & vbTab & "旭川市" & vbTab & "秋月２条"
        sAryV(358) = "079-8403" '北海道	旭川市
        sAryV(359) = "北海道" & vbTab & "旭川市" & vbTab & "秋月３条"
        sAryV(360) = "079-8411" '北海道	旭川市
        sAryV(361) = "北海道" & vbTab & "旭川市" & vbTab & "永山１条"
        sAryV(362) = "079-8412" '北海道	旭川市
        sAryV(363) = "北海道" & vbTab & "旭川市" & vbTab & "永山２条"
        sAryV(364) = "079-8413" '北海道	旭川市
        sAryV(365) = "北海道" & vbTab & "旭川市" & vbTab & "永山３条"
        sAryV(366) = "079-8414" '北海道	旭川市
        sAryV(367) = "北海道" & vbTab & "旭川市" & vbTab & "永山４条"
        sAryV(368) = "079-8415" '北海道	旭川市
        sAryV(369) = "北海道" & vbTab & "旭川市" & vbTab & "永山５条"
        sAryV(370) = "079-8416" '北海道	旭川市
        sAryV(371) = "北海道" & vbTab & "旭川市" & vbTab & "永山６条"
        sAryV(372) = "079-8417" '北海道	旭川市
        sAryV(373) = "北海道" & vbTab & "旭川市" & vbTab & "永山７条"
        sAryV(374) = "079-8418" '北海道	旭川市
        sAryV(375) = "北海道" & vbTab & "旭川市" & vbTab & "永山８条"
        sAryV(376) = "079-8419" '北海道	旭川市
        sAryV(377) = "北海道" & vbTab & "旭川市" & vbTab & "永山９条"
        sAryV(378) = "079-8420" '北海道	旭川市
        sAryV(379) = "北海道" & vbTab & "旭川市" & vbTab & "永山１０条"
        sAryV(380) = "079-8421" '北海道	旭川市
        sAryV(381) = "北海道" & vbTab & "旭川市" & vbTab & "永山１１条"
        sAryV(382) = "079-8422" '北海道	旭川市
        sAryV(383) = "北海道" & vbTab & "旭川市" & vbTab & "永山１２条"
        sAryV(384) = "079-8423" '北海道	旭川市
        sAryV(385) = "北海道" & vbTab & "旭川市" & vbTab & "永山１３条"
        sAryV(386) = "079-8424" '北海道	旭川市
        sAryV(387) = "北海道" & vbTab & "旭川市" & vbTab & "永山１４条"
        sAryV(388) = "079-8431" '北海道	旭川市
        sAryV(389) = "北海道" & vbTab & "旭川市" & vbTab & "永山町"
        sAryV(390) = "079-8441" '北海道	旭川市
        ' This is the final pair. Its address string sits at index 405, the array's upper bound,
        ' so every declared slot is filled.
        sAryV(391) = "北海道" & vbTab & "旭川市" & vbTab & "流通団地１条"
        sAryV(392) = "079-8442" '北海道	旭川市
        sAryV(393) = "北海道" & vbTab & "旭川市" & vbTab & "流通団地２条"
        sAryV(394) = "079-8443" '北海道	旭川市
        sAryV(395) = "北海道" & vbTab & "旭川市" & vbTab & "流通団地３条"
        sAryV(396) = "079-8444" '北海道	旭川市
        sAryV(397) = "北海道" & vbTab & "旭川市" & vbTab & "流通団地４条"
        sAryV(398) = "079-8451" '北海道	旭川市
        sAryV(399) = "北海道" & vbTab & "旭川市" & vbTab & "永山北１条"
        sAryV(400) = "079-8452" '北海道	旭川市
        sAryV(401) = "北海道" & vbTab & "旭川市" & vbTab & "永山北２条"
        sAryV(402) = "079-8453" '北海道	旭川市
        sAryV(403) = "北海道" & vbTab & "旭川市" & vbTab & "永山北３条"
        sAryV(404) = "079-8454" '北海道	旭川市
        sAryV(405) = "北海道" & vbTab & "旭川市" & vbTab & "永山北４条"
        ' The whole table is rebuilt on every call, and the only state passed on is the code and
        ' this array. Whatever yubinSub returns, including its result when no key matches, is what
        ' this function returns.
        Return (Me.yubinSub(sCode, sAryV))
    End Function


End Class
