' Five private functions resolve a Japanese postal code to a 神奈川県 address, one function per
' three-digit prefix from 254 to 258. Each builds a local array of code/value pairs and returns
' whatever yubinSub gives back for the caller's code and that array. No state is shared: every
' array is a local variable filled on each call, and no function calls another. Codes in each list
' rise in order, with gaps. A code occurs only in the list for its own prefix, so a 257 code
' passed to yubinListProc254 finds no pair there. An entry whose value ends in a tab has an empty
' town and stands for the whole municipality.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Holds the codes beginning with 254, all in 平塚市. The array alternates a code such as
    ''' "254-0052" at an even index with its value at the next odd index. The value joins
    ''' prefecture, municipality and town with vbTab, so "254-0052" pairs with 神奈川県, 平塚市 and 平塚,
    ''' which splits into three fields.
    ''' </summary>
    Private Function yubinListProc254(iCode As String) As String
        '254
        Dim yubinData = New String() {
"254-0000", "神奈川県" & vbTab & "平塚市" & vbTab,
"254-0001", "神奈川県" & vbTab & "平塚市" & vbTab & "大島",
"254-0002", "神奈川県" & vbTab & "平塚市" & vbTab & "横内",
"254-0003", "神奈川県" & vbTab & "平塚市" & vbTab & "下島",
"254-0004", "神奈川県" & vbTab & "平塚市" & vbTab & "小鍋島",
"254-0005", "神奈川県" & vbTab & "平塚市" & vbTab & "城所",
"254-0011", "神奈川県" & vbTab & "平塚市" & vbTab & "吉際",
"254-0012", "神奈川県" & vbTab & "平塚市" & vbTab & "大神",
"254-0013", "神奈川県" & vbTab & "平塚市" & vbTab & "田村",
"254-0014", "神奈川県" & vbTab & "平塚市" & vbTab & "四之宮",
"254-0015", "神奈川県" & vbTab & "平塚市" & vbTab & "八幡",
"254-0016", "神奈川県" & vbTab & "平塚市" & vbTab & "東八幡",
"254-0018", "神奈川県" & vbTab & "平塚市" & vbTab & "東真土",
"254-0019", "神奈川県" & vbTab & "平塚市" & vbTab & "西真土",
"254-0021", "神奈川県" & vbTab & "平塚市" & vbTab & "長瀞",
"254-0022", "神奈川県" & vbTab & "平塚市" & vbTab & "須賀",
"254-0023", "神奈川県" & vbTab & "平塚市" & vbTab & "馬入",
"254-0024", "神奈川県" & vbTab & "平塚市" & vbTab & "馬入本町",
"254-0025", "神奈川県" & vbTab & "平塚市" & vbTab & "榎木町",
"254-0026", "神奈川県" & vbTab & "平塚市" & vbTab & "中堂",
"254-0027", "神奈川県" & vbTab & "平塚市" & vbTab & "堤町",
"254-0031", "神奈川県" & vbTab & "平塚市" & vbTab & "天沼",
"254-0032", "神奈川県" & vbTab & "平塚市" & vbTab & "八千代町",
"254-0033", "神奈川県" & vbTab & "平塚市" & vbTab & "老松町",
"254-0034", "神奈川県" & vbTab & "平塚市" & vbTab & "宝町",
"254-0035", "神奈川県" & vbTab & "平塚市" & vbTab & "宮の前",
"254-0036", "神奈川県" & vbTab & "平塚市" & vbTab & "宮松町",
"254-0041", "神奈川県" & vbTab & "平塚市" & vbTab & "浅間町",
"254-0042", "神奈川県" & vbTab & "平塚市" & vbTab & "明石町",
"254-0043", "神奈川県" & vbTab & "平塚市" & vbTab & "紅谷町",
"254-0044", "神奈川県" & vbTab & "平塚市" & vbTab & "錦町",
"254-0045", "神奈川県" & vbTab & "平塚市" & vbTab & "見附町",
"254-0046", "神奈川県" & vbTab & "平塚市" & vbTab & "立野町",
"254-0047", "神奈川県" & vbTab & "平塚市" & vbTab & "追分",
"254-0051", "神奈川県" & vbTab & "平塚市" & vbTab & "豊原町",
"254-0052", "神奈川県" & vbTab & "平塚市" & vbTab & "平塚",
"254-0053", "神奈川県" & vbTab & "平塚市" & vbTab & "桜ケ丘",
"254-0054", "神奈川県" & vbTab & "平塚市" & vbTab & "中里",
"254-0055", "神奈川県" & vbTab & "平塚市" & vbTab & "上平塚",
"254-0061", "神奈川県" & vbTab & "平塚市" & vbTab & "御殿",
"254-0062", "神奈川県" & vbTab & "平塚市" & vbTab & "富士見町",
"254-0063", "神奈川県" & vbTab & "平塚市" & vbTab & "諏訪町",
"254-0064", "神奈川県" & vbTab & "平塚市" & vbTab & "達上ケ丘",
"254-0065", "神奈川県" & vbTab & "平塚市" & vbTab & "南原",
"254-0071", "神奈川県" & vbTab & "平塚市" & vbTab & "中原上宿",
"254-0072", "神奈川県" & vbTab & "平塚市" & vbTab & "中原下宿",
"254-0073", "神奈川県" & vbTab & "平塚市" & vbTab & "西八幡",
"254-0074", "神奈川県" & vbTab & "平塚市" & vbTab & "大原",
"254-0075", "神奈川県" & vbTab & "平塚市" & vbTab & "中原",
"254-0076", "神奈川県" & vbTab & "平塚市" & vbTab & "新町",
"254-0077", "神奈川県" & vbTab & "平塚市" & vbTab & "東中原",
"254-0081", "神奈川県" & vbTab & "平塚市" & vbTab & "豊田打間木",
"254-0082", "神奈川県" & vbTab & "平塚市" & vbTab & "東豊田",
"254-0083", "神奈川県" & vbTab & "平塚市" & vbTab & "豊田小嶺",
"254-0084", "神奈川県" & vbTab & "平塚市" & vbTab & "南豊田",
"254-0085", "神奈川県" & vbTab & "平塚市" & vbTab & "豊田宮下",
"254-0086", "神奈川県" & vbTab & "平塚市" & vbTab & "豊田平等寺",
"254-0087", "神奈川県" & vbTab & "平塚市" & vbTab & "豊田本郷",
"254-0088", "神奈川県" & vbTab & "平塚市" & vbTab & "北豊田",
"254-0801", "神奈川県" & vbTab & "平塚市" & vbTab & "久領堤",
"254-0802", "神奈川県" & vbTab & "平塚市" & vbTab & "札場町",
"254-0803", "神奈川県" & vbTab & "平塚市" & vbTab & "千石河岸",
"254-0804", "神奈川県" & vbTab & "平塚市" & vbTab & "幸町",
"254-0805", "神奈川県" & vbTab & "平塚市" & vbTab & "高浜台",
"254-0806", "神奈川県" & vbTab & "平塚市" & vbTab & "夕陽ケ丘",
"254-0807", "神奈川県" & vbTab & "平塚市" & vbTab & "代官町",
"254-0811", "神奈川県" & vbTab & "平塚市" & vbTab & "八重咲町",
"254-0812", "神奈川県" & vbTab & "平塚市" & vbTab & "松風町",
"254-0813", "神奈川県" & vbTab & "平塚市" & vbTab & "袖ケ浜",
"254-0814", "神奈川県" & vbTab & "平塚市" & vbTab & "龍城ケ丘",
"254-0815", "神奈川県" & vbTab & "平塚市" & vbTab & "桃浜町",
"254-0821", "神奈川県" & vbTab & "平塚市" & vbTab & "黒部丘",
"254-0822", "神奈川県" & vbTab & "平塚市" & vbTab & "菫平",
"254-0823", "神奈川県" & vbTab & "平塚市" & vbTab & "虹ケ浜",
"254-0824", "神奈川県" & vbTab & "平塚市" & vbTab & "花水台",
"254-0825", "神奈川県" & vbTab & "平塚市" & vbTab & "撫子原",
"254-0826", "神奈川県" & vbTab & "平塚市" & vbTab & "唐ケ原",
"254-0901", "神奈川県" & vbTab & "平塚市" & vbTab & "纒",
"254-0902", "神奈川県" & vbTab & "平塚市" & vbTab & "徳延",
"254-0903", "神奈川県" & vbTab & "平塚市" & vbTab & "河内",
"254-0904", "神奈川県" & vbTab & "平塚市" & vbTab & "根坂間",
"254-0905", "神奈川県" & vbTab & "平塚市" & vbTab & "日向岡",
"254-0906", "神奈川県" & vbTab & "平塚市" & vbTab & "公所",
"254-0911", "神奈川県" & vbTab & "平塚市" & vbTab & "山下",
"254-0912", "神奈川県" & vbTab & "平塚市" & vbTab & "高根",
"254-0913", "神奈川県" & vbTab & "平塚市" & vbTab & "万田",
"254-0914", "神奈川県" & vbTab & "平塚市" & vbTab & "高村",
"254-0915", "神奈川県" & vbTab & "平塚市" & vbTab & "出縄"}
        ' iCode is passed on unchanged with the whole pair array. Checking the code's format and
        ' matching it are both left to yubinSub.
        Return (yubinSub(iCode, yubinData))
    End Function

    ''' <summary>
    ''' Every code here maps to 中郡大磯町. The value for "255-0000" ends in a tab, so splitting it on
    ''' vbTab still gives three fields, with an empty town.
    ''' </summary>
    Private Function yubinListProc255(iCode As String) As String
        '255
        Dim yubinData = New String() {
"255-0000", "神奈川県" & vbTab & "中郡大磯町" & vbTab,
"255-0001", "神奈川県" & vbTab & "中郡大磯町" & vbTab & "高麗",
"255-0002", "神奈川県" & vbTab & "中郡大磯町" & vbTab & "東町",
"255-0003", "神奈川県" & vbTab & "中郡大磯町" & vbTab & "大磯",
"255-0004", "神奈川県" & vbTab & "中郡大磯町" & vbTab & "東小磯",
"255-0005", "神奈川県" & vbTab & "中郡大磯町" & vbTab & "西小磯"}
        ' The array holds twelve elements, six pairs, so codes sit at indexes 0, 2, 4, 6, 8 and
        ' 10. For example, "255-0003" is at index 6 and its value at index 7; splitting that value
        ' on vbTab gives 神奈川県, 中郡大磯町 and 大磯. Codes from 255-0006 upward have no pair in this list,
        ' and 255-0000 is the only entry with an empty town. A new entry must add both a code and
        ' a value. A lone string would shift every later code into a value slot and break the
        ' pairing that yubinSub receives.
        Return (yubinSub(iCode, yubinData))
    End Function

    ''' <summary>
    ''' This list starts at 256-0801 and has no 256-0000 entry. Any 256 code below 0801 therefore
    ''' finds no pair here.
    ''' </summary>
    Private Function yubinListProc256(iCode As String) As String
        '256
        Dim yubinData = New String() {
"256-0801", "神奈川県" & vbTab & "小田原市" & vbTab & "沼代",
"256-0802", "神奈川県" & vbTab & "小田原市" & vbTab & "小竹",
"256-0803", "神奈川県" & vbTab & "小田原市" & vbTab & "中村原",
"256-0804", "神奈川県" & vbTab & "小田原市" & vbTab & "羽根尾",
"256-0805", "神奈川県" & vbTab & "小田原市" & vbTab & "上町",
"256-0806", "神奈川県" & vbTab & "小田原市" & vbTab & "小船",
"256-0807", "神奈川県" & vbTab & "小田原市" & vbTab & "山西",
"256-0808", "神奈川県" & vbTab & "小田原市" & vbTab & "東ヶ丘",
"256-0811", "神奈川県" & vbTab & "小田原市" & vbTab & "田島",
"256-0812", "神奈川県" & vbTab & "小田原市" & vbTab & "国府津",
"256-0813", "神奈川県" & vbTab & "小田原市" & vbTab & "前川",
"256-0814", "神奈川県" & vbTab & "小田原市" & vbTab & "川匂",
"256-0815", "神奈川県" & vbTab & "小田原市" & vbTab & "小八幡",
"256-0816", "神奈川県" & vbTab & "小田原市" & vbTab & "酒匂",
"256-0817", "神奈川県" & vbTab & "小田原市" & vbTab & "西酒匂"}
        ' The fifteen pairs here all name 小田原市 and cover 0801 to 0808 and 0811 to 0817, so
        ' 256-0809 and 256-0810 have no pair. As an example, "256-0812" is the tenth code, at
        ' index 18, and its value at index 19 splits into 神奈川県, 小田原市 and 国府津. Unlike the other
        ' lists, there is no entry with an empty town, so no pair covers the prefix as a whole.
        ' The name 東ヶ丘 is written with a small ヶ while names elsewhere use ケ. A search that uses
        ' one form will not find the other.
        Return (yubinSub(iCode, yubinData))
    End Function

    ''' <summary>
    ''' Most codes map to 秦野市, but 257-0061 maps to 愛甲郡清川村. The municipality cannot be read from the
    ''' three-digit prefix alone.
    ''' </summary>
    Private Function yubinListProc257(iCode As String) As String
        '257
        Dim yubinData = New String() {
"257-0000", "神奈川県" & vbTab & "秦野市" & vbTab,
"257-0001", "神奈川県" & vbTab & "秦野市" & vbTab & "鶴巻北",
"257-0002", "神奈川県" & vbTab & "秦野市" & vbTab & "鶴巻南",
"257-0003", "神奈川県" & vbTab & "秦野市" & vbTab & "南矢名",
"257-0004", "神奈川県" & vbTab & "秦野市" & vbTab & "下大槻",
"257-0005", "神奈川県" & vbTab & "秦野市" & vbTab & "上大槻",
"257-0006", "神奈川県" & vbTab & "秦野市" & vbTab & "北矢名",
"257-0007", "神奈川県" & vbTab & "秦野市" & vbTab & "鶴巻",
"257-0011", "神奈川県" & vbTab & "秦野市" & vbTab & "尾尻",
"257-0012", "神奈川県" & vbTab & "秦野市" & vbTab & "西大竹",
"257-0013", "神奈川県" & vbTab & "秦野市" & vbTab & "南が丘",
"257-0014", "神奈川県" & vbTab & "秦野市" & vbTab & "今泉",
"257-0015", "神奈川県" & vbTab & "秦野市" & vbTab & "平沢",
"257-0016", "神奈川県" & vbTab & "秦野市" & vbTab & "栃窪",
"257-0017", "神奈川県" & vbTab & "秦野市" & vbTab & "立野台",
"257-0018", "神奈川県" & vbTab & "秦野市" & vbTab & "今泉台",
"257-0021", "神奈川県" & vbTab & "秦野市" & vbTab & "蓑毛",
"257-0022", "神奈川県" & vbTab & "秦野市" & vbTab & "小蓑毛",
"257-0023", "神奈川県" & vbTab & "秦野市" & vbTab & "寺山",
"257-0024", "神奈川県" & vbTab & "秦野市" & vbTab & "名古木",
"257-0025", "神奈川県" & vbTab & "秦野市" & vbTab & "落合",
"257-0026", "神奈川県" & vbTab & "秦野市" & vbTab & "下落合",
"257-0027", "神奈川県" & vbTab & "秦野市" & vbTab & "西田原",
"257-0028", "神奈川県" & vbTab & "秦野市" & vbTab & "東田原",
"257-0031", "神奈川県" & vbTab & "秦野市" & vbTab & "曽屋",
"257-0032", "神奈川県" & vbTab & "秦野市" & vbTab & "河原町",
"257-0033", "神奈川県" & vbTab & "秦野市" & vbTab & "室町",
"257-0034", "神奈川県" & vbTab & "秦野市" & vbTab & "大秦町",
"257-0035", "神奈川県" & vbTab & "秦野市" & vbTab & "本町",
"257-0036", "神奈川県" & vbTab & "秦野市" & vbTab & "元町",
"257-0037", "神奈川県" & vbTab & "秦野市" & vbTab & "末広町",
"257-0041", "神奈川県" & vbTab & "秦野市" & vbTab & "入船町",
"257-0042", "神奈川県" & vbTab & "秦野市" & vbTab & "寿町",
"257-0043", "神奈川県" & vbTab & "秦野市" & vbTab & "栄町",
"257-0044", "神奈川県" & vbTab & "秦野市" & vbTab & "文京町",
"257-0045", "神奈川県" & vbTab & "秦野市" & vbTab & "桜町",
"257-0046", "神奈川県" & vbTab & "秦野市" & vbTab & "ひばりケ丘",
"257-0047", "神奈川県" & vbTab & "秦野市" & vbTab & "水神町",
"257-0048", "神奈川県" & vbTab & "秦野市" & vbTab & "幸町",
"257-0051", "神奈川県" & vbTab & "秦野市" & vbTab & "今川町",
"257-0052", "神奈川県" & vbTab & "秦野市" & vbTab & "上今川町",
"257-0053", "神奈川県" & vbTab & "秦野市" & vbTab & "清水町",
"257-0054", "神奈川県" & vbTab & "秦野市" & vbTab & "緑町",
"257-0055", "神奈川県" & vbTab & "秦野市" & vbTab & "鈴張町",
"257-0056", "神奈川県" & vbTab & "秦野市" & vbTab & "新町",
"257-0057", "神奈川県" & vbTab & "秦野市" & vbTab & "富士見町",
"257-0061", "神奈川県" & vbTab & "愛甲郡清川村" & vbTab & "煤ケ谷丹沢山札掛"}
        ' The list holds forty-seven pairs, ninety-four elements. 257-0061 is the last code, at
        ' index 92, with its value at index 93; that value splits into 神奈川県, 愛甲郡清川村 and 煤ケ谷丹沢山札掛.
        ' The only area entry, 257-0000, names 秦野市, so no empty-town pair stands for 愛甲郡清川村. Codes
        ' between 257-0057 and 257-0061, such as 257-0058, have no pair. Any entry placed after
        ' 257-0061 must still keep the code before its value, because the pairing depends only on
        ' position in the array.
        Return (yubinSub(iCode, yubinData))
    End Function

    ''' <summary>
    ''' 258-0000 appears three times, once each for 大井町, 松田町 and 開成町, each with an empty town. Which
    ''' of these a lookup of that code yields is up to yubinSub.
    ''' </summary>
    Private Function yubinListProc258(iCode As String) As String
        '258
        Dim yubinData = New String() {
"258-0000", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab,
"258-0000", "神奈川県" & vbTab & "足柄上郡松田町" & vbTab,
"258-0000", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab,
"258-0001", "神奈川県" & vbTab & "足柄上郡松田町" & vbTab & "寄",
"258-0002", "神奈川県" & vbTab & "足柄上郡松田町" & vbTab & "神山",
"258-0003", "神奈川県" & vbTab & "足柄上郡松田町" & vbTab & "松田惣領",
"258-0004", "神奈川県" & vbTab & "足柄上郡松田町" & vbTab & "松田庶子",
"258-0011", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "篠窪",
"258-0012", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "柳",
"258-0013", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "高尾",
"258-0014", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "赤田",
"258-0015", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "山田",
"258-0016", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "上大井",
"258-0017", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "西大井",
"258-0018", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "金手",
"258-0019", "神奈川県" & vbTab & "足柄上郡大井町" & vbTab & "金子",
"258-0021", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "吉田島",
"258-0022", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "牛島",
"258-0023", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "宮台",
"258-0024", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "中之名",
"258-0025", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "円通寺",
"258-0026", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "延沢",
"258-0027", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "岡野",
"258-0028", "神奈川県" & vbTab & "足柄上郡開成町" & vbTab & "金井島",
"258-0100", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab,
"258-0111", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "向原",
"258-0112", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "岸",
"258-0113", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "山北",
"258-0114", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "平山",
"258-0115", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "谷ケ",
"258-0121", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "皆瀬川",
"258-0122", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "都夫良野",
"258-0123", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "湯触",
"258-0124", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "川西",
"258-0125", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "山市場",
"258-0126", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "神縄",
"258-0201", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "中川",
"258-0202", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "玄倉",
"258-0203", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "神尾田",
"258-0204", "神奈川県" & vbTab & "足柄上郡山北町" & vbTab & "世附"}
        ' The array is built anew on each call, so edits to the literal take effect without any
        ' separate cache.
        Return (yubinSub(iCode, yubinData))
    End Function
End Class
