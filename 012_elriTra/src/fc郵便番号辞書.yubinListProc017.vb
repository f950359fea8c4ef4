' Builds a fixed table of postal codes in the 017 range, each paired with a tab-separated
' prefecture, municipality and area name, and passes that table with the requested code to
' yubinSub, returning its answer unchanged. The table lives only in a local array, so it is
' rebuilt from scratch on every call and no state is kept between calls. Entries are laid out in
' pairs, code first and address second, in ascending code order. The method itself does no
' matching, and iCode is not inspected here at all.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Returns what yubinSub returns for iCode and the table built below, so how an unknown, empty
    ''' or Nothing code is handled is decided there, not here. Because the method is Private, only
    ''' code inside fc郵便番号辞書 can call it.
    ''' </summary>
    Private Function yubinListProc017(iCode As String) As String

        ' New String(231) sets the upper bound to 231, giving 232 slots, which hold 116
        ' code/address pairs at indexes 0 through 231. Adding an entry means raising this bound by
        ' two. Otherwise the new assignment throws IndexOutOfRangeException, and a bound raised
        ' without filling its slots leaves Nothing elements at the end of the array handed to
        ' yubinSub.
        Dim key() As String = New String(231) {}

        ' Even indexes hold the code in "017-nnnn" form with a hyphen, and the following odd index
        ' holds its address, so pair k sits at 2k and 2k+1. For example, the pair at 12 and 13 is
        ' 017-0011. Shifting one element out of step would pair every later code with the wrong
        ' address.
        key(0) = "017-0000"
        ' The address joins three fields with vbTab. Here the third field is the empty string, so
        ' the value ends in a tab, and splitting on vbTab still yields three fields, the last one
        ' empty. This row names only the municipality, with no area.
        key(1) = "秋田県" & vbTab & "大館市" & vbTab & ""

        key(2) = "017-0001"
        ' Codes are not consecutive: 017-0006 through 017-0010 have no entry, so none of them will
        ' be found in this table, and what comes back for them rests on yubinSub.
        key(3) = "秋田県" & vbTab & "大館市" & vbTab & "長走"

        key(4) = "017-0002"
        key(5) = "秋田県" & vbTab & "大館市" & vbTab & "白沢"

        key(6) = "017-0003"
        key(7) = "秋田県" & vbTab & "大館市" & vbTab & "橋桁"

        key(8) = "017-0004"
        key(9) = "秋田県" & vbTab & "大館市" & vbTab & "粕田"

        key(10) = "017-0005"
        key(11) = "秋田県" & vbTab & "大館市" & vbTab & "花岡町"

        key(12) = "017-0011"
        key(13) = "秋田県" & vbTab & "大館市" & vbTab & "商人留"

        key(14) = "017-0012"
        key(15) = "秋田県" & vbTab & "大館市" & vbTab & "釈迦内"

        key(16) = "017-0014"
        key(17) = "秋田県" & vbTab & "大館市" & vbTab & "小釈迦内道上"

        key(18) = "017-0015"
        key(19) = "秋田県" & vbTab & "大館市" & vbTab & "小釈迦内道下"

        key(20) = "017-0021"
        key(21) = "秋田県" & vbTab & "大館市" & vbTab & "雪沢"

        key(22) = "017-0022"
        key(23) = "秋田県" & vbTab & "大館市" & vbTab & "茂内"

        key(24) = "017-0023"
        key(25) = "秋田県" & vbTab & "大館市" & vbTab & "東"

        key(26) = "017-0024"
        key(27) = "秋田県" & vbTab & "大館市" & vbTab & "大茂内"

        key(28) = "017-0025"
        key(29) = "秋田県" & vbTab & "大館市" & vbTab & "芦田子"

        key(30) = "017-0026"
        key(31) = "秋田県" & vbTab & "大館市" & vbTab & "二ツ屋境"

        key(32) = "017-0031"
        key(33) = "秋田県" & vbTab & "大館市" & vbTab & "上代野"

        key(34) = "017-0032"
        key(35) = "秋田県" & vbTab & "大館市" & vbTab & "新綱"

        key(36) = "017-0033"
        key(37) = "秋田県" & vbTab & "大館市" & vbTab & "下綱"

        key(38) = "017-0034"
        key(39) = "秋田県" & vbTab & "大館市" & vbTab & "下代野"

        key(40) = "017-0035"
        key(41) = "秋田県" & vbTab & "大館市" & vbTab & "代野"

        key(42) = "017-0036"
        ' The codes jump here from 017-0057 to 017-0200 and the municipality changes, but
        ' ascending code order is kept.
        key(43) = "秋田県" & vbTab & "大館市" & vbTab & "二本杉後"

        key(44) = "017-0037"
        key(45) = "秋田県" & vbTab & "大館市" & vbTab & "清水堰合"

        key(46) = "017-0041"
        key(47) = "秋田県" & vbTab & "大館市" & vbTab & "大田面"

        key(48) = "017-0042"
        key(49) = "秋田県" & vbTab & "大館市" & vbTab & "観音堂"

        key(50) = "017-0043"
        ' After 017-0205 the codes resume at 017-0801 and return to 大館市, so one municipality
        ' appears in two separate runs of the table. The table is ordered by code, not grouped by
        ' place.
        key(51) = "秋田県" & vbTab & "大館市" & vbTab & "有浦"

        key(52) = "017-0044"
        key(53) = "秋田県" & vbTab & "大館市" & vbTab & "御成町"

        key(54) = "017-0045"
        key(55) = "秋田県" & vbTab & "大館市" & vbTab & "中道"

        key(56) = "017-0046"
        key(57) = "秋田県" & vbTab & "大館市" & vbTab & "清水"

        key(58) = "017-0051"
        key(59) = "秋田県" & vbTab & "大館市" & vbTab & "松峰"

        key(60) = "017-0052"
        key(61) = "秋田県" & vbTab & "大館市" & vbTab & "松木"

        key(62) = "017-0053"
        key(63) = "秋田県" & vbTab & "大館市" & vbTab & "板子石境"

        key(64) = "017-0054"
        key(65) = "秋田県" & vbTab & "大館市" & vbTab & "松館"

        key(66) = "017-0055"
        key(67) = "秋田県" & vbTab & "大館市" & vbTab & "沼館道上"

        key(68) = "017-0056"
        key(69) = "秋田県" & vbTab & "大館市" & vbTab & "沼館道南"

        key(70) = "017-0057"
        key(71) = "秋田県" & vbTab & "大館市" & vbTab & "沼館"

        key(72) = "017-0200"
        key(73) = "秋田県" & vbTab & "鹿角郡小坂町" & vbTab & ""

        key(74) = "017-0201"
        key(75) = "秋田県" & vbTab & "鹿角郡小坂町" & vbTab & "小坂"

        key(76) = "017-0202"
        key(77) = "秋田県" & vbTab & "鹿角郡小坂町" & vbTab & "小坂鉱山"

        key(78) = "017-0203"
        key(79) = "秋田県" & vbTab & "鹿角郡小坂町" & vbTab & "上向"

        key(80) = "017-0204"
        key(81) = "秋田県" & vbTab & "鹿角郡小坂町" & vbTab & "荒谷"

        key(82) = "017-0205"
        key(83) = "秋田県" & vbTab & "鹿角郡小坂町" & vbTab & "大地"

        key(84) = "017-0801"
        key(85) = "秋田県" & vbTab & "大館市" & vbTab & "一本杉"

        key(86) = "017-0802"
        key(87) = "秋田県" & vbTab & "大館市" & vbTab & "長根山下"

        key(88) = "017-0803"
        key(89) = "秋田県" & vbTab & "大館市" & vbTab & "東台"

        key(90) = "017-0804"
        key(91) = "秋田県" & vbTab & "大館市" & vbTab & "柄沢"

        key(92) = "017-0805"
        key(93) = "秋田県" & vbTab & "大館市" & vbTab & "扇田道下"

        key(94) = "017-0806"
        key(95) = "秋田県" & vbTab & "大館市" & vbTab & "相染沢中岱"

        key(96) = "017-0811"
        key(97) = "秋田県" & vbTab & "大館市" & vbTab & "八幡"

        key(98) = "017-0812"
        key(99) = "秋田県" & vbTab & "大館市" & vbTab & "金坂"

        key(100) = "017-0813"
        key(101) = "秋田県" & vbTab & "大館市" & vbTab & "金坂後"

        key(102) = "017-0814"
        key(103) = "秋田県" & vbTab & "大館市" & vbTab & "赤館町"

        key(104) = "017-0815"
        key(105) = "秋田県" & vbTab & "大館市" & vbTab & "部垂町"

        key(106) = "017-0816"
        ' 017-0856 is skipped between 017-0855 and 017-0857. Pairs stay aligned by index position,
        ' not by code value, so a gap like this needs no placeholder slot.
        key(107) = "秋田県" & vbTab & "大館市" & vbTab & "赤館"

        key(108) = "017-0817"
        key(109) = "秋田県" & vbTab & "大館市" & vbTab & "上町"

        key(110) = "017-0821"
        key(111) = "秋田県" & vbTab & "大館市" & vbTab & "桜町"

        key(112) = "017-0822"
        key(113) = "秋田県" & vbTab & "大館市" & vbTab & "桜町南"

        key(114) = "017-0823"
        key(115) = "秋田県" & vbTab & "大館市" & vbTab & "八幡沢岱"

        key(116) = "017-0824"
        key(117) = "秋田県" & vbTab & "大館市" & vbTab & "七曲岱"

        key(118) = "017-0825"
        key(119) = "秋田県" & vbTab & "大館市" & vbTab & "一心院南"

        key(120) = "017-0826"
        key(121) = "秋田県" & vbTab & "大館市" & vbTab & "谷地町後"

        key(122) = "017-0827"
        key(123) = "秋田県" & vbTab & "大館市" & vbTab & "谷地町"

        key(124) = "017-0828"
        key(125) = "秋田県" & vbTab & "大館市" & vbTab & "向町"

        key(126) = "017-0831"
        key(127) = "秋田県" & vbTab & "大館市" & vbTab & "青葉町"

        key(128) = "017-0832"
        key(129) = "秋田県" & vbTab & "大館市" & vbTab & "池内道下"

        key(130) = "017-0833"
        key(131) = "秋田県" & vbTab & "大館市" & vbTab & "象ケ鼻"

        key(132) = "017-0834"
        key(133) = "秋田県" & vbTab & "大館市" & vbTab & "池内道上"

        key(134) = "017-0835"
        key(135) = "秋田県" & vbTab & "大館市" & vbTab & "小館花"

        key(136) = "017-0836"
        key(137) = "秋田県" & vbTab & "大館市" & vbTab & "池内"

        key(138) = "017-0837"
        key(139) = "秋田県" & vbTab & "大館市" & vbTab & "餌釣"

        key(140) = "017-0838"
        key(141) = "秋田県" & vbTab & "大館市" & vbTab & "山館"

        key(142) = "017-0839"
        key(143) = "秋田県" & vbTab & "大館市" & vbTab & "中山"

        key(144) = "017-0841"
        key(145) = "秋田県" & vbTab & "大館市" & vbTab & "大町"

        key(146) = "017-0842"
        key(147) = "秋田県" & vbTab & "大館市" & vbTab & "馬喰町"

        key(148) = "017-0843"
        key(149) = "秋田県" & vbTab & "大館市" & vbTab & "中町"

        key(150) = "017-0844"
        key(151) = "秋田県" & vbTab & "大館市" & vbTab & "新町"

        key(152) = "017-0845"
        key(153) = "秋田県" & vbTab & "大館市" & vbTab & "泉町"

        key(154) = "017-0846"
        key(155) = "秋田県" & vbTab & "大館市" & vbTab & "常盤木町"

        key(156) = "017-0847"
        key(157) = "秋田県" & vbTab & "大館市" & vbTab & "幸町"

        key(158) = "017-0851"
        key(159) = "秋田県" & vbTab & "大館市" & vbTab & "大披"

        key(160) = "017-0852"
        key(161) = "秋田県" & vbTab & "大館市" & vbTab & "小袴"

        key(162) = "017-0853"
        key(163) = "秋田県" & vbTab & "大館市" & vbTab & "板沢"

        key(164) = "017-0854"
        key(165) = "秋田県" & vbTab & "大館市" & vbTab & "赤石"

        key(166) = "017-0855"
        key(167) = "秋田県" & vbTab & "大館市" & vbTab & "櫃崎"

        key(168) = "017-0857"
        key(169) = "秋田県" & vbTab & "大館市" & vbTab & "出川"

        key(170) = "017-0861"
        key(171) = "秋田県" & vbTab & "大館市" & vbTab & "小館町"

        key(172) = "017-0862"
        key(173) = "秋田県" & vbTab & "大館市" & vbTab & "根下戸"

        key(174) = "017-0863"
        key(175) = "秋田県" & vbTab & "大館市" & vbTab & "根下戸町"

        key(176) = "017-0864"
        key(177) = "秋田県" & vbTab & "大館市" & vbTab & "根下戸新町"

        key(178) = "017-0865"
        key(179) = "秋田県" & vbTab & "大館市" & vbTab & "城西町"

        key(180) = "017-0866"
        key(181) = "秋田県" & vbTab & "大館市" & vbTab & "北神明町"

        key(182) = "017-0867"
        key(183) = "秋田県" & vbTab & "大館市" & vbTab & "中神明町"

        key(184) = "017-0868"
        key(185) = "秋田県" & vbTab & "大館市" & vbTab & "南神明町"

        key(186) = "017-0871"
        key(187) = "秋田県" & vbTab & "大館市" & vbTab & "片山"

        key(188) = "017-0872"
        key(189) = "秋田県" & vbTab & "大館市" & vbTab & "片山町"

        key(190) = "017-0873"
        key(191) = "秋田県" & vbTab & "大館市" & vbTab & "御坂"

        key(192) = "017-0874"
        key(193) = "秋田県" & vbTab & "大館市" & vbTab & "美園町"

        key(194) = "017-0875"
        key(195) = "秋田県" & vbTab & "大館市" & vbTab & "住吉町"

        key(196) = "017-0876"
        key(197) = "秋田県" & vbTab & "大館市" & vbTab & "餅田"

        key(198) = "017-0877"
        key(199) = "秋田県" & vbTab & "大館市" & vbTab & "立花"

        key(200) = "017-0878"
        key(201) = "秋田県" & vbTab & "大館市" & vbTab & "川口"

        key(202) = "017-0881"
        key(203) = "秋田県" & vbTab & "大館市" & vbTab & "長木川南"

        key(204) = "017-0882"
        key(205) = "秋田県" & vbTab & "大館市" & vbTab & "鉄砲場"

        key(206) = "017-0883"
        key(207) = "秋田県" & vbTab & "大館市" & vbTab & "古川町"

        key(208) = "017-0884"
        key(209) = "秋田県" & vbTab & "大館市" & vbTab & "土飛山下"

        key(210) = "017-0885"
        key(211) = "秋田県" & vbTab & "大館市" & vbTab & "豊町"

        key(212) = "017-0886"
        key(213) = "秋田県" & vbTab & "大館市" & vbTab & "館下"

        key(214) = "017-0887"
        key(215) = "秋田県" & vbTab & "大館市" & vbTab & "水門町"

        key(216) = "017-0888"
        key(217) = "秋田県" & vbTab & "大館市" & vbTab & "水門前"

        key(218) = "017-0891"
        key(219) = "秋田県" & vbTab & "大館市" & vbTab & "中城"

        key(220) = "017-0892"
        key(221) = "秋田県" & vbTab & "大館市" & vbTab & "片町"

        key(222) = "017-0893"
        key(223) = "秋田県" & vbTab & "大館市" & vbTab & "桂城"

        key(224) = "017-0894"
        key(225) = "秋田県" & vbTab & "大館市" & vbTab & "裏町"

        key(226) = "017-0895"
        key(227) = "秋田県" & vbTab & "大館市" & vbTab & "長倉"

        key(228) = "017-0896"
        key(229) = "秋田県" & vbTab & "大館市" & vbTab & "大館"

        ' This is the last pair, and index 231 equals the bound declared for the array, so the
        ' table is exactly full with no Nothing slots left over.
        key(230) = "017-0897"
        key(231) = "秋田県" & vbTab & "大館市" & vbTab & "三ノ丸"

        ' The whole array, codes and addresses alike, goes to yubinSub together with the untouched
        ' iCode. How it searches, and what it returns when nothing matches, are defined there.
        Return yubinSub(iCode, key)
    End Function

End Class
