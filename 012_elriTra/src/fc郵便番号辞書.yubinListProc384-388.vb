' Holds the postal-code tables for the 384 to 388 prefixes of fc郵便番号辞書, with one private function
' per prefix. Each function builds a flat String array. Every even index holds a hyphenated code,
' and the next odd index holds that code's prefecture, municipality and town, joined by two vbTab
' characters. The function then passes that array and the caller's code to yubinSub and returns
' yubinSub's result unchanged. The functions share no state: each table is a local array
' initializer, so it is allocated again on every call. Option Strict Off applies to the whole file
' and permits implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Looks up a code in the 384 table of 153 code/address pairs, covering mainly 小諸市, 佐久市 and
    ''' several 南佐久郡 and 北佐久郡 municipalities. The prefecture field is not constant here. 384-0097
    ''' maps to 群馬県 吾妻郡嬬恋村 while its neighbours are in 長野県, so nothing may assume one prefecture per
    ''' prefix. iCode is neither checked nor reformatted in this function; it reaches yubinSub
    ''' exactly as the caller supplied it.
    ''' </summary>
    Private Function yubinListProc384(ByVal iCode As String) As String

        ' Receives yubinSub's return value. It is assigned once and returned untouched, so it only
        ' names the result.
        Dim strTable As String

        ' Pairs must stay aligned: the code goes at index 2k and its address at 2k+1. Adding or
        ' removing a single element shifts every later code onto an address slot. For example,
        ' 384-0000 sits at index 0 with its address at 1, and 384-0001 sits at 2 with 長野県, 小諸市 and
        ' 小原 at 3. The last pair, 384-2309, is at 304 and 305. An address ending in vbTab, as for
        ' 384-0000, still splits on tabs into three fields, the last one empty.
        Dim strYubin() As String = { _
            "384-0000", _
            "長野県" & vbTab & "小諸市" & vbTab, _
            "384-0001", _
            "長野県" & vbTab & "小諸市" & vbTab & "小原", _
            "384-0002", _
            "長野県" & vbTab & "小諸市" & vbTab & "唐松", _
            "384-0003", _
            "長野県" & vbTab & "小諸市" & vbTab & "東山", _
            "384-0004", _
            "長野県" & vbTab & "小諸市" & vbTab & "乙女", _
            "384-0005", _
            "長野県" & vbTab & "小諸市" & vbTab & "御幸町", _
            "384-0006", _
            "長野県" & vbTab & "小諸市" & vbTab & "与良町", _
            "384-0007", _
            "長野県" & vbTab & "小諸市" & vbTab & "鶴巻", _
            "384-0008", _
            "長野県" & vbTab & "小諸市" & vbTab & "東小諸", _
            "384-0011", _
            "長野県" & vbTab & "小諸市" & vbTab & "赤坂", _
            "384-0012", _
            "長野県" & vbTab & "小諸市" & vbTab & "南町", _
            "384-0013", _
            "長野県" & vbTab & "小諸市" & vbTab & "緑ケ丘", _
            "384-0014", _
            "長野県" & vbTab & "小諸市" & vbTab & "荒町", _
            "384-0015", _
            "長野県" & vbTab & "小諸市" & vbTab & "紺屋町", _
            "384-0016", _
            "長野県" & vbTab & "小諸市" & vbTab & "八幡町", _
            "384-0017", _
            "長野県" & vbTab & "小諸市" & vbTab & "三和", _
            "384-0018", _
            "長野県" & vbTab & "小諸市" & vbTab & "坂ノ上", _
            "384-0021", _
            "長野県" & vbTab & "小諸市" & vbTab & "天池", _
            "384-0022", _
            "長野県" & vbTab & "小諸市" & vbTab & "松井", _
            "384-0023", _
            "長野県" & vbTab & "小諸市" & vbTab & "東雲", _
            "384-0024", _
            "長野県" & vbTab & "小諸市" & vbTab & "熊ノ堂", _
            "384-0025", _
            "長野県" & vbTab & "小諸市" & vbTab & "相生町", _
            "384-0026", _
            "長野県" & vbTab & "小諸市" & vbTab & "本町", _
            "384-0027", _
            "長野県" & vbTab & "小諸市" & vbTab & "六供", _
            "384-0028", _
            "長野県" & vbTab & "小諸市" & vbTab & "田町", _
            "384-0031", _
            "長野県" & vbTab & "小諸市" & vbTab & "大手", _
            "384-0032", _
            "長野県" & vbTab & "小諸市" & vbTab & "古城", _
            "384-0033", _
            "長野県" & vbTab & "小諸市" & vbTab & "市町", _
            "384-0034", _
            "長野県" & vbTab & "小諸市" & vbTab & "新町", _
            "384-0035", _
            "長野県" & vbTab & "小諸市" & vbTab & "両神", _
            "384-0036", _
            "長野県" & vbTab & "小諸市" & vbTab & "富士見平", _
            "384-0037", _
            "長野県" & vbTab & "小諸市" & vbTab & "押出", _
            "384-0038", _
            "長野県" & vbTab & "小諸市" & vbTab & "栃木", _
            "384-0041", _
            "長野県" & vbTab & "小諸市" & vbTab & "菱平", _
            "384-0042", _
            "長野県" & vbTab & "小諸市" & vbTab & "後平", _
            "384-0043", _
            "長野県" & vbTab & "小諸市" & vbTab & "諸", _
            "384-0044", _
            "長野県" & vbTab & "小諸市" & vbTab & "西原", _
            "384-0045", _
            "長野県" & vbTab & "小諸市" & vbTab & "滝原", _
            "384-0046", _
            "長野県" & vbTab & "小諸市" & vbTab & "芝生田", _
            "384-0047", _
            "長野県" & vbTab & "小諸市" & vbTab & "井子", _
            "384-0048", _
            "長野県" & vbTab & "小諸市" & vbTab & "糠地", _
            "384-0051", _
            "長野県" & vbTab & "小諸市" & vbTab & "八満", _
            "384-0052", _
            "長野県" & vbTab & "小諸市" & vbTab & "東区", _
            "384-0053", _
            "長野県" & vbTab & "小諸市" & vbTab & "藤塚", _
            "384-0054", _
            "長野県" & vbTab & "小諸市" & vbTab & "石峠", _
            "384-0055", _
            "長野県" & vbTab & "小諸市" & vbTab & "柏木", _
            "384-0056", _
            "長野県" & vbTab & "小諸市" & vbTab & "四ツ谷", _
            "384-0061", _
            "長野県" & vbTab & "小諸市" & vbTab & "加増", _
            "384-0062", _
            "長野県" & vbTab & "小諸市" & vbTab & "荒堀", _
            "384-0063", _
            "長野県" & vbTab & "小諸市" & vbTab & "南ケ原", _
            "384-0064", _
            "長野県" & vbTab & "小諸市" & vbTab & "乗瀬", _
            "384-0065", _
            "長野県" & vbTab & "小諸市" & vbTab & "ひばりケ丘", _
            "384-0071", _
            "長野県" & vbTab & "小諸市" & vbTab & "大久保", _
            "384-0072", _
            "長野県" & vbTab & "小諸市" & vbTab & "鴇久保", _
            "384-0074", _
            "長野県" & vbTab & "小諸市" & vbTab & "西浦", _
            "384-0075", _
            "長野県" & vbTab & "小諸市" & vbTab & "上ノ平", _
            "384-0076", _
            "長野県" & vbTab & "小諸市" & vbTab & "久保", _
            "384-0077", _
            "長野県" & vbTab & "小諸市" & vbTab & "大杭", _
            "384-0078", _
            "長野県" & vbTab & "小諸市" & vbTab & "宮沢", _
            "384-0081", _
            "長野県" & vbTab & "小諸市" & vbTab & "御牧ケ原", _
            "384-0082", _
            "長野県" & vbTab & "小諸市" & vbTab & "諏訪山", _
            "384-0083", _
            "長野県" & vbTab & "小諸市" & vbTab & "市", _
            "384-0084", _
            "長野県" & vbTab & "小諸市" & vbTab & "耳取", _
            "384-0085", _
            "長野県" & vbTab & "小諸市" & vbTab & "森山", _
            "384-0091", _
            "長野県" & vbTab & "小諸市" & vbTab & "御影", _
            "384-0092", _
            "長野県" & vbTab & "小諸市" & vbTab & "平原", _
            "384-0093", _
            "長野県" & vbTab & "小諸市" & vbTab & "和田", _
            "384-0094", _
            "長野県" & vbTab & "小諸市" & vbTab & "一ツ谷", _
            "384-0095", _
            "長野県" & vbTab & "小諸市" & vbTab & "谷地原", _
            "384-0096", _
            "長野県" & vbTab & "小諸市" & vbTab & "池ノ前", _
            "384-0097", _
            "群馬県" & vbTab & "吾妻郡嬬恋村" & vbTab & "鎌原高峰高原", _
            "384-0301", _
            "長野県" & vbTab & "佐久市" & vbTab & "臼田", _
            "384-0302", _
            "長野県" & vbTab & "佐久市" & vbTab & "勝間", _
            "384-0303", _
            "長野県" & vbTab & "佐久市" & vbTab & "下小田切", _
            "384-0304", _
            "長野県" & vbTab & "佐久市" & vbTab & "北川", _
            "384-0305", _
            "長野県" & vbTab & "佐久市" & vbTab & "中小田切", _
            "384-0306", _
            "長野県" & vbTab & "佐久市" & vbTab & "上小田切", _
            "384-0307", _
            "長野県" & vbTab & "佐久市" & vbTab & "湯原", _
            "384-0411", _
            "長野県" & vbTab & "佐久市" & vbTab & "清川", _
            "384-0412", _
            "長野県" & vbTab & "佐久市" & vbTab & "田口", _
            "384-0413", _
            "長野県" & vbTab & "佐久市" & vbTab & "三分", _
            "384-0414", _
            "長野県" & vbTab & "佐久市" & vbTab & "下越", _
            "384-0501", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "余地", _
            "384-0502", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "大日向", _
            "384-0503", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "海瀬", _
            "384-0600", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab, _
            "384-0611", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "平林", _
            "384-0612", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "宿岩", _
            "384-0613", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "高野町", _
            "384-0614", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "上", _
            "384-0621", _
            "長野県" & vbTab & "佐久市" & vbTab & "入澤", _
            "384-0622", _
            "長野県" & vbTab & "佐久市" & vbTab & "平林", _
            "384-0701", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "畑", _
            "384-0702", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "穂積", _
            "384-0703", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "千代里", _
            "384-0704", _
            "長野県" & vbTab & "南佐久郡佐久穂町" & vbTab & "八郡", _
            "384-0801", _
            "長野県" & vbTab & "小諸市" & vbTab & "甲", _
            "384-0802", _
            "長野県" & vbTab & "小諸市" & vbTab & "乙", _
            "384-0803", _
            "長野県" & vbTab & "小諸市" & vbTab & "丙", _
            "384-0804", _
            "長野県" & vbTab & "小諸市" & vbTab & "丁", _
            "384-0805", _
            "長野県" & vbTab & "小諸市" & vbTab & "己", _
            "384-0806", _
            "長野県" & vbTab & "小諸市" & vbTab & "塩野", _
            "384-0807", _
            "長野県" & vbTab & "小諸市" & vbTab & "山浦", _
            "384-0808", _
            "長野県" & vbTab & "小諸市" & vbTab & "御影新田", _
            "384-0809", _
            "長野県" & vbTab & "小諸市" & vbTab & "滋野甲", _
            "384-1100", _
            "長野県" & vbTab & "南佐久郡小海町" & vbTab, _
            "384-1101", _
            "長野県" & vbTab & "南佐久郡小海町" & vbTab & "東馬流", _
            "384-1102", _
            "長野県" & vbTab & "南佐久郡小海町" & vbTab & "小海", _
            "384-1103", _
            "長野県" & vbTab & "南佐久郡小海町" & vbTab & "豊里", _
            "384-1104", _
            "長野県" & vbTab & "南佐久郡小海町" & vbTab & "稲子", _
            "384-1105", _
            "長野県" & vbTab & "南佐久郡小海町" & vbTab & "千代里", _
            "384-1201", _
            "長野県" & vbTab & "南佐久郡北相木村" & vbTab, _
            "384-1211", _
            "長野県" & vbTab & "南佐久郡南相木村" & vbTab, _
            "384-1300", _
            "長野県" & vbTab & "南佐久郡南牧村" & vbTab, _
            "384-1301", _
            "長野県" & vbTab & "南佐久郡南牧村" & vbTab & "海尻", _
            "384-1302", _
            "長野県" & vbTab & "南佐久郡南牧村" & vbTab & "海ノ口", _
            "384-1303", _
            "長野県" & vbTab & "南佐久郡南牧村" & vbTab & "広瀬", _
            "384-1304", _
            "長野県" & vbTab & "南佐久郡南牧村" & vbTab & "板橋", _
            "384-1305", _
            "長野県" & vbTab & "南佐久郡南牧村" & vbTab & "野辺山", _
            "384-1306", _
            "長野県" & vbTab & "南佐久郡南牧村" & vbTab & "平沢", _
            "384-1400", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab, _
            "384-1401", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "川端下", _
            "384-1402", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "梓山", _
            "384-1403", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "秋山", _
            "384-1404", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "居倉", _
            "384-1405", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "大深山", _
            "384-1406", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "原", _
            "384-1407", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "御所平", _
            "384-1408", _
            "長野県" & vbTab & "南佐久郡川上村" & vbTab & "樋沢", _
            "384-2101", _
            "長野県" & vbTab & "佐久市" & vbTab & "桑山", _
            "384-2102", _
            "長野県" & vbTab & "佐久市" & vbTab & "塩名田", _
            "384-2103", _
            "長野県" & vbTab & "佐久市" & vbTab & "御馬寄", _
            "384-2104", _
            "長野県" & vbTab & "佐久市" & vbTab & "甲", _
            "384-2105", _
            "長野県" & vbTab & "佐久市" & vbTab & "矢嶋", _
            "384-2106", _
            "長野県" & vbTab & "佐久市" & vbTab & "八幡", _
            "384-2107", _
            "長野県" & vbTab & "佐久市" & vbTab & "蓬田", _
            "384-2201", _
            "長野県" & vbTab & "佐久市" & vbTab & "印内", _
            "384-2202", _
            "長野県" & vbTab & "佐久市" & vbTab & "望月", _
            "384-2203", _
            "長野県" & vbTab & "佐久市" & vbTab & "布施", _
            "384-2204", _
            "長野県" & vbTab & "佐久市" & vbTab & "協和", _
            "384-2205", _
            "長野県" & vbTab & "佐久市" & vbTab & "春日", _
            "384-2206", _
            "長野県" & vbTab & "佐久市" & vbTab & "茂田井", _
            "384-2211", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "茂田井", _
            "384-2300", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab, _
            "384-2301", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "桐原", _
            "384-2302", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "藤沢", _
            "384-2303", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "塩沢", _
            "384-2304", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "茂田井", _
            "384-2305", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "芦田", _
            "384-2306", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "宇山", _
            "384-2307", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "山部", _
            "384-2308", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "牛鹿", _
            "384-2309", _
            "長野県" & vbTab & "北佐久郡立科町" & vbTab & "芦田八ケ野"}

        ' The whole 306-element array goes to yubinSub together with iCode. Eight pairs carry an
        ' empty town field: 384-0000, 0600, 1100, 1201, 1211, 1300, 1400 and 2300. So an empty
        ' town is not tied to a code ending in 00. Town text also repeats under different codes,
        ' for example 茂田井 at 384-2206, 2211 and 2304, and 平林 at 384-0611 and 0622. An address
        ' string is therefore not a unique key within this table.
        strTable = yubinSub(iCode, strYubin)

        ' No trimming, splitting or default value is applied here. Whatever yubinSub returns,
        ' including an empty string or Nothing, reaches the caller as is.
        Return strTable

    End Function

    ''' <summary>
    ''' Looks up a code in the 385 table of 45 pairs, all 長野県 佐久市. Only 385-0000 has an empty town
    ''' field. The flow is the same as for the 384 table: build the pair array, hand it to yubinSub
    ''' and return that result.
    ''' </summary>
    Private Function yubinListProc385(ByVal iCode As String) As String

        Dim strTable As String

        ' Codes run from 385-0000 to 385-0063 in ascending order, and unused numbers are simply
        ' absent. For example, 385-0008 and 385-0017 to 385-0020 have no entry. 385-0063 is the
        ' forty-fifth pair, so it sits at index 88 with 東立科 at 89. 佐久市 also appears in the 384
        ' table, so one municipality can be split across more than one prefix function.
        Dim strYubin() As String = { _
            "385-0000", _
            "長野県" & vbTab & "佐久市" & vbTab, _
            "385-0001", _
            "長野県" & vbTab & "佐久市" & vbTab & "横根", _
            "385-0002", _
            "長野県" & vbTab & "佐久市" & vbTab & "上平尾", _
            "385-0003", _
            "長野県" & vbTab & "佐久市" & vbTab & "下平尾", _
            "385-0004", _
            "長野県" & vbTab & "佐久市" & vbTab & "安原", _
            "385-0005", _
            "長野県" & vbTab & "佐久市" & vbTab & "香坂", _
            "385-0006", _
            "長野県" & vbTab & "佐久市" & vbTab & "志賀", _
            "385-0007", _
            "長野県" & vbTab & "佐久市" & vbTab & "新子田", _
            "385-0009", _
            "長野県" & vbTab & "佐久市" & vbTab & "小田井", _
            "385-0011", _
            "長野県" & vbTab & "佐久市" & vbTab & "猿久保", _
            "385-0012", _
            "長野県" & vbTab & "佐久市" & vbTab & "根々井", _
            "385-0013", _
            "長野県" & vbTab & "佐久市" & vbTab & "横和", _
            "385-0014", _
            "長野県" & vbTab & "佐久市" & vbTab & "三河田", _
            "385-0015", _
            "長野県" & vbTab & "佐久市" & vbTab & "今井", _
            "385-0016", _
            "長野県" & vbTab & "佐久市" & vbTab & "鳴瀬", _
            "385-0021", _
            "長野県" & vbTab & "佐久市" & vbTab & "長土呂", _
            "385-0022", _
            "長野県" & vbTab & "佐久市" & vbTab & "岩村田", _
            "385-0023", _
            "長野県" & vbTab & "佐久市" & vbTab & "岩村田北", _
            "385-0024", _
            "長野県" & vbTab & "佐久市" & vbTab & "平塚", _
            "385-0025", _
            "長野県" & vbTab & "佐久市" & vbTab & "塚原", _
            "385-0026", _
            "長野県" & vbTab & "佐久市" & vbTab & "常田", _
            "385-0027", _
            "長野県" & vbTab & "佐久市" & vbTab & "佐久平駅北", _
            "385-0028", _
            "長野県" & vbTab & "佐久市" & vbTab & "佐久平駅東", _
            "385-0029", _
            "長野県" & vbTab & "佐久市" & vbTab & "佐久平駅南", _
            "385-0031", _
            "長野県" & vbTab & "佐久市" & vbTab & "内山", _
            "385-0032", _
            "長野県" & vbTab & "佐久市" & vbTab & "常和", _
            "385-0033", _
            "長野県" & vbTab & "佐久市" & vbTab & "太田部", _
            "385-0034", _
            "長野県" & vbTab & "佐久市" & vbTab & "平賀", _
            "385-0035", _
            "長野県" & vbTab & "佐久市" & vbTab & "瀬戸", _
            "385-0041", _
            "長野県" & vbTab & "佐久市" & vbTab & "鍛冶屋", _
            "385-0042", _
            "長野県" & vbTab & "佐久市" & vbTab & "高柳", _
            "385-0043", _
            "長野県" & vbTab & "佐久市" & vbTab & "取出町", _
            "385-0044", _
            "長野県" & vbTab & "佐久市" & vbTab & "本新町", _
            "385-0045", _
            "長野県" & vbTab & "佐久市" & vbTab & "大沢", _
            "385-0046", _
            "長野県" & vbTab & "佐久市" & vbTab & "前山", _
            "385-0047", _
            "長野県" & vbTab & "佐久市" & vbTab & "小宮山", _
            "385-0051", _
            "長野県" & vbTab & "佐久市" & vbTab & "中込", _
            "385-0052", _
            "長野県" & vbTab & "佐久市" & vbTab & "原", _
            "385-0053", _
            "長野県" & vbTab & "佐久市" & vbTab & "野沢", _
            "385-0054", _
            "長野県" & vbTab & "佐久市" & vbTab & "跡部", _
            "385-0055", _
            "長野県" & vbTab & "佐久市" & vbTab & "三塚", _
            "385-0056", _
            "長野県" & vbTab & "佐久市" & vbTab & "桜井", _
            "385-0061", _
            "長野県" & vbTab & "佐久市" & vbTab & "伴野", _
            "385-0062", _
            "長野県" & vbTab & "佐久市" & vbTab & "根岸", _
            "385-0063", _
            "長野県" & vbTab & "佐久市" & vbTab & "東立科"}

        ' The 90-element array and the code are the only arguments. No prefix or table name
        ' travels alongside them, so the array contents are all that distinguish this table from
        ' the others in the call.
        strTable = yubinSub(iCode, strYubin)

        Return strTable

    End Function

    ''' <summary>
    ''' Looks up a code in the 386 table of 105 pairs, mostly 上田市 plus 小県郡長和町 and 小県郡青木村. The last
    ''' pair, 386-2211, maps to 須坂市, so, as in the 384 table, the municipality cannot be inferred
    ''' from the prefix alone.
    ''' </summary>
    Private Function yubinListProc386(ByVal iCode As String) As String

        Dim strTable As String

        ' Order is ascending by code even where the municipality switches back and forth. 386-0600
        ' to 386-0701 belong to 長和町, 386-1101 returns to 上田市, and 386-1600 to 386-1607 are 青木村
        ' before 上田市 resumes at 386-2201. Insert a new pair between its numeric neighbours, not
        ' next to others of its municipality. Three entries have an empty town field: 386-0000,
        ' 386-0600 and 386-1600.
        Dim strYubin() As String = { _
            "386-0000", _
            "長野県" & vbTab & "上田市" & vbTab, _
            "386-0001", _
            "長野県" & vbTab & "上田市" & vbTab & "上田", _
            "386-0002", _
            "長野県" & vbTab & "上田市" & vbTab & "住吉", _
            "386-0003", _
            "長野県" & vbTab & "上田市" & vbTab & "上野", _
            "386-0004", _
            "長野県" & vbTab & "上田市" & vbTab & "殿城", _
            "386-0005", _
            "長野県" & vbTab & "上田市" & vbTab & "古里", _
            "386-0006", _
            "長野県" & vbTab & "上田市" & vbTab & "漆戸", _
            "386-0011", _
            "長野県" & vbTab & "上田市" & vbTab & "中央北", _
            "386-0012", _
            "長野県" & vbTab & "上田市" & vbTab & "中央", _
            "386-0013", _
            "長野県" & vbTab & "上田市" & vbTab & "中央東", _
            "386-0014", _
            "長野県" & vbTab & "上田市" & vbTab & "材木町", _
            "386-0015", _
            "長野県" & vbTab & "上田市" & vbTab & "常入", _
            "386-0016", _
            "長野県" & vbTab & "上田市" & vbTab & "国分", _
            "386-0017", _
            "長野県" & vbTab & "上田市" & vbTab & "踏入", _
            "386-0018", _
            "長野県" & vbTab & "上田市" & vbTab & "常田", _
            "386-0022", _
            "長野県" & vbTab & "上田市" & vbTab & "緑が丘", _
            "386-0023", _
            "長野県" & vbTab & "上田市" & vbTab & "中央西", _
            "386-0024", _
            "長野県" & vbTab & "上田市" & vbTab & "大手", _
            "386-0025", _
            "長野県" & vbTab & "上田市" & vbTab & "天神", _
            "386-0026", _
            "長野県" & vbTab & "上田市" & vbTab & "二の丸", _
            "386-0027", _
            "長野県" & vbTab & "上田市" & vbTab & "常磐城", _
            "386-0031", _
            "長野県" & vbTab & "上田市" & vbTab & "小牧", _
            "386-0032", _
            "長野県" & vbTab & "上田市" & vbTab & "諏訪形", _
            "386-0033", _
            "長野県" & vbTab & "上田市" & vbTab & "御所", _
            "386-0034", _
            "長野県" & vbTab & "上田市" & vbTab & "中之条", _
            "386-0041", _
            "長野県" & vbTab & "上田市" & vbTab & "秋和", _
            "386-0042", _
            "長野県" & vbTab & "上田市" & vbTab & "上塩尻", _
            "386-0043", _
            "長野県" & vbTab & "上田市" & vbTab & "下塩尻", _
            "386-0151", _
            "長野県" & vbTab & "上田市" & vbTab & "芳田", _
            "386-0152", _
            "長野県" & vbTab & "上田市" & vbTab & "大屋", _
            "386-0153", _
            "長野県" & vbTab & "上田市" & vbTab & "岩下", _
            "386-0155", _
            "長野県" & vbTab & "上田市" & vbTab & "蒼久保", _
            "386-0156", _
            "長野県" & vbTab & "上田市" & vbTab & "林之郷", _
            "386-0321", _
            "長野県" & vbTab & "上田市" & vbTab & "平井", _
            "386-0322", _
            "長野県" & vbTab & "上田市" & vbTab & "西内", _
            "386-0323", _
            "長野県" & vbTab & "上田市" & vbTab & "鹿教湯温泉", _
            "386-0401", _
            "長野県" & vbTab & "上田市" & vbTab & "塩川", _
            "386-0402", _
            "長野県" & vbTab & "上田市" & vbTab & "藤原田", _
            "386-0403", _
            "長野県" & vbTab & "上田市" & vbTab & "腰越", _
            "386-0404", _
            "長野県" & vbTab & "上田市" & vbTab & "上丸子", _
            "386-0405", _
            "長野県" & vbTab & "上田市" & vbTab & "中丸子", _
            "386-0406", _
            "長野県" & vbTab & "上田市" & vbTab & "下丸子", _
            "386-0407", _
            "長野県" & vbTab & "上田市" & vbTab & "長瀬", _
            "386-0408", _
            "長野県" & vbTab & "上田市" & vbTab & "本海野", _
            "386-0411", _
            "長野県" & vbTab & "上田市" & vbTab & "生田", _
            "386-0412", _
            "長野県" & vbTab & "上田市" & vbTab & "御嶽堂", _
            "386-0413", _
            "長野県" & vbTab & "上田市" & vbTab & "東内", _
            "386-0501", _
            "長野県" & vbTab & "上田市" & vbTab & "武石鳥屋", _
            "386-0502", _
            "長野県" & vbTab & "上田市" & vbTab & "武石沖", _
            "386-0503", _
            "長野県" & vbTab & "上田市" & vbTab & "下武石", _
            "386-0504", _
            "長野県" & vbTab & "上田市" & vbTab & "武石小沢根", _
            "386-0505", _
            "長野県" & vbTab & "上田市" & vbTab & "武石余里", _
            "386-0506", _
            "長野県" & vbTab & "上田市" & vbTab & "武石下本入", _
            "386-0507", _
            "長野県" & vbTab & "上田市" & vbTab & "武石上本入", _
            "386-0508", _
            "長野県" & vbTab & "上田市" & vbTab & "上武石", _
            "386-0600", _
            "長野県" & vbTab & "小県郡長和町" & vbTab, _
            "386-0601", _
            "長野県" & vbTab & "小県郡長和町" & vbTab & "大門", _
            "386-0602", _
            "長野県" & vbTab & "小県郡長和町" & vbTab & "長久保", _
            "386-0603", _
            "長野県" & vbTab & "小県郡長和町" & vbTab & "古町", _
            "386-0701", _
            "長野県" & vbTab & "小県郡長和町" & vbTab & "和田", _
            "386-1101", _
            "長野県" & vbTab & "上田市" & vbTab & "下之条", _
            "386-1102", _
            "長野県" & vbTab & "上田市" & vbTab & "上田原", _
            "386-1103", _
            "長野県" & vbTab & "上田市" & vbTab & "神畑", _
            "386-1104", _
            "長野県" & vbTab & "上田市" & vbTab & "福田", _
            "386-1105", _
            "長野県" & vbTab & "上田市" & vbTab & "吉田", _
            "386-1106", _
            "長野県" & vbTab & "上田市" & vbTab & "小泉", _
            "386-1107", _
            "長野県" & vbTab & "上田市" & vbTab & "築地", _
            "386-1108", _
            "長野県" & vbTab & "上田市" & vbTab & "神畑乙", _
            "386-1211", _
            "長野県" & vbTab & "上田市" & vbTab & "下之郷", _
            "386-1212", _
            "長野県" & vbTab & "上田市" & vbTab & "富士山", _
            "386-1213", _
            "長野県" & vbTab & "上田市" & vbTab & "古安曽", _
            "386-1214", _
            "長野県" & vbTab & "上田市" & vbTab & "下之郷乙", _
            "386-1321", _
            "長野県" & vbTab & "上田市" & vbTab & "保野", _
            "386-1322", _
            "長野県" & vbTab & "上田市" & vbTab & "小島", _
            "386-1323", _
            "長野県" & vbTab & "上田市" & vbTab & "本郷", _
            "386-1324", _
            "長野県" & vbTab & "上田市" & vbTab & "五加", _
            "386-1325", _
            "長野県" & vbTab & "上田市" & vbTab & "中野", _
            "386-1326", _
            "長野県" & vbTab & "上田市" & vbTab & "舞田", _
            "386-1327", _
            "長野県" & vbTab & "上田市" & vbTab & "八木沢", _
            "386-1431", _
            "長野県" & vbTab & "上田市" & vbTab & "別所温泉", _
            "386-1432", _
            "長野県" & vbTab & "上田市" & vbTab & "山田", _
            "386-1433", _
            "長野県" & vbTab & "上田市" & vbTab & "手塚", _
            "386-1434", _
            "長野県" & vbTab & "上田市" & vbTab & "新町", _
            "386-1435", _
            "長野県" & vbTab & "上田市" & vbTab & "十人", _
            "386-1436", _
            "長野県" & vbTab & "上田市" & vbTab & "前山", _
            "386-1437", _
            "長野県" & vbTab & "上田市" & vbTab & "野倉", _
            "386-1541", _
            "長野県" & vbTab & "上田市" & vbTab & "上室賀", _
            "386-1542", _
            "長野県" & vbTab & "上田市" & vbTab & "下室賀", _
            "386-1543", _
            "長野県" & vbTab & "上田市" & vbTab & "岡", _
            "386-1544", _
            "長野県" & vbTab & "上田市" & vbTab & "仁古田", _
            "386-1545", _
            "長野県" & vbTab & "上田市" & vbTab & "越戸", _
            "386-1546", _
            "長野県" & vbTab & "上田市" & vbTab & "浦野", _
            "386-1600", _
            "長野県" & vbTab & "小県郡青木村" & vbTab, _
            "386-1601", _
            "長野県" & vbTab & "小県郡青木村" & vbTab & "田沢", _
            "386-1602", _
            "長野県" & vbTab & "小県郡青木村" & vbTab & "村松", _
            "386-1603", _
            "長野県" & vbTab & "小県郡青木村" & vbTab & "当郷", _
            "386-1604", _
            "長野県" & vbTab & "小県郡青木村" & vbTab & "殿戸", _
            "386-1605", _
            "長野県" & vbTab & "小県郡青木村" & vbTab & "夫神", _
            "386-1606", _
            "長野県" & vbTab & "小県郡青木村" & vbTab & "沓掛", _
            "386-1607", _
            "長野県" & vbTab & "小県郡青木村" & vbTab & "奈良本", _
            "386-2201", _
            "長野県" & vbTab & "上田市" & vbTab & "真田町長", _
            "386-2202", _
            "長野県" & vbTab & "上田市" & vbTab & "真田町本原", _
            "386-2203", _
            "長野県" & vbTab & "上田市" & vbTab & "真田町傍陽", _
            "386-2204", _
            "長野県" & vbTab & "上田市" & vbTab & "菅平高原", _
            "386-2211", _
            "長野県" & vbTab & "須坂市" & vbTab & "仁礼町"}

        ' The 210-element array reaches yubinSub with the 須坂市 pair last, at indices 208 and 209,
        ' treated like any other pair. Nothing in this function filters by prefecture or
        ' municipality before the call.
        strTable = yubinSub(iCode, strYubin)

        Return strTable

    End Function


    ''' <summary>
    ''' Looks up a code in the 387 table of 20 pairs, all 長野県 千曲市. 387-0000 is the only entry whose
    ''' town field is empty.
    ''' </summary>
    Private Function yubinListProc387(ByVal iCode As String) As String

        Dim strTable As String

        ' Codes are 387-0000 to 387-0007, 387-0011 to 387-0018 and 387-0021 to 387-0024. The 40
        ' elements therefore end with 387-0024 at index 38 and 桑原 at index 39. Names such as 小島
        ' and 八幡 also occur in other tables under other municipalities, so the town text alone
        ' does not identify a code.
        Dim strYubin() As String = { _
            "387-0000", _
            "長野県" & vbTab & "千曲市" & vbTab, _
            "387-0001", _
            "長野県" & vbTab & "千曲市" & vbTab & "雨宮", _
            "387-0002", _
            "長野県" & vbTab & "千曲市" & vbTab & "土口", _
            "387-0003", _
            "長野県" & vbTab & "千曲市" & vbTab & "生萱", _
            "387-0004", _
            "長野県" & vbTab & "千曲市" & vbTab & "倉科", _
            "387-0005", _
            "長野県" & vbTab & "千曲市" & vbTab & "森", _
            "387-0006", _
            "長野県" & vbTab & "千曲市" & vbTab & "粟佐", _
            "387-0007", _
            "長野県" & vbTab & "千曲市" & vbTab & "屋代", _
            "387-0011", _
            "長野県" & vbTab & "千曲市" & vbTab & "杭瀬下", _
            "387-0012", _
            "長野県" & vbTab & "千曲市" & vbTab & "桜堂", _
            "387-0013", _
            "長野県" & vbTab & "千曲市" & vbTab & "小島", _
            "387-0014", _
            "長野県" & vbTab & "千曲市" & vbTab & "打沢", _
            "387-0015", _
            "長野県" & vbTab & "千曲市" & vbTab & "鋳物師屋", _
            "387-0016", _
            "長野県" & vbTab & "千曲市" & vbTab & "寂蒔", _
            "387-0017", _
            "長野県" & vbTab & "千曲市" & vbTab & "中", _
            "387-0018", _
            "長野県" & vbTab & "千曲市" & vbTab & "新田", _
            "387-0021", _
            "長野県" & vbTab & "千曲市" & vbTab & "稲荷山", _
            "387-0022", _
            "長野県" & vbTab & "千曲市" & vbTab & "野高場", _
            "387-0023", _
            "長野県" & vbTab & "千曲市" & vbTab & "八幡", _
            "387-0024", _
            "長野県" & vbTab & "千曲市" & vbTab & "桑原"}

        ' The table is built inside this function. Editing a 千曲市 entry here changes only the
        ' lookups routed through yubinListProc387, not the other prefix tables.
        strTable = yubinSub(iCode, strYubin)

        Return strTable

    End Function

    ''' <summary>
    ''' Looks up a code in the 388 table of 18 pairs, all 長野県 長野市. Unlike the other four tables, it
    ''' has no xxx-0000 entry and no empty town field, and every code lies in the 388-80xx range.
    ''' </summary>
    Private Function yubinListProc388(ByVal iCode As String) As String

        Dim strTable As String

        ' Numbering starts at 388-8001 and skips 388-8009 and 388-8010. So 388-8011 is the ninth
        ' pair, at index 16, and 388-8020 closes the array at index 34 with its address, 神明, at
        ' index 35.
        Dim strYubin() As String = { _
            "388-8001", _
            "長野県" & vbTab & "長野市" & vbTab & "東犀南", _
            "388-8002", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井東福寺", _
            "388-8003", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井小森", _
            "388-8004", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井会", _
            "388-8005", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井横田", _
            "388-8006", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井御幣川", _
            "388-8007", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井布施高田", _
            "388-8008", _
            "長野県" & vbTab & "長野市" & vbTab & "合戦場", _
            "388-8011", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井布施五明", _
            "388-8012", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井二ツ柳", _
            "388-8013", _
            "長野県" & vbTab & "長野市" & vbTab & "みこと川", _
            "388-8014", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井塩崎", _
            "388-8015", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井石川", _
            "388-8016", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井有旅", _
            "388-8017", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井山布施", _
            "388-8018", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井西寺尾", _
            "388-8019", _
            "長野県" & vbTab & "長野市" & vbTab & "篠ノ井杵淵", _
            "388-8020", _
            "長野県" & vbTab & "長野市" & vbTab & "神明"}

        ' yubinSub receives this 36-element table in the same way as the others. A code such as
        ' 388-0000 has no pair here, so its outcome is whatever yubinSub does for a code the array
        ' does not contain.
        strTable = yubinSub(iCode, strYubin)

        Return strTable

    End Function


End Class
