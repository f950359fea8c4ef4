' Supplies postal-code lookup tables for the prefixes 040, 041 and 042 as part of the partial
' class. Each private function fills a fresh local string array with alternating entries. Even
' indexes hold a hyphenated code, and the next odd index holds its address as tab-separated
' prefecture, municipality and town text. The function then passes the query and the array to
' yubinSub and returns whatever that returns. The functions keep no fields and do not call one
' another, so each call rebuilds its own table and the calls need no particular order.
Partial Public Class fc郵便番号辞書


    ''' <summary>
    ''' Covers the 53 codes beginning with 040, all in 函館市. Only the table contents differ between
    ''' this function and the other two, and the lookup itself is left entirely to yubinSub.
    ''' </summary>
    Private Function yubinListProc040(iCode As String) As String
        ' VB array bounds are upper indexes, so 105 gives 106 slots, exactly 53 key/value pairs.
        ' Adding an entry means raising the bound by 2, or the new assignments throw
        ' IndexOutOfRangeException at run time. Raising it further leaves unfilled slots as
        ' Nothing.
        Dim stArray(105) As String
        ' The ':' separator puts a pair's key and value on one line. This municipality-level entry
        ' ends with the tab after the city and has no town text. Splitting its value on vbTab
        ' therefore gives three parts with the last one empty.
        stArray(0) = "040-0000" : stArray(1) = "北海道" & vbTab & "函館市" & vbTab
        ' Pair n keeps its code at index 2n and its address at 2n+1, so pair 1 is 040-0001 at
        ' index 2 with 五稜郭町 at index 3. Codes run in ascending order through the table, with jumps
        ' such as 0005 to 0011.
        stArray(2) = "040-0001" : stArray(3) = "北海道" & vbTab & "函館市" & vbTab & "五稜郭町"
        stArray(4) = "040-0002" : stArray(5) = "北海道" & vbTab & "函館市" & vbTab & "柳町"
        stArray(6) = "040-0003" : stArray(7) = "北海道" & vbTab & "函館市" & vbTab & "松陰町"
        stArray(8) = "040-0004" : stArray(9) = "北海道" & vbTab & "函館市" & vbTab & "杉並町"
        stArray(10) = "040-0005" : stArray(11) = "北海道" & vbTab & "函館市" & vbTab & "人見町"
        stArray(12) = "040-0011" : stArray(13) = "北海道" & vbTab & "函館市" & vbTab & "本町"
        stArray(14) = "040-0012" : stArray(15) = "北海道" & vbTab & "函館市" & vbTab & "時任町"
        stArray(16) = "040-0013" : stArray(17) = "北海道" & vbTab & "函館市" & vbTab & "千代台町"
        stArray(18) = "040-0014" : stArray(19) = "北海道" & vbTab & "函館市" & vbTab & "中島町"
        stArray(20) = "040-0015" : stArray(21) = "北海道" & vbTab & "函館市" & vbTab & "梁川町"
        stArray(22) = "040-0021" : stArray(23) = "北海道" & vbTab & "函館市" & vbTab & "的場町"
        stArray(24) = "040-0022" : stArray(25) = "北海道" & vbTab & "函館市" & vbTab & "日乃出町"
        stArray(26) = "040-0023" : stArray(27) = "北海道" & vbTab & "函館市" & vbTab & "宇賀浦町"
        stArray(28) = "040-0024" : stArray(29) = "北海道" & vbTab & "函館市" & vbTab & "高盛町"
        stArray(30) = "040-0025" : stArray(31) = "北海道" & vbTab & "函館市" & vbTab & "堀川町"
        stArray(32) = "040-0031" : stArray(33) = "北海道" & vbTab & "函館市" & vbTab & "上新川町"
        stArray(34) = "040-0032" : stArray(35) = "北海道" & vbTab & "函館市" & vbTab & "新川町"
        stArray(36) = "040-0033" : stArray(37) = "北海道" & vbTab & "函館市" & vbTab & "千歳町"
        stArray(38) = "040-0034" : stArray(39) = "北海道" & vbTab & "函館市" & vbTab & "大森町"
        stArray(40) = "040-0035" : stArray(41) = "北海道" & vbTab & "函館市" & vbTab & "松風町"
        stArray(42) = "040-0036" : stArray(43) = "北海道" & vbTab & "函館市" & vbTab & "東雲町"
        stArray(44) = "040-0037" : stArray(45) = "北海道" & vbTab & "函館市" & vbTab & "旭町"
        stArray(46) = "040-0041" : stArray(47) = "北海道" & vbTab & "函館市" & vbTab & "栄町"
        stArray(48) = "040-0042" : stArray(49) = "北海道" & vbTab & "函館市" & vbTab & "東川町"
        stArray(50) = "040-0043" : stArray(51) = "北海道" & vbTab & "函館市" & vbTab & "宝来町"
        stArray(52) = "040-0044" : stArray(53) = "北海道" & vbTab & "函館市" & vbTab & "青柳町"
        stArray(54) = "040-0045" : stArray(55) = "北海道" & vbTab & "函館市" & vbTab & "住吉町"
        stArray(56) = "040-0046" : stArray(57) = "北海道" & vbTab & "函館市" & vbTab & "谷地頭町"
        stArray(58) = "040-0051" : stArray(59) = "北海道" & vbTab & "函館市" & vbTab & "弁天町"
        stArray(60) = "040-0052" : stArray(61) = "北海道" & vbTab & "函館市" & vbTab & "大町"
        stArray(62) = "040-0053" : stArray(63) = "北海道" & vbTab & "函館市" & vbTab & "末広町"
        stArray(64) = "040-0054" : stArray(65) = "北海道" & vbTab & "函館市" & vbTab & "元町"
        stArray(66) = "040-0055" : stArray(67) = "北海道" & vbTab & "函館市" & vbTab & "船見町"
        stArray(68) = "040-0056" : stArray(69) = "北海道" & vbTab & "函館市" & vbTab & "弥生町"
        stArray(70) = "040-0057" : stArray(71) = "北海道" & vbTab & "函館市" & vbTab & "入舟町"
        stArray(72) = "040-0061" : stArray(73) = "北海道" & vbTab & "函館市" & vbTab & "海岸町"
        stArray(74) = "040-0062" : stArray(75) = "北海道" & vbTab & "函館市" & vbTab & "大縄町"
        stArray(76) = "040-0063" : stArray(77) = "北海道" & vbTab & "函館市" & vbTab & "若松町"
        stArray(78) = "040-0064" : stArray(79) = "北海道" & vbTab & "函館市" & vbTab & "大手町"
        stArray(80) = "040-0065" : stArray(81) = "北海道" & vbTab & "函館市" & vbTab & "豊川町"
        stArray(82) = "040-0071" : stArray(83) = "北海道" & vbTab & "函館市" & vbTab & "追分町"
        stArray(84) = "040-0072" : stArray(85) = "北海道" & vbTab & "函館市" & vbTab & "亀田町"
        stArray(86) = "040-0073" : stArray(87) = "北海道" & vbTab & "函館市" & vbTab & "宮前町"
        stArray(88) = "040-0074" : stArray(89) = "北海道" & vbTab & "函館市" & vbTab & "松川町"
        stArray(90) = "040-0075" : stArray(91) = "北海道" & vbTab & "函館市" & vbTab & "万代町"
        stArray(92) = "040-0076" : stArray(93) = "北海道" & vbTab & "函館市" & vbTab & "浅野町"
        stArray(94) = "040-0077" : stArray(95) = "北海道" & vbTab & "函館市" & vbTab & "吉川町"
        stArray(96) = "040-0078" : stArray(97) = "北海道" & vbTab & "函館市" & vbTab & "北浜町"
        stArray(98) = "040-0081" : stArray(99) = "北海道" & vbTab & "函館市" & vbTab & "田家町"
        stArray(100) = "040-0082" : stArray(101) = "北海道" & vbTab & "函館市" & vbTab & "白鳥町"
        stArray(102) = "040-0083" : stArray(103) = "北海道" & vbTab & "函館市" & vbTab & "八幡町"
        ' Final pair 52 uses indexes 104 and 105, the last slots the bound allows.
        stArray(104) = "040-0084" : stArray(105) = "北海道" & vbTab & "函館市" & vbTab & "大川町"
        ' Assigning to the function name sets the return value. Because this is the last
        ' statement, yubinSub's result is returned unchanged for every iCode, including one that
        ' matches no key in the table.
        yubinListProc040 = yubinSub(iCode, stArray)
    End Function

    ''' <summary>
    ''' Covers 124 codes beginning with 041. Unlike the 040 and 042 tables, the municipality changes
    ''' along this table, so a code's position does not tell its city. The runs are 函館市 up to
    ''' 041-0853, 亀田郡七飯町 from 041-1100, 北斗市 from 041-1201 to 041-1251, 七飯町 again from 041-1351,
    ''' 茅部郡鹿部町 from 041-1400, and 函館市 from 041-1601.
    ''' </summary>
    Private Function yubinListProc041(iCode As String) As String
        ' 248 slots hold 124 pairs, with the last pair at indexes 246 and 247. Any added or
        ' removed pair must change this bound by 2.
        Dim stArray(247) As String
        ' The table starts at 041-0251 and has no entries for lower codes under this prefix.
        stArray(0) = "041-0251" : stArray(1) = "北海道" & vbTab & "函館市" & vbTab & "小安町"
        stArray(2) = "041-0252" : stArray(3) = "北海道" & vbTab & "函館市" & vbTab & "釜谷町"
        stArray(4) = "041-0253" : stArray(5) = "北海道" & vbTab & "函館市" & vbTab & "小安山町"
        stArray(6) = "041-0261" : stArray(7) = "北海道" & vbTab & "函館市" & vbTab & "石崎町"
        stArray(8) = "041-0262" : stArray(9) = "北海道" & vbTab & "函館市" & vbTab & "古川町"
        stArray(10) = "041-0263" : stArray(11) = "北海道" & vbTab & "函館市" & vbTab & "豊原町"
        stArray(12) = "041-0264" : stArray(13) = "北海道" & vbTab & "函館市" & vbTab & "鶴野町"
        stArray(14) = "041-0265" : stArray(15) = "北海道" & vbTab & "函館市" & vbTab & "白石町"
        stArray(16) = "041-0301" : stArray(17) = "北海道" & vbTab & "函館市" & vbTab & "汐首町"
        stArray(18) = "041-0302" : stArray(19) = "北海道" & vbTab & "函館市" & vbTab & "瀬田来町"
        stArray(20) = "041-0303" : stArray(21) = "北海道" & vbTab & "函館市" & vbTab & "弁才町"
        stArray(22) = "041-0304" : stArray(23) = "北海道" & vbTab & "函館市" & vbTab & "泊町"
        stArray(24) = "041-0305" : stArray(25) = "北海道" & vbTab & "函館市" & vbTab & "館町"
        stArray(26) = "041-0306" : stArray(27) = "北海道" & vbTab & "函館市" & vbTab & "丸山町"
        stArray(28) = "041-0311" : stArray(29) = "北海道" & vbTab & "函館市" & vbTab & "浜町"
        stArray(30) = "041-0312" : stArray(31) = "北海道" & vbTab & "函館市" & vbTab & "新二見町"
        stArray(32) = "041-0313" : stArray(33) = "北海道" & vbTab & "函館市" & vbTab & "原木町"
        stArray(34) = "041-0401" : stArray(35) = "北海道" & vbTab & "函館市" & vbTab & "日浦町"
        stArray(36) = "041-0402" : stArray(37) = "北海道" & vbTab & "函館市" & vbTab & "豊浦町"
        stArray(38) = "041-0403" : stArray(39) = "北海道" & vbTab & "函館市" & vbTab & "大澗町"
        stArray(40) = "041-0404" : stArray(41) = "北海道" & vbTab & "函館市" & vbTab & "中浜町"
        stArray(42) = "041-0405" : stArray(43) = "北海道" & vbTab & "函館市" & vbTab & "川上町"
        stArray(44) = "041-0406" : stArray(45) = "北海道" & vbTab & "函館市" & vbTab & "女那川町"
        stArray(46) = "041-0407" : stArray(47) = "北海道" & vbTab & "函館市" & vbTab & "日和山町"
        stArray(48) = "041-0408" : stArray(49) = "北海道" & vbTab & "函館市" & vbTab & "吉畑町"
        stArray(50) = "041-0521" : stArray(51) = "北海道" & vbTab & "函館市" & vbTab & "御崎町"
        stArray(52) = "041-0522" : stArray(53) = "北海道" & vbTab & "函館市" & vbTab & "恵山町"
        stArray(54) = "041-0523" : stArray(55) = "北海道" & vbTab & "函館市" & vbTab & "柏野町"
        stArray(56) = "041-0524" : stArray(57) = "北海道" & vbTab & "函館市" & vbTab & "古武井町"
        stArray(58) = "041-0525" : stArray(59) = "北海道" & vbTab & "函館市" & vbTab & "日ノ浜町"
        stArray(60) = "041-0526" : stArray(61) = "北海道" & vbTab & "函館市" & vbTab & "高岱町"
        stArray(62) = "041-0601" : stArray(63) = "北海道" & vbTab & "函館市" & vbTab & "新八幡町"
        stArray(64) = "041-0602" : stArray(65) = "北海道" & vbTab & "函館市" & vbTab & "島泊町"
        stArray(66) = "041-0603" : stArray(67) = "北海道" & vbTab & "函館市" & vbTab & "富浦町"
        stArray(68) = "041-0604" : stArray(69) = "北海道" & vbTab & "函館市" & vbTab & "元村町"
        stArray(70) = "041-0605" : stArray(71) = "北海道" & vbTab & "函館市" & vbTab & "恵山岬町"
        stArray(72) = "041-0606" : stArray(73) = "北海道" & vbTab & "函館市" & vbTab & "新恵山町"
        stArray(74) = "041-0611" : stArray(75) = "北海道" & vbTab & "函館市" & vbTab & "新浜町"
        stArray(76) = "041-0612" : stArray(77) = "北海道" & vbTab & "函館市" & vbTab & "銚子町"
        stArray(78) = "041-0613" : stArray(79) = "北海道" & vbTab & "函館市" & vbTab & "絵紙山町"
        stArray(80) = "041-0801" : stArray(81) = "北海道" & vbTab & "函館市" & vbTab & "桔梗町"
        stArray(82) = "041-0802" : stArray(83) = "北海道" & vbTab & "函館市" & vbTab & "石川町"
        stArray(84) = "041-0803" : stArray(85) = "北海道" & vbTab & "函館市" & vbTab & "亀田中野町"
        stArray(86) = "041-0804" : stArray(87) = "北海道" & vbTab & "函館市" & vbTab & "赤川町"
        ' 赤川 here and 赤川町 at 041-0804 are separate places with separate codes. The table pairs a 町
        ' name with a bare name the same way for 桔梗町/桔梗, 昭和/昭和町, 神山町/神山, 東山町/東山 and 陣川町/陣川, so
        ' entries cannot be merged by dropping 町.
        stArray(88) = "041-0805" : stArray(89) = "北海道" & vbTab & "函館市" & vbTab & "赤川"
        stArray(90) = "041-0806" : stArray(91) = "北海道" & vbTab & "函館市" & vbTab & "美原"
        stArray(92) = "041-0807" : stArray(93) = "北海道" & vbTab & "函館市" & vbTab & "北美原"
        stArray(94) = "041-0808" : stArray(95) = "北海道" & vbTab & "函館市" & vbTab & "桔梗"
        stArray(96) = "041-0811" : stArray(97) = "北海道" & vbTab & "函館市" & vbTab & "富岡町"
        stArray(98) = "041-0812" : stArray(99) = "北海道" & vbTab & "函館市" & vbTab & "昭和"
        stArray(100) = "041-0813" : stArray(101) = "北海道" & vbTab & "函館市" & vbTab & "亀田本町"
        stArray(102) = "041-0821" : stArray(103) = "北海道" & vbTab & "函館市" & vbTab & "港町"
        stArray(104) = "041-0822" : stArray(105) = "北海道" & vbTab & "函館市" & vbTab & "亀田港町"
        stArray(106) = "041-0823" : stArray(107) = "北海道" & vbTab & "函館市" & vbTab & "昭和町"
        stArray(108) = "041-0824" : stArray(109) = "北海道" & vbTab & "函館市" & vbTab & "西桔梗町"
        stArray(110) = "041-0831" : stArray(111) = "北海道" & vbTab & "函館市" & vbTab & "神山町"
        stArray(112) = "041-0832" : stArray(113) = "北海道" & vbTab & "函館市" & vbTab & "神山"
        stArray(114) = "041-0833" : stArray(115) = "北海道" & vbTab & "函館市" & vbTab & "陣川町"
        stArray(116) = "041-0834" : stArray(117) = "北海道" & vbTab & "函館市" & vbTab & "東山町"
        stArray(118) = "041-0835" : stArray(119) = "北海道" & vbTab & "函館市" & vbTab & "東山"
        stArray(120) = "041-0836" : stArray(121) = "北海道" & vbTab & "函館市" & vbTab & "山の手"
        stArray(122) = "041-0837" : stArray(123) = "北海道" & vbTab & "函館市" & vbTab & "陣川"
        stArray(124) = "041-0841" : stArray(125) = "北海道" & vbTab & "函館市" & vbTab & "日吉町"
        stArray(126) = "041-0843" : stArray(127) = "北海道" & vbTab & "函館市" & vbTab & "花園町"
        stArray(128) = "041-0844" : stArray(129) = "北海道" & vbTab & "函館市" & vbTab & "川原町"
        stArray(130) = "041-0851" : stArray(131) = "北海道" & vbTab & "函館市" & vbTab & "本通"
        stArray(132) = "041-0852" : stArray(133) = "北海道" & vbTab & "函館市" & vbTab & "鍛治"
        stArray(134) = "041-0853" : stArray(135) = "北海道" & vbTab & "函館市" & vbTab & "中道"
        ' Like 040-0000, this municipality-level code has a value ending in a tab with an empty
        ' town field. 041-1400 for 鹿部町 has the same form, while the 北斗市 run has no such entry.
        stArray(136) = "041-1100" : stArray(137) = "北海道" & vbTab & "亀田郡七飯町" & vbTab
        stArray(138) = "041-1101" : stArray(139) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "仁山"
        stArray(140) = "041-1102" : stArray(141) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "峠下"
        stArray(142) = "041-1103" : stArray(143) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "藤城"
        stArray(144) = "041-1104" : stArray(145) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "上藤城"
        stArray(146) = "041-1105" : stArray(147) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "桜町"
        stArray(148) = "041-1111" : stArray(149) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "本町"
        stArray(150) = "041-1112" : stArray(151) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "鳴川"
        ' Repeats the key 041-1112 from index 150, this time with town 鳴川町. The array keeps both
        ' pairs, and yubinSub alone decides which one a lookup yields. Reordering or removing
        ' either pair may therefore change the result for that code.
        stArray(152) = "041-1112" : stArray(153) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "鳴川町"
        stArray(154) = "041-1121" : stArray(155) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "大中山"
        stArray(156) = "041-1122" : stArray(157) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "大川"
        stArray(158) = "041-1131" : stArray(159) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "中野"
        stArray(160) = "041-1132" : stArray(161) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "豊田"
        stArray(162) = "041-1133" : stArray(163) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "中島"
        stArray(164) = "041-1134" : stArray(165) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "鶴野"
        stArray(166) = "041-1135" : stArray(167) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "緑町"
        stArray(168) = "041-1136" : stArray(169) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "飯田町"
        ' 北斗市 codes start here and continue through 041-1251 at index 204. The municipality name
        ' is a literal in each value, so a rename has to be made on every one of these lines.
        stArray(170) = "041-1201" : stArray(171) = "北海道" & vbTab & "北斗市" & vbTab & "本町"
        stArray(172) = "041-1211" : stArray(173) = "北海道" & vbTab & "北斗市" & vbTab & "白川"
        stArray(174) = "041-1212" : stArray(175) = "北海道" & vbTab & "北斗市" & vbTab & "細入"
        stArray(176) = "041-1213" : stArray(177) = "北海道" & vbTab & "北斗市" & vbTab & "開発"
        stArray(178) = "041-1214" : stArray(179) = "北海道" & vbTab & "北斗市" & vbTab & "東前"
        stArray(180) = "041-1215" : stArray(181) = "北海道" & vbTab & "北斗市" & vbTab & "萩野"
        stArray(182) = "041-1221" : stArray(183) = "北海道" & vbTab & "北斗市" & vbTab & "清水川"
        stArray(184) = "041-1222" : stArray(185) = "北海道" & vbTab & "北斗市" & vbTab & "千代田"
        stArray(186) = "041-1223" : stArray(187) = "北海道" & vbTab & "北斗市" & vbTab & "一本木"
        stArray(188) = "041-1224" : stArray(189) = "北海道" & vbTab & "北斗市" & vbTab & "南大野"
        stArray(190) = "041-1225" : stArray(191) = "北海道" & vbTab & "北斗市" & vbTab & "文月"
        stArray(192) = "041-1226" : stArray(193) = "北海道" & vbTab & "北斗市" & vbTab & "村内"
        stArray(194) = "041-1231" : stArray(195) = "北海道" & vbTab & "北斗市" & vbTab & "向野"
        stArray(196) = "041-1241" : stArray(197) = "北海道" & vbTab & "北斗市" & vbTab & "稲里"
        stArray(198) = "041-1242" : stArray(199) = "北海道" & vbTab & "北斗市" & vbTab & "市渡"
        stArray(200) = "041-1243" : stArray(201) = "北海道" & vbTab & "北斗市" & vbTab & "中山"
        stArray(202) = "041-1244" : stArray(203) = "北海道" & vbTab & "北斗市" & vbTab & "村山"
        stArray(204) = "041-1251" : stArray(205) = "北海道" & vbTab & "北斗市" & vbTab & "本郷"
        ' 七飯町 resumes after the 北斗市 block, so its codes sit in two separate runs of this table.
        stArray(206) = "041-1351" : stArray(207) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "東大沼"
        stArray(208) = "041-1352" : stArray(209) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "軍川"
        stArray(210) = "041-1353" : stArray(211) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "上軍川"
        stArray(212) = "041-1354" : stArray(213) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "大沼町"
        stArray(214) = "041-1355" : stArray(215) = "北海道" & vbTab & "亀田郡七飯町" & vbTab & "西大沼"
        ' Starts the 鹿部町 run of 041-1400 to 041-1405, headed by its empty-town entry.
        stArray(216) = "041-1400" : stArray(217) = "北海道" & vbTab & "茅部郡鹿部町" & vbTab
        stArray(218) = "041-1401" : stArray(219) = "北海道" & vbTab & "茅部郡鹿部町" & vbTab & "大岩"
        stArray(220) = "041-1402" : stArray(221) = "北海道" & vbTab & "茅部郡鹿部町" & vbTab & "鹿部"
        stArray(222) = "041-1403" : stArray(223) = "北海道" & vbTab & "茅部郡鹿部町" & vbTab & "宮浜"
        stArray(224) = "041-1404" : stArray(225) = "北海道" & vbTab & "茅部郡鹿部町" & vbTab & "本別"
        stArray(226) = "041-1405" : stArray(227) = "北海道" & vbTab & "茅部郡鹿部町" & vbTab & "駒見"
        ' 函館市 returns for 041-1601 to 041-1624, the final 10 pairs, at indexes 228 through 247.
        stArray(228) = "041-1601" : stArray(229) = "北海道" & vbTab & "函館市" & vbTab & "古部町"
        stArray(230) = "041-1602" : stArray(231) = "北海道" & vbTab & "函館市" & vbTab & "木直町"
        stArray(232) = "041-1603" : stArray(233) = "北海道" & vbTab & "函館市" & vbTab & "尾札部町"
        stArray(234) = "041-1611" : stArray(235) = "北海道" & vbTab & "函館市" & vbTab & "川汲町"
        stArray(236) = "041-1612" : stArray(237) = "北海道" & vbTab & "函館市" & vbTab & "安浦町"
        stArray(238) = "041-1613" : stArray(239) = "北海道" & vbTab & "函館市" & vbTab & "臼尻町"
        stArray(240) = "041-1621" : stArray(241) = "北海道" & vbTab & "函館市" & vbTab & "豊崎町"
        stArray(242) = "041-1622" : stArray(243) = "北海道" & vbTab & "函館市" & vbTab & "大船町"
        stArray(244) = "041-1623" : stArray(245) = "北海道" & vbTab & "函館市" & vbTab & "双見町"
        stArray(246) = "041-1624" : stArray(247) = "北海道" & vbTab & "函館市" & vbTab & "岩戸町"
        ' Same hand-off as in yubinListProc040: the whole 248-slot array goes to yubinSub with the
        ' unmodified iCode.
        yubinListProc041 = yubinSub(iCode, stArray)
    End Function

    ''' <summary>
    ''' Covers the 37 codes beginning with 042, all in 函館市 and all within 042-0901 to 042-0958.
    ''' </summary>
    Private Function yubinListProc042(iCode As String) As String
        ' Bound 73 gives 74 slots for 37 pairs. It must stay equal to twice the pair count minus
        ' one.
        Dim stArray(73) As String
        ' Unlike the other two tables, this one has no empty-town entry for the municipality
        ' itself, so every value here has three non-empty fields.
        stArray(0) = "042-0901" : stArray(1) = "北海道" & vbTab & "函館市" & vbTab & "蛾眉野町"
        stArray(2) = "042-0902" : stArray(3) = "北海道" & vbTab & "函館市" & vbTab & "鉄山町"
        stArray(4) = "042-0903" : stArray(5) = "北海道" & vbTab & "函館市" & vbTab & "東畑町"
        stArray(6) = "042-0904" : stArray(7) = "北海道" & vbTab & "函館市" & vbTab & "庵原町"
        stArray(8) = "042-0905" : stArray(9) = "北海道" & vbTab & "函館市" & vbTab & "紅葉山町"
        stArray(10) = "042-0906" : stArray(11) = "北海道" & vbTab & "函館市" & vbTab & "三森町"
        stArray(12) = "042-0907" : stArray(13) = "北海道" & vbTab & "函館市" & vbTab & "鱒川町"
        stArray(14) = "042-0908" : stArray(15) = "北海道" & vbTab & "函館市" & vbTab & "銅山町"
        stArray(16) = "042-0911" : stArray(17) = "北海道" & vbTab & "函館市" & vbTab & "石倉町"
        stArray(18) = "042-0912" : stArray(19) = "北海道" & vbTab & "函館市" & vbTab & "中野町"
        stArray(20) = "042-0913" : stArray(21) = "北海道" & vbTab & "函館市" & vbTab & "赤坂町"
        stArray(22) = "042-0914" : stArray(23) = "北海道" & vbTab & "函館市" & vbTab & "上湯川町"
        stArray(24) = "042-0915" : stArray(25) = "北海道" & vbTab & "函館市" & vbTab & "西旭岡町"
        stArray(26) = "042-0916" : stArray(27) = "北海道" & vbTab & "函館市" & vbTab & "旭岡町"
        stArray(28) = "042-0917" : stArray(29) = "北海道" & vbTab & "函館市" & vbTab & "亀尾町"
        stArray(30) = "042-0918" : stArray(31) = "北海道" & vbTab & "函館市" & vbTab & "米原町"
        stArray(32) = "042-0921" : stArray(33) = "北海道" & vbTab & "函館市" & vbTab & "新湊町"
        stArray(34) = "042-0922" : stArray(35) = "北海道" & vbTab & "函館市" & vbTab & "銭亀町"
        stArray(36) = "042-0923" : stArray(37) = "北海道" & vbTab & "函館市" & vbTab & "志海苔町"
        stArray(38) = "042-0924" : stArray(39) = "北海道" & vbTab & "函館市" & vbTab & "根崎町"
        stArray(40) = "042-0931" : stArray(41) = "北海道" & vbTab & "函館市" & vbTab & "榎本町"
        stArray(42) = "042-0932" : stArray(43) = "北海道" & vbTab & "函館市" & vbTab & "湯川町"
        stArray(44) = "042-0933" : stArray(45) = "北海道" & vbTab & "函館市" & vbTab & "湯浜町"
        stArray(46) = "042-0934" : stArray(47) = "北海道" & vbTab & "函館市" & vbTab & "広野町"
        stArray(48) = "042-0935" : stArray(49) = "北海道" & vbTab & "函館市" & vbTab & "駒場町"
        stArray(50) = "042-0941" : stArray(51) = "北海道" & vbTab & "函館市" & vbTab & "深堀町"
        stArray(52) = "042-0942" : stArray(53) = "北海道" & vbTab & "函館市" & vbTab & "柏木町"
        stArray(54) = "042-0943" : stArray(55) = "北海道" & vbTab & "函館市" & vbTab & "乃木町"
        stArray(56) = "042-0944" : stArray(57) = "北海道" & vbTab & "函館市" & vbTab & "金堀町"
        stArray(58) = "042-0951" : stArray(59) = "北海道" & vbTab & "函館市" & vbTab & "瀬戸川町"
        stArray(60) = "042-0952" : stArray(61) = "北海道" & vbTab & "函館市" & vbTab & "高松町"
        stArray(62) = "042-0953" : stArray(63) = "北海道" & vbTab & "函館市" & vbTab & "戸倉町"
        stArray(64) = "042-0954" : stArray(65) = "北海道" & vbTab & "函館市" & vbTab & "上野町"
        stArray(66) = "042-0955" : stArray(67) = "北海道" & vbTab & "函館市" & vbTab & "高丘町"
        stArray(68) = "042-0956" : stArray(69) = "北海道" & vbTab & "函館市" & vbTab & "見晴町"
        stArray(70) = "042-0957" : stArray(71) = "北海道" & vbTab & "函館市" & vbTab & "滝沢町"
        ' Last pair, number 36, at indexes 72 and 73.
        stArray(72) = "042-0958" : stArray(73) = "北海道" & vbTab & "函館市" & vbTab & "鈴蘭丘町"
        ' Returns yubinSub's result for iCode against this table; nothing is added, checked or
        ' converted here.
        yubinListProc042 = yubinSub(iCode, stArray)
    End Function

End Class
