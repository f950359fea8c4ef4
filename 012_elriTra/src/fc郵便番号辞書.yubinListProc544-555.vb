' Holds fixed postal-code tables for several prefixes in the 544–555 range, with one private
' function per three-digit prefix. Each function builds a fresh string array and passes it, with
' the caller's code, to yubinSub. The array is laid out in pairs: an even index holds a code
' written as three digits, a hyphen and four digits, and the next odd index holds that code's
' address as prefecture, municipality and town joined by tab characters. The functions share no
' state, because every call rebuilds its array from literals. The only order that matters is that
' all elements are assigned before the Return line passes the array on, and each function returns
' exactly what yubinSub returns.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Looks up a code against the 544 table. The array below is filled completely, then passed
    ''' with iCode to yubinSub, and yubinSub's return value becomes this function's result. Nothing
    ''' is cached, so all 42 strings are rebuilt on every call.
    ''' </summary>
    Private Function yubinListProc544(ByVal iCode As String) As String


        ' An upper bound of 41 gives 42 slots (indices 0 to 41), which is 21 code/address pairs.
        ' Adding a pair means raising the bound by 2, with the new code at an even index and its
        ' address right after it. Assigning past the bound throws IndexOutOfRangeException, and a
        ' bound larger than the filled range leaves the extra slots as Nothing.
        Dim buf(41) As String
        ' The code ending in 0000 covers the prefix as a whole. It pairs with an address whose
        ' town field is empty.
        buf(0) = "544-0000"
        ' The string ends in a tab with nothing after it, so it still has three tab-separated
        ' fields. Splitting on vbTab gives the prefecture, the municipality and an empty string.
        buf(1) = "大阪府" & vbTab & "大阪市生野区" & vbTab
        ' From here on, every address keeps the same prefecture and municipality and varies only
        ' in the town field. Codes rise in ascending order down the array, with gaps such as the
        ' jump from 0006 to 0011.
        buf(2) = "544-0001"
        buf(3) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "新今里"
        buf(4) = "544-0002"
        buf(5) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "小路"
        buf(6) = "544-0003"
        buf(7) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "小路東"
        buf(8) = "544-0004"
        buf(9) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "巽北"
        buf(10) = "544-0005"
        buf(11) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "中川"
        buf(12) = "544-0006"
        buf(13) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "中川東"
        buf(14) = "544-0011"
        buf(15) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "田島"
        buf(16) = "544-0012"
        buf(17) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "巽西"
        buf(18) = "544-0013"
        buf(19) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "巽中"
        buf(20) = "544-0014"
        buf(21) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "巽東"
        buf(22) = "544-0015"
        buf(23) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "巽南"
        buf(24) = "544-0021"
        buf(25) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "勝山南"
        buf(26) = "544-0022"
        buf(27) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "舎利寺"
        buf(28) = "544-0023"
        buf(29) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "林寺"
        buf(30) = "544-0024"
        buf(31) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "生野西"
        buf(32) = "544-0025"
        buf(33) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "生野東"
        buf(34) = "544-0031"
        buf(35) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "鶴橋"
        buf(36) = "544-0032"
        buf(37) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "中川西"
        buf(38) = "544-0033"
        buf(39) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "勝山北"
        buf(40) = "544-0034"
        buf(41) = "大阪府" & vbTab & "大阪市生野区" & vbTab & "桃谷"

        ' The whole array, including the leading 0000 pair, goes to yubinSub together with the
        ' caller's code. This function does no handling of its own for codes that are not in the
        ' table.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Uses the same build-then-delegate shape as the 544 function. The 545 table is the largest
    ''' here because one building has a separate code for each floor.
    ''' </summary>
    Private Function yubinListProc545(ByVal iCode As String) As String


        ' A bound of 173 gives 174 slots, or 87 pairs: 26 ordinary pairs at indices 0–51, 60
        ' per-floor pairs at 52–171, and one building-wide pair at 172–173. Keep this count in
        ' step with the assignments when editing.
        Dim buf(173) As String
        ' As in the other tables, index 0 holds the prefix-wide code and index 1 holds its address
        ' with an empty town field.
        buf(0) = "545-0000"
        buf(1) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab
        buf(2) = "545-0001"
        buf(3) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "天王寺町北"
        buf(4) = "545-0002"
        buf(5) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "天王寺町南"
        buf(6) = "545-0003"
        buf(7) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "美章園"
        buf(8) = "545-0004"
        buf(9) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "文の里"
        buf(10) = "545-0005"
        buf(11) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "三明町"
        buf(12) = "545-0011"
        buf(13) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "昭和町"
        buf(14) = "545-0012"
        buf(15) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "桃ケ池町"
        buf(16) = "545-0013"
        buf(17) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "長池町"
        buf(18) = "545-0014"
        buf(19) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "西田辺町"
        buf(20) = "545-0021"
        buf(21) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阪南町"
        buf(22) = "545-0022"
        buf(23) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "播磨町"
        buf(24) = "545-0023"
        buf(25) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "王子町"
        buf(26) = "545-0031"
        buf(27) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "橋本町"
        buf(28) = "545-0032"
        buf(29) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "晴明通"
        buf(30) = "545-0033"
        buf(31) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "相生通"
        buf(32) = "545-0034"
        buf(33) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野元町"
        buf(34) = "545-0035"
        buf(35) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "北畠"
        buf(36) = "545-0036"
        buf(37) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "万代"
        buf(38) = "545-0037"
        buf(39) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "帝塚山"
        buf(40) = "545-0041"
        buf(41) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "共立通"
        buf(42) = "545-0042"
        buf(43) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "丸山通"
        buf(44) = "545-0043"
        buf(45) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "松虫通"
        buf(46) = "545-0051"
        buf(47) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "旭町"
        buf(48) = "545-0052"
        buf(49) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋"
        buf(50) = "545-0053"
        buf(51) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "松崎町"
        ' Floor codes run upward from 6001. For floor n, the code sits at index 50 + 2n and its
        ' address at 51 + 2n, so floor 1 is at 52/53 and floor 60 is at 170/171. The town field is
        ' the street name, then the building name, a full-width space, and the floor number in
        ' full-width digits. Text written with half-width digits is therefore a different string.
        buf(52) = "545-6001"
        buf(53) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１階"
        buf(54) = "545-6002"
        buf(55) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２階"
        buf(56) = "545-6003"
        buf(57) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３階"
        buf(58) = "545-6004"
        buf(59) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４階"
        buf(60) = "545-6005"
        buf(61) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５階"
        buf(62) = "545-6006"
        buf(63) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　６階"
        buf(64) = "545-6007"
        buf(65) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　７階"
        buf(66) = "545-6008"
        buf(67) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　８階"
        buf(68) = "545-6009"
        buf(69) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　９階"
        buf(70) = "545-6010"
        buf(71) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１０階"
        buf(72) = "545-6011"
        buf(73) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１１階"
        buf(74) = "545-6012"
        buf(75) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１２階"
        buf(76) = "545-6013"
        buf(77) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１３階"
        buf(78) = "545-6014"
        buf(79) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１４階"
        buf(80) = "545-6015"
        buf(81) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１５階"
        buf(82) = "545-6016"
        buf(83) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１６階"
        buf(84) = "545-6017"
        buf(85) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１７階"
        buf(86) = "545-6018"
        buf(87) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１８階"
        buf(88) = "545-6019"
        buf(89) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　１９階"
        buf(90) = "545-6020"
        buf(91) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２０階"
        buf(92) = "545-6021"
        buf(93) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２１階"
        buf(94) = "545-6022"
        buf(95) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２２階"
        buf(96) = "545-6023"
        buf(97) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２３階"
        buf(98) = "545-6024"
        buf(99) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２４階"
        buf(100) = "545-6025"
        buf(101) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２５階"
        buf(102) = "545-6026"
        buf(103) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２６階"
        buf(104) = "545-6027"
        buf(105) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２７階"
        buf(106) = "545-6028"
        buf(107) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２８階"
        buf(108) = "545-6029"
        buf(109) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　２９階"
        buf(110) = "545-6030"
        buf(111) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３０階"
        buf(112) = "545-6031"
        buf(113) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３１階"
        buf(114) = "545-6032"
        buf(115) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３２階"
        buf(116) = "545-6033"
        buf(117) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３３階"
        buf(118) = "545-6034"
        buf(119) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３４階"
        buf(120) = "545-6035"
        buf(121) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３５階"
        buf(122) = "545-6036"
        buf(123) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３６階"
        buf(124) = "545-6037"
        buf(125) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３７階"
        buf(126) = "545-6038"
        buf(127) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３８階"
        buf(128) = "545-6039"
        buf(129) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　３９階"
        buf(130) = "545-6040"
        buf(131) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４０階"
        buf(132) = "545-6041"
        buf(133) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４１階"
        buf(134) = "545-6042"
        buf(135) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４２階"
        buf(136) = "545-6043"
        buf(137) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４３階"
        buf(138) = "545-6044"
        buf(139) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４４階"
        buf(140) = "545-6045"
        buf(141) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４５階"
        buf(142) = "545-6046"
        buf(143) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４６階"
        buf(144) = "545-6047"
        buf(145) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４７階"
        buf(146) = "545-6048"
        buf(147) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４８階"
        buf(148) = "545-6049"
        buf(149) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　４９階"
        buf(150) = "545-6050"
        buf(151) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５０階"
        buf(152) = "545-6051"
        buf(153) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５１階"
        buf(154) = "545-6052"
        buf(155) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５２階"
        buf(156) = "545-6053"
        buf(157) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５３階"
        buf(158) = "545-6054"
        buf(159) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５４階"
        buf(160) = "545-6055"
        buf(161) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５５階"
        buf(162) = "545-6056"
        buf(163) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５６階"
        buf(164) = "545-6057"
        buf(165) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５７階"
        buf(166) = "545-6058"
        buf(167) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５８階"
        buf(168) = "545-6059"
        buf(169) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　５９階"
        buf(170) = "545-6060"
        buf(171) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス　６０階"
        ' Code 6090 breaks the floor sequence. It carries the building name with no full-width
        ' space or floor suffix, and it is the last pair in the array.
        buf(172) = "545-6090"
        buf(173) = "大阪府" & vbTab & "大阪市阿倍野区" & vbTab & "阿倍野筋あべのハルカス"

        ' Passes all 87 pairs. The floor entries reach yubinSub as ordinary pairs, with nothing in
        ' the array marking them as a group.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 546 table, which uses one municipality throughout, and delegates to yubinSub in
    ''' the same way as the other prefix functions.
    ''' </summary>
    Private Function yubinListProc546(ByVal iCode As String) As String


        ' An upper bound of 41 again means 21 pairs, the same size as the 544 table but with
        ' different codes. Throughout this class, each bound equals twice the pair count minus
        ' one.
        Dim buf(41) As String
        ' This is the prefix-wide entry; its address at index 1 has an empty town field after the
        ' trailing tab.
        buf(0) = "546-0000"
        buf(1) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab
        buf(2) = "546-0001"
        buf(3) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "今林"
        buf(4) = "546-0002"
        buf(5) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "杭全"
        buf(6) = "546-0003"
        buf(7) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "今川"
        buf(8) = "546-0011"
        buf(9) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "針中野"
        buf(10) = "546-0012"
        buf(11) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "中野"
        buf(12) = "546-0013"
        buf(13) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "湯里"
        buf(14) = "546-0014"
        buf(15) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "鷹合"
        buf(16) = "546-0021"
        buf(17) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "照ケ丘矢田"
        buf(18) = "546-0022"
        buf(19) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "住道矢田"
        buf(20) = "546-0023"
        buf(21) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "矢田"
        buf(22) = "546-0024"
        buf(23) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "公園南矢田"
        buf(24) = "546-0031"
        buf(25) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "田辺"
        buf(26) = "546-0032"
        buf(27) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "東田辺"
        buf(28) = "546-0033"
        buf(29) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "南田辺"
        buf(30) = "546-0034"
        buf(31) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "長居公園"
        buf(32) = "546-0035"
        buf(33) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "山坂"
        buf(34) = "546-0041"
        buf(35) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "桑津"
        buf(36) = "546-0042"
        buf(37) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "西今川"
        buf(38) = "546-0043"
        buf(39) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "駒川"
        buf(40) = "546-0044"
        buf(41) = "大阪府" & vbTab & "大阪市東住吉区" & vbTab & "北田辺"

        ' This function does not trim, reformat or check iCode before passing it on. The ByVal
        ' string arrives at yubinSub exactly as the caller supplied it.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 547 table and returns whatever yubinSub yields for iCode against it.
    ''' </summary>
    Private Function yubinListProc547(ByVal iCode As String) As String


        ' A bound of 65 gives 66 slots, or 33 pairs, with codes 547-0000 through 547-0048 in
        ' ascending order and gaps between the tens blocks.
        Dim buf(65) As String
        buf(0) = "547-0000"
        buf(1) = "大阪府" & vbTab & "大阪市平野区" & vbTab
        buf(2) = "547-0001"
        buf(3) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "加美北"
        buf(4) = "547-0002"
        buf(5) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "加美東"
        buf(6) = "547-0003"
        buf(7) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "加美南"
        buf(8) = "547-0004"
        buf(9) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "加美鞍作"
        buf(10) = "547-0005"
        buf(11) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "加美西"
        buf(12) = "547-0006"
        buf(13) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "加美正覚寺"
        buf(14) = "547-0011"
        buf(15) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "長吉出戸"
        buf(16) = "547-0012"
        buf(17) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "長吉六反"
        buf(18) = "547-0013"
        buf(19) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "長吉長原東"
        buf(20) = "547-0014"
        buf(21) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "長吉川辺"
        buf(22) = "547-0015"
        buf(23) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "長吉長原西"
        buf(24) = "547-0016"
        buf(25) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "長吉長原"
        buf(26) = "547-0021"
        buf(27) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "喜連東"
        buf(28) = "547-0022"
        buf(29) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "瓜破東"
        buf(30) = "547-0023"
        buf(31) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "瓜破南"
        buf(32) = "547-0024"
        buf(33) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "瓜破"
        buf(34) = "547-0025"
        buf(35) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "瓜破西"
        buf(36) = "547-0026"
        buf(37) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "喜連西"
        buf(38) = "547-0027"
        buf(39) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "喜連"
        buf(40) = "547-0031"
        buf(41) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野南"
        buf(42) = "547-0032"
        buf(43) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "流町"
        buf(44) = "547-0033"
        buf(45) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野西"
        buf(46) = "547-0034"
        buf(47) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "背戸口"
        buf(48) = "547-0035"
        buf(49) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "西脇"
        buf(50) = "547-0041"
        buf(51) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野北"
        buf(52) = "547-0042"
        buf(53) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野市町"
        buf(54) = "547-0043"
        buf(55) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野東"
        buf(56) = "547-0044"
        buf(57) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野本町"
        buf(58) = "547-0045"
        buf(59) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野上町"
        buf(60) = "547-0046"
        buf(61) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野宮町"
        buf(62) = "547-0047"
        buf(63) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野元町"
        buf(64) = "547-0048"
        buf(65) = "大阪府" & vbTab & "大阪市平野区" & vbTab & "平野馬場"

        ' This is the same delegation step as elsewhere. The array is local, so it is no longer
        ' reachable once this call returns.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' The 549 table differs from the others because each of its three entries names a different
    ''' municipality. The middle field is therefore not shared across the array.
    ''' </summary>
    Private Function yubinListProc549(ByVal iCode As String) As String


        ' A bound of 5 gives 6 slots, or 3 pairs, making this the smallest table in this part of
        ' the class.
        Dim buf(5) As String
        ' The first pair is a specific town code rather than one ending in 0000. Unlike most
        ' tables here, this one has no prefix-wide entry with an empty town field.
        buf(0) = "549-0001"
        buf(1) = "大阪府" & vbTab & "泉佐野市" & vbTab & "泉州空港北"
        ' The middle field here holds a district name followed by a town name. Field boundaries
        ' come only from the tabs, not from the shape of the names.
        buf(2) = "549-0011"
        buf(3) = "大阪府" & vbTab & "泉南郡田尻町" & vbTab & "泉州空港中"
        buf(4) = "549-0021"
        buf(5) = "大阪府" & vbTab & "泉南市" & vbTab & "泉州空港南"

        ' Only these three codes are offered to yubinSub for this prefix.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 550 table for a single municipality and delegates the lookup to yubinSub.
    ''' </summary>
    Private Function yubinListProc550(ByVal iCode As String) As String


        ' A bound of 37 gives 38 slots, or 19 pairs. The codes run from 0000 to 0027, with jumps
        ' after 0006 and after 0015.
        Dim buf(37) As String
        buf(0) = "550-0000"
        buf(1) = "大阪府" & vbTab & "大阪市西区" & vbTab
        buf(2) = "550-0001"
        buf(3) = "大阪府" & vbTab & "大阪市西区" & vbTab & "土佐堀"
        buf(4) = "550-0002"
        buf(5) = "大阪府" & vbTab & "大阪市西区" & vbTab & "江戸堀"
        buf(6) = "550-0003"
        buf(7) = "大阪府" & vbTab & "大阪市西区" & vbTab & "京町堀"
        buf(8) = "550-0004"
        buf(9) = "大阪府" & vbTab & "大阪市西区" & vbTab & "靱本町"
        buf(10) = "550-0005"
        buf(11) = "大阪府" & vbTab & "大阪市西区" & vbTab & "西本町"
        buf(12) = "550-0006"
        buf(13) = "大阪府" & vbTab & "大阪市西区" & vbTab & "江之子島"
        buf(14) = "550-0011"
        buf(15) = "大阪府" & vbTab & "大阪市西区" & vbTab & "阿波座"
        buf(16) = "550-0012"
        buf(17) = "大阪府" & vbTab & "大阪市西区" & vbTab & "立売堀"
        buf(18) = "550-0013"
        buf(19) = "大阪府" & vbTab & "大阪市西区" & vbTab & "新町"
        buf(20) = "550-0014"
        buf(21) = "大阪府" & vbTab & "大阪市西区" & vbTab & "北堀江"
        buf(22) = "550-0015"
        buf(23) = "大阪府" & vbTab & "大阪市西区" & vbTab & "南堀江"
        buf(24) = "550-0021"
        buf(25) = "大阪府" & vbTab & "大阪市西区" & vbTab & "川口"
        buf(26) = "550-0022"
        buf(27) = "大阪府" & vbTab & "大阪市西区" & vbTab & "本田"
        buf(28) = "550-0023"
        buf(29) = "大阪府" & vbTab & "大阪市西区" & vbTab & "千代崎"
        buf(30) = "550-0024"
        buf(31) = "大阪府" & vbTab & "大阪市西区" & vbTab & "境川"
        buf(32) = "550-0025"
        buf(33) = "大阪府" & vbTab & "大阪市西区" & vbTab & "九条南"
        buf(34) = "550-0026"
        buf(35) = "大阪府" & vbTab & "大阪市西区" & vbTab & "安治川"
        buf(36) = "550-0027"
        buf(37) = "大阪府" & vbTab & "大阪市西区" & vbTab & "九条"

        ' Hands over the finished 19-pair array; no entry is added or removed after construction.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 551 table and returns yubinSub's result for it.
    ''' </summary>
    Private Function yubinListProc551(ByVal iCode As String) As String


        ' A bound of 25 gives 26 slots, or 13 pairs. Each block of codes starts a new tens digit
        ' (0001, 0011, 0021, 0031), the same numbering pattern the other tables use.
        Dim buf(25) As String
        buf(0) = "551-0000"
        buf(1) = "大阪府" & vbTab & "大阪市大正区" & vbTab
        buf(2) = "551-0001"
        buf(3) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "三軒家西"
        buf(4) = "551-0002"
        buf(5) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "三軒家東"
        buf(6) = "551-0003"
        buf(7) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "千島"
        buf(8) = "551-0011"
        buf(9) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "小林東"
        buf(10) = "551-0012"
        buf(11) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "平尾"
        buf(12) = "551-0013"
        buf(13) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "小林西"
        buf(14) = "551-0021"
        buf(15) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "南恩加島"
        buf(16) = "551-0022"
        buf(17) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "船町"
        buf(18) = "551-0023"
        buf(19) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "鶴町"
        buf(20) = "551-0031"
        buf(21) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "泉尾"
        buf(22) = "551-0032"
        buf(23) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "北村"
        buf(24) = "551-0033"
        buf(25) = "大阪府" & vbTab & "大阪市大正区" & vbTab & "北恩加島"

        ' Passes yubinSub's return value back unchanged.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 552 table for one municipality, then delegates to yubinSub.
    ''' </summary>
    Private Function yubinListProc552(ByVal iCode As String) As String


        ' A bound of 33 gives 34 slots, or 17 pairs: the 0000 entry, then 0001–0007, 0011–0016 and
        ' 0021–0023.
        Dim buf(33) As String
        buf(0) = "552-0000"
        buf(1) = "大阪府" & vbTab & "大阪市港区" & vbTab
        buf(2) = "552-0001"
        buf(3) = "大阪府" & vbTab & "大阪市港区" & vbTab & "波除"
        buf(4) = "552-0002"
        buf(5) = "大阪府" & vbTab & "大阪市港区" & vbTab & "市岡元町"
        buf(6) = "552-0003"
        buf(7) = "大阪府" & vbTab & "大阪市港区" & vbTab & "磯路"
        buf(8) = "552-0004"
        buf(9) = "大阪府" & vbTab & "大阪市港区" & vbTab & "夕凪"
        buf(10) = "552-0005"
        buf(11) = "大阪府" & vbTab & "大阪市港区" & vbTab & "田中"
        buf(12) = "552-0006"
        buf(13) = "大阪府" & vbTab & "大阪市港区" & vbTab & "石田"
        buf(14) = "552-0007"
        buf(15) = "大阪府" & vbTab & "大阪市港区" & vbTab & "弁天"
        buf(16) = "552-0011"
        buf(17) = "大阪府" & vbTab & "大阪市港区" & vbTab & "南市岡"
        buf(18) = "552-0012"
        buf(19) = "大阪府" & vbTab & "大阪市港区" & vbTab & "市岡"
        buf(20) = "552-0013"
        buf(21) = "大阪府" & vbTab & "大阪市港区" & vbTab & "福崎"
        buf(22) = "552-0014"
        buf(23) = "大阪府" & vbTab & "大阪市港区" & vbTab & "八幡屋"
        buf(24) = "552-0015"
        buf(25) = "大阪府" & vbTab & "大阪市港区" & vbTab & "池島"
        buf(26) = "552-0016"
        buf(27) = "大阪府" & vbTab & "大阪市港区" & vbTab & "三先"
        buf(28) = "552-0021"
        buf(29) = "大阪府" & vbTab & "大阪市港区" & vbTab & "築港"
        buf(30) = "552-0022"
        buf(31) = "大阪府" & vbTab & "大阪市港区" & vbTab & "海岸通"
        buf(32) = "552-0023"
        buf(33) = "大阪府" & vbTab & "大阪市港区" & vbTab & "港晴"

        ' This is the same final step as in the other prefix functions; the whole array goes out
        ' in one call.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 553 table, a short run of consecutive codes, and delegates to yubinSub.
    ''' </summary>
    Private Function yubinListProc553(ByVal iCode As String) As String


        ' A bound of 15 gives 16 slots, or 8 pairs, with codes 0000 through 0007 and no gaps.
        Dim buf(15) As String
        buf(0) = "553-0000"
        buf(1) = "大阪府" & vbTab & "大阪市福島区" & vbTab
        buf(2) = "553-0001"
        buf(3) = "大阪府" & vbTab & "大阪市福島区" & vbTab & "海老江"
        buf(4) = "553-0002"
        buf(5) = "大阪府" & vbTab & "大阪市福島区" & vbTab & "鷺洲"
        buf(6) = "553-0003"
        buf(7) = "大阪府" & vbTab & "大阪市福島区" & vbTab & "福島"
        buf(8) = "553-0004"
        buf(9) = "大阪府" & vbTab & "大阪市福島区" & vbTab & "玉川"
        buf(10) = "553-0005"
        buf(11) = "大阪府" & vbTab & "大阪市福島区" & vbTab & "野田"
        buf(12) = "553-0006"
        buf(13) = "大阪府" & vbTab & "大阪市福島区" & vbTab & "吉野"
        buf(14) = "553-0007"
        buf(15) = "大阪府" & vbTab & "大阪市福島区" & vbTab & "大開"

        ' Passes the 8 pairs, along with iCode, to yubinSub.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 554 table for one municipality and delegates to yubinSub.
    ''' </summary>
    Private Function yubinListProc554(ByVal iCode As String) As String


        ' A bound of 37 gives 38 slots, or 19 pairs. This is the same size as the 550 table, but
        ' here the codes stretch across more tens blocks, ending at 0051 and 0052.
        Dim buf(37) As String
        buf(0) = "554-0000"
        buf(1) = "大阪府" & vbTab & "大阪市此花区" & vbTab
        buf(2) = "554-0001"
        buf(3) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "高見"
        buf(4) = "554-0002"
        buf(5) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "伝法"
        buf(6) = "554-0011"
        buf(7) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "朝日"
        buf(8) = "554-0012"
        buf(9) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "西九条"
        buf(10) = "554-0013"
        buf(11) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "梅香"
        buf(12) = "554-0014"
        buf(13) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "四貫島"
        buf(14) = "554-0021"
        buf(15) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "春日出北"
        buf(16) = "554-0022"
        buf(17) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "春日出中"
        buf(18) = "554-0023"
        buf(19) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "春日出南"
        buf(20) = "554-0024"
        buf(21) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "島屋"
        buf(22) = "554-0031"
        buf(23) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "桜島"
        buf(24) = "554-0032"
        buf(25) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "梅町"
        buf(26) = "554-0033"
        buf(27) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "北港"
        buf(28) = "554-0041"
        buf(29) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "北港白津"
        buf(30) = "554-0042"
        buf(31) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "北港緑地"
        buf(32) = "554-0043"
        buf(33) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "夢洲東"
        buf(34) = "554-0051"
        buf(35) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "酉島"
        buf(36) = "554-0052"
        buf(37) = "大阪府" & vbTab & "大阪市此花区" & vbTab & "常吉"

        ' The result comes straight from yubinSub.
        Return yubinSub(iCode, buf)
    End Function

    ''' <summary>
    ''' Builds the 555 table, the last one in this part of the class, and delegates to yubinSub.
    ''' </summary>
    Private Function yubinListProc555(ByVal iCode As String) As String


        ' A bound of 35 gives 36 slots, or 18 pairs. After 0001 the codes skip straight to 0011.
        Dim buf(35) As String
        buf(0) = "555-0000"
        buf(1) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab
        buf(2) = "555-0001"
        buf(3) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "佃"
        buf(4) = "555-0011"
        buf(5) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "竹島"
        buf(6) = "555-0012"
        buf(7) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "御幣島"
        buf(8) = "555-0013"
        buf(9) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "千舟"
        buf(10) = "555-0021"
        buf(11) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "歌島"
        buf(12) = "555-0022"
        buf(13) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "柏里"
        buf(14) = "555-0023"
        buf(15) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "花川"
        buf(16) = "555-0024"
        buf(17) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "野里"
        buf(18) = "555-0025"
        buf(19) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "姫里"
        buf(20) = "555-0031"
        buf(21) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "出来島"
        buf(22) = "555-0032"
        buf(23) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "大和田"
        buf(24) = "555-0033"
        buf(25) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "姫島"
        buf(26) = "555-0034"
        buf(27) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "福町"
        buf(28) = "555-0041"
        buf(29) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "中島"
        buf(30) = "555-0042"
        buf(31) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "西島"
        buf(32) = "555-0043"
        buf(33) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "大野"
        buf(34) = "555-0044"
        buf(35) = "大阪府" & vbTab & "大阪市西淀川区" & vbTab & "百島"

        ' As in every function here, this return of yubinSub's result is the only exit. There is
        ' no branch or error handling between building the array and returning.
        Return yubinSub(iCode, buf)
    End Function


End Class
