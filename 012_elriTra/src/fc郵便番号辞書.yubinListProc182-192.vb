' Stores the postal-code tables for Tokyo codes whose first three digits run from 182 to 192, with
' one private function per three-digit prefix. Each function builds a local flat string array of
' alternating key and value elements. It passes that array and the caller's code to yubinSub and
' returns that call's result unchanged. A key is written as three digits, a hyphen and four
' digits. Its value is prefecture, municipality and town joined by tab characters, and rows ending
' in -0000 stop after the municipality and a trailing tab. The functions share no fields, so they
' can be called in any order and from any caller in the class.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Handles keys with the 182 prefix, all of which belong to one municipality. iCode goes to
    ''' yubinSub exactly as received, because this function does no trimming, padding or format
    ''' check of its own.
    ''' </summary>
    Private Function yubinListProc182(ByVal iCode As String) As String

        ' Holds 27 pairs in 54 elements, where the key sits at even index 2k and its address at
        ' odd index 2k+1. For example, 182-0003 is at index 6 and 東京都, 調布市, 若葉町 is at index 7.
        ' When you add or remove a row, write the key and its value together. A lone element
        ' shifts every later pair by one, and each key would then sit before the next row's
        ' address.
        Dim wCodeList() As String = { _
        "182-0000", "東京都" & vbTab & "調布市" & vbTab, _
        "182-0001", "東京都" & vbTab & "調布市" & vbTab & "緑ケ丘", _
        "182-0002", "東京都" & vbTab & "調布市" & vbTab & "仙川町", _
        "182-0003", "東京都" & vbTab & "調布市" & vbTab & "若葉町", _
        "182-0004", "東京都" & vbTab & "調布市" & vbTab & "入間町", _
        "182-0005", "東京都" & vbTab & "調布市" & vbTab & "東つつじケ丘", _
        "182-0006", "東京都" & vbTab & "調布市" & vbTab & "西つつじケ丘", _
        "182-0007", "東京都" & vbTab & "調布市" & vbTab & "菊野台", _
        "182-0011", "東京都" & vbTab & "調布市" & vbTab & "深大寺北町", _
        "182-0012", "東京都" & vbTab & "調布市" & vbTab & "深大寺東町", _
        "182-0013", "東京都" & vbTab & "調布市" & vbTab & "深大寺南町", _
        "182-0014", "東京都" & vbTab & "調布市" & vbTab & "柴崎", _
        "182-0015", "東京都" & vbTab & "調布市" & vbTab & "八雲台", _
        "182-0016", "東京都" & vbTab & "調布市" & vbTab & "佐須町", _
        "182-0017", "東京都" & vbTab & "調布市" & vbTab & "深大寺元町", _
        "182-0021", "東京都" & vbTab & "調布市" & vbTab & "調布ケ丘", _
        "182-0022", "東京都" & vbTab & "調布市" & vbTab & "国領町", _
        "182-0023", "東京都" & vbTab & "調布市" & vbTab & "染地", _
        "182-0024", "東京都" & vbTab & "調布市" & vbTab & "布田", _
        "182-0025", "東京都" & vbTab & "調布市" & vbTab & "多摩川", _
        "182-0026", "東京都" & vbTab & "調布市" & vbTab & "小島町", _
        "182-0031", "東京都" & vbTab & "調布市" & vbTab & "野水", _
        "182-0032", "東京都" & vbTab & "調布市" & vbTab & "西町", _
        "182-0033", "東京都" & vbTab & "調布市" & vbTab & "富士見町", _
        "182-0034", "東京都" & vbTab & "調布市" & vbTab & "下石原", _
        "182-0035", "東京都" & vbTab & "調布市" & vbTab & "上石原", _
        "182-0036", "東京都" & vbTab & "調布市" & vbTab & "飛田給"}

        ' Assigning to the function name sets the VB return value. The array is a local
        ' initializer, so it is rebuilt on every call, and an edit to the literal takes effect on
        ' the next call with no cached copy to refresh.
        yubinListProc182 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Follows the same pattern as the 182 function for keys with the 183 prefix, which are all in
    ''' one municipality. Only the table contents differ.
    ''' </summary>
    Private Function yubinListProc183(ByVal iCode As String) As String

        ' Holds 39 pairs in ascending key order, from 183-0000 to 183-0057. The last four digits
        ' fall in groups of 0001-0006, 0011-0016, 0021-0027, 0031-0036, 0041-0046 and 0051-0057.
        ' The 183-0000 value has nothing after its trailing tab, but it still splits into three
        ' tab-separated fields like the rows that name a town.
        Dim wCodeList() As String = { _
        "183-0000", "東京都" & vbTab & "府中市" & vbTab, _
        "183-0001", "東京都" & vbTab & "府中市" & vbTab & "浅間町", _
        "183-0002", "東京都" & vbTab & "府中市" & vbTab & "多磨町", _
        "183-0003", "東京都" & vbTab & "府中市" & vbTab & "朝日町", _
        "183-0004", "東京都" & vbTab & "府中市" & vbTab & "紅葉丘", _
        "183-0005", "東京都" & vbTab & "府中市" & vbTab & "若松町", _
        "183-0006", "東京都" & vbTab & "府中市" & vbTab & "緑町", _
        "183-0011", "東京都" & vbTab & "府中市" & vbTab & "白糸台", _
        "183-0012", "東京都" & vbTab & "府中市" & vbTab & "押立町", _
        "183-0013", "東京都" & vbTab & "府中市" & vbTab & "小柳町", _
        "183-0014", "東京都" & vbTab & "府中市" & vbTab & "是政", _
        "183-0015", "東京都" & vbTab & "府中市" & vbTab & "清水が丘", _
        "183-0016", "東京都" & vbTab & "府中市" & vbTab & "八幡町", _
        "183-0021", "東京都" & vbTab & "府中市" & vbTab & "片町", _
        "183-0022", "東京都" & vbTab & "府中市" & vbTab & "宮西町", _
        "183-0023", "東京都" & vbTab & "府中市" & vbTab & "宮町", _
        "183-0024", "東京都" & vbTab & "府中市" & vbTab & "日吉町", _
        "183-0025", "東京都" & vbTab & "府中市" & vbTab & "矢崎町", _
        "183-0026", "東京都" & vbTab & "府中市" & vbTab & "南町", _
        "183-0027", "東京都" & vbTab & "府中市" & vbTab & "本町", _
        "183-0031", "東京都" & vbTab & "府中市" & vbTab & "西府町", _
        "183-0032", "東京都" & vbTab & "府中市" & vbTab & "本宿町", _
        "183-0033", "東京都" & vbTab & "府中市" & vbTab & "分梅町", _
        "183-0034", "東京都" & vbTab & "府中市" & vbTab & "住吉町", _
        "183-0035", "東京都" & vbTab & "府中市" & vbTab & "四谷", _
        "183-0036", "東京都" & vbTab & "府中市" & vbTab & "日新町", _
        "183-0041", "東京都" & vbTab & "府中市" & vbTab & "北山町", _
        "183-0042", "東京都" & vbTab & "府中市" & vbTab & "武蔵台", _
        "183-0043", "東京都" & vbTab & "府中市" & vbTab & "東芝町", _
        "183-0044", "東京都" & vbTab & "府中市" & vbTab & "日鋼町", _
        "183-0045", "東京都" & vbTab & "府中市" & vbTab & "美好町", _
        "183-0046", "東京都" & vbTab & "府中市" & vbTab & "西原町", _
        "183-0051", "東京都" & vbTab & "府中市" & vbTab & "栄町", _
        "183-0052", "東京都" & vbTab & "府中市" & vbTab & "新町", _
        "183-0053", "東京都" & vbTab & "府中市" & vbTab & "天神町", _
        "183-0054", "東京都" & vbTab & "府中市" & vbTab & "幸町", _
        "183-0055", "東京都" & vbTab & "府中市" & vbTab & "府中町", _
        "183-0056", "東京都" & vbTab & "府中市" & vbTab & "寿町", _
        "183-0057", "東京都" & vbTab & "府中市" & vbTab & "晴見町"}

        ' Returns the yubinSub result directly, and the tab-separated text gets no further
        ' processing here.
        yubinListProc183 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 184 prefix, all in one municipality, using the same build-then-delegate
    ''' pattern as the other functions.
    ''' </summary>
    Private Function yubinListProc184(ByVal iCode As String) As String

        ' Holds 11 pairs in 22 elements. The keys are 184-0000, then 0001 to 0005, then 0011 to
        ' 0015, so a code such as 184-0006 or 184-0010 matches no key in this array.
        Dim wCodeList() As String = { _
        "184-0000", "東京都" & vbTab & "小金井市" & vbTab, _
        "184-0001", "東京都" & vbTab & "小金井市" & vbTab & "関野町", _
        "184-0002", "東京都" & vbTab & "小金井市" & vbTab & "梶野町", _
        "184-0003", "東京都" & vbTab & "小金井市" & vbTab & "緑町", _
        "184-0004", "東京都" & vbTab & "小金井市" & vbTab & "本町", _
        "184-0005", "東京都" & vbTab & "小金井市" & vbTab & "桜町", _
        "184-0011", "東京都" & vbTab & "小金井市" & vbTab & "東町", _
        "184-0012", "東京都" & vbTab & "小金井市" & vbTab & "中町", _
        "184-0013", "東京都" & vbTab & "小金井市" & vbTab & "前原町", _
        "184-0014", "東京都" & vbTab & "小金井市" & vbTab & "貫井南町", _
        "184-0015", "東京都" & vbTab & "小金井市" & vbTab & "貫井北町"}

        ' Like every function in this class, returns whatever yubinSub produces for this table and
        ' iCode.
        yubinListProc184 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 185 prefix, all in one municipality.
    ''' </summary>
    Private Function yubinListProc185(ByVal iCode As String) As String

        ' Holds 20 pairs arranged in four runs, 0001-0005, 0011-0014, 0021-0024 and 0031-0036,
        ' after the municipality-only 185-0000 row. The last pair is at indexes 38 and 39.
        Dim wCodeList() As String = { _
        "185-0000", "東京都" & vbTab & "国分寺市" & vbTab, _
        "185-0001", "東京都" & vbTab & "国分寺市" & vbTab & "北町", _
        "185-0002", "東京都" & vbTab & "国分寺市" & vbTab & "東戸倉", _
        "185-0003", "東京都" & vbTab & "国分寺市" & vbTab & "戸倉", _
        "185-0004", "東京都" & vbTab & "国分寺市" & vbTab & "新町", _
        "185-0005", "東京都" & vbTab & "国分寺市" & vbTab & "並木町", _
        "185-0011", "東京都" & vbTab & "国分寺市" & vbTab & "本多", _
        "185-0012", "東京都" & vbTab & "国分寺市" & vbTab & "本町", _
        "185-0013", "東京都" & vbTab & "国分寺市" & vbTab & "西恋ケ窪", _
        "185-0014", "東京都" & vbTab & "国分寺市" & vbTab & "東恋ケ窪", _
        "185-0021", "東京都" & vbTab & "国分寺市" & vbTab & "南町", _
        "185-0022", "東京都" & vbTab & "国分寺市" & vbTab & "東元町", _
        "185-0023", "東京都" & vbTab & "国分寺市" & vbTab & "西元町", _
        "185-0024", "東京都" & vbTab & "国分寺市" & vbTab & "泉町", _
        "185-0031", "東京都" & vbTab & "国分寺市" & vbTab & "富士本", _
        "185-0032", "東京都" & vbTab & "国分寺市" & vbTab & "日吉町", _
        "185-0033", "東京都" & vbTab & "国分寺市" & vbTab & "内藤", _
        "185-0034", "東京都" & vbTab & "国分寺市" & vbTab & "光町", _
        "185-0035", "東京都" & vbTab & "国分寺市" & vbTab & "西町", _
        "185-0036", "東京都" & vbTab & "国分寺市" & vbTab & "高木町"}

        yubinListProc185 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 186 prefix, all in one municipality.
    ''' </summary>
    Private Function yubinListProc186(ByVal iCode As String) As String

        ' Holds 11 pairs. Several town fields are a single character, such as 北 under 186-0001 and
        ' 東 under 186-0002. Code that reads the third tab-separated field therefore cannot assume
        ' a minimum length beyond one character for rows that name a town.
        Dim wCodeList() As String = { _
        "186-0000", "東京都" & vbTab & "国立市" & vbTab, _
        "186-0001", "東京都" & vbTab & "国立市" & vbTab & "北", _
        "186-0002", "東京都" & vbTab & "国立市" & vbTab & "東", _
        "186-0003", "東京都" & vbTab & "国立市" & vbTab & "富士見台", _
        "186-0004", "東京都" & vbTab & "国立市" & vbTab & "中", _
        "186-0005", "東京都" & vbTab & "国立市" & vbTab & "西", _
        "186-0011", "東京都" & vbTab & "国立市" & vbTab & "谷保", _
        "186-0012", "東京都" & vbTab & "国立市" & vbTab & "泉", _
        "186-0013", "東京都" & vbTab & "国立市" & vbTab & "青柳", _
        "186-0014", "東京都" & vbTab & "国立市" & vbTab & "石田", _
        "186-0015", "東京都" & vbTab & "国立市" & vbTab & "矢川"}

        ' Returns the yubinSub result for the 186 table unchanged.
        yubinListProc186 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 187 prefix, all in one municipality.
    ''' </summary>
    Private Function yubinListProc187(ByVal iCode As String) As String

        ' Holds 23 pairs in 46 elements, in ascending key order from 187-0000 to 187-0045. One
        ' town field is written in kana, たかの台 under 187-0024, so town names in these tables are
        ' not restricted to kanji.
        Dim wCodeList() As String = { _
        "187-0000", "東京都" & vbTab & "小平市" & vbTab, _
        "187-0001", "東京都" & vbTab & "小平市" & vbTab & "大沼町", _
        "187-0002", "東京都" & vbTab & "小平市" & vbTab & "花小金井", _
        "187-0003", "東京都" & vbTab & "小平市" & vbTab & "花小金井南町", _
        "187-0004", "東京都" & vbTab & "小平市" & vbTab & "天神町", _
        "187-0011", "東京都" & vbTab & "小平市" & vbTab & "鈴木町", _
        "187-0012", "東京都" & vbTab & "小平市" & vbTab & "御幸町", _
        "187-0013", "東京都" & vbTab & "小平市" & vbTab & "回田町", _
        "187-0021", "東京都" & vbTab & "小平市" & vbTab & "上水南町", _
        "187-0022", "東京都" & vbTab & "小平市" & vbTab & "上水本町", _
        "187-0023", "東京都" & vbTab & "小平市" & vbTab & "上水新町", _
        "187-0024", "東京都" & vbTab & "小平市" & vbTab & "たかの台", _
        "187-0025", "東京都" & vbTab & "小平市" & vbTab & "津田町", _
        "187-0031", "東京都" & vbTab & "小平市" & vbTab & "小川東町", _
        "187-0032", "東京都" & vbTab & "小平市" & vbTab & "小川町", _
        "187-0033", "東京都" & vbTab & "小平市" & vbTab & "中島町", _
        "187-0034", "東京都" & vbTab & "小平市" & vbTab & "栄町", _
        "187-0035", "東京都" & vbTab & "小平市" & vbTab & "小川西町", _
        "187-0041", "東京都" & vbTab & "小平市" & vbTab & "美園町", _
        "187-0042", "東京都" & vbTab & "小平市" & vbTab & "仲町", _
        "187-0043", "東京都" & vbTab & "小平市" & vbTab & "学園東町", _
        "187-0044", "東京都" & vbTab & "小平市" & vbTab & "喜平町", _
        "187-0045", "東京都" & vbTab & "小平市" & vbTab & "学園西町"}

        yubinListProc187 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 188 prefix, all in one municipality.
    ''' </summary>
    Private Function yubinListProc188(ByVal iCode As String) As String

        ' Holds 8 pairs that start at 188-0001. Unlike the neighbouring lists, this table has no
        ' 188-0000 row with a municipality-only value, so every value here ends in a town name
        ' rather than a trailing tab.
        Dim wCodeList() As String = { _
        "188-0001", "東京都" & vbTab & "西東京市" & vbTab & "谷戸町", _
        "188-0002", "東京都" & vbTab & "西東京市" & vbTab & "緑町", _
        "188-0003", "東京都" & vbTab & "西東京市" & vbTab & "北原町", _
        "188-0004", "東京都" & vbTab & "西東京市" & vbTab & "西原町", _
        "188-0011", "東京都" & vbTab & "西東京市" & vbTab & "田無町", _
        "188-0012", "東京都" & vbTab & "西東京市" & vbTab & "南町", _
        "188-0013", "東京都" & vbTab & "西東京市" & vbTab & "向台町", _
        "188-0014", "東京都" & vbTab & "西東京市" & vbTab & "芝久保町"}

        ' Returns the yubinSub result for the 188 table unchanged.
        yubinListProc188 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 189 prefix, all in one municipality.
    ''' </summary>
    Private Function yubinListProc189(ByVal iCode As String) As String

        ' Holds 14 pairs in ascending order, 189-0000 through 189-0026, in runs of 0001-0003,
        ' 0011-0014 and 0021-0026. The last pair is at indexes 26 and 27.
        Dim wCodeList() As String = { _
        "189-0000", "東京都" & vbTab & "東村山市" & vbTab, _
        "189-0001", "東京都" & vbTab & "東村山市" & vbTab & "秋津町", _
        "189-0002", "東京都" & vbTab & "東村山市" & vbTab & "青葉町", _
        "189-0003", "東京都" & vbTab & "東村山市" & vbTab & "久米川町", _
        "189-0011", "東京都" & vbTab & "東村山市" & vbTab & "恩多町", _
        "189-0012", "東京都" & vbTab & "東村山市" & vbTab & "萩山町", _
        "189-0013", "東京都" & vbTab & "東村山市" & vbTab & "栄町", _
        "189-0014", "東京都" & vbTab & "東村山市" & vbTab & "本町", _
        "189-0021", "東京都" & vbTab & "東村山市" & vbTab & "諏訪町", _
        "189-0022", "東京都" & vbTab & "東村山市" & vbTab & "野口町", _
        "189-0023", "東京都" & vbTab & "東村山市" & vbTab & "美住町", _
        "189-0024", "東京都" & vbTab & "東村山市" & vbTab & "富士見町", _
        "189-0025", "東京都" & vbTab & "東村山市" & vbTab & "廻田町", _
        "189-0026", "東京都" & vbTab & "東村山市" & vbTab & "多摩湖町"}

        yubinListProc189 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Unlike the other functions in this class, one prefix here spans five municipalities. The
    ''' municipality field therefore cannot be inferred from the first three digits of the key, and
    ''' only the full row gives it.
    ''' </summary>
    Private Function yubinListProc190(ByVal iCode As String) As String

        ' Holds 70 pairs. Keys 190-0000 to 190-0034 name one city. 190-0100 and 190-0141 to
        ' 190-0174 name a second city, 190-0181 and 190-0182 a town, 190-0200 to 190-0223 a
        ' village, and 190-1200 to 190-1234 another town. Key 190-0100 appears twice, with two
        ' different municipalities and no town, so keys are not unique within this array. Any code
        ' that expects one row per key must allow for that.
        Dim wCodeList() As String = { _
        "190-0000", "東京都" & vbTab & "立川市" & vbTab, _
        "190-0001", "東京都" & vbTab & "立川市" & vbTab & "若葉町", _
        "190-0002", "東京都" & vbTab & "立川市" & vbTab & "幸町", _
        "190-0003", "東京都" & vbTab & "立川市" & vbTab & "栄町", _
        "190-0004", "東京都" & vbTab & "立川市" & vbTab & "柏町", _
        "190-0011", "東京都" & vbTab & "立川市" & vbTab & "高松町", _
        "190-0012", "東京都" & vbTab & "立川市" & vbTab & "曙町", _
        "190-0013", "東京都" & vbTab & "立川市" & vbTab & "富士見町", _
        "190-0014", "東京都" & vbTab & "立川市" & vbTab & "緑町", _
        "190-0015", "東京都" & vbTab & "立川市" & vbTab & "泉町", _
        "190-0021", "東京都" & vbTab & "立川市" & vbTab & "羽衣町", _
        "190-0022", "東京都" & vbTab & "立川市" & vbTab & "錦町", _
        "190-0023", "東京都" & vbTab & "立川市" & vbTab & "柴崎町", _
        "190-0031", "東京都" & vbTab & "立川市" & vbTab & "砂川町", _
        "190-0032", "東京都" & vbTab & "立川市" & vbTab & "上砂町", _
        "190-0033", "東京都" & vbTab & "立川市" & vbTab & "一番町", _
        "190-0034", "東京都" & vbTab & "立川市" & vbTab & "西砂町", _
        "190-0100", "東京都" & vbTab & "あきる野市" & vbTab, _
        "190-0100", "東京都" & vbTab & "西多摩郡日の出町" & vbTab, _
        "190-0141", "東京都" & vbTab & "あきる野市" & vbTab & "横沢", _
        "190-0142", "東京都" & vbTab & "あきる野市" & vbTab & "伊奈", _
        "190-0143", "東京都" & vbTab & "あきる野市" & vbTab & "上ノ台", _
        "190-0144", "東京都" & vbTab & "あきる野市" & vbTab & "山田", _
        "190-0151", "東京都" & vbTab & "あきる野市" & vbTab & "小和田", _
        "190-0152", "東京都" & vbTab & "あきる野市" & vbTab & "留原", _
        "190-0153", "東京都" & vbTab & "あきる野市" & vbTab & "小峰台", _
        "190-0154", "東京都" & vbTab & "あきる野市" & vbTab & "高尾", _
        "190-0155", "東京都" & vbTab & "あきる野市" & vbTab & "網代", _
        "190-0161", "東京都" & vbTab & "あきる野市" & vbTab & "入野", _
        "190-0162", "東京都" & vbTab & "あきる野市" & vbTab & "三内", _
        "190-0163", "東京都" & vbTab & "あきる野市" & vbTab & "舘谷", _
        "190-0164", "東京都" & vbTab & "あきる野市" & vbTab & "五日市", _
        "190-0165", "東京都" & vbTab & "あきる野市" & vbTab & "小中野", _
        "190-0166", "東京都" & vbTab & "あきる野市" & vbTab & "舘谷台", _
        "190-0171", "東京都" & vbTab & "あきる野市" & vbTab & "養沢", _
        "190-0172", "東京都" & vbTab & "あきる野市" & vbTab & "深沢", _
        "190-0173", "東京都" & vbTab & "あきる野市" & vbTab & "戸倉", _
        "190-0174", "東京都" & vbTab & "あきる野市" & vbTab & "乙津", _
        "190-0181", "東京都" & vbTab & "西多摩郡日の出町" & vbTab & "大久野", _
        "190-0182", "東京都" & vbTab & "西多摩郡日の出町" & vbTab & "平井", _
        "190-0200", "東京都" & vbTab & "西多摩郡檜原村" & vbTab, _
        "190-0201", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "倉掛", _
        "190-0202", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "藤原", _
        "190-0203", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "神戸", _
        "190-0204", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "小沢", _
        "190-0205", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "樋里", _
        "190-0211", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "三都郷", _
        "190-0212", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "上元郷", _
        "190-0213", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "下元郷", _
        "190-0214", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "本宿", _
        "190-0221", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "数馬", _
        "190-0222", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "人里", _
        "190-0223", "東京都" & vbTab & "西多摩郡檜原村" & vbTab & "南郷", _
        "190-1200", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab, _
        "190-1201", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "二本木", _
        "190-1202", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "駒形富士山", _
        "190-1203", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "高根", _
        "190-1204", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "富士山栗原新田", _
        "190-1211", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "石畑", _
        "190-1212", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "殿ケ谷", _
        "190-1213", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "武蔵", _
        "190-1214", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "むさし野", _
        "190-1221", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "箱根ケ崎", _
        "190-1222", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "箱根ケ崎東松原", _
        "190-1223", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "箱根ケ崎西松原", _
        "190-1224", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "南平", _
        "190-1231", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "長岡長谷部", _
        "190-1232", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "長岡", _
        "190-1233", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "長岡下師岡", _
        "190-1234", "東京都" & vbTab & "西多摩郡瑞穂町" & vbTab & "長岡藤橋"}

        ' Passes the mixed-municipality table to yubinSub in the same way as the
        ' single-municipality tables, and gives this prefix no special handling of its own.
        yubinListProc190 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 191 prefix, all in one municipality.
    ''' </summary>
    Private Function yubinListProc191(ByVal iCode As String) As String

        ' Holds 31 pairs. Some town names contain others, for example 日野 under 191-0012 inside
        ' 日野本町 under 191-0011, and 豊田 under 191-0053 inside 東豊田 under 191-0052. Any matching on
        ' the town text must compare whole fields, not substrings.
        Dim wCodeList() As String = { _
        "191-0000", "東京都" & vbTab & "日野市" & vbTab, _
        "191-0001", "東京都" & vbTab & "日野市" & vbTab & "栄町", _
        "191-0002", "東京都" & vbTab & "日野市" & vbTab & "新町", _
        "191-0003", "東京都" & vbTab & "日野市" & vbTab & "日野台", _
        "191-0011", "東京都" & vbTab & "日野市" & vbTab & "日野本町", _
        "191-0012", "東京都" & vbTab & "日野市" & vbTab & "日野", _
        "191-0013", "東京都" & vbTab & "日野市" & vbTab & "宮", _
        "191-0014", "東京都" & vbTab & "日野市" & vbTab & "上田", _
        "191-0015", "東京都" & vbTab & "日野市" & vbTab & "川辺堀之内", _
        "191-0016", "東京都" & vbTab & "日野市" & vbTab & "神明", _
        "191-0021", "東京都" & vbTab & "日野市" & vbTab & "石田", _
        "191-0022", "東京都" & vbTab & "日野市" & vbTab & "新井", _
        "191-0023", "東京都" & vbTab & "日野市" & vbTab & "下田", _
        "191-0024", "東京都" & vbTab & "日野市" & vbTab & "万願寺", _
        "191-0031", "東京都" & vbTab & "日野市" & vbTab & "高幡", _
        "191-0032", "東京都" & vbTab & "日野市" & vbTab & "三沢", _
        "191-0033", "東京都" & vbTab & "日野市" & vbTab & "百草", _
        "191-0034", "東京都" & vbTab & "日野市" & vbTab & "落川", _
        "191-0041", "東京都" & vbTab & "日野市" & vbTab & "南平", _
        "191-0042", "東京都" & vbTab & "日野市" & vbTab & "程久保", _
        "191-0043", "東京都" & vbTab & "日野市" & vbTab & "平山", _
        "191-0051", "東京都" & vbTab & "日野市" & vbTab & "豊田大字", _
        "191-0052", "東京都" & vbTab & "日野市" & vbTab & "東豊田", _
        "191-0053", "東京都" & vbTab & "日野市" & vbTab & "豊田", _
        "191-0054", "東京都" & vbTab & "日野市" & vbTab & "東平山", _
        "191-0055", "東京都" & vbTab & "日野市" & vbTab & "西平山", _
        "191-0061", "東京都" & vbTab & "日野市" & vbTab & "大坂上", _
        "191-0062", "東京都" & vbTab & "日野市" & vbTab & "多摩平", _
        "191-0063", "東京都" & vbTab & "日野市" & vbTab & "さくら町", _
        "191-0064", "東京都" & vbTab & "日野市" & vbTab & "富士町", _
        "191-0065", "東京都" & vbTab & "日野市" & vbTab & "旭が丘"}

        ' Returns the yubinSub result for the 191 table unchanged.
        yubinListProc191 = yubinSub(iCode, wCodeList)

    End Function
    ''' <summary>
    ''' Covers keys with the 192 prefix, all in one municipality. This is the largest table in this
    ''' part of the class.
    ''' </summary>
    Private Function yubinListProc192(ByVal iCode As String) As String

        ' Holds 83 pairs in 166 elements, so the final key 192-0919 is at index 164 and its
        ' address at 165. The keys jump from 192-0085 to 192-0151, then to 192-0351 and 192-0902,
        ' so the last four digits are not contiguous. A new row must be placed by its key value
        ' and not appended at the end.
        Dim wCodeList() As String = { _
        "192-0000", "東京都" & vbTab & "八王子市" & vbTab, _
        "192-0001", "東京都" & vbTab & "八王子市" & vbTab & "戸吹町", _
        "192-0002", "東京都" & vbTab & "八王子市" & vbTab & "高月町", _
        "192-0003", "東京都" & vbTab & "八王子市" & vbTab & "丹木町", _
        "192-0004", "東京都" & vbTab & "八王子市" & vbTab & "加住町", _
        "192-0005", "東京都" & vbTab & "八王子市" & vbTab & "宮下町", _
        "192-0011", "東京都" & vbTab & "八王子市" & vbTab & "滝山町", _
        "192-0012", "東京都" & vbTab & "八王子市" & vbTab & "左入町", _
        "192-0013", "東京都" & vbTab & "八王子市" & vbTab & "梅坪町", _
        "192-0014", "東京都" & vbTab & "八王子市" & vbTab & "みつい台", _
        "192-0015", "東京都" & vbTab & "八王子市" & vbTab & "中野町", _
        "192-0016", "東京都" & vbTab & "八王子市" & vbTab & "谷野町", _
        "192-0021", "東京都" & vbTab & "八王子市" & vbTab & "丸山町", _
        "192-0022", "東京都" & vbTab & "八王子市" & vbTab & "平町", _
        "192-0023", "東京都" & vbTab & "八王子市" & vbTab & "久保山町", _
        "192-0024", "東京都" & vbTab & "八王子市" & vbTab & "宇津木町", _
        "192-0025", "東京都" & vbTab & "八王子市" & vbTab & "尾崎町", _
        "192-0031", "東京都" & vbTab & "八王子市" & vbTab & "小宮町", _
        "192-0032", "東京都" & vbTab & "八王子市" & vbTab & "石川町", _
        "192-0033", "東京都" & vbTab & "八王子市" & vbTab & "高倉町", _
        "192-0034", "東京都" & vbTab & "八王子市" & vbTab & "大谷町", _
        "192-0041", "東京都" & vbTab & "八王子市" & vbTab & "中野上町", _
        "192-0042", "東京都" & vbTab & "八王子市" & vbTab & "中野山王", _
        "192-0043", "東京都" & vbTab & "八王子市" & vbTab & "暁町", _
        "192-0044", "東京都" & vbTab & "八王子市" & vbTab & "富士見町", _
        "192-0045", "東京都" & vbTab & "八王子市" & vbTab & "大和田町", _
        "192-0046", "東京都" & vbTab & "八王子市" & vbTab & "明神町", _
        "192-0051", "東京都" & vbTab & "八王子市" & vbTab & "元本郷町", _
        "192-0052", "東京都" & vbTab & "八王子市" & vbTab & "本郷町", _
        "192-0053", "東京都" & vbTab & "八王子市" & vbTab & "八幡町", _
        "192-0054", "東京都" & vbTab & "八王子市" & vbTab & "小門町", _
        "192-0055", "東京都" & vbTab & "八王子市" & vbTab & "八木町", _
        "192-0056", "東京都" & vbTab & "八王子市" & vbTab & "追分町", _
        "192-0061", "東京都" & vbTab & "八王子市" & vbTab & "平岡町", _
        "192-0062", "東京都" & vbTab & "八王子市" & vbTab & "大横町", _
        "192-0063", "東京都" & vbTab & "八王子市" & vbTab & "元横山町", _
        "192-0064", "東京都" & vbTab & "八王子市" & vbTab & "田町", _
        "192-0065", "東京都" & vbTab & "八王子市" & vbTab & "新町", _
        "192-0066", "東京都" & vbTab & "八王子市" & vbTab & "本町", _
        "192-0071", "東京都" & vbTab & "八王子市" & vbTab & "八日町", _
        "192-0072", "東京都" & vbTab & "八王子市" & vbTab & "南町", _
        "192-0073", "東京都" & vbTab & "八王子市" & vbTab & "寺町", _
        "192-0074", "東京都" & vbTab & "八王子市" & vbTab & "天神町", _
        "192-0075", "東京都" & vbTab & "八王子市" & vbTab & "南新町", _
        "192-0081", "東京都" & vbTab & "八王子市" & vbTab & "横山町", _
        "192-0082", "東京都" & vbTab & "八王子市" & vbTab & "東町", _
        "192-0083", "東京都" & vbTab & "八王子市" & vbTab & "旭町", _
        "192-0084", "東京都" & vbTab & "八王子市" & vbTab & "三崎町", _
        "192-0085", "東京都" & vbTab & "八王子市" & vbTab & "中町", _
        "192-0151", "東京都" & vbTab & "八王子市" & vbTab & "上川町", _
        "192-0152", "東京都" & vbTab & "八王子市" & vbTab & "美山町", _
        "192-0153", "東京都" & vbTab & "八王子市" & vbTab & "西寺方町", _
        "192-0154", "東京都" & vbTab & "八王子市" & vbTab & "下恩方町", _
        "192-0155", "東京都" & vbTab & "八王子市" & vbTab & "小津町", _
        "192-0156", "東京都" & vbTab & "八王子市" & vbTab & "上恩方町", _
        "192-0351", "東京都" & vbTab & "八王子市" & vbTab & "東中野", _
        "192-0352", "東京都" & vbTab & "八王子市" & vbTab & "大塚", _
        "192-0353", "東京都" & vbTab & "八王子市" & vbTab & "鹿島", _
        "192-0354", "東京都" & vbTab & "八王子市" & vbTab & "松が谷", _
        "192-0355", "東京都" & vbTab & "八王子市" & vbTab & "堀之内", _
        "192-0361", "東京都" & vbTab & "八王子市" & vbTab & "越野", _
        "192-0362", "東京都" & vbTab & "八王子市" & vbTab & "松木", _
        "192-0363", "東京都" & vbTab & "八王子市" & vbTab & "別所", _
        "192-0364", "東京都" & vbTab & "八王子市" & vbTab & "南大沢", _
        "192-0371", "東京都" & vbTab & "八王子市" & vbTab & "南陽台", _
        "192-0372", "東京都" & vbTab & "八王子市" & vbTab & "下柚木", _
        "192-0373", "東京都" & vbTab & "八王子市" & vbTab & "上柚木", _
        "192-0374", "東京都" & vbTab & "八王子市" & vbTab & "中山", _
        "192-0375", "東京都" & vbTab & "八王子市" & vbTab & "鑓水", _
        "192-0902", "東京都" & vbTab & "八王子市" & vbTab & "上野町", _
        "192-0903", "東京都" & vbTab & "八王子市" & vbTab & "万町", _
        "192-0904", "東京都" & vbTab & "八王子市" & vbTab & "子安町", _
        "192-0906", "東京都" & vbTab & "八王子市" & vbTab & "北野町", _
        "192-0907", "東京都" & vbTab & "八王子市" & vbTab & "長沼町", _
        "192-0911", "東京都" & vbTab & "八王子市" & vbTab & "打越町", _
        "192-0912", "東京都" & vbTab & "八王子市" & vbTab & "絹ケ丘", _
        "192-0913", "東京都" & vbTab & "八王子市" & vbTab & "北野台", _
        "192-0914", "東京都" & vbTab & "八王子市" & vbTab & "片倉町", _
        "192-0915", "東京都" & vbTab & "八王子市" & vbTab & "宇津貫町", _
        "192-0916", "東京都" & vbTab & "八王子市" & vbTab & "みなみ野", _
        "192-0917", "東京都" & vbTab & "八王子市" & vbTab & "西片倉", _
        "192-0918", "東京都" & vbTab & "八王子市" & vbTab & "兵衛", _
        "192-0919", "東京都" & vbTab & "八王子市" & vbTab & "七国"}

        ' Hands the 192 table and iCode to yubinSub and returns its result as this function's
        ' value.
        yubinListProc192 = yubinSub(iCode, wCodeList)

    End Function

End Class
