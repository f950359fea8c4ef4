' Looks up Okinawa addresses for postal codes that begin 902, 903 or 904, with one private
' function per three-digit prefix inside the partial class fc郵便番号辞書. Each function builds a flat
' string array in which every even index holds a hyphenated code and the next odd index holds that
' code's address: prefecture, city or county-and-town, and town, joined by tabs. The function
' passes the caller's iCode and that array to yubinSub and returns its answer unchanged. Matching,
' the result for an unknown code and any splitting of the tab fields all rest in yubinSub. Because
' the functions are private, only members of the class can call them.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Takes the caller's code as given and answers only from the 902 table below. It does no
    ''' checking of iCode itself, so an empty, Nothing or malformed code goes straight to yubinSub.
    ''' </summary>
    Private Function yubinListProc902(ByVal iCode As String) As String
        ' Seventeen pairs covering 902-0061 through 902-0078, all in 那覇市. The numbers skip 0070,
        ' so that code has no entry here. Because this is a local array initializer, the array is
        ' built anew on every call. For example, index 0 is "902-0061" and index 1 is 沖縄県, a tab,
        ' 那覇市, a tab, then 古島.
        Dim wDic() As String =
        {
"902-0061", "沖縄県" & vbTab & "那覇市" & vbTab & "古島",
"902-0062", "沖縄県" & vbTab & "那覇市" & vbTab & "松川",
"902-0063", "沖縄県" & vbTab & "那覇市" & vbTab & "三原",
"902-0064", "沖縄県" & vbTab & "那覇市" & vbTab & "寄宮",
"902-0065", "沖縄県" & vbTab & "那覇市" & vbTab & "壺屋",
"902-0066", "沖縄県" & vbTab & "那覇市" & vbTab & "大道",
"902-0067", "沖縄県" & vbTab & "那覇市" & vbTab & "安里",
"902-0068", "沖縄県" & vbTab & "那覇市" & vbTab & "真嘉比",
"902-0069", "沖縄県" & vbTab & "那覇市" & vbTab & "松島",
"902-0071", "沖縄県" & vbTab & "那覇市" & vbTab & "繁多川",
"902-0072", "沖縄県" & vbTab & "那覇市" & vbTab & "真地",
"902-0073", "沖縄県" & vbTab & "那覇市" & vbTab & "上間",
"902-0074", "沖縄県" & vbTab & "那覇市" & vbTab & "仲井真",
"902-0075", "沖縄県" & vbTab & "那覇市" & vbTab & "国場",
"902-0076", "沖縄県" & vbTab & "那覇市" & vbTab & "与儀",
"902-0077", "沖縄県" & vbTab & "那覇市" & vbTab & "長田",
"902-0078", "沖縄県" & vbTab & "那覇市" & vbTab & "識名"
        }
        ' Hands over 34 strings, twice the entry count. Each row contributes one key and one
        ' value, which keeps every key on an even index. A row with a single string would shift
        ' every later key onto an odd index and pair each later code with the wrong address.
        Return yubinSub(iCode, wDic)
    End Function

    ''' <summary>
    ''' Answers codes beginning 903. This single prefix covers two places, 中頭郡西原町 and the 首里 towns
    ''' of 那覇市, so the first three digits choose the table, not the city.
    ''' </summary>
    Private Function yubinListProc903(ByVal iCode As String) As String
        ' Forty-two pairs: 23 for 中頭郡西原町 at 0100 to 0129, then 19 for 那覇市 at 0801 to 0826, with
        ' keys ascending throughout. The 903-0100 row has an empty town field, so its value is
        ' 沖縄県, a tab, 中頭郡西原町 and a trailing tab with nothing after it. A caller that splits on
        ' tabs gets three fields, the last one empty.
        Dim wDic() As String =
        {
"903-0100", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "",
"903-0101", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "掛保久",
"903-0102", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "嘉手苅",
"903-0103", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "小那覇",
"903-0104", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "兼久",
"903-0105", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "東崎",
"903-0111", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "与那城",
"903-0112", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "我謝",
"903-0113", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "安室",
"903-0114", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "桃原",
"903-0115", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "池田",
"903-0116", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "幸地",
"903-0117", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "翁長",
"903-0118", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "小波津",
"903-0121", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "内間",
"903-0122", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "小橋川",
"903-0123", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "津花波",
"903-0124", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "呉屋",
"903-0125", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "上原",
"903-0126", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "棚原",
"903-0127", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "徳佐田",
"903-0128", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "森川",
"903-0129", "沖縄県" & vbTab & "中頭郡西原町" & vbTab & "千原",
"903-0801", "沖縄県" & vbTab & "那覇市" & vbTab & "首里末吉町",
"903-0802", "沖縄県" & vbTab & "那覇市" & vbTab & "首里大名町",
"903-0803", "沖縄県" & vbTab & "那覇市" & vbTab & "首里平良町",
"903-0804", "沖縄県" & vbTab & "那覇市" & vbTab & "首里石嶺町",
"903-0805", "沖縄県" & vbTab & "那覇市" & vbTab & "首里鳥堀町",
"903-0806", "沖縄県" & vbTab & "那覇市" & vbTab & "首里汀良町",
"903-0807", "沖縄県" & vbTab & "那覇市" & vbTab & "首里久場川町",
"903-0811", "沖縄県" & vbTab & "那覇市" & vbTab & "首里赤平町",
"903-0812", "沖縄県" & vbTab & "那覇市" & vbTab & "首里当蔵町",
"903-0813", "沖縄県" & vbTab & "那覇市" & vbTab & "首里赤田町",
"903-0814", "沖縄県" & vbTab & "那覇市" & vbTab & "首里崎山町",
"903-0815", "沖縄県" & vbTab & "那覇市" & vbTab & "首里金城町",
"903-0816", "沖縄県" & vbTab & "那覇市" & vbTab & "首里真和志町",
"903-0821", "沖縄県" & vbTab & "那覇市" & vbTab & "首里儀保町",
"903-0822", "沖縄県" & vbTab & "那覇市" & vbTab & "首里桃原町",
"903-0823", "沖縄県" & vbTab & "那覇市" & vbTab & "首里大中町",
"903-0824", "沖縄県" & vbTab & "那覇市" & vbTab & "首里池端町",
"903-0825", "沖縄県" & vbTab & "那覇市" & vbTab & "首里山川町",
"903-0826", "沖縄県" & vbTab & "那覇市" & vbTab & "首里寒川町"
         }
        ' Passes all 84 strings to yubinSub and returns its result without change. Any code from
        ' 903-0130 to 903-0800, or one absent from the list such as 903-0106, gets whatever
        ' yubinSub gives for a key it cannot find.
        Return yubinSub(iCode, wDic)
    End Function

    ''' <summary>
    ''' Answers codes beginning 904, the longest of the three tables. It spans 沖縄市, うるま市, three 中頭郡
    ''' places (北谷町, 嘉手納町, 読谷村) and three 国頭郡 places (恩納村, 金武町, 宜野座村).
    ''' </summary>
    Private Function yubinListProc904(ByVal iCode As String) As String
        ' Several rows whose codes end in 00, such as 904-0000, 904-0100 and 904-2200, have an
        ' empty town field and carry only the prefecture and city. Keys ascend, yet one city can
        ' occupy separate ranges: 沖縄市 at 0000–0035 and again at 2141–2174, and うるま市 at 1101–1115
        ' and 2200–2428. The code 904-2162 appears twice, once with 海邦 and once with 海邦町, so its
        ' answer depends on how yubinSub treats a key that occurs more than once.
        Dim wDic() As String =
        {
"904-0000", "沖縄県" & vbTab & "沖縄市" & vbTab & "",
"904-0001", "沖縄県" & vbTab & "沖縄市" & vbTab & "越来",
"904-0002", "沖縄県" & vbTab & "沖縄市" & vbTab & "城前町",
"904-0003", "沖縄県" & vbTab & "沖縄市" & vbTab & "住吉",
"904-0004", "沖縄県" & vbTab & "沖縄市" & vbTab & "中央",
"904-0005", "沖縄県" & vbTab & "沖縄市" & vbTab & "嘉間良",
"904-0006", "沖縄県" & vbTab & "沖縄市" & vbTab & "八重島",
"904-0011", "沖縄県" & vbTab & "沖縄市" & vbTab & "照屋",
"904-0012", "沖縄県" & vbTab & "沖縄市" & vbTab & "安慶田",
"904-0013", "沖縄県" & vbTab & "沖縄市" & vbTab & "室川",
"904-0014", "沖縄県" & vbTab & "沖縄市" & vbTab & "仲宗根町",
"904-0021", "沖縄県" & vbTab & "沖縄市" & vbTab & "胡屋",
"904-0022", "沖縄県" & vbTab & "沖縄市" & vbTab & "園田",
"904-0023", "沖縄県" & vbTab & "沖縄市" & vbTab & "久保田",
"904-0031", "沖縄県" & vbTab & "沖縄市" & vbTab & "上地",
"904-0032", "沖縄県" & vbTab & "沖縄市" & vbTab & "諸見里",
"904-0033", "沖縄県" & vbTab & "沖縄市" & vbTab & "山里",
"904-0034", "沖縄県" & vbTab & "沖縄市" & vbTab & "山内",
"904-0035", "沖縄県" & vbTab & "沖縄市" & vbTab & "南桃原",
"904-0100", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "",
"904-0101", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "上勢頭",
"904-0102", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "伊平",
"904-0103", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "桑江",
"904-0104", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "桃原",
"904-0105", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "吉原",
"904-0106", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "玉上",
"904-0107", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "大村",
"904-0111", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "砂辺",
"904-0112", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "浜川",
"904-0113", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "宮城",
"904-0114", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "港",
"904-0115", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "美浜",
"904-0116", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "北谷",
"904-0117", "沖縄県" & vbTab & "中頭郡北谷町" & vbTab & "北前",
"904-0200", "沖縄県" & vbTab & "中頭郡嘉手納町" & vbTab & "",
"904-0201", "沖縄県" & vbTab & "中頭郡嘉手納町" & vbTab & "久得",
"904-0202", "沖縄県" & vbTab & "中頭郡嘉手納町" & vbTab & "屋良",
"904-0203", "沖縄県" & vbTab & "中頭郡嘉手納町" & vbTab & "嘉手納",
"904-0204", "沖縄県" & vbTab & "中頭郡嘉手納町" & vbTab & "水釜",
"904-0205", "沖縄県" & vbTab & "中頭郡嘉手納町" & vbTab & "兼久",
"904-0300", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "",
"904-0301", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "座喜味",
"904-0302", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "喜名",
"904-0303", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "伊良皆",
"904-0304", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "楚辺",
"904-0305", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "都屋",
"904-0311", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "比謝",
"904-0312", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "比謝矼",
"904-0313", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "大湾",
"904-0314", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "古堅",
"904-0315", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "渡具知",
"904-0316", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "大木",
"904-0321", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "上地",
"904-0322", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "波平",
"904-0323", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "高志保",
"904-0324", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "長浜",
"904-0325", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "瀬名波",
"904-0326", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "渡慶次",
"904-0327", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "儀間",
"904-0328", "沖縄県" & vbTab & "中頭郡読谷村" & vbTab & "宇座",
"904-0400", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "",
"904-0401", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "名嘉真",
"904-0402", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "安富祖",
"904-0403", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "喜瀬武原",
"904-0404", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "瀬良垣",
"904-0411", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "恩納",
"904-0412", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "谷茶",
"904-0413", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "冨着",
"904-0414", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "前兼久",
"904-0415", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "仲泊",
"904-0416", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "山田",
"904-0417", "沖縄県" & vbTab & "国頭郡恩納村" & vbTab & "真栄田",
"904-1101", "沖縄県" & vbTab & "うるま市" & vbTab & "石川東山本町",
"904-1102", "沖縄県" & vbTab & "うるま市" & vbTab & "石川東山",
"904-1103", "沖縄県" & vbTab & "うるま市" & vbTab & "石川赤崎",
"904-1104", "沖縄県" & vbTab & "うるま市" & vbTab & "石川石崎",
"904-1105", "沖縄県" & vbTab & "うるま市" & vbTab & "石川白浜",
"904-1106", "沖縄県" & vbTab & "うるま市" & vbTab & "石川",
"904-1107", "沖縄県" & vbTab & "うるま市" & vbTab & "石川曙",
"904-1108", "沖縄県" & vbTab & "うるま市" & vbTab & "石川東恩納崎",
"904-1111", "沖縄県" & vbTab & "うるま市" & vbTab & "石川東恩納",
"904-1112", "沖縄県" & vbTab & "うるま市" & vbTab & "石川楚南",
"904-1113", "沖縄県" & vbTab & "うるま市" & vbTab & "石川山城",
"904-1114", "沖縄県" & vbTab & "うるま市" & vbTab & "石川嘉手苅",
"904-1115", "沖縄県" & vbTab & "うるま市" & vbTab & "石川伊波",
"904-1200", "沖縄県" & vbTab & "国頭郡金武町" & vbTab & "",
"904-1201", "沖縄県" & vbTab & "国頭郡金武町" & vbTab & "金武",
"904-1202", "沖縄県" & vbTab & "国頭郡金武町" & vbTab & "伊芸",
"904-1203", "沖縄県" & vbTab & "国頭郡金武町" & vbTab & "屋嘉",
"904-1300", "沖縄県" & vbTab & "国頭郡宜野座村" & vbTab & "",
"904-1301", "沖縄県" & vbTab & "国頭郡宜野座村" & vbTab & "松田",
"904-1302", "沖縄県" & vbTab & "国頭郡宜野座村" & vbTab & "宜野座",
"904-1303", "沖縄県" & vbTab & "国頭郡宜野座村" & vbTab & "惣慶",
"904-1304", "沖縄県" & vbTab & "国頭郡宜野座村" & vbTab & "漢那",
"904-2141", "沖縄県" & vbTab & "沖縄市" & vbTab & "池原",
"904-2142", "沖縄県" & vbTab & "沖縄市" & vbTab & "登川",
"904-2143", "沖縄県" & vbTab & "沖縄市" & vbTab & "知花",
"904-2144", "沖縄県" & vbTab & "沖縄市" & vbTab & "白川",
"904-2145", "沖縄県" & vbTab & "沖縄市" & vbTab & "倉敷",
"904-2151", "沖縄県" & vbTab & "沖縄市" & vbTab & "松本",
"904-2152", "沖縄県" & vbTab & "沖縄市" & vbTab & "明道",
"904-2153", "沖縄県" & vbTab & "沖縄市" & vbTab & "美里",
"904-2154", "沖縄県" & vbTab & "沖縄市" & vbTab & "東",
"904-2155", "沖縄県" & vbTab & "沖縄市" & vbTab & "美原",
"904-2156", "沖縄県" & vbTab & "沖縄市" & vbTab & "美里仲原町",
"904-2161", "沖縄県" & vbTab & "沖縄市" & vbTab & "古謝",
"904-2162", "沖縄県" & vbTab & "沖縄市" & vbTab & "海邦",
"904-2162", "沖縄県" & vbTab & "沖縄市" & vbTab & "海邦町",
"904-2163", "沖縄県" & vbTab & "沖縄市" & vbTab & "大里",
"904-2164", "沖縄県" & vbTab & "沖縄市" & vbTab & "桃原",
"904-2165", "沖縄県" & vbTab & "沖縄市" & vbTab & "宮里",
"904-2171", "沖縄県" & vbTab & "沖縄市" & vbTab & "高原",
"904-2172", "沖縄県" & vbTab & "沖縄市" & vbTab & "泡瀬",
"904-2173", "沖縄県" & vbTab & "沖縄市" & vbTab & "比屋根",
"904-2174", "沖縄県" & vbTab & "沖縄市" & vbTab & "与儀",
"904-2200", "沖縄県" & vbTab & "うるま市" & vbTab & "",
"904-2201", "沖縄県" & vbTab & "うるま市" & vbTab & "昆布",
"904-2202", "沖縄県" & vbTab & "うるま市" & vbTab & "天願",
"904-2203", "沖縄県" & vbTab & "うるま市" & vbTab & "川崎",
"904-2204", "沖縄県" & vbTab & "うるま市" & vbTab & "西原",
"904-2205", "沖縄県" & vbTab & "うるま市" & vbTab & "栄野比",
"904-2211", "沖縄県" & vbTab & "うるま市" & vbTab & "宇堅",
"904-2212", "沖縄県" & vbTab & "うるま市" & vbTab & "赤野",
"904-2213", "沖縄県" & vbTab & "うるま市" & vbTab & "田場",
"904-2214", "沖縄県" & vbTab & "うるま市" & vbTab & "安慶名",
"904-2215", "沖縄県" & vbTab & "うるま市" & vbTab & "みどり町",
"904-2221", "沖縄県" & vbTab & "うるま市" & vbTab & "平良川",
"904-2222", "沖縄県" & vbTab & "うるま市" & vbTab & "上江洲",
"904-2223", "沖縄県" & vbTab & "うるま市" & vbTab & "具志川",
"904-2224", "沖縄県" & vbTab & "うるま市" & vbTab & "大田",
"904-2225", "沖縄県" & vbTab & "うるま市" & vbTab & "喜屋武",
"904-2226", "沖縄県" & vbTab & "うるま市" & vbTab & "仲嶺",
"904-2231", "沖縄県" & vbTab & "うるま市" & vbTab & "塩屋",
"904-2232", "沖縄県" & vbTab & "うるま市" & vbTab & "川田",
"904-2233", "沖縄県" & vbTab & "うるま市" & vbTab & "豊原",
"904-2234", "沖縄県" & vbTab & "うるま市" & vbTab & "州崎",
"904-2235", "沖縄県" & vbTab & "うるま市" & vbTab & "前原",
"904-2236", "沖縄県" & vbTab & "うるま市" & vbTab & "喜仲",
"904-2241", "沖縄県" & vbTab & "うるま市" & vbTab & "兼箇段",
"904-2242", "沖縄県" & vbTab & "うるま市" & vbTab & "高江洲",
"904-2243", "沖縄県" & vbTab & "うるま市" & vbTab & "宮里",
"904-2244", "沖縄県" & vbTab & "うるま市" & vbTab & "江洲",
"904-2245", "沖縄県" & vbTab & "うるま市" & vbTab & "赤道",
"904-2301", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城照間",
"904-2302", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城西原",
"904-2303", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城",
"904-2304", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城屋慶名",
"904-2305", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城中央",
"904-2306", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城安勢理",
"904-2307", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城饒辺",
"904-2311", "沖縄県" & vbTab & "うるま市" & vbTab & "勝連南風原",
"904-2312", "沖縄県" & vbTab & "うるま市" & vbTab & "勝連平安名",
"904-2313", "沖縄県" & vbTab & "うるま市" & vbTab & "勝連内間",
"904-2314", "沖縄県" & vbTab & "うるま市" & vbTab & "勝連平敷屋",
"904-2315", "沖縄県" & vbTab & "うるま市" & vbTab & "勝連浜",
"904-2316", "沖縄県" & vbTab & "うるま市" & vbTab & "勝連比嘉",
"904-2317", "沖縄県" & vbTab & "うるま市" & vbTab & "勝連津堅",
"904-2421", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城伊計",
"904-2422", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城池味",
"904-2423", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城宮城",
"904-2424", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城上原",
"904-2425", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城桃原",
"904-2426", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城平安座",
"904-2427", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城屋平",
"904-2428", "沖縄県" & vbTab & "うるま市" & vbTab & "与那城平宮"
        }
        ' Returns yubinSub's answer as is; nothing here alters or caches it. To add a code, add a
        ' key string followed by its tab-joined value inside the array above, keeping the two
        ' strings adjacent so the even and odd pairing holds.
        Return yubinSub(iCode, wDic)
    End Function

End Class
