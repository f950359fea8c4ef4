' Holds two fixed postal-code tables for Kyoto Prefecture, one for codes beginning "610-" and one
' for codes beginning "611-". Each table is a flat string array in which an entry at an even index
' is a code in "NNN-NNNN" form and the entry right after it is that code's address. Each method
' rebuilds its array from scratch on every call, passes it together with the caller's code to
' yubinSub, and returns yubinSub's result unchanged. No state is kept between calls, so the two
' methods can be called in any order.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Looks up iCode against the "610-" table, which holds 91 code/address pairs. The result is
    ''' whatever yubinSub returns for this array. No matching happens in this method itself.
    ''' </summary>
    Private Function yubinListProc610(iCode As String) As String


        ' Receives yubinSub's result and is returned as is, so its content and its value on no
        ' match are decided entirely by yubinSub.
        Dim matchList As String
        ' An upper bound of 181 gives 182 slots, indices 0 to 181, which is exactly 91 pairs, and
        ' every slot is assigned below. Adding a pair means raising the bound by 2; assigning past
        ' the bound throws IndexOutOfRangeException at run time.
        Dim buf(181) As String
        ' Pair layout: buf(2k) is the code and buf(2k+1) is the address. The pairs run in
        ' ascending code order.
        buf(0) = "610-0000"
        ' An address is prefecture, Tab, municipality, Tab, town. When the town is absent the
        ' string ends with a trailing Tab, so splitting on vbTab still gives three fields, the
        ' last one empty. For example, "京都府" & vbTab & "京都市西京区" & vbTab splits into "京都府",
        ' "京都市西京区" and "".
        buf(1) = "京都府" & vbTab & "京都市西京区" & vbTab
        buf(2) = "610-0100"
        buf(3) = "京都府" & vbTab & "城陽市" & vbTab
        buf(4) = "610-0101"
        buf(5) = "京都府" & vbTab & "城陽市" & vbTab & "平川"
        buf(6) = "610-0102"
        buf(7) = "京都府" & vbTab & "城陽市" & vbTab & "久世"
        buf(8) = "610-0103"
        buf(9) = "京都府" & vbTab & "城陽市" & vbTab & "上津屋"
        buf(10) = "610-0111"
        buf(11) = "京都府" & vbTab & "城陽市" & vbTab & "富野"
        buf(12) = "610-0112"
        buf(13) = "京都府" & vbTab & "城陽市" & vbTab & "長池"
        buf(14) = "610-0113"
        buf(15) = "京都府" & vbTab & "城陽市" & vbTab & "中"
        buf(16) = "610-0114"
        buf(17) = "京都府" & vbTab & "城陽市" & vbTab & "市辺"
        buf(18) = "610-0115"
        buf(19) = "京都府" & vbTab & "城陽市" & vbTab & "観音堂"
        buf(20) = "610-0116"
        buf(21) = "京都府" & vbTab & "城陽市" & vbTab & "奈島"
        buf(22) = "610-0117"
        buf(23) = "京都府" & vbTab & "城陽市" & vbTab & "枇杷庄"
        buf(24) = "610-0118"
        buf(25) = "京都府" & vbTab & "城陽市" & vbTab & "水主"
        buf(26) = "610-0121"
        buf(27) = "京都府" & vbTab & "城陽市" & vbTab & "寺田"
        buf(28) = "610-0200"
        buf(29) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab
        buf(30) = "610-0201"
        buf(31) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "禅定寺"
        buf(32) = "610-0202"
        buf(33) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "緑苑坂"
        buf(34) = "610-0211"
        buf(35) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "奥山田"
        buf(36) = "610-0221"
        buf(37) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "湯屋谷"
        buf(38) = "610-0231"
        buf(39) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "立川"
        buf(40) = "610-0241"
        buf(41) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "南"
        buf(42) = "610-0251"
        buf(43) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "高尾"
        buf(44) = "610-0252"
        ' Code 610-0300 appears twice, here for 京田辺市 and in the next pair for 綴喜郡井手町, so the table
        ' does not hold unique keys. Whether one or both addresses come back depends on how
        ' yubinSub treats repeated codes.
        buf(45) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "荒木"
        buf(46) = "610-0253"
        buf(47) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "贄田"
        buf(48) = "610-0254"
        buf(49) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "銘城台"
        buf(50) = "610-0255"
        buf(51) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "郷之口"
        buf(52) = "610-0261"
        buf(53) = "京都府" & vbTab & "綴喜郡宇治田原町" & vbTab & "岩山"
        buf(54) = "610-0300"
        buf(55) = "京都府" & vbTab & "京田辺市" & vbTab
        buf(56) = "610-0300"
        buf(57) = "京都府" & vbTab & "綴喜郡井手町" & vbTab
        buf(58) = "610-0301"
        buf(59) = "京都府" & vbTab & "綴喜郡井手町" & vbTab & "多賀"
        buf(60) = "610-0302"
        buf(61) = "京都府" & vbTab & "綴喜郡井手町" & vbTab & "井手"
        buf(62) = "610-0303"
        buf(63) = "京都府" & vbTab & "綴喜郡井手町" & vbTab & "田村新田"
        buf(64) = "610-0311"
        buf(65) = "京都府" & vbTab & "京田辺市" & vbTab & "草内"
        buf(66) = "610-0312"
        buf(67) = "京都府" & vbTab & "京田辺市" & vbTab & "飯岡"
        buf(68) = "610-0313"
        buf(69) = "京都府" & vbTab & "京田辺市" & vbTab & "三山木"
        buf(70) = "610-0314"
        buf(71) = "京都府" & vbTab & "京田辺市" & vbTab & "宮津"
        buf(72) = "610-0315"
        buf(73) = "京都府" & vbTab & "京田辺市" & vbTab & "同志社山手"
        buf(74) = "610-0321"
        buf(75) = "京都府" & vbTab & "京田辺市" & vbTab & "多々羅"
        buf(76) = "610-0322"
        buf(77) = "京都府" & vbTab & "京田辺市" & vbTab & "普賢寺"
        buf(78) = "610-0323"
        buf(79) = "京都府" & vbTab & "京田辺市" & vbTab & "水取"
        buf(80) = "610-0324"
        buf(81) = "京都府" & vbTab & "京田辺市" & vbTab & "打田"
        buf(82) = "610-0325"
        buf(83) = "京都府" & vbTab & "京田辺市" & vbTab & "高船"
        buf(84) = "610-0326"
        buf(85) = "京都府" & vbTab & "京田辺市" & vbTab & "天王"
        buf(86) = "610-0331"
        buf(87) = "京都府" & vbTab & "京田辺市" & vbTab & "田辺"
        buf(88) = "610-0332"
        buf(89) = "京都府" & vbTab & "京田辺市" & vbTab & "興戸"
        buf(90) = "610-0333"
        buf(91) = "京都府" & vbTab & "京田辺市" & vbTab & "甘南備台"
        buf(92) = "610-0334"
        buf(93) = "京都府" & vbTab & "京田辺市" & vbTab & "田辺中央"
        buf(94) = "610-0341"
        buf(95) = "京都府" & vbTab & "京田辺市" & vbTab & "薪"
        buf(96) = "610-0342"
        buf(97) = "京都府" & vbTab & "京田辺市" & vbTab & "松井"
        buf(98) = "610-0343"
        buf(99) = "京都府" & vbTab & "京田辺市" & vbTab & "大住"
        buf(100) = "610-0351"
        buf(101) = "京都府" & vbTab & "京田辺市" & vbTab & "大住ケ丘"
        buf(102) = "610-0352"
        buf(103) = "京都府" & vbTab & "京田辺市" & vbTab & "花住坂"
        buf(104) = "610-0353"
        buf(105) = "京都府" & vbTab & "京田辺市" & vbTab & "松井ケ丘"
        buf(106) = "610-0354"
        buf(107) = "京都府" & vbTab & "京田辺市" & vbTab & "山手南"
        buf(108) = "610-0355"
        ' The codes jump from 610-0362 to 610-1101; every remaining pair in this table is a 京都市西京区
        ' town. A neighbourhood prefix such as 大原野 or 大枝 is part of the town field, not a separate
        ' field.
        buf(109) = "京都府" & vbTab & "京田辺市" & vbTab & "山手西"
        buf(110) = "610-0356"
        buf(111) = "京都府" & vbTab & "京田辺市" & vbTab & "山手中央"
        buf(112) = "610-0357"
        buf(113) = "京都府" & vbTab & "京田辺市" & vbTab & "山手東"
        buf(114) = "610-0361"
        buf(115) = "京都府" & vbTab & "京田辺市" & vbTab & "河原"
        buf(116) = "610-0362"
        buf(117) = "京都府" & vbTab & "京田辺市" & vbTab & "東"
        buf(118) = "610-1101"
        buf(119) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝北沓掛町"
        buf(120) = "610-1102"
        buf(121) = "京都府" & vbTab & "京都市西京区" & vbTab & "御陵大枝山町"
        buf(122) = "610-1103"
        buf(123) = "京都府" & vbTab & "京都市西京区" & vbTab & "御陵峰ケ堂町"
        buf(124) = "610-1104"
        buf(125) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝中山町"
        buf(126) = "610-1105"
        buf(127) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝塚原町"
        buf(128) = "610-1106"
        buf(129) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝沓掛町"
        buf(130) = "610-1111"
        buf(131) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝東長町"
        buf(132) = "610-1112"
        buf(133) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝北福西町"
        buf(134) = "610-1113"
        buf(135) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝南福西町"
        buf(136) = "610-1121"
        buf(137) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野上里北ノ町"
        buf(138) = "610-1122"
        buf(139) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野東野町"
        buf(140) = "610-1123"
        buf(141) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野上里南ノ町"
        buf(142) = "610-1124"
        buf(143) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野上里紅葉町"
        buf(144) = "610-1125"
        buf(145) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野上里勝山町"
        buf(146) = "610-1126"
        buf(147) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野上里男鹿町"
        buf(148) = "610-1127"
        buf(149) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野上里鳥見町"
        buf(150) = "610-1128"
        buf(151) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野石見町"
        buf(152) = "610-1131"
        buf(153) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野上羽町"
        buf(154) = "610-1132"
        buf(155) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野灰方町"
        buf(156) = "610-1133"
        buf(157) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野小塩町"
        buf(158) = "610-1134"
        buf(159) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野石作町"
        buf(160) = "610-1135"
        buf(161) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野出灰町"
        buf(162) = "610-1136"
        buf(163) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野外畑町"
        buf(164) = "610-1141"
        buf(165) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝西新林町"
        buf(166) = "610-1142"
        buf(167) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝東新林町"
        buf(168) = "610-1143"
        buf(169) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野東境谷町"
        buf(170) = "610-1144"
        buf(171) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野東竹の里町"
        buf(172) = "610-1145"
        buf(173) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野西竹の里町"
        buf(174) = "610-1146"
        buf(175) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野西境谷町"
        buf(176) = "610-1151"
        buf(177) = "京都府" & vbTab & "京都市西京区" & vbTab & "大枝西長町"
        buf(178) = "610-1152"
        buf(179) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野北春日町"
        buf(180) = "610-1153"
        buf(181) = "京都府" & vbTab & "京都市西京区" & vbTab & "大原野南春日町"

        ' The whole array is handed over, with iCode passed exactly as the caller gave it; this
        ' method neither trims nor reformats it.
        matchList = yubinSub(iCode, buf)


        Return matchList
    End Function

    ''' <summary>
    ''' Does the same work as yubinListProc610, but over the "611-" table, whose 26 pairs all have
    ''' 宇治市 as the municipality.
    ''' </summary>
    Private Function yubinListProc611(iCode As String) As String


        Dim matchList As String
        ' An upper bound of 51 gives 52 slots, which is 26 pairs, all of them filled. Resize the
        ' bound by 2 for each pair added or removed.
        Dim buf(51) As String
        ' As in the 610 table, the first pair has a code ending in "0000" and an address with an
        ' empty town field (a trailing Tab). The following pairs run in ascending code order.
        buf(0) = "611-0000"
        buf(1) = "京都府" & vbTab & "宇治市" & vbTab
        buf(2) = "611-0001"
        buf(3) = "京都府" & vbTab & "宇治市" & vbTab & "六地蔵"
        buf(4) = "611-0002"
        buf(5) = "京都府" & vbTab & "宇治市" & vbTab & "木幡"
        buf(6) = "611-0003"
        buf(7) = "京都府" & vbTab & "宇治市" & vbTab & "平尾台"
        buf(8) = "611-0011"
        buf(9) = "京都府" & vbTab & "宇治市" & vbTab & "五ケ庄"
        buf(10) = "611-0012"
        buf(11) = "京都府" & vbTab & "宇治市" & vbTab & "羽戸山"
        buf(12) = "611-0013"
        buf(13) = "京都府" & vbTab & "宇治市" & vbTab & "莵道"
        buf(14) = "611-0014"
        buf(15) = "京都府" & vbTab & "宇治市" & vbTab & "明星町"
        buf(16) = "611-0015"
        buf(17) = "京都府" & vbTab & "宇治市" & vbTab & "志津川"
        buf(18) = "611-0021"
        buf(19) = "京都府" & vbTab & "宇治市" & vbTab & "宇治"
        buf(20) = "611-0022"
        buf(21) = "京都府" & vbTab & "宇治市" & vbTab & "白川"
        buf(22) = "611-0023"
        buf(23) = "京都府" & vbTab & "宇治市" & vbTab & "折居台"
        buf(24) = "611-0024"
        buf(25) = "京都府" & vbTab & "宇治市" & vbTab & "琵琶台"
        buf(26) = "611-0025"
        buf(27) = "京都府" & vbTab & "宇治市" & vbTab & "神明"
        buf(28) = "611-0026"
        buf(29) = "京都府" & vbTab & "宇治市" & vbTab & "開町"
        buf(30) = "611-0027"
        buf(31) = "京都府" & vbTab & "宇治市" & vbTab & "羽拍子町"
        buf(32) = "611-0028"
        buf(33) = "京都府" & vbTab & "宇治市" & vbTab & "南陵町"
        buf(34) = "611-0029"
        buf(35) = "京都府" & vbTab & "宇治市" & vbTab & "天神台"
        buf(36) = "611-0031"
        buf(37) = "京都府" & vbTab & "宇治市" & vbTab & "広野町"
        buf(38) = "611-0032"
        buf(39) = "京都府" & vbTab & "宇治市" & vbTab & "寺山台"
        buf(40) = "611-0033"
        buf(41) = "京都府" & vbTab & "宇治市" & vbTab & "大久保町"
        buf(42) = "611-0041"
        buf(43) = "京都府" & vbTab & "宇治市" & vbTab & "槇島町"
        buf(44) = "611-0042"
        buf(45) = "京都府" & vbTab & "宇治市" & vbTab & "小倉町"
        buf(46) = "611-0043"
        ' 伊勢田町 and 伊勢田町名木 are separate pairs with different codes, 611-0043 and 611-0044. The
        ' longer town name is a full town field of its own, not a suffix added to the first one.
        buf(47) = "京都府" & vbTab & "宇治市" & vbTab & "伊勢田町"
        buf(48) = "611-0044"
        buf(49) = "京都府" & vbTab & "宇治市" & vbTab & "伊勢田町名木"
        buf(50) = "611-0045"
        buf(51) = "京都府" & vbTab & "宇治市" & vbTab & "安田町"

        ' The call has the same form as in yubinListProc610, so any change to yubinSub's
        ' parameters or return type affects both tables alike.
        matchList = yubinSub(iCode, buf)


        ' Returned without further processing, so callers see exactly the string yubinSub built
        ' from this table.
        Return matchList
    End Function

End Class
