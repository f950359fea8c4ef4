' Holds two private lookup tables for postal codes, each covering one three-digit prefix: codes
' beginning 512 in 四日市市 and codes beginning 513 in 鈴鹿市, both in 三重県. Each method fills a local
' string array with alternating entries: a code such as "512-0301" at an even index, and its
' address at the next odd index. The address is the prefecture, city and town joined by tab
' characters. The filled array and the caller's iCode are handed to yubinSub, and whatever it
' returns becomes the method's result. The two methods share no state, and every call rebuilds its
' array from scratch.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' iCode goes to yubinSub unchanged; this method neither parses nor checks it, so its accepted
    ''' format is whatever yubinSub expects. Every key in this table begins with "512-", matching
    ''' the number in the method's name.
    ''' </summary>
    Private Function yubinListProc512(iCode As String) As String
        ' Upper bound 147 gives 148 slots, which is 74 code/address pairs (2 × 74 = 148). Adding a
        ' pair means raising this bound by 2. Writing past the bound throws
        ' IndexOutOfRangeException, and a bound left too large leaves trailing Nothing entries in
        ' the array passed to yubinSub.
        Dim list(147) As String
        ' Pair layout: list(2k) holds the code, hyphen included, and list(2k+1) holds its address,
        ' with the first pair at k = 0. Splitting this address on vbTab gives three fields: 三重県,
        ' 四日市市 and 水沢野田町.
        list(0) = "512-0301" : list(1) = "三重県" & vbTab & "四日市市" & vbTab & "水沢野田町"
        ' The codes jump from 0301 to 0901 here. Entries stay in ascending code order through the
        ' whole table, though nothing in this method relies on that order.
        list(2) = "512-0901" : list(3) = "三重県" & vbTab & "四日市市" & vbTab & "大谷台"
        list(4) = "512-0902" : list(5) = "三重県" & vbTab & "四日市市" & vbTab & "小杉町"
        list(6) = "512-0903" : list(7) = "三重県" & vbTab & "四日市市" & vbTab & "小杉新町"
        list(8) = "512-0904" : list(9) = "三重県" & vbTab & "四日市市" & vbTab & "東坂部町"
        list(10) = "512-0905" : list(11) = "三重県" & vbTab & "四日市市" & vbTab & "坂部が丘"
        list(12) = "512-0906" : list(13) = "三重県" & vbTab & "四日市市" & vbTab & "山之一色町"
        list(14) = "512-0907" : list(15) = "三重県" & vbTab & "四日市市" & vbTab & "東ケ谷"
        list(16) = "512-0908" : list(17) = "三重県" & vbTab & "四日市市" & vbTab & "坂部台"
        list(18) = "512-0911" : list(19) = "三重県" & vbTab & "四日市市" & vbTab & "生桑町"
        list(20) = "512-0912" : list(21) = "三重県" & vbTab & "四日市市" & vbTab & "三重"
        list(22) = "512-0913" : list(23) = "三重県" & vbTab & "四日市市" & vbTab & "西坂部町"
        list(24) = "512-0914" : list(25) = "三重県" & vbTab & "四日市市" & vbTab & "南坂部町"
        list(26) = "512-0921" : list(27) = "三重県" & vbTab & "四日市市" & vbTab & "尾平町"
        list(28) = "512-0922" : list(29) = "三重県" & vbTab & "四日市市" & vbTab & "曽井町"
        list(30) = "512-0923" : list(31) = "三重県" & vbTab & "四日市市" & vbTab & "高角町"
        list(32) = "512-0924" : list(33) = "三重県" & vbTab & "四日市市" & vbTab & "寺方町"
        list(34) = "512-0925" : list(35) = "三重県" & vbTab & "四日市市" & vbTab & "菅原町"
        list(36) = "512-0931" : list(37) = "三重県" & vbTab & "四日市市" & vbTab & "浮橋"
        list(38) = "512-0932" : list(39) = "三重県" & vbTab & "四日市市" & vbTab & "小生町"
        list(40) = "512-0933" : list(41) = "三重県" & vbTab & "四日市市" & vbTab & "三滝台"
        list(42) = "512-0934" : list(43) = "三重県" & vbTab & "四日市市" & vbTab & "川島町"
        list(44) = "512-0935" : list(45) = "三重県" & vbTab & "四日市市" & vbTab & "川島新町"
        list(46) = "512-0936" : list(47) = "三重県" & vbTab & "四日市市" & vbTab & "別山"
        ' The 11xx block starts here. Each line still pairs index n with n+1, in this case 48 with
        ' 49.
        list(48) = "512-1101" : list(49) = "三重県" & vbTab & "四日市市" & vbTab & "内山町"
        list(50) = "512-1102" : list(51) = "三重県" & vbTab & "四日市市" & vbTab & "小山町"
        list(52) = "512-1103" : list(53) = "三重県" & vbTab & "四日市市" & vbTab & "西山町"
        list(54) = "512-1104" : list(55) = "三重県" & vbTab & "四日市市" & vbTab & "美里町"
        list(56) = "512-1105" : list(57) = "三重県" & vbTab & "四日市市" & vbTab & "水沢町"
        list(58) = "512-1111" : list(59) = "三重県" & vbTab & "四日市市" & vbTab & "山田町"
        list(60) = "512-1113" : list(61) = "三重県" & vbTab & "四日市市" & vbTab & "鹿間町"
        list(62) = "512-1114" : list(63) = "三重県" & vbTab & "四日市市" & vbTab & "和無田町"
        list(64) = "512-1115" : list(65) = "三重県" & vbTab & "四日市市" & vbTab & "堂ケ山町"
        list(66) = "512-1116" : list(67) = "三重県" & vbTab & "四日市市" & vbTab & "六名町"
        list(68) = "512-1201" : list(69) = "三重県" & vbTab & "四日市市" & vbTab & "上海老町"
        list(70) = "512-1202" : list(71) = "三重県" & vbTab & "四日市市" & vbTab & "あがたが丘"
        list(72) = "512-1203" : list(73) = "三重県" & vbTab & "四日市市" & vbTab & "下海老町"
        list(74) = "512-1204" : list(75) = "三重県" & vbTab & "四日市市" & vbTab & "赤水町"
        list(76) = "512-1205" : list(77) = "三重県" & vbTab & "四日市市" & vbTab & "平尾町"
        list(78) = "512-1206" : list(79) = "三重県" & vbTab & "四日市市" & vbTab & "江村町"
        list(80) = "512-1207" : list(81) = "三重県" & vbTab & "四日市市" & vbTab & "黒田町"
        list(82) = "512-1208" : list(83) = "三重県" & vbTab & "四日市市" & vbTab & "北野町"
        list(84) = "512-1211" : list(85) = "三重県" & vbTab & "四日市市" & vbTab & "桜町"
        list(86) = "512-1212" : list(87) = "三重県" & vbTab & "四日市市" & vbTab & "智積町"
        list(88) = "512-1213" : list(89) = "三重県" & vbTab & "四日市市" & vbTab & "桜台本町"
        list(90) = "512-1214" : list(91) = "三重県" & vbTab & "四日市市" & vbTab & "桜台"
        list(92) = "512-1215" : list(93) = "三重県" & vbTab & "四日市市" & vbTab & "桜新町"
        list(94) = "512-1216" : list(95) = "三重県" & vbTab & "四日市市" & vbTab & "桜花台"
        list(96) = "512-1301" : list(97) = "三重県" & vbTab & "四日市市" & vbTab & "高見台"
        list(98) = "512-1302" : list(99) = "三重県" & vbTab & "四日市市" & vbTab & "市場町"
        list(100) = "512-1303" : list(101) = "三重県" & vbTab & "四日市市" & vbTab & "小牧町"
        list(102) = "512-1304" : list(103) = "三重県" & vbTab & "四日市市" & vbTab & "中野町"
        list(104) = "512-1305" : list(105) = "三重県" & vbTab & "四日市市" & vbTab & "西村町"
        list(106) = "512-1306" : list(107) = "三重県" & vbTab & "四日市市" & vbTab & "まきの木台"
        ' The 80xx codes begin at index 108, which is pair 54.
        list(108) = "512-8041" : list(109) = "三重県" & vbTab & "四日市市" & vbTab & "山分町"
        list(110) = "512-8042" : list(111) = "三重県" & vbTab & "四日市市" & vbTab & "平津町"
        list(112) = "512-8043" : list(113) = "三重県" & vbTab & "四日市市" & vbTab & "平津新町"
        list(114) = "512-8044" : list(115) = "三重県" & vbTab & "四日市市" & vbTab & "中村町"
        list(116) = "512-8045" : list(117) = "三重県" & vbTab & "四日市市" & vbTab & "萱生町"
        list(118) = "512-8046" : list(119) = "三重県" & vbTab & "四日市市" & vbTab & "あかつき台"
        list(120) = "512-8047" : list(121) = "三重県" & vbTab & "四日市市" & vbTab & "八千代台"
        list(122) = "512-8048" : list(123) = "三重県" & vbTab & "四日市市" & vbTab & "山城町"
        list(124) = "512-8051" : list(125) = "三重県" & vbTab & "四日市市" & vbTab & "北山町"
        list(126) = "512-8052" : list(127) = "三重県" & vbTab & "四日市市" & vbTab & "西大鐘町"
        list(128) = "512-8053" : list(129) = "三重県" & vbTab & "四日市市" & vbTab & "大鐘町"
        list(130) = "512-8054" : list(131) = "三重県" & vbTab & "四日市市" & vbTab & "朝明町"
        list(132) = "512-8055" : list(133) = "三重県" & vbTab & "四日市市" & vbTab & "あさけが丘"
        list(134) = "512-8056" : list(135) = "三重県" & vbTab & "四日市市" & vbTab & "札場町"
        list(136) = "512-8061" : list(137) = "三重県" & vbTab & "四日市市" & vbTab & "広永町"
        list(138) = "512-8062" : list(139) = "三重県" & vbTab & "四日市市" & vbTab & "黄金町"
        list(140) = "512-8063" : list(141) = "三重県" & vbTab & "四日市市" & vbTab & "山村町"
        list(142) = "512-8064" : list(143) = "三重県" & vbTab & "四日市市" & vbTab & "伊坂町"
        list(144) = "512-8065" : list(145) = "三重県" & vbTab & "四日市市" & vbTab & "千代田町"
        ' Last pair, k = 73: indices 146 and 147 fill the array exactly up to its declared bound.
        list(146) = "512-8066" : list(147) = "三重県" & vbTab & "四日市市" & vbTab & "伊坂台"
        ' The result comes straight from yubinSub, called with the whole 148-entry array; no match
        ' or fallback is decided in this method.
        Return yubinSub(iCode, list)
    End Function

    ''' <summary>
    ''' Same layout as the 512 table, but every key begins with "513-" and every address names 三重県
    ''' and 鈴鹿市.
    ''' </summary>
    Private Function yubinListProc513(iCode As String) As String
        ' Upper bound 207 gives 208 slots, which is 104 pairs. One code appears twice, so there
        ' are 103 distinct codes across those 104 pairs.
        Dim list(207) As String
        ' 513-0000 has an empty town field, so its address string ends with a tab. Splitting it on
        ' vbTab still gives three fields, and the last one is empty.
        list(0) = "513-0000" : list(1) = "三重県" & vbTab & "鈴鹿市" & vbTab & ""
        list(2) = "513-0001" : list(3) = "三重県" & vbTab & "鈴鹿市" & vbTab & "広瀬町"
        list(4) = "513-0002" : list(5) = "三重県" & vbTab & "鈴鹿市" & vbTab & "津賀町"
        ' Names that differ only by a trailing 町, such as 加佐登町 (0003) and 加佐登 (0004), are separate
        ' codes and separate pairs.
        list(6) = "513-0003" : list(7) = "三重県" & vbTab & "鈴鹿市" & vbTab & "加佐登町"
        list(8) = "513-0004" : list(9) = "三重県" & vbTab & "鈴鹿市" & vbTab & "加佐登"
        list(10) = "513-0005" : list(11) = "三重県" & vbTab & "鈴鹿市" & vbTab & "汲川原町"
        list(12) = "513-0006" : list(13) = "三重県" & vbTab & "鈴鹿市" & vbTab & "和泉町"
        list(14) = "513-0007" : list(15) = "三重県" & vbTab & "鈴鹿市" & vbTab & "小田町"
        list(16) = "513-0008" : list(17) = "三重県" & vbTab & "鈴鹿市" & vbTab & "西冨田町"
        list(18) = "513-0009" : list(19) = "三重県" & vbTab & "鈴鹿市" & vbTab & "中冨田町"
        list(20) = "513-0011" : list(21) = "三重県" & vbTab & "鈴鹿市" & vbTab & "高塚町"
        list(22) = "513-0012" : list(23) = "三重県" & vbTab & "鈴鹿市" & vbTab & "石薬師町"
        list(24) = "513-0013" : list(25) = "三重県" & vbTab & "鈴鹿市" & vbTab & "国分町"
        list(26) = "513-0014" : list(27) = "三重県" & vbTab & "鈴鹿市" & vbTab & "高岡町"
        list(28) = "513-0015" : list(29) = "三重県" & vbTab & "鈴鹿市" & vbTab & "木田町"
        list(30) = "513-0016" : list(31) = "三重県" & vbTab & "鈴鹿市" & vbTab & "山辺町"
        list(32) = "513-0017" : list(33) = "三重県" & vbTab & "鈴鹿市" & vbTab & "上野町"
        list(34) = "513-0018" : list(35) = "三重県" & vbTab & "鈴鹿市" & vbTab & "上田町"
        list(36) = "513-0019" : list(37) = "三重県" & vbTab & "鈴鹿市" & vbTab & "高岡台"
        list(38) = "513-0021" : list(39) = "三重県" & vbTab & "鈴鹿市" & vbTab & "甲斐町"
        list(40) = "513-0022" : list(41) = "三重県" & vbTab & "鈴鹿市" & vbTab & "野辺町"
        list(42) = "513-0023" : list(43) = "三重県" & vbTab & "鈴鹿市" & vbTab & "河田町"
        list(44) = "513-0024" : list(45) = "三重県" & vbTab & "鈴鹿市" & vbTab & "野辺"
        list(46) = "513-0025" : list(47) = "三重県" & vbTab & "鈴鹿市" & vbTab & "竹野"
        list(48) = "513-0026" : list(49) = "三重県" & vbTab & "鈴鹿市" & vbTab & "竹野町"
        list(50) = "513-0027" : list(51) = "三重県" & vbTab & "鈴鹿市" & vbTab & "岡田"
        list(52) = "513-0028" : list(53) = "三重県" & vbTab & "鈴鹿市" & vbTab & "岡田町"
        list(54) = "513-0031" : list(55) = "三重県" & vbTab & "鈴鹿市" & vbTab & "一ノ宮町"
        list(56) = "513-0032" : list(57) = "三重県" & vbTab & "鈴鹿市" & vbTab & "池田町"
        list(58) = "513-0033" : list(59) = "三重県" & vbTab & "鈴鹿市" & vbTab & "須賀町"
        list(60) = "513-0034" : list(61) = "三重県" & vbTab & "鈴鹿市" & vbTab & "須賀"
        list(62) = "513-0035" : list(63) = "三重県" & vbTab & "鈴鹿市" & vbTab & "矢橋町"
        list(64) = "513-0036" : list(65) = "三重県" & vbTab & "鈴鹿市" & vbTab & "矢橋"
        list(66) = "513-0037" : list(67) = "三重県" & vbTab & "鈴鹿市" & vbTab & "十宮"
        list(68) = "513-0038" : list(69) = "三重県" & vbTab & "鈴鹿市" & vbTab & "十宮町"
        list(70) = "513-0041" : list(71) = "三重県" & vbTab & "鈴鹿市" & vbTab & "長太新町"
        list(72) = "513-0042" : list(73) = "三重県" & vbTab & "鈴鹿市" & vbTab & "長太旭町"
        list(74) = "513-0043" : list(75) = "三重県" & vbTab & "鈴鹿市" & vbTab & "長太栄町"
        list(76) = "513-0044" : list(77) = "三重県" & vbTab & "鈴鹿市" & vbTab & "北堀江町"
        list(78) = "513-0045" : list(79) = "三重県" & vbTab & "鈴鹿市" & vbTab & "北堀江"
        list(80) = "513-0046" : list(81) = "三重県" & vbTab & "鈴鹿市" & vbTab & "南堀江"
        list(82) = "513-0047" : list(83) = "三重県" & vbTab & "鈴鹿市" & vbTab & "南堀江町"
        list(84) = "513-0048" : list(85) = "三重県" & vbTab & "鈴鹿市" & vbTab & "南長太町"
        list(86) = "513-0049" : list(87) = "三重県" & vbTab & "鈴鹿市" & vbTab & "北長太町"
        list(88) = "513-0051" : list(89) = "三重県" & vbTab & "鈴鹿市" & vbTab & "下箕田町"
        list(90) = "513-0052" : list(91) = "三重県" & vbTab & "鈴鹿市" & vbTab & "下箕田"
        list(92) = "513-0053" : list(93) = "三重県" & vbTab & "鈴鹿市" & vbTab & "中箕田町"
        list(94) = "513-0054" : list(95) = "三重県" & vbTab & "鈴鹿市" & vbTab & "中箕田"
        list(96) = "513-0055" : list(97) = "三重県" & vbTab & "鈴鹿市" & vbTab & "上箕田町"
        list(98) = "513-0056" : list(99) = "三重県" & vbTab & "鈴鹿市" & vbTab & "上箕田"
        list(100) = "513-0057" : list(101) = "三重県" & vbTab & "鈴鹿市" & vbTab & "南林崎町"
        list(102) = "513-0058" : list(103) = "三重県" & vbTab & "鈴鹿市" & vbTab & "林崎"
        list(104) = "513-0059" : list(105) = "三重県" & vbTab & "鈴鹿市" & vbTab & "林崎町"
        ' The 08xx block starts here. 513-0801 appears twice, at indices 106 and 108: once with 神戸
        ' and once with 神戸本多町. Both pairs are kept in this order, and which one a lookup returns
        ' depends on how yubinSub walks the array.
        list(106) = "513-0801" : list(107) = "三重県" & vbTab & "鈴鹿市" & vbTab & "神戸"
        list(108) = "513-0801" : list(109) = "三重県" & vbTab & "鈴鹿市" & vbTab & "神戸本多町"
        list(110) = "513-0802" : list(111) = "三重県" & vbTab & "鈴鹿市" & vbTab & "飯野寺家町"
        list(112) = "513-0803" : list(113) = "三重県" & vbTab & "鈴鹿市" & vbTab & "三日市町"
        list(114) = "513-0804" : list(115) = "三重県" & vbTab & "鈴鹿市" & vbTab & "三日市南"
        list(116) = "513-0805" : list(117) = "三重県" & vbTab & "鈴鹿市" & vbTab & "算所町"
        list(118) = "513-0806" : list(119) = "三重県" & vbTab & "鈴鹿市" & vbTab & "算所"
        list(120) = "513-0807" : list(121) = "三重県" & vbTab & "鈴鹿市" & vbTab & "三日市"
        ' 0808 and 0809 are separate codes whose town names use different characters (西條 and 西条).
        ' The strings are stored exactly as written, with no normalisation between the two forms.
        list(122) = "513-0808" : list(123) = "三重県" & vbTab & "鈴鹿市" & vbTab & "西條町"
        list(124) = "513-0809" : list(125) = "三重県" & vbTab & "鈴鹿市" & vbTab & "西条"
        list(126) = "513-0811" : list(127) = "三重県" & vbTab & "鈴鹿市" & vbTab & "柳町"
        list(128) = "513-0812" : list(129) = "三重県" & vbTab & "鈴鹿市" & vbTab & "土師町"
        list(130) = "513-0813" : list(131) = "三重県" & vbTab & "鈴鹿市" & vbTab & "北玉垣町"
        list(132) = "513-0814" : list(133) = "三重県" & vbTab & "鈴鹿市" & vbTab & "東玉垣町"
        list(134) = "513-0815" : list(135) = "三重県" & vbTab & "鈴鹿市" & vbTab & "西玉垣町"
        list(136) = "513-0816" : list(137) = "三重県" & vbTab & "鈴鹿市" & vbTab & "南玉垣町"
        list(138) = "513-0817" : list(139) = "三重県" & vbTab & "鈴鹿市" & vbTab & "桜島町"
        list(140) = "513-0818" : list(141) = "三重県" & vbTab & "鈴鹿市" & vbTab & "安塚町"
        list(142) = "513-0819" : list(143) = "三重県" & vbTab & "鈴鹿市" & vbTab & "肥田町"
        list(144) = "513-0821" : list(145) = "三重県" & vbTab & "鈴鹿市" & vbTab & "地子町"
        list(146) = "513-0822" : list(147) = "三重県" & vbTab & "鈴鹿市" & vbTab & "末広町"
        list(148) = "513-0823" : list(149) = "三重県" & vbTab & "鈴鹿市" & vbTab & "道伯"
        list(150) = "513-0824" : list(151) = "三重県" & vbTab & "鈴鹿市" & vbTab & "道伯町"
        list(152) = "513-0825" : list(153) = "三重県" & vbTab & "鈴鹿市" & vbTab & "住吉町"
        list(154) = "513-0826" : list(155) = "三重県" & vbTab & "鈴鹿市" & vbTab & "住吉"
        list(156) = "513-0827" : list(157) = "三重県" & vbTab & "鈴鹿市" & vbTab & "大池"
        list(158) = "513-0828" : list(159) = "三重県" & vbTab & "鈴鹿市" & vbTab & "阿古曽町"
        list(160) = "513-0831" : list(161) = "三重県" & vbTab & "鈴鹿市" & vbTab & "庄野町"
        list(162) = "513-0832" : list(163) = "三重県" & vbTab & "鈴鹿市" & vbTab & "庄野東"
        list(164) = "513-0833" : list(165) = "三重県" & vbTab & "鈴鹿市" & vbTab & "庄野共進"
        list(166) = "513-0834" : list(167) = "三重県" & vbTab & "鈴鹿市" & vbTab & "庄野羽山"
        list(168) = "513-0835" : list(169) = "三重県" & vbTab & "鈴鹿市" & vbTab & "平野町"
        list(170) = "513-0836" : list(171) = "三重県" & vbTab & "鈴鹿市" & vbTab & "国府町"
        list(172) = "513-0837" : list(173) = "三重県" & vbTab & "鈴鹿市" & vbTab & "八野町"
        list(174) = "513-0841" : list(175) = "三重県" & vbTab & "鈴鹿市" & vbTab & "弓削町"
        list(176) = "513-0842" : list(177) = "三重県" & vbTab & "鈴鹿市" & vbTab & "弓削"
        list(178) = "513-0843" : list(179) = "三重県" & vbTab & "鈴鹿市" & vbTab & "平田東町"
        list(180) = "513-0844" : list(181) = "三重県" & vbTab & "鈴鹿市" & vbTab & "平田"
        list(182) = "513-0845" : list(183) = "三重県" & vbTab & "鈴鹿市" & vbTab & "平田新町"
        list(184) = "513-0846" : list(185) = "三重県" & vbTab & "鈴鹿市" & vbTab & "平田中町"
        list(186) = "513-0847" : list(187) = "三重県" & vbTab & "鈴鹿市" & vbTab & "平田町"
        list(188) = "513-0848" : list(189) = "三重県" & vbTab & "鈴鹿市" & vbTab & "平田本町"
        list(190) = "513-0851" : list(191) = "三重県" & vbTab & "鈴鹿市" & vbTab & "末広東"
        list(192) = "513-0852" : list(193) = "三重県" & vbTab & "鈴鹿市" & vbTab & "末広西"
        list(194) = "513-0853" : list(195) = "三重県" & vbTab & "鈴鹿市" & vbTab & "末広南"
        list(196) = "513-0854" : list(197) = "三重県" & vbTab & "鈴鹿市" & vbTab & "末広北"
        list(198) = "513-0855" : list(199) = "三重県" & vbTab & "鈴鹿市" & vbTab & "石垣"
        ' The 11xx block starts at index 200, which is pair 100.
        list(200) = "513-1121" : list(201) = "三重県" & vbTab & "鈴鹿市" & vbTab & "岸田町"
        list(202) = "513-1122" : list(203) = "三重県" & vbTab & "鈴鹿市" & vbTab & "花川町"
        list(204) = "513-1123" : list(205) = "三重県" & vbTab & "鈴鹿市" & vbTab & "下大久保町"
        ' The final pair, indices 206 and 207, reaches the declared bound exactly.
        list(206) = "513-1124" : list(207) = "三重県" & vbTab & "鈴鹿市" & vbTab & "自由ヶ丘"
        ' As in the 512 method, the result is yubinSub's return value for iCode and this 208-entry
        ' array.
        Return yubinSub(iCode, list)
    End Function

End Class
