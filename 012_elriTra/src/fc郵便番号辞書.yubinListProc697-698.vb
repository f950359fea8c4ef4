' Holds two lookup tables of Japanese postal codes, one for codes beginning 697 and one for 698,
' each built as a flat string array on every call and passed to yubinSub together with the
' requested code. Each array alternates a code at an even index with its address at the next odd
' index. The address is prefecture, municipality and town joined by tab characters. Neither method
' checks iCode itself or keeps state between calls; whatever yubinSub returns for the table goes
' straight back to the caller. The even/odd pairing and the declared array bound are the structure
' both tables share, so they must stay in step whenever pairs are added or removed.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Returns yubinSub's answer for iCode against the 697 table. The array is rebuilt on every
    ''' call, so each lookup performs 101 pairs of assignments, with string concatenation for each
    ''' address, before the search starts.
    ''' </summary>
    Private Function yubinListProc697(iCode As String) As String

        ' The bound 201 gives 202 slots, DB(0) through DB(201), which holds 101 code/address
        ' pairs. Adding a pair means raising the bound by 2. Otherwise the new assignment throws
        ' IndexOutOfRangeException, and lowering the bound without removing lines fails the same
        ' way.
        Dim DB(201) As String

        ' The -0000 entry has no town, so its address ends in a trailing tab. Splitting it on tabs
        ' gives three fields with the last one empty, unlike the other entries, which give a
        ' non-empty town.
        DB(0) = "697-0000" : DB(1) = "島根県" & vbTab & "浜田市" & vbTab
        DB(2) = "697-0001" : DB(3) = "島根県" & vbTab & "浜田市" & vbTab & "外ノ浦町"
        DB(4) = "697-0002" : DB(5) = "島根県" & vbTab & "浜田市" & vbTab & "生湯町"
        DB(6) = "697-0003" : DB(7) = "島根県" & vbTab & "浜田市" & vbTab & "国分町"
        DB(8) = "697-0004" : DB(9) = "島根県" & vbTab & "浜田市" & vbTab & "久代町"
        DB(10) = "697-0005" : DB(11) = "島根県" & vbTab & "浜田市" & vbTab & "上府町"
        DB(12) = "697-0006" : DB(13) = "島根県" & vbTab & "浜田市" & vbTab & "下府町"
        DB(14) = "697-0007" : DB(15) = "島根県" & vbTab & "浜田市" & vbTab & "高佐町"
        ' Codes skip from -0007 to -0011 here and at similar points, but the pairs remain in
        ' ascending code order. A code's index is always even and its address is always the next
        ' index. For example, 697-0011 sits at DB(16) and its address at DB(17).
        DB(16) = "697-0011" : DB(17) = "島根県" & vbTab & "浜田市" & vbTab & "後野町"
        DB(18) = "697-0012" : DB(19) = "島根県" & vbTab & "浜田市" & vbTab & "河内町"
        DB(20) = "697-0013" : DB(21) = "島根県" & vbTab & "浜田市" & vbTab & "三階町"
        DB(22) = "697-0014" : DB(23) = "島根県" & vbTab & "浜田市" & vbTab & "長見町"
        DB(24) = "697-0015" : DB(25) = "島根県" & vbTab & "浜田市" & vbTab & "竹迫町"
        DB(26) = "697-0016" : DB(27) = "島根県" & vbTab & "浜田市" & vbTab & "野原町"
        DB(28) = "697-0017" : DB(29) = "島根県" & vbTab & "浜田市" & vbTab & "原井町"
        DB(30) = "697-0021" : DB(31) = "島根県" & vbTab & "浜田市" & vbTab & "松原町"
        DB(32) = "697-0022" : DB(33) = "島根県" & vbTab & "浜田市" & vbTab & "浅井町"
        DB(34) = "697-0023" : DB(35) = "島根県" & vbTab & "浜田市" & vbTab & "長沢町"
        DB(36) = "697-0024" : DB(37) = "島根県" & vbTab & "浜田市" & vbTab & "黒川町"
        DB(38) = "697-0025" : DB(39) = "島根県" & vbTab & "浜田市" & vbTab & "琵琶町"
        DB(40) = "697-0026" : DB(41) = "島根県" & vbTab & "浜田市" & vbTab & "田町"
        DB(42) = "697-0027" : DB(43) = "島根県" & vbTab & "浜田市" & vbTab & "殿町"
        DB(44) = "697-0031" : DB(45) = "島根県" & vbTab & "浜田市" & vbTab & "紺屋町"
        DB(46) = "697-0032" : DB(47) = "島根県" & vbTab & "浜田市" & vbTab & "牛市町"
        DB(48) = "697-0033" : DB(49) = "島根県" & vbTab & "浜田市" & vbTab & "朝日町"
        DB(50) = "697-0034" : DB(51) = "島根県" & vbTab & "浜田市" & vbTab & "相生町"
        DB(52) = "697-0035" : DB(53) = "島根県" & vbTab & "浜田市" & vbTab & "杉戸町"
        DB(54) = "697-0036" : DB(55) = "島根県" & vbTab & "浜田市" & vbTab & "天満町"
        DB(56) = "697-0037" : DB(57) = "島根県" & vbTab & "浜田市" & vbTab & "新町"
        DB(58) = "697-0041" : DB(59) = "島根県" & vbTab & "浜田市" & vbTab & "片庭町"
        DB(60) = "697-0042" : DB(61) = "島根県" & vbTab & "浜田市" & vbTab & "錦町"
        DB(62) = "697-0043" : DB(63) = "島根県" & vbTab & "浜田市" & vbTab & "栄町"
        DB(64) = "697-0044" : DB(65) = "島根県" & vbTab & "浜田市" & vbTab & "蛭子町"
        DB(66) = "697-0045" : DB(67) = "島根県" & vbTab & "浜田市" & vbTab & "京町"
        DB(68) = "697-0046" : DB(69) = "島根県" & vbTab & "浜田市" & vbTab & "真光町"
        DB(70) = "697-0047" : DB(71) = "島根県" & vbTab & "浜田市" & vbTab & "清水町"
        DB(72) = "697-0051" : DB(73) = "島根県" & vbTab & "浜田市" & vbTab & "瀬戸ケ島町"
        DB(74) = "697-0052" : DB(75) = "島根県" & vbTab & "浜田市" & vbTab & "港町"
        DB(76) = "697-0053" : DB(77) = "島根県" & vbTab & "浜田市" & vbTab & "大辻町"
        DB(78) = "697-0054" : DB(79) = "島根県" & vbTab & "浜田市" & vbTab & "高田町"
        DB(80) = "697-0055" : DB(81) = "島根県" & vbTab & "浜田市" & vbTab & "元浜町"
        DB(82) = "697-0056" : DB(83) = "島根県" & vbTab & "浜田市" & vbTab & "原町"
        DB(84) = "697-0057" : DB(85) = "島根県" & vbTab & "浜田市" & vbTab & "瀬戸見町"
        DB(86) = "697-0061" : DB(87) = "島根県" & vbTab & "浜田市" & vbTab & "笠柄町"
        DB(88) = "697-0062" : DB(89) = "島根県" & vbTab & "浜田市" & vbTab & "熱田町"
        DB(90) = "697-0063" : DB(91) = "島根県" & vbTab & "浜田市" & vbTab & "長浜町"
        DB(92) = "697-0064" : DB(93) = "島根県" & vbTab & "浜田市" & vbTab & "内田町百万騎"
        DB(94) = "697-0065" : DB(95) = "島根県" & vbTab & "浜田市" & vbTab & "内村町十文字原"
        ' From here the town field often holds a compound name, a town followed by a locality. It
        ' is still one string with no extra tab, so every address in this table still splits into
        ' exactly three tab-separated fields.
        DB(96) = "697-0121" : DB(97) = "島根県" & vbTab & "浜田市" & vbTab & "金城町下来原"
        DB(98) = "697-0122" : DB(99) = "島根県" & vbTab & "浜田市" & vbTab & "金城町上来原"
        DB(100) = "697-0123" : DB(101) = "島根県" & vbTab & "浜田市" & vbTab & "金城町七条"
        DB(102) = "697-0211" : DB(103) = "島根県" & vbTab & "浜田市" & vbTab & "金城町波佐"
        DB(104) = "697-0212" : DB(105) = "島根県" & vbTab & "浜田市" & vbTab & "金城町長田"
        DB(106) = "697-0213" : DB(107) = "島根県" & vbTab & "浜田市" & vbTab & "金城町小国"
        DB(108) = "697-0301" : DB(109) = "島根県" & vbTab & "浜田市" & vbTab & "金城町追原"
        DB(110) = "697-0302" : DB(111) = "島根県" & vbTab & "浜田市" & vbTab & "金城町今福"
        DB(112) = "697-0303" : DB(113) = "島根県" & vbTab & "浜田市" & vbTab & "金城町久佐"
        DB(114) = "697-0304" : DB(115) = "島根県" & vbTab & "浜田市" & vbTab & "金城町宇津井"
        DB(116) = "697-0305" : DB(117) = "島根県" & vbTab & "浜田市" & vbTab & "金城町入野"
        DB(118) = "697-0311" : DB(119) = "島根県" & vbTab & "浜田市" & vbTab & "佐野町"
        DB(120) = "697-0312" : DB(121) = "島根県" & vbTab & "浜田市" & vbTab & "宇津井町"
        DB(122) = "697-0421" : DB(123) = "島根県" & vbTab & "浜田市" & vbTab & "旭町山ノ内"
        DB(124) = "697-0422" : DB(125) = "島根県" & vbTab & "浜田市" & vbTab & "旭町本郷"
        DB(126) = "697-0423" : DB(127) = "島根県" & vbTab & "浜田市" & vbTab & "旭町重富"
        DB(128) = "697-0424" : DB(129) = "島根県" & vbTab & "浜田市" & vbTab & "旭町和田"
        DB(130) = "697-0425" : DB(131) = "島根県" & vbTab & "浜田市" & vbTab & "旭町今市"
        DB(132) = "697-0426" : DB(133) = "島根県" & vbTab & "浜田市" & vbTab & "旭町丸原"
        DB(134) = "697-0427" : DB(135) = "島根県" & vbTab & "浜田市" & vbTab & "旭町木田"
        DB(136) = "697-0431" : DB(137) = "島根県" & vbTab & "浜田市" & vbTab & "旭町坂本"
        DB(138) = "697-0511" : DB(139) = "島根県" & vbTab & "浜田市" & vbTab & "旭町都川"
        DB(140) = "697-0512" : DB(141) = "島根県" & vbTab & "浜田市" & vbTab & "旭町来尾"
        DB(142) = "697-0513" : DB(143) = "島根県" & vbTab & "浜田市" & vbTab & "旭町坂本八ツ木"
        DB(144) = "697-0514" : DB(145) = "島根県" & vbTab & "浜田市" & vbTab & "旭町市木"
        ' This pair lies inside the 697 range but has a different municipality in the second
        ' field. A caller therefore cannot assume that the municipality is the same for every
        ' entry of one table.
        DB(146) = "697-0631" : DB(147) = "島根県" & vbTab & "邑智郡邑南町" & vbTab & "市木"
        DB(148) = "697-1121" : DB(149) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町野坂"
        DB(150) = "697-1122" : DB(151) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町木都賀"
        DB(152) = "697-1123" : DB(153) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町田野原"
        DB(154) = "697-1201" : DB(155) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町栃木"
        DB(156) = "697-1202" : DB(157) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町小坂"
        DB(158) = "697-1203" : DB(159) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町高内"
        DB(160) = "697-1204" : DB(161) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町門田"
        DB(162) = "697-1211" : DB(163) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町長安本郷"
        DB(164) = "697-1212" : DB(165) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町三里"
        DB(166) = "697-1213" : DB(167) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町程原"
        DB(168) = "697-1214" : DB(169) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町大坪"
        DB(170) = "697-1215" : DB(171) = "島根県" & vbTab & "浜田市" & vbTab & "弥栄町稲代"
        DB(172) = "697-1321" : DB(173) = "島根県" & vbTab & "浜田市" & vbTab & "周布町"
        DB(174) = "697-1322" : DB(175) = "島根県" & vbTab & "浜田市" & vbTab & "日脚町"
        DB(176) = "697-1323" : DB(177) = "島根県" & vbTab & "浜田市" & vbTab & "内田町"
        DB(178) = "697-1324" : DB(179) = "島根県" & vbTab & "浜田市" & vbTab & "穂出町"
        DB(180) = "697-1325" : DB(181) = "島根県" & vbTab & "浜田市" & vbTab & "吉地町"
        DB(182) = "697-1326" : DB(183) = "島根県" & vbTab & "浜田市" & vbTab & "治和町"
        DB(184) = "697-1327" : DB(185) = "島根県" & vbTab & "浜田市" & vbTab & "津摩町"
        DB(186) = "697-1331" : DB(187) = "島根県" & vbTab & "浜田市" & vbTab & "内村町"
        DB(188) = "697-1332" : DB(189) = "島根県" & vbTab & "浜田市" & vbTab & "田橋町"
        DB(190) = "697-1333" : DB(191) = "島根県" & vbTab & "浜田市" & vbTab & "鍋石町"
        DB(192) = "697-1334" : DB(193) = "島根県" & vbTab & "浜田市" & vbTab & "櫟田原町"
        DB(194) = "697-1335" : DB(195) = "島根県" & vbTab & "浜田市" & vbTab & "井野町"
        DB(196) = "697-1336" : DB(197) = "島根県" & vbTab & "浜田市" & vbTab & "横山町"

        ' The last two pairs fill DB(198) to DB(201), which is exactly the declared bound. Any
        ' further pair needs the Dim above enlarged first.
        DB(198) = "697-1337" : DB(199) = "島根県" & vbTab & "浜田市" & vbTab & "西村町"
        DB(200) = "697-1338" : DB(201) = "島根県" & vbTab & "浜田市" & vbTab & "折居町"
        ' Assigning to the function name makes yubinSub's result the return value. The whole
        ' array, code slots and address slots alike, is passed in one piece, so yubinSub sees the
        ' pairs in the order they were written above.
        yubinListProc697 = yubinSub(iCode, DB)

    End Function

    ''' <summary>
    ''' Returns yubinSub's answer for iCode against the 698 table. It uses the same alternating
    ''' code/address layout and is rebuilt on every call, just as the 697 table is.
    ''' </summary>
    Private Function yubinListProc698(iCode As String) As String

        ' The bound 135 gives 136 slots, DB(0) through DB(135), which holds 68 pairs. The same
        ' rule applies as in the 697 table: adding or removing a pair moves the bound by 2.
        Dim DB(135) As String

        ' Like the 697 table, the -0000 entry has an empty town field after its trailing tab.
        DB(0) = "698-0000" : DB(1) = "島根県" & vbTab & "益田市" & vbTab
        DB(2) = "698-0001" : DB(3) = "島根県" & vbTab & "益田市" & vbTab & "久城町"
        DB(4) = "698-0002" : DB(5) = "島根県" & vbTab & "益田市" & vbTab & "下本郷町"
        DB(6) = "698-0003" : DB(7) = "島根県" & vbTab & "益田市" & vbTab & "乙吉町"
        DB(8) = "698-0004" : DB(9) = "島根県" & vbTab & "益田市" & vbTab & "東町"
        DB(10) = "698-0005" : DB(11) = "島根県" & vbTab & "益田市" & vbTab & "本町"
        DB(12) = "698-0006" : DB(13) = "島根県" & vbTab & "益田市" & vbTab & "三宅町"
        DB(14) = "698-0007" : DB(15) = "島根県" & vbTab & "益田市" & vbTab & "昭和町"
        DB(16) = "698-0011" : DB(17) = "島根県" & vbTab & "益田市" & vbTab & "染羽町"
        DB(18) = "698-0012" : DB(19) = "島根県" & vbTab & "益田市" & vbTab & "大谷町"
        DB(20) = "698-0013" : DB(21) = "島根県" & vbTab & "益田市" & vbTab & "久々茂町"
        DB(22) = "698-0014" : DB(23) = "島根県" & vbTab & "益田市" & vbTab & "岩倉町"
        DB(24) = "698-0015" : DB(25) = "島根県" & vbTab & "益田市" & vbTab & "栃山町"
        DB(26) = "698-0016" : DB(27) = "島根県" & vbTab & "益田市" & vbTab & "土井町"
        DB(28) = "698-0017" : DB(29) = "島根県" & vbTab & "益田市" & vbTab & "七尾町"
        DB(30) = "698-0021" : DB(31) = "島根県" & vbTab & "益田市" & vbTab & "幸町"
        DB(32) = "698-0022" : DB(33) = "島根県" & vbTab & "益田市" & vbTab & "有明町"
        DB(34) = "698-0023" : DB(35) = "島根県" & vbTab & "益田市" & vbTab & "常盤町"
        DB(36) = "698-0024" : DB(37) = "島根県" & vbTab & "益田市" & vbTab & "駅前町"
        DB(38) = "698-0025" : DB(39) = "島根県" & vbTab & "益田市" & vbTab & "あけぼの西町"
        DB(40) = "698-0026" : DB(41) = "島根県" & vbTab & "益田市" & vbTab & "あけぼの本町"
        DB(42) = "698-0027" : DB(43) = "島根県" & vbTab & "益田市" & vbTab & "あけぼの東町"
        DB(44) = "698-0031" : DB(45) = "島根県" & vbTab & "益田市" & vbTab & "多田町"
        DB(46) = "698-0032" : DB(47) = "島根県" & vbTab & "益田市" & vbTab & "水分町"
        DB(48) = "698-0033" : DB(49) = "島根県" & vbTab & "益田市" & vbTab & "元町"
        DB(50) = "698-0034" : DB(51) = "島根県" & vbTab & "益田市" & vbTab & "赤城町"
        DB(52) = "698-0035" : DB(53) = "島根県" & vbTab & "益田市" & vbTab & "栄町"
        DB(54) = "698-0036" : DB(55) = "島根県" & vbTab & "益田市" & vbTab & "須子町"
        DB(56) = "698-0037" : DB(57) = "島根県" & vbTab & "益田市" & vbTab & "飯田町"
        ' 698-0041 appears twice, at DB(58) and DB(60), each time with a different town name. This
        ' is the only repeated code in either table. The two pairs are adjacent and in this order,
        ' so which address a lookup yields depends on how yubinSub walks the array.
        DB(58) = "698-0041" : DB(59) = "島根県" & vbTab & "益田市" & vbTab & "高津"
        DB(60) = "698-0041" : DB(61) = "島根県" & vbTab & "益田市" & vbTab & "高津町"
        DB(62) = "698-0042" : DB(63) = "島根県" & vbTab & "益田市" & vbTab & "中吉田町"
        DB(64) = "698-0043" : DB(65) = "島根県" & vbTab & "益田市" & vbTab & "中島町"
        DB(66) = "698-0044" : DB(67) = "島根県" & vbTab & "益田市" & vbTab & "中須町"
        ' After -0051 the codes jump to -0201. Each later block (02xx, 04xx, 12xx, 21xx, 22xx)
        ' still follows ascending order, so the whole table stays sorted by code apart from the
        ' duplicate above.
        DB(68) = "698-0051" : DB(69) = "島根県" & vbTab & "益田市" & vbTab & "内田町石見空港"
        DB(70) = "698-0201" : DB(71) = "島根県" & vbTab & "益田市" & vbTab & "美都町板井川"
        DB(72) = "698-0202" : DB(73) = "島根県" & vbTab & "益田市" & vbTab & "美都町宇津川"
        DB(74) = "698-0203" : DB(75) = "島根県" & vbTab & "益田市" & vbTab & "美都町都茂"
        DB(76) = "698-0204" : DB(77) = "島根県" & vbTab & "益田市" & vbTab & "美都町山本"
        DB(78) = "698-0205" : DB(79) = "島根県" & vbTab & "益田市" & vbTab & "美都町三谷"
        DB(80) = "698-0206" : DB(81) = "島根県" & vbTab & "益田市" & vbTab & "美都町久原"
        DB(82) = "698-0207" : DB(83) = "島根県" & vbTab & "益田市" & vbTab & "美都町丸茂"
        DB(84) = "698-0211" : DB(85) = "島根県" & vbTab & "益田市" & vbTab & "美都町小原"
        DB(86) = "698-0212" : DB(87) = "島根県" & vbTab & "益田市" & vbTab & "美都町仙道"
        DB(88) = "698-0213" : DB(89) = "島根県" & vbTab & "益田市" & vbTab & "美都町朝倉"
        DB(90) = "698-0214" : DB(91) = "島根県" & vbTab & "益田市" & vbTab & "美都町笹倉"
        DB(92) = "698-0411" : DB(93) = "島根県" & vbTab & "益田市" & vbTab & "波田町"
        DB(94) = "698-0412" : DB(95) = "島根県" & vbTab & "益田市" & vbTab & "長沢町"
        DB(96) = "698-0413" : DB(97) = "島根県" & vbTab & "益田市" & vbTab & "馬谷町"
        DB(98) = "698-0414" : DB(99) = "島根県" & vbTab & "益田市" & vbTab & "下波田町"
        DB(100) = "698-1201" : DB(101) = "島根県" & vbTab & "益田市" & vbTab & "匹見町道川"
        DB(102) = "698-1211" : DB(103) = "島根県" & vbTab & "益田市" & vbTab & "匹見町匹見"
        DB(104) = "698-1212" : DB(105) = "島根県" & vbTab & "益田市" & vbTab & "匹見町紙祖"
        DB(106) = "698-1213" : DB(107) = "島根県" & vbTab & "益田市" & vbTab & "匹見町落合"
        DB(108) = "698-1221" : DB(109) = "島根県" & vbTab & "益田市" & vbTab & "匹見町澄川"
        DB(110) = "698-1222" : DB(111) = "島根県" & vbTab & "益田市" & vbTab & "匹見町広瀬"
        DB(112) = "698-1223" : DB(113) = "島根県" & vbTab & "益田市" & vbTab & "匹見町石谷"

        ' The last eleven pairs, DB(114) to DB(135), cover the 698-21xx and 698-22xx codes.
        ' DB(135) is the final slot the Dim above allows.
        DB(114) = "698-2141" : DB(115) = "島根県" & vbTab & "益田市" & vbTab & "白上町"
        DB(116) = "698-2142" : DB(117) = "島根県" & vbTab & "益田市" & vbTab & "市原町"
        DB(118) = "698-2143" : DB(119) = "島根県" & vbTab & "益田市" & vbTab & "内田町"
        DB(120) = "698-2144" : DB(121) = "島根県" & vbTab & "益田市" & vbTab & "虫追町"
        DB(122) = "698-2145" : DB(123) = "島根県" & vbTab & "益田市" & vbTab & "川登町"
        DB(124) = "698-2146" : DB(125) = "島根県" & vbTab & "益田市" & vbTab & "中垣内町"
        DB(126) = "698-2251" : DB(127) = "島根県" & vbTab & "益田市" & vbTab & "黒周町"
        DB(128) = "698-2252" : DB(129) = "島根県" & vbTab & "益田市" & vbTab & "柏原町"
        DB(130) = "698-2253" : DB(131) = "島根県" & vbTab & "益田市" & vbTab & "愛栄町"
        DB(132) = "698-2254" : DB(133) = "島根県" & vbTab & "益田市" & vbTab & "桂平町"
        DB(134) = "698-2255" : DB(135) = "島根県" & vbTab & "益田市" & vbTab & "上黒谷町"
        ' Assigning to the function name makes yubinSub's result for the 698 table the return
        ' value, unchanged.
        yubinListProc698 = yubinSub(iCode, DB)

    End Function

End Class
