' Holds six private lookup functions, each owning a literal table of postal codes for one
' three-digit prefix from 402- to 407- in 山梨県. Each function builds a flat String array of
' alternating entries: a code in NNN-NNNN form, then an address made of prefecture, city or
' district, and town joined by vbTab. It then passes the caller's code and that array to yubinSub
' and returns that call's result unchanged. The functions share no state, and each array is a
' local that is rebuilt on every call. Some codes appear in more than one pair, so one code can
' match several addresses in the same array.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Covers every code beginning 402-, split between 都留市 and 南都留郡道志村. iCode reaches yubinSub
    ''' untouched, so this function does no format check, trimming or null handling of its own.
    ''' </summary>
    Private Function yubinListProc402(ByVal iCode As String) As String
        ' Holds 61 code/address pairs, 122 elements in all. Even indices hold codes and each odd
        ' index holds the address for the code just before it, so 402-0001 at index 2 pairs with
        ' 田野倉 at index 3. The 402-0000 and 402-0200 addresses end with a tab and nothing after it,
        ' so splitting on vbTab still gives three fields: 山梨県, the city or village, and an empty
        ' town.
        Dim strZip As String() =
            {
"402-0000", "山梨県" & vbTab & "都留市" & vbTab, _
"402-0001", "山梨県" & vbTab & "都留市" & vbTab & "田野倉", _
"402-0002", "山梨県" & vbTab & "都留市" & vbTab & "大原", _
"402-0003", "山梨県" & vbTab & "都留市" & vbTab & "川茂", _
"402-0004", "山梨県" & vbTab & "都留市" & vbTab & "古川渡", _
"402-0005", "山梨県" & vbTab & "都留市" & vbTab & "四日市場", _
"402-0006", "山梨県" & vbTab & "都留市" & vbTab & "小形山", _
"402-0011", "山梨県" & vbTab & "都留市" & vbTab & "井倉", _
"402-0012", "山梨県" & vbTab & "都留市" & vbTab & "与縄", _
"402-0013", "山梨県" & vbTab & "都留市" & vbTab & "盛里", _
"402-0014", "山梨県" & vbTab & "都留市" & vbTab & "朝日馬場", _
"402-0015", "山梨県" & vbTab & "都留市" & vbTab & "朝日曽雌", _
"402-0021", "山梨県" & vbTab & "都留市" & vbTab & "玉川", _
"402-0022", "山梨県" & vbTab & "都留市" & vbTab & "戸沢", _
"402-0023", "山梨県" & vbTab & "都留市" & vbTab & "大野", _
"402-0024", "山梨県" & vbTab & "都留市" & vbTab & "小野", _
"402-0025", "山梨県" & vbTab & "都留市" & vbTab & "法能", _
"402-0031", "山梨県" & vbTab & "都留市" & vbTab & "十日市場", _
"402-0032", "山梨県" & vbTab & "都留市" & vbTab & "鹿留", _
"402-0033", "山梨県" & vbTab & "都留市" & vbTab & "境", _
"402-0034", "山梨県" & vbTab & "都留市" & vbTab & "桂町", _
"402-0035", "山梨県" & vbTab & "都留市" & vbTab & "夏狩", _
"402-0041", "山梨県" & vbTab & "都留市" & vbTab & "金井", _
"402-0042", "山梨県" & vbTab & "都留市" & vbTab & "厚原", _
"402-0043", "山梨県" & vbTab & "都留市" & vbTab & "平栗", _
"402-0044", "山梨県" & vbTab & "都留市" & vbTab & "加畑", _
"402-0045", "山梨県" & vbTab & "都留市" & vbTab & "大幡", _
"402-0046", "山梨県" & vbTab & "都留市" & vbTab & "中津森", _
"402-0051", "山梨県" & vbTab & "都留市" & vbTab & "下谷", _
"402-0052", "山梨県" & vbTab & "都留市" & vbTab & "中央", _
"402-0053", "山梨県" & vbTab & "都留市" & vbTab & "上谷", _
"402-0054", "山梨県" & vbTab & "都留市" & vbTab & "田原", _
"402-0055", "山梨県" & vbTab & "都留市" & vbTab & "川棚", _
"402-0056", "山梨県" & vbTab & "都留市" & vbTab & "つる", _
"402-0200", "山梨県" & vbTab & "南都留郡道志村" & vbTab, _
"402-0201", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "月夜野", _
"402-0202", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "大野", _
"402-0203", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "久保", _
"402-0204", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "大室指", _
"402-0205", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "椿", _
"402-0206", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "小善地", _
"402-0207", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "大栗", _
"402-0208", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "馬場", _
"402-0209", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "竹之本", _
"402-0211", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "東和出村", _
"402-0212", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "西和出村", _
"402-0213", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "谷相", _
"402-0214", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "川原畑", _
"402-0215", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "大指", _
"402-0216", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "釜之前", _
"402-0217", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "東神地", _
"402-0218", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "中神地", _
"402-0219", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "下中山", _
"402-0221", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "上中山", _
"402-0222", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "下善之木", _
"402-0223", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "上善之木", _
"402-0224", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "川村", _
"402-0225", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "板橋", _
"402-0226", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "下白井平", _
"402-0227", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "上白井平", _
"402-0228", "山梨県" & vbTab & "南都留郡道志村" & vbTab & "長又"}
            ' The String returned comes only from yubinSub, and this function adds nothing to it.
            ' Any change to how a match is chosen or formatted belongs in yubinSub, not in this
            ' table.
            Return yubinSub(iCode, strZip)
    End Function
    ''' <summary>
    ''' Follows the same shape as the 402 table but has only 20 pairs. Both 富士吉田市 and 南都留郡西桂町 fall
    ''' under this prefix, with 西桂町 towns only at 403-0021 to 403-0023.
    ''' </summary>
    Private Function yubinListProc403(ByVal iCode As String) As String
        ' 403-0000 is listed twice, first for 富士吉田市 at index 0 and then for 南都留郡西桂町 at index 2,
        ' with their addresses at indices 1 and 3. Both pairs and their order must be kept
        ' together, because a lookup of 403-0000 receives them in exactly this sequence.
        Dim strZip As String() =
            {
"403-0000", "山梨県" & vbTab & "富士吉田市" & vbTab, _
"403-0000", "山梨県" & vbTab & "南都留郡西桂町" & vbTab, _
"403-0001", "山梨県" & vbTab & "富士吉田市" & vbTab & "上暮地", _
"403-0002", "山梨県" & vbTab & "富士吉田市" & vbTab & "小明見", _
"403-0003", "山梨県" & vbTab & "富士吉田市" & vbTab & "大明見", _
"403-0004", "山梨県" & vbTab & "富士吉田市" & vbTab & "下吉田", _
"403-0005", "山梨県" & vbTab & "富士吉田市" & vbTab & "上吉田", _
"403-0006", "山梨県" & vbTab & "富士吉田市" & vbTab & "新屋", _
"403-0007", "山梨県" & vbTab & "富士吉田市" & vbTab & "中曽根", _
"403-0008", "山梨県" & vbTab & "富士吉田市" & vbTab & "下吉田東", _
"403-0011", "山梨県" & vbTab & "富士吉田市" & vbTab & "新倉", _
"403-0012", "山梨県" & vbTab & "富士吉田市" & vbTab & "旭", _
"403-0013", "山梨県" & vbTab & "富士吉田市" & vbTab & "緑ケ丘", _
"403-0014", "山梨県" & vbTab & "富士吉田市" & vbTab & "竜ケ丘", _
"403-0015", "山梨県" & vbTab & "富士吉田市" & vbTab & "ときわ台", _
"403-0016", "山梨県" & vbTab & "富士吉田市" & vbTab & "松山", _
"403-0017", "山梨県" & vbTab & "富士吉田市" & vbTab & "新西原", _
"403-0021", "山梨県" & vbTab & "南都留郡西桂町" & vbTab & "下暮地", _
"403-0022", "山梨県" & vbTab & "南都留郡西桂町" & vbTab & "小沼", _
"403-0023", "山梨県" & vbTab & "南都留郡西桂町" & vbTab & "倉見"}
            ' Passes the 40-element array. A new entry must add a code and its address together; a
            ' lone element would shift the even/odd alternation and pair every later code with the
            ' wrong address.
            Return yubinSub(iCode, strZip)
    End Function
    ''' <summary>
    ''' Table for 404-, which mixes 山梨市 and 甲州市 towns. In the 0200 range, all entries are 山梨市 三富
    ''' towns except the last one, 404-0211, which belongs to 甲州市.
    ''' </summary>
    Private Function yubinListProc404(ByVal iCode As String) As String
        ' Holds 47 pairs. The 404-0000 entry names only 甲州市 with an empty town, even though
        ' 404-0001 to 404-0016 and 404-0201 to 404-0206 all name 山梨市. The whole-prefix entry
        ' therefore does not cover every city that appears in this table.
        Dim strZip As String() =
            {
"404-0000", "山梨県" & vbTab & "甲州市" & vbTab, _
"404-0001", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町柳平", _
"404-0002", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町杣口", _
"404-0003", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町倉科", _
"404-0004", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町西保下", _
"404-0005", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町西保中", _
"404-0006", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町牧平", _
"404-0007", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町北原", _
"404-0011", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町成沢", _
"404-0012", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町室伏", _
"404-0013", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町窪平", _
"404-0014", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町隼", _
"404-0015", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町城古寺", _
"404-0016", "山梨県" & vbTab & "山梨市" & vbTab & "牧丘町千野々宮", _
"404-0021", "山梨県" & vbTab & "甲州市" & vbTab & "塩山一之瀬高橋", _
"404-0022", "山梨県" & vbTab & "甲州市" & vbTab & "塩山上萩原", _
"404-0023", "山梨県" & vbTab & "甲州市" & vbTab & "塩山中萩原", _
"404-0024", "山梨県" & vbTab & "甲州市" & vbTab & "塩山下萩原", _
"404-0025", "山梨県" & vbTab & "甲州市" & vbTab & "塩山下小田原", _
"404-0026", "山梨県" & vbTab & "甲州市" & vbTab & "塩山上小田原", _
"404-0031", "山梨県" & vbTab & "甲州市" & vbTab & "塩山上粟生野", _
"404-0032", "山梨県" & vbTab & "甲州市" & vbTab & "塩山下粟生野", _
"404-0033", "山梨県" & vbTab & "甲州市" & vbTab & "塩山赤尾", _
"404-0034", "山梨県" & vbTab & "甲州市" & vbTab & "塩山牛奥", _
"404-0035", "山梨県" & vbTab & "甲州市" & vbTab & "塩山西野原", _
"404-0036", "山梨県" & vbTab & "甲州市" & vbTab & "塩山熊野", _
"404-0037", "山梨県" & vbTab & "甲州市" & vbTab & "塩山西広門田", _
"404-0041", "山梨県" & vbTab & "甲州市" & vbTab & "塩山千野", _
"404-0042", "山梨県" & vbTab & "甲州市" & vbTab & "塩山上於曽", _
"404-0043", "山梨県" & vbTab & "甲州市" & vbTab & "塩山下於曽", _
"404-0044", "山梨県" & vbTab & "甲州市" & vbTab & "塩山下塩後", _
"404-0045", "山梨県" & vbTab & "甲州市" & vbTab & "塩山上塩後", _
"404-0046", "山梨県" & vbTab & "甲州市" & vbTab & "塩山上井尻", _
"404-0047", "山梨県" & vbTab & "甲州市" & vbTab & "塩山三日市場", _
"404-0051", "山梨県" & vbTab & "甲州市" & vbTab & "塩山竹森", _
"404-0052", "山梨県" & vbTab & "甲州市" & vbTab & "塩山平沢", _
"404-0053", "山梨県" & vbTab & "甲州市" & vbTab & "塩山小屋敷", _
"404-0054", "山梨県" & vbTab & "甲州市" & vbTab & "塩山藤木", _
"404-0055", "山梨県" & vbTab & "甲州市" & vbTab & "塩山下柚木", _
"404-0056", "山梨県" & vbTab & "甲州市" & vbTab & "塩山福生里", _
"404-0201", "山梨県" & vbTab & "山梨市" & vbTab & "三富川浦", _
"404-0202", "山梨県" & vbTab & "山梨市" & vbTab & "三富上柚木", _
"404-0203", "山梨県" & vbTab & "山梨市" & vbTab & "三富下荻原", _
"404-0204", "山梨県" & vbTab & "山梨市" & vbTab & "三富下釜口", _
"404-0205", "山梨県" & vbTab & "山梨市" & vbTab & "三富徳和", _
"404-0206", "山梨県" & vbTab & "山梨市" & vbTab & "三富上釜口", _
"404-0211", "山梨県" & vbTab & "甲州市" & vbTab & "塩山小屋敷滑沢"}
            ' The array passed in is in ascending code order with gaps, such as 404-0008 to
            ' 404-0010 and 404-0057 to 404-0200. A code in one of those gaps has no pair anywhere
            ' in these 94 elements.
            Return yubinSub(iCode, strZip)
    End Function
    ''' <summary>
    ''' Table for 405-, split between 山梨市 towns up to 405-0048 and 笛吹市 一宮町 towns from 405-0051
    ''' onward.
    ''' </summary>
    Private Function yubinListProc405(ByVal iCode As String) As String
        ' Holds 63 pairs. 405-0075 occurs twice, first as 一宮町橋立 and then as 一宮町東原, and it is the
        ' only repeated code in this table. Both addresses keep the three-field layout with 笛吹市 in
        ' the middle field, so a caller can split either one the same way.
        Dim strZip As String() =
            {
"405-0000", "山梨県" & vbTab & "山梨市" & vbTab, _
"405-0001", "山梨県" & vbTab & "山梨市" & vbTab & "西", _
"405-0002", "山梨県" & vbTab & "山梨市" & vbTab & "東", _
"405-0003", "山梨県" & vbTab & "山梨市" & vbTab & "下井尻", _
"405-0004", "山梨県" & vbTab & "山梨市" & vbTab & "上之割", _
"405-0005", "山梨県" & vbTab & "山梨市" & vbTab & "小原東", _
"405-0006", "山梨県" & vbTab & "山梨市" & vbTab & "小原西", _
"405-0007", "山梨県" & vbTab & "山梨市" & vbTab & "七日市場", _
"405-0011", "山梨県" & vbTab & "山梨市" & vbTab & "三ケ所", _
"405-0012", "山梨県" & vbTab & "山梨市" & vbTab & "東後屋敷", _
"405-0013", "山梨県" & vbTab & "山梨市" & vbTab & "鴨居寺", _
"405-0014", "山梨県" & vbTab & "山梨市" & vbTab & "上石森", _
"405-0015", "山梨県" & vbTab & "山梨市" & vbTab & "下石森", _
"405-0016", "山梨県" & vbTab & "山梨市" & vbTab & "大野", _
"405-0017", "山梨県" & vbTab & "山梨市" & vbTab & "下神内川", _
"405-0018", "山梨県" & vbTab & "山梨市" & vbTab & "上神内川", _
"405-0021", "山梨県" & vbTab & "山梨市" & vbTab & "中村", _
"405-0022", "山梨県" & vbTab & "山梨市" & vbTab & "上栗原", _
"405-0023", "山梨県" & vbTab & "山梨市" & vbTab & "下栗原", _
"405-0024", "山梨県" & vbTab & "山梨市" & vbTab & "歌田", _
"405-0025", "山梨県" & vbTab & "山梨市" & vbTab & "一町田中", _
"405-0031", "山梨県" & vbTab & "山梨市" & vbTab & "万力", _
"405-0032", "山梨県" & vbTab & "山梨市" & vbTab & "正徳寺", _
"405-0033", "山梨県" & vbTab & "山梨市" & vbTab & "落合", _
"405-0034", "山梨県" & vbTab & "山梨市" & vbTab & "上岩下", _
"405-0035", "山梨県" & vbTab & "山梨市" & vbTab & "山根", _
"405-0036", "山梨県" & vbTab & "山梨市" & vbTab & "矢坪", _
"405-0041", "山梨県" & vbTab & "山梨市" & vbTab & "北", _
"405-0042", "山梨県" & vbTab & "山梨市" & vbTab & "南", _
"405-0043", "山梨県" & vbTab & "山梨市" & vbTab & "江曽原", _
"405-0044", "山梨県" & vbTab & "山梨市" & vbTab & "市川", _
"405-0045", "山梨県" & vbTab & "山梨市" & vbTab & "大工", _
"405-0046", "山梨県" & vbTab & "山梨市" & vbTab & "堀内", _
"405-0047", "山梨県" & vbTab & "山梨市" & vbTab & "水口", _
"405-0048", "山梨県" & vbTab & "山梨市" & vbTab & "切差", _
"405-0051", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町北野呂", _
"405-0052", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町南野呂", _
"405-0053", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町中尾", _
"405-0054", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町千米寺", _
"405-0055", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町地蔵堂", _
"405-0056", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町一ノ宮", _
"405-0057", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町下矢作", _
"405-0058", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町小城", _
"405-0059", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町上矢作", _
"405-0061", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町石", _
"405-0062", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町金沢", _
"405-0063", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町市之蔵", _
"405-0064", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町塩田", _
"405-0065", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町新巻", _
"405-0066", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町神沢", _
"405-0067", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町土塚", _
"405-0068", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町狐新居", _
"405-0069", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町東新居", _
"405-0071", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町北都塚", _
"405-0072", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町本都塚", _
"405-0073", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町末木", _
"405-0074", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町国分", _
"405-0075", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町橋立", _
"405-0075", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町東原", _
"405-0076", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町竹原田", _
"405-0077", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町坪井", _
"405-0078", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町田中", _
"405-0079", "山梨県" & vbTab & "笛吹市" & vbTab & "一宮町金田"}
            ' Passes 126 elements. 405-0000 names 山梨市 with an empty town, although every code from
            ' 405-0051 to 405-0079 is for 笛吹市.
            Return yubinSub(iCode, strZip)
    End Function
    ''' <summary>
    ''' Table for 406-, in which every address is 笛吹市. The towns are grouped by the prefix of the
    ''' town field: 春日居町, then 石和町, 御坂町, 八代町 and 境川町, in rising code order.
    ''' </summary>
    Private Function yubinListProc406(ByVal iCode As String) As String
        ' Holds 68 pairs with no repeated codes. The codes jump from 406-0046 straight to
        ' 406-0801, so a 406- code between those two has no pair in the array. The 406-0000 entry
        ' has an empty town field after 笛吹市.
        Dim strZip As String() =
            {
"406-0000", "山梨県" & vbTab & "笛吹市" & vbTab, _
"406-0001", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町下岩下", _
"406-0002", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町別田", _
"406-0003", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町桑戸", _
"406-0004", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町小松", _
"406-0005", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町加茂", _
"406-0011", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町徳条", _
"406-0012", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町熊野堂", _
"406-0013", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町寺本", _
"406-0014", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町国府", _
"406-0015", "山梨県" & vbTab & "笛吹市" & vbTab & "春日居町鎮目", _
"406-0021", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町松本", _
"406-0022", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町山崎", _
"406-0023", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町八田", _
"406-0024", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町川中島", _
"406-0025", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町上平井", _
"406-0026", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町中川", _
"406-0027", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町下平井", _
"406-0028", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町駅前", _
"406-0031", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町市部", _
"406-0032", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町四日市場", _
"406-0033", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町小石和", _
"406-0034", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町唐柏", _
"406-0035", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町広瀬", _
"406-0036", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町窪中島", _
"406-0041", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町東高橋", _
"406-0042", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町今井", _
"406-0043", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町河内", _
"406-0044", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町砂原", _
"406-0045", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町井戸", _
"406-0046", "山梨県" & vbTab & "笛吹市" & vbTab & "石和町東油川", _
"406-0801", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町成田", _
"406-0802", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町金川原", _
"406-0803", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町井之上", _
"406-0804", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町夏目原", _
"406-0805", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町栗合", _
"406-0806", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町八千蔵", _
"406-0807", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町二之宮", _
"406-0808", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町国衙", _
"406-0811", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町下野原", _
"406-0812", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町下黒駒", _
"406-0813", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町上黒駒", _
"406-0814", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町藤野木", _
"406-0815", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町尾山", _
"406-0816", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町竹居", _
"406-0817", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町大野寺", _
"406-0818", "山梨県" & vbTab & "笛吹市" & vbTab & "御坂町蕎麦塚", _
"406-0821", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町北", _
"406-0822", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町南", _
"406-0823", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町永井", _
"406-0824", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町増利", _
"406-0825", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町大間田", _
"406-0831", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町高家", _
"406-0832", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町竹居", _
"406-0833", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町奈良原", _
"406-0834", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町岡", _
"406-0835", "山梨県" & vbTab & "笛吹市" & vbTab & "八代町米倉", _
"406-0841", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町大坪", _
"406-0842", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町石橋", _
"406-0843", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町前間田", _
"406-0844", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町小山", _
"406-0845", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町坊ケ峰", _
"406-0846", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町三椚", _
"406-0851", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町小黒坂", _
"406-0852", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町大黒坂", _
"406-0853", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町藤垈", _
"406-0854", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町寺尾", _
"406-0855", "山梨県" & vbTab & "笛吹市" & vbTab & "境川町大窪"}
            ' Passes 136 elements. As in the other functions, the String returned is exactly what
            ' yubinSub produces from this array and iCode.
            Return yubinSub(iCode, strZip)
    End Function
    ''' <summary>
    ''' Table for 407-, holding 韮崎市 up to 407-0263 and 北杜市 from 407-0301 onward.
    ''' </summary>
    Private Function yubinListProc407(ByVal iCode As String) As String
        ' Holds 55 pairs. 407-0311 appears four times in a row, and its town fields match up to
        ' the lot number and differ only in the name after it. A lookup therefore sees four
        ' addresses for that code, in array order. The lot number uses full-width digits and a
        ' full-width dash, unlike the half-width digits and hyphen in every code string. The
        ' sequence also skips 407-0056.
        Dim strZip As String() =
            {
"407-0000", "山梨県" & vbTab & "韮崎市" & vbTab, _
"407-0001", "山梨県" & vbTab & "韮崎市" & vbTab & "藤井町駒井", _
"407-0002", "山梨県" & vbTab & "韮崎市" & vbTab & "藤井町坂井", _
"407-0003", "山梨県" & vbTab & "韮崎市" & vbTab & "藤井町北下條", _
"407-0004", "山梨県" & vbTab & "韮崎市" & vbTab & "藤井町南下條", _
"407-0005", "山梨県" & vbTab & "韮崎市" & vbTab & "一ツ谷", _
"407-0006", "山梨県" & vbTab & "韮崎市" & vbTab & "下祖母石", _
"407-0007", "山梨県" & vbTab & "韮崎市" & vbTab & "上祖母石", _
"407-0011", "山梨県" & vbTab & "韮崎市" & vbTab & "上ノ山", _
"407-0012", "山梨県" & vbTab & "韮崎市" & vbTab & "岩下", _
"407-0013", "山梨県" & vbTab & "韮崎市" & vbTab & "中島", _
"407-0014", "山梨県" & vbTab & "韮崎市" & vbTab & "富士見", _
"407-0015", "山梨県" & vbTab & "韮崎市" & vbTab & "若宮", _
"407-0021", "山梨県" & vbTab & "韮崎市" & vbTab & "富士見ケ丘", _
"407-0022", "山梨県" & vbTab & "韮崎市" & vbTab & "水神", _
"407-0023", "山梨県" & vbTab & "韮崎市" & vbTab & "中央町", _
"407-0024", "山梨県" & vbTab & "韮崎市" & vbTab & "本町", _
"407-0025", "山梨県" & vbTab & "韮崎市" & vbTab & "栄", _
"407-0031", "山梨県" & vbTab & "韮崎市" & vbTab & "龍岡町若尾新田", _
"407-0032", "山梨県" & vbTab & "韮崎市" & vbTab & "龍岡町下條東割", _
"407-0033", "山梨県" & vbTab & "韮崎市" & vbTab & "龍岡町下條南割", _
"407-0034", "山梨県" & vbTab & "韮崎市" & vbTab & "大草町下條中割", _
"407-0035", "山梨県" & vbTab & "韮崎市" & vbTab & "大草町下條西割", _
"407-0036", "山梨県" & vbTab & "韮崎市" & vbTab & "大草町上條東割", _
"407-0037", "山梨県" & vbTab & "韮崎市" & vbTab & "大草町若尾", _
"407-0041", "山梨県" & vbTab & "韮崎市" & vbTab & "神山町武田", _
"407-0042", "山梨県" & vbTab & "韮崎市" & vbTab & "神山町北宮地", _
"407-0043", "山梨県" & vbTab & "韮崎市" & vbTab & "神山町鍋山", _
"407-0044", "山梨県" & vbTab & "韮崎市" & vbTab & "旭町上條北割", _
"407-0045", "山梨県" & vbTab & "韮崎市" & vbTab & "旭町上條中割", _
"407-0046", "山梨県" & vbTab & "韮崎市" & vbTab & "旭町上條南割", _
"407-0051", "山梨県" & vbTab & "韮崎市" & vbTab & "円野町上円井", _
"407-0052", "山梨県" & vbTab & "韮崎市" & vbTab & "円野町下円井", _
"407-0053", "山梨県" & vbTab & "韮崎市" & vbTab & "円野町入戸野", _
"407-0054", "山梨県" & vbTab & "韮崎市" & vbTab & "清哲町折居", _
"407-0055", "山梨県" & vbTab & "韮崎市" & vbTab & "清哲町青木", _
"407-0057", "山梨県" & vbTab & "韮崎市" & vbTab & "清哲町樋口", _
"407-0058", "山梨県" & vbTab & "韮崎市" & vbTab & "清哲町水上", _
"407-0171", "山梨県" & vbTab & "韮崎市" & vbTab & "穂坂町柳平", _
"407-0172", "山梨県" & vbTab & "韮崎市" & vbTab & "穂坂町上今井", _
"407-0173", "山梨県" & vbTab & "韮崎市" & vbTab & "穂坂町長久保", _
"407-0174", "山梨県" & vbTab & "韮崎市" & vbTab & "穂坂町三ツ沢", _
"407-0175", "山梨県" & vbTab & "韮崎市" & vbTab & "穂坂町宮久保", _
"407-0176", "山梨県" & vbTab & "韮崎市" & vbTab & "穂坂町三之蔵", _
"407-0261", "山梨県" & vbTab & "韮崎市" & vbTab & "中田町小田川", _
"407-0262", "山梨県" & vbTab & "韮崎市" & vbTab & "中田町中條", _
"407-0263", "山梨県" & vbTab & "韮崎市" & vbTab & "穴山町", _
"407-0301", "山梨県" & vbTab & "北杜市" & vbTab & "高根町清里", _
"407-0302", "山梨県" & vbTab & "北杜市" & vbTab & "高根町浅川", _
"407-0311", "山梨県" & vbTab & "北杜市" & vbTab & "大泉町西井出８２４０－１美森", _
"407-0311", "山梨県" & vbTab & "北杜市" & vbTab & "大泉町西井出８２４０－１たかね荘", _
"407-0311", "山梨県" & vbTab & "北杜市" & vbTab & "大泉町西井出８２４０－１清泉寮", _
"407-0311", "山梨県" & vbTab & "北杜市" & vbTab & "大泉町西井出８２４０－１サンメドウズスキー場", _
"407-0321", "山梨県" & vbTab & "北杜市" & vbTab & "須玉町上津金", _
"407-0322", "山梨県" & vbTab & "北杜市" & vbTab & "須玉町下津金"}
            ' The 110-element array is local, so it becomes unreachable once this call returns.
            ' Nothing is cached between calls, and each lookup rebuilds the table from the
            ' literals above.
            Return yubinSub(iCode, strZip)
    End Function

End Class
