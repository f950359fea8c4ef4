' Maps a postal code beginning 330 through 335 to an address string by giving each prefix its own
' method, which builds a local array of code and address pairs and passes it, together with the
' caller's iCode, to yubinSub. Each method returns whatever yubinSub returns, unchanged. None of
' them checks or changes iCode, and none keeps state between calls. Each address has three
' tab-separated fields: prefecture, then city or ward, then town. Rows without a town end in a
' tab, so their third field is empty rather than missing. Each list is typed in ascending code
' order, and nothing here sorts it.
Partial Public Class fc郵便番号辞書
	''' <summary>
	''' Lookup for codes starting with 330. The list covers three wards of Saitama City: 中央区, 浦和区
	''' and 大宮区. The ward cannot be told from the prefix alone, only from the full code.
	''' </summary>
	Private Function yubinListProc330(iCode As String) As String
		' The array is a flat run of pairs. Pair k keeps its code at index 2k and its address at
		' index 2k+1. Entries must always be added two elements at a time, because one missing
		' element shifts every later code into an address slot. This list holds 82 pairs, which is
		' 164 elements.
		Dim sList As String() = {
		"330-0000", "埼玉県" & vbTab & "さいたま市中央区" & vbTab,
		"330-0000", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab,
		"330-0041", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "三崎",
		"330-0042", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "木崎",
		"330-0043", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "大東",
		"330-0044", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "瀬ケ崎",
		"330-0045", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "皇山町",
		"330-0046", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "大原",
		"330-0051", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "駒場",
		"330-0052", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "本太",
		"330-0053", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "前地",
		"330-0054", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "東岸町",
		"330-0055", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "東高砂町",
		"330-0056", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "東仲町",
		"330-0061", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "常盤",
		"330-0062", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "仲町",
		"330-0063", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "高砂",
		"330-0064", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "岸町",
		"330-0065", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "神明",
		"330-0071", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "上木崎",
		"330-0072", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "領家",
		"330-0073", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "元町",
		"330-0074", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "北浦和",
		"330-0075", "埼玉県" & vbTab & "さいたま市浦和区" & vbTab & "針ヶ谷",
		"330-0081", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心",
		"330-0800", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab,
		"330-0801", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "土手町",
		"330-0802", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "宮町",
		"330-0803", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "高鼻町",
		"330-0804", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "堀の内町",
		"330-0805", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "寿能町",
		"330-0834", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "天沼町",
		"330-0835", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "北袋町",
		"330-0836", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "大原",
		"330-0841", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "東町",
		"330-0842", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "浅間町",
		"330-0843", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "吉敷町",
		"330-0844", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "下町",
		"330-0845", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "仲町",
		"330-0846", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "大門町",
		"330-0851", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "櫛引町",
		"330-0852", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "大成町",
		"330-0853", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "錦町",
		"330-0854", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "桜木町",
		"330-0855", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "上小町",
		"330-0856", "埼玉県" & vbTab & "さいたま市大宮区" & vbTab & "三橋",
		"330-6001", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１階",
		"330-6002", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２階",
		"330-6003", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　３階",
		"330-6004", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　４階",
		"330-6005", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　５階",
		"330-6006", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　６階",
		"330-6007", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　７階",
		"330-6008", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　８階",
		"330-6009", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　９階",
		"330-6010", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１０階",
		"330-6011", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１１階",
		"330-6012", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１２階",
		"330-6013", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１３階",
		"330-6014", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１４階",
		"330-6015", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１５階",
		"330-6016", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１６階",
		"330-6017", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１７階",
		"330-6018", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１８階",
		"330-6019", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　１９階",
		"330-6020", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２０階",
		"330-6021", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２１階",
		"330-6022", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２２階",
		"330-6023", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２３階",
		"330-6024", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２４階",
		"330-6025", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２５階",
		"330-6026", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２６階",
		"330-6027", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２７階",
		"330-6028", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２８階",
		"330-6029", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　２９階",
		"330-6030", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　３０階",
		"330-6031", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　３１階",
		"330-6032", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　３２階",
		"330-6033", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　３３階",
		"330-6034", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　３４階",
		"330-6035", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル　３５階",
		"330-6090", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新都心明治安田生命さいたま新都心ビル"}

		' Ward changes with the code block, not by a single cut-off. 浦和区 holds 0041 to 0075, 中央区
		' returns at 0081 and again at 6001 to 6090, and 大宮区 holds 0800 to 0856. For example,
		' 330-0075 gives 浦和区 針ヶ谷, but 330-0081 gives 中央区 新都心. Codes 6001 to 6035 each name one
		' floor of one building, and 6090 names the building as a whole. The building and floor
		' text sits in the town field, so splitting on tabs still gives three fields. Town names
		' repeat across wards in this list: 大原 is 0046 and 0836, and 仲町 is 0062 and 0845.
		Return yubinSub(iCode, sList)
	End Function
	''' <summary>
	''' Lookup for codes starting with 331. 西区 runs from 0000 to 0077 and 北区 from 0800 to 0825, and
	''' each ward has its own row with no town.
	''' </summary>
	Private Function yubinListProc331(iCode As String) As String
		' This is a local array initializer, so a new array is built on every call.
		Dim sList As String() = {
		"331-0000", "埼玉県" & vbTab & "さいたま市西区" & vbTab,
		"331-0045", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "内野本郷",
		"331-0046", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "宮前町",
		"331-0047", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "指扇",
		"331-0048", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "清河寺",
		"331-0049", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "西新井",
		"331-0052", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "三橋",
		"331-0053", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "植田谷本",
		"331-0054", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "島根",
		"331-0055", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "昭和",
		"331-0056", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "三条町",
		"331-0057", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "中野林",
		"331-0058", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "飯田",
		"331-0059", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "水判土",
		"331-0060", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "塚本町",
		"331-0061", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "西遊馬",
		"331-0062", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "土屋",
		"331-0063", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "プラザ",
		"331-0064", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "佐知川",
		"331-0065", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "二ツ宮",
		"331-0066", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "塚本",
		"331-0067", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "植田谷本村新田",
		"331-0068", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "飯田新田",
		"331-0069", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "湯木町",
		"331-0071", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "高木",
		"331-0072", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "平方領々家",
		"331-0073", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "指扇領別所",
		"331-0074", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "宝来",
		"331-0075", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "峰岸",
		"331-0076", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "指扇領辻",
		"331-0077", "埼玉県" & vbTab & "さいたま市西区" & vbTab & "中釘",
		"331-0800", "埼玉県" & vbTab & "さいたま市北区" & vbTab,
		"331-0801", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "今羽町",
		"331-0802", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "本郷町",
		"331-0803", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "見沼",
		"331-0804", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "土呂町",
		"331-0805", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "盆栽町",
		"331-0811", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "吉野町",
		"331-0812", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "宮原町",
		"331-0813", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "植竹町",
		"331-0814", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "東大成町",
		"331-0815", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "大成町",
		"331-0821", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "別所町",
		"331-0822", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "奈良町",
		"331-0823", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "日進町",
		"331-0824", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "上加",
		"331-0825", "埼玉県" & vbTab & "さいたま市北区" & vbTab & "櫛引町"}

		' 331-0052 三橋 here and 330-0856 三橋 in the 330 list share a town name under different
		' wards. Only the code tells them apart.
		Return yubinSub(iCode, sList)
	End Function
	''' <summary>
	''' Lookup for codes starting with 332. Every row here is 川口市.
	''' </summary>
	Private Function yubinListProc332(iCode As String) As String
		' The 332-0000 row gives the city with an empty town field.
		Dim sList As String() = {
		"332-0000", "埼玉県" & vbTab & "川口市" & vbTab,
		"332-0001", "埼玉県" & vbTab & "川口市" & vbTab & "朝日",
		"332-0002", "埼玉県" & vbTab & "川口市" & vbTab & "弥平",
		"332-0003", "埼玉県" & vbTab & "川口市" & vbTab & "東領家",
		"332-0004", "埼玉県" & vbTab & "川口市" & vbTab & "領家",
		"332-0005", "埼玉県" & vbTab & "川口市" & vbTab & "新井町",
		"332-0006", "埼玉県" & vbTab & "川口市" & vbTab & "末広",
		"332-0007", "埼玉県" & vbTab & "川口市" & vbTab & "河原町",
		"332-0011", "埼玉県" & vbTab & "川口市" & vbTab & "元郷",
		"332-0012", "埼玉県" & vbTab & "川口市" & vbTab & "本町",
		"332-0013", "埼玉県" & vbTab & "川口市" & vbTab & "舟戸町",
		"332-0014", "埼玉県" & vbTab & "川口市" & vbTab & "金山町",
		"332-0015", "埼玉県" & vbTab & "川口市" & vbTab & "川口",
		"332-0016", "埼玉県" & vbTab & "川口市" & vbTab & "幸町",
		"332-0017", "埼玉県" & vbTab & "川口市" & vbTab & "栄町",
		"332-0021", "埼玉県" & vbTab & "川口市" & vbTab & "西川口",
		"332-0022", "埼玉県" & vbTab & "川口市" & vbTab & "仲町",
		"332-0023", "埼玉県" & vbTab & "川口市" & vbTab & "飯塚",
		"332-0024", "埼玉県" & vbTab & "川口市" & vbTab & "飯原町",
		"332-0025", "埼玉県" & vbTab & "川口市" & vbTab & "原町",
		"332-0026", "埼玉県" & vbTab & "川口市" & vbTab & "南町",
		"332-0027", "埼玉県" & vbTab & "川口市" & vbTab & "緑町",
		"332-0028", "埼玉県" & vbTab & "川口市" & vbTab & "宮町",
		"332-0029", "埼玉県" & vbTab & "川口市" & vbTab & "荒川町",
		"332-0031", "埼玉県" & vbTab & "川口市" & vbTab & "青木",
		"332-0032", "埼玉県" & vbTab & "川口市" & vbTab & "中青木",
		"332-0033", "埼玉県" & vbTab & "川口市" & vbTab & "並木元町",
		"332-0034", "埼玉県" & vbTab & "川口市" & vbTab & "並木",
		"332-0035", "埼玉県" & vbTab & "川口市" & vbTab & "西青木"}

		' This list holds 29 pairs, which is 58 elements. Codes climb in blocks that skip to the
		' next ten. After 0007 the next code is 0011, after 0017 it is 0021, and after 0029 it is
		' 0031, so a code such as 332-0009 has no exact key here. Every key uses the three-digit,
		' hyphen, four-digit form. This method does not reshape iCode, so any match against
		' another written form is up to yubinSub. Town names are not unique across lists: 仲町 is
		' 332-0022 here and also two rows in the 330 list, and 領家 is 332-0004 here and 330-0072
		' there.
		Return yubinSub(iCode, sList)
	End Function
	''' <summary>
	''' Lookup for codes starting with 333. Every row is 川口市, and the codes run from 0801 to 0869.
	''' </summary>
	Private Function yubinListProc333(iCode As String) As String
		' There is no 333-0000 row, so a city-level code for this prefix has no match in this
		' table.
		Dim sList As String() = {
		"333-0801", "埼玉県" & vbTab & "川口市" & vbTab & "東川口",
		"333-0802", "埼玉県" & vbTab & "川口市" & vbTab & "戸塚東",
		"333-0803", "埼玉県" & vbTab & "川口市" & vbTab & "藤兵衛新田",
		"333-0804", "埼玉県" & vbTab & "川口市" & vbTab & "久左衛門新田",
		"333-0805", "埼玉県" & vbTab & "川口市" & vbTab & "戸塚鋏町",
		"333-0806", "埼玉県" & vbTab & "川口市" & vbTab & "戸塚境町",
		"333-0807", "埼玉県" & vbTab & "川口市" & vbTab & "長蔵",
		"333-0808", "埼玉県" & vbTab & "川口市" & vbTab & "長蔵新田",
		"333-0811", "埼玉県" & vbTab & "川口市" & vbTab & "戸塚",
		"333-0812", "埼玉県" & vbTab & "川口市" & vbTab & "安行西立野",
		"333-0813", "埼玉県" & vbTab & "川口市" & vbTab & "西立野",
		"333-0814", "埼玉県" & vbTab & "川口市" & vbTab & "行衛",
		"333-0815", "埼玉県" & vbTab & "川口市" & vbTab & "北原台",
		"333-0816", "埼玉県" & vbTab & "川口市" & vbTab & "差間",
		"333-0817", "埼玉県" & vbTab & "川口市" & vbTab & "戸塚南",
		"333-0821", "埼玉県" & vbTab & "川口市" & vbTab & "東内野",
		"333-0822", "埼玉県" & vbTab & "川口市" & vbTab & "源左衛門新田",
		"333-0823", "埼玉県" & vbTab & "川口市" & vbTab & "石神",
		"333-0824", "埼玉県" & vbTab & "川口市" & vbTab & "赤芝新田",
		"333-0825", "埼玉県" & vbTab & "川口市" & vbTab & "赤山",
		"333-0826", "埼玉県" & vbTab & "川口市" & vbTab & "新井宿",
		"333-0831", "埼玉県" & vbTab & "川口市" & vbTab & "木曽呂",
		"333-0832", "埼玉県" & vbTab & "川口市" & vbTab & "神戸",
		"333-0833", "埼玉県" & vbTab & "川口市" & vbTab & "西新井宿",
		"333-0834", "埼玉県" & vbTab & "川口市" & vbTab & "安行領根岸",
		"333-0835", "埼玉県" & vbTab & "川口市" & vbTab & "道合",
		"333-0836", "埼玉県" & vbTab & "川口市" & vbTab & "安行領在家",
		"333-0841", "埼玉県" & vbTab & "川口市" & vbTab & "前川町",
		"333-0842", "埼玉県" & vbTab & "川口市" & vbTab & "前川",
		"333-0843", "埼玉県" & vbTab & "川口市" & vbTab & "前上町",
		"333-0844", "埼玉県" & vbTab & "川口市" & vbTab & "上青木",
		"333-0845", "埼玉県" & vbTab & "川口市" & vbTab & "上青木西",
		"333-0846", "埼玉県" & vbTab & "川口市" & vbTab & "南前川",
		"333-0847", "埼玉県" & vbTab & "川口市" & vbTab & "芝中田",
		"333-0848", "埼玉県" & vbTab & "川口市" & vbTab & "芝下",
		"333-0851", "埼玉県" & vbTab & "川口市" & vbTab & "芝新町",
		"333-0852", "埼玉県" & vbTab & "川口市" & vbTab & "芝樋ノ爪",
		"333-0853", "埼玉県" & vbTab & "川口市" & vbTab & "芝園町",
		"333-0854", "埼玉県" & vbTab & "川口市" & vbTab & "芝富士",
		"333-0855", "埼玉県" & vbTab & "川口市" & vbTab & "芝西",
		"333-0856", "埼玉県" & vbTab & "川口市" & vbTab & "芝塚原",
		"333-0857", "埼玉県" & vbTab & "川口市" & vbTab & "小谷場",
		"333-0861", "埼玉県" & vbTab & "川口市" & vbTab & "柳崎",
		"333-0862", "埼玉県" & vbTab & "川口市" & vbTab & "北園町",
		"333-0863", "埼玉県" & vbTab & "川口市" & vbTab & "在家町",
		"333-0864", "埼玉県" & vbTab & "川口市" & vbTab & "柳根町",
		"333-0865", "埼玉県" & vbTab & "川口市" & vbTab & "伊刈",
		"333-0866", "埼玉県" & vbTab & "川口市" & vbTab & "芝",
		"333-0867", "埼玉県" & vbTab & "川口市" & vbTab & "芝東町",
		"333-0868", "埼玉県" & vbTab & "川口市" & vbTab & "芝高木",
		"333-0869", "埼玉県" & vbTab & "川口市" & vbTab & "芝宮根町"}

		' This list holds 51 pairs, which is 102 elements. Every code lies between 0801 and 0869,
		' with gaps at each ninth and tenth digit, so 333-0809 and 333-0810 have no key. Many town
		' names contain another one: 新井宿 at 0826 and 西新井宿 at 0833, 前川 at 0842 with 前川町 and 南前川,
		' 上青木 with 上青木西, and 芝 at 0866 inside every other 芝 name. Because of this, only the code,
		' not a partial match on town text, tells these rows apart.
		Return yubinSub(iCode, sList)
	End Function
	''' <summary>
	''' Lookup for codes starting with 334. Every row is 川口市, including the 鳩ヶ谷 town names.
	''' </summary>
	Private Function yubinListProc334(iCode As String) As String
		' There is no 334-0000 row here either, unlike the 330, 331, 332 and 335 lists.
		Dim sList As String() = {
		"334-0001", "埼玉県" & vbTab & "川口市" & vbTab & "桜町",
		"334-0002", "埼玉県" & vbTab & "川口市" & vbTab & "鳩ヶ谷本町",
		"334-0003", "埼玉県" & vbTab & "川口市" & vbTab & "坂下町",
		"334-0004", "埼玉県" & vbTab & "川口市" & vbTab & "辻",
		"334-0005", "埼玉県" & vbTab & "川口市" & vbTab & "里",
		"334-0011", "埼玉県" & vbTab & "川口市" & vbTab & "三ツ和",
		"334-0012", "埼玉県" & vbTab & "川口市" & vbTab & "八幡木",
		"334-0013", "埼玉県" & vbTab & "川口市" & vbTab & "南鳩ヶ谷",
		"334-0014", "埼玉県" & vbTab & "川口市" & vbTab & "前田",
		"334-0015", "埼玉県" & vbTab & "川口市" & vbTab & "鳩ヶ谷緑町",
		"334-0051", "埼玉県" & vbTab & "川口市" & vbTab & "安行藤八",
		"334-0052", "埼玉県" & vbTab & "川口市" & vbTab & "安行出羽",
		"334-0053", "埼玉県" & vbTab & "川口市" & vbTab & "安行吉蔵",
		"334-0054", "埼玉県" & vbTab & "川口市" & vbTab & "安行北谷",
		"334-0055", "埼玉県" & vbTab & "川口市" & vbTab & "安行小山",
		"334-0056", "埼玉県" & vbTab & "川口市" & vbTab & "峯",
		"334-0057", "埼玉県" & vbTab & "川口市" & vbTab & "安行原",
		"334-0058", "埼玉県" & vbTab & "川口市" & vbTab & "安行領家",
		"334-0059", "埼玉県" & vbTab & "川口市" & vbTab & "安行",
		"334-0061", "埼玉県" & vbTab & "川口市" & vbTab & "新堀",
		"334-0062", "埼玉県" & vbTab & "川口市" & vbTab & "榛松",
		"334-0063", "埼玉県" & vbTab & "川口市" & vbTab & "東本郷",
		"334-0064", "埼玉県" & vbTab & "川口市" & vbTab & "蓮沼",
		"334-0065", "埼玉県" & vbTab & "川口市" & vbTab & "前野宿",
		"334-0066", "埼玉県" & vbTab & "川口市" & vbTab & "東貝塚",
		"334-0067", "埼玉県" & vbTab & "川口市" & vbTab & "大竹",
		"334-0068", "埼玉県" & vbTab & "川口市" & vbTab & "新堀町",
		"334-0071", "埼玉県" & vbTab & "川口市" & vbTab & "安行慈林",
		"334-0072", "埼玉県" & vbTab & "川口市" & vbTab & "安行吉岡",
		"334-0073", "埼玉県" & vbTab & "川口市" & vbTab & "赤井",
		"334-0074", "埼玉県" & vbTab & "川口市" & vbTab & "江戸",
		"334-0075", "埼玉県" & vbTab & "川口市" & vbTab & "江戸袋",
		"334-0076", "埼玉県" & vbTab & "川口市" & vbTab & "本蓮"}

		' This list holds 33 pairs, which is 66 elements. The codes jump from 0015 straight to
		' 0051, so 334-0016 through 334-0050 have no key. Near-identical names sit under different
		' codes: 新堀 is 0061 and 新堀町 is 0068, and 安行 at 0059 is the start of eight other town names
		' here. The 333 list also uses the same 安行 start, for example 安行領在家 at 333-0836, which
		' differs by one character from 安行領家 at 334-0058 in this list.
		Return yubinSub(iCode, sList)
	End Function
	''' <summary>
	''' Lookup for codes starting with 335. The prefix spans two cities: 蕨市 from 0001 to 0005 and
	''' 戸田市 from 0011 to 0037.
	''' </summary>
	Private Function yubinListProc335(iCode As String) As String
		' 335-0000 appears twice, once for 蕨市 and once for 戸田市, the same pattern as 330-0000. The
		' table alone cannot say which city a bare 335-0000 means. Which row is returned rests
		' with yubinSub.
		Dim sList As String() = {
		"335-0000", "埼玉県" & vbTab & "蕨市" & vbTab,
		"335-0000", "埼玉県" & vbTab & "戸田市" & vbTab,
		"335-0001", "埼玉県" & vbTab & "蕨市" & vbTab & "北町",
		"335-0002", "埼玉県" & vbTab & "蕨市" & vbTab & "塚越",
		"335-0003", "埼玉県" & vbTab & "蕨市" & vbTab & "南町",
		"335-0004", "埼玉県" & vbTab & "蕨市" & vbTab & "中央",
		"335-0005", "埼玉県" & vbTab & "蕨市" & vbTab & "錦町",
		"335-0011", "埼玉県" & vbTab & "戸田市" & vbTab & "下戸田",
		"335-0012", "埼玉県" & vbTab & "戸田市" & vbTab & "中町",
		"335-0013", "埼玉県" & vbTab & "戸田市" & vbTab & "喜沢",
		"335-0014", "埼玉県" & vbTab & "戸田市" & vbTab & "喜沢南",
		"335-0015", "埼玉県" & vbTab & "戸田市" & vbTab & "川岸",
		"335-0016", "埼玉県" & vbTab & "戸田市" & vbTab & "下前",
		"335-0021", "埼玉県" & vbTab & "戸田市" & vbTab & "新曽",
		"335-0022", "埼玉県" & vbTab & "戸田市" & vbTab & "上戸田",
		"335-0023", "埼玉県" & vbTab & "戸田市" & vbTab & "本町",
		"335-0024", "埼玉県" & vbTab & "戸田市" & vbTab & "戸田公園",
		"335-0025", "埼玉県" & vbTab & "戸田市" & vbTab & "南町",
		"335-0026", "埼玉県" & vbTab & "戸田市" & vbTab & "新曽南",
		"335-0027", "埼玉県" & vbTab & "戸田市" & vbTab & "氷川町",
		"335-0031", "埼玉県" & vbTab & "戸田市" & vbTab & "美女木",
		"335-0032", "埼玉県" & vbTab & "戸田市" & vbTab & "美女木東",
		"335-0033", "埼玉県" & vbTab & "戸田市" & vbTab & "笹目北町",
		"335-0034", "埼玉県" & vbTab & "戸田市" & vbTab & "笹目",
		"335-0035", "埼玉県" & vbTab & "戸田市" & vbTab & "笹目南町",
		"335-0036", "埼玉県" & vbTab & "戸田市" & vbTab & "早瀬",
		"335-0037", "埼玉県" & vbTab & "戸田市" & vbTab & "下笹目"}

		' This list holds 27 pairs, which is 54 elements. The city follows the code block: 0001 to
		' 0005 is 蕨市 and 0011 to 0037 is 戸田市. For example, 335-0003 gives 蕨市 南町 and 335-0025 gives
		' 戸田市 南町, so the same town name appears in both cities. In the two 335-0000 rows, the 蕨市
		' row comes before the 戸田市 row in the array. Reordering them changes which one yubinSub
		' meets first. 本町 here at 335-0023 also appears at 332-0012 under 川口市.
		Return yubinSub(iCode, sList)
	End Function
End Class
