' Hard-coded postal-code tables for the 533 to 539 prefixes, all in Osaka City, with one function
' per three-digit prefix. Each function builds a flat string array in which a hyphenated
' seven-character code is followed by its address. The address is written as prefecture, ward and
' town joined by tab characters. The function then passes the caller's code and that array to
' yubinSub and returns its result unchanged. No state is shared: each array is a local rebuilt on
' every call, so the calls can come in any order.
Option Explicit On
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Covers codes starting with 533, all in 東淀川区. For example, code 533-0012 sits at index 18 and
    ''' its address at index 19, which splits on vbTab into 大阪府, 大阪市東淀川区 and 大道南.
    ''' </summary>
    Private Function yubinListProc533(iCode As String) As String
        ' Each code occupies an even index, and its address takes the odd index right after it.
        ' Nothing else ties an address to its code, so any edit must add or remove a code and its
        ' address together, or every later pair goes out of step. The xxx-0000 row has an empty
        ' town field and stands for the ward as a whole.
        Dim iList() As String = {"533-0000",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "",
            "533-0001",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "井高野",
            "533-0002",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "北江口",
            "533-0003",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "南江口",
            "533-0004",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "小松",
            "533-0005",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "瑞光",
            "533-0006",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "上新庄",
            "533-0007",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "相川",
            "533-0011",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "大桐",
            "533-0012",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "大道南",
            "533-0013",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "豊里",
            "533-0014",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "豊新",
            "533-0015",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "大隅",
            "533-0021",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "下新庄",
            "533-0022",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "菅原",
            "533-0023",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "東淡路",
            "533-0024",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "柴島",
            "533-0031",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "西淡路",
            "533-0032",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "淡路",
            "533-0033",
            "大阪府" & vbTab & "大阪市東淀川区" & vbTab & "東中島"}
        ' iCode is passed on exactly as received; this function does no trimming or format check
        ' of its own. Suffixes skip values (0007 jumps to 0011, 0015 to 0021), and a skipped
        ' suffix simply has no pair in the array, so the outcome for it rests with yubinSub.
        Return yubinSub(iCode, iList)
    End Function
    ''' <summary>
    ''' Codes starting with 534, in 都島区, with the same code-then-address layout and the same
    ''' hand-off to yubinSub as the 533 table.
    ''' </summary>
    Private Function yubinListProc534(iCode As String) As String
        Dim iList() As String = {"534-0000",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "",
            "534-0001",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "毛馬町",
            "534-0002",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "大東町",
            "534-0011",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "高倉町",
            "534-0012",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "御幸町",
            "534-0013",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "内代町",
            "534-0014",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "都島北通",
            "534-0015",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "善源寺町",
            "534-0016",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "友渕町",
            "534-0021",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "都島本通",
            "534-0022",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "都島中通",
            "534-0023",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "都島南通",
            "534-0024",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "東野田町",
            "534-0025",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "片町",
            "534-0026",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "網島町",
            "534-0027",
            "大阪府" & vbTab & "大阪市都島区" & vbTab & "中野町"}
        Return yubinSub(iCode, iList)
    End Function
    ''' <summary>
    ''' Prefix 535, 旭区. As in the other tables, the pairs are listed in ascending code order, which
    ''' keeps each list easy to check against the next when it is updated.
    ''' </summary>
    Private Function yubinListProc535(iCode As String) As String
        Dim iList() As String = {"535-0000",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "",
            "535-0001",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "太子橋",
            "535-0002",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "大宮",
            "535-0003",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "中宮",
            "535-0004",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "生江",
            "535-0005",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "赤川",
            "535-0011",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "今市",
            "535-0012",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "千林",
            "535-0013",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "森小路",
            "535-0021",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "清水",
            "535-0022",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "新森",
            "535-0031",
            "大阪府" & vbTab & "大阪市旭区" & vbTab & "高殿"}
        Return yubinSub(iCode, iList)
    End Function
    ''' <summary>
    ''' Prefix 536, 城東区. At 21 pairs, from 536-0000 through 536-0025 with gaps after 0008 and 0017,
    ''' it is the longest table in this group.
    ''' </summary>
    Private Function yubinListProc536(iCode As String) As String
        Dim iList() As String = {"536-0000",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "",
            "536-0001",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "古市",
            "536-0002",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "今福東",
            "536-0003",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "今福南",
            "536-0004",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "今福西",
            "536-0005",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "中央",
            "536-0006",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "野江",
            "536-0007",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "成育",
            "536-0008",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "関目",
            "536-0011",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "放出西",
            "536-0012",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "天王田",
            "536-0013",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "鴫野東",
            "536-0014",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "鴫野西",
            "536-0015",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "新喜多",
            "536-0016",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "蒲生",
            "536-0017",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "新喜多東",
            "536-0021",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "諏訪",
            "536-0022",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "永田",
            "536-0023",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "東中浜",
            "536-0024",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "中浜",
            "536-0025",
            "大阪府" & vbTab & "大阪市城東区" & vbTab & "森之宮"}
        Return yubinSub(iCode, iList)
    End Function
    ''' <summary>
    ''' Prefix 537, 東成区. Suffixes run 0001 to 0003, 0011 to 0014 and 0021 to 0025; no other suffix
    ''' has a pair here.
    ''' </summary>
    Private Function yubinListProc537(iCode As String) As String
        Dim iList() As String = {"537-0000",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "",
            "537-0001",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "深江北",
            "537-0002",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "深江南",
            "537-0003",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "神路",
            "537-0011",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "東今里",
            "537-0012",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "大今里",
            "537-0013",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "大今里南",
            "537-0014",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "大今里西",
            "537-0021",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "東中本",
            "537-0022",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "中本",
            "537-0023",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "玉津",
            "537-0024",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "東小橋",
            "537-0025",
            "大阪府" & vbTab & "大阪市東成区" & vbTab & "中道"}
        Return yubinSub(iCode, iList)
    End Function
    ''' <summary>
    ''' Prefix 538, 鶴見区. Apart from the ward-level 0000 row, town codes start at 0031, so no suffix
    ''' from 0001 to 0030 has a pair in this list.
    ''' </summary>
    Private Function yubinListProc538(iCode As String) As String
        Dim iList() As String = {"538-0000",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "",
            "538-0031",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "茨田大宮",
            "538-0032",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "安田",
            "538-0033",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "中茶屋",
            "538-0034",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "徳庵",
            "538-0035",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "浜",
            "538-0036",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "緑地公園",
            "538-0037",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "焼野",
            "538-0041",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "今津北",
            "538-0042",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "今津中",
            "538-0043",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "今津南",
            "538-0044",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "放出東",
            "538-0051",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "諸口",
            "538-0052",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "横堤",
            "538-0053",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "鶴見",
            "538-0054",
            "大阪府" & vbTab & "大阪市鶴見区" & vbTab & "緑"}
        Return yubinSub(iCode, iList)
    End Function
    ''' <summary>
    ''' Prefix 539 holds a single pair, the 539-0000 ward-level row for 中央区 with an empty town
    ''' field. It is the only code with an entry in this list.
    ''' </summary>
    Private Function yubinListProc539(iCode As String) As String
        Dim iList() As String = {"539-0000",
            "大阪府" & vbTab & "大阪市中央区" & vbTab & ""}
        ' Even with one pair, the two-element array keeps the same code-then-address shape as the
        ' other tables, so it goes through the same yubinSub call with no special case here.
        Return yubinSub(iCode, iList)
    End Function
End Class
