' Holds postal-code lookup tables for two three-digit prefixes as literal data, one Private
' function per prefix. Each function fills a local String array in pairs: an even slot holds a
' code written as three digits, a hyphen and four digits, and the next odd slot holds that code's
' prefecture, municipality and area joined by tab characters. The finished array and the caller's
' code then go to yubinSub, and its result is returned as is. Nothing is kept between calls, so
' every call rebuilds the array from scratch.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Returns whatever yubinSub gives for iCode checked against the 034 table. iCode is passed on
    ''' unchanged, with no check here for Nothing, length or format.
    ''' </summary>
    Private Function yubinListProc034(ByVal iCode As String) As String

        Dim a() As String

        ' The upper bound must be exactly 2 × pairs − 1: 57 pairs give 114 slots, indexes 0 to
        ' 113, so the last pair lands in a(112) and a(113). Adding a pair without raising this
        ' bound to 115 throws IndexOutOfRangeException. A bound that is too large leaves the extra
        ' slots as Nothing, and yubinSub would receive them.
        ReDim a(113)

        ' A code always sits at an even index, and its text sits at the index right after it.
        ' Inserting or removing one element instead of a whole pair would put every later code and
        ' its text out of step.
        a(0) = "034-0000"
        ' This catch-all entry for the municipality ends with a tab and has no area text, so it
        ' still has three tab-separated fields. The third field is simply empty, while an entry
        ' such as 034-0002 splits into 青森県, 十和田市 and 元町西.
        a(1) = "青森県" & vbTab & "十和田市" & vbTab

        a(2) = "034-0001"
        a(3) = "青森県" & vbTab & "十和田市" & vbTab & "三本木"

        a(4) = "034-0002"
        a(5) = "青森県" & vbTab & "十和田市" & vbTab & "元町西"

        a(6) = "034-0003"
        a(7) = "青森県" & vbTab & "十和田市" & vbTab & "元町東"

        a(8) = "034-0004"
        a(9) = "青森県" & vbTab & "十和田市" & vbTab & "ひがしの"

        a(10) = "034-0005"
        a(11) = "青森県" & vbTab & "十和田市" & vbTab & "一本木沢"

        ' The codes run in ascending order but are not contiguous. Here they jump from 0005 to
        ' 0011, so a code that falls between listed ones, such as 034-0006, has no pair in this
        ' table.
        a(12) = "034-0011"
        a(13) = "青森県" & vbTab & "十和田市" & vbTab & "稲生町"

        a(14) = "034-0012"
        a(15) = "青森県" & vbTab & "十和田市" & vbTab & "東一番町"

        a(16) = "034-0013"
        a(17) = "青森県" & vbTab & "十和田市" & vbTab & "東十一番町"

        a(18) = "034-0014"
        a(19) = "青森県" & vbTab & "十和田市" & vbTab & "東二十一番町"

        a(20) = "034-0015"
        a(21) = "青森県" & vbTab & "十和田市" & vbTab & "東二十二番町"

        a(22) = "034-0016"
        a(23) = "青森県" & vbTab & "十和田市" & vbTab & "東十二番町"

        a(24) = "034-0017"
        a(25) = "青森県" & vbTab & "十和田市" & vbTab & "東二番町"

        a(26) = "034-0021"
        a(27) = "青森県" & vbTab & "十和田市" & vbTab & "東二十三番町"

        a(28) = "034-0022"
        a(29) = "青森県" & vbTab & "十和田市" & vbTab & "東二十四番町"

        a(30) = "034-0023"
        a(31) = "青森県" & vbTab & "十和田市" & vbTab & "東十三番町"

        a(32) = "034-0024"
        a(33) = "青森県" & vbTab & "十和田市" & vbTab & "東十四番町"

        a(34) = "034-0031"
        a(35) = "青森県" & vbTab & "十和田市" & vbTab & "東三番町"

        a(36) = "034-0032"
        a(37) = "青森県" & vbTab & "十和田市" & vbTab & "東四番町"

        a(38) = "034-0033"
        a(39) = "青森県" & vbTab & "十和田市" & vbTab & "東五番町"

        a(40) = "034-0034"
        a(41) = "青森県" & vbTab & "十和田市" & vbTab & "東十五番町"

        a(42) = "034-0035"
        a(43) = "青森県" & vbTab & "十和田市" & vbTab & "東十六番町"

        a(44) = "034-0036"
        a(45) = "青森県" & vbTab & "十和田市" & vbTab & "東六番町"

        a(46) = "034-0037"
        a(47) = "青森県" & vbTab & "十和田市" & vbTab & "穂並町"

        a(48) = "034-0038"
        a(49) = "青森県" & vbTab & "十和田市" & vbTab & "西六番町"

        a(50) = "034-0041"
        a(51) = "青森県" & vbTab & "十和田市" & vbTab & "相坂"

        a(52) = "034-0051"
        a(53) = "青森県" & vbTab & "十和田市" & vbTab & "伝法寺"

        a(54) = "034-0052"
        a(55) = "青森県" & vbTab & "十和田市" & vbTab & "藤島"

        a(56) = "034-0061"
        a(57) = "青森県" & vbTab & "十和田市" & vbTab & "切田"

        a(58) = "034-0071"
        a(59) = "青森県" & vbTab & "十和田市" & vbTab & "赤沼"

        a(60) = "034-0081"
        a(61) = "青森県" & vbTab & "十和田市" & vbTab & "西十三番町"

        a(62) = "034-0082"
        a(63) = "青森県" & vbTab & "十和田市" & vbTab & "西二番町"

        a(64) = "034-0083"
        a(65) = "青森県" & vbTab & "十和田市" & vbTab & "西三番町"

        a(66) = "034-0084"
        a(67) = "青森県" & vbTab & "十和田市" & vbTab & "西四番町"

        a(68) = "034-0085"
        a(69) = "青森県" & vbTab & "十和田市" & vbTab & "西五番町"

        a(70) = "034-0086"
        a(71) = "青森県" & vbTab & "十和田市" & vbTab & "西十六番町"

        a(72) = "034-0087"
        a(73) = "青森県" & vbTab & "十和田市" & vbTab & "西十五番町"

        a(74) = "034-0088"
        a(75) = "青森県" & vbTab & "十和田市" & vbTab & "西十四番町"

        a(76) = "034-0089"
        a(77) = "青森県" & vbTab & "十和田市" & vbTab & "西二十三番町"

        a(78) = "034-0091"
        a(79) = "青森県" & vbTab & "十和田市" & vbTab & "西十一番町"

        a(80) = "034-0092"
        a(81) = "青森県" & vbTab & "十和田市" & vbTab & "西一番町"

        a(82) = "034-0093"
        a(83) = "青森県" & vbTab & "十和田市" & vbTab & "西十二番町"

        a(84) = "034-0094"
        a(85) = "青森県" & vbTab & "十和田市" & vbTab & "西二十二番町"

        a(86) = "034-0095"
        a(87) = "青森県" & vbTab & "十和田市" & vbTab & "西二十一番町"

        a(88) = "034-0101"
        a(89) = "青森県" & vbTab & "十和田市" & vbTab & "馬洗場"

        a(90) = "034-0102"
        a(91) = "青森県" & vbTab & "十和田市" & vbTab & "大沢田"

        a(92) = "034-0103"
        a(93) = "青森県" & vbTab & "十和田市" & vbTab & "立崎"

        a(94) = "034-0104"
        a(95) = "青森県" & vbTab & "十和田市" & vbTab & "豊ケ岡"

        a(96) = "034-0105"
        a(97) = "青森県" & vbTab & "十和田市" & vbTab & "八斗沢"

        a(98) = "034-0106"
        a(99) = "青森県" & vbTab & "十和田市" & vbTab & "深持"

        a(100) = "034-0107"
        a(101) = "青森県" & vbTab & "十和田市" & vbTab & "洞内"

        a(102) = "034-0211"
        a(103) = "青森県" & vbTab & "十和田市" & vbTab & "大不動"

        a(104) = "034-0212"
        a(105) = "青森県" & vbTab & "十和田市" & vbTab & "米田"

        a(106) = "034-0213"
        a(107) = "青森県" & vbTab & "十和田市" & vbTab & "滝沢"

        a(108) = "034-0301"
        a(109) = "青森県" & vbTab & "十和田市" & vbTab & "奥瀬"

        a(110) = "034-0302"
        a(111) = "青森県" & vbTab & "十和田市" & vbTab & "沢田"

        a(112) = "034-0303"
        a(113) = "青森県" & vbTab & "十和田市" & vbTab & "法量"

        ' Assigning to the function name sets the return value. yubinSub receives the filled array
        ' directly, and the array is never touched again after this call.
        yubinListProc034 = yubinSub(iCode, a)
    End Function

    ''' <summary>
    ''' Works in the same way for the 035 prefix: it builds the pair array and forwards it with
    ''' iCode unchanged to yubinSub. Unlike the 034 table, this one repeats some codes, and it mixes
    ''' two municipalities.
    ''' </summary>
    Private Function yubinListProc035(ByVal iCode As String) As String

        Dim a() As String

        ' Sized for 64 pairs, so the upper bound is 127. The same 2 × pairs − 1 rule applies
        ' whenever pairs are added or removed.
        ReDim a(127)

        a(0) = "035-0000"
        a(1) = "青森県" & vbTab & "むつ市" & vbTab

        ' 035-0000 appears a second time, here for a different municipality than the pair before
        ' it. A code therefore does not identify a single pair in this table, and both pairs are
        ' passed on to yubinSub.
        a(2) = "035-0000"
        a(3) = "青森県" & vbTab & "下北郡東通村" & vbTab

        a(4) = "035-0001"
        a(5) = "青森県" & vbTab & "下北郡東通村" & vbTab & "大利"

        a(6) = "035-0002"
        a(7) = "青森県" & vbTab & "下北郡東通村" & vbTab & "目名"

        a(8) = "035-0003"
        a(9) = "青森県" & vbTab & "下北郡東通村" & vbTab & "野牛"

        ' 035-0003 appears again with a longer area name that starts with the previous pair's
        ' area. Both pairs stay in the array.
        a(10) = "035-0003"
        a(11) = "青森県" & vbTab & "下北郡東通村" & vbTab & "野牛トクサ沢"

        a(12) = "035-0004"
        a(13) = "青森県" & vbTab & "下北郡東通村" & vbTab & "蒲野沢"

        a(14) = "035-0005"
        a(15) = "青森県" & vbTab & "下北郡東通村" & vbTab & "田屋"

        ' From here the entries switch from 下北郡東通村 to むつ市 while the codes keep ascending. The
        ' order of pairs follows the code, not the municipality.
        a(16) = "035-0011"
        a(17) = "青森県" & vbTab & "むつ市" & vbTab & "奥内"

        a(18) = "035-0012"
        a(19) = "青森県" & vbTab & "むつ市" & vbTab & "中野沢"

        a(20) = "035-0021"
        a(21) = "青森県" & vbTab & "むつ市" & vbTab & "田名部"

        a(22) = "035-0022"
        a(23) = "青森県" & vbTab & "むつ市" & vbTab & "関根"

        a(24) = "035-0031"
        a(25) = "青森県" & vbTab & "むつ市" & vbTab & "柳町"

        a(26) = "035-0032"
        a(27) = "青森県" & vbTab & "むつ市" & vbTab & "上川町"

        a(28) = "035-0033"
        a(29) = "青森県" & vbTab & "むつ市" & vbTab & "横迎町"

        a(30) = "035-0034"
        a(31) = "青森県" & vbTab & "むつ市" & vbTab & "田名部町"

        a(32) = "035-0035"
        a(33) = "青森県" & vbTab & "むつ市" & vbTab & "本町"

        a(34) = "035-0036"
        a(35) = "青森県" & vbTab & "むつ市" & vbTab & "栗山町"

        a(36) = "035-0041"
        a(37) = "青森県" & vbTab & "むつ市" & vbTab & "金曲"

        a(38) = "035-0042"
        a(39) = "青森県" & vbTab & "むつ市" & vbTab & "大曲"

        a(40) = "035-0043"
        a(41) = "青森県" & vbTab & "むつ市" & vbTab & "南赤川町"

        a(42) = "035-0044"
        a(43) = "青森県" & vbTab & "むつ市" & vbTab & "赤川町"

        a(44) = "035-0045"
        a(45) = "青森県" & vbTab & "むつ市" & vbTab & "松原町"

        a(46) = "035-0046"
        a(47) = "青森県" & vbTab & "むつ市" & vbTab & "南町"

        a(48) = "035-0051"
        a(49) = "青森県" & vbTab & "むつ市" & vbTab & "新町"

        a(50) = "035-0052"
        a(51) = "青森県" & vbTab & "むつ市" & vbTab & "昭和町"

        a(52) = "035-0053"
        a(53) = "青森県" & vbTab & "むつ市" & vbTab & "緑町"

        a(54) = "035-0054"
        a(55) = "青森県" & vbTab & "むつ市" & vbTab & "海老川町"

        a(56) = "035-0055"
        a(57) = "青森県" & vbTab & "むつ市" & vbTab & "苫生町"

        a(58) = "035-0061"
        a(59) = "青森県" & vbTab & "むつ市" & vbTab & "下北町"

        a(60) = "035-0062"
        a(61) = "青森県" & vbTab & "むつ市" & vbTab & "仲町"

        a(62) = "035-0063"
        a(63) = "青森県" & vbTab & "むつ市" & vbTab & "若松町"

        a(64) = "035-0064"
        a(65) = "青森県" & vbTab & "むつ市" & vbTab & "港町"

        a(66) = "035-0065"
        a(67) = "青森県" & vbTab & "むつ市" & vbTab & "松山町"

        a(68) = "035-0066"
        a(69) = "青森県" & vbTab & "むつ市" & vbTab & "緑ヶ丘"

        a(70) = "035-0067"
        a(71) = "青森県" & vbTab & "むつ市" & vbTab & "十二林"

        a(72) = "035-0068"
        a(73) = "青森県" & vbTab & "むつ市" & vbTab & "美里町"

        a(74) = "035-0071"
        a(75) = "青森県" & vbTab & "むつ市" & vbTab & "小川町"

        a(76) = "035-0072"
        a(77) = "青森県" & vbTab & "むつ市" & vbTab & "金谷"

        a(78) = "035-0073"
        a(79) = "青森県" & vbTab & "むつ市" & vbTab & "中央"

        a(80) = "035-0074"
        a(81) = "青森県" & vbTab & "むつ市" & vbTab & "大平"

        a(82) = "035-0075"
        a(83) = "青森県" & vbTab & "むつ市" & vbTab & "真砂町"

        a(84) = "035-0076"
        a(85) = "青森県" & vbTab & "むつ市" & vbTab & "旭町"

        a(86) = "035-0077"
        a(87) = "青森県" & vbTab & "むつ市" & vbTab & "山田町"

        a(88) = "035-0078"
        a(89) = "青森県" & vbTab & "むつ市" & vbTab & "松森町"

        a(90) = "035-0079"
        a(91) = "青森県" & vbTab & "むつ市" & vbTab & "荒川町"

        a(92) = "035-0081"
        a(93) = "青森県" & vbTab & "むつ市" & vbTab & "並川町"

        a(94) = "035-0082"
        a(95) = "青森県" & vbTab & "むつ市" & vbTab & "文京町"

        a(96) = "035-0083"
        a(97) = "青森県" & vbTab & "むつ市" & vbTab & "大平町"

        a(98) = "035-0084"
        a(99) = "青森県" & vbTab & "むつ市" & vbTab & "大湊新町"

        a(100) = "035-0085"
        a(101) = "青森県" & vbTab & "むつ市" & vbTab & "大湊浜町"

        a(102) = "035-0086"
        a(103) = "青森県" & vbTab & "むつ市" & vbTab & "大湊上町"

        a(104) = "035-0091"
        a(105) = "青森県" & vbTab & "むつ市" & vbTab & "川守町"

        a(106) = "035-0092"
        a(107) = "青森県" & vbTab & "むつ市" & vbTab & "宇田町"

        a(108) = "035-0093"
        a(109) = "青森県" & vbTab & "むつ市" & vbTab & "大湊町"

        a(110) = "035-0094"
        a(111) = "青森県" & vbTab & "むつ市" & vbTab & "桜木町"

        a(112) = "035-0095"
        a(113) = "青森県" & vbTab & "むつ市" & vbTab & "城ケ沢"

        a(114) = "035-0096"
        a(115) = "青森県" & vbTab & "むつ市" & vbTab & "大湊"

        ' The area 野牛 appeared before under 035-0003 and appears here again under 035-0103, so the
        ' same area text is reachable by two different codes.
        a(116) = "035-0103"
        a(117) = "青森県" & vbTab & "下北郡東通村" & vbTab & "野牛"

        a(118) = "035-0104"
        a(119) = "青森県" & vbTab & "下北郡東通村" & vbTab & "蒲野沢稲崎"

        ' 035-0104 appears twice with different areas, the second duplicated code in this table
        ' after 035-0003.
        a(120) = "035-0104"
        a(121) = "青森県" & vbTab & "下北郡東通村" & vbTab & "蒲野沢浜の平"

        a(122) = "035-0111"
        a(123) = "青森県" & vbTab & "下北郡東通村" & vbTab & "尻屋"

        a(124) = "035-0112"
        a(125) = "青森県" & vbTab & "下北郡東通村" & vbTab & "尻労"

        a(126) = "035-0113"
        a(127) = "青森県" & vbTab & "下北郡東通村" & vbTab & "岩屋"

        ' Returns yubinSub's result for this table unchanged. Both functions hand off their
        ' finished array in the same way, so any change to what yubinSub expects affects both.
        yubinListProc035 = yubinSub(iCode, a)
    End Function
End Class
