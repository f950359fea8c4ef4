' Four private methods each build a fixed table of postal codes and addresses, one table per
' three-digit code prefix from 090 to 093. Each passes the caller's code and its table to yubinSub
' and returns that result unchanged. A table is a flat String array of pairs: an even index holds
' a code written as three digits, a hyphen and four digits, and the next odd index holds
' prefecture, municipality and town area joined by two tab characters. The arrays are locals
' rebuilt on every call, so the methods share no state and can run in any order.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Builds 94 code/address pairs, every one in 北見市 with a code starting "090-", and hands them
    ''' to yubinSub with iCode. The codes fall into two ascending runs, 090-0000 to 090-0070 and
    ''' 090-0801 to 090-0838, with gaps inside each run.
    ''' </summary>
    Private Function yubinListProc090(iCode As String) As String
        'Proc090=============================================================================================================================================================

        Dim listData(187) As String

        ' An entry with no town area still ends with the second vbTab, so its text splits on tabs
        ' into three fields with the last one empty. In these tables that happens only on codes
        ' ending in 00.
        listData(0) = "090-0000" : listData(1) = "北海道" & vbTab & "北見市" & vbTab '北見市
        listData(2) = "090-0001" : listData(3) = "北海道" & vbTab & "北見市" & vbTab & "小泉" '北見市小泉
        listData(4) = "090-0002" : listData(5) = "北海道" & vbTab & "北見市" & vbTab & "昭和" '北見市昭和
        listData(6) = "090-0003" : listData(7) = "北海道" & vbTab & "北見市" & vbTab & "仁頃町" '北見市仁頃町
        listData(8) = "090-0004" : listData(9) = "北海道" & vbTab & "北見市" & vbTab & "北陽" '北見市北陽
        listData(10) = "090-0005" : listData(11) = "北海道" & vbTab & "北見市" & vbTab & "大和" '北見市大和
        listData(12) = "090-0006" : listData(13) = "北海道" & vbTab & "北見市" & vbTab & "上仁頃" '北見市上仁頃
        listData(14) = "090-0007" : listData(15) = "北海道" & vbTab & "北見市" & vbTab & "美里" '北見市美里
        listData(16) = "090-0008" : listData(17) = "北海道" & vbTab & "北見市" & vbTab & "大正" '北見市大正
        ' The codes skip 090-0009 and 090-0010, so a pair's position can't be worked out from its
        ' code. If the nine codes from 0000 to 0008 were followed by 0009 and 0010, 090-0011 would
        ' sit at index 22. With those codes absent it sits at index 18, right after the nine pairs
        ' held in indices 0 to 17.
        listData(18) = "090-0011" : listData(19) = "北海道" & vbTab & "北見市" & vbTab & "曙町" '北見市曙町
        listData(20) = "090-0012" : listData(21) = "北海道" & vbTab & "北見市" & vbTab & "並木町" '北見市並木町
        listData(22) = "090-0013" : listData(23) = "北海道" & vbTab & "北見市" & vbTab & "柏陽町" '北見市柏陽町
        listData(24) = "090-0014" : listData(25) = "北海道" & vbTab & "北見市" & vbTab & "文京町" '北見市文京町
        listData(26) = "090-0015" : listData(27) = "北海道" & vbTab & "北見市" & vbTab & "公園町" '北見市公園町
        listData(28) = "090-0016" : listData(29) = "北海道" & vbTab & "北見市" & vbTab & "大町" '北見市大町
        listData(30) = "090-0017" : listData(31) = "北海道" & vbTab & "北見市" & vbTab & "高砂町" '北見市高砂町
        listData(32) = "090-0018" : listData(33) = "北海道" & vbTab & "北見市" & vbTab & "青葉町" '北見市青葉町
        listData(34) = "090-0019" : listData(35) = "北海道" & vbTab & "北見市" & vbTab & "三楽町" '北見市三楽町
        ' From here the northern streets follow the code: 大通東 is 0020 and 北n条東 is 0020+n. For
        ' example, 北五条東 is 090-0025. This holds only up to 北十一条東 at 0031, and the codes are still
        ' stored one by one rather than computed.
        listData(36) = "090-0020" : listData(37) = "北海道" & vbTab & "北見市" & vbTab & "大通東" '北見市大通東
        listData(38) = "090-0021" : listData(39) = "北海道" & vbTab & "北見市" & vbTab & "北一条東" '北見市北一条東
        listData(40) = "090-0022" : listData(41) = "北海道" & vbTab & "北見市" & vbTab & "北二条東" '北見市北二条東
        listData(42) = "090-0023" : listData(43) = "北海道" & vbTab & "北見市" & vbTab & "北三条東" '北見市北三条東
        listData(44) = "090-0024" : listData(45) = "北海道" & vbTab & "北見市" & vbTab & "北四条東" '北見市北四条東
        listData(46) = "090-0025" : listData(47) = "北海道" & vbTab & "北見市" & vbTab & "北五条東" '北見市北五条東
        listData(48) = "090-0026" : listData(49) = "北海道" & vbTab & "北見市" & vbTab & "北六条東" '北見市北六条東
        listData(50) = "090-0027" : listData(51) = "北海道" & vbTab & "北見市" & vbTab & "北七条東" '北見市北七条東
        listData(52) = "090-0028" : listData(53) = "北海道" & vbTab & "北見市" & vbTab & "北八条東" '北見市北八条東
        listData(54) = "090-0029" : listData(55) = "北海道" & vbTab & "北見市" & vbTab & "北九条東" '北見市北九条東
        listData(56) = "090-0030" : listData(57) = "北海道" & vbTab & "北見市" & vbTab & "北十条東" '北見市北十条東
        listData(58) = "090-0031" : listData(59) = "北海道" & vbTab & "北見市" & vbTab & "北十一条東" '北見市北十一条東
        listData(60) = "090-0032" : listData(61) = "北海道" & vbTab & "北見市" & vbTab & "三住町" '北見市三住町
        listData(62) = "090-0033" : listData(63) = "北海道" & vbTab & "北見市" & vbTab & "番場町" '北見市番場町
        listData(64) = "090-0034" : listData(65) = "北海道" & vbTab & "北見市" & vbTab & "中央町" '北見市中央町
        listData(66) = "090-0035" : listData(67) = "北海道" & vbTab & "北見市" & vbTab & "北斗町" '北見市北斗町
        listData(68) = "090-0036" : listData(69) = "北海道" & vbTab & "北見市" & vbTab & "幸町" '北見市幸町
        listData(70) = "090-0037" : listData(71) = "北海道" & vbTab & "北見市" & vbTab & "山下町" '北見市山下町
        ' The codes jump from 0037 to 0040. The western streets repeat the eastern pattern with a
        ' base of 0040: 大通西 is 0040 and 北n条西 is 0040+n, up to 北八条西 at 0048.
        listData(72) = "090-0040" : listData(73) = "北海道" & vbTab & "北見市" & vbTab & "大通西" '北見市大通西
        listData(74) = "090-0041" : listData(75) = "北海道" & vbTab & "北見市" & vbTab & "北一条西" '北見市北一条西
        listData(76) = "090-0042" : listData(77) = "北海道" & vbTab & "北見市" & vbTab & "北二条西" '北見市北二条西
        listData(78) = "090-0043" : listData(79) = "北海道" & vbTab & "北見市" & vbTab & "北三条西" '北見市北三条西
        listData(80) = "090-0044" : listData(81) = "北海道" & vbTab & "北見市" & vbTab & "北四条西" '北見市北四条西
        listData(82) = "090-0045" : listData(83) = "北海道" & vbTab & "北見市" & vbTab & "北五条西" '北見市北五条西
        listData(84) = "090-0046" : listData(85) = "北海道" & vbTab & "北見市" & vbTab & "北六条西" '北見市北六条西
        listData(86) = "090-0047" : listData(87) = "北海道" & vbTab & "北見市" & vbTab & "北七条西" '北見市北七条西
        listData(88) = "090-0048" : listData(89) = "北海道" & vbTab & "北見市" & vbTab & "北八条西" '北見市北八条西
        listData(90) = "090-0051" : listData(91) = "北海道" & vbTab & "北見市" & vbTab & "高栄東町" '北見市高栄東町
        listData(92) = "090-0052" : listData(93) = "北海道" & vbTab & "北見市" & vbTab & "北進町" '北見市北進町
        listData(94) = "090-0053" : listData(95) = "北海道" & vbTab & "北見市" & vbTab & "桂町" '北見市桂町
        listData(96) = "090-0054" : listData(97) = "北海道" & vbTab & "北見市" & vbTab & "双葉町" '北見市双葉町
        listData(98) = "090-0055" : listData(99) = "北海道" & vbTab & "北見市" & vbTab & "緑町" '北見市緑町
        listData(100) = "090-0056" : listData(101) = "北海道" & vbTab & "北見市" & vbTab & "卸町" '北見市卸町
        listData(102) = "090-0057" : listData(103) = "北海道" & vbTab & "北見市" & vbTab & "若葉" '北見市若葉
        listData(104) = "090-0058" : listData(105) = "北海道" & vbTab & "北見市" & vbTab & "高栄西町" '北見市高栄西町
        listData(106) = "090-0061" : listData(107) = "北海道" & vbTab & "北見市" & vbTab & "東陵町" '北見市東陵町
        listData(108) = "090-0063" : listData(109) = "北海道" & vbTab & "北見市" & vbTab & "清見町" '北見市清見町
        listData(110) = "090-0064" : listData(111) = "北海道" & vbTab & "北見市" & vbTab & "美芳町" '北見市美芳町
        listData(112) = "090-0065" : listData(113) = "北海道" & vbTab & "北見市" & vbTab & "寿町" '北見市寿町
        listData(114) = "090-0066" : listData(115) = "北海道" & vbTab & "北見市" & vbTab & "花月町" '北見市花月町
        listData(116) = "090-0067" : listData(117) = "北海道" & vbTab & "北見市" & vbTab & "緑ケ丘" '北見市緑ケ丘
        listData(118) = "090-0068" : listData(119) = "北海道" & vbTab & "北見市" & vbTab & "美山町南" '北見市美山町南
        listData(120) = "090-0069" : listData(121) = "北海道" & vbTab & "北見市" & vbTab & "美山町東" '北見市美山町東
        listData(122) = "090-0070" : listData(123) = "北海道" & vbTab & "北見市" & vbTab & "美山町西" '北見市美山町西
        ' The second run starts here, after the last code of the first run, 090-0070. The first
        ' run holds 62 pairs (indices 0 to 123), so 090-0801 lands at index 124.
        listData(124) = "090-0801" : listData(125) = "北海道" & vbTab & "北見市" & vbTab & "春光町" '北見市春光町
        listData(126) = "090-0802" : listData(127) = "北海道" & vbTab & "北見市" & vbTab & "田端町" '北見市田端町
        listData(128) = "090-0803" : listData(129) = "北海道" & vbTab & "北見市" & vbTab & "朝日町" '北見市朝日町
        listData(130) = "090-0804" : listData(131) = "北海道" & vbTab & "北見市" & vbTab & "桜町" '北見市桜町
        listData(132) = "090-0805" : listData(133) = "北海道" & vbTab & "北見市" & vbTab & "清月町" '北見市清月町
        listData(134) = "090-0806" : listData(135) = "北海道" & vbTab & "北見市" & vbTab & "南町" '北見市南町
        listData(136) = "090-0807" : listData(137) = "北海道" & vbTab & "北見市" & vbTab & "川東" '北見市川東
        listData(138) = "090-0808" : listData(139) = "北海道" & vbTab & "北見市" & vbTab & "若松" '北見市若松
        ' Town names may mix hiragana, katakana and kanji, as in ひかり野 here and とん田 below. The
        ' strings are stored exactly as written, so edits must keep the same characters.
        listData(140) = "090-0810" : listData(141) = "北海道" & vbTab & "北見市" & vbTab & "ひかり野" '北見市ひかり野
        listData(142) = "090-0811" : listData(143) = "北海道" & vbTab & "北見市" & vbTab & "泉町" '北見市泉町
        listData(144) = "090-0812" : listData(145) = "北海道" & vbTab & "北見市" & vbTab & "南仲町" '北見市南仲町
        listData(146) = "090-0813" : listData(147) = "北海道" & vbTab & "北見市" & vbTab & "中ノ島町" '北見市中ノ島町
        listData(148) = "090-0814" : listData(149) = "北海道" & vbTab & "北見市" & vbTab & "光葉町" '北見市光葉町
        listData(150) = "090-0815" : listData(151) = "北海道" & vbTab & "北見市" & vbTab & "新生町" '北見市新生町
        listData(152) = "090-0816" : listData(153) = "北海道" & vbTab & "北見市" & vbTab & "花園町" '北見市花園町
        listData(154) = "090-0817" : listData(155) = "北海道" & vbTab & "北見市" & vbTab & "常盤町" '北見市常盤町
        listData(156) = "090-0818" : listData(157) = "北海道" & vbTab & "北見市" & vbTab & "本町" '北見市本町
        listData(158) = "090-0821" : listData(159) = "北海道" & vbTab & "北見市" & vbTab & "川沿町" '北見市川沿町
        listData(160) = "090-0822" : listData(161) = "北海道" & vbTab & "北見市" & vbTab & "北央町" '北見市北央町
        listData(162) = "090-0823" : listData(163) = "北海道" & vbTab & "北見市" & vbTab & "広明町" '北見市広明町
        listData(164) = "090-0824" : listData(165) = "北海道" & vbTab & "北見市" & vbTab & "北光" '北見市北光
        listData(166) = "090-0825" : listData(167) = "北海道" & vbTab & "北見市" & vbTab & "無加川町" '北見市無加川町
        listData(168) = "090-0826" : listData(169) = "北海道" & vbTab & "北見市" & vbTab & "末広町" '北見市末広町
        listData(170) = "090-0827" : listData(171) = "北海道" & vbTab & "北見市" & vbTab & "錦町" '北見市錦町
        listData(172) = "090-0831" : listData(173) = "北海道" & vbTab & "北見市" & vbTab & "西富町" '北見市西富町
        listData(174) = "090-0832" : listData(175) = "北海道" & vbTab & "北見市" & vbTab & "栄町" '北見市栄町
        listData(176) = "090-0833" : listData(177) = "北海道" & vbTab & "北見市" & vbTab & "とん田東町" '北見市とん田東町
        listData(178) = "090-0834" : listData(179) = "北海道" & vbTab & "北見市" & vbTab & "とん田西町" '北見市とん田西町
        listData(180) = "090-0835" : listData(181) = "北海道" & vbTab & "北見市" & vbTab & "光西町" '北見市光西町
        listData(182) = "090-0836" : listData(183) = "北海道" & vbTab & "北見市" & vbTab & "東三輪" '北見市東三輪
        listData(184) = "090-0837" : listData(185) = "北海道" & vbTab & "北見市" & vbTab & "中央三輪" '北見市中央三輪
        ' The last pair takes indices 186 and 187, which matches the upper bound of 187 in the Dim
        ' above. Adding a pair means raising that bound by two. Writing past the bound throws
        ' IndexOutOfRangeException. A bound set too high leaves trailing elements as Nothing, and
        ' they are passed on to yubinSub with the rest.
        listData(186) = "090-0838" : listData(187) = "北海道" & vbTab & "北見市" & vbTab & "西三輪" '北見市西三輪

        ' iCode is passed through unchecked, so an empty, Nothing or malformed code reaches
        ' yubinSub as it is. Whatever yubinSub returns becomes this method's result.
        Return yubinSub(iCode, listData)

    End Function

    ''' <summary>
    ''' Builds 43 pairs, all with codes starting "091-". The table holds two municipalities: 北見市 for
    ''' codes 091-0001 to 091-0170, then 常呂郡佐呂間町 from 091-0471. It has no entry without a town area.
    ''' </summary>
    Private Function yubinListProc091(iCode As String) As String
        'Proc091=============================================================================================================================================================

        Dim listData(85) As String

        ' This table starts at 091-0001, so it has no 091-0000 pair, unlike the tables for 090,
        ' 092 and 093. A lookup of "091-0000" finds no pair here.
        listData(0) = "091-0001" : listData(1) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町元町" '北見市留辺蘂町元町
        listData(2) = "091-0002" : listData(3) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町東町" '北見市留辺蘂町東町
        listData(4) = "091-0003" : listData(5) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町仲町" '北見市留辺蘂町仲町
        listData(6) = "091-0004" : listData(7) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町上町" '北見市留辺蘂町上町
        listData(8) = "091-0007" : listData(9) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町富岡" '北見市留辺蘂町富岡
        listData(10) = "091-0008" : listData(11) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町宮下町" '北見市留辺蘂町宮下町
        listData(12) = "091-0011" : listData(13) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町泉" '北見市留辺蘂町泉
        listData(14) = "091-0016" : listData(15) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町丸山" '北見市留辺蘂町丸山
        listData(16) = "091-0017" : listData(17) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町瑞穂" '北見市留辺蘂町瑞穂
        listData(18) = "091-0018" : listData(19) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町花園" '北見市留辺蘂町花園
        listData(20) = "091-0021" : listData(21) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町金華" '北見市留辺蘂町金華
        listData(22) = "091-0022" : listData(23) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭東" '北見市留辺蘂町旭東
        listData(24) = "091-0023" : listData(25) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭中央" '北見市留辺蘂町旭中央
        listData(26) = "091-0024" : listData(27) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭南" '北見市留辺蘂町旭南
        listData(28) = "091-0025" : listData(29) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭北" '北見市留辺蘂町旭北
        listData(30) = "091-0026" : listData(31) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭公園" '北見市留辺蘂町旭公園
        listData(32) = "091-0027" : listData(33) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭西" '北見市留辺蘂町旭西
        ' 旭３区 and 旭１区 use full-width digits, and these must be kept as they are. The order follows
        ' the code, not the ward number: 旭３区 is 091-0028, before 旭１区 at 091-0029.
        listData(34) = "091-0028" : listData(35) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭３区" '北見市留辺蘂町旭３区
        listData(36) = "091-0029" : listData(37) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町旭１区" '北見市留辺蘂町旭１区
        listData(38) = "091-0031" : listData(39) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町大富" '北見市留辺蘂町大富
        listData(40) = "091-0032" : listData(41) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町豊金" '北見市留辺蘂町豊金
        listData(42) = "091-0033" : listData(43) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町栄町" '北見市留辺蘂町栄町
        ' The codes jump from 091-0033 to 091-0151, and later to 091-0471. Gaps of this size are
        ' normal in these tables.
        listData(44) = "091-0151" : listData(45) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町昭栄" '北見市留辺蘂町昭栄
        listData(46) = "091-0153" : listData(47) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町松山" '北見市留辺蘂町松山
        listData(48) = "091-0154" : listData(49) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町平里" '北見市留辺蘂町平里
        listData(50) = "091-0155" : listData(51) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町大和" '北見市留辺蘂町大和
        listData(52) = "091-0156" : listData(53) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町川北" '北見市留辺蘂町川北
        listData(54) = "091-0157" : listData(55) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町花丘" '北見市留辺蘂町花丘
        listData(56) = "091-0161" : listData(57) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町厚和" '北見市留辺蘂町厚和
        listData(58) = "091-0162" : listData(59) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町富士見" '北見市留辺蘂町富士見
        listData(60) = "091-0163" : listData(61) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町滝の湯" '北見市留辺蘂町滝の湯
        listData(62) = "091-0170" : listData(63) = "北海道" & vbTab & "北見市" & vbTab & "留辺蘂町温根湯温泉" '北見市留辺蘂町温根湯温泉
        ' The municipality changes within the same prefix. The middle field holds the district and
        ' the town together as one string (常呂郡佐呂間町), so splitting on tabs still gives three
        ' fields. The first 32 pairs are 北見市, which puts this pair at index 64.
        listData(64) = "091-0471" : listData(65) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "大成" '常呂郡佐呂間町大成
        listData(66) = "091-0472" : listData(67) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "栄" '常呂郡佐呂間町栄
        listData(68) = "091-0473" : listData(69) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "共立" '常呂郡佐呂間町共立
        listData(70) = "091-0551" : listData(71) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "若佐" '常呂郡佐呂間町若佐
        listData(72) = "091-0552" : listData(73) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "富丘" '常呂郡佐呂間町富丘
        listData(74) = "091-0553" : listData(75) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "朝日" '常呂郡佐呂間町朝日
        listData(76) = "091-0554" : listData(77) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "武士" '常呂郡佐呂間町武士
        listData(78) = "091-0555" : listData(79) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "中園" '常呂郡佐呂間町中園
        listData(80) = "091-0556" : listData(81) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "啓生" '常呂郡佐呂間町啓生
        listData(82) = "091-0557" : listData(83) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "川西" '常呂郡佐呂間町川西
        ' The last pair takes indices 84 and 85, matching the Dim bound of 85 (43 pairs times two,
        ' minus one).
        listData(84) = "091-0558" : listData(85) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "栃木" '常呂郡佐呂間町栃木

        ' iCode and the table go to yubinSub, and its result is returned unchanged.
        Return yubinSub(iCode, listData)

    End Function

    ''' <summary>
    ''' Builds 87 pairs, all with codes starting "092-". The table covers 網走郡美幌町 (092-0000 to
    ''' 092-0184) and then 網走郡津別町 (092-0200 to 092-0362). Each of the two towns has its own entry
    ''' without a town area.
    ''' </summary>
    Private Function yubinListProc092(iCode As String) As String
        'Proc092=============================================================================================================================================================

        Dim listData(173) As String

        ' This is the entry for 美幌町 with an empty town area, marked by the trailing tab.
        listData(0) = "092-0000" : listData(1) = "北海道" & vbTab & "網走郡美幌町" & vbTab '網走郡美幌町
        listData(2) = "092-0001" : listData(3) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "高野" '網走郡美幌町高野
        listData(4) = "092-0002" : listData(5) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "美禽" '網走郡美幌町美禽
        listData(6) = "092-0003" : listData(7) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "鳥里" '網走郡美幌町鳥里
        ' 仲町 appears under 美幌町 here and under 北見市 留辺蘂町 in the 091 table. The same town name can
        ' occur in several municipalities, so only the whole tab-joined text tells entries apart.
        listData(8) = "092-0004" : listData(9) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "仲町" '網走郡美幌町仲町
        listData(10) = "092-0005" : listData(11) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "野崎" '網走郡美幌町野崎
        listData(12) = "092-0006" : listData(13) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "昭野" '網走郡美幌町昭野
        listData(14) = "092-0007" : listData(15) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "豊岡" '網走郡美幌町豊岡
        listData(16) = "092-0011" : listData(17) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東町" '網走郡美幌町東町
        listData(18) = "092-0012" : listData(19) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "栄町" '網走郡美幌町栄町
        listData(20) = "092-0013" : listData(21) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "美芳" '網走郡美幌町美芳
        listData(22) = "092-0014" : listData(23) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "美里" '網走郡美幌町美里
        listData(24) = "092-0015" : listData(25) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "新町" '網走郡美幌町新町
        listData(26) = "092-0016" : listData(27) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "瑞治" '網走郡美幌町瑞治
        listData(28) = "092-0017" : listData(29) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "報徳" '網走郡美幌町報徳
        listData(30) = "092-0018" : listData(31) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "田中" '網走郡美幌町田中
        listData(32) = "092-0021" : listData(33) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "日並" '網走郡美幌町日並
        listData(34) = "092-0022" : listData(35) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "古梅" '網走郡美幌町古梅
        listData(36) = "092-0023" : listData(37) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "豊富" '網走郡美幌町豊富
        listData(38) = "092-0024" : listData(39) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "福住" '網走郡美幌町福住
        listData(40) = "092-0025" : listData(41) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "駒生" '網走郡美幌町駒生
        listData(42) = "092-0026" : listData(43) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "都橋" '網走郡美幌町都橋
        listData(44) = "092-0027" : listData(45) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "稲美" '網走郡美幌町稲美
        ' 美富 appears twice, at 092-0030 and again at 092-0171, with the same address text. 駒生
        ' (0025 and 0175) and 野崎 (0005 and 0176) repeat in the same way. Each code occurs only
        ' once, but one address text can belong to more than one code.
        listData(46) = "092-0030" : listData(47) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "美富" '網走郡美幌町美富
        listData(48) = "092-0031" : listData(49) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "大通南" '網走郡美幌町大通南
        listData(50) = "092-0032" : listData(51) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "西一条南" '網走郡美幌町西一条南
        listData(52) = "092-0033" : listData(53) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "西二条南" '網走郡美幌町西二条南
        listData(54) = "092-0041" : listData(55) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東一条南" '網走郡美幌町東一条南
        listData(56) = "092-0042" : listData(57) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東二条南" '網走郡美幌町東二条南
        listData(58) = "092-0043" : listData(59) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東三条南" '網走郡美幌町東三条南
        listData(60) = "092-0044" : listData(61) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東四条南" '網走郡美幌町東四条南
        listData(62) = "092-0050" : listData(63) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "大通北" '網走郡美幌町大通北
        listData(64) = "092-0051" : listData(65) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東一条北" '網走郡美幌町東一条北
        listData(66) = "092-0052" : listData(67) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東二条北" '網走郡美幌町東二条北
        listData(68) = "092-0053" : listData(69) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "東三条北" '網走郡美幌町東三条北
        listData(70) = "092-0061" : listData(71) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "西一条北" '網走郡美幌町西一条北
        listData(72) = "092-0062" : listData(73) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "西二条北" '網走郡美幌町西二条北
        listData(74) = "092-0063" : listData(75) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "元町" '網走郡美幌町元町
        listData(76) = "092-0064" : listData(77) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "青葉" '網走郡美幌町青葉
        listData(78) = "092-0065" : listData(79) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "青山南" '網走郡美幌町青山南
        listData(80) = "092-0066" : listData(81) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "青山北" '網走郡美幌町青山北
        listData(82) = "092-0067" : listData(83) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "三橋南" '網走郡美幌町三橋南
        listData(84) = "092-0068" : listData(85) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "三橋町" '網走郡美幌町三橋町
        listData(86) = "092-0069" : listData(87) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "日の出" '網走郡美幌町日の出
        ' This second 美富 has the same text as the one at 092-0030 but a different code, 092-0171.
        listData(88) = "092-0171" : listData(89) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "美富" '網走郡美幌町美富
        listData(90) = "092-0173" : listData(91) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "美和" '網走郡美幌町美和
        listData(92) = "092-0174" : listData(93) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "栄森" '網走郡美幌町栄森
        listData(94) = "092-0175" : listData(95) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "駒生" '網走郡美幌町駒生
        listData(96) = "092-0176" : listData(97) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "野崎" '網走郡美幌町野崎
        listData(98) = "092-0181" : listData(99) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "上町" '網走郡美幌町上町
        listData(100) = "092-0183" : listData(101) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "豊幌" '網走郡美幌町豊幌
        listData(102) = "092-0184" : listData(103) = "北海道" & vbTab & "網走郡美幌町" & vbTab & "登栄" '網走郡美幌町登栄
        ' 092-0200 is the entry for 津別町 with an empty town area. It sits at index 104, in the
        ' middle of the table, because the 52 美幌町 pairs come first in code order.
        listData(104) = "092-0200" : listData(105) = "北海道" & vbTab & "網走郡津別町" & vbTab '網走郡津別町
        listData(106) = "092-0201" : listData(107) = "北海道" & vbTab & "網走郡津別町" & vbTab & "最上" '網走郡津別町最上
        listData(108) = "092-0203" : listData(109) = "北海道" & vbTab & "網走郡津別町" & vbTab & "達美" '網走郡津別町達美
        listData(110) = "092-0205" : listData(111) = "北海道" & vbTab & "網走郡津別町" & vbTab & "岩富" '網走郡津別町岩富
        listData(112) = "092-0206" : listData(113) = "北海道" & vbTab & "網走郡津別町" & vbTab & "活汲" '網走郡津別町活汲
        listData(114) = "092-0207" : listData(115) = "北海道" & vbTab & "網走郡津別町" & vbTab & "東岡" '網走郡津別町東岡
        ' In 津別町 the codes do not follow the street names: 西三条 is 0211, 西四条 is 0213 and 西二条 is
        ' 0214. The codes cannot be derived from the street names.
        listData(116) = "092-0211" : listData(117) = "北海道" & vbTab & "網走郡津別町" & vbTab & "西三条" '網走郡津別町西三条
        listData(118) = "092-0212" : listData(119) = "北海道" & vbTab & "網走郡津別町" & vbTab & "緑町" '網走郡津別町緑町
        listData(120) = "092-0213" : listData(121) = "北海道" & vbTab & "網走郡津別町" & vbTab & "西四条" '網走郡津別町西四条
        listData(122) = "092-0214" : listData(123) = "北海道" & vbTab & "網走郡津別町" & vbTab & "西二条" '網走郡津別町西二条
        listData(124) = "092-0215" : listData(125) = "北海道" & vbTab & "網走郡津別町" & vbTab & "一条通" '網走郡津別町一条通
        listData(126) = "092-0216" : listData(127) = "北海道" & vbTab & "網走郡津別町" & vbTab & "東二条" '網走郡津別町東二条
        listData(128) = "092-0217" : listData(129) = "北海道" & vbTab & "網走郡津別町" & vbTab & "東三条" '網走郡津別町東三条
        listData(130) = "092-0218" : listData(131) = "北海道" & vbTab & "網走郡津別町" & vbTab & "東四条" '網走郡津別町東四条
        listData(132) = "092-0221" : listData(133) = "北海道" & vbTab & "網走郡津別町" & vbTab & "高台" '網走郡津別町高台
        listData(134) = "092-0222" : listData(135) = "北海道" & vbTab & "網走郡津別町" & vbTab & "上里" '網走郡津別町上里
        listData(136) = "092-0223" : listData(137) = "北海道" & vbTab & "網走郡津別町" & vbTab & "美都" '網走郡津別町美都
        listData(138) = "092-0224" : listData(139) = "北海道" & vbTab & "網走郡津別町" & vbTab & "豊永" '網走郡津別町豊永
        listData(140) = "092-0225" : listData(141) = "北海道" & vbTab & "網走郡津別町" & vbTab & "共和" '網走郡津別町共和
        listData(142) = "092-0231" : listData(143) = "北海道" & vbTab & "網走郡津別町" & vbTab & "大通" '網走郡津別町大通
        listData(144) = "092-0232" : listData(145) = "北海道" & vbTab & "網走郡津別町" & vbTab & "新町" '網走郡津別町新町
        listData(146) = "092-0233" : listData(147) = "北海道" & vbTab & "網走郡津別町" & vbTab & "柏町" '網走郡津別町柏町
        listData(148) = "092-0234" : listData(149) = "北海道" & vbTab & "網走郡津別町" & vbTab & "旭町" '網走郡津別町旭町
        listData(150) = "092-0235" : listData(151) = "北海道" & vbTab & "網走郡津別町" & vbTab & "幸町" '網走郡津別町幸町
        listData(152) = "092-0236" : listData(153) = "北海道" & vbTab & "網走郡津別町" & vbTab & "本町" '網走郡津別町本町
        ' The codes jump from 092-0236 to 092-0351. The rest of the table belongs to the outer
        ' districts of the same town.
        listData(154) = "092-0351" : listData(155) = "北海道" & vbTab & "網走郡津別町" & vbTab & "本岐" '網走郡津別町本岐
        listData(156) = "092-0352" : listData(157) = "北海道" & vbTab & "網走郡津別町" & vbTab & "木樋" '網走郡津別町木樋
        listData(158) = "092-0353" : listData(159) = "北海道" & vbTab & "網走郡津別町" & vbTab & "二又" '網走郡津別町二又
        listData(160) = "092-0354" : listData(161) = "北海道" & vbTab & "網走郡津別町" & vbTab & "双葉" '網走郡津別町双葉
        listData(162) = "092-0355" : listData(163) = "北海道" & vbTab & "網走郡津別町" & vbTab & "恩根" '網走郡津別町恩根
        listData(164) = "092-0356" : listData(165) = "北海道" & vbTab & "網走郡津別町" & vbTab & "栄" '網走郡津別町栄
        listData(166) = "092-0357" : listData(167) = "北海道" & vbTab & "網走郡津別町" & vbTab & "大昭" '網走郡津別町大昭
        listData(168) = "092-0358" : listData(169) = "北海道" & vbTab & "網走郡津別町" & vbTab & "沼沢" '網走郡津別町沼沢
        listData(170) = "092-0361" : listData(171) = "北海道" & vbTab & "網走郡津別町" & vbTab & "相生" '網走郡津別町相生
        ' The last pair takes indices 172 and 173, which matches the Dim bound of 173 for 87
        ' pairs.
        listData(172) = "092-0362" : listData(173) = "北海道" & vbTab & "網走郡津別町" & vbTab & "布川" '網走郡津別町布川

        ' iCode and the table go to yubinSub, and its result is returned unchanged.
        Return yubinSub(iCode, listData)

    End Function

    ''' <summary>
    ''' Builds 108 pairs, all with codes starting "093-". The table holds four municipalities in
    ''' code order: 網走市, 北見市 (常呂町 areas), 常呂郡佐呂間町 and 紋別郡湧別町. 網走市 reappears between 北見市 entries, so
    ''' entries of one municipality are not always contiguous.
    ''' </summary>
    Private Function yubinListProc093(iCode As String) As String
        'Proc093=============================================================================================================================================================

        Dim listData(215) As String

        ' This is the entry for 網走市 with an empty town area, marked by the trailing tab.
        listData(0) = "093-0000" : listData(1) = "北海道" & vbTab & "網走市" & vbTab '網走市
        listData(2) = "093-0001" : listData(3) = "北海道" & vbTab & "網走市" & vbTab & "南一条東" '網走市南一条東
        listData(4) = "093-0002" : listData(5) = "北海道" & vbTab & "網走市" & vbTab & "南二条東" '網走市南二条東
        listData(6) = "093-0003" : listData(7) = "北海道" & vbTab & "網走市" & vbTab & "南三条東" '網走市南三条東
        listData(8) = "093-0004" : listData(9) = "北海道" & vbTab & "網走市" & vbTab & "南四条東" '網走市南四条東
        listData(10) = "093-0005" : listData(11) = "北海道" & vbTab & "網走市" & vbTab & "南五条東" '網走市南五条東
        listData(12) = "093-0006" : listData(13) = "北海道" & vbTab & "網走市" & vbTab & "南六条東" '網走市南六条東
        listData(14) = "093-0007" : listData(15) = "北海道" & vbTab & "網走市" & vbTab & "南七条東" '網走市南七条東
        listData(16) = "093-0008" : listData(17) = "北海道" & vbTab & "網走市" & vbTab & "南八条東" '網走市南八条東
        listData(18) = "093-0009" : listData(19) = "北海道" & vbTab & "網走市" & vbTab & "南九条東" '網走市南九条東
        listData(20) = "093-0010" : listData(21) = "北海道" & vbTab & "網走市" & vbTab & "南十条東" '網走市南十条東
        ' In the southern streets, east covers 一条 to 十条 (0001 to 0010), while west covers 一条 to
        ' 十四条, from 0011 to 0024. In this run, 南n条西 is 0010+n; for example, 南七条西 is 093-0017.
        listData(22) = "093-0011" : listData(23) = "北海道" & vbTab & "網走市" & vbTab & "南一条西" '網走市南一条西
        listData(24) = "093-0012" : listData(25) = "北海道" & vbTab & "網走市" & vbTab & "南二条西" '網走市南二条西
        listData(26) = "093-0013" : listData(27) = "北海道" & vbTab & "網走市" & vbTab & "南三条西" '網走市南三条西
        listData(28) = "093-0014" : listData(29) = "北海道" & vbTab & "網走市" & vbTab & "南四条西" '網走市南四条西
        listData(30) = "093-0015" : listData(31) = "北海道" & vbTab & "網走市" & vbTab & "南五条西" '網走市南五条西
        listData(32) = "093-0016" : listData(33) = "北海道" & vbTab & "網走市" & vbTab & "南六条西" '網走市南六条西
        listData(34) = "093-0017" : listData(35) = "北海道" & vbTab & "網走市" & vbTab & "南七条西" '網走市南七条西
        listData(36) = "093-0018" : listData(37) = "北海道" & vbTab & "網走市" & vbTab & "南八条西" '網走市南八条西
        listData(38) = "093-0019" : listData(39) = "北海道" & vbTab & "網走市" & vbTab & "南九条西" '網走市南九条西
        listData(40) = "093-0020" : listData(41) = "北海道" & vbTab & "網走市" & vbTab & "南十条西" '網走市南十条西
        listData(42) = "093-0021" : listData(43) = "北海道" & vbTab & "網走市" & vbTab & "南十一条西" '網走市南十一条西
        listData(44) = "093-0022" : listData(45) = "北海道" & vbTab & "網走市" & vbTab & "南十二条西" '網走市南十二条西
        listData(46) = "093-0023" : listData(47) = "北海道" & vbTab & "網走市" & vbTab & "南十三条西" '網走市南十三条西
        listData(48) = "093-0024" : listData(49) = "北海道" & vbTab & "網走市" & vbTab & "南十四条西" '網走市南十四条西
        listData(50) = "093-0031" : listData(51) = "北海道" & vbTab & "網走市" & vbTab & "台町" '網走市台町
        listData(52) = "093-0032" : listData(53) = "北海道" & vbTab & "網走市" & vbTab & "港町" '網走市港町
        listData(54) = "093-0033" : listData(55) = "北海道" & vbTab & "網走市" & vbTab & "駒場北" '網走市駒場北
        listData(56) = "093-0034" : listData(57) = "北海道" & vbTab & "網走市" & vbTab & "つくしケ丘" '網走市つくしケ丘
        listData(58) = "093-0035" : listData(59) = "北海道" & vbTab & "網走市" & vbTab & "駒場南" '網走市駒場南
        listData(60) = "093-0041" : listData(61) = "北海道" & vbTab & "網走市" & vbTab & "桂町" '網走市桂町
        listData(62) = "093-0042" : listData(63) = "北海道" & vbTab & "網走市" & vbTab & "潮見" '網走市潮見
        listData(64) = "093-0043" : listData(65) = "北海道" & vbTab & "網走市" & vbTab & "錦町" '網走市錦町
        listData(66) = "093-0044" : listData(67) = "北海道" & vbTab & "網走市" & vbTab & "天都山" '網走市天都山
        listData(68) = "093-0045" : listData(69) = "北海道" & vbTab & "網走市" & vbTab & "大曲" '網走市大曲
        listData(70) = "093-0046" : listData(71) = "北海道" & vbTab & "網走市" & vbTab & "新町" '網走市新町
        ' The northern streets start again at 0051: 北n条東 is 0050+n, and 北n条西 further down is
        ' 0070+n. For example, 北十二条西 is 093-0082. The entries are still listed one by one.
        listData(72) = "093-0051" : listData(73) = "北海道" & vbTab & "網走市" & vbTab & "北一条東" '網走市北一条東
        listData(74) = "093-0052" : listData(75) = "北海道" & vbTab & "網走市" & vbTab & "北二条東" '網走市北二条東
        listData(76) = "093-0053" : listData(77) = "北海道" & vbTab & "網走市" & vbTab & "北三条東" '網走市北三条東
        listData(78) = "093-0054" : listData(79) = "北海道" & vbTab & "網走市" & vbTab & "北四条東" '網走市北四条東
        listData(80) = "093-0055" : listData(81) = "北海道" & vbTab & "網走市" & vbTab & "北五条東" '網走市北五条東
        listData(82) = "093-0056" : listData(83) = "北海道" & vbTab & "網走市" & vbTab & "北六条東" '網走市北六条東
        listData(84) = "093-0057" : listData(85) = "北海道" & vbTab & "網走市" & vbTab & "北七条東" '網走市北七条東
        listData(86) = "093-0058" : listData(87) = "北海道" & vbTab & "網走市" & vbTab & "北八条東" '網走市北八条東
        listData(88) = "093-0059" : listData(89) = "北海道" & vbTab & "網走市" & vbTab & "北九条東" '網走市北九条東
        listData(90) = "093-0060" : listData(91) = "北海道" & vbTab & "網走市" & vbTab & "北十条東" '網走市北十条東
        listData(92) = "093-0061" : listData(93) = "北海道" & vbTab & "網走市" & vbTab & "北十一条東" '網走市北十一条東
        listData(94) = "093-0062" : listData(95) = "北海道" & vbTab & "網走市" & vbTab & "北十二条東" '網走市北十二条東
        listData(96) = "093-0071" : listData(97) = "北海道" & vbTab & "網走市" & vbTab & "北一条西" '網走市北一条西
        listData(98) = "093-0072" : listData(99) = "北海道" & vbTab & "網走市" & vbTab & "北二条西" '網走市北二条西
        listData(100) = "093-0073" : listData(101) = "北海道" & vbTab & "網走市" & vbTab & "北三条西" '網走市北三条西
        listData(102) = "093-0074" : listData(103) = "北海道" & vbTab & "網走市" & vbTab & "北四条西" '網走市北四条西
        listData(104) = "093-0075" : listData(105) = "北海道" & vbTab & "網走市" & vbTab & "北五条西" '網走市北五条西
        listData(106) = "093-0076" : listData(107) = "北海道" & vbTab & "網走市" & vbTab & "北六条西" '網走市北六条西
        listData(108) = "093-0077" : listData(109) = "北海道" & vbTab & "網走市" & vbTab & "北七条西" '網走市北七条西
        listData(110) = "093-0078" : listData(111) = "北海道" & vbTab & "網走市" & vbTab & "北八条西" '網走市北八条西
        listData(112) = "093-0079" : listData(113) = "北海道" & vbTab & "網走市" & vbTab & "北九条西" '網走市北九条西
        listData(114) = "093-0080" : listData(115) = "北海道" & vbTab & "網走市" & vbTab & "北十条西" '網走市北十条西
        listData(116) = "093-0081" : listData(117) = "北海道" & vbTab & "網走市" & vbTab & "北十一条西" '網走市北十一条西
        listData(118) = "093-0082" : listData(119) = "北海道" & vbTab & "網走市" & vbTab & "北十二条西" '網走市北十二条西
        ' After the numbered streets, the named areas continue the 008x and 009x codes. The code
        ' for 緑町, 093-0089, fits nowhere in the street pattern.
        listData(120) = "093-0083" : listData(121) = "北海道" & vbTab & "網走市" & vbTab & "海岸町" '網走市海岸町
        listData(122) = "093-0084" : listData(123) = "北海道" & vbTab & "網走市" & vbTab & "向陽ケ丘" '網走市向陽ケ丘
        listData(124) = "093-0085" : listData(125) = "北海道" & vbTab & "網走市" & vbTab & "明治" '網走市明治
        listData(126) = "093-0086" : listData(127) = "北海道" & vbTab & "網走市" & vbTab & "二ツ岩" '網走市二ツ岩
        listData(128) = "093-0087" : listData(129) = "北海道" & vbTab & "網走市" & vbTab & "美岬" '網走市美岬
        listData(130) = "093-0088" : listData(131) = "北海道" & vbTab & "網走市" & vbTab & "三眺" '網走市三眺
        listData(132) = "093-0089" : listData(133) = "北海道" & vbTab & "網走市" & vbTab & "緑町" '網走市緑町
        listData(134) = "093-0090" : listData(135) = "北海道" & vbTab & "網走市" & vbTab & "文化" '網走市文化
        listData(136) = "093-0131" : listData(137) = "北海道" & vbTab & "網走市" & vbTab & "能取港町" '網走市能取港町
        listData(138) = "093-0132" : listData(139) = "北海道" & vbTab & "網走市" & vbTab & "二見ケ岡" '網走市二見ケ岡
        listData(140) = "093-0133" : listData(141) = "北海道" & vbTab & "網走市" & vbTab & "嘉多山" '網走市嘉多山
        listData(142) = "093-0134" : listData(143) = "北海道" & vbTab & "網走市" & vbTab & "越歳" '網走市越歳
        listData(144) = "093-0135" : listData(145) = "北海道" & vbTab & "網走市" & vbTab & "卯原内" '網走市卯原内
        listData(146) = "093-0136" : listData(147) = "北海道" & vbTab & "網走市" & vbTab & "平和" '網走市平和
        ' From here the middle field is 北見市 and the third field carries the 常呂町 prefix. The same
        ' municipality already appears in the 090 and 091 tables, so 北見市 addresses are spread over
        ' three of these methods.
        listData(148) = "093-0202" : listData(149) = "北海道" & vbTab & "北見市" & vbTab & "常呂町東浜" '北見市常呂町東浜
        listData(150) = "093-0210" : listData(151) = "北海道" & vbTab & "北見市" & vbTab & "常呂町常呂" '北見市常呂町常呂
        listData(152) = "093-0213" : listData(153) = "北海道" & vbTab & "北見市" & vbTab & "常呂町土佐" '北見市常呂町土佐
        listData(154) = "093-0214" : listData(155) = "北海道" & vbTab & "北見市" & vbTab & "常呂町共立" '北見市常呂町共立
        listData(156) = "093-0215" : listData(157) = "北海道" & vbTab & "北見市" & vbTab & "常呂町岐阜" '北見市常呂町岐阜
        listData(158) = "093-0216" : listData(159) = "北海道" & vbTab & "北見市" & vbTab & "常呂町栄浦" '北見市常呂町栄浦
        ' This 網走市 entry sits between two 北見市 runs because the pairs are in code order, not
        ' grouped by municipality. Code that assumes one municipality per block would split 北見市
        ' wrongly here.
        listData(160) = "093-0241" : listData(161) = "北海道" & vbTab & "網走市" & vbTab & "能取" '網走市能取
        listData(162) = "093-0331" : listData(163) = "北海道" & vbTab & "北見市" & vbTab & "常呂町豊川" '北見市常呂町豊川
        listData(164) = "093-0332" : listData(165) = "北海道" & vbTab & "北見市" & vbTab & "常呂町富丘" '北見市常呂町富丘
        listData(166) = "093-0333" : listData(167) = "北海道" & vbTab & "北見市" & vbTab & "常呂町福山" '北見市常呂町福山
        listData(168) = "093-0334" : listData(169) = "北海道" & vbTab & "北見市" & vbTab & "常呂町日吉" '北見市常呂町日吉
        listData(170) = "093-0335" : listData(171) = "北海道" & vbTab & "北見市" & vbTab & "常呂町吉野" '北見市常呂町吉野
        listData(172) = "093-0336" : listData(173) = "北海道" & vbTab & "北見市" & vbTab & "常呂町登" '北見市常呂町登
        ' 佐呂間町 also appears in the 091 table (091-0471 to 091-0558). Changes to this town's data
        ' may need to be made in both methods.
        listData(174) = "093-0421" : listData(175) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "浪速" '常呂郡佐呂間町浪速
        listData(176) = "093-0422" : listData(177) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "幌岩" '常呂郡佐呂間町幌岩
        listData(178) = "093-0423" : listData(179) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "浜佐呂間" '常呂郡佐呂間町浜佐呂間
        listData(180) = "093-0424" : listData(181) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "仁倉" '常呂郡佐呂間町仁倉
        ' 093-0500 is the entry for 佐呂間町 with an empty town area. It comes after the town's 0421
        ' to 0424 entries, so the entry without a town area is not always the first for its
        ' municipality.
        listData(182) = "093-0500" : listData(183) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab '常呂郡佐呂間町
        listData(184) = "093-0501" : listData(185) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "宮前町" '常呂郡佐呂間町宮前町
        listData(186) = "093-0502" : listData(187) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "永代町" '常呂郡佐呂間町永代町
        listData(188) = "093-0503" : listData(189) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "幸町" '常呂郡佐呂間町幸町
        listData(190) = "093-0504" : listData(191) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "西富" '常呂郡佐呂間町西富
        ' A town area can be a single character, such as 北 here and 東 at 093-0507, so its text is
        ' short but still has both tabs.
        listData(192) = "093-0505" : listData(193) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "北" '常呂郡佐呂間町北
        listData(194) = "093-0506" : listData(195) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "富武士" '常呂郡佐呂間町富武士
        listData(196) = "093-0507" : listData(197) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "東" '常呂郡佐呂間町東
        listData(198) = "093-0508" : listData(199) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "知来" '常呂郡佐呂間町知来
        listData(200) = "093-0532" : listData(201) = "北海道" & vbTab & "常呂郡佐呂間町" & vbTab & "若里" '常呂郡佐呂間町若里
        ' 湧別町 entries run from here to the end of the table in two runs, 0651 to 0652 and 0731 to
        ' 0735.
        listData(202) = "093-0651" : listData(203) = "北海道" & vbTab & "紋別郡湧別町" & vbTab & "計呂地" '紋別郡湧別町計呂地
        listData(204) = "093-0652" : listData(205) = "北海道" & vbTab & "紋別郡湧別町" & vbTab & "志撫子" '紋別郡湧別町志撫子
        listData(206) = "093-0731" : listData(207) = "北海道" & vbTab & "紋別郡湧別町" & vbTab & "芭露" '紋別郡湧別町芭露
        listData(208) = "093-0732" : listData(209) = "北海道" & vbTab & "紋別郡湧別町" & vbTab & "上芭露" '紋別郡湧別町上芭露
        listData(210) = "093-0733" : listData(211) = "北海道" & vbTab & "紋別郡湧別町" & vbTab & "西芭露" '紋別郡湧別町西芭露
        listData(212) = "093-0734" : listData(213) = "北海道" & vbTab & "紋別郡湧別町" & vbTab & "東芭露" '紋別郡湧別町東芭露
        ' The last pair takes indices 214 and 215, matching the Dim bound of 215 for 108 pairs.
        listData(214) = "093-0735" : listData(215) = "北海道" & vbTab & "紋別郡湧別町" & vbTab & "福島" '紋別郡湧別町福島

        ' iCode is passed on unchecked along with the table, and yubinSub's result is returned
        ' unchanged.
        Return yubinSub(iCode, listData)

    End Function

End Class
