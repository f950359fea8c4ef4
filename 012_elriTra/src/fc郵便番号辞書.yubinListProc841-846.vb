' Holds one part of a postal-code dictionary for codes beginning 841 through 846, with one private
' function for each three-digit prefix. Each function builds a local string array of alternating
' entries. A code such as "841-0001" sits at an even index, and the next odd index holds the
' tab-separated prefecture, municipality and town. The function then passes that array, together
' with the caller's iCode, to yubinSub and returns its result unchanged. No state is shared: every
' call rebuilds its array from scratch, so the functions can be called in any order and any number
' of times.
Partial Public Class fc郵便番号辞書


    ''' <summary>
    ''' Lookup table for prefix 841, holding 73 code/address pairs. The first 67 pairs cover 鳥栖市
    ''' (841-0000 to 841-0089) and the last 6 cover 三養基郡基山町 (841-0200 to 841-0205). The caller's
    ''' iCode is never inspected in this function; it is only forwarded to yubinSub along with the
    ''' finished table.
    ''' </summary>
    Private Function yubinListProc841(iCode As String) As String

        ' An upper bound of 145 gives 146 slots, which is exactly 73 pairs, and the last
        ' assignment writes index 145 (144 + 1). Adding a pair means raising this bound by 2.
        ' Writing past the bound throws IndexOutOfRangeException. A bound left too high leaves
        ' trailing Nothing slots in the array handed to yubinSub.
        Dim vList(145) As String

        ' Indices are written as k + 1 with k starting at -1, so this line fills slot 0. Pair
        ' number p (counting from 0) puts its code at index 2p and its address at 2p + 1. For
        ' example, the 841-0001 pair is p = 1 and fills slots 2 and 3.
        vList(-1 + 1) = "841-0000"
        ' The address ends in a bare vbTab with no town text after it. This keeps the same
        ' two-tab, three-field shape as every other address, with only the town part left out.
        vList(0 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab
        vList(1 + 1) = "841-0001"
        vList(2 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "今町"
        vList(3 + 1) = "841-0002"
        vList(4 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "柚比町"
        vList(5 + 1) = "841-0003"
        vList(6 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "加藤田町"
        vList(7 + 1) = "841-0004"
        vList(8 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "神辺町"
        vList(9 + 1) = "841-0005"
        ' 弥生が丘 is the last of the 841-000x codes; the next pair jumps to 841-0011. Codes in the
        ' gap, such as 841-0006 through 841-0010, have no pair in this table.
        vList(10 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "弥生が丘"
        vList(11 + 1) = "841-0011"
        vList(12 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "永吉町"
        vList(13 + 1) = "841-0012"
        vList(14 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "田代昌町"
        vList(15 + 1) = "841-0013"
        vList(16 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "田代新町"
        vList(17 + 1) = "841-0014"
        vList(18 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "桜町"
        vList(19 + 1) = "841-0015"
        vList(20 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "田代上町"
        vList(21 + 1) = "841-0016"
        vList(22 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "田代外町"
        vList(23 + 1) = "841-0017"
        vList(24 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "田代大官町"
        vList(25 + 1) = "841-0018"
        vList(26 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "田代本町"
        vList(27 + 1) = "841-0021"
        vList(28 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "幡崎町"
        vList(29 + 1) = "841-0022"
        vList(30 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "飯田町"
        vList(31 + 1) = "841-0023"
        vList(32 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "姫方町"
        vList(33 + 1) = "841-0024"
        vList(34 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "原町"
        vList(35 + 1) = "841-0025"
        vList(36 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "曽根崎町"
        vList(37 + 1) = "841-0026"
        vList(38 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "本鳥栖町"
        vList(39 + 1) = "841-0027"
        vList(40 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "松原町"
        vList(41 + 1) = "841-0031"
        vList(42 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "鎗田町"
        vList(43 + 1) = "841-0032"
        vList(44 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "大正町"
        vList(45 + 1) = "841-0033"
        vList(46 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "本通町"
        vList(47 + 1) = "841-0034"
        vList(48 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "京町"
        vList(49 + 1) = "841-0035"
        vList(50 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "東町"
        vList(51 + 1) = "841-0036"
        vList(52 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "秋葉町"
        vList(53 + 1) = "841-0037"
        vList(54 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "本町"
        vList(55 + 1) = "841-0038"
        vList(56 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "古野町"
        vList(57 + 1) = "841-0039"
        vList(58 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "土井町"
        vList(59 + 1) = "841-0041"
        vList(60 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "酒井東町"
        vList(61 + 1) = "841-0042"
        vList(62 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "酒井西町"
        vList(63 + 1) = "841-0043"
        vList(64 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "水屋町"
        vList(65 + 1) = "841-0044"
        vList(66 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "高田町"
        vList(67 + 1) = "841-0045"
        vList(68 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "安楽寺町"
        vList(69 + 1) = "841-0046"
        vList(70 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "真木町"
        vList(71 + 1) = "841-0047"
        vList(72 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "今泉町"
        vList(73 + 1) = "841-0048"
        vList(74 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "藤木町"
        vList(75 + 1) = "841-0051"
        vList(76 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "元町"
        vList(77 + 1) = "841-0052"
        vList(78 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "宿町"
        vList(79 + 1) = "841-0053"
        vList(80 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "布津原町"
        vList(81 + 1) = "841-0054"
        vList(82 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "蔵上町"
        vList(83 + 1) = "841-0055"
        vList(84 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "養父町"
        vList(85 + 1) = "841-0056"
        ' 蔵上 (841-0056) and 蔵上町 (841-0054) are separate pairs with different codes. A town name
        ' alone therefore does not identify a single entry, even within one municipality.
        vList(86 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "蔵上"
        vList(87 + 1) = "841-0061"
        vList(88 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "轟木町"
        vList(89 + 1) = "841-0062"
        vList(90 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "幸津町"
        vList(91 + 1) = "841-0063"
        vList(92 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "下野町"
        vList(93 + 1) = "841-0064"
        vList(94 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "三島町"
        vList(95 + 1) = "841-0065"
        vList(96 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "前田町"
        vList(97 + 1) = "841-0066"
        vList(98 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "儀徳町"
        vList(99 + 1) = "841-0067"
        vList(100 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "西田町"
        vList(101 + 1) = "841-0068"
        vList(102 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "あさひ新町"
        vList(103 + 1) = "841-0071"
        vList(104 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "原古賀町"
        vList(105 + 1) = "841-0072"
        vList(106 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "村田町"
        vList(107 + 1) = "841-0073"
        vList(108 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "江島町"
        vList(109 + 1) = "841-0074"
        vList(110 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "西新町"
        vList(111 + 1) = "841-0075"
        vList(112 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "立石町"
        vList(113 + 1) = "841-0076"
        vList(114 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "平田町"
        vList(115 + 1) = "841-0081"
        vList(116 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "萱方町"
        vList(117 + 1) = "841-0082"
        vList(118 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "浅井町"
        vList(119 + 1) = "841-0083"
        vList(120 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "古賀町"
        vList(121 + 1) = "841-0084"
        vList(122 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "山浦町"
        vList(123 + 1) = "841-0085"
        vList(124 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "山都町"
        vList(125 + 1) = "841-0086"
        vList(126 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "牛原町"
        vList(127 + 1) = "841-0087"
        vList(128 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "河内町"
        vList(129 + 1) = "841-0088"
        vList(130 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "桜ケ丘町"
        vList(131 + 1) = "841-0089"
        vList(132 + 1) = "佐賀県" & vbTab & "鳥栖市" & vbTab & "虹ケ丘町"
        ' 841-0200 opens the 三養基郡基山町 block with an area-wide entry. Apart from 841-0000, it is the
        ' only address in this table whose town field is empty.
        vList(133 + 1) = "841-0200"
        vList(134 + 1) = "佐賀県" & vbTab & "三養基郡基山町" & vbTab
        vList(135 + 1) = "841-0201"
        vList(136 + 1) = "佐賀県" & vbTab & "三養基郡基山町" & vbTab & "小倉"
        vList(137 + 1) = "841-0202"
        vList(138 + 1) = "佐賀県" & vbTab & "三養基郡基山町" & vbTab & "長野"
        vList(139 + 1) = "841-0203"
        vList(140 + 1) = "佐賀県" & vbTab & "三養基郡基山町" & vbTab & "園部"
        vList(141 + 1) = "841-0204"
        vList(142 + 1) = "佐賀県" & vbTab & "三養基郡基山町" & vbTab & "宮浦"
        vList(143 + 1) = "841-0205"
        vList(144 + 1) = "佐賀県" & vbTab & "三養基郡基山町" & vbTab & "けやき台"

        ' The array is local and rebuilt on every call. Whatever yubinSub produces from iCode and
        ' this table is returned as it is, with no further processing here.
        Return yubinSub(iCode, vList)

    End Function

    ''' <summary>
    ''' Lookup table for prefix 842, holding 47 pairs across three municipalities. 神埼市 and 神埼郡吉野ヶ里町
    ''' alternate in runs ordered by code rather than being grouped by municipality. Three 佐賀市 codes
    ''' close the list.
    ''' </summary>
    Private Function yubinListProc842(iCode As String) As String

        ' An upper bound of 93 gives 94 slots for 47 pairs, and the last write is index 93 (92 +
        ' 1).
        Dim vList(93) As String

        ' Slots 0 and 2 both hold 842-0000, one for 神埼市 and one for 神埼郡吉野ヶ里町, each with an empty
        ' town field. The table keeps both in this order. Removing either one shifts every later
        ' index down by 2.
        vList(-1 + 1) = "842-0000"
        vList(0 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab
        vList(1 + 1) = "842-0000"
        vList(2 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab
        vList(3 + 1) = "842-0001"
        vList(4 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町神埼"
        vList(5 + 1) = "842-0002"
        vList(6 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町田道ケ里"
        vList(7 + 1) = "842-0003"
        vList(8 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町本堀"
        vList(9 + 1) = "842-0004"
        vList(10 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町永歌"
        vList(11 + 1) = "842-0005"
        vList(12 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町西小津ケ里"
        vList(13 + 1) = "842-0006"
        vList(14 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町枝ケ里"
        vList(15 + 1) = "842-0007"
        vList(16 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町鶴"
        vList(17 + 1) = "842-0011"
        vList(18 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町竹"
        vList(19 + 1) = "842-0012"
        vList(20 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町横武"
        vList(21 + 1) = "842-0013"
        vList(22 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町本告牟田"
        vList(23 + 1) = "842-0014"
        vList(24 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町姉川"
        vList(25 + 1) = "842-0015"
        vList(26 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町尾崎"
        vList(27 + 1) = "842-0031"
        ' From 842-0031 the municipality switches to 神埼郡吉野ヶ里町 for five codes. From 842-0051 it
        ' returns to 神埼市.
        vList(28 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "吉田"
        vList(29 + 1) = "842-0032"
        vList(30 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "立野"
        vList(31 + 1) = "842-0033"
        vList(32 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "豆田"
        vList(33 + 1) = "842-0034"
        vList(34 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "箱川"
        vList(35 + 1) = "842-0035"
        vList(36 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "田手"
        vList(37 + 1) = "842-0051"
        vList(38 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町黒井"
        vList(39 + 1) = "842-0052"
        vList(40 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町姉"
        vList(41 + 1) = "842-0053"
        vList(42 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町直鳥"
        vList(43 + 1) = "842-0054"
        vList(44 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町餘江"
        vList(45 + 1) = "842-0055"
        vList(46 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町下西"
        vList(47 + 1) = "842-0056"
        vList(48 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町境原"
        vList(49 + 1) = "842-0061"
        vList(50 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町詫田"
        vList(51 + 1) = "842-0062"
        vList(52 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町柳島"
        vList(53 + 1) = "842-0063"
        vList(54 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町迎島"
        vList(55 + 1) = "842-0064"
        vList(56 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町渡瀬"
        vList(57 + 1) = "842-0065"
        vList(58 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町崎村"
        vList(59 + 1) = "842-0066"
        vList(60 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町用作"
        vList(61 + 1) = "842-0067"
        vList(62 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町嘉納"
        vList(63 + 1) = "842-0068"
        vList(64 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "千代田町下板"
        vList(65 + 1) = "842-0101"
        vList(66 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "松隈"
        vList(67 + 1) = "842-0102"
        vList(68 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "石動"
        vList(69 + 1) = "842-0103"
        vList(70 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "大曲"
        vList(71 + 1) = "842-0104"
        vList(72 + 1) = "佐賀県" & vbTab & "神埼郡吉野ヶ里町" & vbTab & "三津"
        vList(73 + 1) = "842-0107"
        ' 神埼町鶴 appears here a second time, under 842-0107, after its first entry under 842-0007.
        ' An address string is therefore not unique across codes in this table.
        vList(74 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町鶴"
        vList(75 + 1) = "842-0121"
        vList(76 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町志波屋"
        vList(77 + 1) = "842-0122"
        vList(78 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町城原"
        vList(79 + 1) = "842-0123"
        vList(80 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "神埼町的"
        vList(81 + 1) = "842-0201"
        vList(82 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "脊振町広滝"
        vList(83 + 1) = "842-0202"
        vList(84 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "脊振町鹿路"
        vList(85 + 1) = "842-0203"
        vList(86 + 1) = "佐賀県" & vbTab & "神埼市" & vbTab & "脊振町服巻"
        vList(87 + 1) = "842-0301"
        ' From 842-0301 the municipality changes to 佐賀市 (三瀬村 areas). The prefix alone does not fix
        ' the city; only the address string carries it.
        vList(88 + 1) = "佐賀県" & vbTab & "佐賀市" & vbTab & "三瀬村三瀬"
        vList(89 + 1) = "842-0302"
        vList(90 + 1) = "佐賀県" & vbTab & "佐賀市" & vbTab & "三瀬村藤原"
        vList(91 + 1) = "842-0303"
        vList(92 + 1) = "佐賀県" & vbTab & "佐賀市" & vbTab & "三瀬村杠"

        ' This is the same hand-off as the 841 table: the freshly built array and iCode go to
        ' yubinSub, and its result is returned.
        Return yubinSub(iCode, vList)

    End Function

    ''' <summary>
    ''' Lookup table for prefix 843, holding 25 pairs. 武雄市 runs from 843-0000 to 843-0234, then 嬉野市
    ''' from 843-0300. Codes jump from 0024 to 0151 and from 0153 to 0231, so codes in those gaps
    ''' have no pair here.
    ''' </summary>
    Private Function yubinListProc843(iCode As String) As String

        ' An upper bound of 49 gives 50 slots for 25 pairs, and the last write is index 49 (48 +
        ' 1).
        Dim vList(49) As String

        vList(-1 + 1) = "843-0000"
        vList(0 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab
        vList(1 + 1) = "843-0001"
        vList(2 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "朝日町甘久"
        vList(3 + 1) = "843-0002"
        vList(4 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "朝日町中野"
        vList(5 + 1) = "843-0003"
        vList(6 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "朝日町芦原"
        vList(7 + 1) = "843-0011"
        vList(8 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "橘町芦原"
        vList(9 + 1) = "843-0012"
        vList(10 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "橘町片白"
        vList(11 + 1) = "843-0013"
        vList(12 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "橘町大日"
        vList(13 + 1) = "843-0014"
        vList(14 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "橘町永島"
        vList(15 + 1) = "843-0021"
        vList(16 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "武雄町永島"
        vList(17 + 1) = "843-0022"
        vList(18 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "武雄町武雄"
        vList(19 + 1) = "843-0023"
        vList(20 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "武雄町昭和"
        vList(21 + 1) = "843-0024"
        vList(22 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "武雄町富岡"
        vList(23 + 1) = "843-0151"
        vList(24 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "若木町川古"
        vList(25 + 1) = "843-0152"
        vList(26 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "若木町本部"
        vList(27 + 1) = "843-0153"
        vList(28 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "若木町桃川"
        vList(29 + 1) = "843-0231"
        vList(30 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "西川登町小田志"
        vList(31 + 1) = "843-0232"
        vList(32 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "西川登町神六"
        vList(33 + 1) = "843-0233"
        vList(34 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "東川登町永野"
        vList(35 + 1) = "843-0234"
        vList(36 + 1) = "佐賀県" & vbTab & "武雄市" & vbTab & "東川登町袴野"
        ' 843-0300 opens the 嬉野市 block with an area-wide entry. Like 843-0000, its address ends in
        ' a bare tab.
        vList(37 + 1) = "843-0300"
        vList(38 + 1) = "佐賀県" & vbTab & "嬉野市" & vbTab
        vList(39 + 1) = "843-0301"
        vList(40 + 1) = "佐賀県" & vbTab & "嬉野市" & vbTab & "嬉野町下宿"
        vList(41 + 1) = "843-0302"
        vList(42 + 1) = "佐賀県" & vbTab & "嬉野市" & vbTab & "嬉野町下野"
        vList(43 + 1) = "843-0303"
        vList(44 + 1) = "佐賀県" & vbTab & "嬉野市" & vbTab & "嬉野町吉田"
        vList(45 + 1) = "843-0304"
        vList(46 + 1) = "佐賀県" & vbTab & "嬉野市" & vbTab & "嬉野町岩屋川内"
        vList(47 + 1) = "843-0305"
        vList(48 + 1) = "佐賀県" & vbTab & "嬉野市" & vbTab & "嬉野町不動山"

        ' The table is handed to yubinSub together with iCode, and its result is returned
        ' unchanged.
        Return yubinSub(iCode, vList)

    End Function

    ''' <summary>
    ''' Lookup table for prefix 844, holding 26 pairs, all in 西松浦郡有田町. It starts with the area-wide
    ''' 844-0000 and runs to 844-0028. The codes 844-0010, 844-0019 and 844-0020 have no pair.
    ''' </summary>
    Private Function yubinListProc844(iCode As String) As String

        ' An upper bound of 51 gives 52 slots for 26 pairs, and the last write is index 51 (50 +
        ' 1).
        Dim vList(51) As String

        vList(-1 + 1) = "844-0000"
        vList(0 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab
        vList(1 + 1) = "844-0001"
        vList(2 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "泉山"
        vList(3 + 1) = "844-0002"
        vList(4 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "中樽"
        vList(5 + 1) = "844-0003"
        vList(6 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "上幸平"
        vList(7 + 1) = "844-0004"
        vList(8 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "大樽"
        vList(9 + 1) = "844-0005"
        vList(10 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "幸平"
        vList(11 + 1) = "844-0006"
        vList(12 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "赤絵町"
        vList(13 + 1) = "844-0007"
        vList(14 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "白川"
        vList(15 + 1) = "844-0008"
        vList(16 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "稗古場"
        vList(17 + 1) = "844-0009"
        vList(18 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "中の原"
        vList(19 + 1) = "844-0011"
        vList(20 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "岩谷川内"
        vList(21 + 1) = "844-0012"
        vList(22 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "桑古場"
        vList(23 + 1) = "844-0013"
        vList(24 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "大野"
        vList(25 + 1) = "844-0014"
        vList(26 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "戸矢"
        vList(27 + 1) = "844-0015"
        vList(28 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "古木場"
        vList(29 + 1) = "844-0016"
        vList(30 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "境野"
        vList(31 + 1) = "844-0017"
        vList(32 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "戸杓"
        vList(33 + 1) = "844-0018"
        ' 本町 also appears in the 841 table under 鳥栖市. Town names repeat across tables, and only
        ' the municipality field tells them apart.
        vList(34 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "本町"
        vList(35 + 1) = "844-0021"
        vList(36 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "応法"
        vList(37 + 1) = "844-0022"
        vList(38 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "黒牟田"
        vList(39 + 1) = "844-0023"
        vList(40 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "丸尾"
        vList(41 + 1) = "844-0024"
        vList(42 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "赤坂"
        vList(43 + 1) = "844-0025"
        vList(44 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "外尾山"
        vList(45 + 1) = "844-0026"
        vList(46 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "外尾町"
        vList(47 + 1) = "844-0027"
        vList(48 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "南原"
        vList(49 + 1) = "844-0028"
        vList(50 + 1) = "佐賀県" & vbTab & "西松浦郡有田町" & vbTab & "南山"

        ' The table is handed to yubinSub together with iCode, and its result is returned
        ' unchanged.
        Return yubinSub(iCode, vList)

    End Function

    ''' <summary>
    ''' Lookup table for prefix 845, holding 20 pairs, all in 小城市. 小城町 areas use codes 0001 to 0014,
    ''' and 三日月町 areas use codes 0021 to 0035.
    ''' </summary>
    Private Function yubinListProc845(iCode As String) As String

        ' An upper bound of 39 gives 40 slots for 20 pairs, and the last write is index 39 (38 +
        ' 1).
        Dim vList(39) As String

        vList(-1 + 1) = "845-0000"
        vList(0 + 1) = "佐賀県" & vbTab & "小城市" & vbTab
        vList(1 + 1) = "845-0001"
        ' 845-0001 carries 小城町 with no district, while the following codes append one, such as 畑田.
        ' One town string can therefore be the leading part of another.
        vList(2 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町"
        vList(3 + 1) = "845-0002"
        vList(4 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町畑田"
        vList(5 + 1) = "845-0003"
        vList(6 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町岩蔵"
        vList(7 + 1) = "845-0004"
        vList(8 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町松尾"
        vList(9 + 1) = "845-0005"
        vList(10 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町東新町"
        vList(11 + 1) = "845-0011"
        vList(12 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町船田"
        vList(13 + 1) = "845-0012"
        vList(14 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町池上"
        vList(15 + 1) = "845-0013"
        vList(16 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町栗原"
        vList(17 + 1) = "845-0014"
        vList(18 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "小城町晴気"
        vList(19 + 1) = "845-0021"
        ' From 845-0021 the town part switches from 小城町 to 三日月町, still within 小城市.
        vList(20 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町長神田"
        vList(21 + 1) = "845-0022"
        vList(22 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町久米"
        vList(23 + 1) = "845-0023"
        vList(24 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町織島"
        vList(25 + 1) = "845-0024"
        vList(26 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町道辺"
        vList(27 + 1) = "845-0025"
        vList(28 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町三ケ島"
        vList(29 + 1) = "845-0031"
        vList(30 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町堀江"
        vList(31 + 1) = "845-0032"
        vList(32 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町金田"
        vList(33 + 1) = "845-0033"
        vList(34 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町樋口"
        vList(35 + 1) = "845-0034"
        vList(36 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町甲柳原"
        vList(37 + 1) = "845-0035"
        vList(38 + 1) = "佐賀県" & vbTab & "小城市" & vbTab & "三日月町石木"

        ' The table is handed to yubinSub together with iCode, and its result is returned
        ' unchanged.
        Return yubinSub(iCode, vList)

    End Function

    ''' <summary>
    ''' Lookup table for prefix 846, holding 19 pairs, all in 多久市. The codes are grouped as 北多久町
    ''' (0001 to 0007), 東多久町 (0011 to 0014) and 南多久町 (0021 to 0025). Single codes for 多久町 and 西多久町
    ''' follow.
    ''' </summary>
    Private Function yubinListProc846(iCode As String) As String

        ' An upper bound of 37 gives 38 slots for 19 pairs, and the last write is index 37 (36 +
        ' 1). This makes it the smallest table in the file.
        Dim vList(37) As String

        vList(-1 + 1) = "846-0000"
        vList(0 + 1) = "佐賀県" & vbTab & "多久市" & vbTab
        vList(1 + 1) = "846-0001"
        vList(2 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "北多久町"
        vList(3 + 1) = "846-0002"
        vList(4 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "北多久町小侍"
        vList(5 + 1) = "846-0003"
        vList(6 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "北多久町多久原"
        vList(7 + 1) = "846-0004"
        vList(8 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "北多久町中多久"
        vList(9 + 1) = "846-0005"
        vList(10 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "北多久町砂原"
        vList(11 + 1) = "846-0006"
        vList(12 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "北多久町莇原"
        vList(13 + 1) = "846-0007"
        vList(14 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "北多久町メイプルタウン"
        vList(15 + 1) = "846-0011"
        ' 東多久町 without a district gets its own code, 846-0011, ahead of its districted codes. 北多久町
        ' and 南多久町 follow the same pattern.
        vList(16 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "東多久町"
        vList(17 + 1) = "846-0012"
        vList(18 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "東多久町別府"
        vList(19 + 1) = "846-0013"
        vList(20 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "東多久町古賀"
        vList(21 + 1) = "846-0014"
        vList(22 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "東多久町納所"
        vList(23 + 1) = "846-0021"
        vList(24 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "南多久町"
        vList(25 + 1) = "846-0022"
        vList(26 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "南多久町泉町"
        vList(27 + 1) = "846-0023"
        vList(28 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "南多久町長尾"
        vList(29 + 1) = "846-0024"
        vList(30 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "南多久町下多久"
        vList(31 + 1) = "846-0025"
        vList(32 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "南多久町花祭"
        vList(33 + 1) = "846-0031"
        vList(34 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "多久町"
        vList(35 + 1) = "846-0041"
        vList(36 + 1) = "佐賀県" & vbTab & "多久市" & vbTab & "西多久町"

        ' As in every function here, the array built above and iCode are passed to yubinSub, and
        ' its result is returned directly.
        Return yubinSub(iCode, vList)

    End Function

End Class
