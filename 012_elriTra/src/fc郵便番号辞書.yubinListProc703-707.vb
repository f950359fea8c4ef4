Partial Public Class fc郵便番号辞書

    '' 郵便番号リスト生成
    Private Function yubinListProc703(iCode As String) As String
        ' This builds the table for codes beginning 703 and hands the requested code and the table
        ' to yubinSub. The table is rebuilt on every call and held only in locals, so calls do not
        ' share state.
        Dim sCode As String = iCode
        ' 0 To 157 gives 158 slots, which is 79 code/address pairs. Pair k sits at indexes 2k
        ' (code) and 2k+1 (address), so a code always has an even index. Adding a pair means
        ' raising the upper bound by 2. If the bound is not raised, the new assignment throws
        ' IndexOutOfRangeException. If it is raised and left unfilled, Nothing slots are handed to
        ' yubinSub.
        Dim sZ(0 To 157) As String

        ' The code is kept in "NNN-NNNN" form with the hyphen, and iCode is passed on unchanged.
        ' The trailing comment only mirrors the record and is never read. The string on the next
        ' line is the data, so an edit must change both.
        sZ(0) = "703-8201"    '岡山県	岡山市中区	四御神
        sZ(1) = "岡山県" & vbTab & "岡山市中区" & vbTab & "四御神"
        sZ(2) = "703-8202"    '岡山県	岡山市中区	湯迫
        sZ(3) = "岡山県" & vbTab & "岡山市中区" & vbTab & "湯迫"
        sZ(4) = "703-8203"    '岡山県	岡山市中区	国府市場
        sZ(5) = "岡山県" & vbTab & "岡山市中区" & vbTab & "国府市場"
        sZ(6) = "703-8204"    '岡山県	岡山市中区	雄町
        sZ(7) = "岡山県" & vbTab & "岡山市中区" & vbTab & "雄町"
        sZ(8) = "703-8205"    '岡山県	岡山市中区	中井
        sZ(9) = "岡山県" & vbTab & "岡山市中区" & vbTab & "中井"
        sZ(10) = "703-8206"   '岡山県	岡山市中区	賞田
        sZ(11) = "岡山県" & vbTab & "岡山市中区" & vbTab & "賞田"
        ' 703-8207 occurs twice in this table, first for 岡山市北区 and then for 岡山市中区 祇園. Both pairs
        ' are passed to yubinSub in this order, so the code alone does not pick a single record
        ' here. Keep both pairs, and keep them in this order, when editing.
        sZ(12) = "703-8207"   '岡山県	岡山市北区	祇園
        sZ(13) = "岡山県" & vbTab & "岡山市北区" & vbTab & "祇園"
        sZ(14) = "703-8207"   '岡山県	岡山市中区	祇園
        sZ(15) = "岡山県" & vbTab & "岡山市中区" & vbTab & "祇園"
        sZ(16) = "703-8208"   '岡山県	岡山市中区	今在家
        sZ(17) = "岡山県" & vbTab & "岡山市中区" & vbTab & "今在家"
        ' The 703 prefix does not map to a single ward: 東区 entries here, and 北区 entries at 8207
        ' and 8257, sit among the 中区 ones. The city field must come from each record, never from
        ' the code prefix.
        sZ(18) = "703-8211"   '岡山県	岡山市東区	矢津
        sZ(19) = "岡山県" & vbTab & "岡山市東区" & vbTab & "矢津"
        sZ(20) = "703-8212"   '岡山県	岡山市東区	古都宿
        sZ(21) = "岡山県" & vbTab & "岡山市東区" & vbTab & "古都宿"
        sZ(22) = "703-8213"   '岡山県	岡山市東区	藤井
        sZ(23) = "岡山県" & vbTab & "岡山市東区" & vbTab & "藤井"
        sZ(24) = "703-8214"   '岡山県	岡山市東区	鉄
        sZ(25) = "岡山県" & vbTab & "岡山市東区" & vbTab & "鉄"
        sZ(26) = "703-8215"   '岡山県	岡山市東区	古都南方
        sZ(27) = "岡山県" & vbTab & "岡山市東区" & vbTab & "古都南方"
        sZ(28) = "703-8216"   '岡山県	岡山市東区	宍甘
        sZ(29) = "岡山県" & vbTab & "岡山市東区" & vbTab & "宍甘"
        sZ(30) = "703-8217"   '岡山県	岡山市中区	土田
        sZ(31) = "岡山県" & vbTab & "岡山市中区" & vbTab & "土田"
        sZ(32) = "703-8221"   '岡山県	岡山市中区	長岡
        sZ(33) = "岡山県" & vbTab & "岡山市中区" & vbTab & "長岡"
        sZ(34) = "703-8222"   '岡山県	岡山市中区	下
        sZ(35) = "岡山県" & vbTab & "岡山市中区" & vbTab & "下"
        sZ(36) = "703-8223"   '岡山県	岡山市中区	長利
        sZ(37) = "岡山県" & vbTab & "岡山市中区" & vbTab & "長利"
        sZ(38) = "703-8224"   '岡山県	岡山市中区	米田
        sZ(39) = "岡山県" & vbTab & "岡山市中区" & vbTab & "米田"
        sZ(40) = "703-8225"   '岡山県	岡山市中区	神下
        sZ(41) = "岡山県" & vbTab & "岡山市中区" & vbTab & "神下"
        sZ(42) = "703-8226"   '岡山県	岡山市中区	今谷
        sZ(43) = "岡山県" & vbTab & "岡山市中区" & vbTab & "今谷"
        sZ(44) = "703-8227"   '岡山県	岡山市中区	兼基
        sZ(45) = "岡山県" & vbTab & "岡山市中区" & vbTab & "兼基"
        sZ(46) = "703-8228"   '岡山県	岡山市中区	乙多見
        sZ(47) = "岡山県" & vbTab & "岡山市中区" & vbTab & "乙多見"
        sZ(48) = "703-8231"   '岡山県	岡山市中区	赤田
        sZ(49) = "岡山県" & vbTab & "岡山市中区" & vbTab & "赤田"
        sZ(50) = "703-8232"   '岡山県	岡山市中区	関
        sZ(51) = "岡山県" & vbTab & "岡山市中区" & vbTab & "関"
        sZ(52) = "703-8233"   '岡山県	岡山市中区	高屋
        sZ(53) = "岡山県" & vbTab & "岡山市中区" & vbTab & "高屋"
        sZ(54) = "703-8234"   '岡山県	岡山市中区	沢田
        sZ(55) = "岡山県" & vbTab & "岡山市中区" & vbTab & "沢田"
        sZ(56) = "703-8235"   '岡山県	岡山市中区	原尾島
        sZ(57) = "岡山県" & vbTab & "岡山市中区" & vbTab & "原尾島"
        sZ(58) = "703-8236"   '岡山県	岡山市中区	国富
        sZ(59) = "岡山県" & vbTab & "岡山市中区" & vbTab & "国富"
        sZ(60) = "703-8237"   '岡山県	岡山市中区	森下町
        sZ(61) = "岡山県" & vbTab & "岡山市中区" & vbTab & "森下町"
        sZ(62) = "703-8238"   '岡山県	岡山市中区	住吉町
        sZ(63) = "岡山県" & vbTab & "岡山市中区" & vbTab & "住吉町"
        sZ(64) = "703-8241"   '岡山県	岡山市中区	高島新屋敷
        sZ(65) = "岡山県" & vbTab & "岡山市中区" & vbTab & "高島新屋敷"
        sZ(66) = "703-8242"   '岡山県	岡山市中区	高島
        sZ(67) = "岡山県" & vbTab & "岡山市中区" & vbTab & "高島"
        sZ(68) = "703-8243"   '岡山県	岡山市中区	清水
        sZ(69) = "岡山県" & vbTab & "岡山市中区" & vbTab & "清水"
        sZ(70) = "703-8244"   '岡山県	岡山市中区	藤原西町
        sZ(71) = "岡山県" & vbTab & "岡山市中区" & vbTab & "藤原西町"
        sZ(72) = "703-8245"   '岡山県	岡山市中区	藤原
        sZ(73) = "岡山県" & vbTab & "岡山市中区" & vbTab & "藤原"
        sZ(74) = "703-8246"   '岡山県	岡山市中区	藤原光町
        sZ(75) = "岡山県" & vbTab & "岡山市中区" & vbTab & "藤原光町"
        sZ(76) = "703-8247"   '岡山県	岡山市中区	さい東町
        sZ(77) = "岡山県" & vbTab & "岡山市中区" & vbTab & "さい東町"
        sZ(78) = "703-8248"   '岡山県	岡山市中区	さい
        sZ(79) = "岡山県" & vbTab & "岡山市中区" & vbTab & "さい"
        sZ(80) = "703-8251"   '岡山県	岡山市中区	竹田
        sZ(81) = "岡山県" & vbTab & "岡山市中区" & vbTab & "竹田"
        sZ(82) = "703-8252"   '岡山県	岡山市中区	中島
        sZ(83) = "岡山県" & vbTab & "岡山市中区" & vbTab & "中島"
        sZ(84) = "703-8253"   '岡山県	岡山市中区	八幡東町
        sZ(85) = "岡山県" & vbTab & "岡山市中区" & vbTab & "八幡東町"
        sZ(86) = "703-8254"   '岡山県	岡山市中区	八幡
        sZ(87) = "岡山県" & vbTab & "岡山市中区" & vbTab & "八幡"
        sZ(88) = "703-8255"   '岡山県	岡山市中区	東川原
        sZ(89) = "岡山県" & vbTab & "岡山市中区" & vbTab & "東川原"
        sZ(90) = "703-8256"   '岡山県	岡山市中区	浜
        sZ(91) = "岡山県" & vbTab & "岡山市中区" & vbTab & "浜"
        ' 後楽園 is recorded under 岡山市北区, although the codes on either side of it are 中区.
        sZ(92) = "703-8257"   '岡山県	岡山市北区	後楽園
        sZ(93) = "岡山県" & vbTab & "岡山市北区" & vbTab & "後楽園"
        sZ(94) = "703-8258"   '岡山県	岡山市中区	西川原
        sZ(95) = "岡山県" & vbTab & "岡山市中区" & vbTab & "西川原"
        sZ(96) = "703-8261"   '岡山県	岡山市中区	海吉
        sZ(97) = "岡山県" & vbTab & "岡山市中区" & vbTab & "海吉"
        sZ(98) = "703-8262"   '岡山県	岡山市中区	福泊
        sZ(99) = "岡山県" & vbTab & "岡山市中区" & vbTab & "福泊"
        sZ(100) = "703-8263"  '岡山県	岡山市中区	倉益
        sZ(101) = "岡山県" & vbTab & "岡山市中区" & vbTab & "倉益"
        sZ(102) = "703-8264"  '岡山県	岡山市中区	倉富
        sZ(103) = "岡山県" & vbTab & "岡山市中区" & vbTab & "倉富"
        sZ(104) = "703-8265"  '岡山県	岡山市中区	倉田
        sZ(105) = "岡山県" & vbTab & "岡山市中区" & vbTab & "倉田"
        sZ(106) = "703-8266"  '岡山県	岡山市中区	湊
        sZ(107) = "岡山県" & vbTab & "岡山市中区" & vbTab & "湊"
        sZ(108) = "703-8267"  '岡山県	岡山市中区	山崎
        sZ(109) = "岡山県" & vbTab & "岡山市中区" & vbTab & "山崎"
        sZ(110) = "703-8271"  '岡山県	岡山市中区	円山
        sZ(111) = "岡山県" & vbTab & "岡山市中区" & vbTab & "円山"
        sZ(112) = "703-8272"  '岡山県	岡山市中区	奥市
        sZ(113) = "岡山県" & vbTab & "岡山市中区" & vbTab & "奥市"
        sZ(114) = "703-8273"  '岡山県	岡山市中区	門田文化町
        sZ(115) = "岡山県" & vbTab & "岡山市中区" & vbTab & "門田文化町"
        sZ(116) = "703-8274"  '岡山県	岡山市中区	門田本町
        sZ(117) = "岡山県" & vbTab & "岡山市中区" & vbTab & "門田本町"
        sZ(118) = "703-8275"  '岡山県	岡山市中区	門田屋敷
        sZ(119) = "岡山県" & vbTab & "岡山市中区" & vbTab & "門田屋敷"
        sZ(120) = "703-8276"  '岡山県	岡山市中区	門田屋敷本町
        sZ(121) = "岡山県" & vbTab & "岡山市中区" & vbTab & "門田屋敷本町"
        sZ(122) = "703-8277"  '岡山県	岡山市中区	御成町
        sZ(123) = "岡山県" & vbTab & "岡山市中区" & vbTab & "御成町"
        sZ(124) = "703-8278"  '岡山県	岡山市中区	古京町
        sZ(125) = "岡山県" & vbTab & "岡山市中区" & vbTab & "古京町"
        sZ(126) = "703-8281"  '岡山県	岡山市中区	東山
        sZ(127) = "岡山県" & vbTab & "岡山市中区" & vbTab & "東山"
        sZ(128) = "703-8282"  '岡山県	岡山市中区	平井
        sZ(129) = "岡山県" & vbTab & "岡山市中区" & vbTab & "平井"
        sZ(130) = "703-8283"  '岡山県	岡山市中区	赤坂南新町
        sZ(131) = "岡山県" & vbTab & "岡山市中区" & vbTab & "赤坂南新町"
        sZ(132) = "703-8284"  '岡山県	岡山市中区	網浜
        sZ(133) = "岡山県" & vbTab & "岡山市中区" & vbTab & "網浜"
        sZ(134) = "703-8285"  '岡山県	岡山市中区	桜橋
        sZ(135) = "岡山県" & vbTab & "岡山市中区" & vbTab & "桜橋"
        sZ(136) = "703-8286"  '岡山県	岡山市中区	旭東町
        sZ(137) = "岡山県" & vbTab & "岡山市中区" & vbTab & "旭東町"
        sZ(138) = "703-8287"  '岡山県	岡山市中区	赤坂台
        sZ(139) = "岡山県" & vbTab & "岡山市中区" & vbTab & "赤坂台"
        sZ(140) = "703-8288"  '岡山県	岡山市中区	赤坂本町
        sZ(141) = "岡山県" & vbTab & "岡山市中区" & vbTab & "赤坂本町"
        sZ(142) = "703-8291"  '岡山県	岡山市中区	徳吉町
        sZ(143) = "岡山県" & vbTab & "岡山市中区" & vbTab & "徳吉町"
        sZ(144) = "703-8292"  '岡山県	岡山市中区	中納言町
        sZ(145) = "岡山県" & vbTab & "岡山市中区" & vbTab & "中納言町"
        sZ(146) = "703-8293"  '岡山県	岡山市中区	小橋町
        sZ(147) = "岡山県" & vbTab & "岡山市中区" & vbTab & "小橋町"
        sZ(148) = "703-8294"  '岡山県	岡山市中区	新京橋
        sZ(149) = "岡山県" & vbTab & "岡山市中区" & vbTab & "新京橋"
        sZ(150) = "703-8295"  '岡山県	岡山市中区	御幸町
        sZ(151) = "岡山県" & vbTab & "岡山市中区" & vbTab & "御幸町"
        sZ(152) = "703-8296"  '岡山県	岡山市中区	さくら住座
        sZ(153) = "岡山県" & vbTab & "岡山市中区" & vbTab & "さくら住座"
        sZ(154) = "703-8297"  '岡山県	岡山市中区	東中島町
        sZ(155) = "岡山県" & vbTab & "岡山市中区" & vbTab & "東中島町"
        sZ(156) = "703-8298"  '岡山県	岡山市中区	西中島町
        sZ(157) = "岡山県" & vbTab & "岡山市中区" & vbTab & "西中島町"
        ' The whole array goes to yubinSub, including both pairs for 703-8207.
        Return yubinSub(sCode, sZ)
    End Function

    '' 郵便番号リスト生成
    Private Function yubinListProc704(iCode As String) As String
        ' This builds the table for codes beginning 704; every record is in 岡山市東区. As with the
        ' other tables, it is rebuilt on each call and passed to yubinSub.
        Dim sCode As String = iCode
        ' 0 To 129 gives 130 slots, which is 65 pairs. Codes sit at even indexes and addresses at
        ' the following odd ones, and adding a pair means raising the bound by 2.
        Dim sZ(0 To 129) As String

        sZ(0) = "704-8101"    '岡山県	岡山市東区	西隆寺
        sZ(1) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西隆寺"
        sZ(2) = "704-8102"    '岡山県	岡山市東区	久保
        sZ(3) = "岡山県" & vbTab & "岡山市東区" & vbTab & "久保"
        sZ(4) = "704-8103"    '岡山県	岡山市東区	河本町
        sZ(5) = "岡山県" & vbTab & "岡山市東区" & vbTab & "河本町"
        sZ(6) = "704-8104"    '岡山県	岡山市東区	富崎
        sZ(7) = "岡山県" & vbTab & "岡山市東区" & vbTab & "富崎"
        sZ(8) = "704-8105"    '岡山県	岡山市東区	吉原
        sZ(9) = "岡山県" & vbTab & "岡山市東区" & vbTab & "吉原"
        sZ(10) = "704-8106"   '岡山県	岡山市東区	西庄
        sZ(11) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西庄"
        sZ(12) = "704-8107"   '岡山県	岡山市東区	福治
        sZ(13) = "岡山県" & vbTab & "岡山市東区" & vbTab & "福治"
        sZ(14) = "704-8111"   '岡山県	岡山市東区	西大寺北
        sZ(15) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺北"
        sZ(16) = "704-8112"   '岡山県	岡山市東区	西大寺上
        sZ(17) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺上"
        sZ(18) = "704-8113"   '岡山県	岡山市東区	西大寺
        sZ(19) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺"
        sZ(20) = "704-8114"   '岡山県	岡山市東区	西大寺東
        sZ(21) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺東"
        sZ(22) = "704-8115"   '岡山県	岡山市東区	向州
        sZ(23) = "岡山県" & vbTab & "岡山市東区" & vbTab & "向州"
        sZ(24) = "704-8116"   '岡山県	岡山市東区	西大寺中
        sZ(25) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺中"
        sZ(26) = "704-8117"   '岡山県	岡山市東区	西大寺南
        sZ(27) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺南"
        sZ(28) = "704-8121"   '岡山県	岡山市東区	西大寺射越
        sZ(29) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺射越"
        sZ(30) = "704-8122"   '岡山県	岡山市東区	西大寺新地
        sZ(31) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺新地"
        sZ(32) = "704-8123"   '岡山県	岡山市東区	西大寺門前
        sZ(33) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺門前"
        sZ(34) = "704-8124"   '岡山県	岡山市東区	西大寺五明
        sZ(35) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺五明"
        sZ(36) = "704-8125"   '岡山県	岡山市東区	西大寺川口
        sZ(37) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺川口"
        sZ(38) = "704-8126"   '岡山県	岡山市東区	西大寺浜
        sZ(39) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺浜"
        sZ(40) = "704-8127"   '岡山県	岡山市東区	西大寺新
        sZ(41) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺新"
        sZ(42) = "704-8131"   '岡山県	岡山市東区	長沼
        sZ(43) = "岡山県" & vbTab & "岡山市東区" & vbTab & "長沼"
        sZ(44) = "704-8132"   '岡山県	岡山市東区	邑久郷
        sZ(45) = "岡山県" & vbTab & "岡山市東区" & vbTab & "邑久郷"
        sZ(46) = "704-8133"   '岡山県	岡山市東区	宿毛
        sZ(47) = "岡山県" & vbTab & "岡山市東区" & vbTab & "宿毛"
        sZ(48) = "704-8134"   '岡山県	岡山市東区	北幸田
        sZ(49) = "岡山県" & vbTab & "岡山市東区" & vbTab & "北幸田"
        sZ(50) = "704-8135"   '岡山県	岡山市東区	東幸西
        sZ(51) = "岡山県" & vbTab & "岡山市東区" & vbTab & "東幸西"
        sZ(52) = "704-8136"   '岡山県	岡山市東区	西幸西
        sZ(53) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西幸西"
        sZ(54) = "704-8137"   '岡山県	岡山市東区	乙子
        sZ(55) = "岡山県" & vbTab & "岡山市東区" & vbTab & "乙子"
        sZ(56) = "704-8138"   '岡山県	岡山市東区	神崎町
        sZ(57) = "岡山県" & vbTab & "岡山市東区" & vbTab & "神崎町"
        sZ(58) = "704-8141"   '岡山県	岡山市東区	下阿知
        sZ(59) = "岡山県" & vbTab & "岡山市東区" & vbTab & "下阿知"
        sZ(60) = "704-8142"   '岡山県	岡山市東区	上阿知
        sZ(61) = "岡山県" & vbTab & "岡山市東区" & vbTab & "上阿知"
        sZ(62) = "704-8143"   '岡山県	岡山市東区	千手
        sZ(63) = "岡山県" & vbTab & "岡山市東区" & vbTab & "千手"
        sZ(64) = "704-8144"   '岡山県	岡山市東区	西大寺一宮
        sZ(65) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺一宮"
        sZ(66) = "704-8145"   '岡山県	岡山市東区	東幸崎
        sZ(67) = "岡山県" & vbTab & "岡山市東区" & vbTab & "東幸崎"
        sZ(68) = "704-8146"   '岡山県	岡山市東区	南水門町
        sZ(69) = "岡山県" & vbTab & "岡山市東区" & vbTab & "南水門町"
        sZ(70) = "704-8147"   '岡山県	岡山市東区	正儀
        sZ(71) = "岡山県" & vbTab & "岡山市東区" & vbTab & "正儀"
        sZ(72) = "704-8148"   '岡山県	岡山市東区	水門町
        sZ(73) = "岡山県" & vbTab & "岡山市東区" & vbTab & "水門町"
        sZ(74) = "704-8149"   '岡山県	岡山市東区	幸地崎町
        sZ(75) = "岡山県" & vbTab & "岡山市東区" & vbTab & "幸地崎町"
        sZ(76) = "704-8151"   '岡山県	岡山市東区	東片岡
        sZ(77) = "岡山県" & vbTab & "岡山市東区" & vbTab & "東片岡"
        sZ(78) = "704-8152"   '岡山県	岡山市東区	宝伝
        sZ(79) = "岡山県" & vbTab & "岡山市東区" & vbTab & "宝伝"
        sZ(80) = "704-8153"   '岡山県	岡山市東区	犬島
        sZ(81) = "岡山県" & vbTab & "岡山市東区" & vbTab & "犬島"
        ' 久々井 also appears in the 705 table under 備前市 with code 705-0024. District names repeat
        ' across cities, so only the code together with its own record identifies a place.
        sZ(82) = "704-8154"   '岡山県	岡山市東区	久々井
        sZ(83) = "岡山県" & vbTab & "岡山市東区" & vbTab & "久々井"
        sZ(84) = "704-8155"   '岡山県	岡山市東区	西片岡
        sZ(85) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西片岡"
        sZ(86) = "704-8161"   '岡山県	岡山市東区	九蟠
        sZ(87) = "岡山県" & vbTab & "岡山市東区" & vbTab & "九蟠"
        sZ(88) = "704-8162"   '岡山県	岡山市東区	豊田
        sZ(89) = "岡山県" & vbTab & "岡山市東区" & vbTab & "豊田"
        sZ(90) = "704-8163"   '岡山県	岡山市東区	升田
        sZ(91) = "岡山県" & vbTab & "岡山市東区" & vbTab & "升田"
        sZ(92) = "704-8164"   '岡山県	岡山市東区	光津
        sZ(93) = "岡山県" & vbTab & "岡山市東区" & vbTab & "光津"
        sZ(94) = "704-8165"   '岡山県	岡山市東区	政津
        sZ(95) = "岡山県" & vbTab & "岡山市東区" & vbTab & "政津"
        sZ(96) = "704-8166"   '岡山県	岡山市東区	君津
        sZ(97) = "岡山県" & vbTab & "岡山市東区" & vbTab & "君津"
        sZ(98) = "704-8171"   '岡山県	岡山市東区	目黒町
        sZ(99) = "岡山県" & vbTab & "岡山市東区" & vbTab & "目黒町"
        sZ(100) = "704-8172"  '岡山県	岡山市東区	大多羅町
        sZ(101) = "岡山県" & vbTab & "岡山市東区" & vbTab & "大多羅町"
        sZ(102) = "704-8173"  '岡山県	岡山市東区	可知
        sZ(103) = "岡山県" & vbTab & "岡山市東区" & vbTab & "可知"
        sZ(104) = "704-8174"  '岡山県	岡山市東区	松新町
        sZ(105) = "岡山県" & vbTab & "岡山市東区" & vbTab & "松新町"
        sZ(106) = "704-8175"  '岡山県	岡山市東区	益野町
        sZ(107) = "岡山県" & vbTab & "岡山市東区" & vbTab & "益野町"
        sZ(108) = "704-8176"  '岡山県	岡山市東区	中川町
        sZ(109) = "岡山県" & vbTab & "岡山市東区" & vbTab & "中川町"
        sZ(110) = "704-8181"  '岡山県	岡山市東区	浅越
        sZ(111) = "岡山県" & vbTab & "岡山市東区" & vbTab & "浅越"
        sZ(112) = "704-8182"  '岡山県	岡山市東区	広谷
        sZ(113) = "岡山県" & vbTab & "岡山市東区" & vbTab & "広谷"
        sZ(114) = "704-8183"  '岡山県	岡山市東区	西大寺松崎
        sZ(115) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺松崎"
        sZ(116) = "704-8184"  '岡山県	岡山市東区	富士見町
        sZ(117) = "岡山県" & vbTab & "岡山市東区" & vbTab & "富士見町"
        sZ(118) = "704-8191"  '岡山県	岡山市東区	西大寺中野
        sZ(119) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺中野"
        sZ(120) = "704-8192"  '岡山県	岡山市東区	西大寺中野本町
        sZ(121) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺中野本町"
        sZ(122) = "704-8193"  '岡山県	岡山市東区	金岡西町
        sZ(123) = "岡山県" & vbTab & "岡山市東区" & vbTab & "金岡西町"
        sZ(124) = "704-8194"  '岡山県	岡山市東区	金岡東町
        sZ(125) = "岡山県" & vbTab & "岡山市東区" & vbTab & "金岡東町"
        sZ(126) = "704-8195"  '岡山県	岡山市東区	西大寺金岡
        sZ(127) = "岡山県" & vbTab & "岡山市東区" & vbTab & "西大寺金岡"
        sZ(128) = "704-8196"  '岡山県	岡山市東区	金田
        sZ(129) = "岡山県" & vbTab & "岡山市東区" & vbTab & "金田"
        Return yubinSub(sCode, sZ)
    End Function

    '' 郵便番号リスト生成
    Private Function yubinListProc705(iCode As String) As String
        ' This builds the table for codes beginning 705; every record is in 備前市.
        Dim sCode As String = iCode
        ' 0 To 49 gives 50 slots, which is 25 pairs. Add 2 to the bound for each new pair.
        Dim sZ(0 To 49) As String

        ' The 0000 code is the city-wide entry with no district. It comes first, ahead of the
        ' numbered districts of the same city.
        sZ(0) = "705-0000"    '岡山県	備前市	
        ' The trailing vbTab is required. It keeps the record at three tab-separated fields with
        ' an empty district, so splitting on vbTab gives "岡山県", "備前市" and "". Without it the
        ' record would have only two fields.
        sZ(1) = "岡山県" & vbTab & "備前市" & vbTab
        sZ(2) = "705-0001"    '岡山県	備前市	伊部
        sZ(3) = "岡山県" & vbTab & "備前市" & vbTab & "伊部"
        sZ(4) = "705-0002"    '岡山県	備前市	浦伊部
        sZ(5) = "岡山県" & vbTab & "備前市" & vbTab & "浦伊部"
        sZ(6) = "705-0003"    '岡山県	備前市	大内
        sZ(7) = "岡山県" & vbTab & "備前市" & vbTab & "大内"
        sZ(8) = "705-0011"    '岡山県	備前市	香登西
        sZ(9) = "岡山県" & vbTab & "備前市" & vbTab & "香登西"
        sZ(10) = "705-0012"   '岡山県	備前市	香登本
        sZ(11) = "岡山県" & vbTab & "備前市" & vbTab & "香登本"
        sZ(12) = "705-0013"   '岡山県	備前市	福田
        sZ(13) = "岡山県" & vbTab & "備前市" & vbTab & "福田"
        sZ(14) = "705-0014"   '岡山県	備前市	新庄
        sZ(15) = "岡山県" & vbTab & "備前市" & vbTab & "新庄"
        sZ(16) = "705-0015"   '岡山県	備前市	畠田
        sZ(17) = "岡山県" & vbTab & "備前市" & vbTab & "畠田"
        sZ(18) = "705-0016"   '岡山県	備前市	坂根
        sZ(19) = "岡山県" & vbTab & "備前市" & vbTab & "坂根"
        sZ(20) = "705-0021"   '岡山県	備前市	西片上
        sZ(21) = "岡山県" & vbTab & "備前市" & vbTab & "西片上"
        sZ(22) = "705-0022"   '岡山県	備前市	東片上
        sZ(23) = "岡山県" & vbTab & "備前市" & vbTab & "東片上"
        sZ(24) = "705-0023"   '岡山県	備前市	伊里中
        sZ(25) = "岡山県" & vbTab & "備前市" & vbTab & "伊里中"
        sZ(26) = "705-0024"   '岡山県	備前市	久々井
        sZ(27) = "岡山県" & vbTab & "備前市" & vbTab & "久々井"
        sZ(28) = "705-0025"   '岡山県	備前市	鶴海
        sZ(29) = "岡山県" & vbTab & "備前市" & vbTab & "鶴海"
        sZ(30) = "705-0026"   '岡山県	備前市	佐山
        sZ(31) = "岡山県" & vbTab & "備前市" & vbTab & "佐山"
        sZ(32) = "705-0031"   '岡山県	備前市	蕃山
        sZ(33) = "岡山県" & vbTab & "備前市" & vbTab & "蕃山"
        sZ(34) = "705-0032"   '岡山県	備前市	麻宇那
        sZ(35) = "岡山県" & vbTab & "備前市" & vbTab & "麻宇那"
        sZ(36) = "705-0033"   '岡山県	備前市	穂浪
        sZ(37) = "岡山県" & vbTab & "備前市" & vbTab & "穂浪"
        sZ(38) = "705-0034"   '岡山県	備前市	友延
        sZ(39) = "岡山県" & vbTab & "備前市" & vbTab & "友延"
        sZ(40) = "705-0035"   '岡山県	備前市	木谷
        sZ(41) = "岡山県" & vbTab & "備前市" & vbTab & "木谷"
        sZ(42) = "705-0036"   '岡山県	備前市	閑谷
        sZ(43) = "岡山県" & vbTab & "備前市" & vbTab & "閑谷"
        ' The numbering jumps from 705-0036 to 705-0131. Codes are not contiguous, so a record's
        ' index cannot be computed from its code.
        sZ(44) = "705-0131"   '岡山県	備前市	野谷
        sZ(45) = "岡山県" & vbTab & "備前市" & vbTab & "野谷"
        sZ(46) = "705-0132"   '岡山県	備前市	三石
        sZ(47) = "岡山県" & vbTab & "備前市" & vbTab & "三石"
        sZ(48) = "705-0133"   '岡山県	備前市	八木山
        sZ(49) = "岡山県" & vbTab & "備前市" & vbTab & "八木山"
        Return yubinSub(sCode, sZ)
    End Function

    '' 郵便番号リスト生成
    Private Function yubinListProc706(iCode As String) As String
        ' This builds the table for codes beginning 706; every record is in 玉野市.
        Dim sCode As String = iCode
        ' 0 To 93 gives 94 slots, which is 47 pairs, including the two that share 706-0314. Add 2
        ' to the bound for each new pair.
        Dim sZ(0 To 93) As String

        ' This is the city-wide 0000 entry for 玉野市. It has an empty district field, kept by the
        ' trailing vbTab on the next line.
        sZ(0) = "706-0000"    '岡山県	玉野市	
        sZ(1) = "岡山県" & vbTab & "玉野市" & vbTab
        sZ(2) = "706-0001"    '岡山県	玉野市	田井
        sZ(3) = "岡山県" & vbTab & "玉野市" & vbTab & "田井"
        sZ(4) = "706-0002"    '岡山県	玉野市	築港
        sZ(5) = "岡山県" & vbTab & "玉野市" & vbTab & "築港"
        sZ(6) = "706-0011"    '岡山県	玉野市	宇野
        sZ(7) = "岡山県" & vbTab & "玉野市" & vbTab & "宇野"
        sZ(8) = "706-0012"    '岡山県	玉野市	玉
        sZ(9) = "岡山県" & vbTab & "玉野市" & vbTab & "玉"
        sZ(10) = "706-0013"   '岡山県	玉野市	奥玉
        sZ(11) = "岡山県" & vbTab & "玉野市" & vbTab & "奥玉"
        sZ(12) = "706-0014"   '岡山県	玉野市	玉原
        sZ(13) = "岡山県" & vbTab & "玉野市" & vbTab & "玉原"
        sZ(14) = "706-0021"   '岡山県	玉野市	和田
        sZ(15) = "岡山県" & vbTab & "玉野市" & vbTab & "和田"
        sZ(16) = "706-0022"   '岡山県	玉野市	向日比
        sZ(17) = "岡山県" & vbTab & "玉野市" & vbTab & "向日比"
        sZ(18) = "706-0023"   '岡山県	玉野市	深井町
        sZ(19) = "岡山県" & vbTab & "玉野市" & vbTab & "深井町"
        sZ(20) = "706-0024"   '岡山県	玉野市	御崎
        sZ(21) = "岡山県" & vbTab & "玉野市" & vbTab & "御崎"
        sZ(22) = "706-0025"   '岡山県	玉野市	明神町
        sZ(23) = "岡山県" & vbTab & "玉野市" & vbTab & "明神町"
        sZ(24) = "706-0026"   '岡山県	玉野市	羽根崎町
        sZ(25) = "岡山県" & vbTab & "玉野市" & vbTab & "羽根崎町"
        sZ(26) = "706-0027"   '岡山県	玉野市	日比
        sZ(27) = "岡山県" & vbTab & "玉野市" & vbTab & "日比"
        sZ(28) = "706-0028"   '岡山県	玉野市	渋川
        sZ(29) = "岡山県" & vbTab & "玉野市" & vbTab & "渋川"
        sZ(30) = "706-0131"   '岡山県	玉野市	東紅陽台
        sZ(31) = "岡山県" & vbTab & "玉野市" & vbTab & "東紅陽台"
        sZ(32) = "706-0132"   '岡山県	玉野市	用吉
        sZ(33) = "岡山県" & vbTab & "玉野市" & vbTab & "用吉"
        sZ(34) = "706-0133"   '岡山県	玉野市	宇藤木
        sZ(35) = "岡山県" & vbTab & "玉野市" & vbTab & "宇藤木"
        sZ(36) = "706-0134"   '岡山県	玉野市	東高崎
        sZ(37) = "岡山県" & vbTab & "玉野市" & vbTab & "東高崎"
        sZ(38) = "706-0141"   '岡山県	玉野市	槌ケ原
        sZ(39) = "岡山県" & vbTab & "玉野市" & vbTab & "槌ケ原"
        sZ(40) = "706-0142"   '岡山県	玉野市	迫間
        sZ(41) = "岡山県" & vbTab & "玉野市" & vbTab & "迫間"
        sZ(42) = "706-0143"   '岡山県	玉野市	木目
        sZ(43) = "岡山県" & vbTab & "玉野市" & vbTab & "木目"
        sZ(44) = "706-0144"   '岡山県	玉野市	小島地
        sZ(45) = "岡山県" & vbTab & "玉野市" & vbTab & "小島地"
        sZ(46) = "706-0151"   '岡山県	玉野市	長尾
        sZ(47) = "岡山県" & vbTab & "玉野市" & vbTab & "長尾"
        sZ(48) = "706-0152"   '岡山県	玉野市	永井
        sZ(49) = "岡山県" & vbTab & "玉野市" & vbTab & "永井"
        sZ(50) = "706-0153"   '岡山県	玉野市	滝
        sZ(51) = "岡山県" & vbTab & "玉野市" & vbTab & "滝"
        sZ(52) = "706-0154"   '岡山県	玉野市	広岡
        sZ(53) = "岡山県" & vbTab & "玉野市" & vbTab & "広岡"
        sZ(54) = "706-0221"   '岡山県	玉野市	八浜町八浜
        sZ(55) = "岡山県" & vbTab & "玉野市" & vbTab & "八浜町八浜"
        sZ(56) = "706-0222"   '岡山県	玉野市	八浜町見石
        sZ(57) = "岡山県" & vbTab & "玉野市" & vbTab & "八浜町見石"
        sZ(58) = "706-0223"   '岡山県	玉野市	八浜町波知
        sZ(59) = "岡山県" & vbTab & "玉野市" & vbTab & "八浜町波知"
        sZ(60) = "706-0224"   '岡山県	玉野市	八浜町大崎
        sZ(61) = "岡山県" & vbTab & "玉野市" & vbTab & "八浜町大崎"
        sZ(62) = "706-0225"   '岡山県	玉野市	南七区
        sZ(63) = "岡山県" & vbTab & "玉野市" & vbTab & "南七区"
        sZ(64) = "706-0226"   '岡山県	玉野市	東七区
        sZ(65) = "岡山県" & vbTab & "玉野市" & vbTab & "東七区"
        sZ(66) = "706-0301"   '岡山県	玉野市	北方
        sZ(67) = "岡山県" & vbTab & "玉野市" & vbTab & "北方"
        sZ(68) = "706-0302"   '岡山県	玉野市	下山坂
        sZ(69) = "岡山県" & vbTab & "玉野市" & vbTab & "下山坂"
        sZ(70) = "706-0303"   '岡山県	玉野市	上山坂
        sZ(71) = "岡山県" & vbTab & "玉野市" & vbTab & "上山坂"
        sZ(72) = "706-0304"   '岡山県	玉野市	番田
        sZ(73) = "岡山県" & vbTab & "玉野市" & vbTab & "番田"
        sZ(74) = "706-0305"   '岡山県	玉野市	胸上
        sZ(75) = "岡山県" & vbTab & "玉野市" & vbTab & "胸上"
        sZ(76) = "706-0306"   '岡山県	玉野市	石島
        sZ(77) = "岡山県" & vbTab & "玉野市" & vbTab & "石島"
        sZ(78) = "706-0311"   '岡山県	玉野市	梶岡
        sZ(79) = "岡山県" & vbTab & "玉野市" & vbTab & "梶岡"
        sZ(80) = "706-0312"   '岡山県	玉野市	東田井地
        sZ(81) = "岡山県" & vbTab & "玉野市" & vbTab & "東田井地"
        sZ(82) = "706-0313"   '岡山県	玉野市	西田井地
        sZ(83) = "岡山県" & vbTab & "玉野市" & vbTab & "西田井地"
        sZ(84) = "706-0314"   '岡山県	玉野市	東野崎
        sZ(85) = "岡山県" & vbTab & "玉野市" & vbTab & "東野崎"
        ' 706-0314 occurs a second time here, for 山田 after 東野崎. The code alone maps to two
        ' districts, and both pairs reach yubinSub in this order.
        sZ(86) = "706-0314"   '岡山県	玉野市	山田
        sZ(87) = "岡山県" & vbTab & "玉野市" & vbTab & "山田"
        sZ(88) = "706-0315"   '岡山県	玉野市	後閑
        sZ(89) = "岡山県" & vbTab & "玉野市" & vbTab & "後閑"
        sZ(90) = "706-0316"   '岡山県	玉野市	沼
        sZ(91) = "岡山県" & vbTab & "玉野市" & vbTab & "沼"
        sZ(92) = "706-0317"   '岡山県	玉野市	大薮
        sZ(93) = "岡山県" & vbTab & "玉野市" & vbTab & "大薮"
        Return yubinSub(sCode, sZ)
    End Function

    '' 郵便番号リスト生成
    Private Function yubinListProc707(iCode As String) As String
        ' This builds the table for codes beginning 707, which covers 美作市 and then 英田郡西粟倉村.
        Dim sCode As String = iCode
        ' 0 To 191 gives 192 slots, which is 96 pairs: 89 for 美作市 (indexes 0 to 177) and 7 for
        ' 英田郡西粟倉村 (indexes 178 to 191). Add 2 to the bound for each new pair.
        Dim sZ(0 To 191) As String

        ' This is the city-wide 0000 entry for 美作市. Its address line ends in vbTab so that the
        ' district field is empty but present.
        sZ(0) = "707-0000"    '岡山県	美作市	
        sZ(1) = "岡山県" & vbTab & "美作市" & vbTab
        sZ(2) = "707-0001"    '岡山県	美作市	上相
        sZ(3) = "岡山県" & vbTab & "美作市" & vbTab & "上相"
        sZ(4) = "707-0002"    '岡山県	美作市	中尾
        sZ(5) = "岡山県" & vbTab & "美作市" & vbTab & "中尾"
        sZ(6) = "707-0003"    '岡山県	美作市	明見
        sZ(7) = "岡山県" & vbTab & "美作市" & vbTab & "明見"
        sZ(8) = "707-0004"    '岡山県	美作市	入田
        sZ(9) = "岡山県" & vbTab & "美作市" & vbTab & "入田"
        sZ(10) = "707-0005"   '岡山県	美作市	大井が丘
        sZ(11) = "岡山県" & vbTab & "美作市" & vbTab & "大井が丘"
        sZ(12) = "707-0011"   '岡山県	美作市	和田
        sZ(13) = "岡山県" & vbTab & "美作市" & vbTab & "和田"
        sZ(14) = "707-0012"   '岡山県	美作市	田殿
        sZ(15) = "岡山県" & vbTab & "美作市" & vbTab & "田殿"
        sZ(16) = "707-0013"   '岡山県	美作市	吉
        sZ(17) = "岡山県" & vbTab & "美作市" & vbTab & "吉"
        sZ(18) = "707-0014"   '岡山県	美作市	北山
        sZ(19) = "岡山県" & vbTab & "美作市" & vbTab & "北山"
        sZ(20) = "707-0015"   '岡山県	美作市	豊国原
        sZ(21) = "岡山県" & vbTab & "美作市" & vbTab & "豊国原"
        sZ(22) = "707-0016"   '岡山県	美作市	下香山
        sZ(23) = "岡山県" & vbTab & "美作市" & vbTab & "下香山"
        sZ(24) = "707-0021"   '岡山県	美作市	楢原中
        sZ(25) = "岡山県" & vbTab & "美作市" & vbTab & "楢原中"
        sZ(26) = "707-0022"   '岡山県	美作市	楢原上
        sZ(27) = "岡山県" & vbTab & "美作市" & vbTab & "楢原上"
        sZ(28) = "707-0023"   '岡山県	美作市	平福
        sZ(29) = "岡山県" & vbTab & "美作市" & vbTab & "平福"
        sZ(30) = "707-0024"   '岡山県	美作市	楢原下
        sZ(31) = "岡山県" & vbTab & "美作市" & vbTab & "楢原下"
        sZ(32) = "707-0025"   '岡山県	美作市	栄町
        sZ(33) = "岡山県" & vbTab & "美作市" & vbTab & "栄町"
        sZ(34) = "707-0031"   '岡山県	美作市	山口
        sZ(35) = "岡山県" & vbTab & "美作市" & vbTab & "山口"
        sZ(36) = "707-0032"   '岡山県	美作市	山外野
        sZ(37) = "岡山県" & vbTab & "美作市" & vbTab & "山外野"
        sZ(38) = "707-0033"   '岡山県	美作市	大原
        sZ(39) = "岡山県" & vbTab & "美作市" & vbTab & "大原"
        sZ(40) = "707-0034"   '岡山県	美作市	猪臥
        sZ(41) = "岡山県" & vbTab & "美作市" & vbTab & "猪臥"
        sZ(42) = "707-0035"   '岡山県	美作市	平田
        sZ(43) = "岡山県" & vbTab & "美作市" & vbTab & "平田"
        sZ(44) = "707-0036"   '岡山県	美作市	北原
        sZ(45) = "岡山県" & vbTab & "美作市" & vbTab & "北原"
        sZ(46) = "707-0037"   '岡山県	美作市	友野
        sZ(47) = "岡山県" & vbTab & "美作市" & vbTab & "友野"
        sZ(48) = "707-0041"   '岡山県	美作市	林野
        sZ(49) = "岡山県" & vbTab & "美作市" & vbTab & "林野"
        sZ(50) = "707-0042"   '岡山県	美作市	朽木
        sZ(51) = "岡山県" & vbTab & "美作市" & vbTab & "朽木"
        sZ(52) = "707-0043"   '岡山県	美作市	海内
        sZ(53) = "岡山県" & vbTab & "美作市" & vbTab & "海内"
        sZ(54) = "707-0044"   '岡山県	美作市	海田
        sZ(55) = "岡山県" & vbTab & "美作市" & vbTab & "海田"
        sZ(56) = "707-0045"   '岡山県	美作市	巨勢
        sZ(57) = "岡山県" & vbTab & "美作市" & vbTab & "巨勢"
        sZ(58) = "707-0046"   '岡山県	美作市	三倉田
        sZ(59) = "岡山県" & vbTab & "美作市" & vbTab & "三倉田"
        sZ(60) = "707-0051"   '岡山県	美作市	稲穂
        sZ(61) = "岡山県" & vbTab & "美作市" & vbTab & "稲穂"
        sZ(62) = "707-0052"   '岡山県	美作市	位田
        sZ(63) = "岡山県" & vbTab & "美作市" & vbTab & "位田"
        sZ(64) = "707-0053"   '岡山県	美作市	安蘇
        sZ(65) = "岡山県" & vbTab & "美作市" & vbTab & "安蘇"
        sZ(66) = "707-0054"   '岡山県	美作市	岩見田
        sZ(67) = "岡山県" & vbTab & "美作市" & vbTab & "岩見田"
        sZ(68) = "707-0055"   '岡山県	美作市	金原
        sZ(69) = "岡山県" & vbTab & "美作市" & vbTab & "金原"
        sZ(70) = "707-0056"   '岡山県	美作市	長内
        sZ(71) = "岡山県" & vbTab & "美作市" & vbTab & "長内"
        sZ(72) = "707-0057"   '岡山県	美作市	則平
        sZ(73) = "岡山県" & vbTab & "美作市" & vbTab & "則平"
        sZ(74) = "707-0061"   '岡山県	美作市	中山
        sZ(75) = "岡山県" & vbTab & "美作市" & vbTab & "中山"
        sZ(76) = "707-0062"   '岡山県	美作市	湯郷
        sZ(77) = "岡山県" & vbTab & "美作市" & vbTab & "湯郷"
        sZ(78) = "707-0063"   '岡山県	美作市	北坂
        sZ(79) = "岡山県" & vbTab & "美作市" & vbTab & "北坂"
        sZ(80) = "707-0064"   '岡山県	美作市	殿所
        sZ(81) = "岡山県" & vbTab & "美作市" & vbTab & "殿所"
        sZ(82) = "707-0065"   '岡山県	美作市	青木
        sZ(83) = "岡山県" & vbTab & "美作市" & vbTab & "青木"
        sZ(84) = "707-0066"   '岡山県	美作市	下大谷
        sZ(85) = "岡山県" & vbTab & "美作市" & vbTab & "下大谷"
        sZ(86) = "707-0067"   '岡山県	美作市	奥大谷
        sZ(87) = "岡山県" & vbTab & "美作市" & vbTab & "奥大谷"
        sZ(88) = "707-0111"   '岡山県	美作市	久賀
        sZ(89) = "岡山県" & vbTab & "美作市" & vbTab & "久賀"
        sZ(90) = "707-0112"   '岡山県	美作市	余野
        sZ(91) = "岡山県" & vbTab & "美作市" & vbTab & "余野"
        sZ(92) = "707-0113"   '岡山県	美作市	真加部
        sZ(93) = "岡山県" & vbTab & "美作市" & vbTab & "真加部"
        sZ(94) = "707-0121"   '岡山県	美作市	長谷内
        sZ(95) = "岡山県" & vbTab & "美作市" & vbTab & "長谷内"
        sZ(96) = "707-0122"   '岡山県	美作市	馬形
        sZ(97) = "岡山県" & vbTab & "美作市" & vbTab & "馬形"
        sZ(98) = "707-0123"   '岡山県	美作市	宗掛
        sZ(99) = "岡山県" & vbTab & "美作市" & vbTab & "宗掛"
        sZ(100) = "707-0124"  '岡山県	美作市	大町
        sZ(101) = "岡山県" & vbTab & "美作市" & vbTab & "大町"
        sZ(102) = "707-0131"  '岡山県	美作市	河内
        sZ(103) = "岡山県" & vbTab & "美作市" & vbTab & "河内"
        sZ(104) = "707-0132"  '岡山県	美作市	小畑
        sZ(105) = "岡山県" & vbTab & "美作市" & vbTab & "小畑"
        sZ(106) = "707-0133"  '岡山県	美作市	杉原
        sZ(107) = "岡山県" & vbTab & "美作市" & vbTab & "杉原"
        sZ(108) = "707-0134"  '岡山県	美作市	矢田
        sZ(109) = "岡山県" & vbTab & "美作市" & vbTab & "矢田"
        sZ(110) = "707-0201"  '岡山県	美作市	梶並
        sZ(111) = "岡山県" & vbTab & "美作市" & vbTab & "梶並"
        sZ(112) = "707-0202"  '岡山県	美作市	楮
        sZ(113) = "岡山県" & vbTab & "美作市" & vbTab & "楮"
        sZ(114) = "707-0203"  '岡山県	美作市	真殿
        sZ(115) = "岡山県" & vbTab & "美作市" & vbTab & "真殿"
        sZ(116) = "707-0204"  '岡山県	美作市	右手
        sZ(117) = "岡山県" & vbTab & "美作市" & vbTab & "右手"
        sZ(118) = "707-0205"  '岡山県	美作市	東谷上
        sZ(119) = "岡山県" & vbTab & "美作市" & vbTab & "東谷上"
        sZ(120) = "707-0206"  '岡山県	美作市	東谷下
        sZ(121) = "岡山県" & vbTab & "美作市" & vbTab & "東谷下"
        sZ(122) = "707-0401"  '岡山県	美作市	後山
        sZ(123) = "岡山県" & vbTab & "美作市" & vbTab & "後山"
        sZ(124) = "707-0402"  '岡山県	美作市	中谷
        sZ(125) = "岡山県" & vbTab & "美作市" & vbTab & "中谷"
        sZ(126) = "707-0403"  '岡山県	美作市	東青野
        sZ(127) = "岡山県" & vbTab & "美作市" & vbTab & "東青野"
        sZ(128) = "707-0404"  '岡山県	美作市	太田
        sZ(129) = "岡山県" & vbTab & "美作市" & vbTab & "太田"
        sZ(130) = "707-0405"  '岡山県	美作市	野原
        sZ(131) = "岡山県" & vbTab & "美作市" & vbTab & "野原"
        sZ(132) = "707-0406"  '岡山県	美作市	東吉田
        sZ(133) = "岡山県" & vbTab & "美作市" & vbTab & "東吉田"
        sZ(134) = "707-0407"  '岡山県	美作市	川東
        sZ(135) = "岡山県" & vbTab & "美作市" & vbTab & "川東"
        sZ(136) = "707-0411"  '岡山県	美作市	江ノ原
        sZ(137) = "岡山県" & vbTab & "美作市" & vbTab & "江ノ原"
        sZ(138) = "707-0412"  '岡山県	美作市	古町
        sZ(139) = "岡山県" & vbTab & "美作市" & vbTab & "古町"
        sZ(140) = "707-0413"  '岡山県	美作市	中町
        sZ(141) = "岡山県" & vbTab & "美作市" & vbTab & "中町"
        sZ(142) = "707-0414"  '岡山県	美作市	西町
        sZ(143) = "岡山県" & vbTab & "美作市" & vbTab & "西町"
        sZ(144) = "707-0415"  '岡山県	美作市	宮本
        sZ(145) = "岡山県" & vbTab & "美作市" & vbTab & "宮本"
        sZ(146) = "707-0416"  '岡山県	美作市	今岡
        sZ(147) = "岡山県" & vbTab & "美作市" & vbTab & "今岡"
        sZ(148) = "707-0417"  '岡山県	美作市	下町
        sZ(149) = "岡山県" & vbTab & "美作市" & vbTab & "下町"
        sZ(150) = "707-0421"  '岡山県	美作市	川上
        sZ(151) = "岡山県" & vbTab & "美作市" & vbTab & "川上"
        sZ(152) = "707-0422"  '岡山県	美作市	笹岡
        sZ(153) = "岡山県" & vbTab & "美作市" & vbTab & "笹岡"
        sZ(154) = "707-0423"  '岡山県	美作市	小原田
        sZ(155) = "岡山県" & vbTab & "美作市" & vbTab & "小原田"
        sZ(156) = "707-0424"  '岡山県	美作市	野形
        sZ(157) = "岡山県" & vbTab & "美作市" & vbTab & "野形"
        sZ(158) = "707-0425"  '岡山県	美作市	下庄町
        sZ(159) = "岡山県" & vbTab & "美作市" & vbTab & "下庄町"
        sZ(160) = "707-0426"  '岡山県	美作市	桂坪
        sZ(161) = "岡山県" & vbTab & "美作市" & vbTab & "桂坪"
        sZ(162) = "707-0427"  '岡山県	美作市	滝
        sZ(163) = "岡山県" & vbTab & "美作市" & vbTab & "滝"
        sZ(164) = "707-0431"  '岡山県	美作市	田井
        sZ(165) = "岡山県" & vbTab & "美作市" & vbTab & "田井"
        sZ(166) = "707-0432"  '岡山県	美作市	赤田
        sZ(167) = "岡山県" & vbTab & "美作市" & vbTab & "赤田"
        sZ(168) = "707-0433"  '岡山県	美作市	立石
        sZ(169) = "岡山県" & vbTab & "美作市" & vbTab & "立石"
        sZ(170) = "707-0434"  '岡山県	美作市	壬生
        sZ(171) = "岡山県" & vbTab & "美作市" & vbTab & "壬生"
        sZ(172) = "707-0435"  '岡山県	美作市	沢田
        sZ(173) = "岡山県" & vbTab & "美作市" & vbTab & "沢田"
        sZ(174) = "707-0436"  '岡山県	美作市	川戸
        sZ(175) = "岡山県" & vbTab & "美作市" & vbTab & "川戸"
        sZ(176) = "707-0437"  '岡山県	美作市	粟野
        sZ(177) = "岡山県" & vbTab & "美作市" & vbTab & "粟野"
        ' From 707-0500 the records belong to 英田郡西粟倉村, not 美作市. This table therefore spans two
        ' municipalities, and the second one has its own city-wide 0000 entry with an empty
        ' district field.
        sZ(178) = "707-0500"  '岡山県	英田郡西粟倉村	
        ' This uses the same trailing-vbTab rule as the other 0000 entries, so the district field
        ' is empty but still present.
        sZ(179) = "岡山県" & vbTab & "英田郡西粟倉村" & vbTab
        sZ(180) = "707-0501"  '岡山県	英田郡西粟倉村	大茅
        sZ(181) = "岡山県" & vbTab & "英田郡西粟倉村" & vbTab & "大茅"
        sZ(182) = "707-0502"  '岡山県	英田郡西粟倉村	坂根
        sZ(183) = "岡山県" & vbTab & "英田郡西粟倉村" & vbTab & "坂根"
        sZ(184) = "707-0503"  '岡山県	英田郡西粟倉村	影石
        sZ(185) = "岡山県" & vbTab & "英田郡西粟倉村" & vbTab & "影石"
        sZ(186) = "707-0504"  '岡山県	英田郡西粟倉村	長尾
        sZ(187) = "岡山県" & vbTab & "英田郡西粟倉村" & vbTab & "長尾"
        sZ(188) = "707-0505"  '岡山県	英田郡西粟倉村	筏津
        sZ(189) = "岡山県" & vbTab & "英田郡西粟倉村" & vbTab & "筏津"
        sZ(190) = "707-0506"  '岡山県	英田郡西粟倉村	知社
        sZ(191) = "岡山県" & vbTab & "英田郡西粟倉村" & vbTab & "知社"
        ' Both municipalities' records reach yubinSub in one array, in ascending code order.
        Return yubinSub(sCode, sZ)
    End Function

End Class
