' Maps Hokkaido postal codes whose first three digits run from 050 to 057 to a prefecture, city
' and town, one private method per three-digit prefix. Each method fills a local String array with
' code/address pairs: a code such as "050-0051" at every even index and, at the next odd index,
' one string joining prefecture, city and town with vbTab. It then hands the incoming code and the
' filled array to yubinSub and returns that call's result unchanged. Arrays are rebuilt on every
' call and no state is shared between the methods, so they can be called in any order. Every key
' in a method starts with the same three digits as the method name, and the keys are in
' non-decreasing order.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Lookup table for codes 050-xxxx, all in the one city field 室蘭市. The method does no checking
    ''' of iCode itself; the code string goes to yubinSub exactly as received.
    ''' </summary>
    Private Function yubinListProc050(ByVal iCode As String) As String

        ' The upper bound 53 gives 54 slots, indices 0 to 53, which is 27 pairs. The last pair
        ' uses slots 52 and 53, so the array is exactly full. A new row needs this bound raised by
        ' 2, or its assignment throws IndexOutOfRangeException at run time.
        Dim wYubin(53) As String

        ' Each line sets one pair: the even slot holds the key and the odd slot holds
        ' "prefecture<TAB>city<TAB>town". In the -0000 row the town part is an empty string, so
        ' the value ends in a tab and still splits into three fields, the last one empty.
        wYubin(0) = "050-0000" : wYubin(1) = "北海道" & vbTab & "室蘭市" & vbTab & ""
        wYubin(2) = "050-0051" : wYubin(3) = "北海道" & vbTab & "室蘭市" & vbTab & "石川町"
        wYubin(4) = "050-0052" : wYubin(5) = "北海道" & vbTab & "室蘭市" & vbTab & "香川町"
        wYubin(6) = "050-0053" : wYubin(7) = "北海道" & vbTab & "室蘭市" & vbTab & "神代町"
        wYubin(8) = "050-0054" : wYubin(9) = "北海道" & vbTab & "室蘭市" & vbTab & "白鳥台"
        wYubin(10) = "050-0055" : wYubin(11) = "北海道" & vbTab & "室蘭市" & vbTab & "崎守町"

        ' Blank lines group rows by the tens digit of the code's last four digits (005x, 006x,
        ' 007x, 008x). The grouping has no effect at run time; only the slot order matters.
        wYubin(12) = "050-0061" : wYubin(13) = "北海道" & vbTab & "室蘭市" & vbTab & "八丁平"
        wYubin(14) = "050-0062" : wYubin(15) = "北海道" & vbTab & "室蘭市" & vbTab & "高平町"
        wYubin(16) = "050-0063" : wYubin(17) = "北海道" & vbTab & "室蘭市" & vbTab & "港北町"
        wYubin(18) = "050-0064" : wYubin(19) = "北海道" & vbTab & "室蘭市" & vbTab & "柏木町"
        wYubin(20) = "050-0065" : wYubin(21) = "北海道" & vbTab & "室蘭市" & vbTab & "本輪西町"
        wYubin(22) = "050-0066" : wYubin(23) = "北海道" & vbTab & "室蘭市" & vbTab & "幌萌町"
        wYubin(24) = "050-0067" : wYubin(25) = "北海道" & vbTab & "室蘭市" & vbTab & "陣屋町"

        wYubin(26) = "050-0071" : wYubin(27) = "北海道" & vbTab & "室蘭市" & vbTab & "水元町"
        wYubin(28) = "050-0072" : wYubin(29) = "北海道" & vbTab & "室蘭市" & vbTab & "高砂町"
        wYubin(30) = "050-0073" : wYubin(31) = "北海道" & vbTab & "室蘭市" & vbTab & "宮の森町"
        wYubin(32) = "050-0074" : wYubin(33) = "北海道" & vbTab & "室蘭市" & vbTab & "中島町"
        wYubin(34) = "050-0075" : wYubin(35) = "北海道" & vbTab & "室蘭市" & vbTab & "中島本町"
        wYubin(36) = "050-0076" : wYubin(37) = "北海道" & vbTab & "室蘭市" & vbTab & "知利別町"
        wYubin(38) = "050-0077" : wYubin(39) = "北海道" & vbTab & "室蘭市" & vbTab & "天神町"

        wYubin(40) = "050-0081" : wYubin(41) = "北海道" & vbTab & "室蘭市" & vbTab & "日の出町"
        wYubin(42) = "050-0082" : wYubin(43) = "北海道" & vbTab & "室蘭市" & vbTab & "寿町"
        wYubin(44) = "050-0083" : wYubin(45) = "北海道" & vbTab & "室蘭市" & vbTab & "東町"
        wYubin(46) = "050-0084" : wYubin(47) = "北海道" & vbTab & "室蘭市" & vbTab & "みゆき町"
        wYubin(48) = "050-0085" : wYubin(49) = "北海道" & vbTab & "室蘭市" & vbTab & "輪西町"
        wYubin(50) = "050-0086" : wYubin(51) = "北海道" & vbTab & "室蘭市" & vbTab & "大沢町"
        wYubin(52) = "050-0087" : wYubin(53) = "北海道" & vbTab & "室蘭市" & vbTab & "仲町"

        ' The whole 54-slot array is passed, not a count, so yubinSub receives every pair set
        ' above. Whatever it returns is returned from here as the method's String result.
        Return yubinSub(iCode, wYubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes 051-xxxx, again all in the city field 室蘭市. Unlike the other seven
    ''' methods, it has no "-0000" row whose town field is empty; the first key is 051-0001.
    ''' </summary>
    Private Function yubinListProc051(ByVal iCode As String) As String

        ' The bound 51 gives 52 slots, which is 26 pairs (indices 0 to 51). This table and the 050
        ' one write the bound as a literal, while the later methods write it as pairs*2-1.
        Dim wYubin(51) As String

        ' Index 0 holds an ordinary town row here, not a city-only row as in the other tables.
        wYubin(0) = "051-0001" : wYubin(1) = "北海道" & vbTab & "室蘭市" & vbTab & "御崎町"
        wYubin(2) = "051-0002" : wYubin(3) = "北海道" & vbTab & "室蘭市" & vbTab & "御前水町"
        wYubin(4) = "051-0003" : wYubin(5) = "北海道" & vbTab & "室蘭市" & vbTab & "母恋南町"
        wYubin(6) = "051-0004" : wYubin(7) = "北海道" & vbTab & "室蘭市" & vbTab & "母恋北町"
        wYubin(8) = "051-0005" : wYubin(9) = "北海道" & vbTab & "室蘭市" & vbTab & "新富町"
        wYubin(10) = "051-0006" : wYubin(11) = "北海道" & vbTab & "室蘭市" & vbTab & "茶津町"

        wYubin(12) = "051-0011" : wYubin(13) = "北海道" & vbTab & "室蘭市" & vbTab & "中央町"
        wYubin(14) = "051-0012" : wYubin(15) = "北海道" & vbTab & "室蘭市" & vbTab & "山手町"
        wYubin(16) = "051-0013" : wYubin(17) = "北海道" & vbTab & "室蘭市" & vbTab & "舟見町"
        wYubin(18) = "051-0014" : wYubin(19) = "北海道" & vbTab & "室蘭市" & vbTab & "栄町"
        wYubin(20) = "051-0015" : wYubin(21) = "北海道" & vbTab & "室蘭市" & vbTab & "本町"
        wYubin(22) = "051-0016" : wYubin(23) = "北海道" & vbTab & "室蘭市" & vbTab & "幸町"

        wYubin(24) = "051-0021" : wYubin(25) = "北海道" & vbTab & "室蘭市" & vbTab & "緑町"
        wYubin(26) = "051-0022" : wYubin(27) = "北海道" & vbTab & "室蘭市" & vbTab & "海岸町"
        wYubin(28) = "051-0023" : wYubin(29) = "北海道" & vbTab & "室蘭市" & vbTab & "入江町"
        wYubin(30) = "051-0024" : wYubin(31) = "北海道" & vbTab & "室蘭市" & vbTab & "幕西町"
        wYubin(32) = "051-0025" : wYubin(33) = "北海道" & vbTab & "室蘭市" & vbTab & "常盤町"
        wYubin(34) = "051-0026" : wYubin(35) = "北海道" & vbTab & "室蘭市" & vbTab & "清水町"
        wYubin(36) = "051-0027" : wYubin(37) = "北海道" & vbTab & "室蘭市" & vbTab & "沢町"
        wYubin(38) = "051-0028" : wYubin(39) = "北海道" & vbTab & "室蘭市" & vbTab & "西小路町"

        wYubin(40) = "051-0031" : wYubin(41) = "北海道" & vbTab & "室蘭市" & vbTab & "築地町"
        wYubin(42) = "051-0032" : wYubin(43) = "北海道" & vbTab & "室蘭市" & vbTab & "港南町"
        wYubin(44) = "051-0033" : wYubin(45) = "北海道" & vbTab & "室蘭市" & vbTab & "小橋内町"
        wYubin(46) = "051-0034" : wYubin(47) = "北海道" & vbTab & "室蘭市" & vbTab & "増市町"
        wYubin(48) = "051-0035" : wYubin(49) = "北海道" & vbTab & "室蘭市" & vbTab & "絵鞆町"
        wYubin(50) = "051-0036" : wYubin(51) = "北海道" & vbTab & "室蘭市" & vbTab & "祝津町"

        ' Pass the code and the 26-pair table to the shared lookup; its result is returned as is.
        Return yubinSub(iCode, wYubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes 052-xxxx. Two different city fields appear in it: 伊達市 for 0000 to
    ''' 0036 and 0301 to 0317, and 有珠郡壮瞥町 for 0100 to 0116. The city therefore depends on the code
    ''' range, not on the method.
    ''' </summary>
    Private Function yubinListProc052(ByVal iCode As String) As String

        ' 53 pairs need upper bound 53*2-1 = 105, giving 106 slots. The final pair sits at
        ' 104/105, so every slot is assigned and none is left as Nothing.
        Dim wYubin(53 * 2 - 1) As String

        wYubin(0) = "052-0000" : wYubin(1) = "北海道" & vbTab & "伊達市" & vbTab & ""
        ' Two consecutive pairs share the key 052-0001 with different town fields (喜門別町 first,
        ' then 志門気町). Both rows are in the array handed on, in this order, so anything keyed on
        ' the code alone meets the same key twice.
        wYubin(2) = "052-0001" : wYubin(3) = "北海道" & vbTab & "伊達市" & vbTab & "喜門別町"
        wYubin(4) = "052-0001" : wYubin(5) = "北海道" & vbTab & "伊達市" & vbTab & "志門気町"
        wYubin(6) = "052-0002" : wYubin(7) = "北海道" & vbTab & "伊達市" & vbTab & "乾町"
        wYubin(8) = "052-0003" : wYubin(9) = "北海道" & vbTab & "伊達市" & vbTab & "幌美内町"
        wYubin(10) = "052-0004" : wYubin(11) = "北海道" & vbTab & "伊達市" & vbTab & "萩原町"
        wYubin(12) = "052-0005" : wYubin(13) = "北海道" & vbTab & "伊達市" & vbTab & "清住町"
        wYubin(14) = "052-0006" : wYubin(15) = "北海道" & vbTab & "伊達市" & vbTab & "東関内町"
        wYubin(16) = "052-0007" : wYubin(17) = "北海道" & vbTab & "伊達市" & vbTab & "西関内町"
        wYubin(18) = "052-0008" : wYubin(19) = "北海道" & vbTab & "伊達市" & vbTab & "上館山町"

        wYubin(20) = "052-0011" : wYubin(21) = "北海道" & vbTab & "伊達市" & vbTab & "竹原町"
        wYubin(22) = "052-0012" : wYubin(23) = "北海道" & vbTab & "伊達市" & vbTab & "松ケ枝町"
        wYubin(24) = "052-0013" : wYubin(25) = "北海道" & vbTab & "伊達市" & vbTab & "弄月町"
        wYubin(26) = "052-0014" : wYubin(27) = "北海道" & vbTab & "伊達市" & vbTab & "舟岡町"
        wYubin(28) = "052-0015" : wYubin(29) = "北海道" & vbTab & "伊達市" & vbTab & "旭町"
        wYubin(30) = "052-0016" : wYubin(31) = "北海道" & vbTab & "伊達市" & vbTab & "東浜町"

        wYubin(32) = "052-0021" : wYubin(33) = "北海道" & vbTab & "伊達市" & vbTab & "末永町"
        wYubin(34) = "052-0022" : wYubin(35) = "北海道" & vbTab & "伊達市" & vbTab & "梅本町"
        wYubin(36) = "052-0023" : wYubin(37) = "北海道" & vbTab & "伊達市" & vbTab & "元町"
        wYubin(38) = "052-0024" : wYubin(39) = "北海道" & vbTab & "伊達市" & vbTab & "鹿島町"
        wYubin(40) = "052-0025" : wYubin(41) = "北海道" & vbTab & "伊達市" & vbTab & "網代町"
        wYubin(42) = "052-0026" : wYubin(43) = "北海道" & vbTab & "伊達市" & vbTab & "錦町"
        wYubin(44) = "052-0027" : wYubin(45) = "北海道" & vbTab & "伊達市" & vbTab & "大町"

        wYubin(46) = "052-0031" : wYubin(47) = "北海道" & vbTab & "伊達市" & vbTab & "館山町"
        wYubin(48) = "052-0032" : wYubin(49) = "北海道" & vbTab & "伊達市" & vbTab & "山下町"
        wYubin(50) = "052-0033" : wYubin(51) = "北海道" & vbTab & "伊達市" & vbTab & "西浜町"
        wYubin(52) = "052-0034" : wYubin(53) = "北海道" & vbTab & "伊達市" & vbTab & "館山下町"
        wYubin(54) = "052-0035" : wYubin(55) = "北海道" & vbTab & "伊達市" & vbTab & "長和町"
        wYubin(56) = "052-0036" : wYubin(57) = "北海道" & vbTab & "伊達市" & vbTab & "上長和町"

        ' The city field switches to 有珠郡壮瞥町 here, and this block opens with its own -0100 row
        ' whose town part is empty. The value again ends in a tab, like the -0000 rows.
        wYubin(58) = "052-0100" : wYubin(59) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & ""
        wYubin(60) = "052-0101" : wYubin(61) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "滝之町"
        wYubin(62) = "052-0102" : wYubin(63) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "昭和新山"
        wYubin(64) = "052-0103" : wYubin(65) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "壮瞥温泉"
        wYubin(66) = "052-0104" : wYubin(67) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "東湖畔"
        wYubin(68) = "052-0105" : wYubin(69) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "仲洞爺"
        wYubin(70) = "052-0106" : wYubin(71) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "立香"
        wYubin(72) = "052-0107" : wYubin(73) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "洞爺湖温泉"

        wYubin(74) = "052-0111" : wYubin(75) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "上久保内"
        wYubin(76) = "052-0112" : wYubin(77) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "久保内"
        wYubin(78) = "052-0113" : wYubin(79) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "蟠渓"
        wYubin(80) = "052-0114" : wYubin(81) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "幸内"
        wYubin(82) = "052-0115" : wYubin(83) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "弁景"
        wYubin(84) = "052-0116" : wYubin(85) = "北海道" & vbTab & "有珠郡壮瞥町" & vbTab & "南久保内"

        ' The keys jump from 0116 to 0301 and the city field returns to 伊達市. Every town value in
        ' this block begins with 大滝区, and the exact text is stored.
        wYubin(86) = "052-0301" : wYubin(87) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区本町"
        wYubin(88) = "052-0302" : wYubin(89) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区清陵町"
        wYubin(90) = "052-0303" : wYubin(91) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区三階滝町"

        wYubin(92) = "052-0311" : wYubin(93) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区本郷町"
        wYubin(94) = "052-0312" : wYubin(95) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区上野町"
        wYubin(96) = "052-0313" : wYubin(97) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区大成町"
        wYubin(98) = "052-0314" : wYubin(99) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区円山町"
        wYubin(100) = "052-0315" : wYubin(101) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区昭園町"
        wYubin(102) = "052-0316" : wYubin(103) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区北湯沢温泉町"
        wYubin(104) = "052-0317" : wYubin(105) = "北海道" & vbTab & "伊達市" & vbTab & "大滝区優徳町"

        ' All 53 pairs are handed over together with the caller's code, and the result is passed
        ' back as the return value.
        Return yubinSub(iCode, wYubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes 053-xxxx, all under city field 苫小牧市. At 70 pairs it is the largest
    ''' table among these methods.
    ''' </summary>
    Private Function yubinListProc053(ByVal iCode As String) As String

        ' 70 pairs need upper bound 70*2-1 = 139, which gives 140 slots. The last pair sits at
        ' 138/139, so the array is filled exactly.
        Dim wYubin(70 * 2 - 1) As String

        wYubin(0) = "053-0000" : wYubin(1) = "北海道" & vbTab & "苫小牧市" & vbTab & ""
        wYubin(2) = "053-0001" : wYubin(3) = "北海道" & vbTab & "苫小牧市" & vbTab & "一本松町"
        wYubin(4) = "053-0002" : wYubin(5) = "北海道" & vbTab & "苫小牧市" & vbTab & "晴海町"
        wYubin(6) = "053-0003" : wYubin(7) = "北海道" & vbTab & "苫小牧市" & vbTab & "入船町"
        wYubin(8) = "053-0004" : wYubin(9) = "北海道" & vbTab & "苫小牧市" & vbTab & "港町"
        wYubin(10) = "053-0005" : wYubin(11) = "北海道" & vbTab & "苫小牧市" & vbTab & "元中野町"
        wYubin(12) = "053-0006" : wYubin(13) = "北海道" & vbTab & "苫小牧市" & vbTab & "新中野町"
        wYubin(14) = "053-0007" : wYubin(15) = "北海道" & vbTab & "苫小牧市" & vbTab & "船見町"

        wYubin(16) = "053-0011" : wYubin(17) = "北海道" & vbTab & "苫小牧市" & vbTab & "末広町"
        wYubin(18) = "053-0012" : wYubin(19) = "北海道" & vbTab & "苫小牧市" & vbTab & "汐見町"
        wYubin(20) = "053-0013" : wYubin(21) = "北海道" & vbTab & "苫小牧市" & vbTab & "高砂町"
        wYubin(22) = "053-0014" : wYubin(23) = "北海道" & vbTab & "苫小牧市" & vbTab & "浜町"
        wYubin(24) = "053-0015" : wYubin(25) = "北海道" & vbTab & "苫小牧市" & vbTab & "本幸町"
        wYubin(26) = "053-0016" : wYubin(27) = "北海道" & vbTab & "苫小牧市" & vbTab & "寿町"
        wYubin(28) = "053-0017" : wYubin(29) = "北海道" & vbTab & "苫小牧市" & vbTab & "栄町"
        wYubin(30) = "053-0018" : wYubin(31) = "北海道" & vbTab & "苫小牧市" & vbTab & "旭町"

        wYubin(32) = "053-0021" : wYubin(33) = "北海道" & vbTab & "苫小牧市" & vbTab & "若草町"
        wYubin(34) = "053-0022" : wYubin(35) = "北海道" & vbTab & "苫小牧市" & vbTab & "表町"
        wYubin(36) = "053-0023" : wYubin(37) = "北海道" & vbTab & "苫小牧市" & vbTab & "錦町"
        wYubin(38) = "053-0024" : wYubin(39) = "北海道" & vbTab & "苫小牧市" & vbTab & "大町"
        wYubin(40) = "053-0025" : wYubin(41) = "北海道" & vbTab & "苫小牧市" & vbTab & "本町"
        wYubin(42) = "053-0026" : wYubin(43) = "北海道" & vbTab & "苫小牧市" & vbTab & "幸町"
        wYubin(44) = "053-0027" : wYubin(45) = "北海道" & vbTab & "苫小牧市" & vbTab & "王子町"

        wYubin(46) = "053-0031" : wYubin(47) = "北海道" & vbTab & "苫小牧市" & vbTab & "春日町"
        wYubin(48) = "053-0032" : wYubin(49) = "北海道" & vbTab & "苫小牧市" & vbTab & "緑町"
        wYubin(50) = "053-0033" : wYubin(51) = "北海道" & vbTab & "苫小牧市" & vbTab & "木場町"
        wYubin(52) = "053-0034" : wYubin(53) = "北海道" & vbTab & "苫小牧市" & vbTab & "清水町"
        wYubin(54) = "053-0035" : wYubin(55) = "北海道" & vbTab & "苫小牧市" & vbTab & "高丘"

        wYubin(56) = "053-0041" : wYubin(57) = "北海道" & vbTab & "苫小牧市" & vbTab & "美園町"
        wYubin(58) = "053-0042" : wYubin(59) = "北海道" & vbTab & "苫小牧市" & vbTab & "三光町"
        wYubin(60) = "053-0043" : wYubin(61) = "北海道" & vbTab & "苫小牧市" & vbTab & "日の出町"
        wYubin(62) = "053-0044" : wYubin(63) = "北海道" & vbTab & "苫小牧市" & vbTab & "音羽町"
        wYubin(64) = "053-0045" : wYubin(65) = "北海道" & vbTab & "苫小牧市" & vbTab & "双葉町"
        wYubin(66) = "053-0046" : wYubin(67) = "北海道" & vbTab & "苫小牧市" & vbTab & "住吉町"
        wYubin(68) = "053-0047" : wYubin(69) = "北海道" & vbTab & "苫小牧市" & vbTab & "泉町"

        wYubin(70) = "053-0051" : wYubin(71) = "北海道" & vbTab & "苫小牧市" & vbTab & "明野元町"
        wYubin(72) = "053-0052" : wYubin(73) = "北海道" & vbTab & "苫小牧市" & vbTab & "新開町"
        wYubin(74) = "053-0053" : wYubin(75) = "北海道" & vbTab & "苫小牧市" & vbTab & "柳町"
        wYubin(76) = "053-0054" : wYubin(77) = "北海道" & vbTab & "苫小牧市" & vbTab & "明野新町"
        wYubin(78) = "053-0055" : wYubin(79) = "北海道" & vbTab & "苫小牧市" & vbTab & "新明町"
        wYubin(80) = "053-0056" : wYubin(81) = "北海道" & vbTab & "苫小牧市" & vbTab & "あけぼの町"

        ' The keys jump from 053-0056 to 053-0801, so codes between them have no row in this
        ' table. Keys stay ascending across the jump.
        wYubin(82) = "053-0801" : wYubin(83) = "北海道" & vbTab & "苫小牧市" & vbTab & "白金町"
        wYubin(84) = "053-0802" : wYubin(85) = "北海道" & vbTab & "苫小牧市" & vbTab & "弥生町"
        wYubin(86) = "053-0803" : wYubin(87) = "北海道" & vbTab & "苫小牧市" & vbTab & "矢代町"
        wYubin(88) = "053-0804" : wYubin(89) = "北海道" & vbTab & "苫小牧市" & vbTab & "元町"
        wYubin(90) = "053-0805" : wYubin(91) = "北海道" & vbTab & "苫小牧市" & vbTab & "新富町"
        wYubin(92) = "053-0806" : wYubin(93) = "北海道" & vbTab & "苫小牧市" & vbTab & "大成町"
        wYubin(94) = "053-0807" : wYubin(95) = "北海道" & vbTab & "苫小牧市" & vbTab & "青葉町"

        wYubin(96) = "053-0811" : wYubin(97) = "北海道" & vbTab & "苫小牧市" & vbTab & "光洋町"
        wYubin(98) = "053-0812" : wYubin(99) = "北海道" & vbTab & "苫小牧市" & vbTab & "有明町"
        wYubin(100) = "053-0813" : wYubin(101) = "北海道" & vbTab & "苫小牧市" & vbTab & "小糸井町"
        wYubin(102) = "053-0814" : wYubin(103) = "北海道" & vbTab & "苫小牧市" & vbTab & "糸井"
        wYubin(104) = "053-0815" : wYubin(105) = "北海道" & vbTab & "苫小牧市" & vbTab & "永福町"
        wYubin(106) = "053-0816" : wYubin(107) = "北海道" & vbTab & "苫小牧市" & vbTab & "日吉町"

        wYubin(108) = "053-0821" : wYubin(109) = "北海道" & vbTab & "苫小牧市" & vbTab & "しらかば町"
        wYubin(110) = "053-0822" : wYubin(111) = "北海道" & vbTab & "苫小牧市" & vbTab & "川沿町"
        wYubin(112) = "053-0823" : wYubin(113) = "北海道" & vbTab & "苫小牧市" & vbTab & "柏木町"

        wYubin(114) = "053-0831" : wYubin(115) = "北海道" & vbTab & "苫小牧市" & vbTab & "豊川町"
        wYubin(116) = "053-0832" : wYubin(117) = "北海道" & vbTab & "苫小牧市" & vbTab & "桜木町"
        wYubin(118) = "053-0833" : wYubin(119) = "北海道" & vbTab & "苫小牧市" & vbTab & "日新町"

        wYubin(120) = "053-0841" : wYubin(121) = "北海道" & vbTab & "苫小牧市" & vbTab & "松風町"
        wYubin(122) = "053-0842" : wYubin(123) = "北海道" & vbTab & "苫小牧市" & vbTab & "有珠の沢町"
        wYubin(124) = "053-0843" : wYubin(125) = "北海道" & vbTab & "苫小牧市" & vbTab & "桜坂町"
        wYubin(126) = "053-0844" : wYubin(127) = "北海道" & vbTab & "苫小牧市" & vbTab & "宮の森町"
        wYubin(128) = "053-0845" : wYubin(129) = "北海道" & vbTab & "苫小牧市" & vbTab & "はまなす町"

        wYubin(130) = "053-0851" : wYubin(131) = "北海道" & vbTab & "苫小牧市" & vbTab & "山手町"
        wYubin(132) = "053-0852" : wYubin(133) = "北海道" & vbTab & "苫小牧市" & vbTab & "北光町"
        wYubin(134) = "053-0853" : wYubin(135) = "北海道" & vbTab & "苫小牧市" & vbTab & "花園町"
        wYubin(136) = "053-0854" : wYubin(137) = "北海道" & vbTab & "苫小牧市" & vbTab & "啓北町"
        wYubin(138) = "053-0855" : wYubin(139) = "北海道" & vbTab & "苫小牧市" & vbTab & "見山町"


        ' The 140-slot array and the untouched iCode go to yubinSub, and its answer is returned.
        Return yubinSub(iCode, wYubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes 054-xxxx, all under city field 勇払郡むかわ町. It starts with the usual
    ''' -0000 row whose town part is empty.
    ''' </summary>
    Private Function yubinListProc054(ByVal iCode As String) As String

        ' 38 pairs need upper bound 38*2-1 = 75, giving 76 slots. Indices 74/75 hold the last
        ' pair.
        Dim wYubin(38 * 2 - 1) As String

        wYubin(0) = "054-0000" : wYubin(1) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & ""
        wYubin(2) = "054-0001" : wYubin(3) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "旭岡"
        wYubin(4) = "054-0002" : wYubin(5) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "春日"
        wYubin(6) = "054-0003" : wYubin(7) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "豊城"
        wYubin(8) = "054-0004" : wYubin(9) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "田浦"
        wYubin(10) = "054-0005" : wYubin(11) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "二宮"

        wYubin(12) = "054-0011" : wYubin(13) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "有明"
        wYubin(14) = "054-0012" : wYubin(15) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "生田"
        wYubin(16) = "054-0013" : wYubin(17) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "花岡"
        wYubin(18) = "054-0014" : wYubin(19) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "米原"
        wYubin(20) = "054-0015" : wYubin(21) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "汐見"
        wYubin(22) = "054-0016" : wYubin(23) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "宮戸"

        wYubin(24) = "054-0021" : wYubin(25) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "大原"
        wYubin(26) = "054-0022" : wYubin(27) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "花園"
        wYubin(28) = "054-0023" : wYubin(29) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "末広"

        wYubin(30) = "054-0031" : wYubin(31) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "青葉"
        wYubin(32) = "054-0032" : wYubin(33) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "福住"

        wYubin(34) = "054-0041" : wYubin(35) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "松風"
        wYubin(36) = "054-0042" : wYubin(37) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "美幸"

        wYubin(38) = "054-0051" : wYubin(39) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "文京"
        wYubin(40) = "054-0052" : wYubin(41) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "大成"

        wYubin(42) = "054-0061" : wYubin(43) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "洋光"
        wYubin(44) = "054-0062" : wYubin(45) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "若草"
        wYubin(46) = "054-0063" : wYubin(47) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "駒場"
        wYubin(48) = "054-0064" : wYubin(49) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "晴海"


        ' The keys jump from 0064 to 0141. From here on, most town values start with 穂別, which is
        ' stored as part of the town field rather than as a separate field.
        wYubin(50) = "054-0141" : wYubin(51) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別栄"
        wYubin(52) = "054-0142" : wYubin(53) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別仁和"
        wYubin(54) = "054-0143" : wYubin(55) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別和泉"
        wYubin(56) = "054-0144" : wYubin(57) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別豊田"

        wYubin(58) = "054-0201" : wYubin(59) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別稲里"
        wYubin(60) = "054-0202" : wYubin(61) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別長和"
        wYubin(62) = "054-0203" : wYubin(63) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別豊田新興"
        wYubin(64) = "054-0204" : wYubin(65) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別平丘川向"

        ' A single-row group: key 054-0211 has town value 穂別 alone. Other rows carry longer names
        ' that begin with the same text.
        wYubin(66) = "054-0211" : wYubin(67) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別"

        wYubin(68) = "054-0361" : wYubin(69) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別福山"
        wYubin(70) = "054-0362" : wYubin(71) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別安住"
        wYubin(72) = "054-0363" : wYubin(73) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別平丘"
        wYubin(74) = "054-0364" : wYubin(75) = "北海道" & vbTab & "勇払郡むかわ町" & vbTab & "穂別富内"

        ' Return whatever the shared lookup gives for iCode against these 38 pairs.
        Return yubinSub(iCode, wYubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes 055-xxxx under two city fields. 沙流郡日高町 covers 0000 to 0008 and 2301
    ''' to 2316, and 沙流郡平取町 covers 0100 to 0415, so the city field alternates as the keys rise.
    ''' </summary>
    Private Function yubinListProc055(ByVal iCode As String) As String

        ' 42 pairs need upper bound 42*2-1 = 83, giving 84 slots. The last pair is at 82/83.
        Dim wYubin(42 * 2 - 1) As String

        wYubin(0) = "055-0000" : wYubin(1) = "北海道" & vbTab & "沙流郡日高町" & vbTab & ""
        wYubin(2) = "055-0001" : wYubin(3) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "富川北"
        wYubin(4) = "055-0002" : wYubin(5) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "平賀"
        wYubin(6) = "055-0003" : wYubin(7) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "福満"
        wYubin(8) = "055-0004" : wYubin(9) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "富川東"

        wYubin(10) = "055-0005" : wYubin(11) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "富浜"

        wYubin(12) = "055-0006" : wYubin(13) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "富川南"
        wYubin(14) = "055-0007" : wYubin(15) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "富川西"
        wYubin(16) = "055-0008" : wYubin(17) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "富川駒丘"

        ' This is the city-only row for 沙流郡平取町, with an empty town part, placed where its key
        ' falls in ascending order.
        wYubin(18) = "055-0100" : wYubin(19) = "北海道" & vbTab & "沙流郡平取町" & vbTab & ""

        wYubin(20) = "055-0101" : wYubin(21) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "二風谷"
        wYubin(22) = "055-0102" : wYubin(23) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "小平"
        wYubin(24) = "055-0103" : wYubin(25) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "川向"
        wYubin(26) = "055-0104" : wYubin(27) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "紫雲古津"
        wYubin(28) = "055-0105" : wYubin(29) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "去場"
        wYubin(30) = "055-0106" : wYubin(31) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "荷菜"
        wYubin(32) = "055-0107" : wYubin(33) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "本町"

        wYubin(34) = "055-0321" : wYubin(35) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "貫気別"
        wYubin(36) = "055-0322" : wYubin(37) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "旭"
        wYubin(38) = "055-0323" : wYubin(39) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "芽生"
        wYubin(40) = "055-0324" : wYubin(41) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "荷負"
        wYubin(42) = "055-0325" : wYubin(43) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "長知内"

        wYubin(44) = "055-0411" : wYubin(45) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "振内町"
        wYubin(46) = "055-0412" : wYubin(47) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "幌毛志"
        wYubin(48) = "055-0413" : wYubin(49) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "仁世宇"

        wYubin(50) = "055-0414" : wYubin(51) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "岩知志"
        wYubin(52) = "055-0415" : wYubin(53) = "北海道" & vbTab & "沙流郡平取町" & vbTab & "豊糠"


        ' The keys jump from 0415 to 2301, and the city field goes back to 沙流郡日高町. Keys still
        ' rise, so the table stays in code order even though the city changes twice.
        wYubin(54) = "055-2301" : wYubin(55) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "本町東"
        wYubin(56) = "055-2302" : wYubin(57) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "本町西"

        wYubin(58) = "055-2303" : wYubin(59) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "栄町東"
        wYubin(60) = "055-2304" : wYubin(61) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "栄町西"
        wYubin(62) = "055-2305" : wYubin(63) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "新町"

        wYubin(64) = "055-2306" : wYubin(65) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "宮下町"
        wYubin(66) = "055-2307" : wYubin(67) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "松風町"
        wYubin(68) = "055-2308" : wYubin(69) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "山手町"
        wYubin(70) = "055-2309" : wYubin(71) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "若葉町"

        ' These three town values contain full-width digits (１, ２, ３). Any exact string comparison
        ' against them must use the same characters.
        wYubin(72) = "055-2311" : wYubin(73) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "日高１区"
        wYubin(74) = "055-2312" : wYubin(75) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "日高２区"
        wYubin(76) = "055-2313" : wYubin(77) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "日高３区"

        wYubin(78) = "055-2314" : wYubin(79) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "千栄"
        wYubin(80) = "055-2315" : wYubin(81) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "富岡"
        wYubin(82) = "055-2316" : wYubin(83) = "北海道" & vbTab & "沙流郡日高町" & vbTab & "三岩"

        ' Hand the 42 pairs and the code to yubinSub and return its result.
        Return yubinSub(iCode, wYubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes 056-xxxx, all under city field 日高郡新ひだか町. Every non-empty town value
    ''' here begins with 静内.
    ''' </summary>
    Private Function yubinListProc056(ByVal iCode As String) As String

        ' 30 pairs need upper bound 30*2-1 = 59, giving 60 slots. The last pair sits at 58/59.
        Dim wYubin(30 * 2 - 1) As String

        wYubin(0) = "056-0000" : wYubin(1) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & ""


        wYubin(2) = "056-0001" : wYubin(3) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内目名"
        wYubin(4) = "056-0002" : wYubin(5) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内神森"
        wYubin(6) = "056-0003" : wYubin(7) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内旭町"
        wYubin(8) = "056-0004" : wYubin(9) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内緑町"

        wYubin(10) = "056-0005" : wYubin(11) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内こうせい町"
        wYubin(12) = "056-0006" : wYubin(13) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内中野町"
        wYubin(14) = "056-0007" : wYubin(15) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内清水丘"

        wYubin(16) = "056-0011" : wYubin(17) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内真歌"

        ' No row is set for 056-0012, so after 0011 the next key is 0013 and the table has nothing
        ' under 0012.
        wYubin(18) = "056-0013" : wYubin(19) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内入船町"
        wYubin(20) = "056-0014" : wYubin(21) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内古川町"
        wYubin(22) = "056-0015" : wYubin(23) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内海岸町"
        wYubin(24) = "056-0016" : wYubin(25) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内本町"
        wYubin(26) = "056-0017" : wYubin(27) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内御幸町"

        wYubin(28) = "056-0018" : wYubin(29) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内吉野町"
        wYubin(30) = "056-0019" : wYubin(31) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内青柳町"

        wYubin(32) = "056-0021" : wYubin(33) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内花園"
        wYubin(34) = "056-0022" : wYubin(35) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内高砂町"
        wYubin(36) = "056-0023" : wYubin(37) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内ときわ町"
        wYubin(38) = "056-0024" : wYubin(39) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内山手町"
        wYubin(40) = "056-0025" : wYubin(41) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内木場町"
        wYubin(42) = "056-0026" : wYubin(43) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内末広町"
        wYubin(44) = "056-0027" : wYubin(45) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内駒場"
        wYubin(46) = "056-0028" : wYubin(47) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内柏台"

        wYubin(48) = "056-0141" : wYubin(49) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内御園"
        wYubin(50) = "056-0142" : wYubin(51) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内農屋"

        wYubin(52) = "056-0143" : wYubin(53) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内豊畑"
        wYubin(54) = "056-0144" : wYubin(55) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内田原"
        ' The same town value 静内目名 also appears under 056-0001. One town string therefore maps
        ' from two keys, and searching by town text would find two rows.
        wYubin(56) = "056-0145" : wYubin(57) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内目名"
        wYubin(58) = "056-0146" : wYubin(59) = "北海道" & vbTab & "日高郡新ひだか町" & vbTab & "静内高見"

        ' Pass the 30 pairs and the code on, returning the shared lookup's result.
        Return yubinSub(iCode, wYubin)

    End Function

    ''' <summary>
    ''' Lookup table for codes 057-xxxx, all under city field 浦河郡浦河町, starting with the -0000 row
    ''' whose town part is empty.
    ''' </summary>
    Private Function yubinListProc057(ByVal iCode As String) As String

        ' Same size as the 056 table: 30 pairs, upper bound 59, 60 slots, with the final pair at
        ' 58/59.
        Dim wYubin(30 * 2 - 1) As String

        wYubin(0) = "057-0000" : wYubin(1) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & ""


        wYubin(2) = "057-0001" : wYubin(3) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "東幌別"
        wYubin(4) = "057-0002" : wYubin(5) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "西幌別"
        wYubin(6) = "057-0003" : wYubin(7) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "白泉"
        wYubin(8) = "057-0004" : wYubin(9) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "月寒"
        wYubin(10) = "057-0005" : wYubin(11) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "東町うしお"
        wYubin(12) = "057-0006" : wYubin(13) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "東町かしわ"

        wYubin(14) = "057-0007" : wYubin(15) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "東町ちのみ"

        wYubin(16) = "057-0011" : wYubin(17) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "旭町"
        wYubin(18) = "057-0012" : wYubin(19) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "常盤町"
        wYubin(20) = "057-0013" : wYubin(21) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "大通"
        wYubin(22) = "057-0014" : wYubin(23) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "入船町"
        wYubin(24) = "057-0015" : wYubin(25) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "浜町"

        wYubin(26) = "057-0021" : wYubin(27) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "潮見町"
        wYubin(28) = "057-0022" : wYubin(29) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "昌平町"
        wYubin(30) = "057-0023" : wYubin(31) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "栄丘"
        wYubin(32) = "057-0024" : wYubin(33) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "築地"
        wYubin(34) = "057-0025" : wYubin(35) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "緑町"
        wYubin(36) = "057-0026" : wYubin(37) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "向別"
        wYubin(38) = "057-0027" : wYubin(39) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "上向別"

        wYubin(40) = "057-0031" : wYubin(41) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "向が丘東"
        wYubin(42) = "057-0032" : wYubin(43) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "向が丘西"
        wYubin(44) = "057-0033" : wYubin(45) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "堺町東"
        wYubin(46) = "057-0034" : wYubin(47) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "堺町西"

        wYubin(48) = "057-0035" : wYubin(49) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "井寒台"
        wYubin(50) = "057-0036" : wYubin(51) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "絵笛"


        ' The keys jump from 0036 to 0171, and the last four rows cover 0171 to 0174.
        wYubin(52) = "057-0171" : wYubin(53) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "西舎"
        wYubin(54) = "057-0172" : wYubin(55) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "杵臼"
        wYubin(56) = "057-0173" : wYubin(57) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "上杵臼"
        wYubin(58) = "057-0174" : wYubin(59) = "北海道" & vbTab & "浦河郡浦河町" & vbTab & "上西舎"

        ' The 30-pair array and iCode go to yubinSub, and its result is this method's return
        ' value.
        Return yubinSub(iCode, wYubin)

    End Function

End Class
