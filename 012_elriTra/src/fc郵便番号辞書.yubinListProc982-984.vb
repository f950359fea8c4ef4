' Holds three fixed postal-code tables, one for each leading three-digit code: 982, 983 and 984.
' Each function rebuilds its table on every call as a flat string array. An even index holds a
' code written as ddd-dddd, and the odd index after it holds the prefecture, city-and-ward and
' town, joined by the tab constant. The function hands that array and the caller's code to
' yubinSub and returns yubinSub's result unchanged, so the search itself happens there. The
' functions keep no state between calls and share only the separator constant, so they can be
' called in any order.
Option Explicit On
Option Strict Off

Partial Public Class fc郵便番号辞書
	' The field separator of these tables, as in the other tables.
	Private Const fcChar As String = vbTab
	''' <summary>
	''' Serves codes beginning with 982. Its table holds 80 code/address pairs. Nearly all rows name
	''' 仙台市太白区. The array is local and refilled on each call, which means 160 strings are assigned
	''' per lookup. An edit to a row takes effect on the very next call, with no cached copy to
	''' clear.
	''' </summary>
	Private Function yubinListProc982(iCode As String) As String
		
		' The array is declared without bounds here. The ReDim below sizes it before any element
		' is written.
		Dim Arr1() As String
		
		' An upper bound of 159 gives 160 slots, which is 80 pairs. Pair k uses indices 2k and
		' 2k+1. Adding a row means raising this bound by 2. A write past the bound throws
		' IndexOutOfRangeException at run time. A slot that is never written stays Nothing.
		ReDim Arr1(159)
		' The -0000 row carries only the prefecture and ward. Its town field is empty, so the
		' string ends in a tab and still splits into three fields, the last of them empty.
		Arr1(0) = "982-0000"	: Arr1(1) = "宮城県" & fcChar & "仙台市太白区" & fcChar & ""
		' Worked pair: index 2 holds 982-0001, and index 3 holds 宮城県, a tab, 仙台市太白区, a tab, then
		' 八本松. The address for the code at even index i is always at i+1.
		Arr1(2) = "982-0001"	: Arr1(3) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八本松"
		Arr1(4) = "982-0002"	: Arr1(5) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "飯田"
		Arr1(6) = "982-0003"	: Arr1(7) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "郡山"
		Arr1(8) = "982-0004"	: Arr1(9) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "東大野田"
		Arr1(10) = "982-0005"	: Arr1(11) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "諏訪町"
		Arr1(12) = "982-0006"	: Arr1(13) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "東郡山"
		Arr1(14) = "982-0007"	: Arr1(15) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "あすと長町"
		' The codes are not consecutive, because 0008 to 0010 are absent. So a row's position
		' cannot be computed from the code number. For example, 982-0011 is pair 8 at index 16,
		' not pair 11.
		Arr1(16) = "982-0011"	: Arr1(17) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "長町"
		Arr1(18) = "982-0012"	: Arr1(19) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "長町南"
		Arr1(20) = "982-0013"	: Arr1(21) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "太子堂"
		Arr1(22) = "982-0014"	: Arr1(23) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "大野田"
		Arr1(24) = "982-0015"	: Arr1(25) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "南大野田"
		Arr1(26) = "982-0021"	: Arr1(27) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "緑ケ丘"
		Arr1(28) = "982-0022"	: Arr1(29) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "鹿野本町"
		Arr1(30) = "982-0023"	: Arr1(31) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "鹿野"
		Arr1(32) = "982-0024"	: Arr1(33) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "砂押南町"
		Arr1(34) = "982-0025"	: Arr1(35) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "砂押町"
		Arr1(36) = "982-0026"	: Arr1(37) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "土手内"
		Arr1(38) = "982-0027"	: Arr1(39) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "大塒町"
		Arr1(40) = "982-0031"	: Arr1(41) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "泉崎"
		Arr1(42) = "982-0032"	: Arr1(43) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "富沢"
		Arr1(44) = "982-0033"	: Arr1(45) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "富田"
		Arr1(46) = "982-0034"	: Arr1(47) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "西多賀"
		Arr1(48) = "982-0035"	: Arr1(49) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "大谷地"
		Arr1(50) = "982-0036"	: Arr1(51) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "富沢南"
		' The codes jump here from 0036 to 0211. The table lists only codes that exist, still in
		' ascending order.
		Arr1(52) = "982-0211"	: Arr1(53) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "佐保山"
		Arr1(54) = "982-0212"	: Arr1(55) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "太白"
		Arr1(56) = "982-0213"	: Arr1(57) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "山田自由ケ丘"
		' 山田 appears again further down under 982-0814. A town name therefore does not pick out
		' one code in this table.
		Arr1(58) = "982-0214"	: Arr1(59) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "山田"
		Arr1(60) = "982-0215"	: Arr1(61) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "旗立"
		Arr1(62) = "982-0221"	: Arr1(63) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "日本平"
		Arr1(64) = "982-0222"	: Arr1(65) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "人来田"
		Arr1(66) = "982-0231"	: Arr1(67) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "坪沼"
		Arr1(68) = "982-0241"	: Arr1(69) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "秋保町湯元"
		Arr1(70) = "982-0242"	: Arr1(71) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "秋保町境野"
		Arr1(72) = "982-0243"	: Arr1(73) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "秋保町長袋"
		Arr1(74) = "982-0244"	: Arr1(75) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "秋保町馬場"
		Arr1(76) = "982-0245"	: Arr1(77) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "秋保町湯向"
		' 茂庭 here belongs to 太白区. The same town name appears under 982-0263 with a different ward.
		Arr1(78) = "982-0251"	: Arr1(79) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "茂庭"
		Arr1(80) = "982-0252"	: Arr1(81) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "茂庭台"
		' These three codes, 0261 to 0263, carry 仙台市青葉区 instead of 太白区. The ward field therefore
		' varies within one table and cannot be inferred from the 982 prefix alone.
		Arr1(82) = "982-0261"	: Arr1(83) = "宮城県" & fcChar & "仙台市青葉区" & fcChar & "折立"
		Arr1(84) = "982-0262"	: Arr1(85) = "宮城県" & fcChar & "仙台市青葉区" & fcChar & "西花苑"
		Arr1(86) = "982-0263"	: Arr1(87) = "宮城県" & fcChar & "仙台市青葉区" & fcChar & "茂庭"
		' The codes jump from 0263 to the 0800 block, and the 太白区 rows resume.
		Arr1(88) = "982-0801"	: Arr1(89) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八木山本町"
		Arr1(90) = "982-0802"	: Arr1(91) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八木山東"
		Arr1(92) = "982-0803"	: Arr1(93) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "金剛沢"
		Arr1(94) = "982-0804"	: Arr1(95) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "鈎取"
		Arr1(96) = "982-0805"	: Arr1(97) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "鈎取本町"
		Arr1(98) = "982-0806"	: Arr1(99) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "御堂平"
		Arr1(100) = "982-0807"	: Arr1(101) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八木山南"
		Arr1(102) = "982-0811"	: Arr1(103) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "ひより台"
		Arr1(104) = "982-0812"	: Arr1(105) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "上野山"
		Arr1(106) = "982-0813"	: Arr1(107) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "山田北前町"
		Arr1(108) = "982-0814"	: Arr1(109) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "山田"
		Arr1(110) = "982-0815"	: Arr1(111) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "山田上ノ台町"
		Arr1(112) = "982-0816"	: Arr1(113) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "山田本町"
		Arr1(114) = "982-0817"	: Arr1(115) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "羽黒台"
		Arr1(116) = "982-0818"	: Arr1(117) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "山田新町"
		Arr1(118) = "982-0821"	: Arr1(119) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "松が丘"
		Arr1(120) = "982-0822"	: Arr1(121) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "若葉町"
		Arr1(122) = "982-0823"	: Arr1(123) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "恵和町"
		Arr1(124) = "982-0824"	: Arr1(125) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "芦の口"
		Arr1(126) = "982-0825"	: Arr1(127) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "西の平"
		Arr1(128) = "982-0826"	: Arr1(129) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "三神峯"
		Arr1(130) = "982-0831"	: Arr1(131) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八木山香澄町"
		Arr1(132) = "982-0832"	: Arr1(133) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八木山緑町"
		Arr1(134) = "982-0833"	: Arr1(135) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八木山弥生町"
		Arr1(136) = "982-0834"	: Arr1(137) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "青山"
		Arr1(138) = "982-0835"	: Arr1(139) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "桜木町"
		Arr1(140) = "982-0836"	: Arr1(141) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "八木山松波町"
		Arr1(142) = "982-0837"	: Arr1(143) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "長町越路"
		Arr1(144) = "982-0841"	: Arr1(145) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "向山"
		Arr1(146) = "982-0842"	: Arr1(147) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "越路"
		Arr1(148) = "982-0843"	: Arr1(149) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "茂ケ崎"
		Arr1(150) = "982-0844"	: Arr1(151) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "根岸町"
		Arr1(152) = "982-0845"	: Arr1(153) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "門前町"
		Arr1(154) = "982-0846"	: Arr1(155) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "二ツ沢"
		Arr1(156) = "982-0847"	: Arr1(157) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "長嶺"
		' This last pair fills indices 158 and 159. That matches the ReDim bound exactly, so no
		' slot is left as Nothing.
		Arr1(158) = "982-0848"	: Arr1(159) = "宮城県" & fcChar & "仙台市太白区" & fcChar & "萩ケ丘"
		
		' The filled array and the caller's code go to yubinSub together. What comes back is
		' returned as is. The handling of a code that is missing from this table, or badly
		' formatted, is decided inside yubinSub.
		yubinListProc982 = yubinSub(iCode, Arr1)
		
	End Function
	''' <summary>
	''' Serves codes beginning with 983. It has the same layout and the same call pattern as the 982
	''' function, with 74 pairs, all under 仙台市宮城野区.
	''' </summary>
	Private Function yubinListProc983(iCode As String) As String
		
		' The array has no bounds until the ReDim below.
		Dim Arr1() As String
		
		' An upper bound of 147 gives 148 slots, which is 74 pairs. The last pair sits at 146 and
		' 147. The bound is again one less than twice the row count.
		ReDim Arr1(147)
		' As in the other tables, the -0000 row leaves the town empty, and the codes that follow
		' run in ascending order.
		Arr1(0) = "983-0000"	: Arr1(1) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & ""
		Arr1(2) = "983-0001"	: Arr1(3) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "港"
		Arr1(4) = "983-0002"	: Arr1(5) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "蒲生"
		Arr1(6) = "983-0003"	: Arr1(7) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "岡田"
		Arr1(8) = "983-0004"	: Arr1(9) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "岡田西町"
		Arr1(10) = "983-0005"	: Arr1(11) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "福室"
		Arr1(12) = "983-0006"	: Arr1(13) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "白鳥"
		Arr1(14) = "983-0011"	: Arr1(15) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "栄"
		Arr1(16) = "983-0012"	: Arr1(17) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "出花"
		Arr1(18) = "983-0013"	: Arr1(19) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "中野"
		Arr1(20) = "983-0014"	: Arr1(21) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "高砂"
		' 983-0022 is absent, so 0021 is followed directly by 0023. Index 24 holds 0023, not 0022.
		Arr1(22) = "983-0021"	: Arr1(23) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "田子"
		Arr1(24) = "983-0023"	: Arr1(25) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "福田町"
		Arr1(26) = "983-0024"	: Arr1(27) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "鶴巻"
		Arr1(28) = "983-0025"	: Arr1(29) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "福田町南"
		Arr1(30) = "983-0031"	: Arr1(31) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小鶴"
		Arr1(32) = "983-0032"	: Arr1(33) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "仙石"
		Arr1(34) = "983-0033"	: Arr1(35) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "福住町"
		Arr1(36) = "983-0034"	: Arr1(37) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "扇町"
		Arr1(38) = "983-0035"	: Arr1(39) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "日の出町"
		' This code is repeated on the next row with a different town. Index 40 and index 42 both
		' hold 983-0036.
		Arr1(40) = "983-0036"	: Arr1(41) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "苦竹"
		' Because of this second row, one code maps to two addresses. A search that stops at its
		' first match would give 苦竹, while one that gathers every match would give both. Which one
		' happens depends on yubinSub.
		Arr1(42) = "983-0036"	: Arr1(43) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "原町苦竹"
		Arr1(44) = "983-0037"	: Arr1(45) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "平成"
		Arr1(46) = "983-0038"	: Arr1(47) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "新田"
		Arr1(48) = "983-0039"	: Arr1(49) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "新田東"
		Arr1(50) = "983-0041"	: Arr1(51) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "南目館"
		Arr1(52) = "983-0042"	: Arr1(53) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "東宮城野"
		Arr1(54) = "983-0043"	: Arr1(55) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "萩野町"
		Arr1(56) = "983-0044"	: Arr1(57) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "宮千代"
		Arr1(58) = "983-0045"	: Arr1(59) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "宮城野"
		Arr1(60) = "983-0046"	: Arr1(61) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "西宮城野"
		Arr1(62) = "983-0047"	: Arr1(63) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "銀杏町"
		' After 0047 the codes jump to 0803. From here the 小田原 rows run 0811 to 0817.
		Arr1(64) = "983-0803"	: Arr1(65) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原"
		Arr1(66) = "983-0811"	: Arr1(67) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原清水沼通"
		Arr1(68) = "983-0812"	: Arr1(69) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原弓ノ町"
		Arr1(70) = "983-0813"	: Arr1(71) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原牛小屋丁"
		Arr1(72) = "983-0814"	: Arr1(73) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原大行院丁"
		Arr1(74) = "983-0815"	: Arr1(75) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原広丁"
		Arr1(76) = "983-0816"	: Arr1(77) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原金剛院丁"
		Arr1(78) = "983-0817"	: Arr1(79) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "小田原山本丁"
		Arr1(80) = "983-0821"	: Arr1(81) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "岩切"
		Arr1(82) = "983-0822"	: Arr1(83) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "燕沢東"
		Arr1(84) = "983-0823"	: Arr1(85) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "燕沢"
		Arr1(86) = "983-0824"	: Arr1(87) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "鶴ケ谷"
		Arr1(88) = "983-0825"	: Arr1(89) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "鶴ケ谷北"
		Arr1(90) = "983-0826"	: Arr1(91) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "鶴ケ谷東"
		' 0827 is absent, so 0826 is followed by 0828.
		Arr1(92) = "983-0828"	: Arr1(93) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "岩切分台"
		Arr1(94) = "983-0831"	: Arr1(95) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "自由ケ丘"
		Arr1(96) = "983-0832"	: Arr1(97) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "安養寺"
		Arr1(98) = "983-0833"	: Arr1(99) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "東仙台"
		Arr1(100) = "983-0834"	: Arr1(101) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "松岡町"
		Arr1(102) = "983-0835"	: Arr1(103) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "大梶"
		Arr1(104) = "983-0836"	: Arr1(105) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "幸町"
		Arr1(106) = "983-0837"	: Arr1(107) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "枡江"
		Arr1(108) = "983-0838"	: Arr1(109) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "二の森"
		Arr1(110) = "983-0839"	: Arr1(111) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "蟹沢"
		Arr1(112) = "983-0841"	: Arr1(113) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "原町"
		Arr1(114) = "983-0842"	: Arr1(115) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "五輪"
		Arr1(116) = "983-0843"	: Arr1(117) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "二十人町通"
		Arr1(118) = "983-0844"	: Arr1(119) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "原町南目"
		Arr1(120) = "983-0845"	: Arr1(121) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "清水沼"
		Arr1(122) = "983-0851"	: Arr1(123) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "榴ケ岡"
		' 榴岡 and 榴ケ岡 on the previous row differ by one character. They have separate codes, 0852
		' and 0851, so matching on town text must keep them apart.
		Arr1(124) = "983-0852"	: Arr1(125) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "榴岡"
		Arr1(126) = "983-0853"	: Arr1(127) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "東六番丁"
		Arr1(128) = "983-0854"	: Arr1(129) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "東七番丁"
		Arr1(130) = "983-0855"	: Arr1(131) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "東八番丁"
		' 東九番丁, 東八番丁 and 東七番丁 also appear in the 984 table under 仙台市若林区. The same town name can
		' therefore belong to two wards under different prefixes.
		Arr1(132) = "983-0856"	: Arr1(133) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "東九番丁"
		Arr1(134) = "983-0857"	: Arr1(135) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "東十番丁"
		Arr1(136) = "983-0861"	: Arr1(137) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "鉄砲町"
		Arr1(138) = "983-0862"	: Arr1(139) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "二十人町"
		Arr1(140) = "983-0863"	: Arr1(141) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "車町"
		Arr1(142) = "983-0864"	: Arr1(143) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "名掛丁"
		Arr1(144) = "983-0865"	: Arr1(145) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "元寺小路"
		' The last pair fills indices 146 and 147, which matches the bound of 147.
		Arr1(146) = "983-0866"	: Arr1(147) = "宮城県" & fcChar & "仙台市宮城野区" & fcChar & "花京院通"
		
		' The result is passed back from yubinSub unchanged, as in the other two functions.
		yubinListProc983 = yubinSub(iCode, Arr1)
		
	End Function
	''' <summary>
	''' Serves codes beginning with 984. Its table holds 80 pairs, all under 仙台市若林区, and it follows
	''' the same build-then-delegate pattern.
	''' </summary>
	Private Function yubinListProc984(iCode As String) As String
		
		' The bounds are set by the ReDim that follows.
		Dim Arr1() As String
		
		' An upper bound of 159 gives 160 slots, which is 80 pairs. This is the same count as the
		' 982 table.
		ReDim Arr1(159)
		' The -0000 row again has an empty town field, so its string ends in the separator.
		Arr1(0) = "984-0000"	: Arr1(1) = "宮城県" & fcChar & "仙台市若林区" & fcChar & ""
		Arr1(2) = "984-0001"	: Arr1(3) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "鶴代町"
		Arr1(4) = "984-0002"	: Arr1(5) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "卸町東"
		Arr1(6) = "984-0003"	: Arr1(7) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六丁の目北町"
		Arr1(8) = "984-0004"	: Arr1(9) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六丁の目東町"
		' The codes skip from 0004 to 0011. 984-0011 sits at index 10, as pair 5.
		Arr1(10) = "984-0011"	: Arr1(11) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六丁の目西町"
		Arr1(12) = "984-0012"	: Arr1(13) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六丁の目中町"
		Arr1(14) = "984-0013"	: Arr1(15) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六丁の目南町"
		Arr1(16) = "984-0014"	: Arr1(17) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六丁の目元町"
		Arr1(18) = "984-0015"	: Arr1(19) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "卸町"
		' 0016 to 0021 are absent, so 0015 is followed by 0022.
		Arr1(20) = "984-0022"	: Arr1(21) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "五橋"
		Arr1(22) = "984-0031"	: Arr1(23) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六丁目"
		Arr1(24) = "984-0032"	: Arr1(25) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "荒井"
		Arr1(26) = "984-0033"	: Arr1(27) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "荒浜"
		Arr1(28) = "984-0034"	: Arr1(29) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "荒浜新"
		Arr1(30) = "984-0035"	: Arr1(31) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "霞目"
		Arr1(32) = "984-0036"	: Arr1(33) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "長喜城"
		Arr1(34) = "984-0037"	: Arr1(35) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "蒲町"
		Arr1(36) = "984-0038"	: Arr1(37) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "伊在"
		Arr1(38) = "984-0041"	: Arr1(39) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "志波町"
		Arr1(40) = "984-0042"	: Arr1(41) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "大和町"
		Arr1(42) = "984-0043"	: Arr1(43) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "東新丁"
		Arr1(44) = "984-0044"	: Arr1(45) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "椌木通"
		Arr1(46) = "984-0045"	: Arr1(47) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "西新丁"
		Arr1(48) = "984-0046"	: Arr1(49) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "二軒茶屋"
		Arr1(50) = "984-0047"	: Arr1(51) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "木ノ下"
		Arr1(52) = "984-0048"	: Arr1(53) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "白萩町"
		Arr1(54) = "984-0051"	: Arr1(55) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "新寺"
		Arr1(56) = "984-0052"	: Arr1(57) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "連坊"
		Arr1(58) = "984-0053"	: Arr1(59) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "連坊小路"
		Arr1(60) = "984-0054"	: Arr1(61) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "裏柴田町"
		Arr1(62) = "984-0055"	: Arr1(63) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "表柴田町"
		Arr1(64) = "984-0056"	: Arr1(65) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "成田町"
		Arr1(66) = "984-0057"	: Arr1(67) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "三百人町"
		Arr1(68) = "984-0058"	: Arr1(69) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "元茶畑"
		Arr1(70) = "984-0061"	: Arr1(71) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "南鍛冶町"
		Arr1(72) = "984-0062"	: Arr1(73) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "弓ノ町"
		Arr1(74) = "984-0063"	: Arr1(75) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "石名坂"
		Arr1(76) = "984-0064"	: Arr1(77) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "石垣町"
		Arr1(78) = "984-0065"	: Arr1(79) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "土樋"
		' 東九番丁 here is under 若林区 with code 984-0071. The 983 table lists the same name under 宮城野区
		' with 983-0856.
		Arr1(80) = "984-0071"	: Arr1(81) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "東九番丁"
		Arr1(82) = "984-0072"	: Arr1(83) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "東八番丁"
		Arr1(84) = "984-0073"	: Arr1(85) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "荒町"
		Arr1(86) = "984-0074"	: Arr1(87) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "東七番丁"
		Arr1(88) = "984-0075"	: Arr1(89) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "清水小路"
		' The codes jump from 0075 to the 0800 block, keeping their ascending order.
		Arr1(90) = "984-0801"	: Arr1(91) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "畳屋丁"
		Arr1(92) = "984-0802"	: Arr1(93) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "八軒小路"
		Arr1(94) = "984-0803"	: Arr1(95) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "新弓ノ町"
		Arr1(96) = "984-0804"	: Arr1(97) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "南石切町"
		Arr1(98) = "984-0805"	: Arr1(99) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "南材木町"
		Arr1(100) = "984-0806"	: Arr1(101) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "舟丁"
		Arr1(102) = "984-0807"	: Arr1(103) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "穀町"
		Arr1(104) = "984-0811"	: Arr1(105) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "保春院前丁"
		Arr1(106) = "984-0812"	: Arr1(107) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "五十人町"
		Arr1(108) = "984-0813"	: Arr1(109) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六十人町"
		Arr1(110) = "984-0814"	: Arr1(111) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "南染師町"
		Arr1(112) = "984-0815"	: Arr1(113) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "文化町"
		Arr1(114) = "984-0816"	: Arr1(115) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "河原町"
		Arr1(116) = "984-0817"	: Arr1(117) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "堰場"
		Arr1(118) = "984-0821"	: Arr1(119) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "中倉"
		Arr1(120) = "984-0822"	: Arr1(121) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "かすみ町"
		Arr1(122) = "984-0823"	: Arr1(123) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "遠見塚"
		Arr1(124) = "984-0824"	: Arr1(125) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "遠見塚東"
		Arr1(126) = "984-0825"	: Arr1(127) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "古城"
		Arr1(128) = "984-0826"	: Arr1(129) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "若林"
		Arr1(130) = "984-0827"	: Arr1(131) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "南小泉"
		Arr1(132) = "984-0828"	: Arr1(133) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "一本杉町"
		Arr1(134) = "984-0831"	: Arr1(135) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "沖野"
		Arr1(136) = "984-0832"	: Arr1(137) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "下飯田"
		' 飯田 also appears in the 982 table, under 太白区 with code 982-0002. A name-only search
		' across tables would return both.
		Arr1(138) = "984-0833"	: Arr1(139) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "飯田"
		Arr1(140) = "984-0834"	: Arr1(141) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "六郷"
		Arr1(142) = "984-0835"	: Arr1(143) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "今泉"
		Arr1(144) = "984-0836"	: Arr1(145) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "四郎丸"
		Arr1(146) = "984-0837"	: Arr1(147) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "日辺"
		Arr1(148) = "984-0838"	: Arr1(149) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "上飯田"
		Arr1(150) = "984-0841"	: Arr1(151) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "三本塚"
		Arr1(152) = "984-0842"	: Arr1(153) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "井土"
		Arr1(154) = "984-0843"	: Arr1(155) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "藤塚"
		Arr1(156) = "984-0844"	: Arr1(157) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "種次"
		' This last pair fills indices 158 and 159, which matches the bound set above.
		Arr1(158) = "984-0845"	: Arr1(159) = "宮城県" & fcChar & "仙台市若林区" & fcChar & "二木"
		
		' yubinSub's result is returned unchanged. None of the three functions inspects iCode
		' itself.
		yubinListProc984 = yubinSub(iCode, Arr1)
		
	End Function
End Class
