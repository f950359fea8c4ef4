' Looks up a postal code written as "NNN-NNNN" against a fixed table of prefecture, city and town
' records for one three-digit prefix, by building that table on each call and handing it with the
' code to yubinSub, whose result is returned unchanged. Each table is a flat string array in which
' every even index holds a code and the odd index right after it holds that code's record, with
' the three fields joined by tab characters. The two methods share no state: each fills a fresh
' local array, so nothing persists between calls and the order of calls does not matter. Both are
' Private, so only members of this class, in any of its partial parts, can call them.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' iCode is not examined or changed here, only forwarded. Every code in this table begins with
    ''' 953-, and all 71 records carry the same prefecture and ward, differing only in the town
    ''' field. Every call allocates a fresh array and fills all of it before the lookup starts, so
    ''' this cost is paid on each call whatever the input is.
    ''' </summary>
    Private Function yubinListProc953(iCode As String) As String

        ' Upper bound 141 gives 142 slots, exactly 71 code/record pairs, since for n pairs the
        ' bound must be 2n-1. Adding a pair means raising the bound by two. If the bound is too
        ' small, the new assignment throws IndexOutOfRangeException. If it is too large, the extra
        ' trailing slots stay Nothing and are passed to yubinSub along with the rest.
        Dim tList(141) As String
        ' Each line fills one pair: the even slot gets the code and the next odd slot gets its
        ' record, so splitting tList(1) on vbTab gives three fields, prefecture, ward and town.
        ' Codes are written in ascending order and none repeats. Insert a new entry at its place
        ' in that order and renumber the entries after it by two, so no record ends up next to the
        ' wrong code.
        tList(0) = "953-0011" : tList(1) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "角田浜"
        tList(2) = "953-0012" : tList(3) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "越前浜"
        tList(4) = "953-0013" : tList(5) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "巻大原"
        tList(6) = "953-0014" : tList(7) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "新保"
        tList(8) = "953-0015" : tList(9) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "松野尾"
        tList(10) = "953-0016" : tList(11) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "松山"
        tList(12) = "953-0021" : tList(13) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "布目"
        tList(14) = "953-0022" : tList(15) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "仁箇"
        tList(16) = "953-0023" : tList(17) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "竹野町"
        tList(18) = "953-0024" : tList(19) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "平沢"
        tList(20) = "953-0025" : tList(21) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "松郷屋"
        tList(22) = "953-0026" : tList(23) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "伏部"
        tList(24) = "953-0027" : tList(25) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "稲島"
        tList(26) = "953-0031" : tList(27) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "羽田"
        tList(28) = "953-0032" : tList(29) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "東汰上"
        tList(30) = "953-0033" : tList(31) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "中郷屋"
        tList(32) = "953-0034" : tList(33) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "葉萱場"
        tList(34) = "953-0035" : tList(35) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "割前"
        tList(36) = "953-0036" : tList(37) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "前田"
        tList(38) = "953-0041" : tList(39) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "巻甲"
        tList(40) = "953-0042" : tList(41) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "赤鏥"
        tList(42) = "953-0043" : tList(43) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "堀山新田"
        tList(44) = "953-0044" : tList(45) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "巻乙"
        tList(46) = "953-0045" : tList(47) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "桔梗ケ丘"
        tList(48) = "953-0051" : tList(49) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "河井"
        tList(50) = "953-0052" : tList(51) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "山島"
        tList(52) = "953-0053" : tList(53) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "巻東町"
        tList(54) = "953-0054" : tList(55) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "漆山"
        tList(56) = "953-0055" : tList(57) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "柿島"
        tList(58) = "953-0061" : tList(59) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "馬堀"
        tList(60) = "953-0062" : tList(61) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "並岡"
        tList(62) = "953-0063" : tList(63) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "栄町"
        tList(64) = "953-0064" : tList(65) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "桜林"
        tList(66) = "953-0065" : tList(67) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "下和納"
        tList(68) = "953-0066" : tList(69) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "安尻"
        tList(70) = "953-0067" : tList(71) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "潟頭"
        tList(72) = "953-0071" : tList(73) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "下木島"
        tList(74) = "953-0072" : tList(75) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "鷲ノ木"
        tList(76) = "953-0073" : tList(77) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "上木島"
        tList(78) = "953-0074" : tList(79) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "舟戸"
        tList(80) = "953-0075" : tList(81) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "峰岡"
        tList(82) = "953-0076" : tList(83) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "福井"
        tList(84) = "953-0077" : tList(85) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "角海浜"
        tList(86) = "953-0078" : tList(87) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "五ケ浜"
        ' Codes jump here from 953-0078 to 953-0101, and earlier ones skip too, for example
        ' 953-0016 to 953-0021. A code inside such a gap has no pair in this table, so whatever
        ' yubinSub does with an absent code applies to it.
        tList(88) = "953-0101" : tList(89) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "樋曽"
        ' 栄 here and 栄町 at 953-0063 are separate pairs with separate codes. Nothing in this table
        ' merges town strings that differ by a suffix.
        tList(90) = "953-0102" : tList(91) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "栄"
        tList(92) = "953-0103" : tList(93) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "橋本"
        tList(94) = "953-0104" : tList(95) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "岩室温泉"
        tList(96) = "953-0105" : tList(97) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "間瀬"
        tList(98) = "953-0111" : tList(99) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "油島"
        tList(100) = "953-0112" : tList(101) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "高畑"
        tList(102) = "953-0113" : tList(103) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "西船越"
        tList(104) = "953-0114" : tList(105) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "潟上"
        tList(106) = "953-0115" : tList(107) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "横曽根"
        tList(108) = "953-0116" : tList(109) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "新谷"
        tList(110) = "953-0117" : tList(111) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "植野新田"
        tList(112) = "953-0121" : tList(113) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "高橋"
        tList(114) = "953-0122" : tList(115) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "富岡"
        tList(116) = "953-0123" : tList(117) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "津雲田"
        tList(118) = "953-0124" : tList(119) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "原"
        tList(120) = "953-0125" : tList(121) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "和納"
        tList(122) = "953-0131" : tList(123) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "西長島"
        tList(124) = "953-0132" : tList(125) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "西中"
        tList(126) = "953-0133" : tList(127) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "夏井"
        tList(128) = "953-0134" : tList(129) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "北野"
        tList(130) = "953-0135" : tList(131) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "南谷内"
        tList(132) = "953-0136" : tList(133) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "白鳥"
        tList(134) = "953-0141" : tList(135) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "石瀬"
        tList(136) = "953-0142" : tList(137) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "久保田"
        tList(138) = "953-0143" : tList(139) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "猿ケ瀬"
        ' This last pair sits at indices 140 and 141, the highest slot the bound allows: 71 pairs
        ' × 2 = 142 slots, indices 0 to 141.
        tList(140) = "953-0144" : tList(141) = "新潟県" & vbTab & "新潟市西蒲区" & vbTab & "金池"

        ' The whole table goes to yubinSub together with the untouched input. The returned string
        ' comes straight from that call, so its format for a match or a miss is decided there, not
        ' here.
        Return yubinSub(iCode, tList)

    End Function    'yubinListProc953

    ''' <summary>
    ''' This method follows the same pattern for the 954- prefix. Unlike the 953 table, this one
    ''' spans more than one city, so the second field cannot be assumed fixed for a prefix.
    ''' </summary>
    Private Function yubinListProc954(iCode As String) As String

        ' Bound 267 gives 268 slots, which is 134 pairs, since 2 × 134 − 1 = 267. The same rule
        ' applies as above: each added pair raises the bound by two.
        Dim tList(267) As String
        ' 954-0000 has an empty town field, so its record ends in a tab, and splitting it on vbTab
        ' still yields three fields with the last one empty. It is the only pair in either table
        ' whose town is empty. Code that reads the third field must therefore allow an empty
        ' string.
        tList(0) = "954-0000" : tList(1) = "新潟県" & vbTab & "見附市" & vbTab & ""
        tList(2) = "954-0001" : tList(3) = "新潟県" & vbTab & "見附市" & vbTab & "指出町"
        tList(4) = "954-0002" : tList(5) = "新潟県" & vbTab & "見附市" & vbTab & "小栗山町"
        ' 954-0003 is absent, so the table goes from 954-0002 straight to 954-0004. The pair index
        ' still advances by exactly two; slots follow entry order, not code value.
        tList(6) = "954-0004" : tList(7) = "新潟県" & vbTab & "見附市" & vbTab & "元町"
        tList(8) = "954-0005" : tList(9) = "新潟県" & vbTab & "見附市" & vbTab & "戸代新田町"
        tList(10) = "954-0006" : tList(11) = "新潟県" & vbTab & "見附市" & vbTab & "新潟町"
        tList(12) = "954-0007" : tList(13) = "新潟県" & vbTab & "見附市" & vbTab & "下鳥町"
        tList(14) = "954-0008" : tList(15) = "新潟県" & vbTab & "見附市" & vbTab & "内町"
        tList(16) = "954-0011" : tList(17) = "新潟県" & vbTab & "見附市" & vbTab & "山崎興野町"
        tList(18) = "954-0012" : tList(19) = "新潟県" & vbTab & "見附市" & vbTab & "島切窪町"
        tList(20) = "954-0013" : tList(21) = "新潟県" & vbTab & "見附市" & vbTab & "石地町"
        tList(22) = "954-0014" : tList(23) = "新潟県" & vbTab & "見附市" & vbTab & "堀溝町"
        tList(24) = "954-0016" : tList(25) = "新潟県" & vbTab & "見附市" & vbTab & "庄川町"
        tList(26) = "954-0017" : tList(27) = "新潟県" & vbTab & "見附市" & vbTab & "庄川平町"
        tList(28) = "954-0021" : tList(29) = "新潟県" & vbTab & "見附市" & vbTab & "池之島町"
        tList(30) = "954-0022" : tList(31) = "新潟県" & vbTab & "見附市" & vbTab & "杉澤町"
        tList(32) = "954-0023" : tList(33) = "新潟県" & vbTab & "見附市" & vbTab & "宮之原町"
        tList(34) = "954-0024" : tList(35) = "新潟県" & vbTab & "見附市" & vbTab & "河野町"
        tList(36) = "954-0025" : tList(37) = "新潟県" & vbTab & "見附市" & vbTab & "牛ケ嶺町"
        tList(38) = "954-0026" : tList(39) = "新潟県" & vbTab & "見附市" & vbTab & "神保町"
        tList(40) = "954-0027" : tList(41) = "新潟県" & vbTab & "見附市" & vbTab & "栃窪町"
        tList(42) = "954-0031" : tList(43) = "新潟県" & vbTab & "見附市" & vbTab & "太田町"
        tList(44) = "954-0032" : tList(45) = "新潟県" & vbTab & "見附市" & vbTab & "本明町"
        tList(46) = "954-0033" : tList(47) = "新潟県" & vbTab & "見附市" & vbTab & "明晶町"
        tList(48) = "954-0034" : tList(49) = "新潟県" & vbTab & "見附市" & vbTab & "月見台"
        tList(50) = "954-0035" : tList(51) = "新潟県" & vbTab & "見附市" & vbTab & "名木野町"
        tList(52) = "954-0036" : tList(53) = "新潟県" & vbTab & "見附市" & vbTab & "田井町"
        tList(54) = "954-0037" : tList(55) = "新潟県" & vbTab & "見附市" & vbTab & "椿澤町"
        tList(56) = "954-0038" : tList(57) = "新潟県" & vbTab & "見附市" & vbTab & "池之内町"
        tList(58) = "954-0041" : tList(59) = "新潟県" & vbTab & "見附市" & vbTab & "栃栄町"
        tList(60) = "954-0042" : tList(61) = "新潟県" & vbTab & "見附市" & vbTab & "山崎町"
        tList(62) = "954-0043" : tList(63) = "新潟県" & vbTab & "見附市" & vbTab & "耳取町"
        tList(64) = "954-0044" : tList(65) = "新潟県" & vbTab & "見附市" & vbTab & "鳥屋脇町"
        tList(66) = "954-0045" : tList(67) = "新潟県" & vbTab & "見附市" & vbTab & "緑町"
        tList(68) = "954-0046" : tList(69) = "新潟県" & vbTab & "見附市" & vbTab & "双葉町"
        tList(70) = "954-0051" : tList(71) = "新潟県" & vbTab & "見附市" & vbTab & "本所"
        tList(72) = "954-0052" : tList(73) = "新潟県" & vbTab & "見附市" & vbTab & "学校町"
        tList(74) = "954-0053" : tList(75) = "新潟県" & vbTab & "見附市" & vbTab & "本町"
        tList(76) = "954-0054" : tList(77) = "新潟県" & vbTab & "見附市" & vbTab & "細越"
        tList(78) = "954-0055" : tList(79) = "新潟県" & vbTab & "見附市" & vbTab & "嶺崎"
        tList(80) = "954-0056" : tList(81) = "新潟県" & vbTab & "見附市" & vbTab & "南本町"
        tList(82) = "954-0057" : tList(83) = "新潟県" & vbTab & "見附市" & vbTab & "新町"
        tList(84) = "954-0058" : tList(85) = "新潟県" & vbTab & "見附市" & vbTab & "葛巻"
        ' 葛巻 here and 葛巻町 at 954-0067 are distinct codes in distinct pairs. Town strings that look
        ' alike are never folded together in this table.
        tList(86) = "954-0059" : tList(87) = "新潟県" & vbTab & "見附市" & vbTab & "昭和町"
        tList(88) = "954-0061" : tList(89) = "新潟県" & vbTab & "見附市" & vbTab & "熱田町"
        tList(90) = "954-0062" : tList(91) = "新潟県" & vbTab & "見附市" & vbTab & "下新町"
        tList(92) = "954-0063" : tList(93) = "新潟県" & vbTab & "見附市" & vbTab & "漆山町"
        tList(94) = "954-0064" : tList(95) = "新潟県" & vbTab & "見附市" & vbTab & "鹿熊町"
        tList(96) = "954-0067" : tList(97) = "新潟県" & vbTab & "見附市" & vbTab & "葛巻町"
        tList(98) = "954-0068" : tList(99) = "新潟県" & vbTab & "見附市" & vbTab & "仁嘉町"
        tList(100) = "954-0071" : tList(101) = "新潟県" & vbTab & "見附市" & vbTab & "傍所町"
        tList(102) = "954-0072" : tList(103) = "新潟県" & vbTab & "見附市" & vbTab & "北野町"
        tList(104) = "954-0073" : tList(105) = "新潟県" & vbTab & "見附市" & vbTab & "青木町"
        tList(106) = "954-0074" : tList(107) = "新潟県" & vbTab & "見附市" & vbTab & "山吉町"
        tList(108) = "954-0075" : tList(109) = "新潟県" & vbTab & "見附市" & vbTab & "速水町"
        tList(110) = "954-0076" : tList(111) = "新潟県" & vbTab & "見附市" & vbTab & "新幸町"
        tList(112) = "954-0077" : tList(113) = "新潟県" & vbTab & "見附市" & vbTab & "葛巻西町"
        tList(114) = "954-0078" : tList(115) = "新潟県" & vbTab & "見附市" & vbTab & "葛巻東町"
        tList(116) = "954-0079" : tList(117) = "新潟県" & vbTab & "見附市" & vbTab & "葛巻南町"
        tList(118) = "954-0081" : tList(119) = "新潟県" & vbTab & "見附市" & vbTab & "片桐町"
        tList(120) = "954-0082" : tList(121) = "新潟県" & vbTab & "見附市" & vbTab & "柳橋町"
        tList(122) = "954-0083" : tList(123) = "新潟県" & vbTab & "見附市" & vbTab & "市野坪町"
        tList(124) = "954-0084" : tList(125) = "新潟県" & vbTab & "見附市" & vbTab & "加坪川町"
        tList(126) = "954-0085" : tList(127) = "新潟県" & vbTab & "見附市" & vbTab & "反田町"
        tList(128) = "954-0086" : tList(129) = "新潟県" & vbTab & "見附市" & vbTab & "福島町"
        tList(130) = "954-0087" : tList(131) = "新潟県" & vbTab & "見附市" & vbTab & "芝野町"
        tList(132) = "954-0088" : tList(133) = "新潟県" & vbTab & "見附市" & vbTab & "新潟東町"
        tList(134) = "954-0089" : tList(135) = "新潟県" & vbTab & "見附市" & vbTab & "新潟西町"
        tList(136) = "954-0101" : tList(137) = "新潟県" & vbTab & "見附市" & vbTab & "三林町"
        tList(138) = "954-0102" : tList(139) = "新潟県" & vbTab & "見附市" & vbTab & "釈迦塚町"
        tList(140) = "954-0103" : tList(141) = "新潟県" & vbTab & "見附市" & vbTab & "田之尻町"
        tList(142) = "954-0104" : tList(143) = "新潟県" & vbTab & "見附市" & vbTab & "坂井町"
        tList(144) = "954-0105" : tList(145) = "新潟県" & vbTab & "見附市" & vbTab & "下関町"
        tList(146) = "954-0106" : tList(147) = "新潟県" & vbTab & "見附市" & vbTab & "東今町"
        tList(148) = "954-0107" : tList(149) = "新潟県" & vbTab & "見附市" & vbTab & "西今町"
        tList(150) = "954-0111" : tList(151) = "新潟県" & vbTab & "見附市" & vbTab & "今町"
        tList(152) = "954-0112" : tList(153) = "新潟県" & vbTab & "見附市" & vbTab & "上新田町"
        ' From here to the end of the table the city field is 長岡市. The last 見附市 pair is 954-0112
        ' at indices 152 and 153, and this pair starts at 154. A change to either group must keep
        ' this boundary in code order.
        tList(154) = "954-0121" : tList(155) = "新潟県" & vbTab & "長岡市" & vbTab & "野口"
        tList(156) = "954-0122" : tList(157) = "新潟県" & vbTab & "長岡市" & vbTab & "真弓"
        tList(158) = "954-0123" : tList(159) = "新潟県" & vbTab & "長岡市" & vbTab & "猫興野"
        tList(160) = "954-0124" : tList(161) = "新潟県" & vbTab & "長岡市" & vbTab & "中之島"
        tList(162) = "954-0125" : tList(163) = "新潟県" & vbTab & "長岡市" & vbTab & "藤山"
        tList(164) = "954-0126" : tList(165) = "新潟県" & vbTab & "長岡市" & vbTab & "五百刈"
        tList(166) = "954-0131" : tList(167) = "新潟県" & vbTab & "長岡市" & vbTab & "中興野"
        tList(168) = "954-0132" : tList(169) = "新潟県" & vbTab & "長岡市" & vbTab & "新栄"
        tList(170) = "954-0133" : tList(171) = "新潟県" & vbTab & "長岡市" & vbTab & "大曲戸新田"
        tList(172) = "954-0134" : tList(173) = "新潟県" & vbTab & "長岡市" & vbTab & "大曲戸"
        tList(174) = "954-0135" : tList(175) = "新潟県" & vbTab & "長岡市" & vbTab & "幸南"
        tList(176) = "954-0136" : tList(177) = "新潟県" & vbTab & "長岡市" & vbTab & "思川新田"
        tList(178) = "954-0137" : tList(179) = "新潟県" & vbTab & "長岡市" & vbTab & "押切新田"
        tList(180) = "954-0138" : tList(181) = "新潟県" & vbTab & "長岡市" & vbTab & "押切川原町"
        tList(182) = "954-0141" : tList(183) = "新潟県" & vbTab & "長岡市" & vbTab & "粕島"
        tList(184) = "954-0142" : tList(185) = "新潟県" & vbTab & "長岡市" & vbTab & "灰島新田"
        tList(186) = "954-0143" : tList(187) = "新潟県" & vbTab & "長岡市" & vbTab & "池之島"
        tList(188) = "954-0144" : tList(189) = "新潟県" & vbTab & "長岡市" & vbTab & "坪根"
        tList(190) = "954-0145" : tList(191) = "新潟県" & vbTab & "長岡市" & vbTab & "大口"
        tList(192) = "954-0146" : tList(193) = "新潟県" & vbTab & "長岡市" & vbTab & "大保"
        tList(194) = "954-0147" : tList(195) = "新潟県" & vbTab & "長岡市" & vbTab & "品之木"
        tList(196) = "954-0151" : tList(197) = "新潟県" & vbTab & "長岡市" & vbTab & "杉之森"
        tList(198) = "954-0152" : tList(199) = "新潟県" & vbTab & "長岡市" & vbTab & "中之島高畑"
        tList(200) = "954-0153" : tList(201) = "新潟県" & vbTab & "長岡市" & vbTab & "横山"
        tList(202) = "954-0154" : tList(203) = "新潟県" & vbTab & "長岡市" & vbTab & "関根"
        tList(204) = "954-0155" : tList(205) = "新潟県" & vbTab & "長岡市" & vbTab & "島田"
        tList(206) = "954-0156" : tList(207) = "新潟県" & vbTab & "長岡市" & vbTab & "長呂"
        tList(208) = "954-0157" : tList(209) = "新潟県" & vbTab & "長岡市" & vbTab & "中之島宮内"
        tList(210) = "954-0161" : tList(211) = "新潟県" & vbTab & "長岡市" & vbTab & "興野"
        tList(212) = "954-0162" : tList(213) = "新潟県" & vbTab & "長岡市" & vbTab & "狐興野"
        tList(214) = "954-0163" : tList(215) = "新潟県" & vbTab & "長岡市" & vbTab & "並木新田"
        tList(216) = "954-0164" : tList(217) = "新潟県" & vbTab & "長岡市" & vbTab & "末宝"
        tList(218) = "954-0165" : tList(219) = "新潟県" & vbTab & "長岡市" & vbTab & "福原"
        tList(220) = "954-0166" : tList(221) = "新潟県" & vbTab & "長岡市" & vbTab & "海老島勇次新田"
        ' 稲島 also appears in the 953 table under 953-0027 with a different ward. A town string
        ' alone therefore does not single out one record; the code is what differs between pairs.
        tList(222) = "954-0171" : tList(223) = "新潟県" & vbTab & "長岡市" & vbTab & "稲島"
        tList(224) = "954-0172" : tList(225) = "新潟県" & vbTab & "長岡市" & vbTab & "鶴ケ曽根"
        tList(226) = "954-0173" : tList(227) = "新潟県" & vbTab & "長岡市" & vbTab & "中野東"
        tList(228) = "954-0174" : tList(229) = "新潟県" & vbTab & "長岡市" & vbTab & "中野中"
        tList(230) = "954-0175" : tList(231) = "新潟県" & vbTab & "長岡市" & vbTab & "中野西"
        tList(232) = "954-0176" : tList(233) = "新潟県" & vbTab & "長岡市" & vbTab & "横野"
        tList(234) = "954-0177" : tList(235) = "新潟県" & vbTab & "長岡市" & vbTab & "亀ケ谷新田"
        tList(236) = "954-0181" : tList(237) = "新潟県" & vbTab & "長岡市" & vbTab & "脇川新田町"
        ' Codes skip here from 954-0181 to 954-0201, another gap inside the table's range, as do
        ' 954-0147 to 954-0151 and others.
        tList(238) = "954-0201" : tList(239) = "新潟県" & vbTab & "長岡市" & vbTab & "大沼新田"
        tList(240) = "954-0202" : tList(241) = "新潟県" & vbTab & "長岡市" & vbTab & "赤沼"
        tList(242) = "954-0203" : tList(243) = "新潟県" & vbTab & "長岡市" & vbTab & "小沼新田"
        tList(244) = "954-0204" : tList(245) = "新潟県" & vbTab & "長岡市" & vbTab & "中西"
        tList(246) = "954-0205" : tList(247) = "新潟県" & vbTab & "長岡市" & vbTab & "西高山新田"
        tList(248) = "954-0206" : tList(249) = "新潟県" & vbTab & "長岡市" & vbTab & "六所"
        tList(250) = "954-0207" : tList(251) = "新潟県" & vbTab & "長岡市" & vbTab & "上沼新田"
        tList(252) = "954-0211" : tList(253) = "新潟県" & vbTab & "長岡市" & vbTab & "西野新田"
        tList(254) = "954-0212" : tList(255) = "新潟県" & vbTab & "長岡市" & vbTab & "中之島西野"
        tList(256) = "954-0213" : tList(257) = "新潟県" & vbTab & "長岡市" & vbTab & "下沼新田"
        tList(258) = "954-0214" : tList(259) = "新潟県" & vbTab & "長岡市" & vbTab & "中条新田"
        tList(260) = "954-0215" : tList(261) = "新潟県" & vbTab & "長岡市" & vbTab & "真野代新田"
        tList(262) = "954-0216" : tList(263) = "新潟県" & vbTab & "長岡市" & vbTab & "中之島中条"
        tList(264) = "954-0217" : tList(265) = "新潟県" & vbTab & "長岡市" & vbTab & "松ケ崎新田"
        ' This final pair occupies slots 266 and 267, the array's last index. Appending a pair
        ' after it requires raising the bound to 269.
        tList(266) = "954-0218" : tList(267) = "新潟県" & vbTab & "長岡市" & vbTab & "信条南"

        ' As in the 953 method, yubinSub's result is returned as is. The local table is released
        ' when the method returns and is rebuilt in full on the next call.
        Return yubinSub(iCode, tList)

    End Function    'yubinListProc954

End Class
