' Supplies postal-code tables for a lookup: each yubinListProc method builds a local string array
' of code/address pairs for one three-digit prefix, then passes it with the requested code to
' yubinSub and returns whatever that call returns. Every code in a table begins with the three
' digits in its method's suffix; the 000 method holds only an empty pair. In each array an even
' index holds a code written "NNN-NNNN" and the next odd index holds that code's address:
' prefecture, municipality and town joined by tab characters. The methods share no state, and
' every call allocates and fills a fresh array, so nothing is cached between lookups.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Holds no real postal code, but it still hands yubinSub an array with the same even/odd
    ''' layout as the other tables, so the call works the same way.
    ''' </summary>
    Private Function yubinListProc000(ByVal iCode As String) As String
        ' In Visual Basic the declared number is the upper index, not the length, so bound 1 gives
        ' two elements: one code slot and one address slot.
        Dim wList(1) As String

        ' Both slots are set explicitly, so the single pair holds empty strings rather than
        ' Nothing.
        wList(0) = "" : wList(1) = ""

        ' iCode is passed on exactly as received, and no method here trims or checks it, so the
        ' caller decides its format.
        Return yubinSub(iCode, wList)
    End Function
    ''' <summary>
    ''' Table for prefix 001. Every address field here names 北海道 and 札幌市北区, and only the town part
    ''' varies from pair to pair.
    ''' </summary>
    Private Function yubinListProc001(ByVal iCode As String) As String
        ' Bound 119 gives 120 elements, which is 60 pairs. The bound must always equal 2n−1 for n
        ' pairs. Adding one pair therefore needs bound 121, with the new code at an even index and
        ' its address at the odd index right after it.
        Dim wList(119) As String

        ' The town field is empty here, but the trailing vbTab is still appended. So the value
        ' still has exactly two tabs and three fields, the same shape as every other address
        ' string in this file.
        wList(0) = "001-0000" : wList(1) = "北海道" & vbTab & "札幌市北区" & vbTab & ""
        wList(2) = "001-0010" : wList(3) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十条西"
        wList(4) = "001-0011" : wList(5) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十一条西"
        wList(6) = "001-0012" : wList(7) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十二条西"
        wList(8) = "001-0013" : wList(9) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十三条西"
        wList(10) = "001-0014" : wList(11) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十四条西"
        wList(12) = "001-0015" : wList(13) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十五条西"
        wList(14) = "001-0016" : wList(15) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十六条西"
        wList(16) = "001-0017" : wList(17) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十七条西"
        wList(18) = "001-0018" : wList(19) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十八条西"
        wList(20) = "001-0019" : wList(21) = "北海道" & vbTab & "札幌市北区" & vbTab & "北十九条西"
        wList(22) = "001-0020" : wList(23) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十条西"
        wList(24) = "001-0021" : wList(25) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十一条西"
        wList(26) = "001-0022" : wList(27) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十二条西"
        wList(28) = "001-0023" : wList(29) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十三条西"
        wList(30) = "001-0024" : wList(31) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十四条西"
        wList(32) = "001-0025" : wList(33) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十五条西"
        wList(34) = "001-0026" : wList(35) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十六条西"
        wList(36) = "001-0027" : wList(37) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十七条西"
        wList(38) = "001-0028" : wList(39) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十八条西"
        wList(40) = "001-0029" : wList(41) = "北海道" & vbTab & "札幌市北区" & vbTab & "北二十九条西"
        wList(42) = "001-0030" : wList(43) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十条西"
        wList(44) = "001-0031" : wList(45) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十一条西"
        wList(46) = "001-0032" : wList(47) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十二条西"
        wList(48) = "001-0033" : wList(49) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十三条西"
        wList(50) = "001-0034" : wList(51) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十四条西"
        wList(52) = "001-0035" : wList(53) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十五条西"
        wList(54) = "001-0036" : wList(55) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十六条西"
        wList(56) = "001-0037" : wList(57) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十七条西"
        wList(58) = "001-0038" : wList(59) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十八条西"
        wList(60) = "001-0039" : wList(61) = "北海道" & vbTab & "札幌市北区" & vbTab & "北三十九条西"
        wList(62) = "001-0040" : wList(63) = "北海道" & vbTab & "札幌市北区" & vbTab & "北四十条西"
        ' Codes skip from 0040 to 0045. Every table in this file lists its codes in ascending
        ' order, so a new pair goes at its sorted position, and every index after it moves up by
        ' two.
        wList(64) = "001-0045" : wList(65) = "北海道" & vbTab & "札幌市北区" & vbTab & "麻生町"
        ' Numbering jumps from the 00xx block to 09xx. No code between 0045 and 0901 is listed, so
        ' a request in that gap has no matching pair in this table.
        wList(66) = "001-0901" : wList(67) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似一条"
        wList(68) = "001-0902" : wList(69) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似二条"
        wList(70) = "001-0903" : wList(71) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似三条"
        wList(72) = "001-0904" : wList(73) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似四条"
        wList(74) = "001-0905" : wList(75) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似五条"
        wList(76) = "001-0906" : wList(77) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似六条"
        wList(78) = "001-0907" : wList(79) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似七条"
        wList(80) = "001-0908" : wList(81) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似八条"
        wList(82) = "001-0909" : wList(83) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似九条"
        wList(84) = "001-0910" : wList(85) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似十条"
        wList(86) = "001-0911" : wList(87) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似十一条"
        wList(88) = "001-0912" : wList(89) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似十二条"
        ' 0915 covers 新琴似町 as a whole, without a 条 number, and follows the numbered 新琴似 entries
        ' 0901–0912 after a gap at 0913–0914.
        wList(90) = "001-0915" : wList(91) = "北海道" & vbTab & "札幌市北区" & vbTab & "新琴似町"
        wList(92) = "001-0921" : wList(93) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川一条"
        wList(94) = "001-0922" : wList(95) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川二条"
        wList(96) = "001-0923" : wList(97) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川三条"
        wList(98) = "001-0924" : wList(99) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川四条"
        wList(100) = "001-0925" : wList(101) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川五条"
        wList(102) = "001-0926" : wList(103) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川六条"
        wList(104) = "001-0927" : wList(105) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川七条"
        wList(106) = "001-0928" : wList(107) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川八条"
        ' 0930, unnumbered 新川, sits between the numbered 新川 block (0921–0928) and the 新川西 block
        ' (0931–0935). Its place comes from code order, not from grouping by name.
        wList(108) = "001-0930" : wList(109) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川"
        wList(110) = "001-0931" : wList(111) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川西一条"
        wList(112) = "001-0932" : wList(113) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川西二条"
        wList(114) = "001-0933" : wList(115) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川西三条"
        wList(116) = "001-0934" : wList(117) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川西四条"
        ' The last pair fills indexes 118 and 119, which matches bound 119. Assigning index 120
        ' would raise IndexOutOfRangeException. Dropping a line without lowering the bound would
        ' leave trailing slots as Nothing.
        wList(118) = "001-0935" : wList(119) = "北海道" & vbTab & "札幌市北区" & vbTab & "新川西五条"

        ' The result comes entirely from yubinSub for this 120-element table. Nothing is added or
        ' changed here.
        Return yubinSub(iCode, wList)
    End Function
    ''' <summary>
    ''' Table for prefix 002. Unlike the 001, 003 and 004 tables, it has no NNN-0000 pair; its first
    ''' code is 002-0851.
    ''' </summary>
    Private Function yubinListProc002(ByVal iCode As String) As String
        ' Bound 137 gives 138 elements, which is 69 pairs, since 2×69−1 = 137.
        Dim wList(137) As String

        wList(0) = "002-0851" : wList(1) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田一条"
        wList(2) = "002-0852" : wList(3) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田二条"
        wList(4) = "002-0853" : wList(5) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田三条"
        wList(6) = "002-0854" : wList(7) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田四条"
        wList(8) = "002-0855" : wList(9) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田五条"
        wList(10) = "002-0856" : wList(11) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田六条"
        wList(12) = "002-0857" : wList(13) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田七条"
        wList(14) = "002-0858" : wList(15) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田八条"
        wList(16) = "002-0859" : wList(17) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田九条"
        wList(18) = "002-0860" : wList(19) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田十条"
        wList(20) = "002-0861" : wList(21) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田十一条"
        ' 屯田町 at 0865 follows 屯田十一条 at 0861, leaving 0862–0864 unlisted.
        wList(22) = "002-0865" : wList(23) = "北海道" & vbTab & "札幌市北区" & vbTab & "屯田町"
        ' The code block changes from 08xx to 8xxx here. Ascending order holds because "0865"
        ' sorts before "8001" digit by digit.
        wList(24) = "002-8001" : wList(25) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平一条"
        wList(26) = "002-8002" : wList(27) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平二条"
        wList(28) = "002-8003" : wList(29) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平三条"
        wList(30) = "002-8004" : wList(31) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平四条"
        wList(32) = "002-8005" : wList(33) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平五条"
        wList(34) = "002-8006" : wList(35) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平六条"
        wList(36) = "002-8007" : wList(37) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平七条"
        wList(38) = "002-8008" : wList(39) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平八条"
        wList(40) = "002-8009" : wList(41) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平九条"
        wList(42) = "002-8010" : wList(43) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平十条"
        wList(44) = "002-8011" : wList(45) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平十一条"
        wList(46) = "002-8012" : wList(47) = "北海道" & vbTab & "札幌市北区" & vbTab & "太平十二条"
        wList(48) = "002-8021" : wList(49) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路一条"
        wList(50) = "002-8022" : wList(51) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路二条"
        wList(52) = "002-8023" : wList(53) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路三条"
        wList(54) = "002-8024" : wList(55) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路四条"
        wList(56) = "002-8025" : wList(57) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路五条"
        wList(58) = "002-8026" : wList(59) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路六条"
        wList(60) = "002-8027" : wList(61) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路七条"
        wList(62) = "002-8028" : wList(63) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路八条"
        wList(64) = "002-8029" : wList(65) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路九条"
        wList(66) = "002-8030" : wList(67) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路十条"
        wList(68) = "002-8031" : wList(69) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸一条"
        wList(70) = "002-8032" : wList(71) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸二条"
        wList(72) = "002-8033" : wList(73) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸三条"
        wList(74) = "002-8034" : wList(75) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸四条"
        wList(76) = "002-8035" : wList(77) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸五条"
        wList(78) = "002-8036" : wList(79) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸六条"
        wList(80) = "002-8037" : wList(81) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸七条"
        ' Unnumbered 西茨戸 at 8038 follows 西茨戸七条 at 8037. Unnumbered area names appear after their
        ' numbered blocks throughout these tables.
        wList(82) = "002-8038" : wList(83) = "北海道" & vbTab & "札幌市北区" & vbTab & "西茨戸"
        wList(84) = "002-8041" : wList(85) = "北海道" & vbTab & "札幌市北区" & vbTab & "東茨戸一条"
        wList(86) = "002-8042" : wList(87) = "北海道" & vbTab & "札幌市北区" & vbTab & "東茨戸二条"
        ' Code order wins over name order here: unnumbered 東茨戸 at 8043 sits between 東茨戸二条 (8042)
        ' and 東茨戸三条 (8044). Keep it in this slot when editing nearby lines.
        wList(88) = "002-8043" : wList(89) = "北海道" & vbTab & "札幌市北区" & vbTab & "東茨戸"
        wList(90) = "002-8044" : wList(91) = "北海道" & vbTab & "札幌市北区" & vbTab & "東茨戸三条"
        wList(92) = "002-8045" : wList(93) = "北海道" & vbTab & "札幌市北区" & vbTab & "東茨戸四条"
        ' From 8051 to 8055 the town field holds 篠路町 joined directly to a district name. Those
        ' pairs keep the same three-field value layout.
        wList(94) = "002-8051" : wList(95) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路町太平"
        wList(96) = "002-8052" : wList(97) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路町上篠路"
        wList(98) = "002-8053" : wList(99) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路町篠路"
        wList(100) = "002-8054" : wList(101) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路町拓北"
        wList(102) = "002-8055" : wList(103) = "北海道" & vbTab & "札幌市北区" & vbTab & "篠路町福移"
        wList(104) = "002-8061" : wList(105) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北一条"
        wList(106) = "002-8062" : wList(107) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北二条"
        wList(108) = "002-8063" : wList(109) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北三条"
        wList(110) = "002-8064" : wList(111) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北四条"
        wList(112) = "002-8065" : wList(113) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北五条"
        wList(114) = "002-8066" : wList(115) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北六条"
        wList(116) = "002-8067" : wList(117) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北七条"
        wList(118) = "002-8068" : wList(119) = "北海道" & vbTab & "札幌市北区" & vbTab & "拓北八条"
        wList(120) = "002-8071" : wList(121) = "北海道" & vbTab & "札幌市北区" & vbTab & "あいの里一条"
        wList(122) = "002-8072" : wList(123) = "北海道" & vbTab & "札幌市北区" & vbTab & "あいの里二条"
        wList(124) = "002-8073" : wList(125) = "北海道" & vbTab & "札幌市北区" & vbTab & "あいの里三条"
        wList(126) = "002-8074" : wList(127) = "北海道" & vbTab & "札幌市北区" & vbTab & "あいの里四条"
        wList(128) = "002-8075" : wList(129) = "北海道" & vbTab & "札幌市北区" & vbTab & "あいの里五条"
        wList(130) = "002-8081" : wList(131) = "北海道" & vbTab & "札幌市北区" & vbTab & "百合が原"
        wList(132) = "002-8082" : wList(133) = "北海道" & vbTab & "札幌市北区" & vbTab & "百合が原公園"
        ' This is the only pair in this table whose municipality field is 石狩郡当別町 rather than
        ' 札幌市北区. So a prefix does not guarantee one municipality, and the second field must be
        ' read per pair.
        wList(134) = "002-8089" : wList(135) = "北海道" & vbTab & "石狩郡当別町" & vbTab & "ビトエ中島"
        ' The last pair fills indexes 136 and 137, exactly matching the declared bound.
        wList(136) = "002-8091" : wList(137) = "北海道" & vbTab & "札幌市北区" & vbTab & "南あいの里"

        ' The table is passed on unchanged. The returned string is whatever yubinSub produces for
        ' iCode and these 69 pairs.
        Return yubinSub(iCode, wList)
    End Function
    ''' <summary>
    ''' Table for prefix 003. Every pair names 北海道 and 札幌市白石区, and only the town field varies.
    ''' </summary>
    Private Function yubinListProc003(ByVal iCode As String) As String
        ' Bound 143 gives 144 elements, which is 72 pairs (2×72−1 = 143).
        Dim wList(143) As String

        ' This pair covers the whole ward, with an empty town field and the same two-tab shape as
        ' 001-0000.
        wList(0) = "003-0000" : wList(1) = "北海道" & vbTab & "札幌市白石区" & vbTab & ""
        wList(2) = "003-0001" : wList(3) = "北海道" & vbTab & "札幌市白石区" & vbTab & "東札幌一条"
        wList(4) = "003-0002" : wList(5) = "北海道" & vbTab & "札幌市白石区" & vbTab & "東札幌二条"
        wList(6) = "003-0003" : wList(7) = "北海道" & vbTab & "札幌市白石区" & vbTab & "東札幌三条"
        wList(8) = "003-0004" : wList(9) = "北海道" & vbTab & "札幌市白石区" & vbTab & "東札幌四条"
        wList(10) = "003-0005" : wList(11) = "北海道" & vbTab & "札幌市白石区" & vbTab & "東札幌五条"
        wList(12) = "003-0006" : wList(13) = "北海道" & vbTab & "札幌市白石区" & vbTab & "東札幌六条"
        wList(14) = "003-0011" : wList(15) = "北海道" & vbTab & "札幌市白石区" & vbTab & "中央一条"
        wList(16) = "003-0012" : wList(17) = "北海道" & vbTab & "札幌市白石区" & vbTab & "中央二条"
        wList(18) = "003-0013" : wList(19) = "北海道" & vbTab & "札幌市白石区" & vbTab & "中央三条"
        ' From 0021 to 0029 the town names end in 通 with 南 or 北 rather than a 条 number. The value
        ' format itself stays the same.
        wList(20) = "003-0021" : wList(21) = "北海道" & vbTab & "札幌市白石区" & vbTab & "栄通"
        wList(22) = "003-0022" : wList(23) = "北海道" & vbTab & "札幌市白石区" & vbTab & "南郷通南"
        wList(24) = "003-0023" : wList(25) = "北海道" & vbTab & "札幌市白石区" & vbTab & "南郷通北"
        wList(26) = "003-0024" : wList(27) = "北海道" & vbTab & "札幌市白石区" & vbTab & "本郷通南"
        wList(28) = "003-0025" : wList(29) = "北海道" & vbTab & "札幌市白石区" & vbTab & "本郷通北"
        wList(30) = "003-0026" : wList(31) = "北海道" & vbTab & "札幌市白石区" & vbTab & "本通南"
        wList(32) = "003-0027" : wList(33) = "北海道" & vbTab & "札幌市白石区" & vbTab & "本通北"
        wList(34) = "003-0028" : wList(35) = "北海道" & vbTab & "札幌市白石区" & vbTab & "平和通南"
        wList(36) = "003-0029" : wList(37) = "北海道" & vbTab & "札幌市白石区" & vbTab & "平和通北"
        ' 0030 ends the 00xx block, and the next code jumps to 0801.
        wList(38) = "003-0030" : wList(39) = "北海道" & vbTab & "札幌市白石区" & vbTab & "流通センター"
        wList(40) = "003-0801" : wList(41) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水一条"
        wList(42) = "003-0802" : wList(43) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水二条"
        wList(44) = "003-0803" : wList(45) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水三条"
        wList(46) = "003-0804" : wList(47) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水四条"
        wList(48) = "003-0805" : wList(49) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水五条"
        wList(50) = "003-0806" : wList(51) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水六条"
        wList(52) = "003-0807" : wList(53) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水七条"
        wList(54) = "003-0808" : wList(55) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水八条"
        wList(56) = "003-0809" : wList(57) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水九条"
        ' 菊水上町 (0811–0814) and 菊水元町 (0821–0830) each have their own code block after 菊水
        ' (0801–0809). Code 0810 is not listed.
        wList(58) = "003-0811" : wList(59) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水上町一条"
        wList(60) = "003-0812" : wList(61) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水上町二条"
        wList(62) = "003-0813" : wList(63) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水上町三条"
        wList(64) = "003-0814" : wList(65) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水上町四条"
        wList(66) = "003-0821" : wList(67) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町一条"
        wList(68) = "003-0822" : wList(69) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町二条"
        wList(70) = "003-0823" : wList(71) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町三条"
        wList(72) = "003-0824" : wList(73) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町四条"
        wList(74) = "003-0825" : wList(75) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町五条"
        wList(76) = "003-0826" : wList(77) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町六条"
        wList(78) = "003-0827" : wList(79) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町七条"
        wList(80) = "003-0828" : wList(81) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町八条"
        wList(82) = "003-0829" : wList(83) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町九条"
        wList(84) = "003-0830" : wList(85) = "北海道" & vbTab & "札幌市白石区" & vbTab & "菊水元町十条"
        wList(86) = "003-0831" : wList(87) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷一条"
        wList(88) = "003-0832" : wList(89) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷二条"
        wList(90) = "003-0833" : wList(91) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷三条"
        wList(92) = "003-0834" : wList(93) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷四条"
        wList(94) = "003-0835" : wList(95) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷五条"
        wList(96) = "003-0836" : wList(97) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷六条"
        wList(98) = "003-0837" : wList(99) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷七条"
        wList(100) = "003-0838" : wList(101) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷八条"
        wList(102) = "003-0839" : wList(103) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷九条"
        wList(104) = "003-0840" : wList(105) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷十条"
        ' Unnumbered 北郷 takes 0849, after 北郷十条 at 0840, leaving 0841–0848 unlisted. 川北 at 0859 and
        ' 川下 at 0869 follow the same pattern.
        wList(106) = "003-0849" : wList(107) = "北海道" & vbTab & "札幌市白石区" & vbTab & "北郷"
        wList(108) = "003-0851" : wList(109) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川北一条"
        wList(110) = "003-0852" : wList(111) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川北二条"
        wList(112) = "003-0853" : wList(113) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川北三条"
        wList(114) = "003-0854" : wList(115) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川北四条"
        wList(116) = "003-0855" : wList(117) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川北五条"
        wList(118) = "003-0859" : wList(119) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川北"
        wList(120) = "003-0861" : wList(121) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川下一条"
        wList(122) = "003-0862" : wList(123) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川下二条"
        wList(124) = "003-0863" : wList(125) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川下三条"
        wList(126) = "003-0864" : wList(127) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川下四条"
        wList(128) = "003-0865" : wList(129) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川下五条"
        wList(130) = "003-0869" : wList(131) = "北海道" & vbTab & "札幌市白石区" & vbTab & "川下"
        wList(132) = "003-0871" : wList(133) = "北海道" & vbTab & "札幌市白石区" & vbTab & "米里一条"
        wList(134) = "003-0872" : wList(135) = "北海道" & vbTab & "札幌市白石区" & vbTab & "米里二条"
        wList(136) = "003-0873" : wList(137) = "北海道" & vbTab & "札幌市白石区" & vbTab & "米里三条"
        wList(138) = "003-0874" : wList(139) = "北海道" & vbTab & "札幌市白石区" & vbTab & "米里四条"
        wList(140) = "003-0875" : wList(141) = "北海道" & vbTab & "札幌市白石区" & vbTab & "米里五条"
        ' The last pair fills indexes 142 and 143, matching bound 143.
        wList(142) = "003-0876" : wList(143) = "北海道" & vbTab & "札幌市白石区" & vbTab & "東米里"

        ' The result comes from yubinSub for this 144-element table.
        Return yubinSub(iCode, wList)
    End Function
    ''' <summary>
    ''' Table for prefix 004, covering two wards. 札幌市厚別区 fills codes 0000–0076, and 札幌市清田区 fills
    ''' 0000 and 0801–0889.
    ''' </summary>
    Private Function yubinListProc004(ByVal iCode As String) As String
        ' Bound 179 gives 180 elements, which is 90 pairs (2×90−1 = 179).
        Dim wList(179) As String

        ' Code 004-0000 appears in two consecutive pairs, at indexes 0–3, with different wards and
        ' empty town fields. So a code is not a unique key within a table, and both pairs are
        ' always passed to yubinSub in this order.
        wList(0) = "004-0000" : wList(1) = "北海道" & vbTab & "札幌市厚別区" & vbTab & ""
        wList(2) = "004-0000" : wList(3) = "北海道" & vbTab & "札幌市清田区" & vbTab & ""
        wList(4) = "004-0001" : wList(5) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別東一条"
        wList(6) = "004-0002" : wList(7) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別東二条"
        wList(8) = "004-0003" : wList(9) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別東三条"
        wList(10) = "004-0004" : wList(11) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別東四条"
        wList(12) = "004-0005" : wList(13) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別東五条"
        ' The 厚別町 entries are spread through the table: 小野幌 at 0006, 下野幌 at 0007, 上野幌 at 0039 and
        ' 山本 at 0069. This again follows code order rather than name grouping.
        wList(14) = "004-0006" : wList(15) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別町小野幌"
        wList(16) = "004-0007" : wList(17) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別町下野幌"
        wList(18) = "004-0011" : wList(19) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "もみじ台東"
        wList(20) = "004-0012" : wList(21) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "もみじ台南"
        wList(22) = "004-0013" : wList(23) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "もみじ台西"
        wList(24) = "004-0014" : wList(25) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "もみじ台北"
        wList(26) = "004-0015" : wList(27) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "下野幌テクノパーク"
        wList(28) = "004-0021" : wList(29) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "青葉町"
        wList(30) = "004-0022" : wList(31) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別南"
        wList(32) = "004-0031" : wList(33) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "上野幌一条"
        wList(34) = "004-0032" : wList(35) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "上野幌二条"
        wList(36) = "004-0033" : wList(37) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "上野幌三条"
        wList(38) = "004-0039" : wList(39) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別町上野幌"
        wList(40) = "004-0041" : wList(41) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "大谷地東"
        wList(42) = "004-0042" : wList(43) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "大谷地西"
        wList(44) = "004-0051" : wList(45) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別中央一条"
        wList(46) = "004-0052" : wList(47) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別中央二条"
        wList(48) = "004-0053" : wList(49) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別中央三条"
        wList(50) = "004-0054" : wList(51) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別中央四条"
        wList(52) = "004-0055" : wList(53) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別中央五条"
        wList(54) = "004-0061" : wList(55) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別西一条"
        wList(56) = "004-0062" : wList(57) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別西二条"
        wList(58) = "004-0063" : wList(59) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別西三条"
        wList(60) = "004-0064" : wList(61) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別西四条"
        wList(62) = "004-0065" : wList(63) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別西五条"
        ' Unnumbered 厚別西 at 0068 follows 厚別西一条–五条 (0061–0065), with 0066–0067 unlisted.
        wList(64) = "004-0068" : wList(65) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別西"
        wList(66) = "004-0069" : wList(67) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別町山本"
        wList(68) = "004-0071" : wList(69) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別北一条"
        wList(70) = "004-0072" : wList(71) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別北二条"
        wList(72) = "004-0073" : wList(73) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別北三条"
        wList(74) = "004-0074" : wList(75) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別北四条"
        wList(76) = "004-0075" : wList(77) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別北五条"
        ' 0076 is the last 厚別区 code. The next pair jumps to 0801, and every later pair names 清田区.
        wList(78) = "004-0076" : wList(79) = "北海道" & vbTab & "札幌市厚別区" & vbTab & "厚別北六条"
        ' From here to the end of the table the ward field is 札幌市清田区. Apart from the second 0000
        ' pair, the two wards never share a code.
        wList(80) = "004-0801" : wList(81) = "北海道" & vbTab & "札幌市清田区" & vbTab & "里塚一条"
        wList(82) = "004-0802" : wList(83) = "北海道" & vbTab & "札幌市清田区" & vbTab & "里塚二条"
        wList(84) = "004-0803" : wList(85) = "北海道" & vbTab & "札幌市清田区" & vbTab & "里塚三条"
        wList(86) = "004-0804" : wList(87) = "北海道" & vbTab & "札幌市清田区" & vbTab & "里塚四条"
        wList(88) = "004-0805" : wList(89) = "北海道" & vbTab & "札幌市清田区" & vbTab & "里塚緑ケ丘"
        wList(90) = "004-0809" : wList(91) = "北海道" & vbTab & "札幌市清田区" & vbTab & "里塚"
        wList(92) = "004-0811" : wList(93) = "北海道" & vbTab & "札幌市清田区" & vbTab & "美しが丘一条"
        wList(94) = "004-0812" : wList(95) = "北海道" & vbTab & "札幌市清田区" & vbTab & "美しが丘二条"
        wList(96) = "004-0813" : wList(97) = "北海道" & vbTab & "札幌市清田区" & vbTab & "美しが丘三条"
        wList(98) = "004-0814" : wList(99) = "北海道" & vbTab & "札幌市清田区" & vbTab & "美しが丘四条"
        wList(100) = "004-0815" : wList(101) = "北海道" & vbTab & "札幌市清田区" & vbTab & "美しが丘五条"
        wList(102) = "004-0821" : wList(103) = "北海道" & vbTab & "札幌市清田区" & vbTab & "有明"
        wList(104) = "004-0831" : wList(105) = "北海道" & vbTab & "札幌市清田区" & vbTab & "真栄一条"
        wList(106) = "004-0832" : wList(107) = "北海道" & vbTab & "札幌市清田区" & vbTab & "真栄二条"
        wList(108) = "004-0833" : wList(109) = "北海道" & vbTab & "札幌市清田区" & vbTab & "真栄三条"
        wList(110) = "004-0834" : wList(111) = "北海道" & vbTab & "札幌市清田区" & vbTab & "真栄四条"
        wList(112) = "004-0835" : wList(113) = "北海道" & vbTab & "札幌市清田区" & vbTab & "真栄五条"
        wList(114) = "004-0836" : wList(115) = "北海道" & vbTab & "札幌市清田区" & vbTab & "真栄六条"
        wList(116) = "004-0839" : wList(117) = "北海道" & vbTab & "札幌市清田区" & vbTab & "真栄"
        ' 清田十条 has code 0840, lower than 清田一条 at 0841. So it comes first although its number is
        ' higher, which shows that ordering is by code, not by the number in the name.
        wList(118) = "004-0840" : wList(119) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田十条"
        wList(120) = "004-0841" : wList(121) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田一条"
        wList(122) = "004-0842" : wList(123) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田二条"
        wList(124) = "004-0843" : wList(125) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田三条"
        wList(126) = "004-0844" : wList(127) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田四条"
        wList(128) = "004-0845" : wList(129) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田五条"
        wList(130) = "004-0846" : wList(131) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田六条"
        wList(132) = "004-0847" : wList(133) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田七条"
        wList(134) = "004-0848" : wList(135) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田八条"
        wList(136) = "004-0849" : wList(137) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田九条"
        ' Unnumbered 清田 at 0859 closes the 清田 block after 清田九条 at 0849.
        wList(138) = "004-0859" : wList(139) = "北海道" & vbTab & "札幌市清田区" & vbTab & "清田"
        wList(140) = "004-0861" : wList(141) = "北海道" & vbTab & "札幌市清田区" & vbTab & "北野一条"
        wList(142) = "004-0862" : wList(143) = "北海道" & vbTab & "札幌市清田区" & vbTab & "北野二条"
        wList(144) = "004-0863" : wList(145) = "北海道" & vbTab & "札幌市清田区" & vbTab & "北野三条"
        wList(146) = "004-0864" : wList(147) = "北海道" & vbTab & "札幌市清田区" & vbTab & "北野四条"
        wList(148) = "004-0865" : wList(149) = "北海道" & vbTab & "札幌市清田区" & vbTab & "北野五条"
        wList(150) = "004-0866" : wList(151) = "北海道" & vbTab & "札幌市清田区" & vbTab & "北野六条"
        wList(152) = "004-0867" : wList(153) = "北海道" & vbTab & "札幌市清田区" & vbTab & "北野七条"
        wList(154) = "004-0871" : wList(155) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡一条"
        wList(156) = "004-0872" : wList(157) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡二条"
        wList(158) = "004-0873" : wList(159) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡三条"
        wList(160) = "004-0874" : wList(161) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡四条"
        wList(162) = "004-0875" : wList(163) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡五条"
        wList(164) = "004-0876" : wList(165) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡六条"
        wList(166) = "004-0877" : wList(167) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡七条"
        wList(168) = "004-0878" : wList(169) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡八条"
        wList(170) = "004-0879" : wList(171) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡九条"
        wList(172) = "004-0880" : wList(173) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡十条"
        ' 平岡公園 (0881) and 平岡公園東 (0882) sit between 平岡十条 at 0880 and unnumbered 平岡 at 0889.
        wList(174) = "004-0881" : wList(175) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡公園"
        wList(176) = "004-0882" : wList(177) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡公園東"
        ' The last pair fills indexes 178 and 179, matching bound 179.
        wList(178) = "004-0889" : wList(179) = "北海道" & vbTab & "札幌市清田区" & vbTab & "平岡"

        ' As in the other methods, iCode and the freshly built 180-element table go to yubinSub,
        ' and its result is returned as is.
        Return yubinSub(iCode, wList)
    End Function
End Class
