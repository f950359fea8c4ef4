' Holds a hard-coded postal-code table for part of Tokyo, split into one private function per
' three-digit code prefix from 141 to 158. Each function builds a flat string array that
' alternates a hyphenated code such as "141-0001" with a tab-joined address of prefecture, ward
' and town, then passes the caller's iCode and that array to yubinSub and returns its string
' unchanged. The functions share no state and have no required call order. Which prefix function
' runs for a given code is decided outside this class file.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Covers codes beginning 141 in the 品川区 ward: six ordinary town entries followed by one entry
    ''' per floor for a single building and a final entry for the building without a floor.
    ''' </summary>
    Private Function yubinListProc141(iCode As String) As String
        ' The array holds 37 code/address pairs, which is 74 elements. Codes sit at even positions
        ' and addresses at the following odd positions, so any edit must add or remove both halves
        ' together or every later pair shifts. As a local initializer, the array is rebuilt on
        ' each call.
        Dim t = {
"141-0001",	"東京都" + vbTab + "品川区" + vbTab + "北品川",
"141-0021",	"東京都" + vbTab + "品川区" + vbTab + "上大崎",
"141-0022",	"東京都" + vbTab + "品川区" + vbTab + "東五反田",
"141-0031",	"東京都" + vbTab + "品川区" + vbTab + "西五反田",
"141-0032",	"東京都" + vbTab + "品川区" + vbTab + "大崎",
"141-0033",	"東京都" + vbTab + "品川区" + vbTab + "西品川",
"141-6001",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１階",
"141-6002",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２階",
"141-6003",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　３階",
"141-6004",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　４階",
"141-6005",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　５階",
"141-6006",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　６階",
"141-6007",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　７階",
"141-6008",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　８階",
"141-6009",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　９階",
"141-6010",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１０階",
"141-6011",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１１階",
"141-6012",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１２階",
"141-6013",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１３階",
"141-6014",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１４階",
"141-6015",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１５階",
"141-6016",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１６階",
"141-6017",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１７階",
"141-6018",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１８階",
"141-6019",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　１９階",
"141-6020",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２０階",
"141-6021",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２１階",
"141-6022",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２２階",
"141-6023",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２３階",
"141-6024",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２４階",
"141-6025",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２５階",
"141-6026",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２６階",
"141-6027",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２７階",
"141-6028",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２８階",
"141-6029",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　２９階",
"141-6030",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ　３０階",
"141-6090",	"東京都" + vbTab + "品川区" + vbTab + "大崎ＴｈｉｎｋＰａｒｋＴｏｗｅｒ"
}
        ' Any comparison against iCode happens inside yubinSub; this function only supplies the
        ' table and passes its result straight back.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 142-prefixed codes, all in 品川区, as eleven ordinary town entries with no building or
    ''' floor rows.
    ''' </summary>
    Private Function yubinListProc142(iCode As String) As String
        ' For example, "142-0041" is followed by "東京都" + vbTab + "品川区" + vbTab + "戸越", so
        ' splitting that value on tabs yields three fields: prefecture, ward and town.
        Dim t = {
"142-0041",	"東京都" + vbTab + "品川区" + vbTab + "戸越",
"142-0042",	"東京都" + vbTab + "品川区" + vbTab + "豊町",
"142-0043",	"東京都" + vbTab + "品川区" + vbTab + "二葉",
"142-0051",	"東京都" + vbTab + "品川区" + vbTab + "平塚",
"142-0052",	"東京都" + vbTab + "品川区" + vbTab + "東中延",
"142-0053",	"東京都" + vbTab + "品川区" + vbTab + "中延",
"142-0054",	"東京都" + vbTab + "品川区" + vbTab + "西中延",
"142-0061",	"東京都" + vbTab + "品川区" + vbTab + "小山台",
"142-0062",	"東京都" + vbTab + "品川区" + vbTab + "小山",
"142-0063",	"東京都" + vbTab + "品川区" + vbTab + "荏原",
"142-0064",	"東京都" + vbTab + "品川区" + vbTab + "旗の台"
}
        ' Returns yubinSub's result for this eleven-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 143-prefixed codes in 大田区 with 20 pairs. The codes fall in the runs 0001–0007,
    ''' 0011–0016 and 0021–0027.
    ''' </summary>
    Private Function yubinListProc143(iCode As String) As String
        ' Codes are listed in ascending order within the function. Keeping that order when
        ' inserting rows keeps the table easy to check by eye against neighbouring prefixes.
        Dim t = {
"143-0001",	"東京都" + vbTab + "大田区" + vbTab + "東海",
"143-0002",	"東京都" + vbTab + "大田区" + vbTab + "城南島",
"143-0003",	"東京都" + vbTab + "大田区" + vbTab + "京浜島",
"143-0004",	"東京都" + vbTab + "大田区" + vbTab + "昭和島",
"143-0005",	"東京都" + vbTab + "大田区" + vbTab + "平和の森公園",
"143-0006",	"東京都" + vbTab + "大田区" + vbTab + "平和島",
"143-0007",	"東京都" + vbTab + "大田区" + vbTab + "ふるさとの浜辺公園",
"143-0011",	"東京都" + vbTab + "大田区" + vbTab + "大森本町",
"143-0012",	"東京都" + vbTab + "大田区" + vbTab + "大森東",
"143-0013",	"東京都" + vbTab + "大田区" + vbTab + "大森南",
"143-0014",	"東京都" + vbTab + "大田区" + vbTab + "大森中",
"143-0015",	"東京都" + vbTab + "大田区" + vbTab + "大森西",
"143-0016",	"東京都" + vbTab + "大田区" + vbTab + "大森北",
"143-0021",	"東京都" + vbTab + "大田区" + vbTab + "北馬込",
"143-0022",	"東京都" + vbTab + "大田区" + vbTab + "東馬込",
"143-0023",	"東京都" + vbTab + "大田区" + vbTab + "山王",
"143-0024",	"東京都" + vbTab + "大田区" + vbTab + "中央",
"143-0025",	"東京都" + vbTab + "大田区" + vbTab + "南馬込",
"143-0026",	"東京都" + vbTab + "大田区" + vbTab + "西馬込",
"143-0027",	"東京都" + vbTab + "大田区" + vbTab + "中馬込"
}
        ' Passes the 20-pair 大田区 table to yubinSub and returns its string unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 144-prefixed codes in 大田区, including a ward-level "144-0000" row ahead of 18 town
    ''' rows.
    ''' </summary>
    Private Function yubinListProc144(iCode As String) As String
        ' The "144-0000" entry ends with vbTab followed by an empty string, so its value is "東京都",
        ' a tab, "大田区" and a trailing tab. A tab split still gives three fields, the last one
        ' empty, and code reading this value must allow for an empty town.
        Dim t = {
"144-0000",	"東京都" + vbTab + "大田区" + vbTab + "",
"144-0031",	"東京都" + vbTab + "大田区" + vbTab + "東蒲田",
"144-0032",	"東京都" + vbTab + "大田区" + vbTab + "北糀谷",
"144-0033",	"東京都" + vbTab + "大田区" + vbTab + "東糀谷",
"144-0034",	"東京都" + vbTab + "大田区" + vbTab + "西糀谷",
"144-0035",	"東京都" + vbTab + "大田区" + vbTab + "南蒲田",
"144-0041",	"東京都" + vbTab + "大田区" + vbTab + "羽田空港",
"144-0042",	"東京都" + vbTab + "大田区" + vbTab + "羽田旭町",
"144-0043",	"東京都" + vbTab + "大田区" + vbTab + "羽田",
"144-0044",	"東京都" + vbTab + "大田区" + vbTab + "本羽田",
"144-0045",	"東京都" + vbTab + "大田区" + vbTab + "南六郷",
"144-0046",	"東京都" + vbTab + "大田区" + vbTab + "東六郷",
"144-0047",	"東京都" + vbTab + "大田区" + vbTab + "萩中",
"144-0051",	"東京都" + vbTab + "大田区" + vbTab + "西蒲田",
"144-0052",	"東京都" + vbTab + "大田区" + vbTab + "蒲田",
"144-0053",	"東京都" + vbTab + "大田区" + vbTab + "蒲田本町",
"144-0054",	"東京都" + vbTab + "大田区" + vbTab + "新蒲田",
"144-0055",	"東京都" + vbTab + "大田区" + vbTab + "仲六郷",
"144-0056",	"東京都" + vbTab + "大田区" + vbTab + "西六郷"
}
        ' Returns yubinSub's result for this 19-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 145-prefixed codes in 大田区 with 13 pairs, in the runs 0061–0067 and 0071–0076.
    ''' </summary>
    Private Function yubinListProc145(iCode As String) As String
        ' Every value here uses the same prefecture and ward. Only the third tab-separated field
        ' tells the rows apart.
        Dim t = {
"145-0061",	"東京都" + vbTab + "大田区" + vbTab + "石川町",
"145-0062",	"東京都" + vbTab + "大田区" + vbTab + "北千束",
"145-0063",	"東京都" + vbTab + "大田区" + vbTab + "南千束",
"145-0064",	"東京都" + vbTab + "大田区" + vbTab + "上池台",
"145-0065",	"東京都" + vbTab + "大田区" + vbTab + "東雪谷",
"145-0066",	"東京都" + vbTab + "大田区" + vbTab + "南雪谷",
"145-0067",	"東京都" + vbTab + "大田区" + vbTab + "雪谷大塚町",
"145-0071",	"東京都" + vbTab + "大田区" + vbTab + "田園調布",
"145-0072",	"東京都" + vbTab + "大田区" + vbTab + "田園調布本町",
"145-0073",	"東京都" + vbTab + "大田区" + vbTab + "北嶺町",
"145-0074",	"東京都" + vbTab + "大田区" + vbTab + "東嶺町",
"145-0075",	"東京都" + vbTab + "大田区" + vbTab + "西嶺町",
"145-0076",	"東京都" + vbTab + "大田区" + vbTab + "田園調布南"
}
        ' Returns yubinSub's result for this 13-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 146-prefixed codes in 大田区 with ten pairs, in the runs 0081–0085 and 0091–0095.
    ''' </summary>
    Private Function yubinListProc146(iCode As String) As String
        ' Same pair layout as the other prefix functions: code at an even position, tab-joined
        ' address right after it.
        Dim t = {
"146-0081",	"東京都" + vbTab + "大田区" + vbTab + "仲池上",
"146-0082",	"東京都" + vbTab + "大田区" + vbTab + "池上",
"146-0083",	"東京都" + vbTab + "大田区" + vbTab + "千鳥",
"146-0084",	"東京都" + vbTab + "大田区" + vbTab + "南久が原",
"146-0085",	"東京都" + vbTab + "大田区" + vbTab + "久が原",
"146-0091",	"東京都" + vbTab + "大田区" + vbTab + "鵜の木",
"146-0092",	"東京都" + vbTab + "大田区" + vbTab + "下丸子",
"146-0093",	"東京都" + vbTab + "大田区" + vbTab + "矢口",
"146-0094",	"東京都" + vbTab + "大田区" + vbTab + "東矢口",
"146-0095",	"東京都" + vbTab + "大田区" + vbTab + "多摩川"
}
        ' Returns yubinSub's result for this ten-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 150-prefixed codes in 渋谷区, the largest table in this class file at 61 pairs. It holds
    ''' a ward-level "150-0000" row, 20 town rows, one row per floor 1–39 for a single building
    ''' (6001–6039), and a 6090 row naming that building without a floor.
    ''' </summary>
    Private Function yubinListProc150(iCode As String) As String
        ' Floor rows write the floor number in full-width digits after an ideographic space, for
        ' example "３９階" for code 150-6039. A value compared or split by these characters must use
        ' the same full-width forms. The "150-0000" value ends in an empty town field, as in the
        ' 144 table.
        Dim t = {
"150-0000",	"東京都" + vbTab + "渋谷区" + vbTab + "",
"150-0001",	"東京都" + vbTab + "渋谷区" + vbTab + "神宮前",
"150-0002",	"東京都" + vbTab + "渋谷区" + vbTab + "渋谷",
"150-0011",	"東京都" + vbTab + "渋谷区" + vbTab + "東",
"150-0012",	"東京都" + vbTab + "渋谷区" + vbTab + "広尾",
"150-0013",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿",
"150-0021",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿西",
"150-0022",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿南",
"150-0031",	"東京都" + vbTab + "渋谷区" + vbTab + "桜丘町",
"150-0032",	"東京都" + vbTab + "渋谷区" + vbTab + "鶯谷町",
"150-0033",	"東京都" + vbTab + "渋谷区" + vbTab + "猿楽町",
"150-0034",	"東京都" + vbTab + "渋谷区" + vbTab + "代官山町",
"150-0035",	"東京都" + vbTab + "渋谷区" + vbTab + "鉢山町",
"150-0036",	"東京都" + vbTab + "渋谷区" + vbTab + "南平台町",
"150-0041",	"東京都" + vbTab + "渋谷区" + vbTab + "神南",
"150-0042",	"東京都" + vbTab + "渋谷区" + vbTab + "宇田川町",
"150-0043",	"東京都" + vbTab + "渋谷区" + vbTab + "道玄坂",
"150-0044",	"東京都" + vbTab + "渋谷区" + vbTab + "円山町",
"150-0045",	"東京都" + vbTab + "渋谷区" + vbTab + "神泉町",
"150-0046",	"東京都" + vbTab + "渋谷区" + vbTab + "松濤",
"150-0047",	"東京都" + vbTab + "渋谷区" + vbTab + "神山町",
"150-6001",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１階",
"150-6002",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２階",
"150-6003",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３階",
"150-6004",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　４階",
"150-6005",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　５階",
"150-6006",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　６階",
"150-6007",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　７階",
"150-6008",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　８階",
"150-6009",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　９階",
"150-6010",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１０階",
"150-6011",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１１階",
"150-6012",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１２階",
"150-6013",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１３階",
"150-6014",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１４階",
"150-6015",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１５階",
"150-6016",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１６階",
"150-6017",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１７階",
"150-6018",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１８階",
"150-6019",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　１９階",
"150-6020",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２０階",
"150-6021",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２１階",
"150-6022",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２２階",
"150-6023",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２３階",
"150-6024",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２４階",
"150-6025",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２５階",
"150-6026",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２６階",
"150-6027",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２７階",
"150-6028",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２８階",
"150-6029",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　２９階",
"150-6030",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３０階",
"150-6031",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３１階",
"150-6032",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３２階",
"150-6033",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３３階",
"150-6034",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３４階",
"150-6035",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３５階",
"150-6036",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３６階",
"150-6037",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３７階",
"150-6038",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３８階",
"150-6039",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス　３９階",
"150-6090",	"東京都" + vbTab + "渋谷区" + vbTab + "恵比寿恵比寿ガーデンプレイス"
}
        ' Returns yubinSub's result for this 61-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 151-prefixed codes in 渋谷区 with twelve pairs, in the runs 0051–0053, 0061–0066 and
    ''' 0071–0073.
    ''' </summary>
    Private Function yubinListProc151(iCode As String) As String
        ' Town names here use the small katakana ヶ, as in 千駄ヶ谷 and 幡ヶ谷, exactly as stored. Text
        ' compared against them must use the same character.
        Dim t = {
"151-0051",	"東京都" + vbTab + "渋谷区" + vbTab + "千駄ヶ谷",
"151-0052",	"東京都" + vbTab + "渋谷区" + vbTab + "代々木神園町",
"151-0053",	"東京都" + vbTab + "渋谷区" + vbTab + "代々木",
"151-0061",	"東京都" + vbTab + "渋谷区" + vbTab + "初台",
"151-0062",	"東京都" + vbTab + "渋谷区" + vbTab + "元代々木町",
"151-0063",	"東京都" + vbTab + "渋谷区" + vbTab + "富ヶ谷",
"151-0064",	"東京都" + vbTab + "渋谷区" + vbTab + "上原",
"151-0065",	"東京都" + vbTab + "渋谷区" + vbTab + "大山町",
"151-0066",	"東京都" + vbTab + "渋谷区" + vbTab + "西原",
"151-0071",	"東京都" + vbTab + "渋谷区" + vbTab + "本町",
"151-0072",	"東京都" + vbTab + "渋谷区" + vbTab + "幡ヶ谷",
"151-0073",	"東京都" + vbTab + "渋谷区" + vbTab + "笹塚"
}
        ' Returns yubinSub's result for this twelve-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 152-prefixed codes in 目黒区 with 16 pairs, led by a ward-level "152-0000" row whose
    ''' town field is empty.
    ''' </summary>
    Private Function yubinListProc152(iCode As String) As String
        ' Town names can be very short, such as 南 for 152-0013. Code that treats a short or empty
        ' third field as missing would lose real entries.
        Dim t = {
"152-0000",	"東京都" + vbTab + "目黒区" + vbTab + "",
"152-0001",	"東京都" + vbTab + "目黒区" + vbTab + "中央町",
"152-0002",	"東京都" + vbTab + "目黒区" + vbTab + "目黒本町",
"152-0003",	"東京都" + vbTab + "目黒区" + vbTab + "碑文谷",
"152-0004",	"東京都" + vbTab + "目黒区" + vbTab + "鷹番",
"152-0011",	"東京都" + vbTab + "目黒区" + vbTab + "原町",
"152-0012",	"東京都" + vbTab + "目黒区" + vbTab + "洗足",
"152-0013",	"東京都" + vbTab + "目黒区" + vbTab + "南",
"152-0021",	"東京都" + vbTab + "目黒区" + vbTab + "東が丘",
"152-0022",	"東京都" + vbTab + "目黒区" + vbTab + "柿の木坂",
"152-0023",	"東京都" + vbTab + "目黒区" + vbTab + "八雲",
"152-0031",	"東京都" + vbTab + "目黒区" + vbTab + "中根",
"152-0032",	"東京都" + vbTab + "目黒区" + vbTab + "平町",
"152-0033",	"東京都" + vbTab + "目黒区" + vbTab + "大岡山",
"152-0034",	"東京都" + vbTab + "目黒区" + vbTab + "緑が丘",
"152-0035",	"東京都" + vbTab + "目黒区" + vbTab + "自由が丘"
}
        ' Returns yubinSub's result for this 16-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 153-prefixed codes in 目黒区 with twelve pairs, in the runs 0041–0044, 0051–0053 and
    ''' 0061–0065.
    ''' </summary>
    Private Function yubinListProc153(iCode As String) As String
        ' The town 中町 at 153-0065 also appears under 世田谷区 at 158-0091. A town name alone therefore
        ' does not identify one code; the ward field is needed to tell them apart.
        Dim t = {
"153-0041",	"東京都" + vbTab + "目黒区" + vbTab + "駒場",
"153-0042",	"東京都" + vbTab + "目黒区" + vbTab + "青葉台",
"153-0043",	"東京都" + vbTab + "目黒区" + vbTab + "東山",
"153-0044",	"東京都" + vbTab + "目黒区" + vbTab + "大橋",
"153-0051",	"東京都" + vbTab + "目黒区" + vbTab + "上目黒",
"153-0052",	"東京都" + vbTab + "目黒区" + vbTab + "祐天寺",
"153-0053",	"東京都" + vbTab + "目黒区" + vbTab + "五本木",
"153-0061",	"東京都" + vbTab + "目黒区" + vbTab + "中目黒",
"153-0062",	"東京都" + vbTab + "目黒区" + vbTab + "三田",
"153-0063",	"東京都" + vbTab + "目黒区" + vbTab + "目黒",
"153-0064",	"東京都" + vbTab + "目黒区" + vbTab + "下目黒",
"153-0065",	"東京都" + vbTab + "目黒区" + vbTab + "中町"
}
        ' Returns yubinSub's result for this twelve-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 154-prefixed codes in 世田谷区 with 17 pairs, including a ward-level "154-0000" row with
    ''' an empty town field.
    ''' </summary>
    Private Function yubinListProc154(iCode As String) As String
        ' Rows after the ward-level entry run 0001–0005, 0011–0017 and 0021–0024, in ascending
        ' order.
        Dim t = {
"154-0000",	"東京都" + vbTab + "世田谷区" + vbTab + "",
"154-0001",	"東京都" + vbTab + "世田谷区" + vbTab + "池尻",
"154-0002",	"東京都" + vbTab + "世田谷区" + vbTab + "下馬",
"154-0003",	"東京都" + vbTab + "世田谷区" + vbTab + "野沢",
"154-0004",	"東京都" + vbTab + "世田谷区" + vbTab + "太子堂",
"154-0005",	"東京都" + vbTab + "世田谷区" + vbTab + "三宿",
"154-0011",	"東京都" + vbTab + "世田谷区" + vbTab + "上馬",
"154-0012",	"東京都" + vbTab + "世田谷区" + vbTab + "駒沢",
"154-0013",	"東京都" + vbTab + "世田谷区" + vbTab + "駒沢公園",
"154-0014",	"東京都" + vbTab + "世田谷区" + vbTab + "新町",
"154-0015",	"東京都" + vbTab + "世田谷区" + vbTab + "桜新町",
"154-0016",	"東京都" + vbTab + "世田谷区" + vbTab + "弦巻",
"154-0017",	"東京都" + vbTab + "世田谷区" + vbTab + "世田谷",
"154-0021",	"東京都" + vbTab + "世田谷区" + vbTab + "豪徳寺",
"154-0022",	"東京都" + vbTab + "世田谷区" + vbTab + "梅丘",
"154-0023",	"東京都" + vbTab + "世田谷区" + vbTab + "若林",
"154-0024",	"東京都" + vbTab + "世田谷区" + vbTab + "三軒茶屋"
}
        ' Returns yubinSub's result for this 17-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 155-prefixed codes in 世田谷区 with only three pairs, 0031 to 0033.
    ''' </summary>
    Private Function yubinListProc155(iCode As String) As String
        ' Even this small table keeps the alternating layout, giving six elements in all.
        Dim t = {
"155-0031",	"東京都" + vbTab + "世田谷区" + vbTab + "北沢",
"155-0032",	"東京都" + vbTab + "世田谷区" + vbTab + "代沢",
"155-0033",	"東京都" + vbTab + "世田谷区" + vbTab + "代田"
}
        ' Returns yubinSub's result for this three-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 156-prefixed codes in 世田谷区 with twelve pairs, in the runs 0041–0045 and 0051–0057.
    ''' </summary>
    Private Function yubinListProc156(iCode As String) As String
        ' 桜 at 156-0053 and 桜丘 at 156-0054 differ only by a trailing character. Comparing by
        ' prefix rather than whole text would confuse them.
        Dim t = {
"156-0041",	"東京都" + vbTab + "世田谷区" + vbTab + "大原",
"156-0042",	"東京都" + vbTab + "世田谷区" + vbTab + "羽根木",
"156-0043",	"東京都" + vbTab + "世田谷区" + vbTab + "松原",
"156-0044",	"東京都" + vbTab + "世田谷区" + vbTab + "赤堤",
"156-0045",	"東京都" + vbTab + "世田谷区" + vbTab + "桜上水",
"156-0051",	"東京都" + vbTab + "世田谷区" + vbTab + "宮坂",
"156-0052",	"東京都" + vbTab + "世田谷区" + vbTab + "経堂",
"156-0053",	"東京都" + vbTab + "世田谷区" + vbTab + "桜",
"156-0054",	"東京都" + vbTab + "世田谷区" + vbTab + "桜丘",
"156-0055",	"東京都" + vbTab + "世田谷区" + vbTab + "船橋",
"156-0056",	"東京都" + vbTab + "世田谷区" + vbTab + "八幡山",
"156-0057",	"東京都" + vbTab + "世田谷区" + vbTab + "上北沢"
}
        ' Returns yubinSub's result for this twelve-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 157-prefixed codes in 世田谷区 with 15 pairs, in the runs 0061–0068 and 0071–0077.
    ''' </summary>
    Private Function yubinListProc157(iCode As String) As String
        ' 砧 at 157-0073 and 砧公園 at 157-0075 are separate rows whose towns share a leading
        ' character.
        Dim t = {
"157-0061",	"東京都" + vbTab + "世田谷区" + vbTab + "北烏山",
"157-0062",	"東京都" + vbTab + "世田谷区" + vbTab + "南烏山",
"157-0063",	"東京都" + vbTab + "世田谷区" + vbTab + "粕谷",
"157-0064",	"東京都" + vbTab + "世田谷区" + vbTab + "給田",
"157-0065",	"東京都" + vbTab + "世田谷区" + vbTab + "上祖師谷",
"157-0066",	"東京都" + vbTab + "世田谷区" + vbTab + "成城",
"157-0067",	"東京都" + vbTab + "世田谷区" + vbTab + "喜多見",
"157-0068",	"東京都" + vbTab + "世田谷区" + vbTab + "宇奈根",
"157-0071",	"東京都" + vbTab + "世田谷区" + vbTab + "千歳台",
"157-0072",	"東京都" + vbTab + "世田谷区" + vbTab + "祖師谷",
"157-0073",	"東京都" + vbTab + "世田谷区" + vbTab + "砧",
"157-0074",	"東京都" + vbTab + "世田谷区" + vbTab + "大蔵",
"157-0075",	"東京都" + vbTab + "世田谷区" + vbTab + "砧公園",
"157-0076",	"東京都" + vbTab + "世田谷区" + vbTab + "岡本",
"157-0077",	"東京都" + vbTab + "世田谷区" + vbTab + "鎌田"
}
        ' Returns yubinSub's result for this 15-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

    ''' <summary>
    ''' Covers 158-prefixed codes in 世田谷区 with 15 pairs, in the runs 0081–0087 and 0091–0098.
    ''' </summary>
    Private Function yubinListProc158(iCode As String) As String
        ' This table ends the 世田谷区 range in this class file. Its codes stay in ascending order,
        ' from 深沢 at 158-0081 through 上用賀 at 158-0098.
        Dim t = {
"158-0081",	"東京都" + vbTab + "世田谷区" + vbTab + "深沢",
"158-0082",	"東京都" + vbTab + "世田谷区" + vbTab + "等々力",
"158-0083",	"東京都" + vbTab + "世田谷区" + vbTab + "奥沢",
"158-0084",	"東京都" + vbTab + "世田谷区" + vbTab + "東玉川",
"158-0085",	"東京都" + vbTab + "世田谷区" + vbTab + "玉川田園調布",
"158-0086",	"東京都" + vbTab + "世田谷区" + vbTab + "尾山台",
"158-0087",	"東京都" + vbTab + "世田谷区" + vbTab + "玉堤",
"158-0091",	"東京都" + vbTab + "世田谷区" + vbTab + "中町",
"158-0092",	"東京都" + vbTab + "世田谷区" + vbTab + "野毛",
"158-0093",	"東京都" + vbTab + "世田谷区" + vbTab + "上野毛",
"158-0094",	"東京都" + vbTab + "世田谷区" + vbTab + "玉川",
"158-0095",	"東京都" + vbTab + "世田谷区" + vbTab + "瀬田",
"158-0096",	"東京都" + vbTab + "世田谷区" + vbTab + "玉川台",
"158-0097",	"東京都" + vbTab + "世田谷区" + vbTab + "用賀",
"158-0098",	"東京都" + vbTab + "世田谷区" + vbTab + "上用賀"
}
        ' Returns yubinSub's result for this 15-pair table unchanged.
        Return yubinSub(iCode, t)
    End Function

End Class
