' Resolves a code whose first three digits run from 822 to 827 into a tab-separated address line,
' with one private function per three-digit prefix. Each function builds a local string array that
' alternates a hyphenated code with its address text, then hands the caller's code and that array
' to yubinSub and returns whatever yubinSub returns. The functions share no fields and need no
' calling order, and each call rebuilds its array from scratch. None of them checks that iCode
' actually carries its own prefix, so picking the right function for a code has to happen before
' the call.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Covers the 822 codes, which span 直方市, 宮若市 and three towns of 田川郡. iCode reaches yubinSub
    ''' unchanged, with no trimming or format check here.
    ''' </summary>
    Private Function yubinListProc822(iCode As String) As String

        ' Even indexes hold codes, and each odd index holds the address for the code just before
        ' it, written as prefecture, tab, municipality, tab, locality. Adding or removing a single
        ' element instead of a whole pair shifts every later code onto the wrong address. Codes
        ' run in ascending order. A municipality's 0000 or xx00 entry carries an empty locality,
        ' so its text ends in a tab: 822-0000 gives 福岡県, tab, 直方市, tab, then nothing. Writing & ""
        ' after the tab, as in 822-1200, produces the same text.
        Dim yubinList() As String = {
"822-0000","福岡県" & vbTab & "直方市" & vbTab,
"822-0001","福岡県" & vbTab & "直方市" & vbTab & "感田",
"822-0002","福岡県" & vbTab & "直方市" & vbTab & "頓野",
"822-0003","福岡県" & vbTab & "直方市" & vbTab & "上頓野",
"822-0004","福岡県" & vbTab & "直方市" & vbTab & "畑",
"822-0005","福岡県" & vbTab & "直方市" & vbTab & "永満寺",
"822-0006","福岡県" & vbTab & "直方市" & vbTab & "上境",
"822-0007","福岡県" & vbTab & "直方市" & vbTab & "下境",
"822-0008","福岡県" & vbTab & "直方市" & vbTab & "湯野原",
"822-0011","福岡県" & vbTab & "直方市" & vbTab & "中泉",
"822-0012","福岡県" & vbTab & "直方市" & vbTab & "赤地",
"822-0013","福岡県" & vbTab & "直方市" & vbTab & "溝堀",
"822-0014","福岡県" & vbTab & "直方市" & vbTab & "丸山町",
"822-0015","福岡県" & vbTab & "直方市" & vbTab & "新町",
"822-0016","福岡県" & vbTab & "直方市" & vbTab & "直方",
"822-0017","福岡県" & vbTab & "直方市" & vbTab & "殿町",
"822-0021","福岡県" & vbTab & "直方市" & vbTab & "新知町",
"822-0022","福岡県" & vbTab & "直方市" & vbTab & "知古",
"822-0023","福岡県" & vbTab & "直方市" & vbTab & "神正町",
"822-0024","福岡県" & vbTab & "直方市" & vbTab & "須崎町",
"822-0025","福岡県" & vbTab & "直方市" & vbTab & "日吉町",
"822-0026","福岡県" & vbTab & "直方市" & vbTab & "津田町",
"822-0027","福岡県" & vbTab & "直方市" & vbTab & "古町",
"822-0031","福岡県" & vbTab & "直方市" & vbTab & "植木",
"822-0032","福岡県" & vbTab & "直方市" & vbTab & "下新入",
"822-0033","福岡県" & vbTab & "直方市" & vbTab & "上新入",
"822-0034","福岡県" & vbTab & "直方市" & vbTab & "山部",
"822-0101","福岡県" & vbTab & "宮若市" & vbTab & "福丸",
"822-0111","福岡県" & vbTab & "宮若市" & vbTab & "金丸",
"822-0112","福岡県" & vbTab & "宮若市" & vbTab & "原田",
"822-0113","福岡県" & vbTab & "宮若市" & vbTab & "金生",
"822-0121","福岡県" & vbTab & "宮若市" & vbTab & "湯原",
"822-0122","福岡県" & vbTab & "宮若市" & vbTab & "下",
"822-0123","福岡県" & vbTab & "宮若市" & vbTab & "三ケ畑",
"822-0124","福岡県" & vbTab & "宮若市" & vbTab & "縁山畑",
"822-0131","福岡県" & vbTab & "宮若市" & vbTab & "乙野",
"822-0132","福岡県" & vbTab & "宮若市" & vbTab & "小伏",
"822-0133","福岡県" & vbTab & "宮若市" & vbTab & "脇田",
"822-0134","福岡県" & vbTab & "宮若市" & vbTab & "犬鳴",
"822-0141","福岡県" & vbTab & "宮若市" & vbTab & "平",
"822-0142","福岡県" & vbTab & "宮若市" & vbTab & "竹原",
"822-0143","福岡県" & vbTab & "宮若市" & vbTab & "高野",
"822-0144","福岡県" & vbTab & "宮若市" & vbTab & "稲光",
"822-0145","福岡県" & vbTab & "宮若市" & vbTab & "宮永",
"822-0146","福岡県" & vbTab & "宮若市" & vbTab & "黒丸",
"822-0151","福岡県" & vbTab & "宮若市" & vbTab & "水原",
"822-0152","福岡県" & vbTab & "宮若市" & vbTab & "沼口",
"822-0153","福岡県" & vbTab & "宮若市" & vbTab & "山口",
"822-1101","福岡県" & vbTab & "田川郡福智町" & vbTab & "赤池",
"822-1102","福岡県" & vbTab & "田川郡福智町" & vbTab & "上野",
"822-1103","福岡県" & vbTab & "田川郡福智町" & vbTab & "市場",
"822-1200","福岡県" & vbTab & "田川郡福智町" & vbTab & "",
        "822-1201","福岡県" & vbTab & "田川郡福智町" & vbTab & "金田",
"822-1202","福岡県" & vbTab & "田川郡福智町" & vbTab & "神崎",
"822-1211","福岡県" & vbTab & "田川郡福智町" & vbTab & "伊方",
"822-1212","福岡県" & vbTab & "田川郡福智町" & vbTab & "弁城",
"822-1300","福岡県" & vbTab & "田川郡糸田町" & vbTab & "",
"822-1301","福岡県" & vbTab & "田川郡糸田町" & vbTab & "堀川",
"822-1302","福岡県" & vbTab & "田川郡糸田町" & vbTab & "大熊",
"822-1303","福岡県" & vbTab & "田川郡糸田町" & vbTab & "桃山",
"822-1304","福岡県" & vbTab & "田川郡糸田町" & vbTab & "自由ケ丘",
"822-1305","福岡県" & vbTab & "田川郡糸田町" & vbTab & "宮床団地",
"822-1306","福岡県" & vbTab & "田川郡糸田町" & vbTab & "貴船",
"822-1307","福岡県" & vbTab & "田川郡糸田町" & vbTab & "宮床",
"822-1311","福岡県" & vbTab & "田川郡糸田町" & vbTab & "北区",
        "822-1312","福岡県" & vbTab & "田川郡糸田町" & vbTab & "下糸田",
        "822-1313","福岡県" & vbTab & "田川郡糸田町" & vbTab & "打越",
        "822-1314","福岡県" & vbTab & "田川郡糸田町" & vbTab & "中糸田",
        "822-1315","福岡県" & vbTab & "田川郡糸田町" & vbTab & "宮川二",
        "822-1316","福岡県" & vbTab & "田川郡糸田町" & vbTab & "上糸田",
        "822-1317","福岡県" & vbTab & "田川郡糸田町" & vbTab & "宮川一",
        "822-1318","福岡県" & vbTab & "田川郡糸田町" & vbTab & "原",
        "822-1321","福岡県" & vbTab & "田川郡糸田町" & vbTab & "宮谷",
        "822-1322","福岡県" & vbTab & "田川郡糸田町" & vbTab & "西部",
        "822-1323","福岡県" & vbTab & "田川郡糸田町" & vbTab & "真岡",
        "822-1324","福岡県" & vbTab & "田川郡糸田町" & vbTab & "旭ケ丘",
        "822-1325","福岡県" & vbTab & "田川郡糸田町" & vbTab & "南糸田",
        "822-1326","福岡県" & vbTab & "田川郡糸田町" & vbTab & "鼡ケ池",
        "822-1400","福岡県" & vbTab & "田川郡香春町" & vbTab & "",
        "822-1401","福岡県" & vbTab & "田川郡香春町" & vbTab & "採銅所",
        "822-1402","福岡県" & vbTab & "田川郡香春町" & vbTab & "鏡山",
        "822-1403","福岡県" & vbTab & "田川郡香春町" & vbTab & "高野",
        "822-1404","福岡県" & vbTab & "田川郡香春町" & vbTab & "柿下",
        "822-1405","福岡県" & vbTab & "田川郡香春町" & vbTab & "中津原",
        "822-1406","福岡県" & vbTab & "田川郡香春町" & vbTab & "香春"}

        ' The array is a local variable, so it is allocated anew on every call and released after
        ' yubinSub returns; no list is kept between lookups.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Every 823 code maps to 宮若市, the same municipality as the 822-01xx block, so this city's
    ''' codes are split across two of these functions.
    ''' </summary>
    Private Function yubinListProc823(iCode As String) As String

        ' Uses the same pair layout as the other lists: 823-0000 is the city-level entry with an
        ' empty locality, and the remaining twelve pairs each name a locality.
        Dim yubinList() As String = {
"823-0000","福岡県" & vbTab & "宮若市" & vbTab & "",
"823-0001","福岡県" & vbTab & "宮若市" & vbTab & "龍徳",
"823-0002","福岡県" & vbTab & "宮若市" & vbTab & "鶴田",
"823-0003","福岡県" & vbTab & "宮若市" & vbTab & "本城",
"823-0004","福岡県" & vbTab & "宮若市" & vbTab & "磯光",
"823-0005","福岡県" & vbTab & "宮若市" & vbTab & "上大隈",
"823-0011","福岡県" & vbTab & "宮若市" & vbTab & "宮田",
"823-0012","福岡県" & vbTab & "宮若市" & vbTab & "長井鶴",
"823-0013","福岡県" & vbTab & "宮若市" & vbTab & "芹田",
"823-0014","福岡県" & vbTab & "宮若市" & vbTab & "下有木",
"823-0015","福岡県" & vbTab & "宮若市" & vbTab & "上有木",
"823-0016","福岡県" & vbTab & "宮若市" & vbTab & "四郎丸",
"823-0017","福岡県" & vbTab & "宮若市" & vbTab & "倉久"}


        ' Whatever yubinSub returns is passed back unchanged, including for a code that is absent
        ' from this list; this function adds no fallback of its own.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Handles 824, the most mixed prefix, which is shared by 行橋市, 京都郡みやこ町, and the 田川郡
    ''' municipalities 赤村, 大任町 and 添田町.
    ''' </summary>
    Private Function yubinListProc824(iCode As String) As String

        ' Grouping follows the code, not the municipality. For example, 824-0411 belongs to 添田町
        ' yet sits between the 赤村 entries 824-0400 and 824-0431, and 添田町 appears again from
        ' 824-0600. みやこ町 has two separate ranges, 0101 to 0254 and 0800 to 0822, and only the
        ' second has its own empty-locality entry, at 0800. Insert new pairs by code so the list
        ' stays in ascending order.
        Dim yubinList() As String = {
"824-0000","福岡県" & vbTab & "行橋市" & vbTab & "",
"824-0001","福岡県" & vbTab & "行橋市" & vbTab & "行事",
"824-0002","福岡県" & vbTab & "行橋市" & vbTab & "東大橋",
"824-0003","福岡県" & vbTab & "行橋市" & vbTab & "大橋",
"824-0004","福岡県" & vbTab & "行橋市" & vbTab & "金屋",
"824-0005","福岡県" & vbTab & "行橋市" & vbTab & "中央",
"824-0006","福岡県" & vbTab & "行橋市" & vbTab & "門樋町",
"824-0007","福岡県" & vbTab & "行橋市" & vbTab & "神田町",
"824-0008","福岡県" & vbTab & "行橋市" & vbTab & "宮市町",
"824-0011","福岡県" & vbTab & "行橋市" & vbTab & "蓑島",
"824-0012","福岡県" & vbTab & "行橋市" & vbTab & "文久",
"824-0013","福岡県" & vbTab & "行橋市" & vbTab & "沓尾",
"824-0014","福岡県" & vbTab & "行橋市" & vbTab & "長井",
"824-0015","福岡県" & vbTab & "行橋市" & vbTab & "元永",
"824-0016","福岡県" & vbTab & "行橋市" & vbTab & "津留",
"824-0017","福岡県" & vbTab & "行橋市" & vbTab & "真菰",
"824-0018","福岡県" & vbTab & "行橋市" & vbTab & "今井",
"824-0021","福岡県" & vbTab & "行橋市" & vbTab & "馬場",
"824-0022","福岡県" & vbTab & "行橋市" & vbTab & "稲童",
"824-0023","福岡県" & vbTab & "行橋市" & vbTab & "松原",
"824-0024","福岡県" & vbTab & "行橋市" & vbTab & "袋迫",
"824-0025","福岡県" & vbTab & "行橋市" & vbTab & "東徳永",
"824-0026","福岡県" & vbTab & "行橋市" & vbTab & "道場寺",
"824-0027","福岡県" & vbTab & "行橋市" & vbTab & "高瀬",
"824-0028","福岡県" & vbTab & "行橋市" & vbTab & "辻垣",
"824-0031","福岡県" & vbTab & "行橋市" & vbTab & "西宮市",
"824-0032","福岡県" & vbTab & "行橋市" & vbTab & "南大橋",
"824-0033","福岡県" & vbTab & "行橋市" & vbTab & "北泉",
"824-0034","福岡県" & vbTab & "行橋市" & vbTab & "泉中央",
"824-0035","福岡県" & vbTab & "行橋市" & vbTab & "東泉",
"824-0036","福岡県" & vbTab & "行橋市" & vbTab & "南泉",
"824-0037","福岡県" & vbTab & "行橋市" & vbTab & "矢留",
"824-0038","福岡県" & vbTab & "行橋市" & vbTab & "西泉",
"824-0041","福岡県" & vbTab & "行橋市" & vbTab & "大野井",
"824-0042","福岡県" & vbTab & "行橋市" & vbTab & "寺畔",
"824-0043","福岡県" & vbTab & "行橋市" & vbTab & "流末",
"824-0044","福岡県" & vbTab & "行橋市" & vbTab & "天生田",
"824-0045","福岡県" & vbTab & "行橋市" & vbTab & "大谷",
"824-0046","福岡県" & vbTab & "行橋市" & vbTab & "西谷",
"824-0047","福岡県" & vbTab & "行橋市" & vbTab & "津積",
"824-0048","福岡県" & vbTab & "行橋市" & vbTab & "宝山",
"824-0049","福岡県" & vbTab & "行橋市" & vbTab & "福原",
"824-0051","福岡県" & vbTab & "行橋市" & vbTab & "下検地",
"824-0052","福岡県" & vbTab & "行橋市" & vbTab & "上検地",
"824-0053","福岡県" & vbTab & "行橋市" & vbTab & "中川",
"824-0054","福岡県" & vbTab & "行橋市" & vbTab & "下稗田",
"824-0055","福岡県" & vbTab & "行橋市" & vbTab & "上稗田",
"824-0056","福岡県" & vbTab & "行橋市" & vbTab & "前田",
"824-0057","福岡県" & vbTab & "行橋市" & vbTab & "宮の杜",
"824-0058","福岡県" & vbTab & "行橋市" & vbTab & "長木",
"824-0061","福岡県" & vbTab & "行橋市" & vbTab & "草野",
"824-0062","福岡県" & vbTab & "行橋市" & vbTab & "下津熊",
"824-0063","福岡県" & vbTab & "行橋市" & vbTab & "中津熊",
"824-0064","福岡県" & vbTab & "行橋市" & vbTab & "上津熊",
"824-0065","福岡県" & vbTab & "行橋市" & vbTab & "長音寺",
"824-0066","福岡県" & vbTab & "行橋市" & vbTab & "吉国",
"824-0067","福岡県" & vbTab & "行橋市" & vbTab & "二塚",
"824-0068","福岡県" & vbTab & "行橋市" & vbTab & "延永",
"824-0071","福岡県" & vbTab & "行橋市" & vbTab & "徳永",
"824-0072","福岡県" & vbTab & "行橋市" & vbTab & "須磨園",
"824-0073","福岡県" & vbTab & "行橋市" & vbTab & "福丸",
"824-0074","福岡県" & vbTab & "行橋市" & vbTab & "常松",
"824-0075","福岡県" & vbTab & "行橋市" & vbTab & "長尾",
"824-0076","福岡県" & vbTab & "行橋市" & vbTab & "下崎",
"824-0077","福岡県" & vbTab & "行橋市" & vbTab & "入覚",
"824-0078","福岡県" & vbTab & "行橋市" & vbTab & "高来",
"824-0079","福岡県" & vbTab & "行橋市" & vbTab & "矢山",
"824-0101","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "徳永",
"824-0102","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "呰見",
"824-0103","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "下原",
"824-0104","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "綾野",
"824-0105","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "徳政",
"824-0106","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "有久",
"824-0107","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "田中",
"824-0111","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "上坂",
"824-0112","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "上原",
"824-0113","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "吉岡",
"824-0114","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "節丸",
"824-0115","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "光冨",
"824-0121","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "豊津",
"824-0122","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "彦徳",
"824-0123","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "国分",
"824-0124","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "惣社",
"824-0125","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "国作",
"824-0201","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川下高屋",
"824-0202","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川上高屋",
"824-0203","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川続命院",
"824-0204","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川末江",
"824-0205","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川久富",
"824-0206","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川八ツ溝",
"824-0207","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "蔵持",
"824-0211","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "今里",
"824-0212","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川大熊",
"824-0213","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川喜多良",
"824-0214","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川鐙畑",
"824-0215","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川生立",
"824-0216","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川谷口",
"824-0217","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川古川",
"824-0221","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川山鹿",
"824-0222","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川大村",
"824-0223","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川柳瀬",
"824-0224","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川崎山",
"824-0225","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川大坂",
"824-0226","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "松坂",
"824-0231","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川本庄",
"824-0232","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "桜台",
"824-0233","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川花熊",
"824-0234","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "下高屋団地",
"824-0235","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川木山",
"824-0241","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川内垣",
"824-0242","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川犬丸",
"824-0243","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川木井馬場",
"824-0244","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川横瀬",
"824-0251","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川下伊良原",
"824-0252","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川上伊良原",
"824-0253","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川帆柱",
"824-0254","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "犀川扇谷",
"824-0400","福岡県" & vbTab & "田川郡赤村" & vbTab & "",
"824-0411","福岡県" & vbTab & "田川郡添田町" & vbTab & "津野",
"824-0431","福岡県" & vbTab & "田川郡赤村" & vbTab & "赤",
"824-0432","福岡県" & vbTab & "田川郡赤村" & vbTab & "内田",
"824-0500","福岡県" & vbTab & "田川郡大任町" & vbTab & "",
"824-0511","福岡県" & vbTab & "田川郡大任町" & vbTab & "今任原",
"824-0512","福岡県" & vbTab & "田川郡大任町" & vbTab & "大行事",
"824-0600","福岡県" & vbTab & "田川郡添田町" & vbTab & "",
"824-0601","福岡県" & vbTab & "田川郡添田町" & vbTab & "庄",
"824-0602","福岡県" & vbTab & "田川郡添田町" & vbTab & "添田",
"824-0603","福岡県" & vbTab & "田川郡添田町" & vbTab & "中元寺",
"824-0604","福岡県" & vbTab & "田川郡添田町" & vbTab & "野田",
"824-0721","福岡県" & vbTab & "田川郡添田町" & vbTab & "英彦山",
"824-0722","福岡県" & vbTab & "田川郡添田町" & vbTab & "落合",
"824-0723","福岡県" & vbTab & "田川郡添田町" & vbTab & "桝田",
"824-0800","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "",
"824-0801","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山大久保",
"824-0802","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山松田",
"824-0811","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山箕田",
"824-0812","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山長川",
"824-0813","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山宮原",
"824-0814","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山浦河内",
"824-0815","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山上矢山",
"824-0816","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山矢山",
"824-0817","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山岩熊",
"824-0818","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山池田",
"824-0821","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山上田",
"824-0822","福岡県" & vbTab & "京都郡みやこ町" & vbTab & "勝山黒田"}


        ' Returns the result for the 824 list; as in every function here, the caller's code is not
        ' altered before the call.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Covers 825, which lists only 田川市: the 0000 entry plus thirteen localities from 825-0001 to
    ''' 825-0018.
    ''' </summary>
    Private Function yubinListProc825(iCode As String) As String

        ' The 825-0000 key pairs with 田川市 and an empty third field, so that entry names the city
        ' without any locality.
        Dim yubinList() As String = {
"825-0000","福岡県" & vbTab & "田川市" & vbTab & "",
"825-0001","福岡県" & vbTab & "田川市" & vbTab & "伊加利",
"825-0002","福岡県" & vbTab & "田川市" & vbTab & "伊田",
"825-0003","福岡県" & vbTab & "田川市" & vbTab & "白鳥町",
"825-0004","福岡県" & vbTab & "田川市" & vbTab & "夏吉",
"825-0005","福岡県" & vbTab & "田川市" & vbTab & "糒",
"825-0011","福岡県" & vbTab & "田川市" & vbTab & "栄町",
"825-0012","福岡県" & vbTab & "田川市" & vbTab & "日の出町",
"825-0013","福岡県" & vbTab & "田川市" & vbTab & "中央町",
"825-0014","福岡県" & vbTab & "田川市" & vbTab & "魚町",
"825-0015","福岡県" & vbTab & "田川市" & vbTab & "伊田町",
"825-0016","福岡県" & vbTab & "田川市" & vbTab & "新町",
"825-0017","福岡県" & vbTab & "田川市" & vbTab & "寿町",
"825-0018","福岡県" & vbTab & "田川市" & vbTab & "番田町"}

        ' The 825 array holds fourteen pairs, twenty-eight elements in all, and is handed over as
        ' is.
        Return yubinSub(iCode, yubinList)

    End Function

    ''' <summary>
    ''' Unlike the other prefixes, 826 has no 0000 pair and starts at 826-0002. That code belongs to
    ''' 田川郡川崎町, while every other 826 code belongs to 田川市.
    ''' </summary>
    Private Function yubinListProc826(iCode As String) As String

        ' Codes repeat in this list: 826-0002 appears twice, 826-0041 five times, 826-0042 four
        ' times, 826-0043 eleven times and 826-0044 twice, each copy with a different locality.
        ' One code therefore pairs with several address lines, and they reach yubinSub in the
        ' order written here. Deleting one of the repeated pairs removes that locality from the
        ' list, so treat them as separate entries rather than duplicates to merge.
        Dim yubinList() As String = {
"826-0002","福岡県" & vbTab & "田川郡川崎町" & vbTab & "池尻上原",
"826-0002","福岡県" & vbTab & "田川郡川崎町" & vbTab & "池尻小倉畔",
"826-0021","福岡県" & vbTab & "田川市" & vbTab & "桜町",
"826-0022","福岡県" & vbTab & "田川市" & vbTab & "本町",
"826-0023","福岡県" & vbTab & "田川市" & vbTab & "上本町",
"826-0024","福岡県" & vbTab & "田川市" & vbTab & "西本町",
"826-0025","福岡県" & vbTab & "田川市" & vbTab & "大黒町",
"826-0026","福岡県" & vbTab & "田川市" & vbTab & "春日町",
"826-0027","福岡県" & vbTab & "田川市" & vbTab & "宮尾町",
"826-0031","福岡県" & vbTab & "田川市" & vbTab & "千代町",
"826-0032","福岡県" & vbTab & "田川市" & vbTab & "平松町",
"826-0033","福岡県" & vbTab & "田川市" & vbTab & "丸山町",
"826-0041","福岡県" & vbTab & "田川市" & vbTab & "弓削田角銅原",
"826-0041","福岡県" & vbTab & "田川市" & vbTab & "弓削田野上",
"826-0041","福岡県" & vbTab & "田川市" & vbTab & "弓削田船尾",
"826-0041","福岡県" & vbTab & "田川市" & vbTab & "弓削田見立",
"826-0041","福岡県" & vbTab & "田川市" & vbTab & "弓削田文字山",
"826-0042","福岡県" & vbTab & "田川市" & vbTab & "川宮大藪",
"826-0042","福岡県" & vbTab & "田川市" & vbTab & "川宮新生町",
"826-0042","福岡県" & vbTab & "田川市" & vbTab & "川宮高住町",
"826-0042","福岡県" & vbTab & "田川市" & vbTab & "川宮平岡",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良青葉町",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良大浦",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良会社町",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良霞ケ丘",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良後藤寺西団地",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良後藤寺東団地",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良希望ケ丘",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良松の木",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良三井後藤寺",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良緑町",
"826-0043","福岡県" & vbTab & "田川市" & vbTab & "奈良月見ケ丘",
"826-0044","福岡県" & vbTab & "田川市" & vbTab & "位登",
"826-0044","福岡県" & vbTab & "田川市" & vbTab & "位登清美町",
"826-0045","福岡県" & vbTab & "田川市" & vbTab & "猪国"}


        ' Returns the result for the 826 list, which holds more than one address for several
        ' codes; no filtering or deduplication happens here.
        Return yubinSub(iCode, yubinList)

    End Function
    ''' <summary>
    ''' Covers 827, all in 田川郡川崎町: the 0000 entry and four localities.
    ''' </summary>
    Private Function yubinListProc827(iCode As String) As String

        ' 827-0002 gives the locality 池尻, while the longer names 池尻上原 and 池尻小倉畔 are filed under
        ' 826-0002 in yubinListProc826. Names that share a stem can therefore sit under different
        ' prefixes and in different functions.
        Dim yubinList() As String = {
"827-0000","福岡県" & vbTab & "田川郡川崎町" & vbTab & "",
"827-0001","福岡県" & vbTab & "田川郡川崎町" & vbTab & "安眞木",
"827-0002","福岡県" & vbTab & "田川郡川崎町" & vbTab & "池尻",
"827-0003","福岡県" & vbTab & "田川郡川崎町" & vbTab & "川崎",
"827-0004","福岡県" & vbTab & "田川郡川崎町" & vbTab & "田原"}

        ' The five pairs give yubinSub a ten-element array, and iCode is passed on unchanged, as
        ' in the other functions.
        Return yubinSub(iCode, yubinList)

    End Function

End Class
