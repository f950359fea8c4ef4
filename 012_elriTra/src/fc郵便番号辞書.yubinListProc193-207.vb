' Maps Tokyo postal codes with the prefixes 193 to 198 and 201 to 207 to address text, with one
' private function per prefix. Each function builds a string array in which a code such as
' "196-0001" is followed by its value. That value holds three tab-separated fields: prefecture,
' municipality and town. The function then passes the search text and that array to yubinSub and
' returns yubinSub's result unchanged. The functions keep no state of their own, since every array
' is local to its call. Some prefixes hold one municipality and others two, and in the 198 and 206
' lists the blank-town "-0000" row is keyed once for each municipality.
Partial Public Class fc郵便番号辞書

#Region "郵便番号リスト193"
    ''' <summary>
    ''' 193-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc193(iCode As String) As String
        ' Lists is a flat array of pairs. Each even index holds a code and the next odd index
        ' holds its value: Lists(0) is "193-0801" and Lists(1) is its address. Here 37 codes give
        ' 74 elements, the last at index 73. Adding or removing a single string shifts every later
        ' key into a value slot, so entries always go in or out two at a time. Unlike most lists
        ' here, this one has no "193-0000" row. The array is local, so it is built anew on every
        ' call and nothing is shared between calls.
        Dim Lists As String() =
            {
                "193-0801", "東京都" & vbTab & "八王子市" & vbTab & "川口町",
                "193-0802", "東京都" & vbTab & "八王子市" & vbTab & "犬目町",
                "193-0803", "東京都" & vbTab & "八王子市" & vbTab & "楢原町",
                "193-0804", "東京都" & vbTab & "八王子市" & vbTab & "清川町",
                "193-0811", "東京都" & vbTab & "八王子市" & vbTab & "上壱分方町",
                "193-0812", "東京都" & vbTab & "八王子市" & vbTab & "諏訪町",
                "193-0813", "東京都" & vbTab & "八王子市" & vbTab & "四谷町",
                "193-0814", "東京都" & vbTab & "八王子市" & vbTab & "泉町",
                "193-0815", "東京都" & vbTab & "八王子市" & vbTab & "叶谷町",
                "193-0816", "東京都" & vbTab & "八王子市" & vbTab & "大楽寺町",
                "193-0821", "東京都" & vbTab & "八王子市" & vbTab & "川町",
                "193-0822", "東京都" & vbTab & "八王子市" & vbTab & "弐分方町",
                "193-0823", "東京都" & vbTab & "八王子市" & vbTab & "横川町",
                "193-0824", "東京都" & vbTab & "八王子市" & vbTab & "長房町",
                "193-0825", "東京都" & vbTab & "八王子市" & vbTab & "城山手",
                "193-0826", "東京都" & vbTab & "八王子市" & vbTab & "元八王子町",
                "193-0831", "東京都" & vbTab & "八王子市" & vbTab & "並木町",
                "193-0832", "東京都" & vbTab & "八王子市" & vbTab & "散田町",
                "193-0833", "東京都" & vbTab & "八王子市" & vbTab & "めじろ台",
                "193-0834", "東京都" & vbTab & "八王子市" & vbTab & "東浅川町",
                "193-0835", "東京都" & vbTab & "八王子市" & vbTab & "千人町",
                "193-0836", "東京都" & vbTab & "八王子市" & vbTab & "日吉町",
                "193-0841", "東京都" & vbTab & "八王子市" & vbTab & "裏高尾町",
                "193-0842", "東京都" & vbTab & "八王子市" & vbTab & "西浅川町",
                "193-0843", "東京都" & vbTab & "八王子市" & vbTab & "廿里町",
                "193-0844", "東京都" & vbTab & "八王子市" & vbTab & "高尾町",
                "193-0845", "東京都" & vbTab & "八王子市" & vbTab & "初沢町",
                "193-0846", "東京都" & vbTab & "八王子市" & vbTab & "南浅川町",
                "193-0931", "東京都" & vbTab & "八王子市" & vbTab & "台町",
                "193-0932", "東京都" & vbTab & "八王子市" & vbTab & "緑町",
                "193-0933", "東京都" & vbTab & "八王子市" & vbTab & "山田町",
                "193-0934", "東京都" & vbTab & "八王子市" & vbTab & "小比企町",
                "193-0935", "東京都" & vbTab & "八王子市" & vbTab & "大船町",
                "193-0941", "東京都" & vbTab & "八王子市" & vbTab & "狭間町",
                "193-0942", "東京都" & vbTab & "八王子市" & vbTab & "椚田町",
                "193-0943", "東京都" & vbTab & "八王子市" & vbTab & "寺田町",
                "193-0944", "東京都" & vbTab & "八王子市" & vbTab & "館町"
        }
        ' Every list function ends with this same call, so any change to how yubinSub reads the
        ' pairs must hold for all of these lists at once.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト194"
    ''' <summary>
    ''' 194-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc194(iCode As String) As String
        ' Builds the 194 list. The "194-0000" row ends in & "" so its value still carries two
        ' tabs. Splitting "東京都" & vbTab & "町田市" & vbTab on vbTab gives three fields, the last one
        ' empty. Every row in these lists splits into exactly three fields: prefecture, city or
        ' district-and-town, and town.
        Dim Lists As String() =
            {
                "194-0000", "東京都" & vbTab & "町田市" & vbTab & "",
                "194-0001", "東京都" & vbTab & "町田市" & vbTab & "つくし野",
                "194-0002", "東京都" & vbTab & "町田市" & vbTab & "南つくし野",
                "194-0003", "東京都" & vbTab & "町田市" & vbTab & "小川",
                "194-0004", "東京都" & vbTab & "町田市" & vbTab & "鶴間",
                "194-0011", "東京都" & vbTab & "町田市" & vbTab & "成瀬が丘",
                "194-0012", "東京都" & vbTab & "町田市" & vbTab & "金森",
                "194-0013", "東京都" & vbTab & "町田市" & vbTab & "原町田",
                "194-0014", "東京都" & vbTab & "町田市" & vbTab & "高ケ坂",
                "194-0015", "東京都" & vbTab & "町田市" & vbTab & "金森東",
                "194-0021", "東京都" & vbTab & "町田市" & vbTab & "中町",
                "194-0022", "東京都" & vbTab & "町田市" & vbTab & "森野",
                "194-0023", "東京都" & vbTab & "町田市" & vbTab & "旭町",
                "194-0031", "東京都" & vbTab & "町田市" & vbTab & "南大谷",
                "194-0032", "東京都" & vbTab & "町田市" & vbTab & "本町田",
                "194-0033", "東京都" & vbTab & "町田市" & vbTab & "木曽町",
                "194-0034", "東京都" & vbTab & "町田市" & vbTab & "根岸町",
                "194-0035", "東京都" & vbTab & "町田市" & vbTab & "忠生",
                "194-0036", "東京都" & vbTab & "町田市" & vbTab & "木曽東",
                "194-0037", "東京都" & vbTab & "町田市" & vbTab & "木曽西",
                "194-0038", "東京都" & vbTab & "町田市" & vbTab & "根岸",
                "194-0041", "東京都" & vbTab & "町田市" & vbTab & "玉川学園",
                "194-0042", "東京都" & vbTab & "町田市" & vbTab & "東玉川学園",
                "194-0043", "東京都" & vbTab & "町田市" & vbTab & "成瀬台",
                "194-0044", "東京都" & vbTab & "町田市" & vbTab & "成瀬",
                "194-0045", "東京都" & vbTab & "町田市" & vbTab & "南成瀬",
                "194-0201", "東京都" & vbTab & "町田市" & vbTab & "上小山田町",
                "194-0202", "東京都" & vbTab & "町田市" & vbTab & "下小山田町",
                "194-0203", "東京都" & vbTab & "町田市" & vbTab & "図師町",
                "194-0204", "東京都" & vbTab & "町田市" & vbTab & "小山田桜台",
                "194-0211", "東京都" & vbTab & "町田市" & vbTab & "相原町",
                "194-0212", "東京都" & vbTab & "町田市" & vbTab & "小山町",
                "194-0213", "東京都" & vbTab & "町田市" & vbTab & "常盤町",
                "194-0214", "東京都" & vbTab & "町田市" & vbTab & "矢部町",
                "194-0215", "東京都" & vbTab & "町田市" & vbTab & "小山ケ丘"
        }
        ' Passes iCode untouched, together with the 194 array. Its 35 rows make 70 elements, so
        ' the last value, 小山ケ丘 for "194-0215", sits at index 69. In general, row k holds its code
        ' at index 2k and its value at 2k+1. "194-0215" is row 34, which gives indices 68 and 69.
        ' The codes run in ascending order and jump from 0045 straight to 0201, where 上小山田町 and
        ' the towns after it begin. A code in that gap, such as "194-0100", has no row in this
        ' array that matches it, whatever yubinSub then does with it.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト195"
    ''' <summary>
    ''' 195-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc195(iCode As String) As String
        ' Builds the 195 list, which continues 町田市 from the 194 list. It has no "195-0000" row,
        ' and its codes start at 0051.
        Dim Lists As String() =
            {
                "195-0051", "東京都" & vbTab & "町田市" & vbTab & "真光寺町",
                "195-0052", "東京都" & vbTab & "町田市" & vbTab & "広袴町",
                "195-0053", "東京都" & vbTab & "町田市" & vbTab & "能ヶ谷",
                "195-0054", "東京都" & vbTab & "町田市" & vbTab & "三輪町",
                "195-0055", "東京都" & vbTab & "町田市" & vbTab & "三輪緑山",
                "195-0056", "東京都" & vbTab & "町田市" & vbTab & "広袴",
                "195-0057", "東京都" & vbTab & "町田市" & vbTab & "真光寺",
                "195-0061", "東京都" & vbTab & "町田市" & vbTab & "鶴川",
                "195-0062", "東京都" & vbTab & "町田市" & vbTab & "大蔵町",
                "195-0063", "東京都" & vbTab & "町田市" & vbTab & "野津田町",
                "195-0064", "東京都" & vbTab & "町田市" & vbTab & "小野路町",
                "195-0071", "東京都" & vbTab & "町田市" & vbTab & "金井町",
                "195-0072", "東京都" & vbTab & "町田市" & vbTab & "金井",
                "195-0073", "東京都" & vbTab & "町田市" & vbTab & "薬師台",
                "195-0074", "東京都" & vbTab & "町田市" & vbTab & "山崎町",
                "195-0075", "東京都" & vbTab & "町田市" & vbTab & "山崎"
        }
        ' Hands yubinSub the 195 array of 16 rows, which is 32 elements, the last at index 31. The
        ' codes form three runs: 0051-0057, 0061-0064 and 0071-0075. Several towns come in pairs
        ' with and without a trailing 町, each pair under two codes: 真光寺町 and 真光寺 (0051 and 0057),
        ' 広袴町 and 広袴 (0052 and 0056), 金井町 and 金井 (0071 and 0072), and 山崎町 and 山崎 (0074 and 0075).
        ' So the 町 is what tells those rows apart. An edit that trimmed it would leave two codes
        ' with the same town text.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト196"
    ''' <summary>
    ''' 196-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc196(iCode As String) As String
        ' Builds the 196 list, for 昭島市 only. For example, "196-0012" pairs with "東京都" & vbTab &
        ' "昭島市" & vbTab & "つつじが丘". Town names are not unique across lists: 緑町 is here and in the
        ' 193 list, and 東町 also appears under 197 and 202. Only the code identifies a row.
        Dim Lists As String() =
            {
                "196-0000", "東京都" & vbTab & "昭島市" & vbTab & "",
                "196-0001", "東京都" & vbTab & "昭島市" & vbTab & "美堀町",
                "196-0002", "東京都" & vbTab & "昭島市" & vbTab & "拝島町",
                "196-0003", "東京都" & vbTab & "昭島市" & vbTab & "松原町",
                "196-0004", "東京都" & vbTab & "昭島市" & vbTab & "緑町",
                "196-0011", "東京都" & vbTab & "昭島市" & vbTab & "上川原町",
                "196-0012", "東京都" & vbTab & "昭島市" & vbTab & "つつじが丘",
                "196-0013", "東京都" & vbTab & "昭島市" & vbTab & "大神町",
                "196-0014", "東京都" & vbTab & "昭島市" & vbTab & "田中町",
                "196-0015", "東京都" & vbTab & "昭島市" & vbTab & "昭和町",
                "196-0021", "東京都" & vbTab & "昭島市" & vbTab & "武蔵野",
                "196-0022", "東京都" & vbTab & "昭島市" & vbTab & "中神町",
                "196-0023", "東京都" & vbTab & "昭島市" & vbTab & "築地町",
                "196-0024", "東京都" & vbTab & "昭島市" & vbTab & "宮沢町",
                "196-0025", "東京都" & vbTab & "昭島市" & vbTab & "朝日町",
                "196-0031", "東京都" & vbTab & "昭島市" & vbTab & "福島町",
                "196-0032", "東京都" & vbTab & "昭島市" & vbTab & "郷地町",
                "196-0033", "東京都" & vbTab & "昭島市" & vbTab & "東町",
                "196-0034", "東京都" & vbTab & "昭島市" & vbTab & "玉川町"
        }
        ' Hands yubinSub the 196 array of 19 rows, which is 38 elements. Apart from the "196-0000"
        ' row, the codes run 0001-0004, 0011-0015, 0021-0025 and 0031-0034. Every value begins
        ' with the same "東京都" & vbTab & "昭島市" & vbTab, so only the third field differs between
        ' rows. As a worked case, "196-0034" is row 18, so its key is at index 36 and its value,
        ' ending in 玉川町, is at index 37. That town differs from 玉川 at 205-0024 only by the final
        ' 町.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト197"
    ''' <summary>
    ''' 197-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc197(iCode As String) As String
        ' Builds the 197 list, which covers two cities: 福生市 for 0000-0024 and あきる野市 for 0801-0834.
        ' The "197-0000" row names only 福生市, even though あきる野市 shares the prefix.
        Dim Lists As String() =
            {
                "197-0000", "東京都" & vbTab & "福生市" & vbTab & "",
                "197-0001", "東京都" & vbTab & "福生市" & vbTab & "横田基地内",
                "197-0002", "東京都" & vbTab & "福生市" & vbTab & "熊川二宮",
                "197-0003", "東京都" & vbTab & "福生市" & vbTab & "熊川",
                "197-0004", "東京都" & vbTab & "福生市" & vbTab & "南田園",
                "197-0005", "東京都" & vbTab & "福生市" & vbTab & "北田園",
                "197-0011", "東京都" & vbTab & "福生市" & vbTab & "福生",
                "197-0012", "東京都" & vbTab & "福生市" & vbTab & "加美平",
                "197-0013", "東京都" & vbTab & "福生市" & vbTab & "武蔵野台",
                "197-0014", "東京都" & vbTab & "福生市" & vbTab & "福生二宮",
                "197-0021", "東京都" & vbTab & "福生市" & vbTab & "東町",
                "197-0022", "東京都" & vbTab & "福生市" & vbTab & "本町",
                "197-0023", "東京都" & vbTab & "福生市" & vbTab & "志茂",
                "197-0024", "東京都" & vbTab & "福生市" & vbTab & "牛浜",
                "197-0801", "東京都" & vbTab & "あきる野市" & vbTab & "菅生",
                "197-0802", "東京都" & vbTab & "あきる野市" & vbTab & "草花",
                "197-0803", "東京都" & vbTab & "あきる野市" & vbTab & "瀬戸岡",
                "197-0804", "東京都" & vbTab & "あきる野市" & vbTab & "秋川",
                "197-0811", "東京都" & vbTab & "あきる野市" & vbTab & "原小宮",
                "197-0812", "東京都" & vbTab & "あきる野市" & vbTab & "平沢",
                "197-0813", "東京都" & vbTab & "あきる野市" & vbTab & "平沢東",
                "197-0814", "東京都" & vbTab & "あきる野市" & vbTab & "二宮",
                "197-0815", "東京都" & vbTab & "あきる野市" & vbTab & "二宮東",
                "197-0816", "東京都" & vbTab & "あきる野市" & vbTab & "平沢西",
                "197-0821", "東京都" & vbTab & "あきる野市" & vbTab & "小川",
                "197-0822", "東京都" & vbTab & "あきる野市" & vbTab & "小川東",
                "197-0823", "東京都" & vbTab & "あきる野市" & vbTab & "野辺",
                "197-0824", "東京都" & vbTab & "あきる野市" & vbTab & "切欠",
                "197-0825", "東京都" & vbTab & "あきる野市" & vbTab & "雨間",
                "197-0826", "東京都" & vbTab & "あきる野市" & vbTab & "牛沼",
                "197-0827", "東京都" & vbTab & "あきる野市" & vbTab & "油平",
                "197-0828", "東京都" & vbTab & "あきる野市" & vbTab & "秋留",
                "197-0831", "東京都" & vbTab & "あきる野市" & vbTab & "下代継",
                "197-0832", "東京都" & vbTab & "あきる野市" & vbTab & "上代継",
                "197-0833", "東京都" & vbTab & "あきる野市" & vbTab & "渕上",
                "197-0834", "東京都" & vbTab & "あきる野市" & vbTab & "引田"
        }
        ' Hands yubinSub the 197 array of 36 rows, which is 72 elements. The 14 福生市 rows fill
        ' indices 0 to 27 and the 22 あきる野市 rows fill indices 28 to 71. The city change lines up
        ' with the jump from 0024 to 0801. Town text overlaps within this list: 二宮 at 0814 belongs
        ' to あきる野市, yet it is contained in 熊川二宮 and 福生二宮 of 福生市. A substring match on "二宮" would
        ' therefore pick up rows from both cities. 小川 also appears under two cities, at 197-0821
        ' and 194-0003.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト198"
    ''' <summary>
    ''' 198-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc198(iCode As String) As String
        ' Builds the 198 list, which mixes 青梅市 and 西多摩郡奥多摩町 under one prefix. The key "198-0000"
        ' appears twice, once for each municipality, so keys in this list are not unique. Loading
        ' these pairs into a Dictionary with Add would throw on the second "198-0000". Both rows
        ' have to stay if the list is edited.
        Dim Lists As String() =
            {
                "198-0000", "東京都" & vbTab & "青梅市" & vbTab & "",
                "198-0000", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "",
                "198-0001", "東京都" & vbTab & "青梅市" & vbTab & "成木",
                "198-0002", "東京都" & vbTab & "青梅市" & vbTab & "富岡",
                "198-0003", "東京都" & vbTab & "青梅市" & vbTab & "小曾木",
                "198-0004", "東京都" & vbTab & "青梅市" & vbTab & "根ケ布",
                "198-0005", "東京都" & vbTab & "青梅市" & vbTab & "黒沢",
                "198-0011", "東京都" & vbTab & "青梅市" & vbTab & "塩船",
                "198-0012", "東京都" & vbTab & "青梅市" & vbTab & "谷野",
                "198-0013", "東京都" & vbTab & "青梅市" & vbTab & "木野下",
                "198-0014", "東京都" & vbTab & "青梅市" & vbTab & "大門",
                "198-0015", "東京都" & vbTab & "青梅市" & vbTab & "吹上",
                "198-0021", "東京都" & vbTab & "青梅市" & vbTab & "今寺",
                "198-0022", "東京都" & vbTab & "青梅市" & vbTab & "藤橋",
                "198-0023", "東京都" & vbTab & "青梅市" & vbTab & "今井",
                "198-0024", "東京都" & vbTab & "青梅市" & vbTab & "新町",
                "198-0025", "東京都" & vbTab & "青梅市" & vbTab & "末広町",
                "198-0031", "東京都" & vbTab & "青梅市" & vbTab & "師岡町",
                "198-0032", "東京都" & vbTab & "青梅市" & vbTab & "野上町",
                "198-0036", "東京都" & vbTab & "青梅市" & vbTab & "河辺町",
                "198-0041", "東京都" & vbTab & "青梅市" & vbTab & "勝沼",
                "198-0042", "東京都" & vbTab & "青梅市" & vbTab & "東青梅",
                "198-0043", "東京都" & vbTab & "青梅市" & vbTab & "千ケ瀬町",
                "198-0044", "東京都" & vbTab & "青梅市" & vbTab & "西分町",
                "198-0046", "東京都" & vbTab & "青梅市" & vbTab & "日向和田",
                "198-0051", "東京都" & vbTab & "青梅市" & vbTab & "友田町",
                "198-0052", "東京都" & vbTab & "青梅市" & vbTab & "長淵",
                "198-0053", "東京都" & vbTab & "青梅市" & vbTab & "駒木町",
                "198-0061", "東京都" & vbTab & "青梅市" & vbTab & "畑中",
                "198-0062", "東京都" & vbTab & "青梅市" & vbTab & "和田町",
                "198-0063", "東京都" & vbTab & "青梅市" & vbTab & "梅郷",
                "198-0064", "東京都" & vbTab & "青梅市" & vbTab & "柚木町",
                "198-0081", "東京都" & vbTab & "青梅市" & vbTab & "上町",
                "198-0082", "東京都" & vbTab & "青梅市" & vbTab & "仲町",
                "198-0083", "東京都" & vbTab & "青梅市" & vbTab & "本町",
                "198-0084", "東京都" & vbTab & "青梅市" & vbTab & "住江町",
                "198-0085", "東京都" & vbTab & "青梅市" & vbTab & "滝ノ上町",
                "198-0086", "東京都" & vbTab & "青梅市" & vbTab & "大柳町",
                "198-0087", "東京都" & vbTab & "青梅市" & vbTab & "天ケ瀬町",
                "198-0088", "東京都" & vbTab & "青梅市" & vbTab & "裏宿町",
                "198-0089", "東京都" & vbTab & "青梅市" & vbTab & "森下町",
                "198-0101", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "大丹波",
                "198-0102", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "川井",
                "198-0103", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "梅沢",
                "198-0104", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "丹三郎",
                "198-0105", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "小丹波",
                "198-0106", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "棚沢",
                "198-0107", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "白丸",
                "198-0171", "東京都" & vbTab & "青梅市" & vbTab & "二俣尾",
                "198-0172", "東京都" & vbTab & "青梅市" & vbTab & "沢井",
                "198-0173", "東京都" & vbTab & "青梅市" & vbTab & "御岳本町",
                "198-0174", "東京都" & vbTab & "青梅市" & vbTab & "御岳",
                "198-0175", "東京都" & vbTab & "青梅市" & vbTab & "御岳山",
                "198-0211", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "日原",
                "198-0212", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "氷川",
                "198-0213", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "海沢",
                "198-0221", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "留浦",
                "198-0222", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "境",
                "198-0223", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "原",
                "198-0224", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "河内",
                "198-0225", "東京都" & vbTab & "西多摩郡奥多摩町" & vbTab & "川野"
        }
        ' Hands yubinSub the largest array here: 61 rows, which is 122 elements, made up of 45 青梅市
        ' rows and 16 西多摩郡奥多摩町 rows. The municipality switches back and forth. The rows for
        ' 0101-0107 are 奥多摩町, those for 0171-0175 are 青梅市 again, and those for 0211-0225 are 奥多摩町.
        ' No single code threshold splits the two, so the second field is the only place the
        ' municipality can be read. The duplicate "198-0000" keys sit at indices 0 and 2, with
        ' their values at 1 and 3. A scan from index 0 therefore meets the 青梅市 row first.
        Return yubinSub(iCode, Lists)
    End Function
