' Returns the prefecture, city and town for a postal code in the 435 or 436 range, using a
' hard-coded table for each range. Each function builds a local string array of alternating
' entries: a hyphenated code at an even index, followed by its tab-separated address at the next
' odd index. It then passes the requested code and that array to yubinSub and returns the result
' unchanged. The array is rebuilt on every call, so no state is shared between calls or between
' the two functions. Neither function checks or rewrites iCode before the hand-off.
Partial Public Class fc郵便番号辞書

    '****************************************************************************************
    '*　機能：指定された郵便番号の住所を返す
    '*　戻値：住所(無い場合はヌル文字）
    '****************************************************************************************

    Private Function yubinListProc435(ByVal iCode As String) As String

        ' VB array bounds are inclusive, so (95) gives 96 elements, which hold 48 code/address
        ' pairs. Pair n uses indexes 2n (code) and 2n+1 (address), and the last pair sits at
        ' 94/95. Adding an entry means raising the bound by 2; otherwise the new assignment throws
        ' IndexOutOfRangeException when the table is built.
        Dim yubinArr(95) As String

        ' Codes are stored only in the hyphenated form "NNN-NNNN" and run in ascending order
        ' through the table.
        yubinArr(0) = "435-0001"
        ' The address string joins prefecture, ward-qualified city and town with vbTab. Splitting
        ' this one on the tab gives 静岡県 / 浜松市東区 / 上石田町.
        yubinArr(1) = "静岡県" & vbTab & "浜松市東区" & vbTab & "上石田町"

        yubinArr(2) = "435-0002"
        yubinArr(3) = "静岡県" & vbTab & "浜松市東区" & vbTab & "白鳥町"

        yubinArr(4) = "435-0003"
        yubinArr(5) = "静岡県" & vbTab & "浜松市東区" & vbTab & "中里町"

        yubinArr(6) = "435-0004"
        yubinArr(7) = "静岡県" & vbTab & "浜松市東区" & vbTab & "中野町"

        yubinArr(8) = "435-0005"
        yubinArr(9) = "静岡県" & vbTab & "浜松市東区" & vbTab & "安新町"

        yubinArr(10) = "435-0006"
        yubinArr(11) = "静岡県" & vbTab & "浜松市東区" & vbTab & "下石田町"

        yubinArr(12) = "435-0007"
        yubinArr(13) = "静岡県" & vbTab & "浜松市東区" & vbTab & "流通元町"

        yubinArr(14) = "435-0008"
        yubinArr(15) = "静岡県" & vbTab & "浜松市東区" & vbTab & "松小池町"

        ' The numbering skips 0009 and 0010, so an entry's index cannot be worked out from its
        ' code. If the codes were consecutive from 0001, 435-0011 would be pair 10 at index 20,
        ' but it actually sits at index 16.
        yubinArr(16) = "435-0011"
        yubinArr(17) = "静岡県" & vbTab & "浜松市東区" & vbTab & "国吉町"

        yubinArr(18) = "435-0012"
        yubinArr(19) = "静岡県" & vbTab & "浜松市東区" & vbTab & "安間町"

        yubinArr(20) = "435-0013"
        yubinArr(21) = "静岡県" & vbTab & "浜松市東区" & vbTab & "天龍川町"

        yubinArr(22) = "435-0014"
        yubinArr(23) = "静岡県" & vbTab & "浜松市東区" & vbTab & "大蒲町"

        yubinArr(24) = "435-0015"
        yubinArr(25) = "静岡県" & vbTab & "浜松市東区" & vbTab & "子安町"

        yubinArr(26) = "435-0016"
        yubinArr(27) = "静岡県" & vbTab & "浜松市東区" & vbTab & "和田町"

        yubinArr(28) = "435-0017"
        yubinArr(29) = "静岡県" & vbTab & "浜松市東区" & vbTab & "薬師町"

        yubinArr(30) = "435-0018"
        yubinArr(31) = "静岡県" & vbTab & "浜松市東区" & vbTab & "薬新町"

        yubinArr(32) = "435-0021"
        yubinArr(33) = "静岡県" & vbTab & "浜松市東区" & vbTab & "材木町"

        ' The ward part changes here from 東区 to 南区. It switches back and forth later in the table,
        ' so no code range maps to a single ward.
        yubinArr(34) = "435-0022"
        ' Because the ward is inside the second field, a caller splitting on vbTab gets 浜松市南区 as
        ' one field, not the city and ward separately.
        yubinArr(35) = "静岡県" & vbTab & "浜松市南区" & vbTab & "鶴見町"

        yubinArr(36) = "435-0023"
        yubinArr(37) = "静岡県" & vbTab & "浜松市南区" & vbTab & "新貝町"

        yubinArr(38) = "435-0024"
        yubinArr(39) = "静岡県" & vbTab & "浜松市南区" & vbTab & "大塚町"

        yubinArr(40) = "435-0025"
        yubinArr(41) = "静岡県" & vbTab & "浜松市南区" & vbTab & "老間町"

        yubinArr(42) = "435-0026"
        yubinArr(43) = "静岡県" & vbTab & "浜松市南区" & vbTab & "金折町"

        yubinArr(44) = "435-0027"
        yubinArr(45) = "静岡県" & vbTab & "浜松市南区" & vbTab & "下飯田町"

        yubinArr(46) = "435-0028"
        yubinArr(47) = "静岡県" & vbTab & "浜松市南区" & vbTab & "飯田町"

        ' The same town name appears in the 436 table (436-0065, 掛川市). A town name alone therefore
        ' does not identify an address; only the full three-field string does.
        yubinArr(48) = "435-0029"
        ' After 435-0029 the ward returns to 東区, confirming that each entry's ward is independent
        ' of its neighbours.
        yubinArr(49) = "静岡県" & vbTab & "浜松市東区" & vbTab & "龍光町"

        yubinArr(50) = "435-0031"
        yubinArr(51) = "静岡県" & vbTab & "浜松市東区" & vbTab & "長鶴町"

        yubinArr(52) = "435-0032"
        yubinArr(53) = "静岡県" & vbTab & "浜松市南区" & vbTab & "古川町"

        yubinArr(54) = "435-0033"
        yubinArr(55) = "静岡県" & vbTab & "浜松市南区" & vbTab & "石原町"

        yubinArr(56) = "435-0034"
        yubinArr(57) = "静岡県" & vbTab & "浜松市南区" & vbTab & "安松町"

        yubinArr(58) = "435-0035"
        yubinArr(59) = "静岡県" & vbTab & "浜松市南区" & vbTab & "西伝寺町"

        yubinArr(60) = "435-0036"
        yubinArr(61) = "静岡県" & vbTab & "浜松市南区" & vbTab & "渡瀬町"

        yubinArr(62) = "435-0037"
        yubinArr(63) = "静岡県" & vbTab & "浜松市南区" & vbTab & "青屋町"

        yubinArr(64) = "435-0038"
        yubinArr(65) = "静岡県" & vbTab & "浜松市南区" & vbTab & "三和町"

        yubinArr(66) = "435-0041"
        yubinArr(67) = "静岡県" & vbTab & "浜松市東区" & vbTab & "北島町"

        yubinArr(68) = "435-0042"
        yubinArr(69) = "静岡県" & vbTab & "浜松市東区" & vbTab & "篠ケ瀬町"

        yubinArr(70) = "435-0043"
        yubinArr(71) = "静岡県" & vbTab & "浜松市東区" & vbTab & "宮竹町"

        yubinArr(72) = "435-0044"
        yubinArr(73) = "静岡県" & vbTab & "浜松市東区" & vbTab & "西塚町"

        yubinArr(74) = "435-0045"
        ' A third ward, 中区, appears at 435-0045. This table mixes three wards of the same city.
        yubinArr(75) = "静岡県" & vbTab & "浜松市中区" & vbTab & "細島町"

        yubinArr(76) = "435-0046"
        yubinArr(77) = "静岡県" & vbTab & "浜松市東区" & vbTab & "丸塚町"

        yubinArr(78) = "435-0047"
        yubinArr(79) = "静岡県" & vbTab & "浜松市東区" & vbTab & "原島町"

        yubinArr(80) = "435-0048"
        yubinArr(81) = "静岡県" & vbTab & "浜松市東区" & vbTab & "上西町"

        yubinArr(82) = "435-0051"
        yubinArr(83) = "静岡県" & vbTab & "浜松市東区" & vbTab & "市野町"

        yubinArr(84) = "435-0052"
        yubinArr(85) = "静岡県" & vbTab & "浜松市東区" & vbTab & "天王町"

        yubinArr(86) = "435-0053"
        yubinArr(87) = "静岡県" & vbTab & "浜松市東区" & vbTab & "上新屋町"

        yubinArr(88) = "435-0054"
        ' The wards keep alternating near the end of the table: 0054 and 0055 are 中区, then 0056
        ' returns to 東区.
        yubinArr(89) = "静岡県" & vbTab & "浜松市中区" & vbTab & "早出町"

        yubinArr(90) = "435-0055"
        yubinArr(91) = "静岡県" & vbTab & "浜松市中区" & vbTab & "十軒町"

        yubinArr(92) = "435-0056"
        yubinArr(93) = "静岡県" & vbTab & "浜松市東区" & vbTab & "小池町"

        ' The last pair fills indexes 94 and 95, exactly the declared upper bound, so the array
        ' has no unfilled trailing slots.
        yubinArr(94) = "435-0057"
        ' The final address keeps the same three-field tab layout as every other entry in this
        ' table.
        yubinArr(95) = "静岡県" & vbTab & "浜松市東区" & vbTab & "中田町"

        ' Both the code and the freshly built table go to yubinSub, and its return value is passed
        ' straight back. Any handling of a Nothing, empty or malformed iCode, or of a code not
        ' present, happens there and not here.
        Return yubinSub(iCode, yubinArr)

    End Function

    '****************************************************************************************
    '*　機能：指定された郵便番号の住所を返す
    '*　戻値：住所(無い場合はヌル文字）
    '****************************************************************************************

    Private Function yubinListProc436(ByVal iCode As String) As String

        ' A bound of 241 gives 242 elements, or 121 pairs (241 = 2 × 121 − 1). Pair n occupies
        ' indexes 2n and 2n+1, as in the 435 table.
        Dim yubinArr(241) As String

        ' This table begins with a code ending in 0000, which the 435 table does not have.
        yubinArr(0) = "436-0000"
        ' The town part is an empty string here, so the stored value ends with a tab. Splitting it
        ' on vbTab still yields three fields, the last one empty, which keeps the field count the
        ' same as every other entry.
        yubinArr(1) = "静岡県" & vbTab & "掛川市" & vbTab & ""

        yubinArr(2) = "436-0001"
        ' The second field here is just the city (掛川市) with no ward. Code that reads a ward out of
        ' the second field must allow for both shapes.
        yubinArr(3) = "静岡県" & vbTab & "掛川市" & vbTab & "東山"

        yubinArr(4) = "436-0002"
        yubinArr(5) = "静岡県" & vbTab & "掛川市" & vbTab & "佐夜鹿"

        yubinArr(6) = "436-0003"
        yubinArr(7) = "静岡県" & vbTab & "掛川市" & vbTab & "日坂"

        yubinArr(8) = "436-0004"
        yubinArr(9) = "静岡県" & vbTab & "掛川市" & vbTab & "八坂"

        yubinArr(10) = "436-0005"
        yubinArr(11) = "静岡県" & vbTab & "掛川市" & vbTab & "伊達方"

        yubinArr(12) = "436-0006"
        yubinArr(13) = "静岡県" & vbTab & "掛川市" & vbTab & "本所"

        yubinArr(14) = "436-0007"
        yubinArr(15) = "静岡県" & vbTab & "掛川市" & vbTab & "小原子"

        yubinArr(16) = "436-0008"
        yubinArr(17) = "静岡県" & vbTab & "掛川市" & vbTab & "千羽"

        yubinArr(18) = "436-0009"
        yubinArr(19) = "静岡県" & vbTab & "掛川市" & vbTab & "大野"

        ' The numbering skips 436-0010, so code order and index order diverge from here on. For
        ' example, 436-0011 is at index 20, not 22.
        yubinArr(20) = "436-0011"
        yubinArr(21) = "静岡県" & vbTab & "掛川市" & vbTab & "満水"

        yubinArr(22) = "436-0012"
        yubinArr(23) = "静岡県" & vbTab & "掛川市" & vbTab & "上内田"

        yubinArr(24) = "436-0013"
        yubinArr(25) = "静岡県" & vbTab & "掛川市" & vbTab & "子隣"

        yubinArr(26) = "436-0014"
        yubinArr(27) = "静岡県" & vbTab & "掛川市" & vbTab & "岩井寺"

        yubinArr(28) = "436-0015"
        yubinArr(29) = "静岡県" & vbTab & "掛川市" & vbTab & "和田"

        yubinArr(30) = "436-0016"
        yubinArr(31) = "静岡県" & vbTab & "掛川市" & vbTab & "板沢"

        yubinArr(32) = "436-0017"
        yubinArr(33) = "静岡県" & vbTab & "掛川市" & vbTab & "杉谷"

        yubinArr(34) = "436-0018"
        yubinArr(35) = "静岡県" & vbTab & "掛川市" & vbTab & "葵町"

        yubinArr(36) = "436-0019"
        yubinArr(37) = "静岡県" & vbTab & "掛川市" & vbTab & "青葉台"

        ' Unlike the 435 table, this range includes codes ending in zero, such as 0020, 0030 and
        ' 0040. That makes its density differ from the 435 table.
        yubinArr(38) = "436-0020"
        yubinArr(39) = "静岡県" & vbTab & "掛川市" & vbTab & "矢崎町"

        yubinArr(40) = "436-0021"
        yubinArr(41) = "静岡県" & vbTab & "掛川市" & vbTab & "緑ケ丘"

        yubinArr(42) = "436-0022"
        yubinArr(43) = "静岡県" & vbTab & "掛川市" & vbTab & "上張"

        yubinArr(44) = "436-0023"
        yubinArr(45) = "静岡県" & vbTab & "掛川市" & vbTab & "結縁寺"

        yubinArr(46) = "436-0024"
        yubinArr(47) = "静岡県" & vbTab & "掛川市" & vbTab & "南西郷"

        yubinArr(48) = "436-0025"
        yubinArr(49) = "静岡県" & vbTab & "掛川市" & vbTab & "下俣"

        yubinArr(50) = "436-0026"
        yubinArr(51) = "静岡県" & vbTab & "掛川市" & vbTab & "下俣南"

        yubinArr(52) = "436-0027"
        yubinArr(53) = "静岡県" & vbTab & "掛川市" & vbTab & "久保"

        yubinArr(54) = "436-0028"
        yubinArr(55) = "静岡県" & vbTab & "掛川市" & vbTab & "亀の甲"

        yubinArr(56) = "436-0029"
        yubinArr(57) = "静岡県" & vbTab & "掛川市" & vbTab & "南"

        yubinArr(58) = "436-0030"
        yubinArr(59) = "静岡県" & vbTab & "掛川市" & vbTab & "杉谷南"

        yubinArr(60) = "436-0031"
        yubinArr(61) = "静岡県" & vbTab & "掛川市" & vbTab & "高御所"

        yubinArr(62) = "436-0032"
        yubinArr(63) = "静岡県" & vbTab & "掛川市" & vbTab & "平野"

        yubinArr(64) = "436-0033"
        yubinArr(65) = "静岡県" & vbTab & "掛川市" & vbTab & "篠場"

        yubinArr(66) = "436-0034"
        yubinArr(67) = "静岡県" & vbTab & "掛川市" & vbTab & "梅橋"

        yubinArr(68) = "436-0035"
        yubinArr(69) = "静岡県" & vbTab & "掛川市" & vbTab & "徳泉"

        yubinArr(70) = "436-0036"
        yubinArr(71) = "静岡県" & vbTab & "掛川市" & vbTab & "原川"

        yubinArr(72) = "436-0037"
        yubinArr(73) = "静岡県" & vbTab & "掛川市" & vbTab & "岡津"

        yubinArr(74) = "436-0038"
        yubinArr(75) = "静岡県" & vbTab & "掛川市" & vbTab & "領家"

        yubinArr(76) = "436-0039"
        yubinArr(77) = "静岡県" & vbTab & "掛川市" & vbTab & "沢田"

        yubinArr(78) = "436-0040"
        yubinArr(79) = "静岡県" & vbTab & "掛川市" & vbTab & "菖蒲ヶ池"

        yubinArr(80) = "436-0041"
        yubinArr(81) = "静岡県" & vbTab & "掛川市" & vbTab & "秋葉路"

        yubinArr(82) = "436-0042"
        yubinArr(83) = "静岡県" & vbTab & "掛川市" & vbTab & "二瀬川"

        yubinArr(84) = "436-0043"
        yubinArr(85) = "静岡県" & vbTab & "掛川市" & vbTab & "大池"

        yubinArr(86) = "436-0044"
        yubinArr(87) = "静岡県" & vbTab & "掛川市" & vbTab & "清崎"

        yubinArr(88) = "436-0045"
        yubinArr(89) = "静岡県" & vbTab & "掛川市" & vbTab & "小鷹町"

        yubinArr(90) = "436-0046"
        yubinArr(91) = "静岡県" & vbTab & "掛川市" & vbTab & "中央高町"

        yubinArr(92) = "436-0047"
        yubinArr(93) = "静岡県" & vbTab & "掛川市" & vbTab & "長谷"

        yubinArr(94) = "436-0048"
        yubinArr(95) = "静岡県" & vbTab & "掛川市" & vbTab & "細田"

        yubinArr(96) = "436-0049"
        yubinArr(97) = "静岡県" & vbTab & "掛川市" & vbTab & "上屋敷"

        yubinArr(98) = "436-0051"
        ' Codes ending in 0050 and 0060 are absent, while 0020 through 0040 are present. Gaps are
        ' irregular, so the table must be read entry by entry rather than assumed to be dense.
        yubinArr(99) = "静岡県" & vbTab & "掛川市" & vbTab & "中宿"

        yubinArr(100) = "436-0052"
        yubinArr(101) = "静岡県" & vbTab & "掛川市" & vbTab & "柳町"

        yubinArr(102) = "436-0053"
        yubinArr(103) = "静岡県" & vbTab & "掛川市" & vbTab & "弥生町"

        yubinArr(104) = "436-0054"
        yubinArr(105) = "静岡県" & vbTab & "掛川市" & vbTab & "城西"

        yubinArr(106) = "436-0055"
        yubinArr(107) = "静岡県" & vbTab & "掛川市" & vbTab & "紺屋町"

        yubinArr(108) = "436-0056"
        yubinArr(109) = "静岡県" & vbTab & "掛川市" & vbTab & "中央"

        yubinArr(110) = "436-0057"
        yubinArr(111) = "静岡県" & vbTab & "掛川市" & vbTab & "十九首"

        yubinArr(112) = "436-0058"
        yubinArr(113) = "静岡県" & vbTab & "掛川市" & vbTab & "七日町"

        yubinArr(114) = "436-0059"
        yubinArr(115) = "静岡県" & vbTab & "掛川市" & vbTab & "城北"

        yubinArr(116) = "436-0061"
        yubinArr(117) = "静岡県" & vbTab & "掛川市" & vbTab & "水垂"

        yubinArr(118) = "436-0062"
        yubinArr(119) = "静岡県" & vbTab & "掛川市" & vbTab & "旭ケ丘"

        yubinArr(120) = "436-0063"
        yubinArr(121) = "静岡県" & vbTab & "掛川市" & vbTab & "北池新田"

        yubinArr(122) = "436-0064"
        yubinArr(123) = "静岡県" & vbTab & "掛川市" & vbTab & "北門"

        yubinArr(124) = "436-0065"
        yubinArr(125) = "静岡県" & vbTab & "掛川市" & vbTab & "天王町"

        yubinArr(126) = "436-0066"
        yubinArr(127) = "静岡県" & vbTab & "掛川市" & vbTab & "谷の口町"

        yubinArr(128) = "436-0067"
        yubinArr(129) = "静岡県" & vbTab & "掛川市" & vbTab & "下西郷"

        yubinArr(130) = "436-0068"
        yubinArr(131) = "静岡県" & vbTab & "掛川市" & vbTab & "御所原"

        yubinArr(132) = "436-0069"
        yubinArr(133) = "静岡県" & vbTab & "掛川市" & vbTab & "旭台"

        yubinArr(134) = "436-0071"
        yubinArr(135) = "静岡県" & vbTab & "掛川市" & vbTab & "仁藤"

        yubinArr(136) = "436-0072"
        yubinArr(137) = "静岡県" & vbTab & "掛川市" & vbTab & "印内"

        yubinArr(138) = "436-0073"
        yubinArr(139) = "静岡県" & vbTab & "掛川市" & vbTab & "金城"

        yubinArr(140) = "436-0074"
        yubinArr(141) = "静岡県" & vbTab & "掛川市" & vbTab & "葛川"

        yubinArr(142) = "436-0075"
        yubinArr(143) = "静岡県" & vbTab & "掛川市" & vbTab & "仁藤町"

        yubinArr(144) = "436-0076"
        yubinArr(145) = "静岡県" & vbTab & "掛川市" & vbTab & "塩町"

        yubinArr(146) = "436-0077"
        yubinArr(147) = "静岡県" & vbTab & "掛川市" & vbTab & "駅前"

        yubinArr(148) = "436-0078"
        yubinArr(149) = "静岡県" & vbTab & "掛川市" & vbTab & "肴町"

        yubinArr(150) = "436-0079"
        yubinArr(151) = "静岡県" & vbTab & "掛川市" & vbTab & "掛川"

        yubinArr(152) = "436-0081"
        yubinArr(153) = "静岡県" & vbTab & "掛川市" & vbTab & "初馬"

        yubinArr(154) = "436-0082"
        yubinArr(155) = "静岡県" & vbTab & "掛川市" & vbTab & "淡陽"

        yubinArr(156) = "436-0083"
        yubinArr(157) = "静岡県" & vbTab & "掛川市" & vbTab & "薗ケ谷"

        yubinArr(158) = "436-0084"
        yubinArr(159) = "静岡県" & vbTab & "掛川市" & vbTab & "逆川"

        yubinArr(160) = "436-0085"
        yubinArr(161) = "静岡県" & vbTab & "掛川市" & vbTab & "成滝"

        yubinArr(162) = "436-0086"
        yubinArr(163) = "静岡県" & vbTab & "掛川市" & vbTab & "宮脇"

        yubinArr(164) = "436-0087"
        yubinArr(165) = "静岡県" & vbTab & "掛川市" & vbTab & "大多郎"

        yubinArr(166) = "436-0088"
        yubinArr(167) = "静岡県" & vbTab & "掛川市" & vbTab & "葛ケ丘"

        yubinArr(168) = "436-0089"
        yubinArr(169) = "静岡県" & vbTab & "掛川市" & vbTab & "安養寺"

        yubinArr(170) = "436-0090"
        yubinArr(171) = "静岡県" & vbTab & "掛川市" & vbTab & "光陽"

        yubinArr(172) = "436-0091"
        yubinArr(173) = "静岡県" & vbTab & "掛川市" & vbTab & "城下"

        yubinArr(174) = "436-0092"
        yubinArr(175) = "静岡県" & vbTab & "掛川市" & vbTab & "中町"

        yubinArr(176) = "436-0093"
        yubinArr(177) = "静岡県" & vbTab & "掛川市" & vbTab & "連雀"

        yubinArr(178) = "436-0094"
        yubinArr(179) = "静岡県" & vbTab & "掛川市" & vbTab & "喜町"

        ' The numbering jumps from the 0094 block to 0101, which starts a new hundred-block of
        ' codes within the same city.
        yubinArr(180) = "436-0101"
        yubinArr(181) = "静岡県" & vbTab & "掛川市" & vbTab & "上西之谷"

        yubinArr(182) = "436-0102"
        yubinArr(183) = "静岡県" & vbTab & "掛川市" & vbTab & "中西之谷"

        yubinArr(184) = "436-0103"
        yubinArr(185) = "静岡県" & vbTab & "掛川市" & vbTab & "久居島"

        yubinArr(186) = "436-0104"
        yubinArr(187) = "静岡県" & vbTab & "掛川市" & vbTab & "平島"

        yubinArr(188) = "436-0105"
        yubinArr(189) = "静岡県" & vbTab & "掛川市" & vbTab & "原里"

        yubinArr(190) = "436-0106"
        yubinArr(191) = "静岡県" & vbTab & "掛川市" & vbTab & "寺島"

        yubinArr(192) = "436-0111"
        yubinArr(193) = "静岡県" & vbTab & "掛川市" & vbTab & "本郷"

        yubinArr(194) = "436-0112"
        yubinArr(195) = "静岡県" & vbTab & "掛川市" & vbTab & "細谷"

        yubinArr(196) = "436-0113"
        yubinArr(197) = "静岡県" & vbTab & "掛川市" & vbTab & "各和"

        yubinArr(198) = "436-0114"
        yubinArr(199) = "静岡県" & vbTab & "掛川市" & vbTab & "高田"

        yubinArr(200) = "436-0115"
        yubinArr(201) = "静岡県" & vbTab & "掛川市" & vbTab & "吉岡"

        yubinArr(202) = "436-0116"
        yubinArr(203) = "静岡県" & vbTab & "掛川市" & vbTab & "西山"

        yubinArr(204) = "436-0117"
        yubinArr(205) = "静岡県" & vbTab & "掛川市" & vbTab & "幡鎌"

        ' The numbering jumps from 0117 to 0221. Nothing between 436-0118 and 436-0220 exists in
        ' this table.
        yubinArr(206) = "436-0221"
        yubinArr(207) = "静岡県" & vbTab & "掛川市" & vbTab & "上垂木"

        yubinArr(208) = "436-0222"
        yubinArr(209) = "静岡県" & vbTab & "掛川市" & vbTab & "下垂木"

        yubinArr(210) = "436-0223"
        yubinArr(211) = "静岡県" & vbTab & "掛川市" & vbTab & "黒田"

        yubinArr(212) = "436-0224"
        yubinArr(213) = "静岡県" & vbTab & "掛川市" & vbTab & "富部"

        yubinArr(214) = "436-0225"
        yubinArr(215) = "静岡県" & vbTab & "掛川市" & vbTab & "家代"

        yubinArr(216) = "436-0226"
        yubinArr(217) = "静岡県" & vbTab & "掛川市" & vbTab & "遊家"

        yubinArr(218) = "436-0227"
        yubinArr(219) = "静岡県" & vbTab & "掛川市" & vbTab & "家代の里"

        ' Another jump, from 0227 to 0331, follows. The table covers only selected sub-blocks of
        ' the 436 range.
        yubinArr(220) = "436-0331"
        yubinArr(221) = "静岡県" & vbTab & "掛川市" & vbTab & "黒俣"

        yubinArr(222) = "436-0332"
        yubinArr(223) = "静岡県" & vbTab & "掛川市" & vbTab & "居尻"

        yubinArr(224) = "436-0333"
        yubinArr(225) = "静岡県" & vbTab & "掛川市" & vbTab & "丹間"

        yubinArr(226) = "436-0334"
        yubinArr(227) = "静岡県" & vbTab & "掛川市" & vbTab & "孕石"

        yubinArr(228) = "436-0335"
        yubinArr(229) = "静岡県" & vbTab & "掛川市" & vbTab & "大和田"

        yubinArr(230) = "436-0336"
        yubinArr(231) = "静岡県" & vbTab & "掛川市" & vbTab & "萩間"

        yubinArr(232) = "436-0337"
        yubinArr(233) = "静岡県" & vbTab & "掛川市" & vbTab & "炭焼"

        yubinArr(234) = "436-0338"
        yubinArr(235) = "静岡県" & vbTab & "掛川市" & vbTab & "和光"

        ' Within the 03xx block, codes ending 0339 and 0340 are absent. The listing resumes at
        ' 0341.
        yubinArr(236) = "436-0341"
        yubinArr(237) = "静岡県" & vbTab & "掛川市" & vbTab & "倉真"

        yubinArr(238) = "436-0342"
        yubinArr(239) = "静岡県" & vbTab & "掛川市" & vbTab & "上西郷"

        ' The last pair fills indexes 240 and 241, matching the declared bound of 241. One more
        ' entry would need a bound of 243.
        yubinArr(240) = "436-0343"
        ' 五明 is the final address in this table and follows the same three-field tab layout.
        yubinArr(241) = "静岡県" & vbTab & "掛川市" & vbTab & "五明"

        ' This mirrors the 435 function. The only differences are the table contents and size, and
        ' the returned value comes straight from yubinSub.
        Return yubinSub(iCode, yubinArr)
    End Function

End Class
