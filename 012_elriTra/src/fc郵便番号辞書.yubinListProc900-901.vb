' Maps postal codes beginning with 900 or 901 to addresses in 沖縄県, with one hard-coded table for
' each three-digit prefix. Each method builds a flat string array of alternating code and address
' entries and passes it, with the caller's code, to yubinSub, returning whatever that call
' returns. Each address value holds three tab-separated fields: prefecture, municipality, and town
' area, and the town field may be empty. The two methods share no state and build their own arrays
' on every call, so they can be called in any order.
Partial Public Class fc郵便番号辞書
	''' <summary>
	''' Covers only codes beginning with 900-, and every entry here is in 那覇市. iCode is neither
	''' checked nor reshaped in this method; it reaches yubinSub exactly as received.
	''' </summary>
	Private Function yubinListProc900(ByVal iCode As String) As String
		' Even indexes hold a code written as three digits, a hyphen and four digits, and the next
		' odd index holds its address. For example, element 0 is 900-0000 and element 1 is 沖縄県,
		' tab, 那覇市, tab, empty string; that is the only entry here with an empty town field. The
		' table has 29 pairs, or 58 elements. Codes run in ascending order with unused gaps, such
		' as 0007 to 0010. Pairing depends only on position, so a code and its address must be
		' added or removed together, or every later code would sit beside the wrong address.
		Dim ZC() As String = { _
			 "900-0000", "沖縄県" & vbTab & "那覇市" & vbTab & "" _
			,"900-0001", "沖縄県" & vbTab & "那覇市" & vbTab & "港町" _
			,"900-0002", "沖縄県" & vbTab & "那覇市" & vbTab & "曙" _
			,"900-0003", "沖縄県" & vbTab & "那覇市" & vbTab & "安謝" _
			,"900-0004", "沖縄県" & vbTab & "那覇市" & vbTab & "銘苅" _
			,"900-0005", "沖縄県" & vbTab & "那覇市" & vbTab & "天久" _
			,"900-0006", "沖縄県" & vbTab & "那覇市" & vbTab & "おもろまち" _
			,"900-0011", "沖縄県" & vbTab & "那覇市" & vbTab & "上之屋" _
			,"900-0012", "沖縄県" & vbTab & "那覇市" & vbTab & "泊" _
			,"900-0013", "沖縄県" & vbTab & "那覇市" & vbTab & "牧志" _
			,"900-0014", "沖縄県" & vbTab & "那覇市" & vbTab & "松尾" _
			,"900-0015", "沖縄県" & vbTab & "那覇市" & vbTab & "久茂地" _
			,"900-0016", "沖縄県" & vbTab & "那覇市" & vbTab & "前島" _
			,"900-0021", "沖縄県" & vbTab & "那覇市" & vbTab & "泉崎" _
			,"900-0022", "沖縄県" & vbTab & "那覇市" & vbTab & "樋川" _
			,"900-0023", "沖縄県" & vbTab & "那覇市" & vbTab & "楚辺" _
			,"900-0024", "沖縄県" & vbTab & "那覇市" & vbTab & "古波蔵" _
			,"900-0025", "沖縄県" & vbTab & "那覇市" & vbTab & "壺川" _
			,"900-0026", "沖縄県" & vbTab & "那覇市" & vbTab & "奥武山町" _
			,"900-0027", "沖縄県" & vbTab & "那覇市" & vbTab & "山下町" _
			,"900-0028", "沖縄県" & vbTab & "那覇市" & vbTab & "垣花町" _
			,"900-0029", "沖縄県" & vbTab & "那覇市" & vbTab & "旭町" _
			,"900-0031", "沖縄県" & vbTab & "那覇市" & vbTab & "若狭" _
			,"900-0032", "沖縄県" & vbTab & "那覇市" & vbTab & "松山" _
			,"900-0033", "沖縄県" & vbTab & "那覇市" & vbTab & "久米" _
			,"900-0034", "沖縄県" & vbTab & "那覇市" & vbTab & "東町" _
			,"900-0035", "沖縄県" & vbTab & "那覇市" & vbTab & "通堂町" _
			,"900-0036", "沖縄県" & vbTab & "那覇市" & vbTab & "西" _
			,"900-0037", "沖縄県" & vbTab & "那覇市" & vbTab & "辻" _
		}
		' The array is a local built by the initializer each time the method runs, so nothing is
		' cached and no change to it outlasts the call. The result is yubinSub's return value,
		' passed back unchanged; this method adds no fallback of its own when the code is absent
		' from the table.
		Return yubinSub(iCode, ZC)
	End Function
	''' <summary>
	''' Covers codes beginning with 901-. Unlike the 900 table, these codes span many
	''' municipalities: 那覇市, 豊見城市, 糸満市, 南城市, 浦添市, 宜野湾市, and the towns and villages of 島尻郡 and 中頭郡.
	''' Like yubinListProc900, it does nothing beyond building its table and delegating.
	''' </summary>
	Private Function yubinListProc901(ByVal iCode As String) As String
		' Uses the same positional code and address pair layout as the 900 table. The municipality
		' field joins the district name to the town or village name, as in 島尻郡八重瀬町. One
		' municipality's codes are not always contiguous: 南城市 appears at 0601 to 0619, 1201 to
		' 1207 and 1400 to 1516, and its empty-town entry is 901-1400. An empty town field does
		' not always fall on a code ending in 00; 901-3601 for 島尻郡渡名喜村 is one example. Town names
		' repeat across municipalities, so only the code tells entries apart. 宮城 appears at
		' 901-0147, 901-1102 and 901-2126.
		Dim ZC() As String = { _
			 "901-0141", "沖縄県" & vbTab & "那覇市" & vbTab & "住吉町" _
			,"901-0142", "沖縄県" & vbTab & "那覇市" & vbTab & "鏡水" _
			,"901-0143", "沖縄県" & vbTab & "那覇市" & vbTab & "安次嶺" _
			,"901-0144", "沖縄県" & vbTab & "那覇市" & vbTab & "当間" _
			,"901-0145", "沖縄県" & vbTab & "那覇市" & vbTab & "高良" _
			,"901-0146", "沖縄県" & vbTab & "那覇市" & vbTab & "具志" _
			,"901-0147", "沖縄県" & vbTab & "那覇市" & vbTab & "宮城" _
			,"901-0148", "沖縄県" & vbTab & "那覇市" & vbTab & "大嶺" _
			,"901-0151", "沖縄県" & vbTab & "那覇市" & vbTab & "鏡原町" _
			,"901-0152", "沖縄県" & vbTab & "那覇市" & vbTab & "小禄" _
			,"901-0153", "沖縄県" & vbTab & "那覇市" & vbTab & "宇栄原" _
			,"901-0154", "沖縄県" & vbTab & "那覇市" & vbTab & "赤嶺" _
			,"901-0155", "沖縄県" & vbTab & "那覇市" & vbTab & "金城" _
			,"901-0156", "沖縄県" & vbTab & "那覇市" & vbTab & "田原" _
			,"901-0200", "沖縄県" & vbTab & "豊見城市" & vbTab & "" _
			,"901-0201", "沖縄県" & vbTab & "豊見城市" & vbTab & "真玉橋" _
			,"901-0202", "沖縄県" & vbTab & "豊見城市" & vbTab & "嘉数" _
			,"901-0203", "沖縄県" & vbTab & "豊見城市" & vbTab & "長堂" _
			,"901-0204", "沖縄県" & vbTab & "豊見城市" & vbTab & "金良" _
			,"901-0205", "沖縄県" & vbTab & "豊見城市" & vbTab & "根差部" _
			,"901-0211", "沖縄県" & vbTab & "豊見城市" & vbTab & "饒波" _
			,"901-0212", "沖縄県" & vbTab & "豊見城市" & vbTab & "平良" _
			,"901-0213", "沖縄県" & vbTab & "豊見城市" & vbTab & "高嶺" _
			,"901-0214", "沖縄県" & vbTab & "豊見城市" & vbTab & "保栄茂" _
			,"901-0215", "沖縄県" & vbTab & "豊見城市" & vbTab & "渡嘉敷" _
			,"901-0221", "沖縄県" & vbTab & "豊見城市" & vbTab & "座安" _
			,"901-0222", "沖縄県" & vbTab & "豊見城市" & vbTab & "渡橋名" _
			,"901-0223", "沖縄県" & vbTab & "豊見城市" & vbTab & "翁長" _
			,"901-0224", "沖縄県" & vbTab & "豊見城市" & vbTab & "与根" _
			,"901-0225", "沖縄県" & vbTab & "豊見城市" & vbTab & "豊崎" _
			,"901-0231", "沖縄県" & vbTab & "豊見城市" & vbTab & "我那覇" _
			,"901-0232", "沖縄県" & vbTab & "豊見城市" & vbTab & "伊良波" _
			,"901-0233", "沖縄県" & vbTab & "豊見城市" & vbTab & "瀬長" _
			,"901-0234", "沖縄県" & vbTab & "豊見城市" & vbTab & "田頭" _
			,"901-0235", "沖縄県" & vbTab & "豊見城市" & vbTab & "名嘉地" _
			,"901-0241", "沖縄県" & vbTab & "豊見城市" & vbTab & "豊見城" _
			,"901-0242", "沖縄県" & vbTab & "豊見城市" & vbTab & "高安" _
			,"901-0243", "沖縄県" & vbTab & "豊見城市" & vbTab & "上田" _
			,"901-0244", "沖縄県" & vbTab & "豊見城市" & vbTab & "宜保" _
			,"901-0300", "沖縄県" & vbTab & "糸満市" & vbTab & "" _
			,"901-0301", "沖縄県" & vbTab & "糸満市" & vbTab & "阿波根" _
			,"901-0302", "沖縄県" & vbTab & "糸満市" & vbTab & "潮平" _
			,"901-0303", "沖縄県" & vbTab & "糸満市" & vbTab & "兼城" _
			,"901-0304", "沖縄県" & vbTab & "糸満市" & vbTab & "西川町" _
			,"901-0305", "沖縄県" & vbTab & "糸満市" & vbTab & "西崎" _
			,"901-0306", "沖縄県" & vbTab & "糸満市" & vbTab & "西崎町" _
			,"901-0311", "沖縄県" & vbTab & "糸満市" & vbTab & "武富" _
			,"901-0312", "沖縄県" & vbTab & "糸満市" & vbTab & "北波平" _
			,"901-0313", "沖縄県" & vbTab & "糸満市" & vbTab & "賀数" _
			,"901-0314", "沖縄県" & vbTab & "糸満市" & vbTab & "座波" _
			,"901-0315", "沖縄県" & vbTab & "糸満市" & vbTab & "照屋" _
			,"901-0321", "沖縄県" & vbTab & "糸満市" & vbTab & "豊原" _
			,"901-0322", "沖縄県" & vbTab & "糸満市" & vbTab & "与座" _
			,"901-0323", "沖縄県" & vbTab & "糸満市" & vbTab & "新垣" _
			,"901-0324", "沖縄県" & vbTab & "糸満市" & vbTab & "国吉" _
			,"901-0325", "沖縄県" & vbTab & "糸満市" & vbTab & "大里" _
			,"901-0331", "沖縄県" & vbTab & "糸満市" & vbTab & "真栄平" _
			,"901-0332", "沖縄県" & vbTab & "糸満市" & vbTab & "宇江城" _
			,"901-0333", "沖縄県" & vbTab & "糸満市" & vbTab & "摩文仁" _
			,"901-0334", "沖縄県" & vbTab & "糸満市" & vbTab & "大度" _
			,"901-0335", "沖縄県" & vbTab & "糸満市" & vbTab & "米須" _
			,"901-0336", "沖縄県" & vbTab & "糸満市" & vbTab & "真壁" _
			,"901-0341", "沖縄県" & vbTab & "糸満市" & vbTab & "小波蔵" _
			,"901-0342", "沖縄県" & vbTab & "糸満市" & vbTab & "糸洲" _
			,"901-0343", "沖縄県" & vbTab & "糸満市" & vbTab & "南波平" _
			,"901-0344", "沖縄県" & vbTab & "糸満市" & vbTab & "伊原" _
			,"901-0345", "沖縄県" & vbTab & "糸満市" & vbTab & "福地" _
			,"901-0351", "沖縄県" & vbTab & "糸満市" & vbTab & "名城" _
			,"901-0352", "沖縄県" & vbTab & "糸満市" & vbTab & "山城" _
			,"901-0353", "沖縄県" & vbTab & "糸満市" & vbTab & "束里" _
			,"901-0354", "沖縄県" & vbTab & "糸満市" & vbTab & "喜屋武" _
			,"901-0361", "沖縄県" & vbTab & "糸満市" & vbTab & "糸満" _
			,"901-0362", "沖縄県" & vbTab & "糸満市" & vbTab & "真栄里" _
			,"901-0363", "沖縄県" & vbTab & "糸満市" & vbTab & "伊敷" _
			,"901-0364", "沖縄県" & vbTab & "糸満市" & vbTab & "潮崎町" _
			,"901-0400", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "" _
			,"901-0401", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "東風平" _
			,"901-0402", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "富盛" _
			,"901-0403", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "世名城" _
			,"901-0404", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "高良" _
			,"901-0405", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "伊覇" _
			,"901-0406", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "屋宜原" _
			,"901-0411", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "友寄" _
			,"901-0412", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "上田原" _
			,"901-0413", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "志多伯" _
			,"901-0414", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "当銘" _
			,"901-0415", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "小城" _
			,"901-0416", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "宜次" _
			,"901-0417", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "外間" _
			,"901-0501", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "長毛" _
			,"901-0502", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "大頓" _
			,"901-0503", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "新城" _
			,"901-0504", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "後原" _
			,"901-0511", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "港川" _
			,"901-0512", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "具志頭" _
			,"901-0513", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "玻名城" _
			,"901-0514", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "安里" _
			,"901-0515", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "与座" _
			,"901-0516", "沖縄県" & vbTab & "島尻郡八重瀬町" & vbTab & "仲座" _
			,"901-0601", "沖縄県" & vbTab & "南城市" & vbTab & "玉城垣花" _
			,"901-0602", "沖縄県" & vbTab & "南城市" & vbTab & "玉城仲村渠" _
			,"901-0603", "沖縄県" & vbTab & "南城市" & vbTab & "玉城百名" _
			,"901-0604", "沖縄県" & vbTab & "南城市" & vbTab & "玉城玉城" _
			,"901-0605", "沖縄県" & vbTab & "南城市" & vbTab & "玉城中山" _
			,"901-0606", "沖縄県" & vbTab & "南城市" & vbTab & "玉城糸数" _
			,"901-0607", "沖縄県" & vbTab & "南城市" & vbTab & "玉城喜良原" _
			,"901-0608", "沖縄県" & vbTab & "南城市" & vbTab & "玉城親慶原" _
			,"901-0611", "沖縄県" & vbTab & "南城市" & vbTab & "玉城富里" _
			,"901-0612", "沖縄県" & vbTab & "南城市" & vbTab & "玉城當山" _
			,"901-0613", "沖縄県" & vbTab & "南城市" & vbTab & "玉城志堅原" _
			,"901-0614", "沖縄県" & vbTab & "南城市" & vbTab & "玉城奥武" _
			,"901-0615", "沖縄県" & vbTab & "南城市" & vbTab & "玉城堀川" _
			,"901-0616", "沖縄県" & vbTab & "南城市" & vbTab & "玉城前川" _
			,"901-0617", "沖縄県" & vbTab & "南城市" & vbTab & "玉城愛地" _
			,"901-0618", "沖縄県" & vbTab & "南城市" & vbTab & "玉城船越" _
			,"901-0619", "沖縄県" & vbTab & "南城市" & vbTab & "玉城屋嘉部" _
			,"901-1100", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "" _
			,"901-1101", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "大名" _
			,"901-1102", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "宮城" _
			,"901-1103", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "与那覇" _
			,"901-1104", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "宮平" _
			,"901-1105", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "新川" _
			,"901-1111", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "兼城" _
			,"901-1112", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "本部" _
			,"901-1113", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "喜屋武" _
			,"901-1114", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "神里" _
			,"901-1115", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "山川" _
			,"901-1116", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "照屋" _
			,"901-1117", "沖縄県" & vbTab & "島尻郡南風原町" & vbTab & "津嘉山" _
			,"901-1201", "沖縄県" & vbTab & "南城市" & vbTab & "大里嶺井" _
			,"901-1202", "沖縄県" & vbTab & "南城市" & vbTab & "大里大里" _
			,"901-1203", "沖縄県" & vbTab & "南城市" & vbTab & "大里大城" _
			,"901-1204", "沖縄県" & vbTab & "南城市" & vbTab & "大里稲嶺" _
			,"901-1205", "沖縄県" & vbTab & "南城市" & vbTab & "大里高平" _
			,"901-1206", "沖縄県" & vbTab & "南城市" & vbTab & "大里仲間" _
			,"901-1207", "沖縄県" & vbTab & "南城市" & vbTab & "大里古堅" _
			,"901-1300", "沖縄県" & vbTab & "島尻郡与那原町" & vbTab & "" _
			,"901-1301", "沖縄県" & vbTab & "島尻郡与那原町" & vbTab & "板良敷" _
			,"901-1302", "沖縄県" & vbTab & "島尻郡与那原町" & vbTab & "上与那原" _
			,"901-1303", "沖縄県" & vbTab & "島尻郡与那原町" & vbTab & "与那原" _
			,"901-1304", "沖縄県" & vbTab & "島尻郡与那原町" & vbTab & "東浜" _
			,"901-1400", "沖縄県" & vbTab & "南城市" & vbTab & "" _
			,"901-1401", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷伊原" _
			,"901-1402", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷手登根" _
			,"901-1403", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷佐敷" _
			,"901-1404", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷冨祖崎" _
			,"901-1405", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷仲伊保" _
			,"901-1406", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷屋比久" _
			,"901-1407", "沖縄県" & vbTab & "南城市" & vbTab & "つきしろ" _
			,"901-1411", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷兼久" _
			,"901-1412", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷新里" _
			,"901-1413", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷小谷" _
			,"901-1414", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷津波古" _
			,"901-1415", "沖縄県" & vbTab & "南城市" & vbTab & "佐敷新開" _
			,"901-1501", "沖縄県" & vbTab & "南城市" & vbTab & "知念久高" _
			,"901-1502", "沖縄県" & vbTab & "南城市" & vbTab & "知念安座真" _
			,"901-1503", "沖縄県" & vbTab & "南城市" & vbTab & "知念知名" _
			,"901-1504", "沖縄県" & vbTab & "南城市" & vbTab & "知念海野" _
			,"901-1505", "沖縄県" & vbTab & "南城市" & vbTab & "知念久原" _
			,"901-1511", "沖縄県" & vbTab & "南城市" & vbTab & "知念久手堅" _
			,"901-1512", "沖縄県" & vbTab & "南城市" & vbTab & "知念吉富" _
			,"901-1513", "沖縄県" & vbTab & "南城市" & vbTab & "知念知念" _
			,"901-1514", "沖縄県" & vbTab & "南城市" & vbTab & "知念具志堅" _
			,"901-1515", "沖縄県" & vbTab & "南城市" & vbTab & "知念山里" _
			,"901-1516", "沖縄県" & vbTab & "南城市" & vbTab & "知念志喜屋" _
			,"901-2100", "沖縄県" & vbTab & "浦添市" & vbTab & "" _
			,"901-2101", "沖縄県" & vbTab & "浦添市" & vbTab & "西原" _
			,"901-2102", "沖縄県" & vbTab & "浦添市" & vbTab & "前田" _
			,"901-2103", "沖縄県" & vbTab & "浦添市" & vbTab & "仲間" _
			,"901-2104", "沖縄県" & vbTab & "浦添市" & vbTab & "当山" _
			,"901-2111", "沖縄県" & vbTab & "浦添市" & vbTab & "経塚" _
			,"901-2112", "沖縄県" & vbTab & "浦添市" & vbTab & "沢岻" _
			,"901-2113", "沖縄県" & vbTab & "浦添市" & vbTab & "大平" _
			,"901-2114", "沖縄県" & vbTab & "浦添市" & vbTab & "安波茶" _
			,"901-2121", "沖縄県" & vbTab & "浦添市" & vbTab & "内間" _
			,"901-2122", "沖縄県" & vbTab & "浦添市" & vbTab & "勢理客" _
			,"901-2123", "沖縄県" & vbTab & "浦添市" & vbTab & "西洲" _
			,"901-2124", "沖縄県" & vbTab & "浦添市" & vbTab & "小湾" _
			,"901-2125", "沖縄県" & vbTab & "浦添市" & vbTab & "仲西" _
			,"901-2126", "沖縄県" & vbTab & "浦添市" & vbTab & "宮城" _
			,"901-2127", "沖縄県" & vbTab & "浦添市" & vbTab & "屋富祖" _
			,"901-2128", "沖縄県" & vbTab & "浦添市" & vbTab & "伊奈武瀬" _
			,"901-2131", "沖縄県" & vbTab & "浦添市" & vbTab & "牧港" _
			,"901-2132", "沖縄県" & vbTab & "浦添市" & vbTab & "伊祖" _
			,"901-2133", "沖縄県" & vbTab & "浦添市" & vbTab & "城間" _
			,"901-2134", "沖縄県" & vbTab & "浦添市" & vbTab & "港川" _
			,"901-2200", "沖縄県" & vbTab & "宜野湾市" & vbTab & "" _
			,"901-2201", "沖縄県" & vbTab & "宜野湾市" & vbTab & "新城" _
			,"901-2202", "沖縄県" & vbTab & "宜野湾市" & vbTab & "普天間" _
			,"901-2203", "沖縄県" & vbTab & "宜野湾市" & vbTab & "野嵩" _
			,"901-2204", "沖縄県" & vbTab & "宜野湾市" & vbTab & "上原" _
			,"901-2205", "沖縄県" & vbTab & "宜野湾市" & vbTab & "赤道" _
			,"901-2206", "沖縄県" & vbTab & "宜野湾市" & vbTab & "愛知" _
			,"901-2207", "沖縄県" & vbTab & "宜野湾市" & vbTab & "神山" _
			,"901-2211", "沖縄県" & vbTab & "宜野湾市" & vbTab & "宜野湾" _
			,"901-2212", "沖縄県" & vbTab & "宜野湾市" & vbTab & "長田" _
			,"901-2213", "沖縄県" & vbTab & "宜野湾市" & vbTab & "志真志" _
			,"901-2214", "沖縄県" & vbTab & "宜野湾市" & vbTab & "我如古" _
			,"901-2215", "沖縄県" & vbTab & "宜野湾市" & vbTab & "真栄原" _
			,"901-2216", "沖縄県" & vbTab & "宜野湾市" & vbTab & "佐真下" _
			,"901-2221", "沖縄県" & vbTab & "宜野湾市" & vbTab & "伊佐" _
			,"901-2222", "沖縄県" & vbTab & "宜野湾市" & vbTab & "喜友名" _
			,"901-2223", "沖縄県" & vbTab & "宜野湾市" & vbTab & "大山" _
			,"901-2224", "沖縄県" & vbTab & "宜野湾市" & vbTab & "真志喜" _
			,"901-2225", "沖縄県" & vbTab & "宜野湾市" & vbTab & "大謝名" _
			,"901-2226", "沖縄県" & vbTab & "宜野湾市" & vbTab & "嘉数" _
			,"901-2227", "沖縄県" & vbTab & "宜野湾市" & vbTab & "宇地泊" _
			,"901-2300", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "" _
			,"901-2301", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "島袋" _
			,"901-2302", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "渡口" _
			,"901-2303", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "仲順" _
			,"901-2304", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "屋宜原" _
			,"901-2305", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "比嘉" _
			,"901-2311", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "喜舎場" _
			,"901-2312", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "和仁屋" _
			,"901-2313", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "熱田" _
			,"901-2314", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "大城" _
			,"901-2315", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "荻道" _
			,"901-2316", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "安谷屋" _
			,"901-2317", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "瑞慶覧" _
			,"901-2321", "沖縄県" & vbTab & "中頭郡北中城村" & vbTab & "美崎" _
			,"901-2400", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "" _
			,"901-2401", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "久場" _
			,"901-2402", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "泊" _
			,"901-2403", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "伊舎堂" _
			,"901-2404", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "添石" _
			,"901-2405", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "屋宜" _
			,"901-2406", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "当間" _
			,"901-2407", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "安里" _
			,"901-2411", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "浜" _
			,"901-2412", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "奥間" _
			,"901-2413", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "津覇" _
			,"901-2414", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "北浜" _
			,"901-2415", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "南浜" _
			,"901-2416", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "和宇慶" _
			,"901-2417", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "伊集" _
			,"901-2421", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "登又" _
			,"901-2422", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "新垣" _
			,"901-2423", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "北上原" _
			,"901-2424", "沖縄県" & vbTab & "中頭郡中城村" & vbTab & "南上原" _
			,"901-3100", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "" _
			,"901-3101", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "宇江城" _
			,"901-3102", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "比屋定" _
			,"901-3103", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "阿嘉" _
			,"901-3104", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "真謝" _
			,"901-3105", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "宇根" _
			,"901-3106", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "奥武" _
			,"901-3107", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "謝名堂" _
			,"901-3108", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "比嘉" _
			,"901-3111", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "山城" _
			,"901-3112", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "真我里" _
			,"901-3113", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "銭田" _
			,"901-3114", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "島尻" _
			,"901-3115", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "儀間" _
			,"901-3121", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "嘉手苅" _
			,"901-3122", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "兼城" _
			,"901-3123", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "大田" _
			,"901-3124", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "仲泊" _
			,"901-3125", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "鳥島" _
			,"901-3131", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "西銘" _
			,"901-3132", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "大原" _
			,"901-3133", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "北原" _
			,"901-3134", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "具志川" _
			,"901-3135", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "仲村渠" _
			,"901-3136", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "仲地" _
			,"901-3137", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "山里" _
			,"901-3138", "沖縄県" & vbTab & "島尻郡久米島町" & vbTab & "上江洲" _
			,"901-3311", "沖縄県" & vbTab & "島尻郡座間味村" & vbTab & "阿嘉" _
			,"901-3312", "沖縄県" & vbTab & "島尻郡座間味村" & vbTab & "慶留間" _
			,"901-3400", "沖縄県" & vbTab & "島尻郡座間味村" & vbTab & "" _
			,"901-3401", "沖縄県" & vbTab & "島尻郡座間味村" & vbTab & "阿佐" _
			,"901-3402", "沖縄県" & vbTab & "島尻郡座間味村" & vbTab & "座間味" _
			,"901-3403", "沖縄県" & vbTab & "島尻郡座間味村" & vbTab & "阿真" _
			,"901-3500", "沖縄県" & vbTab & "島尻郡渡嘉敷村" & vbTab & "" _
			,"901-3501", "沖縄県" & vbTab & "島尻郡渡嘉敷村" & vbTab & "渡嘉敷" _
			,"901-3502", "沖縄県" & vbTab & "島尻郡渡嘉敷村" & vbTab & "阿波連" _
			,"901-3601", "沖縄県" & vbTab & "島尻郡渡名喜村" & vbTab & "" _
			,"901-3700", "沖縄県" & vbTab & "島尻郡粟国村" & vbTab & "" _
			,"901-3701", "沖縄県" & vbTab & "島尻郡粟国村" & vbTab & "浜" _
			,"901-3702", "沖縄県" & vbTab & "島尻郡粟国村" & vbTab & "東" _
			,"901-3703", "沖縄県" & vbTab & "島尻郡粟国村" & vbTab & "西" _
			,"901-3800", "沖縄県" & vbTab & "島尻郡南大東村" & vbTab & "" _
			,"901-3801", "沖縄県" & vbTab & "島尻郡南大東村" & vbTab & "北" _
			,"901-3802", "沖縄県" & vbTab & "島尻郡南大東村" & vbTab & "新東" _
			,"901-3803", "沖縄県" & vbTab & "島尻郡南大東村" & vbTab & "旧東" _
			,"901-3804", "沖縄県" & vbTab & "島尻郡南大東村" & vbTab & "南" _
			,"901-3805", "沖縄県" & vbTab & "島尻郡南大東村" & vbTab & "在所" _
			,"901-3806", "沖縄県" & vbTab & "島尻郡南大東村" & vbTab & "池之沢" _
			,"901-3900", "沖縄県" & vbTab & "島尻郡北大東村" & vbTab & "" _
			,"901-3901", "沖縄県" & vbTab & "島尻郡北大東村" & vbTab & "南" _
			,"901-3902", "沖縄県" & vbTab & "島尻郡北大東村" & vbTab & "中野" _
			,"901-3903", "沖縄県" & vbTab & "島尻郡北大東村" & vbTab & "港" _
		}
		' Delegates the same way yubinListProc900 does. It passes the unchanged iCode and the
		' freshly built 901 table, and returns yubinSub's string directly.
		Return yubinSub(iCode, ZC)
	End Function
End Class
