' Holds six private lookup functions, one for each three-digit postal prefix from 970 to 976. Each
' function builds a flat string array of postal codes paired with addresses and passes it,
' together with the caller's iCode, to yubinSub, returning whatever that call gives back. In every
' array the elements alternate: an even index holds a code in "NNN-NNNN" form, and the next odd
' index holds prefecture, city and area joined by vbTab. Every code in a function's table begins
' with the digits in that function's name. The arrays are locals rather than fields, so each call
' rebuilds its table and the functions share no state.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' iCode is neither checked nor reshaped here. Any trimming, hyphen insertion or width
    ''' conversion has to happen before this call or inside yubinSub, because the table keys are
    ''' literal strings such as "970-0101".
    ''' </summary>
    Private Function yubinListProc970(ByVal iCode As String) As String
        ' Rows in the 970 table take three shapes. The "970-0000" value ends in a trailing vbTab,
        ' so splitting it on tabs gives three fields: 福島県, いわき市 and an empty area. An ordinary row
        ' such as "970-0101" splits into 福島県, いわき市 and 平下神谷. "970-0222" appears twice, once with
        ' 平沼ノ内 and once with 平沼ノ内諏訪原, so a single code can carry more than one area row.
        Dim Temp() As String = {
        "970-0000", "福島県" & vbTab & "いわき市" & vbTab,
        "970-0101", "福島県" & vbTab & "いわき市" & vbTab & "平下神谷",
        "970-0102", "福島県" & vbTab & "いわき市" & vbTab & "平下大越",
        "970-0103", "福島県" & vbTab & "いわき市" & vbTab & "平藤間",
        "970-0104", "福島県" & vbTab & "いわき市" & vbTab & "平上大越",
        "970-0105", "福島県" & vbTab & "いわき市" & vbTab & "平菅波",
        "970-0106", "福島県" & vbTab & "いわき市" & vbTab & "平山崎",
        "970-0107", "福島県" & vbTab & "いわき市" & vbTab & "平荒田目",
        "970-0111", "福島県" & vbTab & "いわき市" & vbTab & "平原高野",
        "970-0112", "福島県" & vbTab & "いわき市" & vbTab & "平泉崎",
        "970-0113", "福島県" & vbTab & "いわき市" & vbTab & "平絹谷",
        "970-0114", "福島県" & vbTab & "いわき市" & vbTab & "平水品",
        "970-0115", "福島県" & vbTab & "いわき市" & vbTab & "平北神谷",
        "970-0116", "福島県" & vbTab & "いわき市" & vbTab & "平馬目",
        "970-0221", "福島県" & vbTab & "いわき市" & vbTab & "平下高久",
        "970-0222", "福島県" & vbTab & "いわき市" & vbTab & "平沼ノ内",
        "970-0222", "福島県" & vbTab & "いわき市" & vbTab & "平沼ノ内諏訪原",
        "970-0223", "福島県" & vbTab & "いわき市" & vbTab & "平薄磯",
        "970-0224", "福島県" & vbTab & "いわき市" & vbTab & "平豊間",
        "970-0225", "福島県" & vbTab & "いわき市" & vbTab & "平上山口",
        "970-0226", "福島県" & vbTab & "いわき市" & vbTab & "平下山口",
        "970-0227", "福島県" & vbTab & "いわき市" & vbTab & "平鶴ケ井",
        "970-0228", "福島県" & vbTab & "いわき市" & vbTab & "平神谷作",
        "970-0311", "福島県" & vbTab & "いわき市" & vbTab & "江名",
        "970-0312", "福島県" & vbTab & "いわき市" & vbTab & "折戸",
        "970-0313", "福島県" & vbTab & "いわき市" & vbTab & "中之作",
        "970-0314", "福島県" & vbTab & "いわき市" & vbTab & "洋向台",
        "970-0315", "福島県" & vbTab & "いわき市" & vbTab & "永崎",
        "970-0316", "福島県" & vbTab & "いわき市" & vbTab & "小名浜下神白",
        "970-0317", "福島県" & vbTab & "いわき市" & vbTab & "小名浜上神白",
        "970-1141", "福島県" & vbTab & "いわき市" & vbTab & "好間町愛谷",
        "970-1142", "福島県" & vbTab & "いわき市" & vbTab & "好間町今新田",
        "970-1143", "福島県" & vbTab & "いわき市" & vbTab & "好間町小谷作",
        "970-1144", "福島県" & vbTab & "いわき市" & vbTab & "好間工業団地",
        "970-1145", "福島県" & vbTab & "いわき市" & vbTab & "好間町北好間",
        "970-1146", "福島県" & vbTab & "いわき市" & vbTab & "好間町榊小屋",
        "970-1147", "福島県" & vbTab & "いわき市" & vbTab & "好間町大利",
        "970-1151", "福島県" & vbTab & "いわき市" & vbTab & "好間町下好間",
        "970-1152", "福島県" & vbTab & "いわき市" & vbTab & "好間町中好間",
        "970-1153", "福島県" & vbTab & "いわき市" & vbTab & "好間町上好間",
        "970-1261", "福島県" & vbTab & "いわき市" & vbTab & "三和町渡戸",
        "970-1262", "福島県" & vbTab & "いわき市" & vbTab & "三和町上永井",
        "970-1263", "福島県" & vbTab & "いわき市" & vbTab & "三和町下永井",
        "970-1264", "福島県" & vbTab & "いわき市" & vbTab & "三和町合戸",
        "970-1361", "福島県" & vbTab & "いわき市" & vbTab & "三和町渡戸川前",
        "970-1371", "福島県" & vbTab & "いわき市" & vbTab & "三和町中寺",
        "970-1372", "福島県" & vbTab & "いわき市" & vbTab & "三和町下市萱",
        "970-1373", "福島県" & vbTab & "いわき市" & vbTab & "三和町上市萱",
        "970-1374", "福島県" & vbTab & "いわき市" & vbTab & "三和町上三坂",
        "970-1375", "福島県" & vbTab & "いわき市" & vbTab & "三和町中三坂",
        "970-1376", "福島県" & vbTab & "いわき市" & vbTab & "三和町下三坂",
        "970-1377", "福島県" & vbTab & "いわき市" & vbTab & "三和町差塩",
        "970-8001", "福島県" & vbTab & "いわき市" & vbTab & "平上平窪",
        "970-8002", "福島県" & vbTab & "いわき市" & vbTab & "平中平窪",
        "970-8003", "福島県" & vbTab & "いわき市" & vbTab & "平下平窪",
        "970-8004", "福島県" & vbTab & "いわき市" & vbTab & "平下平窪中島町",
        "970-8005", "福島県" & vbTab & "いわき市" & vbTab & "平下平窪古川町",
        "970-8006", "福島県" & vbTab & "いわき市" & vbTab & "平下平窪山土内町",
        "970-8007", "福島県" & vbTab & "いわき市" & vbTab & "平中平窪新町",
        "970-8008", "福島県" & vbTab & "いわき市" & vbTab & "平中平窪細田町",
        "970-8011", "福島県" & vbTab & "いわき市" & vbTab & "平上片寄",
        "970-8012", "福島県" & vbTab & "いわき市" & vbTab & "平下片寄",
        "970-8013", "福島県" & vbTab & "いわき市" & vbTab & "平大室",
        "970-8014", "福島県" & vbTab & "いわき市" & vbTab & "平幕ノ内",
        "970-8015", "福島県" & vbTab & "いわき市" & vbTab & "好間町川中子",
        "970-8016", "福島県" & vbTab & "いわき市" & vbTab & "平中塩",
        "970-8017", "福島県" & vbTab & "いわき市" & vbTab & "石森",
        "970-8018", "福島県" & vbTab & "いわき市" & vbTab & "平四ツ波",
        "970-8021", "福島県" & vbTab & "いわき市" & vbTab & "平中神谷",
        "970-8022", "福島県" & vbTab & "いわき市" & vbTab & "平塩",
        "970-8023", "福島県" & vbTab & "いわき市" & vbTab & "平鎌田",
        "970-8024", "福島県" & vbTab & "いわき市" & vbTab & "平北白土",
        "970-8025", "福島県" & vbTab & "いわき市" & vbTab & "平南白土",
        "970-8026", "福島県" & vbTab & "いわき市" & vbTab & "平",
        "970-8027", "福島県" & vbTab & "いわき市" & vbTab & "平鯨岡",
        "970-8028", "福島県" & vbTab & "いわき市" & vbTab & "平上神谷",
        "970-8031", "福島県" & vbTab & "いわき市" & vbTab & "平中山",
        "970-8032", "福島県" & vbTab & "いわき市" & vbTab & "平下荒川",
        "970-8033", "福島県" & vbTab & "いわき市" & vbTab & "自由ケ丘",
        "970-8034", "福島県" & vbTab & "いわき市" & vbTab & "平上荒川",
        "970-8035", "福島県" & vbTab & "いわき市" & vbTab & "明治団地",
        "970-8036", "福島県" & vbTab & "いわき市" & vbTab & "平谷川瀬",
        "970-8041", "福島県" & vbTab & "いわき市" & vbTab & "平小泉",
        "970-8042", "福島県" & vbTab & "いわき市" & vbTab & "平上高久",
        "970-8043", "福島県" & vbTab & "いわき市" & vbTab & "中央台鹿島",
        "970-8044", "福島県" & vbTab & "いわき市" & vbTab & "中央台飯野",
        "970-8045", "福島県" & vbTab & "いわき市" & vbTab & "郷ケ丘",
        "970-8046", "福島県" & vbTab & "いわき市" & vbTab & "平吉野谷",
        "970-8047", "福島県" & vbTab & "いわき市" & vbTab & "中央台高久",
        "970-8051", "福島県" & vbTab & "いわき市" & vbTab & "平六町目",
        "970-8052", "福島県" & vbTab & "いわき市" & vbTab & "平祢宜町",
        "970-8053", "福島県" & vbTab & "いわき市" & vbTab & "平正月町",
        "970-8054", "福島県" & vbTab & "いわき市" & vbTab & "平鎌田町"
        }
        ' The value from yubinSub is passed straight back to the caller. What comes back for a
        ' code that has no row in Temp is decided entirely by yubinSub.
        Return yubinSub(iCode, Temp)
    End Function
    ''' <summary>
    ''' Unlike the 970, 975 and 976 tables, this table has no "-0000" row with an empty area. A
    ''' lookup for "971-0000" therefore matches no row here.
    ''' </summary>
    Private Function yubinListProc971(ByVal iCode As String) As String
        ' "971-8164" is listed twice, for 小名浜寺廻町 and then 小名浜西町. The two pairs reach yubinSub in
        ' this order, so reordering them could change which area a lookup reports if yubinSub
        ' stops at the first match.
        Dim Temp() As String = {
        "971-8101", "福島県" & vbTab & "いわき市" & vbTab & "小名浜",
        "971-8102", "福島県" & vbTab & "いわき市" & vbTab & "小名浜港ケ丘",
        "971-8111", "福島県" & vbTab & "いわき市" & vbTab & "小名浜大原",
        "971-8112", "福島県" & vbTab & "いわき市" & vbTab & "小名浜南富岡",
        "971-8121", "福島県" & vbTab & "いわき市" & vbTab & "小名浜岩出",
        "971-8122", "福島県" & vbTab & "いわき市" & vbTab & "小名浜林城",
        "971-8123", "福島県" & vbTab & "いわき市" & vbTab & "小名浜相子島",
        "971-8124", "福島県" & vbTab & "いわき市" & vbTab & "小名浜住吉",
        "971-8125", "福島県" & vbTab & "いわき市" & vbTab & "小名浜島",
        "971-8126", "福島県" & vbTab & "いわき市" & vbTab & "小名浜野田",
        "971-8127", "福島県" & vbTab & "いわき市" & vbTab & "小名浜玉川町",
        "971-8131", "福島県" & vbTab & "いわき市" & vbTab & "常磐上矢田町",
        "971-8132", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町下矢田",
        "971-8133", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町米田",
        "971-8134", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町飯田",
        "971-8135", "福島県" & vbTab & "いわき市" & vbTab & "小名浜金成",
        "971-8136", "福島県" & vbTab & "いわき市" & vbTab & "常磐三沢町",
        "971-8137", "福島県" & vbTab & "いわき市" & vbTab & "常磐松久須根町",
        "971-8138", "福島県" & vbTab & "いわき市" & vbTab & "若葉台",
        "971-8139", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町鹿島",
        "971-8141", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町走熊",
        "971-8142", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町上蔵持",
        "971-8143", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町下蔵持",
        "971-8144", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町久保",
        "971-8145", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町船戸",
        "971-8146", "福島県" & vbTab & "いわき市" & vbTab & "鹿島町御代",
        "971-8151", "福島県" & vbTab & "いわき市" & vbTab & "小名浜岡小名",
        "971-8152", "福島県" & vbTab & "いわき市" & vbTab & "湘南台",
        "971-8161", "福島県" & vbTab & "いわき市" & vbTab & "小名浜諏訪町",
        "971-8162", "福島県" & vbTab & "いわき市" & vbTab & "小名浜花畑町",
        "971-8163", "福島県" & vbTab & "いわき市" & vbTab & "小名浜中町境",
        "971-8164", "福島県" & vbTab & "いわき市" & vbTab & "小名浜寺廻町",
        "971-8164", "福島県" & vbTab & "いわき市" & vbTab & "小名浜西町",
        "971-8165", "福島県" & vbTab & "いわき市" & vbTab & "小名浜愛宕町",
        "971-8166", "福島県" & vbTab & "いわき市" & vbTab & "小名浜愛宕上",
        "971-8167", "福島県" & vbTab & "いわき市" & vbTab & "小名浜西君ケ塚町",
        "971-8168", "福島県" & vbTab & "いわき市" & vbTab & "小名浜君ケ塚町",
        "971-8169", "福島県" & vbTab & "いわき市" & vbTab & "小名浜南君ケ塚町",
        "971-8171", "福島県" & vbTab & "いわき市" & vbTab & "泉ケ丘",
        "971-8172", "福島県" & vbTab & "いわき市" & vbTab & "泉玉露",
        "971-8181", "福島県" & vbTab & "いわき市" & vbTab & "泉町本谷",
        "971-8182", "福島県" & vbTab & "いわき市" & vbTab & "泉町滝尻",
        "971-8183", "福島県" & vbTab & "いわき市" & vbTab & "泉町下川",
        "971-8184", "福島県" & vbTab & "いわき市" & vbTab & "泉町黒須野",
        "971-8185", "福島県" & vbTab & "いわき市" & vbTab & "泉町",
        "971-8186", "福島県" & vbTab & "いわき市" & vbTab & "泉町玉露",
        "971-8187", "福島県" & vbTab & "いわき市" & vbTab & "葉山",
        "971-8188", "福島県" & vbTab & "いわき市" & vbTab & "泉もえぎ台"
        }
        ' The call is the same as in the other functions; only the Temp array differs.
        Return yubinSub(iCode, Temp)
    End Function
    ''' <summary>
    ''' Codes in this table fall into two bands: 972-01xx/02xx for rows beginning 遠野町, and 972-83xx
    ''' for the remaining rows.
    ''' </summary>
    Private Function yubinListProc972(ByVal iCode As String) As String
        ' Each row must add exactly two elements, a code and its address. If either element is
        ' dropped, every later pair shifts by one, so addresses land at even indexes and codes at
        ' odd ones.
        Dim Temp() As String = {
        "972-0161", "福島県" & vbTab & "いわき市" & vbTab & "遠野町上遠野",
        "972-0162", "福島県" & vbTab & "いわき市" & vbTab & "遠野町滝",
        "972-0163", "福島県" & vbTab & "いわき市" & vbTab & "遠野町根岸",
        "972-0164", "福島県" & vbTab & "いわき市" & vbTab & "遠野町深山田",
        "972-0251", "福島県" & vbTab & "いわき市" & vbTab & "遠野町入遠野",
        "972-0252", "福島県" & vbTab & "いわき市" & vbTab & "遠野町上根本",
        "972-0253", "福島県" & vbTab & "いわき市" & vbTab & "遠野町大平",
        "972-8301", "福島県" & vbTab & "いわき市" & vbTab & "草木台",
        "972-8311", "福島県" & vbTab & "いわき市" & vbTab & "常磐水野谷町",
        "972-8312", "福島県" & vbTab & "いわき市" & vbTab & "常磐下船尾町",
        "972-8313", "福島県" & vbTab & "いわき市" & vbTab & "常磐岩ケ岡町",
        "972-8314", "福島県" & vbTab & "いわき市" & vbTab & "常磐馬玉町",
        "972-8315", "福島県" & vbTab & "いわき市" & vbTab & "常磐長孫町",
        "972-8316", "福島県" & vbTab & "いわき市" & vbTab & "常磐西郷町",
        "972-8317", "福島県" & vbTab & "いわき市" & vbTab & "常磐下湯長谷町",
        "972-8318", "福島県" & vbTab & "いわき市" & vbTab & "常磐関船町",
        "972-8321", "福島県" & vbTab & "いわき市" & vbTab & "常磐湯本町",
        "972-8322", "福島県" & vbTab & "いわき市" & vbTab & "常磐上湯長谷町",
        "972-8323", "福島県" & vbTab & "いわき市" & vbTab & "常磐松が台",
        "972-8324", "福島県" & vbTab & "いわき市" & vbTab & "桜ケ丘",
        "972-8325", "福島県" & vbTab & "いわき市" & vbTab & "常磐白鳥町",
        "972-8326", "福島県" & vbTab & "いわき市" & vbTab & "常磐藤原町",
        "972-8331", "福島県" & vbTab & "いわき市" & vbTab & "渡辺町泉田",
        "972-8332", "福島県" & vbTab & "いわき市" & vbTab & "渡辺町昼野",
        "972-8333", "福島県" & vbTab & "いわき市" & vbTab & "渡辺町洞",
        "972-8334", "福島県" & vbTab & "いわき市" & vbTab & "渡辺町田部",
        "972-8335", "福島県" & vbTab & "いわき市" & vbTab & "渡辺町松小屋",
        "972-8336", "福島県" & vbTab & "いわき市" & vbTab & "渡辺町上釜戸",
        "972-8337", "福島県" & vbTab & "いわき市" & vbTab & "渡辺町中釜戸",
        "972-8338", "福島県" & vbTab & "いわき市" & vbTab & "中部工業団地"
        }
        ' yubinSub receives the whole array, including both bands, and the result is returned
        ' unchanged.
        Return yubinSub(iCode, Temp)
    End Function
    ''' <summary>
    ''' Covers only the 973-84xx band of いわき市, with 11 code/address pairs.
    ''' </summary>
    Private Function yubinListProc973(ByVal iCode As String) As String
        ' 11 pairs make 22 elements, an even count. Every table here must keep an even length for
        ' the code-then-address alternation to hold through its last element.
        Dim Temp() As String = {
        "973-8401", "福島県" & vbTab & "いわき市" & vbTab & "内郷小島町",
        "973-8402", "福島県" & vbTab & "いわき市" & vbTab & "内郷御厩町",
        "973-8403", "福島県" & vbTab & "いわき市" & vbTab & "内郷綴町",
        "973-8404", "福島県" & vbTab & "いわき市" & vbTab & "内郷内町",
        "973-8405", "福島県" & vbTab & "いわき市" & vbTab & "内郷白水町",
        "973-8406", "福島県" & vbTab & "いわき市" & vbTab & "内郷高野町",
        "973-8407", "福島県" & vbTab & "いわき市" & vbTab & "内郷宮町",
        "973-8408", "福島県" & vbTab & "いわき市" & vbTab & "内郷高坂町",
        "973-8409", "福島県" & vbTab & "いわき市" & vbTab & "内郷御台境町",
        "973-8411", "福島県" & vbTab & "いわき市" & vbTab & "小島町",
        "973-8412", "福島県" & vbTab & "いわき市" & vbTab & "平成"
        }
        ' The return is the same as in the other functions; only the 973 rows are searched.
        Return yubinSub(iCode, Temp)
    End Function
    ''' <summary>
    ''' Codes in this table fall into 974-01xx/02xx, for rows beginning 田人町, and 974-82xx, for the
    ''' remaining rows.
    ''' </summary>
    Private Function yubinListProc974(ByVal iCode As String) As String
        ' "974-0252" (田人町旅人水呑場) comes after "974-0243". Its area text extends 田人町旅人 under
        ' "974-0152", but it is a separate code with its own row.
        Dim Temp() As String = {
        "974-0151", "福島県" & vbTab & "いわき市" & vbTab & "田人町黒田",
        "974-0152", "福島県" & vbTab & "いわき市" & vbTab & "田人町旅人",
        "974-0153", "福島県" & vbTab & "いわき市" & vbTab & "田人町南大平",
        "974-0241", "福島県" & vbTab & "いわき市" & vbTab & "田人町荷路夫",
        "974-0242", "福島県" & vbTab & "いわき市" & vbTab & "田人町貝泊",
        "974-0243", "福島県" & vbTab & "いわき市" & vbTab & "田人町石住",
        "974-0252", "福島県" & vbTab & "いわき市" & vbTab & "田人町旅人水呑場",
        "974-8201", "福島県" & vbTab & "いわき市" & vbTab & "江畑町",
        "974-8202", "福島県" & vbTab & "いわき市" & vbTab & "添野町",
        "974-8203", "福島県" & vbTab & "いわき市" & vbTab & "後田町",
        "974-8204", "福島県" & vbTab & "いわき市" & vbTab & "高倉町",
        "974-8211", "福島県" & vbTab & "いわき市" & vbTab & "金山町",
        "974-8212", "福島県" & vbTab & "いわき市" & vbTab & "東田町",
        "974-8213", "福島県" & vbTab & "いわき市" & vbTab & "石塚町",
        "974-8221", "福島県" & vbTab & "いわき市" & vbTab & "小浜町",
        "974-8222", "福島県" & vbTab & "いわき市" & vbTab & "岩間町",
        "974-8223", "福島県" & vbTab & "いわき市" & vbTab & "佐糠町",
        "974-8231", "福島県" & vbTab & "いわき市" & vbTab & "富津町",
        "974-8232", "福島県" & vbTab & "いわき市" & vbTab & "錦町",
        "974-8233", "福島県" & vbTab & "いわき市" & vbTab & "錦町中央",
        "974-8241", "福島県" & vbTab & "いわき市" & vbTab & "山田町",
        "974-8242", "福島県" & vbTab & "いわき市" & vbTab & "南台",
        "974-8251", "福島県" & vbTab & "いわき市" & vbTab & "中岡町",
        "974-8252", "福島県" & vbTab & "いわき市" & vbTab & "仁井田町",
        "974-8261", "福島県" & vbTab & "いわき市" & vbTab & "植田町"
        }
        ' Returns the result of yubinSub for the 974 table.
        Return yubinSub(iCode, Temp)
    End Function
    ''' <summary>
    ''' Switches city from いわき市 to 南相馬市. Every area in this table apart from the "-0000" row begins
    ''' with 原町区.
    ''' </summary>
    Private Function yubinListProc975(ByVal iCode As String) As String
        ' "975-0000" again ends with vbTab and no area, so the city-level row keeps three
        ' tab-separated fields, with the third empty. This keeps its field count the same as the
        ' other rows.
        Dim Temp() As String = {
        "975-0000", "福島県" & vbTab & "南相馬市" & vbTab,
        "975-0001", "福島県" & vbTab & "南相馬市" & vbTab & "原町区大町",
        "975-0002", "福島県" & vbTab & "南相馬市" & vbTab & "原町区東町",
        "975-0003", "福島県" & vbTab & "南相馬市" & vbTab & "原町区栄町",
        "975-0004", "福島県" & vbTab & "南相馬市" & vbTab & "原町区旭町",
        "975-0005", "福島県" & vbTab & "南相馬市" & vbTab & "原町区二見町",
        "975-0006", "福島県" & vbTab & "南相馬市" & vbTab & "原町区橋本町",
        "975-0007", "福島県" & vbTab & "南相馬市" & vbTab & "原町区南町",
        "975-0008", "福島県" & vbTab & "南相馬市" & vbTab & "原町区本町",
        "975-0011", "福島県" & vbTab & "南相馬市" & vbTab & "原町区小川町",
        "975-0012", "福島県" & vbTab & "南相馬市" & vbTab & "原町区三島町",
        "975-0013", "福島県" & vbTab & "南相馬市" & vbTab & "原町区上町",
        "975-0014", "福島県" & vbTab & "南相馬市" & vbTab & "原町区西町",
        "975-0015", "福島県" & vbTab & "南相馬市" & vbTab & "原町区国見町",
        "975-0016", "福島県" & vbTab & "南相馬市" & vbTab & "原町区仲町",
        "975-0017", "福島県" & vbTab & "南相馬市" & vbTab & "原町区牛越",
        "975-0018", "福島県" & vbTab & "南相馬市" & vbTab & "原町区北町",
        "975-0021", "福島県" & vbTab & "南相馬市" & vbTab & "原町区金沢",
        "975-0022", "福島県" & vbTab & "南相馬市" & vbTab & "原町区北泉",
        "975-0023", "福島県" & vbTab & "南相馬市" & vbTab & "原町区泉",
        "975-0024", "福島県" & vbTab & "南相馬市" & vbTab & "原町区下北高平",
        "975-0025", "福島県" & vbTab & "南相馬市" & vbTab & "原町区下高平",
        "975-0026", "福島県" & vbTab & "南相馬市" & vbTab & "原町区上高平",
        "975-0027", "福島県" & vbTab & "南相馬市" & vbTab & "原町区上北高平",
        "975-0031", "福島県" & vbTab & "南相馬市" & vbTab & "原町区錦町",
        "975-0032", "福島県" & vbTab & "南相馬市" & vbTab & "原町区桜井町",
        "975-0033", "福島県" & vbTab & "南相馬市" & vbTab & "原町区高見町",
        "975-0034", "福島県" & vbTab & "南相馬市" & vbTab & "原町区上渋佐",
        "975-0035", "福島県" & vbTab & "南相馬市" & vbTab & "原町区下渋佐",
        "975-0036", "福島県" & vbTab & "南相馬市" & vbTab & "原町区萱浜",
        "975-0037", "福島県" & vbTab & "南相馬市" & vbTab & "原町区北原",
        "975-0038", "福島県" & vbTab & "南相馬市" & vbTab & "原町区日の出町",
        "975-0039", "福島県" & vbTab & "南相馬市" & vbTab & "原町区青葉町",
        "975-0041", "福島県" & vbTab & "南相馬市" & vbTab & "原町区下太田",
        "975-0042", "福島県" & vbTab & "南相馬市" & vbTab & "原町区雫",
        "975-0043", "福島県" & vbTab & "南相馬市" & vbTab & "原町区小浜",
        "975-0044", "福島県" & vbTab & "南相馬市" & vbTab & "原町区下江井",
        "975-0045", "福島県" & vbTab & "南相馬市" & vbTab & "原町区小沢",
        "975-0046", "福島県" & vbTab & "南相馬市" & vbTab & "原町区堤谷",
        "975-0047", "福島県" & vbTab & "南相馬市" & vbTab & "原町区江井",
        "975-0048", "福島県" & vbTab & "南相馬市" & vbTab & "原町区米々沢",
        "975-0049", "福島県" & vbTab & "南相馬市" & vbTab & "原町区大甕",
        "975-0051", "福島県" & vbTab & "南相馬市" & vbTab & "原町区牛来",
        "975-0052", "福島県" & vbTab & "南相馬市" & vbTab & "原町区中太田",
        "975-0053", "福島県" & vbTab & "南相馬市" & vbTab & "原町区益田",
        "975-0054", "福島県" & vbTab & "南相馬市" & vbTab & "原町区高",
        "975-0055", "福島県" & vbTab & "南相馬市" & vbTab & "原町区小木さく",
        "975-0056", "福島県" & vbTab & "南相馬市" & vbTab & "原町区鶴谷",
        "975-0057", "福島県" & vbTab & "南相馬市" & vbTab & "原町区矢川原",
        "975-0058", "福島県" & vbTab & "南相馬市" & vbTab & "原町区片倉",
        "975-0059", "福島県" & vbTab & "南相馬市" & vbTab & "原町区上太田",
        "975-0061", "福島県" & vbTab & "南相馬市" & vbTab & "原町区大木戸",
        "975-0062", "福島県" & vbTab & "南相馬市" & vbTab & "原町区本陣前",
        "975-0063", "福島県" & vbTab & "南相馬市" & vbTab & "原町区馬場",
        "975-0064", "福島県" & vbTab & "南相馬市" & vbTab & "原町区押釜",
        "975-0071", "福島県" & vbTab & "南相馬市" & vbTab & "原町区深野",
        "975-0072", "福島県" & vbTab & "南相馬市" & vbTab & "原町区北長野",
        "975-0073", "福島県" & vbTab & "南相馬市" & vbTab & "原町区北新田",
        "975-0074", "福島県" & vbTab & "南相馬市" & vbTab & "原町区長野",
        "975-0075", "福島県" & vbTab & "南相馬市" & vbTab & "原町区石神",
        "975-0076", "福島県" & vbTab & "南相馬市" & vbTab & "原町区信田沢",
        "975-0077", "福島県" & vbTab & "南相馬市" & vbTab & "原町区高倉",
        "975-0078", "福島県" & vbTab & "南相馬市" & vbTab & "原町区大谷",
        "975-0079", "福島県" & vbTab & "南相馬市" & vbTab & "原町区大原"
        }
        ' The 975 table is handed to yubinSub exactly as the other tables are.
        Return yubinSub(iCode, Temp)
    End Function
    ''' <summary>
    ''' Switches city to 相馬市, and the area names in this table carry no ward prefix.
    ''' </summary>
    Private Function yubinListProc976(ByVal iCode As String) As String
        ' Codes jump from "976-0053" to "976-0151", and only the codes listed as literals are
        ' matched. 976-0100, for example, has no row here.
        Dim Temp() As String = {
        "976-0000", "福島県" & vbTab & "相馬市" & vbTab,
        "976-0001", "福島県" & vbTab & "相馬市" & vbTab & "大野台",
        "976-0002", "福島県" & vbTab & "相馬市" & vbTab & "椎木",
        "976-0003", "福島県" & vbTab & "相馬市" & vbTab & "塚部",
        "976-0004", "福島県" & vbTab & "相馬市" & vbTab & "長老内",
        "976-0005", "福島県" & vbTab & "相馬市" & vbTab & "光陽",
        "976-0006", "福島県" & vbTab & "相馬市" & vbTab & "石上",
        "976-0007", "福島県" & vbTab & "相馬市" & vbTab & "大坪",
        "976-0011", "福島県" & vbTab & "相馬市" & vbTab & "新沼",
        "976-0012", "福島県" & vbTab & "相馬市" & vbTab & "北小泉",
        "976-0013", "福島県" & vbTab & "相馬市" & vbTab & "小泉",
        "976-0014", "福島県" & vbTab & "相馬市" & vbTab & "北飯渕",
        "976-0015", "福島県" & vbTab & "相馬市" & vbTab & "塚ノ町",
        "976-0016", "福島県" & vbTab & "相馬市" & vbTab & "沖ノ内",
        "976-0021", "福島県" & vbTab & "相馬市" & vbTab & "原釜",
        "976-0022", "福島県" & vbTab & "相馬市" & vbTab & "尾浜",
        "976-0023", "福島県" & vbTab & "相馬市" & vbTab & "和田",
        "976-0024", "福島県" & vbTab & "相馬市" & vbTab & "本笑",
        "976-0025", "福島県" & vbTab & "相馬市" & vbTab & "岩子",
        "976-0026", "福島県" & vbTab & "相馬市" & vbTab & "南飯渕",
        "976-0031", "福島県" & vbTab & "相馬市" & vbTab & "百槻",
        "976-0032", "福島県" & vbTab & "相馬市" & vbTab & "大曲",
        "976-0033", "福島県" & vbTab & "相馬市" & vbTab & "新田",
        "976-0034", "福島県" & vbTab & "相馬市" & vbTab & "柏崎",
        "976-0035", "福島県" & vbTab & "相馬市" & vbTab & "程田",
        "976-0036", "福島県" & vbTab & "相馬市" & vbTab & "馬場野",
        "976-0037", "福島県" & vbTab & "相馬市" & vbTab & "中野",
        "976-0041", "福島県" & vbTab & "相馬市" & vbTab & "西山",
        "976-0042", "福島県" & vbTab & "相馬市" & vbTab & "中村",
        "976-0051", "福島県" & vbTab & "相馬市" & vbTab & "初野",
        "976-0052", "福島県" & vbTab & "相馬市" & vbTab & "黒木",
        "976-0053", "福島県" & vbTab & "相馬市" & vbTab & "小野",
        "976-0151", "福島県" & vbTab & "相馬市" & vbTab & "山上",
        "976-0152", "福島県" & vbTab & "相馬市" & vbTab & "粟津",
        "976-0153", "福島県" & vbTab & "相馬市" & vbTab & "東玉野",
        "976-0154", "福島県" & vbTab & "相馬市" & vbTab & "玉野"
        }
        ' Returns the result of yubinSub for the 976 table unchanged, like every other function in
        ' this class.
        Return yubinSub(iCode, Temp)
    End Function
End Class