#End Region


#Region "郵便番号リスト201"
    ''' <summary>
    ''' 201-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc201(iCode As String) As String
        ' Builds the 201 list, for 狛江市 only: 12 codes, stored as 24 array elements.
        Dim Lists As String() =
            {
                "201-0000", "東京都" & vbTab & "狛江市" & vbTab & "",
                "201-0001", "東京都" & vbTab & "狛江市" & vbTab & "西野川",
                "201-0002", "東京都" & vbTab & "狛江市" & vbTab & "東野川",
                "201-0003", "東京都" & vbTab & "狛江市" & vbTab & "和泉本町",
                "201-0004", "東京都" & vbTab & "狛江市" & vbTab & "岩戸北",
                "201-0005", "東京都" & vbTab & "狛江市" & vbTab & "岩戸南",
                "201-0011", "東京都" & vbTab & "狛江市" & vbTab & "西和泉",
                "201-0012", "東京都" & vbTab & "狛江市" & vbTab & "中和泉",
                "201-0013", "東京都" & vbTab & "狛江市" & vbTab & "元和泉",
                "201-0014", "東京都" & vbTab & "狛江市" & vbTab & "東和泉",
                "201-0015", "東京都" & vbTab & "狛江市" & vbTab & "猪方",
                "201-0016", "東京都" & vbTab & "狛江市" & vbTab & "駒井町"
        }
        ' Hands yubinSub the 201 array. Its last element, index 23, is the value for "201-0016",
        ' 駒井町. Apart from the blank-town "201-0000" row at indices 0 and 1, the codes run
        ' 0001-0005 and then 0011-0016. Many town names share stems. 岩戸北 and 岩戸南 share 岩戸. 和泉本町,
        ' 西和泉, 中和泉, 元和泉 and 東和泉 all contain 和泉. A partial search on "和泉" would therefore touch
        ' five rows, while the codes stay distinct.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト202"
    ''' <summary>
    ''' 202-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc202(iCode As String) As String
        ' Builds the 202 list, for 西東京市 only. Its "202-0001" ひばりが丘 is a different place from
        ' 203-0022 ひばりが丘団地 in 東久留米市, so matching on town text alone would mix up the two
        ' municipalities.
        Dim Lists As String() =
            {
                "202-0000", "東京都" & vbTab & "西東京市" & vbTab & "",
                "202-0001", "東京都" & vbTab & "西東京市" & vbTab & "ひばりが丘",
                "202-0002", "東京都" & vbTab & "西東京市" & vbTab & "ひばりが丘北",
                "202-0003", "東京都" & vbTab & "西東京市" & vbTab & "北町",
                "202-0004", "東京都" & vbTab & "西東京市" & vbTab & "下保谷",
                "202-0005", "東京都" & vbTab & "西東京市" & vbTab & "住吉町",
                "202-0006", "東京都" & vbTab & "西東京市" & vbTab & "栄町",
                "202-0011", "東京都" & vbTab & "西東京市" & vbTab & "泉町",
                "202-0012", "東京都" & vbTab & "西東京市" & vbTab & "東町",
                "202-0013", "東京都" & vbTab & "西東京市" & vbTab & "中町",
                "202-0014", "東京都" & vbTab & "西東京市" & vbTab & "富士町",
                "202-0015", "東京都" & vbTab & "西東京市" & vbTab & "保谷町",
                "202-0021", "東京都" & vbTab & "西東京市" & vbTab & "東伏見",
                "202-0022", "東京都" & vbTab & "西東京市" & vbTab & "柳沢",
                "202-0023", "東京都" & vbTab & "西東京市" & vbTab & "新町"
        }
        ' Hands yubinSub the 202 array of 15 rows, which is 30 elements, the last at index 29.
        ' ひばりが丘 at 0001 is a prefix of ひばりが丘北 at 0002. A prefix match on "ひばりが丘" would return both
        ' rows, while an exact match returns only 0001. Town names recur elsewhere too. 泉町 is also
        ' 193-0814 in 八王子市, 新町 is also 198-0024 in 青梅市, and 栄町 is also 205-0002 in 羽村市. In each
        ' case only the municipality field or the code separates them.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト203"
    ''' <summary>
    ''' 203-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc203(iCode As String) As String
        ' Builds the 203 list, for 東久留米市 only. Its codes run in groups of 0001-0004, 0011-0014,
        ' and so on up to 0051-0054.
        Dim Lists As String() =
            {
                "203-0000", "東京都" & vbTab & "東久留米市" & vbTab & "",
                "203-0001", "東京都" & vbTab & "東久留米市" & vbTab & "上の原",
                "203-0002", "東京都" & vbTab & "東久留米市" & vbTab & "神宝町",
                "203-0003", "東京都" & vbTab & "東久留米市" & vbTab & "金山町",
                "203-0004", "東京都" & vbTab & "東久留米市" & vbTab & "氷川台",
                "203-0011", "東京都" & vbTab & "東久留米市" & vbTab & "大門町",
                "203-0012", "東京都" & vbTab & "東久留米市" & vbTab & "浅間町",
                "203-0013", "東京都" & vbTab & "東久留米市" & vbTab & "新川町",
                "203-0014", "東京都" & vbTab & "東久留米市" & vbTab & "東本町",
                "203-0021", "東京都" & vbTab & "東久留米市" & vbTab & "学園町",
                "203-0022", "東京都" & vbTab & "東久留米市" & vbTab & "ひばりが丘団地",
                "203-0023", "東京都" & vbTab & "東久留米市" & vbTab & "南沢",
                "203-0031", "東京都" & vbTab & "東久留米市" & vbTab & "南町",
                "203-0032", "東京都" & vbTab & "東久留米市" & vbTab & "前沢",
                "203-0033", "東京都" & vbTab & "東久留米市" & vbTab & "滝山",
                "203-0034", "東京都" & vbTab & "東久留米市" & vbTab & "弥生",
                "203-0041", "東京都" & vbTab & "東久留米市" & vbTab & "野火止",
                "203-0042", "東京都" & vbTab & "東久留米市" & vbTab & "八幡町",
                "203-0043", "東京都" & vbTab & "東久留米市" & vbTab & "下里",
                "203-0044", "東京都" & vbTab & "東久留米市" & vbTab & "柳窪",
                "203-0051", "東京都" & vbTab & "東久留米市" & vbTab & "小山",
                "203-0052", "東京都" & vbTab & "東久留米市" & vbTab & "幸町",
                "203-0053", "東京都" & vbTab & "東久留米市" & vbTab & "本町",
                "203-0054", "東京都" & vbTab & "東久留米市" & vbTab & "中央町"
        }
        ' Hands yubinSub the 203 array of 24 rows, which is 48 elements. The 0021 group has just
        ' three codes, 0021-0023, while the other groups have four. So the total is 1 + 4 + 4 + 3
        ' + 4 + 4 + 4 = 24, not a plain multiple of four. As a worked case, "203-0054" (中央町) is
        ' row 23, with its key at index 46 and its value at index 47. 本町 at 0053 also appears at
        ' 197-0022 under 福生市 and at 198-0083 under 青梅市.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト204"
    ''' <summary>
    ''' 204-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc204(iCode As String) As String
        ' Builds the 204 list, for 清瀬市 only.
        Dim Lists As String() =
            {
                "204-0000", "東京都" & vbTab & "清瀬市" & vbTab & "",
                "204-0001", "東京都" & vbTab & "清瀬市" & vbTab & "下宿",
                "204-0002", "東京都" & vbTab & "清瀬市" & vbTab & "旭が丘",
                "204-0003", "東京都" & vbTab & "清瀬市" & vbTab & "中里",
                "204-0004", "東京都" & vbTab & "清瀬市" & vbTab & "野塩",
                "204-0011", "東京都" & vbTab & "清瀬市" & vbTab & "下清戸",
                "204-0012", "東京都" & vbTab & "清瀬市" & vbTab & "中清戸",
                "204-0013", "東京都" & vbTab & "清瀬市" & vbTab & "上清戸",
                "204-0021", "東京都" & vbTab & "清瀬市" & vbTab & "元町",
                "204-0022", "東京都" & vbTab & "清瀬市" & vbTab & "松山",
                "204-0023", "東京都" & vbTab & "清瀬市" & vbTab & "竹丘",
                "204-0024", "東京都" & vbTab & "清瀬市" & vbTab & "梅園"
        }
        ' Hands yubinSub the 204 array of 12 rows, which is 24 elements. Besides "204-0000", the
        ' codes run 0001-0004, 0011-0013 and 0021-0024. 下清戸, 中清戸 and 上清戸 take the consecutive
        ' codes 0011 to 0013 and differ only in their first character, so a search on "清戸" would
        ' cover all three. As a worked case, "204-0024" (梅園) is row 11, which places its key at
        ' index 22 and its value at index 23, the final element.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト205"
    ''' <summary>
    ''' 205-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc205(iCode As String) As String
        ' Builds the 205 list, for 羽村市 only. Town 羽 is a prefix of 羽東, 羽中, 羽加美 and 羽西, so a prefix
        ' or substring match on town names would return several rows for "羽".
        Dim Lists As String() =
            {
                "205-0000", "東京都" & vbTab & "羽村市" & vbTab & "",
                "205-0001", "東京都" & vbTab & "羽村市" & vbTab & "小作台",
                "205-0002", "東京都" & vbTab & "羽村市" & vbTab & "栄町",
                "205-0003", "東京都" & vbTab & "羽村市" & vbTab & "緑ケ丘",
                "205-0011", "東京都" & vbTab & "羽村市" & vbTab & "五ノ神",
                "205-0012", "東京都" & vbTab & "羽村市" & vbTab & "羽",
                "205-0013", "東京都" & vbTab & "羽村市" & vbTab & "富士見平",
                "205-0014", "東京都" & vbTab & "羽村市" & vbTab & "羽東",
                "205-0015", "東京都" & vbTab & "羽村市" & vbTab & "羽中",
                "205-0016", "東京都" & vbTab & "羽村市" & vbTab & "羽加美",
                "205-0017", "東京都" & vbTab & "羽村市" & vbTab & "羽西",
                "205-0021", "東京都" & vbTab & "羽村市" & vbTab & "川崎",
                "205-0022", "東京都" & vbTab & "羽村市" & vbTab & "双葉町",
                "205-0023", "東京都" & vbTab & "羽村市" & vbTab & "神明台",
                "205-0024", "東京都" & vbTab & "羽村市" & vbTab & "玉川"
        }
        ' Hands yubinSub the 205 array of 15 rows, which is 30 elements. The five towns starting
        ' with 羽 are not contiguous. 羽 is at 0012, 富士見平 sits at 0013, and 羽東 to 羽西 follow at 0014
        ' to 0017. So taking a run of codes would not collect them as a group. 羽 itself is row 5,
        ' at indices 10 and 11. 栄町 at 0002 also appears at 202-0006 under 西東京市.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト206"
    ''' <summary>
    ''' 206-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc206(iCode As String) As String
        ' Builds the 206 list, shared by 多摩市 (0001-0042) and 稲城市 (0801-0824). As in the 198 list,
        ' "206-0000" is keyed twice, once per city. Any code that assumes one value per key has to
        ' allow for both rows.
        Dim Lists As String() =
            {
                "206-0000", "東京都" & vbTab & "多摩市" & vbTab & "",
                "206-0000", "東京都" & vbTab & "稲城市" & vbTab & "",
                "206-0001", "東京都" & vbTab & "多摩市" & vbTab & "和田",
                "206-0002", "東京都" & vbTab & "多摩市" & vbTab & "一ノ宮",
                "206-0003", "東京都" & vbTab & "多摩市" & vbTab & "東寺方",
                "206-0004", "東京都" & vbTab & "多摩市" & vbTab & "百草",
                "206-0011", "東京都" & vbTab & "多摩市" & vbTab & "関戸",
                "206-0012", "東京都" & vbTab & "多摩市" & vbTab & "貝取",
                "206-0013", "東京都" & vbTab & "多摩市" & vbTab & "桜ケ丘",
                "206-0014", "東京都" & vbTab & "多摩市" & vbTab & "乞田",
                "206-0015", "東京都" & vbTab & "多摩市" & vbTab & "落川",
                "206-0021", "東京都" & vbTab & "多摩市" & vbTab & "連光寺",
                "206-0022", "東京都" & vbTab & "多摩市" & vbTab & "聖ケ丘",
                "206-0023", "東京都" & vbTab & "多摩市" & vbTab & "馬引沢",
                "206-0024", "東京都" & vbTab & "多摩市" & vbTab & "諏訪",
                "206-0025", "東京都" & vbTab & "多摩市" & vbTab & "永山",
                "206-0031", "東京都" & vbTab & "多摩市" & vbTab & "豊ケ丘",
                "206-0032", "東京都" & vbTab & "多摩市" & vbTab & "南野",
                "206-0033", "東京都" & vbTab & "多摩市" & vbTab & "落合",
                "206-0034", "東京都" & vbTab & "多摩市" & vbTab & "鶴牧",
                "206-0035", "東京都" & vbTab & "多摩市" & vbTab & "唐木田",
                "206-0036", "東京都" & vbTab & "多摩市" & vbTab & "中沢",
                "206-0041", "東京都" & vbTab & "多摩市" & vbTab & "愛宕",
                "206-0042", "東京都" & vbTab & "多摩市" & vbTab & "山王下",
                "206-0801", "東京都" & vbTab & "稲城市" & vbTab & "大丸",
                "206-0802", "東京都" & vbTab & "稲城市" & vbTab & "東長沼",
                "206-0803", "東京都" & vbTab & "稲城市" & vbTab & "向陽台",
                "206-0804", "東京都" & vbTab & "稲城市" & vbTab & "百村",
                "206-0811", "東京都" & vbTab & "稲城市" & vbTab & "押立",
                "206-0812", "東京都" & vbTab & "稲城市" & vbTab & "矢野口",
                "206-0821", "東京都" & vbTab & "稲城市" & vbTab & "長峰",
                "206-0822", "東京都" & vbTab & "稲城市" & vbTab & "坂浜",
                "206-0823", "東京都" & vbTab & "稲城市" & vbTab & "平尾",
                "206-0824", "東京都" & vbTab & "稲城市" & vbTab & "若葉台"
        }
        ' Hands yubinSub the 206 array of 34 rows, which is 68 elements. The two "206-0000" keys
        ' sit at indices 0 and 2, with the 多摩市 value first. Then come 22 多摩市 rows for 0001 to
        ' 0042, and 10 稲城市 rows for 0801 to 0824. Unlike 198, the two cities here divide at a
        ' single numeric boundary. 諏訪 at 0024 differs from 諏訪町 at 193-0812 only by the 町. 落川 and
        ' 落合 share their first character.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

