' Looks up addresses for postal codes beginning 782, 783 and 784. Each of the three routines
' builds a fixed string array of code and address pairs, passes it to yubinSub together with the
' caller's code, and returns whatever that call yields. In each array an even index holds a code
' in the form NNN-NNNN, and the odd index after it holds that code's address as prefecture, city
' and town joined by tab characters. The first pair in every array is the prefix's -0000 code,
' whose address ends in a tab with no town. The routines share no state and each rebuilds its
' array on every call, so editing one table touches only that method.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Takes the code to look up in iCode and returns yubinSub's result for the 782 table. The
    ''' array is a local, so it is rebuilt on every call and nothing persists between lookups. This
    ''' method never inspects iCode itself, so any rules for formatting or matching it belong to
    ''' yubinSub.
    ''' </summary>
    Private Function yubinListProc782(ByVal iCode As String) As String

        ' An upper bound of -1 declares an empty, zero-length array. The ReDim below replaces it
        ' outright, so this starting value is never read.
        Dim yubinList(-1) As String

        ' An upper bound of 137 gives 138 slots, which is 69 code/address pairs. The bound must
        ' equal twice the number of pairs minus one, so adding a pair means raising it by 2. A
        ' slot left unassigned stays Nothing, and an assignment past the bound throws
        ' IndexOutOfRangeException at run time.
        ReDim yubinList(137)
        ' Pair 0 is the prefix-wide -0000 code. Slot 2k always holds a code and slot 2k+1 holds
        ' its address, so this code's address sits at index 1.
        yubinList(0) = "782-0000"
        ' The trailing vbTab keeps the three-field layout even though no town is given. Splitting
        ' this string on tabs yields prefecture, city and an empty third field, which matches the
        ' shape of the town-level entries below.
        yubinList(1) = "高知県" & vbTab & "香美市" & vbTab
        ' 782-0001 高知県　
        yubinList(2) = "782-0001"
        ' This is a typical town entry, with prefecture, city and town joined by two tabs. The
        ' pair at indexes 2 and 3 links 782-0001 to this address.
        yubinList(3) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町杉田"
        ' 782-0002 高知県　
        yubinList(4) = "782-0002"
        yubinList(5) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町船谷"
        ' 782-0003 高知県　
        yubinList(6) = "782-0003"
        yubinList(7) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町宮ノ口"
        ' 782-0004 高知県　
        yubinList(8) = "782-0004"
        yubinList(9) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町間"
        ' 782-0005 高知県　
        yubinList(10) = "782-0005"
        yubinList(11) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町逆川"
        ' 782-0006 高知県　
        yubinList(12) = "782-0006"
        yubinList(13) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町影山"
        ' 782-0007 高知県　
        yubinList(14) = "782-0007"
        yubinList(15) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町林田"
        ' 782-0008 高知県　
        yubinList(16) = "782-0008"
        yubinList(17) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町佐古薮"
        ' 782-0009 高知県　
        yubinList(18) = "782-0009"
        yubinList(19) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町神母ノ木"
        ' 782-0010 高知県　
        yubinList(20) = "782-0010"
        yubinList(21) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町テクノパーク"
        ' 782-0011 高知県　
        yubinList(22) = "782-0011"
        yubinList(23) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町山田島"
        ' 782-0012 高知県　
        yubinList(24) = "782-0012"
        yubinList(25) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町加茂"
        ' 782-0013 高知県　
        yubinList(26) = "782-0013"
        yubinList(27) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町町田"
        ' 782-0014 高知県　
        yubinList(28) = "782-0014"
        yubinList(29) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町小田島"
        ' 782-0015 高知県　
        yubinList(30) = "782-0015"
        yubinList(31) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町下ノ村"
        ' 782-0016 高知県　
        yubinList(32) = "782-0016"
        yubinList(33) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町山田小島"
        ' 782-0016 appears in three consecutive pairs at indexes 32 to 37, each with a different
        ' town, so codes in this list are not unique. Which of these entries the caller sees
        ' depends entirely on how yubinSub walks the array.
        yubinList(34) = "782-0016"
        yubinList(35) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町山田八王子"
        yubinList(36) = "782-0016"
        yubinList(37) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町山田原"
        ' 782-0017 高知県　
        yubinList(38) = "782-0017"
        yubinList(39) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町岩積"
        ' 782-0018 高知県　
        yubinList(40) = "782-0018"
        yubinList(41) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町戸板島"
        ' 782-0019 高知県　
        yubinList(42) = "782-0019"
        yubinList(43) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町中野"
        ' 782-0021 高知県　
        yubinList(44) = "782-0021"
        yubinList(45) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町岩次"
        ' 782-0022 高知県　
        yubinList(46) = "782-0022"
        yubinList(47) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町京田立石"
        ' 782-0023 高知県　
        yubinList(48) = "782-0023"
        yubinList(49) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町京田"
        ' 782-0024 高知県　
        yubinList(50) = "782-0024"
        yubinList(51) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町神通寺"
        ' 782-0025 高知県　
        yubinList(52) = "782-0025"
        yubinList(53) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町松本"
        ' 782-0031 高知県　
        yubinList(54) = "782-0031"
        yubinList(55) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町東本町"
        ' 782-0032 高知県　
        yubinList(56) = "782-0032"
        yubinList(57) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町西本町"
        ' 782-0033 高知県　
        yubinList(58) = "782-0033"
        yubinList(59) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町旭町"
        ' 782-0034 高知県　
        yubinList(60) = "782-0034"
        yubinList(61) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町宝町"
        ' 782-0035 高知県　
        yubinList(62) = "782-0035"
        yubinList(63) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町百石町"
        ' 782-0036 高知県　
        yubinList(64) = "782-0036"
        yubinList(65) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町古町"
        ' 782-0037 高知県　
        yubinList(66) = "782-0037"
        yubinList(67) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町宮前町"
        ' 782-0038 高知県　
        yubinList(68) = "782-0038"
        yubinList(69) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町秦山町"
        ' 782-0039 高知県　
        yubinList(70) = "782-0039"
        yubinList(71) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町栄町"
        ' 782-0041 高知県　
        yubinList(72) = "782-0041"
        yubinList(73) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町北本町"
        ' 782-0042 高知県　
        yubinList(74) = "782-0042"
        yubinList(75) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町前山"
        ' 782-0043 高知県　
        yubinList(76) = "782-0043"
        yubinList(77) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町北組西"
        ' 782-0044 高知県　
        yubinList(78) = "782-0044"
        yubinList(79) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町中組"
        ' 782-0045 高知県　
        yubinList(80) = "782-0045"
        yubinList(81) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町黒土"
        ' 782-0046 高知県　
        yubinList(82) = "782-0046"
        yubinList(83) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町南組"
        ' 782-0047 高知県　
        yubinList(84) = "782-0047"
        ' The town field for 782-0047 holds only the town-level name, with no further district as
        ' its neighbours have. The string still contains exactly two tabs, so it splits into three
        ' fields like the rest.
        yubinList(85) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町"
        ' 782-0051 高知県　
        yubinList(86) = "782-0051"
        yubinList(87) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町楠目油石"
        ' 782-0051 repeats across seven pairs at indexes 86 to 99, one for each district under the
        ' same code. Inserting or removing one of these shifts every later subscript by 2, so the
        ' ReDim bound and all following indexes must be renumbered together.
        yubinList(88) = "782-0051"
        yubinList(89) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町楠目前行"
        yubinList(90) = "782-0051"
        yubinList(91) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町楠目談議所"
        yubinList(92) = "782-0051"
        yubinList(93) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町楠目中村"
        yubinList(94) = "782-0051"
        yubinList(95) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町楠目平田"
        yubinList(96) = "782-0051"
        yubinList(97) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町楠目伏原"
        yubinList(98) = "782-0051"
        yubinList(99) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町楠目予岳"
        ' 782-0054 高知県　
        yubinList(100) = "782-0054"
        ' The codes skip from 782-0051 to 782-0054, so 782-0052 and 782-0053 have no entry in this
        ' table.
        yubinList(101) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町植"
        ' 782-0055 高知県　
        yubinList(102) = "782-0055"
        yubinList(103) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町須江"
        ' 782-0056 高知県　
        yubinList(104) = "782-0056"
        yubinList(105) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町上改田"
        ' 782-0057 高知県　
        yubinList(106) = "782-0057"
        yubinList(107) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町久次"
        ' 782-0058 高知県　
        yubinList(108) = "782-0058"
        yubinList(109) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町新改"
        ' 782-0059 高知県　
        yubinList(110) = "782-0059"
        yubinList(111) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町入野"
        ' 782-0061 高知県　
        yubinList(112) = "782-0061"
        yubinList(113) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町曽我部川"
        ' 782-0062 高知県　
        yubinList(114) = "782-0062"
        yubinList(115) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町平山"
        ' 782-0063 高知県　
        yubinList(116) = "782-0063"
        yubinList(117) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町東川"
        ' 782-0064 高知県　
        yubinList(118) = "782-0064"
        yubinList(119) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町大法寺"
        ' 782-0071 高知県　
        yubinList(120) = "782-0071"
        yubinList(121) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町佐竹"
        ' 782-0072 高知県　
        yubinList(122) = "782-0072"
        yubinList(123) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町有谷"
        ' 782-0073 高知県　
        yubinList(124) = "782-0073"
        yubinList(125) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町中後入"
        ' 782-0074 高知県　
        yubinList(126) = "782-0074"
        yubinList(127) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町大後入"
        ' 782-0075 高知県　
        yubinList(128) = "782-0075"
        yubinList(129) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町西後入"
        ' 782-0076 高知県　
        yubinList(130) = "782-0076"
        yubinList(131) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町本村"
        ' 782-0077 高知県　
        yubinList(132) = "782-0077"
        yubinList(133) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町佐野仁井田"
        ' 782-0078 高知県　
        yubinList(134) = "782-0078"
        yubinList(135) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町大平"
        ' 782-0079 高知県　
        yubinList(136) = "782-0079"
        yubinList(137) = "高知県" & vbTab & "香美市" & vbTab & "土佐山田町佐野"
        ' Hands the caller's code and the finished array to yubinSub and returns its string
        ' unchanged. This method adds no fallback of its own, so the result for an unlisted code
        ' is whatever yubinSub produces. For example, 782-0020 is unlisted because the list goes
        ' straight from 782-0019 to 782-0021.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Follows the same pattern as the 782 routine, for codes starting 783. Every address here
    ''' names the same prefecture and city, and the entries differ only in the town field.
    ''' </summary>
    Private Function yubinListProc783(ByVal iCode As String) As String

        ' This is the same empty placeholder as in the other routines and is discarded by the
        ' ReDim that follows.
        Dim yubinList(-1) As String

        ' An upper bound of 153 gives 154 slots, or 77 pairs: the -0000 pair plus 76 town-level
        ' codes. Unlike the 782 table, no code here is repeated.
        ReDim yubinList(153)
        ' Index 0 again holds the -0000 code, so in every table the prefix-wide address is found
        ' at index 1.
        yubinList(0) = "783-0000"
        yubinList(1) = "高知県" & vbTab & "南国市" & vbTab
        ' 783-0001 高知県　
        yubinList(2) = "783-0001"
        yubinList(3) = "高知県" & vbTab & "南国市" & vbTab & "日吉町"
        ' 783-0002 高知県　
        yubinList(4) = "783-0002"
        yubinList(5) = "高知県" & vbTab & "南国市" & vbTab & "駅前町"
        ' 783-0003 高知県　
        yubinList(6) = "783-0003"
        yubinList(7) = "高知県" & vbTab & "南国市" & vbTab & "西野田町"
        ' 783-0004 高知県　
        yubinList(8) = "783-0004"
        yubinList(9) = "高知県" & vbTab & "南国市" & vbTab & "大そね甲"
        ' 783-0005 高知県　
        yubinList(10) = "783-0005"
        yubinList(11) = "高知県" & vbTab & "南国市" & vbTab & "大そね乙"
        ' 783-0006 高知県　
        yubinList(12) = "783-0006"
        yubinList(13) = "高知県" & vbTab & "南国市" & vbTab & "篠原"
        ' 783-0007 高知県　
        yubinList(14) = "783-0007"
        yubinList(15) = "高知県" & vbTab & "南国市" & vbTab & "明見"
        ' 783-0008 高知県　
        yubinList(16) = "783-0008"
        yubinList(17) = "高知県" & vbTab & "南国市" & vbTab & "伊達野"
        ' 783-0011 高知県　
        yubinList(18) = "783-0011"
        ' The codes jump from 783-0008 to 783-0011, so 783-0009 and 783-0010 have no entry. The
        ' pairs remain in ascending code order across the gap.
        yubinList(19) = "高知県" & vbTab & "南国市" & vbTab & "後免町"
        ' 783-0012 高知県　
        yubinList(20) = "783-0012"
        yubinList(21) = "高知県" & vbTab & "南国市" & vbTab & "東山町"
        ' 783-0013 高知県　
        yubinList(22) = "783-0013"
        yubinList(23) = "高知県" & vbTab & "南国市" & vbTab & "幸町"
        ' 783-0014 高知県　
        yubinList(24) = "783-0014"
        yubinList(25) = "高知県" & vbTab & "南国市" & vbTab & "元町"
        ' 783-0021 高知県　
        yubinList(26) = "783-0021"
        yubinList(27) = "高知県" & vbTab & "南国市" & vbTab & "野中"
        ' 783-0022 高知県　
        yubinList(28) = "783-0022"
        yubinList(29) = "高知県" & vbTab & "南国市" & vbTab & "小籠"
        ' 783-0023 高知県　
        yubinList(30) = "783-0023"
        yubinList(31) = "高知県" & vbTab & "南国市" & vbTab & "廿枝"
        ' 783-0024 高知県　
        yubinList(32) = "783-0024"
        yubinList(33) = "高知県" & vbTab & "南国市" & vbTab & "東崎"
        ' 783-0025 高知県　
        yubinList(34) = "783-0025"
        yubinList(35) = "高知県" & vbTab & "南国市" & vbTab & "下末松"
        ' 783-0026 高知県　
        yubinList(36) = "783-0026"
        yubinList(37) = "高知県" & vbTab & "南国市" & vbTab & "上末松"
        ' 783-0027 高知県　
        yubinList(38) = "783-0027"
        yubinList(39) = "高知県" & vbTab & "南国市" & vbTab & "三畠"
        ' 783-0028 高知県　
        yubinList(40) = "783-0028"
        yubinList(41) = "高知県" & vbTab & "南国市" & vbTab & "陣山"
        ' 783-0029 高知県　
        yubinList(42) = "783-0029"
        yubinList(43) = "高知県" & vbTab & "南国市" & vbTab & "西山"
        ' 783-0031 高知県　
        yubinList(44) = "783-0031"
        yubinList(45) = "高知県" & vbTab & "南国市" & vbTab & "下野田"
        ' 783-0032 高知県　
        yubinList(46) = "783-0032"
        yubinList(47) = "高知県" & vbTab & "南国市" & vbTab & "上野田"
        ' 783-0033 高知県　
        yubinList(48) = "783-0033"
        yubinList(49) = "高知県" & vbTab & "南国市" & vbTab & "包末"
        ' 783-0034 高知県　
        yubinList(50) = "783-0034"
        yubinList(51) = "高知県" & vbTab & "南国市" & vbTab & "堀ノ内"
        ' 783-0035 高知県　
        yubinList(52) = "783-0035"
        yubinList(53) = "高知県" & vbTab & "南国市" & vbTab & "金地"
        ' 783-0036 高知県　
        yubinList(54) = "783-0036"
        yubinList(55) = "高知県" & vbTab & "南国市" & vbTab & "福船"
        ' 783-0037 高知県　
        yubinList(56) = "783-0037"
        yubinList(57) = "高知県" & vbTab & "南国市" & vbTab & "蔵福寺島"
        ' 783-0040 高知県　
        yubinList(58) = "783-0040"
        ' 783-0040 follows 783-0037, and later 783-0060 follows 783-0058. Ascending order is kept
        ' throughout, but nothing in this method depends on it, because the array is passed to
        ' yubinSub as a whole.
        yubinList(59) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町滝本"
        ' 783-0041 高知県　
        yubinList(60) = "783-0041"
        yubinList(61) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町定林寺"
        ' 783-0042 高知県　
        yubinList(62) = "783-0042"
        yubinList(63) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町蒲原"
        ' 783-0043 高知県　
        yubinList(64) = "783-0043"
        yubinList(65) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町小蓮"
        ' 783-0044 高知県　
        yubinList(66) = "783-0044"
        yubinList(67) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町八幡"
        ' 783-0045 高知県　
        yubinList(68) = "783-0045"
        yubinList(69) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町吉田"
        ' 783-0046 高知県　
        yubinList(70) = "783-0046"
        yubinList(71) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町江村"
        ' 783-0047 高知県　
        yubinList(72) = "783-0047"
        yubinList(73) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町常通寺島"
        ' 783-0048 高知県　
        yubinList(74) = "783-0048"
        yubinList(75) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町小篭"
        ' 783-0049 高知県　
        yubinList(76) = "783-0049"
        yubinList(77) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町中島"
        ' 783-0051 高知県　
        yubinList(78) = "783-0051"
        yubinList(79) = "高知県" & vbTab & "南国市" & vbTab & "岡豊町笠ノ川"
        ' 783-0052 高知県　
        yubinList(80) = "783-0052"
        yubinList(81) = "高知県" & vbTab & "南国市" & vbTab & "左右山"
        ' 783-0053 高知県　
        yubinList(82) = "783-0053"
        yubinList(83) = "高知県" & vbTab & "南国市" & vbTab & "国分"
        ' 783-0054 高知県　
        yubinList(84) = "783-0054"
        yubinList(85) = "高知県" & vbTab & "南国市" & vbTab & "比江"
        ' 783-0055 高知県　
        yubinList(86) = "783-0055"
        yubinList(87) = "高知県" & vbTab & "南国市" & vbTab & "双葉台"
        ' 783-0056 高知県　
        yubinList(88) = "783-0056"
        yubinList(89) = "高知県" & vbTab & "南国市" & vbTab & "領石"
        ' 783-0057 高知県　
        yubinList(90) = "783-0057"
        yubinList(91) = "高知県" & vbTab & "南国市" & vbTab & "八京"
        ' 783-0058 高知県　
        yubinList(92) = "783-0058"
        yubinList(93) = "高知県" & vbTab & "南国市" & vbTab & "白木谷"
        ' 783-0060 高知県　
        yubinList(94) = "783-0060"
        yubinList(95) = "高知県" & vbTab & "南国市" & vbTab & "蛍が丘"
        ' 783-0061 高知県　
        yubinList(96) = "783-0061"
        yubinList(97) = "高知県" & vbTab & "南国市" & vbTab & "植野"
        ' 783-0062 高知県　
        yubinList(98) = "783-0062"
        yubinList(99) = "高知県" & vbTab & "南国市" & vbTab & "久礼田"
        ' 783-0063 高知県　
        yubinList(100) = "783-0063"
        yubinList(101) = "高知県" & vbTab & "南国市" & vbTab & "植田"
        ' 783-0064 高知県　
        yubinList(102) = "783-0064"
        yubinList(103) = "高知県" & vbTab & "南国市" & vbTab & "宍崎"
        ' 783-0065 高知県　
        yubinList(104) = "783-0065"
        yubinList(105) = "高知県" & vbTab & "南国市" & vbTab & "外山"
        ' 783-0066 高知県　
        yubinList(106) = "783-0066"
        yubinList(107) = "高知県" & vbTab & "南国市" & vbTab & "成合"
        ' 783-0067 高知県　
        yubinList(108) = "783-0067"
        yubinList(109) = "高知県" & vbTab & "南国市" & vbTab & "天行寺"
        ' 783-0068 高知県　
        yubinList(110) = "783-0068"
        yubinList(111) = "高知県" & vbTab & "南国市" & vbTab & "才谷"
        ' 783-0071 高知県　
        yubinList(112) = "783-0071"
        yubinList(113) = "高知県" & vbTab & "南国市" & vbTab & "亀岩"
        ' 783-0072 高知県　
        yubinList(114) = "783-0072"
        yubinList(115) = "高知県" & vbTab & "南国市" & vbTab & "奈路"
        ' 783-0073 高知県　
        yubinList(116) = "783-0073"
        yubinList(117) = "高知県" & vbTab & "南国市" & vbTab & "中谷"
        ' 783-0074 高知県　
        yubinList(118) = "783-0074"
        yubinList(119) = "高知県" & vbTab & "南国市" & vbTab & "上倉"
        ' 783-0075 高知県　
        yubinList(120) = "783-0075"
        yubinList(121) = "高知県" & vbTab & "南国市" & vbTab & "桑ノ川"
        ' 783-0076 高知県　
        yubinList(122) = "783-0076"
        yubinList(123) = "高知県" & vbTab & "南国市" & vbTab & "黒滝"
        ' 783-0077 高知県　
        yubinList(124) = "783-0077"
        yubinList(125) = "高知県" & vbTab & "南国市" & vbTab & "大改野"
        ' 783-0078 高知県　
        yubinList(126) = "783-0078"
        yubinList(127) = "高知県" & vbTab & "南国市" & vbTab & "中ノ川"
        ' 783-0081 高知県　
        yubinList(128) = "783-0081"
        yubinList(129) = "高知県" & vbTab & "南国市" & vbTab & "片山"
        ' 783-0082 高知県　
        yubinList(130) = "783-0082"
        yubinList(131) = "高知県" & vbTab & "南国市" & vbTab & "里改田"
        ' 783-0083 高知県　
        yubinList(132) = "783-0083"
        yubinList(133) = "高知県" & vbTab & "南国市" & vbTab & "浜改田"
        ' 783-0084 高知県　
        yubinList(134) = "783-0084"
        yubinList(135) = "高知県" & vbTab & "南国市" & vbTab & "稲生"
        ' 783-0085 高知県　
        yubinList(136) = "783-0085"
        yubinList(137) = "高知県" & vbTab & "南国市" & vbTab & "十市"
        ' 783-0086 高知県　
        yubinList(138) = "783-0086"
        yubinList(139) = "高知県" & vbTab & "南国市" & vbTab & "緑ケ丘"
        ' 783-0087 高知県　
        yubinList(140) = "783-0087"
        yubinList(141) = "高知県" & vbTab & "南国市" & vbTab & "三和琴平"
        ' 783-0091 高知県　
        yubinList(142) = "783-0091"
        yubinList(143) = "高知県" & vbTab & "南国市" & vbTab & "立田"
        ' 783-0092 高知県　
        yubinList(144) = "783-0092"
        yubinList(145) = "高知県" & vbTab & "南国市" & vbTab & "田村"
        ' 783-0093 高知県　
        yubinList(146) = "783-0093"
        yubinList(147) = "高知県" & vbTab & "南国市" & vbTab & "物部"
        ' 783-0094 高知県　
        yubinList(148) = "783-0094"
        yubinList(149) = "高知県" & vbTab & "南国市" & vbTab & "前浜"
        ' 783-0095 高知県　
        yubinList(150) = "783-0095"
        yubinList(151) = "高知県" & vbTab & "南国市" & vbTab & "下島"
        ' 783-0096 高知県　
        yubinList(152) = "783-0096"
        yubinList(153) = "高知県" & vbTab & "南国市" & vbTab & "久枝"
        ' Returns yubinSub's result for the 783 table directly, with no checks or transformation
        ' in between.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' The third routine, for codes starting 784, is built the same way. Unlike the other two, its
    ''' city field is not the same across all entries, as the 784-0065 pair shows.
    ''' </summary>
    Private Function yubinListProc784(ByVal iCode As String) As String

        Dim yubinList(-1) As String

        ' An upper bound of 101 gives 102 slots, or 51 pairs including the -0000 pair. Each code
        ' listed here appears exactly once.
        ReDim yubinList(101)
        yubinList(0) = "784-0000"
        ' As in the other tables, the address for the -0000 code ends in a tab, so its town field
        ' is empty when split.
        yubinList(1) = "高知県" & vbTab & "安芸市" & vbTab
        ' 784-0001 高知県　
        yubinList(2) = "784-0001"
        yubinList(3) = "高知県" & vbTab & "安芸市" & vbTab & "矢ノ丸"
        ' 784-0002 高知県　
        yubinList(4) = "784-0002"
        yubinList(5) = "高知県" & vbTab & "安芸市" & vbTab & "花園町"
        ' 784-0003 高知県　
        yubinList(6) = "784-0003"
        yubinList(7) = "高知県" & vbTab & "安芸市" & vbTab & "久世町"
        ' 784-0004 高知県　
        yubinList(8) = "784-0004"
        yubinList(9) = "高知県" & vbTab & "安芸市" & vbTab & "本町"
        ' 784-0005 高知県　
        yubinList(10) = "784-0005"
        yubinList(11) = "高知県" & vbTab & "安芸市" & vbTab & "港町"
        ' 784-0006 高知県　
        yubinList(12) = "784-0006"
        yubinList(13) = "高知県" & vbTab & "安芸市" & vbTab & "日ノ出町"
        ' 784-0007 高知県　
        yubinList(14) = "784-0007"
        yubinList(15) = "高知県" & vbTab & "安芸市" & vbTab & "寿町"
        ' 784-0008 高知県　
        yubinList(16) = "784-0008"
        yubinList(17) = "高知県" & vbTab & "安芸市" & vbTab & "清和町"
        ' 784-0010 高知県　
        yubinList(18) = "784-0010"
        yubinList(19) = "高知県" & vbTab & "安芸市" & vbTab & "東浜"
        ' 784-0020 高知県　
        yubinList(20) = "784-0020"
        yubinList(21) = "高知県" & vbTab & "安芸市" & vbTab & "西浜"
        ' 784-0021 高知県　
        yubinList(22) = "784-0021"
        yubinList(23) = "高知県" & vbTab & "安芸市" & vbTab & "幸町"
        ' 784-0022 高知県　
        yubinList(24) = "784-0022"
        yubinList(25) = "高知県" & vbTab & "安芸市" & vbTab & "庄之芝町"
        ' 784-0023 高知県　
        yubinList(26) = "784-0023"
        yubinList(27) = "高知県" & vbTab & "安芸市" & vbTab & "染井町"
        ' 784-0024 高知県　
        yubinList(28) = "784-0024"
        yubinList(29) = "高知県" & vbTab & "安芸市" & vbTab & "千歳町"
        ' 784-0025 高知県　
        yubinList(30) = "784-0025"
        yubinList(31) = "高知県" & vbTab & "安芸市" & vbTab & "津久茂町"
        ' 784-0026 高知県　
        yubinList(32) = "784-0026"
        yubinList(33) = "高知県" & vbTab & "安芸市" & vbTab & "桜ケ丘町"
        ' 784-0027 高知県　
        yubinList(34) = "784-0027"
        yubinList(35) = "高知県" & vbTab & "安芸市" & vbTab & "宝永町"
        ' 784-0028 高知県　
        yubinList(36) = "784-0028"
        yubinList(37) = "高知県" & vbTab & "安芸市" & vbTab & "黒鳥"
        ' 784-0029 高知県　
        yubinList(38) = "784-0029"
        yubinList(39) = "高知県" & vbTab & "安芸市" & vbTab & "植野"
        ' 784-0031 高知県　
        yubinList(40) = "784-0031"
        yubinList(41) = "高知県" & vbTab & "安芸市" & vbTab & "穴内甲"
        ' 784-0032 高知県　
        yubinList(42) = "784-0032"
        ' Suffixes such as 甲 and 乙 are part of the town name and get separate codes, as 784-0031
        ' and 784-0032 show. They are stored verbatim in the third field.
        yubinList(43) = "高知県" & vbTab & "安芸市" & vbTab & "穴内乙"
        ' 784-0033 高知県　
        yubinList(44) = "784-0033"
        yubinList(45) = "高知県" & vbTab & "安芸市" & vbTab & "赤野甲"
        ' 784-0034 高知県　
        yubinList(46) = "784-0034"
        yubinList(47) = "高知県" & vbTab & "安芸市" & vbTab & "赤野乙"
        ' 784-0041 高知県　
        yubinList(48) = "784-0041"
        yubinList(49) = "高知県" & vbTab & "安芸市" & vbTab & "僧津"
        ' 784-0042 高知県　
        yubinList(50) = "784-0042"
        yubinList(51) = "高知県" & vbTab & "安芸市" & vbTab & "土居"
        ' 784-0043 高知県　
        yubinList(52) = "784-0043"
        yubinList(53) = "高知県" & vbTab & "安芸市" & vbTab & "川北甲"
        ' 784-0044 高知県　
        yubinList(54) = "784-0044"
        yubinList(55) = "高知県" & vbTab & "安芸市" & vbTab & "川北乙"
        ' 784-0045 高知県　
        yubinList(56) = "784-0045"
        yubinList(57) = "高知県" & vbTab & "安芸市" & vbTab & "伊尾木"
        ' 784-0046 高知県　
        yubinList(58) = "784-0046"
        yubinList(59) = "高知県" & vbTab & "安芸市" & vbTab & "下山"
        ' 784-0051 高知県　
        yubinList(60) = "784-0051"
        yubinList(61) = "高知県" & vbTab & "安芸市" & vbTab & "井ノ口甲"
        ' 784-0052 高知県　
        yubinList(62) = "784-0052"
        yubinList(63) = "高知県" & vbTab & "安芸市" & vbTab & "井ノ口乙"
        ' 784-0053 高知県　
        yubinList(64) = "784-0053"
        yubinList(65) = "高知県" & vbTab & "安芸市" & vbTab & "小谷"
        ' 784-0054 高知県　
        yubinList(66) = "784-0054"
        yubinList(67) = "高知県" & vbTab & "安芸市" & vbTab & "栃ノ木"
        ' 784-0055 高知県　
        yubinList(68) = "784-0055"
        yubinList(69) = "高知県" & vbTab & "安芸市" & vbTab & "尾川甲"
        ' 784-0056 高知県　
        yubinList(70) = "784-0056"
        yubinList(71) = "高知県" & vbTab & "安芸市" & vbTab & "尾川乙"
        ' 784-0057 高知県　
        yubinList(72) = "784-0057"
        yubinList(73) = "高知県" & vbTab & "安芸市" & vbTab & "安芸ノ川甲"
        ' 784-0058 高知県　
        yubinList(74) = "784-0058"
        yubinList(75) = "高知県" & vbTab & "安芸市" & vbTab & "安芸ノ川乙"
        ' 784-0061 高知県　
        yubinList(76) = "784-0061"
        yubinList(77) = "高知県" & vbTab & "安芸市" & vbTab & "畑山甲"
        ' 784-0062 高知県　
        yubinList(78) = "784-0062"
        yubinList(79) = "高知県" & vbTab & "安芸市" & vbTab & "畑山乙"
        ' 784-0063 高知県　
        yubinList(80) = "784-0063"
        yubinList(81) = "高知県" & vbTab & "安芸市" & vbTab & "畑山丙"
        ' 784-0064 高知県　
        yubinList(82) = "784-0064"
        yubinList(83) = "高知県" & vbTab & "安芸市" & vbTab & "舞川"
        ' 784-0065 高知県　
        yubinList(84) = "784-0065"
        ' This entry's city field names a different city from every other entry in this table. The
        ' three-digit prefix alone therefore does not determine the city, and anything built on
        ' these tables should read the city from each address string instead of assuming one per
        ' method.
        yubinList(85) = "高知県" & vbTab & "香美市" & vbTab & "物部町中津尾"
        ' 784-0271 高知県　
        yubinList(86) = "784-0271"
        ' After 784-0065 the codes jump to 784-0271, and the codes in between have no entry in
        ' this list. The pairs stay in ascending code order across that gap.
        yubinList(87) = "高知県" & vbTab & "安芸市" & vbTab & "奈比賀"
        ' 784-0272 高知県　
        yubinList(88) = "784-0272"
        yubinList(89) = "高知県" & vbTab & "安芸市" & vbTab & "入河内"
        ' 784-0273 高知県　
        yubinList(90) = "784-0273"
        yubinList(91) = "高知県" & vbTab & "安芸市" & vbTab & "黒瀬"
        ' 784-0274 高知県　
        yubinList(92) = "784-0274"
        yubinList(93) = "高知県" & vbTab & "安芸市" & vbTab & "大井甲"
        ' 784-0275 高知県　
        yubinList(94) = "784-0275"
        yubinList(95) = "高知県" & vbTab & "安芸市" & vbTab & "大井乙"
        ' 784-0276 高知県　
        yubinList(96) = "784-0276"
        yubinList(97) = "高知県" & vbTab & "安芸市" & vbTab & "古井"
        ' 784-0277 高知県　
        yubinList(98) = "784-0277"
        yubinList(99) = "高知県" & vbTab & "安芸市" & vbTab & "島"
        ' 784-0278 高知県　
        yubinList(100) = "784-0278"
        ' This is the final pair, at indexes 100 and 101. Index 101 is the ReDim bound, so
        ' appending another pair requires raising that bound to 103 first.
        yubinList(101) = "高知県" & vbTab & "安芸市" & vbTab & "別役"
        ' Uses the same hand-off as the other two routines. yubinSub receives iCode and the fully
        ' filled array, and its string is returned as is.
        Return yubinSub(iCode, yubinList)

    End Function

End Class
