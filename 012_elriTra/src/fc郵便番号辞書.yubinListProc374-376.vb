' Holds three fixed postal-code tables, one per method, for codes that begin with 374, 375 and
' 376, all within 群馬県. Each method builds its table as a local flat string array and hands it,
' with the caller's code unchanged, to yubinSub, whose result it returns as is. Control always
' runs caller, then table method, then yubinSub, then back; no fields or other shared state are
' touched, so the methods can be called in any order and any number of times. Every table uses the
' same layout: a code string such as "374-0024", followed by a value holding three fields joined
' by vbTab: prefecture, municipality and town name.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Covers codes beginning 374-, spread over 館林市 and 邑楽郡板倉町. The parameter is not checked or
    ''' reshaped here; whatever string the caller passes, including Nothing or a code from another
    ''' prefix, goes straight to yubinSub together with this table. The only work done locally is
    ''' building the array, and the method's return value is exactly yubinSub's return value.
    ''' </summary>
    Private Function yubinListProc374(iCode As String) As String

        ' The array alternates key and value, so keys sit at even indexes and their address
        ' strings at the next odd index. For example, 374-0024 is the 23rd pair, which puts
        ' "374-0024" at zz(44) and "群馬県" & vbTab & "館林市" & vbTab & "本町" at zz(45). Splitting that
        ' value on vbTab yields three parts. The -0000 and -0100 rows end with an empty third
        ' field, so splitting them still gives three parts, the last being empty. Keys are written
        ' in ascending order. Adding a row without its partner would leave every later code at an
        ' odd index.
        Dim zz() As String = {
                                    "374-0000", "群馬県" & vbTab & "館林市" & vbTab & "",
                                    "374-0001", "群馬県" & vbTab & "館林市" & vbTab & "大島町",
                                    "374-0002", "群馬県" & vbTab & "館林市" & vbTab & "田谷町",
                                    "374-0003", "群馬県" & vbTab & "館林市" & vbTab & "四ツ谷町",
                                    "374-0004", "群馬県" & vbTab & "館林市" & vbTab & "楠町",
                                    "374-0005", "群馬県" & vbTab & "館林市" & vbTab & "花山町",
                                    "374-0006", "群馬県" & vbTab & "館林市" & vbTab & "当郷町",
                                    "374-0007", "群馬県" & vbTab & "館林市" & vbTab & "若宮町",
                                    "374-0008", "群馬県" & vbTab & "館林市" & vbTab & "細内町",
                                    "374-0009", "群馬県" & vbTab & "館林市" & vbTab & "千塚町",
                                    "374-0011", "群馬県" & vbTab & "館林市" & vbTab & "羽附町",
                                    "374-0012", "群馬県" & vbTab & "館林市" & vbTab & "羽附旭町",
                                    "374-0013", "群馬県" & vbTab & "館林市" & vbTab & "赤生田町",
                                    "374-0014", "群馬県" & vbTab & "館林市" & vbTab & "赤生田本町",
                                    "374-0015", "群馬県" & vbTab & "館林市" & vbTab & "上赤生田町",
                                    "374-0016", "群馬県" & vbTab & "館林市" & vbTab & "松原",
                                    "374-0017", "群馬県" & vbTab & "館林市" & vbTab & "つつじ町",
                                    "374-0018", "群馬県" & vbTab & "館林市" & vbTab & "城町",
                                    "374-0019", "群馬県" & vbTab & "館林市" & vbTab & "尾曳町",
                                    "374-0021", "群馬県" & vbTab & "館林市" & vbTab & "瀬戸谷町",
                                    "374-0022", "群馬県" & vbTab & "館林市" & vbTab & "加法師町",
                                    "374-0023", "群馬県" & vbTab & "館林市" & vbTab & "大手町",
                                    "374-0024", "群馬県" & vbTab & "館林市" & vbTab & "本町",
                                    "374-0025", "群馬県" & vbTab & "館林市" & vbTab & "緑町",
                                    "374-0026", "群馬県" & vbTab & "館林市" & vbTab & "新宿",
                                    "374-0027", "群馬県" & vbTab & "館林市" & vbTab & "富士見町",
                                    "374-0028", "群馬県" & vbTab & "館林市" & vbTab & "千代田町",
                                    "374-0029", "群馬県" & vbTab & "館林市" & vbTab & "仲町",
                                    "374-0031", "群馬県" & vbTab & "館林市" & vbTab & "東美園町",
                                    "374-0032", "群馬県" & vbTab & "館林市" & vbTab & "南美園町",
                                    "374-0033", "群馬県" & vbTab & "館林市" & vbTab & "堀工町",
                                    "374-0034", "群馬県" & vbTab & "館林市" & vbTab & "分福町",
                                    "374-0035", "群馬県" & vbTab & "館林市" & vbTab & "青柳町",
                                    "374-0036", "群馬県" & vbTab & "館林市" & vbTab & "諏訪町",
                                    "374-0037", "群馬県" & vbTab & "館林市" & vbTab & "小桑原町",
                                    "374-0038", "群馬県" & vbTab & "館林市" & vbTab & "西美園町",
                                    "374-0039", "群馬県" & vbTab & "館林市" & vbTab & "美園町",
                                    "374-0041", "群馬県" & vbTab & "館林市" & vbTab & "富士原町",
                                    "374-0042", "群馬県" & vbTab & "館林市" & vbTab & "近藤町",
                                    "374-0043", "群馬県" & vbTab & "館林市" & vbTab & "苗木町",
                                    "374-0044", "群馬県" & vbTab & "館林市" & vbTab & "下三林町",
                                    "374-0045", "群馬県" & vbTab & "館林市" & vbTab & "入ケ谷町",
                                    "374-0046", "群馬県" & vbTab & "館林市" & vbTab & "上三林町",
                                    "374-0047", "群馬県" & vbTab & "館林市" & vbTab & "野辺町",
                                    "374-0051", "群馬県" & vbTab & "館林市" & vbTab & "新栄町",
                                    "374-0052", "群馬県" & vbTab & "館林市" & vbTab & "栄町",
                                    "374-0053", "群馬県" & vbTab & "館林市" & vbTab & "赤土町",
                                    "374-0054", "群馬県" & vbTab & "館林市" & vbTab & "大谷町",
                                    "374-0055", "群馬県" & vbTab & "館林市" & vbTab & "成島町",
                                    "374-0056", "群馬県" & vbTab & "館林市" & vbTab & "松沼町",
                                    "374-0057", "群馬県" & vbTab & "館林市" & vbTab & "北成島町",
                                    "374-0061", "群馬県" & vbTab & "館林市" & vbTab & "東広内町",
                                    "374-0062", "群馬県" & vbTab & "館林市" & vbTab & "広内町",
                                    "374-0063", "群馬県" & vbTab & "館林市" & vbTab & "朝日町",
                                    "374-0064", "群馬県" & vbTab & "館林市" & vbTab & "代官町",
                                    "374-0065", "群馬県" & vbTab & "館林市" & vbTab & "西本町",
                                    "374-0066", "群馬県" & vbTab & "館林市" & vbTab & "大街道",
                                    "374-0067", "群馬県" & vbTab & "館林市" & vbTab & "岡野町",
                                    "374-0068", "群馬県" & vbTab & "館林市" & vbTab & "台宿町",
                                    "374-0069", "群馬県" & vbTab & "館林市" & vbTab & "坂下町",
                                    "374-0071", "群馬県" & vbTab & "館林市" & vbTab & "下早川田町",
                                    "374-0072", "群馬県" & vbTab & "館林市" & vbTab & "大新田町",
                                    "374-0073", "群馬県" & vbTab & "館林市" & vbTab & "足次町",
                                    "374-0074", "群馬県" & vbTab & "館林市" & vbTab & "高根町",
                                    "374-0075", "群馬県" & vbTab & "館林市" & vbTab & "西高根町",
                                    "374-0076", "群馬県" & vbTab & "館林市" & vbTab & "日向町",
                                    "374-0077", "群馬県" & vbTab & "館林市" & vbTab & "木戸町",
                                    "374-0078", "群馬県" & vbTab & "館林市" & vbTab & "傍示塚町",
                                    "374-0079", "群馬県" & vbTab & "館林市" & vbTab & "上早川田町",
                                    "374-0100", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "",
                                    "374-0101", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "除川",
                                    "374-0102", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "離",
                                    "374-0103", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "細谷",
                                    "374-0104", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "大荷場",
                                    "374-0105", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "大曲",
                                    "374-0106", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "西岡新田",
                                    "374-0107", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "西岡",
                                    "374-0111", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "海老瀬",
                                    "374-0112", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "朝日野",
                                    "374-0113", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "泉野",
                                    "374-0121", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "下五箇",
                                    "374-0122", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "大高嶋",
                                    "374-0123", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "飯野",
                                    "374-0131", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "大蔵",
                                    "374-0132", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "板倉",
                                    "374-0133", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "岩田",
                                    "374-0134", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "籾谷",
                                    "374-0135", "群馬県" & vbTab & "邑楽郡板倉町" & vbTab & "内蔵新田"
                                           }

        ' The array is declared locally with an initializer, so Visual Basic rebuilds it on each
        ' call, and yubinSub gets a new instance every time. Any change yubinSub makes to the
        ' array therefore cannot carry over to the next lookup.
        Return yubinSub(iCode, zz)

    End Function
    ''' <summary>
    ''' Covers codes beginning 375-, all in 藤岡市, in the same key/value layout as the 374 table. As
    ''' with the other methods, the incoming code is passed through untouched and yubinSub alone
    ''' decides what comes back for a code that is present, absent or malformed.
    ''' </summary>
    Private Function yubinListProc375(iCode As String) As String

        ' Only one municipality appears here, so every value starts with "群馬県" & vbTab & "藤岡市" &
        ' vbTab, and rows differ only in the town field. Tracing one row: 375-0024 is the 18th
        ' pair, so "375-0024" sits at zz(34) and its value, ending in "藤岡", at zz(35). The
        ' 375-0000 row has an empty town field, like the city-level rows in the other tables.
        Dim zz() As String = {
                                    "375-0000", "群馬県" & vbTab & "藤岡市" & vbTab & "",
                                    "375-0001", "群馬県" & vbTab & "藤岡市" & vbTab & "中島",
                                    "375-0002", "群馬県" & vbTab & "藤岡市" & vbTab & "立石",
                                    "375-0003", "群馬県" & vbTab & "藤岡市" & vbTab & "立石新田",
                                    "375-0004", "群馬県" & vbTab & "藤岡市" & vbTab & "森",
                                    "375-0005", "群馬県" & vbTab & "藤岡市" & vbTab & "中",
                                    "375-0006", "群馬県" & vbTab & "藤岡市" & vbTab & "森新田",
                                    "375-0011", "群馬県" & vbTab & "藤岡市" & vbTab & "岡之郷",
                                    "375-0012", "群馬県" & vbTab & "藤岡市" & vbTab & "下戸塚",
                                    "375-0013", "群馬県" & vbTab & "藤岡市" & vbTab & "上戸塚",
                                    "375-0014", "群馬県" & vbTab & "藤岡市" & vbTab & "下栗須",
                                    "375-0015", "群馬県" & vbTab & "藤岡市" & vbTab & "中栗須",
                                    "375-0016", "群馬県" & vbTab & "藤岡市" & vbTab & "上栗須",
                                    "375-0017", "群馬県" & vbTab & "藤岡市" & vbTab & "篠塚",
                                    "375-0021", "群馬県" & vbTab & "藤岡市" & vbTab & "小林",
                                    "375-0022", "群馬県" & vbTab & "藤岡市" & vbTab & "根岸",
                                    "375-0023", "群馬県" & vbTab & "藤岡市" & vbTab & "本郷",
                                    "375-0024", "群馬県" & vbTab & "藤岡市" & vbTab & "藤岡",
                                    "375-0031", "群馬県" & vbTab & "藤岡市" & vbTab & "矢場",
                                    "375-0032", "群馬県" & vbTab & "藤岡市" & vbTab & "神田",
                                    "375-0033", "群馬県" & vbTab & "藤岡市" & vbTab & "川除",
                                    "375-0034", "群馬県" & vbTab & "藤岡市" & vbTab & "牛田",
                                    "375-0035", "群馬県" & vbTab & "藤岡市" & vbTab & "保美",
                                    "375-0036", "群馬県" & vbTab & "藤岡市" & vbTab & "高山",
                                    "375-0037", "群馬県" & vbTab & "藤岡市" & vbTab & "三本木",
                                    "375-0041", "群馬県" & vbTab & "藤岡市" & vbTab & "緑埜",
                                    "375-0042", "群馬県" & vbTab & "藤岡市" & vbTab & "鮎川",
                                    "375-0043", "群馬県" & vbTab & "藤岡市" & vbTab & "東平井",
                                    "375-0044", "群馬県" & vbTab & "藤岡市" & vbTab & "西平井",
                                    "375-0045", "群馬県" & vbTab & "藤岡市" & vbTab & "金井",
                                    "375-0046", "群馬県" & vbTab & "藤岡市" & vbTab & "下日野",
                                    "375-0047", "群馬県" & vbTab & "藤岡市" & vbTab & "上日野",
                                    "375-0051", "群馬県" & vbTab & "藤岡市" & vbTab & "本動堂",
                                    "375-0052", "群馬県" & vbTab & "藤岡市" & vbTab & "下大塚",
                                    "375-0053", "群馬県" & vbTab & "藤岡市" & vbTab & "中大塚",
                                    "375-0054", "群馬県" & vbTab & "藤岡市" & vbTab & "上大塚",
                                    "375-0055", "群馬県" & vbTab & "藤岡市" & vbTab & "白石",
                                    "375-0056", "群馬県" & vbTab & "藤岡市" & vbTab & "三ツ木",
                                    "375-0057", "群馬県" & vbTab & "藤岡市" & vbTab & "上落合"
                                           }

        ' Same hand-off as the other table methods: the local array and the unchanged code go to
        ' yubinSub, and its result is returned without further processing.
        Return yubinSub(iCode, zz)

    End Function
    ''' <summary>
    ''' Covers codes beginning 376-, which here belong to two municipalities, 桐生市 and みどり市. Because
    ''' the two alternate across ranges of the code, the municipality for a given code can only be
    ''' read from its own row and cannot be inferred from the range it falls in.
    ''' </summary>
    Private Function yubinListProc376(iCode As String) As String

        ' The rows run 桐生市 up to 376-0056, then a みどり市 block from 376-0100 to 376-0116, then 桐生市
        ' again from 376-0121 to 376-0145, then みどり市 from 376-0301 to 376-0308, and finally 桐生市 at
        ' 376-0601. Keys are still ascending, but the gaps between blocks are wide. The town names
        ' in the later blocks carry a sub-area prefix inside the third field, for example "新里町新川",
        ' so splitting on vbTab still yields exactly three parts. The last row, 376-0601, has no
        ' trailing comma, which closes the initializer.
        Dim zz() As String = {
                                    "376-0000", "群馬県" & vbTab & "桐生市" & vbTab & "",
                                    "376-0001", "群馬県" & vbTab & "桐生市" & vbTab & "菱町",
                                    "376-0002", "群馬県" & vbTab & "桐生市" & vbTab & "境野町",
                                    "376-0003", "群馬県" & vbTab & "桐生市" & vbTab & "琴平町",
                                    "376-0004", "群馬県" & vbTab & "桐生市" & vbTab & "小梅町",
                                    "376-0005", "群馬県" & vbTab & "桐生市" & vbTab & "三吉町",
                                    "376-0006", "群馬県" & vbTab & "桐生市" & vbTab & "新宿",
                                    "376-0007", "群馬県" & vbTab & "桐生市" & vbTab & "浜松町",
                                    "376-0011", "群馬県" & vbTab & "桐生市" & vbTab & "相生町",
                                    "376-0012", "群馬県" & vbTab & "桐生市" & vbTab & "桜木町",
                                    "376-0013", "群馬県" & vbTab & "桐生市" & vbTab & "広沢町",
                                    "376-0014", "群馬県" & vbTab & "桐生市" & vbTab & "広沢町間ノ島",
                                    "376-0021", "群馬県" & vbTab & "桐生市" & vbTab & "巴町",
                                    "376-0022", "群馬県" & vbTab & "桐生市" & vbTab & "稲荷町",
                                    "376-0023", "群馬県" & vbTab & "桐生市" & vbTab & "錦町",
                                    "376-0024", "群馬県" & vbTab & "桐生市" & vbTab & "織姫町",
                                    "376-0025", "群馬県" & vbTab & "桐生市" & vbTab & "美原町",
                                    "376-0026", "群馬県" & vbTab & "桐生市" & vbTab & "清瀬町",
                                    "376-0027", "群馬県" & vbTab & "桐生市" & vbTab & "元宿町",
                                    "376-0031", "群馬県" & vbTab & "桐生市" & vbTab & "本町",
                                    "376-0032", "群馬県" & vbTab & "桐生市" & vbTab & "東町",
                                    "376-0033", "群馬県" & vbTab & "桐生市" & vbTab & "泉町",
                                    "376-0034", "群馬県" & vbTab & "桐生市" & vbTab & "東",
                                    "376-0035", "群馬県" & vbTab & "桐生市" & vbTab & "仲町",
                                    "376-0036", "群馬県" & vbTab & "桐生市" & vbTab & "川岸町",
                                    "376-0037", "群馬県" & vbTab & "桐生市" & vbTab & "旭町",
                                    "376-0038", "群馬県" & vbTab & "桐生市" & vbTab & "高砂町",
                                    "376-0041", "群馬県" & vbTab & "桐生市" & vbTab & "川内町",
                                    "376-0042", "群馬県" & vbTab & "桐生市" & vbTab & "堤町",
                                    "376-0043", "群馬県" & vbTab & "桐生市" & vbTab & "小曾根町",
                                    "376-0044", "群馬県" & vbTab & "桐生市" & vbTab & "永楽町",
                                    "376-0045", "群馬県" & vbTab & "桐生市" & vbTab & "末広町",
                                    "376-0046", "群馬県" & vbTab & "桐生市" & vbTab & "宮前町",
                                    "376-0051", "群馬県" & vbTab & "桐生市" & vbTab & "平井町",
                                    "376-0052", "群馬県" & vbTab & "桐生市" & vbTab & "天神町",
                                    "376-0053", "群馬県" & vbTab & "桐生市" & vbTab & "東久方町",
                                    "376-0054", "群馬県" & vbTab & "桐生市" & vbTab & "西久方町",
                                    "376-0055", "群馬県" & vbTab & "桐生市" & vbTab & "横山町",
                                    "376-0056", "群馬県" & vbTab & "桐生市" & vbTab & "宮本町",
                                    "376-0100", "群馬県" & vbTab & "みどり市" & vbTab & "",
                                    "376-0101", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町大間々",
                                    "376-0102", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町桐原",
                                    "376-0103", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町下神梅",
                                    "376-0104", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町上神梅",
                                    "376-0111", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町小平",
                                    "376-0112", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町長尾根",
                                    "376-0113", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町高津戸",
                                    "376-0114", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町浅原",
                                    "376-0115", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町塩原",
                                    "376-0116", "群馬県" & vbTab & "みどり市" & vbTab & "大間々町塩沢",
                                    "376-0121", "群馬県" & vbTab & "桐生市" & vbTab & "新里町新川",
                                    "376-0122", "群馬県" & vbTab & "桐生市" & vbTab & "新里町野",
                                    "376-0123", "群馬県" & vbTab & "桐生市" & vbTab & "新里町武井",
                                    "376-0124", "群馬県" & vbTab & "桐生市" & vbTab & "新里町小林",
                                    "376-0125", "群馬県" & vbTab & "桐生市" & vbTab & "新里町山上",
                                    "376-0131", "群馬県" & vbTab & "桐生市" & vbTab & "新里町奥沢",
                                    "376-0132", "群馬県" & vbTab & "桐生市" & vbTab & "新里町鶴ケ谷",
                                    "376-0133", "群馬県" & vbTab & "桐生市" & vbTab & "新里町大久保",
                                    "376-0134", "群馬県" & vbTab & "桐生市" & vbTab & "新里町関",
                                    "376-0135", "群馬県" & vbTab & "桐生市" & vbTab & "新里町高泉",
                                    "376-0136", "群馬県" & vbTab & "桐生市" & vbTab & "新里町板橋",
                                    "376-0137", "群馬県" & vbTab & "桐生市" & vbTab & "新里町赤城山",
                                    "376-0141", "群馬県" & vbTab & "桐生市" & vbTab & "黒保根町水沼",
                                    "376-0142", "群馬県" & vbTab & "桐生市" & vbTab & "黒保根町八木原",
                                    "376-0143", "群馬県" & vbTab & "桐生市" & vbTab & "黒保根町宿廻",
                                    "376-0144", "群馬県" & vbTab & "桐生市" & vbTab & "黒保根町下田沢",
                                    "376-0145", "群馬県" & vbTab & "桐生市" & vbTab & "黒保根町上田沢",
                                    "376-0301", "群馬県" & vbTab & "みどり市" & vbTab & "東町沢入",
                                    "376-0302", "群馬県" & vbTab & "みどり市" & vbTab & "東町草木",
                                    "376-0303", "群馬県" & vbTab & "みどり市" & vbTab & "東町座間",
                                    "376-0304", "群馬県" & vbTab & "みどり市" & vbTab & "東町神戸",
                                    "376-0305", "群馬県" & vbTab & "みどり市" & vbTab & "東町小夜戸",
                                    "376-0306", "群馬県" & vbTab & "みどり市" & vbTab & "東町荻原",
                                    "376-0307", "群馬県" & vbTab & "みどり市" & vbTab & "東町花輪",
                                    "376-0308", "群馬県" & vbTab & "みどり市" & vbTab & "東町小中",
                                    "376-0601", "群馬県" & vbTab & "桐生市" & vbTab & "梅田町"
                                           }

        ' Passes this table, including its mixed-municipality rows, to yubinSub together with the
        ' untouched code, and returns whatever string that call produces.
        Return yubinSub(iCode, zz)

    End Function

End Class