#Region "郵便番号リスト207"
    ''' <summary>
    ''' 207-
    ''' </summary>
    ''' <param name="iCode">検索する内容</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function yubinListProc207(iCode As String) As String
        ' Builds the 207 list, for 東大和市 only. It has 18 codes, stored as 36 array elements.
        Dim Lists As String() =
            {
                "207-0000", "東京都" & vbTab & "東大和市" & vbTab & "",
                "207-0001", "東京都" & vbTab & "東大和市" & vbTab & "多摩湖",
                "207-0002", "東京都" & vbTab & "東大和市" & vbTab & "湖畔",
                "207-0003", "東京都" & vbTab & "東大和市" & vbTab & "狭山",
                "207-0004", "東京都" & vbTab & "東大和市" & vbTab & "清水",
                "207-0005", "東京都" & vbTab & "東大和市" & vbTab & "高木",
                "207-0011", "東京都" & vbTab & "東大和市" & vbTab & "清原",
                "207-0012", "東京都" & vbTab & "東大和市" & vbTab & "新堀",
                "207-0013", "東京都" & vbTab & "東大和市" & vbTab & "向原",
                "207-0014", "東京都" & vbTab & "東大和市" & vbTab & "南街",
                "207-0015", "東京都" & vbTab & "東大和市" & vbTab & "中央",
                "207-0016", "東京都" & vbTab & "東大和市" & vbTab & "仲原",
                "207-0021", "東京都" & vbTab & "東大和市" & vbTab & "立野",
                "207-0022", "東京都" & vbTab & "東大和市" & vbTab & "桜が丘",
                "207-0023", "東京都" & vbTab & "東大和市" & vbTab & "上北台",
                "207-0031", "東京都" & vbTab & "東大和市" & vbTab & "奈良橋",
                "207-0032", "東京都" & vbTab & "東大和市" & vbTab & "蔵敷",
                "207-0033", "東京都" & vbTab & "東大和市" & vbTab & "芋窪"
        }
        ' Hands yubinSub the 207 array, whose last element, index 35, holds the value for
        ' "207-0033", 芋窪. Besides "207-0000", the codes run 0001-0005, 0011-0016, 0021-0023 and
        ' 0031-0033. 桜が丘 at 0022 differs from 桜ケ丘 at 206-0013 only by が against ケ, so an exact
        ' string comparison treats them as two different towns. 中央 at 0015 likewise differs from
        ' 中央町 at 203-0054 only by the trailing 町.
        Return yubinSub(iCode, Lists)
    End Function
#End Region

End Class
