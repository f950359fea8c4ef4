' Holds a postal-code table for Hiroshima Prefecture codes beginning 732 through 736, with one
' private function per three-digit prefix. Each function builds a flat string array that
' alternates a hyphenated seven-digit code with a value of three tab-separated fields: prefecture,
' city or district, and town area. It passes that array with the caller's iCode to yubinSub and
' returns yubinSub's result unchanged. The functions share no state and build a fresh array on
' every call, so each table can be edited on its own. In every table the codes run in
' non-decreasing order, and the first pair is the prefix's -0000 code with an empty town field.
Partial Public Class fc郵便番号辞書

    ''' <summary>汎用読み込み関数(〜広島)</summary>
    Private Function yubinListProc732(iCode As String) As String

        ' Pairs are positional: each code sits at an even index and its value at the next odd
        ' index, so adding or removing a single element would shift every later pair onto the
        ' wrong partner. This prefix spans two wards. 732-0000 to 732-0068 map to 広島市東区, and
        ' 732-0801 to 732-0828 map to 広島市南区. For example, "732-0801" pairs with "広島県" & vbTab &
        ' "広島市南区" & vbTab & "東駅町", which splits on its two tabs into exactly three fields.
        Return yubinSub(iCode, New String() {
                "732-0000", "広島県" & vbTab & "広島市東区" & vbTab & "",
                "732-0001", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂惣田",
                "732-0002", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂山根",
                "732-0003", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂中町",
                "732-0004", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂山崎町",
                "732-0005", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂桜東町",
                "732-0006", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂桜西町",
                "732-0007", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂桜上町",
                "732-0008", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂くるめ木",
                "732-0009", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂千足",
                "732-0011", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂町",
                "732-0012", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂新町",
                "732-0013", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂南",
                "732-0014", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂大上",
                "732-0015", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂城山町",
                "732-0016", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂出江",
                "732-0017", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂数甲",
                "732-0018", "広島県" & vbTab & "広島市東区" & vbTab & "戸坂長尾台",
                "732-0021", "広島県" & vbTab & "広島市東区" & vbTab & "中山新町",
                "732-0022", "広島県" & vbTab & "広島市東区" & vbTab & "中山鏡が丘",
                "732-0023", "広島県" & vbTab & "広島市東区" & vbTab & "中山東",
                "732-0024", "広島県" & vbTab & "広島市東区" & vbTab & "中山南",
                "732-0025", "広島県" & vbTab & "広島市東区" & vbTab & "中山西",
                "732-0026", "広島県" & vbTab & "広島市東区" & vbTab & "中山中町",
                "732-0027", "広島県" & vbTab & "広島市東区" & vbTab & "中山上",
                "732-0028", "広島県" & vbTab & "広島市東区" & vbTab & "中山北町",
                "732-0029", "広島県" & vbTab & "広島市東区" & vbTab & "福田",
                "732-0031", "広島県" & vbTab & "広島市東区" & vbTab & "馬木",
                "732-0032", "広島県" & vbTab & "広島市東区" & vbTab & "上温品",
                "732-0033", "広島県" & vbTab & "広島市東区" & vbTab & "温品",
                "732-0034", "広島県" & vbTab & "広島市東区" & vbTab & "温品町",
                "732-0035", "広島県" & vbTab & "広島市東区" & vbTab & "馬木町",
                "732-0036", "広島県" & vbTab & "広島市東区" & vbTab & "福田町",
                "732-0041", "広島県" & vbTab & "広島市東区" & vbTab & "矢賀町",
                "732-0042", "広島県" & vbTab & "広島市東区" & vbTab & "矢賀",
                "732-0043", "広島県" & vbTab & "広島市東区" & vbTab & "東山町",
                "732-0044", "広島県" & vbTab & "広島市東区" & vbTab & "矢賀新町",
                "732-0045", "広島県" & vbTab & "広島市東区" & vbTab & "曙",
                "732-0046", "広島県" & vbTab & "広島市東区" & vbTab & "尾長東",
                "732-0047", "広島県" & vbTab & "広島市東区" & vbTab & "尾長西",
                "732-0048", "広島県" & vbTab & "広島市東区" & vbTab & "山根町",
                "732-0049", "広島県" & vbTab & "広島市東区" & vbTab & "尾長町",
                "732-0051", "広島県" & vbTab & "広島市東区" & vbTab & "光が丘",
                "732-0052", "広島県" & vbTab & "広島市東区" & vbTab & "光町",
                "732-0053", "広島県" & vbTab & "広島市東区" & vbTab & "若草町",
                "732-0054", "広島県" & vbTab & "広島市東区" & vbTab & "愛宕町",
                "732-0055", "広島県" & vbTab & "広島市東区" & vbTab & "東蟹屋町",
                "732-0056", "広島県" & vbTab & "広島市東区" & vbTab & "上大須賀町",
                "732-0057", "広島県" & vbTab & "広島市東区" & vbTab & "二葉の里",
                "732-0061", "広島県" & vbTab & "広島市東区" & vbTab & "牛田山",
                "732-0062", "広島県" & vbTab & "広島市東区" & vbTab & "牛田早稲田",
                "732-0063", "広島県" & vbTab & "広島市東区" & vbTab & "牛田東",
                "732-0064", "広島県" & vbTab & "広島市東区" & vbTab & "牛田南",
                "732-0065", "広島県" & vbTab & "広島市東区" & vbTab & "牛田中",
                "732-0066", "広島県" & vbTab & "広島市東区" & vbTab & "牛田本町",
                "732-0067", "広島県" & vbTab & "広島市東区" & vbTab & "牛田旭",
                "732-0068", "広島県" & vbTab & "広島市東区" & vbTab & "牛田新町",
                "732-0801", "広島県" & vbTab & "広島市南区" & vbTab & "東駅町",
                "732-0802", "広島県" & vbTab & "広島市南区" & vbTab & "大州",
                "732-0803", "広島県" & vbTab & "広島市南区" & vbTab & "南蟹屋",
                "732-0804", "広島県" & vbTab & "広島市南区" & vbTab & "西蟹屋",
                "732-0805", "広島県" & vbTab & "広島市南区" & vbTab & "東荒神町",
                "732-0806", "広島県" & vbTab & "広島市南区" & vbTab & "西荒神町",
                "732-0807", "広島県" & vbTab & "広島市南区" & vbTab & "荒神町",
                "732-0811", "広島県" & vbTab & "広島市南区" & vbTab & "段原",
                "732-0812", "広島県" & vbTab & "広島市南区" & vbTab & "段原日出町",
                "732-0813", "広島県" & vbTab & "広島市南区" & vbTab & "段原山崎町",
                "732-0814", "広島県" & vbTab & "広島市南区" & vbTab & "段原南",
                "732-0815", "広島県" & vbTab & "広島市南区" & vbTab & "比治山公園",
                "732-0816", "広島県" & vbTab & "広島市南区" & vbTab & "比治山本町",
                "732-0817", "広島県" & vbTab & "広島市南区" & vbTab & "比治山町",
                "732-0818", "広島県" & vbTab & "広島市南区" & vbTab & "段原日出",
                "732-0819", "広島県" & vbTab & "広島市南区" & vbTab & "段原山崎",
                "732-0821", "広島県" & vbTab & "広島市南区" & vbTab & "大須賀町",
                "732-0822", "広島県" & vbTab & "広島市南区" & vbTab & "松原町",
                "732-0823", "広島県" & vbTab & "広島市南区" & vbTab & "猿猴橋町",
                "732-0824", "広島県" & vbTab & "広島市南区" & vbTab & "的場町",
                "732-0825", "広島県" & vbTab & "広島市南区" & vbTab & "金屋町",
                "732-0826", "広島県" & vbTab & "広島市南区" & vbTab & "松川町",
                "732-0827", "広島県" & vbTab & "広島市南区" & vbTab & "稲荷町",
                "732-0828", "広島県" & vbTab & "広島市南区" & vbTab & "京橋町"
                })

    End Function

    ''' <summary>汎用読み込み関数(広島〜)</summary>
    Private Function yubinListProc733(iCode As String) As String

        ' Every value in this table names 広島市西区, in two numbered blocks: 733-0001 to 733-0037,
        ' then 733-0801 to 733-0877. Numbers skipped inside a block, such as 733-0008 to 733-0010,
        ' simply have no pair here. Near-identical towns stay separate keys, for example 733-0034
        ' 南観音町 and 733-0035 南観音. Any new row must be inserted as a complete code/value pair to
        ' keep the alternation intact.
        Return yubinSub(iCode, New String() {
                "733-0000", "広島県" & vbTab & "広島市西区" & vbTab & "",
                "733-0001", "広島県" & vbTab & "広島市西区" & vbTab & "大芝",
                "733-0002", "広島県" & vbTab & "広島市西区" & vbTab & "楠木町",
                "733-0003", "広島県" & vbTab & "広島市西区" & vbTab & "三篠町",
                "733-0004", "広島県" & vbTab & "広島市西区" & vbTab & "打越町",
                "733-0005", "広島県" & vbTab & "広島市西区" & vbTab & "三滝町",
                "733-0006", "広島県" & vbTab & "広島市西区" & vbTab & "三篠北町",
                "733-0007", "広島県" & vbTab & "広島市西区" & vbTab & "大宮",
                "733-0011", "広島県" & vbTab & "広島市西区" & vbTab & "横川町",
                "733-0012", "広島県" & vbTab & "広島市西区" & vbTab & "中広町",
                "733-0013", "広島県" & vbTab & "広島市西区" & vbTab & "横川新町",
                "733-0021", "広島県" & vbTab & "広島市西区" & vbTab & "上天満町",
                "733-0022", "広島県" & vbTab & "広島市西区" & vbTab & "天満町",
                "733-0023", "広島県" & vbTab & "広島市西区" & vbTab & "都町",
                "733-0024", "広島県" & vbTab & "広島市西区" & vbTab & "福島町",
                "733-0025", "広島県" & vbTab & "広島市西区" & vbTab & "小河内町",
                "733-0031", "広島県" & vbTab & "広島市西区" & vbTab & "観音町",
                "733-0032", "広島県" & vbTab & "広島市西区" & vbTab & "東観音町",
                "733-0033", "広島県" & vbTab & "広島市西区" & vbTab & "観音本町",
                "733-0034", "広島県" & vbTab & "広島市西区" & vbTab & "南観音町",
                "733-0035", "広島県" & vbTab & "広島市西区" & vbTab & "南観音",
                "733-0036", "広島県" & vbTab & "広島市西区" & vbTab & "観音新町",
                "733-0037", "広島県" & vbTab & "広島市西区" & vbTab & "西観音町",
                "733-0801", "広島県" & vbTab & "広島市西区" & vbTab & "新庄町",
                "733-0802", "広島県" & vbTab & "広島市西区" & vbTab & "三滝本町",
                "733-0803", "広島県" & vbTab & "広島市西区" & vbTab & "竜王町",
                "733-0804", "広島県" & vbTab & "広島市西区" & vbTab & "山手町",
                "733-0805", "広島県" & vbTab & "広島市西区" & vbTab & "三滝山",
                "733-0811", "広島県" & vbTab & "広島市西区" & vbTab & "己斐東",
                "733-0812", "広島県" & vbTab & "広島市西区" & vbTab & "己斐本町",
                "733-0813", "広島県" & vbTab & "広島市西区" & vbTab & "己斐中",
                "733-0814", "広島県" & vbTab & "広島市西区" & vbTab & "己斐西町",
                "733-0815", "広島県" & vbTab & "広島市西区" & vbTab & "己斐上",
                "733-0816", "広島県" & vbTab & "広島市西区" & vbTab & "己斐大迫",
                "733-0821", "広島県" & vbTab & "広島市西区" & vbTab & "庚午北",
                "733-0822", "広島県" & vbTab & "広島市西区" & vbTab & "庚午中",
                "733-0823", "広島県" & vbTab & "広島市西区" & vbTab & "庚午南",
                "733-0831", "広島県" & vbTab & "広島市西区" & vbTab & "扇",
                "733-0832", "広島県" & vbTab & "広島市西区" & vbTab & "草津港",
                "733-0833", "広島県" & vbTab & "広島市西区" & vbTab & "商工センター",
                "733-0834", "広島県" & vbTab & "広島市西区" & vbTab & "草津新町",
                "733-0841", "広島県" & vbTab & "広島市西区" & vbTab & "井口明神",
                "733-0842", "広島県" & vbTab & "広島市西区" & vbTab & "井口",
                "733-0843", "広島県" & vbTab & "広島市西区" & vbTab & "井口鈴が台",
                "733-0844", "広島県" & vbTab & "広島市西区" & vbTab & "井口台",
                "733-0845", "広島県" & vbTab & "広島市西区" & vbTab & "井口町",
                "733-0851", "広島県" & vbTab & "広島市西区" & vbTab & "田方",
                "733-0852", "広島県" & vbTab & "広島市西区" & vbTab & "鈴が峰町",
                "733-0853", "広島県" & vbTab & "広島市西区" & vbTab & "山田新町",
                "733-0854", "広島県" & vbTab & "広島市西区" & vbTab & "山田町",
                "733-0861", "広島県" & vbTab & "広島市西区" & vbTab & "草津東",
                "733-0862", "広島県" & vbTab & "広島市西区" & vbTab & "草津浜町",
                "733-0863", "広島県" & vbTab & "広島市西区" & vbTab & "草津南",
                "733-0864", "広島県" & vbTab & "広島市西区" & vbTab & "草津梅が台",
                "733-0865", "広島県" & vbTab & "広島市西区" & vbTab & "草津本町",
                "733-0871", "広島県" & vbTab & "広島市西区" & vbTab & "高須",
                "733-0872", "広島県" & vbTab & "広島市西区" & vbTab & "古江東町",
                "733-0873", "広島県" & vbTab & "広島市西区" & vbTab & "古江新町",
                "733-0874", "広島県" & vbTab & "広島市西区" & vbTab & "古江西町",
                "733-0875", "広島県" & vbTab & "広島市西区" & vbTab & "古江上",
                "733-0876", "広島県" & vbTab & "広島市西区" & vbTab & "高須台",
                "733-0877", "広島県" & vbTab & "広島市西区" & vbTab & "古田台"
                })

    End Function

    ''' <summary>汎用読み込み関数(広島〜)</summary>
    Private Function yubinListProc734(iCode As String) As String

        ' This prefix mixes two municipalities. 広島市南区 runs up to 734-0064, and 呉市 starts at
        ' 734-0101. The 呉市 rows carry compound names such as 豊浜町豊島 in the third field, so that
        ' field can hold more than one name level. The value strings always keep exactly two vbTab
        ' separators, with the empty town of the -0000 row included.
        Return yubinSub(iCode, New String() {
                "734-0000", "広島県" & vbTab & "広島市南区" & vbTab & "",
                "734-0001", "広島県" & vbTab & "広島市南区" & vbTab & "出汐",
                "734-0002", "広島県" & vbTab & "広島市南区" & vbTab & "西旭町",
                "734-0003", "広島県" & vbTab & "広島市南区" & vbTab & "宇品東",
                "734-0004", "広島県" & vbTab & "広島市南区" & vbTab & "宇品神田",
                "734-0005", "広島県" & vbTab & "広島市南区" & vbTab & "翠",
                "734-0006", "広島県" & vbTab & "広島市南区" & vbTab & "西翠町",
                "734-0007", "広島県" & vbTab & "広島市南区" & vbTab & "皆実町",
                "734-0011", "広島県" & vbTab & "広島市南区" & vbTab & "宇品海岸",
                "734-0012", "広島県" & vbTab & "広島市南区" & vbTab & "元宇品町",
                "734-0013", "広島県" & vbTab & "広島市南区" & vbTab & "出島",
                "734-0014", "広島県" & vbTab & "広島市南区" & vbTab & "宇品西",
                "734-0015", "広島県" & vbTab & "広島市南区" & vbTab & "宇品御幸",
                "734-0016", "広島県" & vbTab & "広島市南区" & vbTab & "宇品町",
                "734-0017", "広島県" & vbTab & "広島市南区" & vbTab & "似島町",
                "734-0021", "広島県" & vbTab & "広島市南区" & vbTab & "上東雲町",
                "734-0022", "広島県" & vbTab & "広島市南区" & vbTab & "東雲",
                "734-0023", "広島県" & vbTab & "広島市南区" & vbTab & "東雲本町",
                "734-0024", "広島県" & vbTab & "広島市南区" & vbTab & "仁保新町",
                "734-0025", "広島県" & vbTab & "広島市南区" & vbTab & "東本浦町",
                "734-0026", "広島県" & vbTab & "広島市南区" & vbTab & "仁保",
                "734-0027", "広島県" & vbTab & "広島市南区" & vbTab & "仁保南",
                "734-0031", "広島県" & vbTab & "広島市南区" & vbTab & "日宇那町",
                "734-0032", "広島県" & vbTab & "広島市南区" & vbTab & "楠那町",
                "734-0033", "広島県" & vbTab & "広島市南区" & vbTab & "丹那新町",
                "734-0034", "広島県" & vbTab & "広島市南区" & vbTab & "丹那町",
                "734-0035", "広島県" & vbTab & "広島市南区" & vbTab & "山城町",
                "734-0036", "広島県" & vbTab & "広島市南区" & vbTab & "旭",
                "734-0037", "広島県" & vbTab & "広島市南区" & vbTab & "霞",
                "734-0041", "広島県" & vbTab & "広島市南区" & vbTab & "黄金山町",
                "734-0042", "広島県" & vbTab & "広島市南区" & vbTab & "北大河町",
                "734-0043", "広島県" & vbTab & "広島市南区" & vbTab & "南大河町",
                "734-0044", "広島県" & vbTab & "広島市南区" & vbTab & "西霞町",
                "734-0045", "広島県" & vbTab & "広島市南区" & vbTab & "西本浦町",
                "734-0046", "広島県" & vbTab & "広島市南区" & vbTab & "東霞町",
                "734-0047", "広島県" & vbTab & "広島市南区" & vbTab & "本浦町",
                "734-0051", "広島県" & vbTab & "広島市南区" & vbTab & "東青崎町",
                "734-0052", "広島県" & vbTab & "広島市南区" & vbTab & "堀越",
                "734-0053", "広島県" & vbTab & "広島市南区" & vbTab & "青崎",
                "734-0054", "広島県" & vbTab & "広島市南区" & vbTab & "月見町",
                "734-0055", "広島県" & vbTab & "広島市南区" & vbTab & "向洋新町",
                "734-0056", "広島県" & vbTab & "広島市南区" & vbTab & "向洋沖町",
                "734-0057", "広島県" & vbTab & "広島市南区" & vbTab & "仁保沖町",
                "734-0061", "広島県" & vbTab & "広島市南区" & vbTab & "向洋中町",
                "734-0062", "広島県" & vbTab & "広島市南区" & vbTab & "向洋本町",
                "734-0063", "広島県" & vbTab & "広島市南区" & vbTab & "向洋大原町",
                "734-0064", "広島県" & vbTab & "広島市南区" & vbTab & "小磯町",
                "734-0101", "広島県" & vbTab & "呉市" & vbTab & "豊浜町豊島",
                "734-0102", "広島県" & vbTab & "呉市" & vbTab & "豊浜町大浜",
                "734-0103", "広島県" & vbTab & "呉市" & vbTab & "豊浜町斎島",
                "734-0301", "広島県" & vbTab & "呉市" & vbTab & "豊町大長",
                "734-0302", "広島県" & vbTab & "呉市" & vbTab & "豊町御手洗",
                "734-0303", "広島県" & vbTab & "呉市" & vbTab & "豊町沖友",
                "734-0304", "広島県" & vbTab & "呉市" & vbTab & "豊町久比"
                })

    End Function

    ''' <summary>
    ''' Supplies the 735 table to yubinSub in the same code/value layout as the other functions.
    ''' Every row here has the same prefecture and municipality, 安芸郡府中町, so only the third field
    ''' varies between entries.
    ''' </summary>
    Private Function yubinListProc735(iCode As String) As String

        ' The codes run from 735-0000 to 735-0029 with no 735-0010 or 735-0020. Town names are
        ' stored exactly as written, including ケ in names like 桜ケ丘, so any text comparison against
        ' these values sees that character as given.
        Return yubinSub(iCode, New String() {
                "735-0000", "広島県" & vbTab & "安芸郡府中町" & vbTab & "",
                "735-0001", "広島県" & vbTab & "安芸郡府中町" & vbTab & "桜ケ丘",
                "735-0002", "広島県" & vbTab & "安芸郡府中町" & vbTab & "清水ケ丘",
                "735-0003", "広島県" & vbTab & "安芸郡府中町" & vbTab & "みくまり",
                "735-0004", "広島県" & vbTab & "安芸郡府中町" & vbTab & "山田",
                "735-0005", "広島県" & vbTab & "安芸郡府中町" & vbTab & "宮の町",
                "735-0006", "広島県" & vbTab & "安芸郡府中町" & vbTab & "本町",
                "735-0007", "広島県" & vbTab & "安芸郡府中町" & vbTab & "石井城",
                "735-0008", "広島県" & vbTab & "安芸郡府中町" & vbTab & "鶴江",
                "735-0009", "広島県" & vbTab & "安芸郡府中町" & vbTab & "城ケ丘",
                "735-0011", "広島県" & vbTab & "安芸郡府中町" & vbTab & "瀬戸ハイム",
                "735-0012", "広島県" & vbTab & "安芸郡府中町" & vbTab & "八幡",
                "735-0013", "広島県" & vbTab & "安芸郡府中町" & vbTab & "浜田",
                "735-0014", "広島県" & vbTab & "安芸郡府中町" & vbTab & "柳ケ丘",
                "735-0015", "広島県" & vbTab & "安芸郡府中町" & vbTab & "青崎東",
                "735-0016", "広島県" & vbTab & "安芸郡府中町" & vbTab & "青崎中",
                "735-0017", "広島県" & vbTab & "安芸郡府中町" & vbTab & "青崎南",
                "735-0021", "広島県" & vbTab & "安芸郡府中町" & vbTab & "大須",
                "735-0022", "広島県" & vbTab & "安芸郡府中町" & vbTab & "大通",
                "735-0023", "広島県" & vbTab & "安芸郡府中町" & vbTab & "浜田本町",
                "735-0024", "広島県" & vbTab & "安芸郡府中町" & vbTab & "緑ケ丘",
                "735-0025", "広島県" & vbTab & "安芸郡府中町" & vbTab & "鹿籠",
                "735-0026", "広島県" & vbTab & "安芸郡府中町" & vbTab & "桃山",
                "735-0027", "広島県" & vbTab & "安芸郡府中町" & vbTab & "千代",
                "735-0028", "広島県" & vbTab & "安芸郡府中町" & vbTab & "新地",
                "735-0029", "広島県" & vbTab & "安芸郡府中町" & vbTab & "茂陰"
                })

    End Function

    ''' <summary>
    ''' Supplies the 736 table to yubinSub. This prefix covers two municipalities, 安芸郡海田町 and
    ''' 広島市安芸区, which the third comment below describes by code range.
    ''' </summary>
    Private Function yubinListProc736(iCode As String) As String

        ' "736-0000" appears twice, first paired with 広島市安芸区 and then with 安芸郡海田町, because both
        ' municipalities share this prefix. The array therefore holds two entries for one code,
        ' and their relative order is all that tells them apart to yubinSub. 安芸郡海田町 covers
        ' 736-0001 to 736-0071, and 広島市安芸区 resumes at 736-0081 to 736-0089.
        Return yubinSub(iCode, New String() {
                "736-0000", "広島県" & vbTab & "広島市安芸区" & vbTab & "",
                "736-0000", "広島県" & vbTab & "安芸郡海田町" & vbTab & "",
                "736-0001", "広島県" & vbTab & "安芸郡海田町" & vbTab & "砂走",
                "736-0002", "広島県" & vbTab & "安芸郡海田町" & vbTab & "国信",
                "736-0003", "広島県" & vbTab & "安芸郡海田町" & vbTab & "曽田",
                "736-0004", "広島県" & vbTab & "安芸郡海田町" & vbTab & "石原",
                "736-0005", "広島県" & vbTab & "安芸郡海田町" & vbTab & "畝",
                "736-0011", "広島県" & vbTab & "安芸郡海田町" & vbTab & "寺迫",
                "736-0012", "広島県" & vbTab & "安芸郡海田町" & vbTab & "稲葉",
                "736-0013", "広島県" & vbTab & "安芸郡海田町" & vbTab & "東",
                "736-0014", "広島県" & vbTab & "安芸郡海田町" & vbTab & "三迫",
                "736-0021", "広島県" & vbTab & "安芸郡海田町" & vbTab & "成本",
                "736-0022", "広島県" & vbTab & "安芸郡海田町" & vbTab & "蟹原",
                "736-0023", "広島県" & vbTab & "安芸郡海田町" & vbTab & "浜角",
                "736-0024", "広島県" & vbTab & "安芸郡海田町" & vbTab & "西浜",
                "736-0025", "広島県" & vbTab & "安芸郡海田町" & vbTab & "大立町",
                "736-0026", "広島県" & vbTab & "安芸郡海田町" & vbTab & "幸町",
                "736-0031", "広島県" & vbTab & "安芸郡海田町" & vbTab & "曙町",
                "736-0032", "広島県" & vbTab & "安芸郡海田町" & vbTab & "南幸町",
                "736-0033", "広島県" & vbTab & "安芸郡海田町" & vbTab & "南本町",
                "736-0034", "広島県" & vbTab & "安芸郡海田町" & vbTab & "月見町",
                "736-0035", "広島県" & vbTab & "安芸郡海田町" & vbTab & "日の出町",
                "736-0041", "広島県" & vbTab & "安芸郡海田町" & vbTab & "大正町",
                "736-0042", "広島県" & vbTab & "安芸郡海田町" & vbTab & "南大正町",
                "736-0043", "広島県" & vbTab & "安芸郡海田町" & vbTab & "栄町",
                "736-0044", "広島県" & vbTab & "安芸郡海田町" & vbTab & "南堀川町",
                "736-0045", "広島県" & vbTab & "安芸郡海田町" & vbTab & "堀川町",
                "736-0046", "広島県" & vbTab & "安芸郡海田町" & vbTab & "窪町",
                "736-0051", "広島県" & vbTab & "安芸郡海田町" & vbTab & "つくも町",
                "736-0052", "広島県" & vbTab & "安芸郡海田町" & vbTab & "南つくも町",
                "736-0053", "広島県" & vbTab & "安芸郡海田町" & vbTab & "寿町",
                "736-0054", "広島県" & vbTab & "安芸郡海田町" & vbTab & "西明神町",
                "736-0055", "広島県" & vbTab & "安芸郡海田町" & vbTab & "南明神町",
                "736-0056", "広島県" & vbTab & "安芸郡海田町" & vbTab & "明神町",
                "736-0061", "広島県" & vbTab & "安芸郡海田町" & vbTab & "上市",
                "736-0062", "広島県" & vbTab & "安芸郡海田町" & vbTab & "昭和町",
                "736-0063", "広島県" & vbTab & "安芸郡海田町" & vbTab & "東昭和町",
                "736-0064", "広島県" & vbTab & "安芸郡海田町" & vbTab & "昭和中町",
                "736-0065", "広島県" & vbTab & "安芸郡海田町" & vbTab & "南昭和町",
                "736-0066", "広島県" & vbTab & "安芸郡海田町" & vbTab & "中店",
                "736-0067", "広島県" & vbTab & "安芸郡海田町" & vbTab & "稲荷町",
                "736-0068", "広島県" & vbTab & "安芸郡海田町" & vbTab & "新町",
                "736-0071", "広島県" & vbTab & "安芸郡海田町" & vbTab & "東海田",
                "736-0081", "広島県" & vbTab & "広島市安芸区" & vbTab & "船越",
                "736-0082", "広島県" & vbTab & "広島市安芸区" & vbTab & "船越南",
                "736-0083", "広島県" & vbTab & "広島市安芸区" & vbTab & "矢野東",
                "736-0084", "広島県" & vbTab & "広島市安芸区" & vbTab & "矢野新町",
                "736-0085", "広島県" & vbTab & "広島市安芸区" & vbTab & "矢野西",
                "736-0086", "広島県" & vbTab & "広島市安芸区" & vbTab & "矢野南",
                "736-0087", "広島県" & vbTab & "広島市安芸区" & vbTab & "矢野町",
                "736-0088", "広島県" & vbTab & "広島市安芸区" & vbTab & "畑賀",
                "736-0089", "広島県" & vbTab & "広島市安芸区" & vbTab & "畑賀町"
                })

    End Function

End Class
