' Maps postal codes that start with 898 to a prefecture, city and town. It does this by filling a
' local string array with 88 code and address pairs in fixed slots, then handing that array and
' the caller's code to yubinSub. The array alternates a hyphenated code with its tab-separated
' address. It covers 枕崎市 first and then a few codes in 南さつま市. yubinSub does the matching, and its
' result is what yubinListProc898 returns. Each entry is a plain literal; the only thing linking
' them is the slot order, so every code must sit directly before its own address.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Builds the table of postal codes from 898-0000 to 898-0221 and passes it with iCode to
    ''' yubinSub. The table is rebuilt on every call and nothing is kept between calls.
    ''' </summary>
    Private Function yubinListProc898(iCode As String) As String
        ' The bound 175 gives 176 slots, which hold 88 code and address pairs. Each pair takes two
        ' slots, so adding or removing a pair means changing this bound by two. Slots that are
        ' never assigned stay Nothing, and a bound set too low throws IndexOutOfRangeException at
        ' the first assignment past it.
        Dim workArray(175) As String
        ' Holds whatever yubinSub returns. It is passed back unchanged.
        Dim ret As String
        ' Even slots hold the code in the hyphenated form "898-nnnn". The odd slot right after
        ' each one holds that code's address. Keep each pair next to each other in this order, or
        ' a code would line up with its neighbour's address. The codes run in ascending order.
        ' Numbers left out, such as 898-0010, 898-0019 and 898-0030, have no entry in this table.
        workArray(0) = "898-0000"
        ' Each address is prefecture, tab, city, tab, town. This entry ends with the tab and no
        ' town, so it still has three fields, the last one empty. A caller that splits on vbTab
        ' gets an empty town here instead of only two fields.
        workArray(1) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab
        ' For 898-0001 through 898-0009 the code slot is twice the last digit: 898-0003 sits at
        ' slot 6 and its address at slot 7. The gap at 898-0010 ends that pattern, so from there
        ' on a slot number cannot be worked out from the code and has to be counted from the
        ' entries above it.
        workArray(2) = "898-0001"
        workArray(3) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "松之尾町"
        workArray(4) = "898-0002"
        workArray(5) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "汐見町"
        workArray(6) = "898-0003"
        workArray(7) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "折口町"
        workArray(8) = "898-0004"
        workArray(9) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "港町"
        workArray(10) = "898-0005"
        workArray(11) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "中町"
        workArray(12) = "898-0006"
        workArray(13) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "泉町"
        workArray(14) = "898-0007"
        workArray(15) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "新町"
        workArray(16) = "898-0008"
        workArray(17) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "旭町"
        workArray(18) = "898-0009"
        workArray(19) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "恵比須町"
        ' 898-0010 is skipped, so 898-0011 takes slot 20, which is pair 10, not pair 11. Every
        ' later code sits one or more pairs earlier than its last digits suggest, and each further
        ' gap widens that offset.
        workArray(20) = "898-0011"
        workArray(21) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "緑町"
        workArray(22) = "898-0012"
        workArray(23) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "千代田町"
        workArray(24) = "898-0013"
        workArray(25) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "山手町"
        workArray(26) = "898-0014"
        workArray(27) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "東本町"
        workArray(28) = "898-0015"
        workArray(29) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "西本町"
        workArray(30) = "898-0016"
        workArray(31) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "高見町"
        workArray(32) = "898-0017"
        workArray(33) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "住吉町"
        workArray(34) = "898-0018"
        workArray(35) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "桜木町"
        ' 898-0019 and 898-0020 are both skipped. 898-0021 therefore lands at slot 36, pair 18,
        ' two pairs below where an unbroken run would put it.
        workArray(36) = "898-0021"
        workArray(37) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "東鹿篭"
        workArray(38) = "898-0022"
        workArray(39) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "宮田町"
        workArray(40) = "898-0023"
        workArray(41) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "若葉町"
        workArray(42) = "898-0024"
        workArray(43) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "西鹿篭"
        workArray(44) = "898-0025"
        workArray(45) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "立神本町"
        workArray(46) = "898-0026"
        workArray(47) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "大塚北町"
        workArray(48) = "898-0027"
        workArray(49) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "大塚西町"
        workArray(50) = "898-0028"
        workArray(51) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "大塚中町"
        workArray(52) = "898-0029"
        workArray(53) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "大塚南町"
        ' 898-0030 has no entry, so 898-0031 follows 898-0029 directly. Its town field 枕崎 is the
        ' same text as the city field without 市. It is still a separate third field, so the
        ' address keeps its three parts.
        workArray(54) = "898-0031"
        workArray(55) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "枕崎"
        ' 別府 here and 別府東町 and 別府西町 at slots 139 and 141 are three separate entries with three
        ' different codes. Each town text belongs to exactly one code in this table.
        workArray(56) = "898-0032"
        workArray(57) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "別府"
        workArray(58) = "898-0033"
        workArray(59) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "宮前町"
        workArray(60) = "898-0034"
        workArray(61) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "日之出町"
        workArray(62) = "898-0035"
        workArray(63) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "平田町"
        workArray(64) = "898-0036"
        workArray(65) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "明和町"
        workArray(66) = "898-0037"
        workArray(67) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "栄本町"
        workArray(68) = "898-0038"
        workArray(69) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "栄中町"
        ' 898-0039 and 898-0040 are skipped, so the run jumps from 898-0038 at slot 68 to 898-0041
        ' at slot 70.
        workArray(70) = "898-0041"
        workArray(71) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "塩屋北町"
        workArray(72) = "898-0042"
        workArray(73) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "塩屋南町"
        workArray(74) = "898-0043"
        workArray(75) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "火之神北町"
        workArray(76) = "898-0044"
        workArray(77) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "春日町"
        workArray(78) = "898-0045"
        workArray(79) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "立神北町"
        workArray(80) = "898-0046"
        workArray(81) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "園見本町"
        workArray(82) = "898-0047"
        workArray(83) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "園見西町"
        workArray(84) = "898-0048"
        workArray(85) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "火之神町"
        workArray(86) = "898-0049"
        workArray(87) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "火之神岬町"
        ' 898-0050 has no entry, so 898-0049 at slot 86 is followed directly by 898-0051 at slot
        ' 88.
        workArray(88) = "898-0051"
        workArray(89) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "中央町"
        workArray(90) = "898-0052"
        workArray(91) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "岩崎町"
        workArray(92) = "898-0053"
        workArray(93) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "木場町"
        workArray(94) = "898-0054"
        workArray(95) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "鹿篭麓町"
        workArray(96) = "898-0055"
        workArray(97) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "桜山西町"
        workArray(98) = "898-0056"
        workArray(99) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "美原町"
        workArray(100) = "898-0057"
        workArray(101) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "木原町"
        workArray(102) = "898-0058"
        workArray(103) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "岩戸町"
        ' 898-0059 and 898-0060 are skipped. The run steps from 898-0058 at slot 102 to 898-0061
        ' at slot 104.
        workArray(104) = "898-0061"
        workArray(105) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "桜山町"
        workArray(106) = "898-0062"
        workArray(107) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "寿町"
        workArray(108) = "898-0063"
        workArray(109) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "妙見町"
        workArray(110) = "898-0064"
        workArray(111) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "桜山本町"
        workArray(112) = "898-0065"
        workArray(113) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "桜山東町"
        workArray(114) = "898-0066"
        workArray(115) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "清水町"
        ' Four numbers, 898-0067 through 898-0070, have no entry. That is the widest gap among the
        ' 枕崎市 codes, so 898-0071 follows 898-0066 at the next even slot, 116.
        workArray(116) = "898-0071"
        workArray(117) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "美山町"
        workArray(118) = "898-0072"
        workArray(119) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "道野町"
        workArray(120) = "898-0073"
        workArray(121) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "桜山上町"
        workArray(122) = "898-0074"
        workArray(123) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "金山西町"
        workArray(124) = "898-0075"
        workArray(125) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "田布川町"
        workArray(126) = "898-0076"
        workArray(127) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "金山町"
        ' 898-0077 through 898-0079 are skipped, but 898-0080 has its own entry even though it
        ' ends in zero. Codes ending in zero cannot be assumed absent: 0010 through 0070 are
        ' missing, yet 0080 is present.
        workArray(128) = "898-0080"
        workArray(129) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "あけぼの町"
        workArray(130) = "898-0081"
        workArray(131) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "豊留町"
        workArray(132) = "898-0082"
        workArray(133) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "板敷本町"
        workArray(134) = "898-0083"
        workArray(135) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "板敷南町"
        workArray(136) = "898-0084"
        workArray(137) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "板敷西町"
        workArray(138) = "898-0085"
        workArray(139) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "別府東町"
        workArray(140) = "898-0086"
        workArray(141) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "別府西町"
        workArray(142) = "898-0087"
        workArray(143) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "瀬戸町"
        workArray(144) = "898-0088"
        workArray(145) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "国見町"
        workArray(146) = "898-0089"
        workArray(147) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "白沢北町"
        ' 898-0090 has no entry, so 898-0089 at slot 146 is followed by 898-0091 at slot 148.
        workArray(148) = "898-0091"
        workArray(149) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "白沢東町"
        workArray(150) = "898-0092"
        workArray(151) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "白沢西町"
        workArray(152) = "898-0093"
        workArray(153) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "仁田浦町"
        workArray(154) = "898-0094"
        workArray(155) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "駒水町"
        workArray(156) = "898-0095"
        workArray(157) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "下松町"
        workArray(158) = "898-0096"
        workArray(159) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "まかや町"
        workArray(160) = "898-0097"
        workArray(161) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "里町"
        workArray(162) = "898-0098"
        workArray(163) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "茅野町"
        ' 898-0099 at slot 164 is the last 枕崎市 code. Pairs 0 through 82 all carry 枕崎市 as the city
        ' field, and the next pair switches city.
        workArray(164) = "898-0099"
        workArray(165) = _
            "鹿児島県" & vbTab & _
            "枕崎市" & vbTab & _
            "小塚町"
        ' From here on the city is 南さつま市 instead of 枕崎市, and the prefecture is the same. The codes
        ' also jump from 898-0101 to 898-0211 and then to 898-0221, so every code in between has
        ' no entry.
        workArray(166) = "898-0101"
        ' The town field here holds 坊津町 and the district name run together, with no tab between
        ' them. The address therefore still splits into exactly three fields, and the district is
        ' part of the town text.
        workArray(167) = _
            "鹿児島県" & vbTab & _
            "南さつま市" & vbTab & _
            "坊津町坊"
        workArray(168) = "898-0102"
        workArray(169) = _
            "鹿児島県" & vbTab & _
            "南さつま市" & vbTab & _
            "坊津町泊"
        ' 898-0103 through 898-0210 have no entry, so 898-0211 follows 898-0102 at the next even
        ' slot, 170.
        workArray(170) = "898-0211"
        workArray(171) = _
            "鹿児島県" & vbTab & _
            "南さつま市" & vbTab & _
            "坊津町久志"
        workArray(172) = "898-0212"
        workArray(173) = _
            "鹿児島県" & vbTab & _
            "南さつま市" & vbTab & _
            "坊津町秋目"
        ' This pair fills slots 174 and 175, and 175 is the array's upper bound, so every slot
        ' from 0 to 175 is assigned and none stays Nothing. One more pair would need slots 176 and
        ' 177, and so a bound of 177.
        workArray(174) = "898-0221"
        workArray(175) = _
            "鹿児島県" & vbTab & _
            "南さつま市" & vbTab & _
            "大浦町"
        ' The lookup against iCode is left to yubinSub, along with what happens when a code is not
        ' in the table. This function does not check or reshape iCode first.
        ret = yubinSub(iCode, workArray)
        ' yubinSub receives the whole array, including the 南さつま市 pairs, so codes in both cities
        ' are looked up against the same table in one call.
        Return ret
    End Function

End Class
