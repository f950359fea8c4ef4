' Builds the postal-code tables for codes starting 872 and 873, each as an inline array of
' alternating code and tab-joined address strings that is handed to yubinSub. Both functions match
' the yubinListProc delegate signature, so GetJusyo can reach them through yubinProcList, which it
' indexes by the numeric value of the first three digits. Given a plain code, yubinSub returns the
' value whose key equals it, or "" when nothing matches. Given input containing vbTab, it runs
' f_search住所から郵便番号 over the same array and returns a code instead. No state is kept, since the
' array literal is built anew on every call.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Returns the tab-separated address for a code whose first three digits are 872. This block
    ''' covers 宇佐市, 豊後高田市, 国東市 and 東国東郡姫島村, so the first three digits alone do not fix the city. 国東市
    ''' also appears under 873, and 国東町 towns fall in both 872-165x and 873-05xx/064x. Every value
    ''' has exactly three fields in a fixed order: prefecture, city, town. For example, "872-0001"
    ''' yields "大分県" &amp; vbTab &amp; "宇佐市" &amp; vbTab &amp; "長洲", which splits on vbTab into
    ''' ("大分県", "宇佐市", "長洲"). The result is whatever yubinSub gives back for iCode against the pairs
    ''' below.
    ''' </summary>
    Private Function yubinListProc872(iCode As String) As String
        ' The same array serves both directions: a code such as "872-0001" is compared key by key
        ' and returns its value, while address input goes to f_search住所から郵便番号. For "大分県" & vbTab &
        ' "宇佐市" & vbTab & "長洲", the first pair is skipped because its town is empty but the
        ' input's is not. The next value, with tabs removed, equals the input exactly, so
        ' "872-0001" comes back. The key GetJusyo builds from a bare "872" is "872-0000", which
        ' hits the 宇佐市 entry with no town.
        Return yubinSub(iCode, {
                 "872-0000",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "",
                 "872-0001",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "長洲",
                 "872-0011",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "岩保新田",
                 "872-0012",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "久兵衛新田",
                 "872-0013",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "北鶴田新田",
                 "872-0014",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "南鶴田新田",
                 "872-0015",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "松崎",
                 "872-0016",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "佐々礼",
                 "872-0021",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "金屋",
                 "872-0022",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "西大堀",
                 "872-0023",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "蜷木",
                 "872-0031",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "沖須町",
                 "872-0032",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "江須賀",
                 "872-0033",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "住吉町",
                 "872-0041",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "神子山新田",
                 "872-0042",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "貴船町",
                 "872-0043",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "子安町",
                 "872-0044",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "住江",
                 "872-0045",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "郡中新田",
                 "872-0046",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "高砂新田",
                 "872-0047",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "順風新田",
                 "872-0101",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "高森",
                 "872-0102",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "南宇佐",
                 "872-0103",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "北宇佐",
                 "872-0104",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "小向野",
                 "872-0111",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "下矢部",
                 "872-0112",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "上矢部",
                 "872-0113",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "正覚寺",
                 "872-0114",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "熊",
                 "872-0301",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町御沓",
                 "872-0302",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町二日市",
                 "872-0311",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町香下",
                 "872-0312",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町櫛野",
                 "872-0313",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町新洞",
                 "872-0314",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町沖",
                 "872-0315",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町北山",
                 "872-0316",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町小坂",
                 "872-0317",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町広瀬",
                 "872-0318",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町副",
                 "872-0321",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町五名",
                 "872-0322",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町日岳",
                 "872-0323",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町大重見",
                 "872-0324",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町小野川内",
                 "872-0325",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町小稲",
                 "872-0326",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町上船木",
                 "872-0327",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町下船木",
                 "872-0328",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町高並",
                 "872-0331",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町大副",
                 "872-0332",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町山城",
                 "872-0333",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町原口",
                 "872-0334",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町落狩倉",
                 "872-0341",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町斎藤",
                 "872-0342",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町景平",
                 "872-0343",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町宮原",
                 "872-0344",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町大門",
                 "872-0345",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町月俣",
                 "872-0346",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町定別当",
                 "872-0366",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "上拝田新洞",
                 "872-0451",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町下余",
                 "872-0452",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町上納持",
                 "872-0453",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町平原",
                 "872-0454",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町滝貞",
                 "872-0455",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町小平",
                 "872-0456",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町栗山",
                 "872-0457",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町岡",
                 "872-0458",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町大坪",
                 "872-0459",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町上余",
                 "872-0461",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町台",
                 "872-0462",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町羽馬礼",
                 "872-0463",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町和田",
                 "872-0464",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町西椎屋",
                 "872-0465",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町田平",
                 "872-0466",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町来鉢",
                 "872-0471",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町温見",
                 "872-0472",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町野地",
                 "872-0473",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町田所",
                 "872-0481",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町下恵良",
                 "872-0482",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町荻迫",
                 "872-0483",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町土岩屋",
                 "872-0484",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "院内町上恵良",
                 "872-0501",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町原",
                 "872-0502",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町飯田",
                 "872-0503",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町新原",
                 "872-0504",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町荘",
                 "872-0505",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町戸方",
                 "872-0506",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町妻垣",
                 "872-0507",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町木裳",
                 "872-0510",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町有徳原",
                 "872-0511",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町上市",
                 "872-0512",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町古市",
                 "872-0513",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町龍王",
                 "872-0514",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町鳥越",
                 "872-0515",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町野山",
                 "872-0516",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町森",
                 "872-0517",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町大",
                 "872-0518",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町今井",
                 "872-0519",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町西衲",
                 "872-0521",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町下毛",
                 "872-0522",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町折敷田",
                 "872-0523",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町大佛",
                 "872-0524",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町恒松",
                 "872-0525",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町中山",
                 "872-0526",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町田ノ口",
                 "872-0527",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町辻",
                 "872-0541",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町熊",
                 "872-0542",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町正覚寺",
                 "872-0543",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町平ケ倉",
                 "872-0651",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町佐田",
                 "872-0652",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町山蔵",
                 "872-0653",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町房ケ畑",
                 "872-0654",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町内川野",
                 "872-0655",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町古川",
                 "872-0661",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町笹ケ平",
                 "872-0662",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町矢津",
                 "872-0663",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町大見尾",
                 "872-0664",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町塔尾",
                 "872-0671",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町且尾",
                 "872-0672",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町広谷",
                 "872-0673",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町口ノ坪",
                 "872-0674",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町久井田",
                 "872-0675",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町矢崎",
                 "872-0701",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町楢本",
                 "872-0702",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町東恵良",
                 "872-0703",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町尾立",
                 "872-0711",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町六郎丸",
                 "872-0712",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町五郎丸",
                 "872-0721",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町若林",
                 "872-0722",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町南畑",
                 "872-0723",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町萱籠",
                 "872-0724",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町東椎屋",
                 "872-0731",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町川崎",
                 "872-0732",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町板場",
                 "872-0733",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町松本",
                 "872-0841",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町矢畑",
                 "872-0842",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町下内河野",
                 "872-0843",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町筌ノ口",
                 "872-0851",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町広連",
                 "872-0852",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町上内河野",
                 "872-0853",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町元",
                 "872-0854",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町寒水",
                 "872-0855",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町福貴野",
                 "872-0856",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町山ノ口",
                 "872-0857",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町畳石",
                 "872-0858",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町水車",
                 "872-0861",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町境ノ坪",
                 "872-0862",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町川底",
                 "872-0863",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町村部",
                 "872-0864",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町番木",
                 "872-0865",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町佛木",
                 "872-0871",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町平山",
                 "872-0872",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町舟板",
                 "872-0873",
                 "大分県" & vbTab &
                     "宇佐市" & vbTab &
                     "安心院町新貝",
                 "872-1101",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "中真玉",
                 "872-1102",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "大岩屋",
                 "872-1103",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "黒土",
                 "872-1104",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "城前",
                 "872-1105",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "西真玉",
                 "872-1106",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "大平",
                 "872-1107",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "臼野",
                 "872-1201",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "夷",
                 "872-1202",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "香々地",
                 "872-1203",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "堅来",
                 "872-1204",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "上香々地",
                 "872-1205",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "小畑",
                 "872-1206",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "羽根",
                 "872-1207",
                 "大分県" & vbTab &
                     "豊後高田市" & vbTab &
                     "見目",
                 "872-1321",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町竹田津",
                 "872-1322",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町西方寺",
                 "872-1323",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町鬼籠",
                 "872-1324",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町櫛海",
                 "872-1401",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町伊美",
                 "872-1402",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町中",
                 "872-1403",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町野田",
                 "872-1404",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町千燈",
                 "872-1405",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町赤根",
                 "872-1406",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町櫛来",
                 "872-1501",
                 "大分県" & vbTab &
                     "東国東郡姫島村" & vbTab &
                     "",
                 "872-1611",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町向田",
                 "872-1612",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町大熊毛",
                 "872-1613",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町小熊毛",
                 "872-1614",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国見町岐部",
                 "872-1651",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町浜",
                 "872-1652",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町来浦",
                 "872-1653",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町岩戸寺"})
    End Function

    ''' <summary>
    ''' Returns the tab-separated address for a code whose first three digits are 873. This block
    ''' covers 杵築市 and 国東市, and 国東市 continues here from the 872 block. The value layout is the same
    ''' three fields, prefecture, city and town, joined by two vbTab characters. For example,
    ''' "873-0201" yields "大分県" &amp; vbTab &amp; "国東市" &amp; vbTab &amp; "安岐町吉松", which splits into
    ''' ("大分県", "国東市", "安岐町吉松").
    ''' </summary>
    Private Function yubinListProc873(iCode As String) As String
        ' Same layout as the 872 list: iCode, then key and value strictly alternating, with keys
        ' in "NNN-NNNN" form, unique and ascending. A dropped or extra single argument would
        ' mis-pair every entry after it. Two keys here carry an empty town field. "873-0000" has
        ' city 杵築市 and "873-0500" has city 国東市, and both keep both vbTab separators, so the value
        ' still splits into three parts. One block therefore has two such city-only entries, and a
        ' caller cannot assume "-0000" is the only one. The key sequence has gaps, such as
        ' 873-0041 to 873-0053, 873-0403 and 873-0413. Codes in those gaps have no entry in this
        ' list. "天堤" appears in two values under different cities: "大田俣水天堤" under 杵築市 and
        ' "安岐町矢川天堤" under 国東市. Each stays attached to its own key. "向陽台" also appears twice, once
        ' as "安岐町向陽台" (873-0232) and once as "武蔵町向陽台" (873-0432). The 町 prefix in the town field
        ' is what tells them apart.
        Return yubinSub(iCode, {
                 "873-0000",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "",
                 "873-0001",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "杵築",
                 "873-0002",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "南杵築",
                 "873-0003",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "馬場尾",
                 "873-0004",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "宮司",
                 "873-0005",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "猪尾",
                 "873-0006",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "大内",
                 "873-0007",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "片野",
                 "873-0008",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "熊野",
                 "873-0011",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "相原",
                 "873-0012",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "中",
                 "873-0013",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "日野",
                 "873-0014",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "本庄",
                 "873-0015",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "八坂",
                 "873-0021",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "岩谷",
                 "873-0022",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "大片平",
                 "873-0023",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "鴨川",
                 "873-0024",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "船部",
                 "873-0025",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "溝井",
                 "873-0031",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "狩宿",
                 "873-0032",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "奈多",
                 "873-0033",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "守江",
                 "873-0034",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "横城",
                 "873-0041",
                 "大分県" & vbTab &
                     "杵築市" & vbTab &
                     "大田俣水天堤",
                 "873-0053",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町矢川天堤",
                 "873-0201",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町吉松",
                 "873-0202",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町瀬戸田",
                 "873-0203",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町中園",
                 "873-0204",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町成久",
                 "873-0205",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町掛樋",
                 "873-0206",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町山浦",
                 "873-0207",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町油留木",
                 "873-0211",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町馬場",
                 "873-0212",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町塩屋",
                 "873-0221",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町西本",
                 "873-0222",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町下山口",
                 "873-0223",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町大添",
                 "873-0224",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町山口",
                 "873-0231",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町下原",
                 "873-0232",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町向陽台",
                 "873-0351",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町朝来",
                 "873-0352",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町明治",
                 "873-0353",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町矢川",
                 "873-0354",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町糸永",
                 "873-0355",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町富清",
                 "873-0356",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "安岐町両子",
                 "873-0401",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町池ノ内",
                 "873-0402",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町内田",
                 "873-0404",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町成吉",
                 "873-0405",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町麻田",
                 "873-0406",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町丸小野",
                 "873-0407",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町狭間",
                 "873-0412",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町古市",
                 "873-0414",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町手野",
                 "873-0415",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町吉広",
                 "873-0421",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町糸原",
                 "873-0422",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町小城",
                 "873-0423",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町三井寺",
                 "873-0424",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町志和利",
                 "873-0432",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "武蔵町向陽台",
                 "873-0500",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "",
                 "873-0501",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町北江",
                 "873-0502",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町田深",
                 "873-0503",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町鶴川",
                 "873-0504",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町安国寺",
                 "873-0511",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町小原",
                 "873-0512",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町治郎丸",
                 "873-0513",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町綱井",
                 "873-0514",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町重藤",
                 "873-0521",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町原",
                 "873-0522",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町岩屋",
                 "873-0523",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町赤松",
                 "873-0524",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町横手",
                 "873-0531",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町川原",
                 "873-0532",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町中田",
                 "873-0533",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町見地",
                 "873-0534",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町下成仏",
                 "873-0535",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町成仏",
                 "873-0641",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町深江",
                 "873-0642",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町東堅来",
                 "873-0643",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町富来浦",
                 "873-0644",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町浜崎",
                 "873-0645",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町富来",
                 "873-0646",
                 "大分県" & vbTab &
                     "国東市" & vbTab &
                     "国東町大恩寺"})
    End Function

End Class
