' Looks up Japanese postal codes with the prefixes 315 through 318, using one private function per
' three-digit prefix. Each function builds a flat local string array of pairs, where each pair is
' a hyphenated seven-digit code followed by the prefecture, city and town joined with tab
' characters. It then passes the caller's iCode and that array to yubinSub and returns that call's
' result unchanged. The functions share no fields and have no required call order, and each call
' rebuilds its array from the literal.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Covers codes beginning 315, which belong to two cities, 石岡市 and かすみがうら市. The cities
    ''' alternate by sub-range: 石岡市 has 0001-0048 and 0101-0167, and かすみがうら市 has 0051-0078. Any
    ''' match, not-found result or formatting comes from yubinSub, because this function only
    ''' supplies the table.
    ''' </summary>
    Private Function yubinListProc315(iCode As String) As String
        ' Entries must stay in strict pairs, with the code at an even index and its tab-joined
        ' value at the next odd index. For example, the pair for "315-0002" is the fourth pair, so
        ' it sits at indices 6 and 7, and its value splits on vbTab into 茨城県, 石岡市 and 柏原.
        ' Inserting or deleting a single element shifts every later code onto a value slot. The
        ' code "315-0000" appears twice, once for each city, and both times the town field is
        ' empty. Which of the two pairs yubinSub yields is decided by how it scans the list.
        ' Numbers such as 315-0020 and 315-0039/0040 are simply absent.
        Dim L_List As String() = New String() {
            "315-0000", "茨城県" & vbTab & "石岡市" & vbTab & "",
            "315-0000", "茨城県" & vbTab & "かすみがうら市" & vbTab & "",
            "315-0001", "茨城県" & vbTab & "石岡市" & vbTab & "石岡",
            "315-0002", "茨城県" & vbTab & "石岡市" & vbTab & "柏原",
            "315-0003", "茨城県" & vbTab & "石岡市" & vbTab & "谷向町",
            "315-0004", "茨城県" & vbTab & "石岡市" & vbTab & "柏原町",
            "315-0005", "茨城県" & vbTab & "石岡市" & vbTab & "鹿の子",
            "315-0006", "茨城県" & vbTab & "石岡市" & vbTab & "並木",
            "315-0007", "茨城県" & vbTab & "石岡市" & vbTab & "染谷",
            "315-0008", "茨城県" & vbTab & "石岡市" & vbTab & "村上",
            "315-0009", "茨城県" & vbTab & "石岡市" & vbTab & "大砂",
            "315-0010", "茨城県" & vbTab & "石岡市" & vbTab & "碁石沢",
            "315-0011", "茨城県" & vbTab & "石岡市" & vbTab & "正上内",
            "315-0012", "茨城県" & vbTab & "石岡市" & vbTab & "北府中",
            "315-0013", "茨城県" & vbTab & "石岡市" & vbTab & "府中",
            "315-0014", "茨城県" & vbTab & "石岡市" & vbTab & "国府",
            "315-0015", "茨城県" & vbTab & "石岡市" & vbTab & "貝地",
            "315-0016", "茨城県" & vbTab & "石岡市" & vbTab & "総社",
            "315-0017", "茨城県" & vbTab & "石岡市" & vbTab & "若宮",
            "315-0018", "茨城県" & vbTab & "石岡市" & vbTab & "若松",
            "315-0019", "茨城県" & vbTab & "石岡市" & vbTab & "栄松",
            "315-0021", "茨城県" & vbTab & "石岡市" & vbTab & "荒金",
            "315-0022", "茨城県" & vbTab & "石岡市" & vbTab & "行里川",
            "315-0023", "茨城県" & vbTab & "石岡市" & vbTab & "東府中",
            "315-0024", "茨城県" & vbTab & "石岡市" & vbTab & "八軒台",
            "315-0025", "茨城県" & vbTab & "石岡市" & vbTab & "泉町",
            "315-0026", "茨城県" & vbTab & "石岡市" & vbTab & "杉の井",
            "315-0027", "茨城県" & vbTab & "石岡市" & vbTab & "杉並",
            "315-0028", "茨城県" & vbTab & "石岡市" & vbTab & "半ノ木",
            "315-0029", "茨城県" & vbTab & "石岡市" & vbTab & "根当",
            "315-0030", "茨城県" & vbTab & "石岡市" & vbTab & "池の台",
            "315-0031", "茨城県" & vbTab & "石岡市" & vbTab & "東大橋",
            "315-0032", "茨城県" & vbTab & "石岡市" & vbTab & "小井戸",
            "315-0033", "茨城県" & vbTab & "石岡市" & vbTab & "東光台",
            "315-0034", "茨城県" & vbTab & "石岡市" & vbTab & "東田中",
            "315-0035", "茨城県" & vbTab & "石岡市" & vbTab & "南台",
            "315-0036", "茨城県" & vbTab & "石岡市" & vbTab & "大谷津",
            "315-0037", "茨城県" & vbTab & "石岡市" & vbTab & "東石岡",
            "315-0038", "茨城県" & vbTab & "石岡市" & vbTab & "旭台",
            "315-0041", "茨城県" & vbTab & "石岡市" & vbTab & "田島",
            "315-0042", "茨城県" & vbTab & "石岡市" & vbTab & "茨城",
            "315-0043", "茨城県" & vbTab & "石岡市" & vbTab & "中津川",
            "315-0044", "茨城県" & vbTab & "石岡市" & vbTab & "北根本",
            "315-0045", "茨城県" & vbTab & "石岡市" & vbTab & "高浜",
            "315-0046", "茨城県" & vbTab & "石岡市" & vbTab & "石川",
            "315-0047", "茨城県" & vbTab & "石岡市" & vbTab & "井関",
            "315-0048", "茨城県" & vbTab & "石岡市" & vbTab & "三村",
            "315-0051", "茨城県" & vbTab & "かすみがうら市" & vbTab & "新治",
            "315-0052", "茨城県" & vbTab & "かすみがうら市" & vbTab & "下稲吉",
            "315-0053", "茨城県" & vbTab & "かすみがうら市" & vbTab & "稲吉東",
            "315-0054", "茨城県" & vbTab & "かすみがうら市" & vbTab & "稲吉",
            "315-0055", "茨城県" & vbTab & "かすみがうら市" & vbTab & "稲吉南",
            "315-0056", "茨城県" & vbTab & "かすみがうら市" & vbTab & "上稲吉",
            "315-0057", "茨城県" & vbTab & "かすみがうら市" & vbTab & "上土田",
            "315-0058", "茨城県" & vbTab & "かすみがうら市" & vbTab & "下土田",
            "315-0061", "茨城県" & vbTab & "かすみがうら市" & vbTab & "五反田",
            "315-0062", "茨城県" & vbTab & "かすみがうら市" & vbTab & "横堀",
            "315-0063", "茨城県" & vbTab & "かすみがうら市" & vbTab & "飯田",
            "315-0064", "茨城県" & vbTab & "かすみがうら市" & vbTab & "大峰",
            "315-0065", "茨城県" & vbTab & "かすみがうら市" & vbTab & "上佐谷",
            "315-0066", "茨城県" & vbTab & "かすみがうら市" & vbTab & "中佐谷",
            "315-0067", "茨城県" & vbTab & "かすみがうら市" & vbTab & "下佐谷",
            "315-0068", "茨城県" & vbTab & "かすみがうら市" & vbTab & "山本",
            "315-0069", "茨城県" & vbTab & "かすみがうら市" & vbTab & "雪入",
            "315-0071", "茨城県" & vbTab & "かすみがうら市" & vbTab & "市川",
            "315-0072", "茨城県" & vbTab & "かすみがうら市" & vbTab & "東野寺",
            "315-0073", "茨城県" & vbTab & "かすみがうら市" & vbTab & "西野寺",
            "315-0074", "茨城県" & vbTab & "かすみがうら市" & vbTab & "下志筑",
            "315-0075", "茨城県" & vbTab & "かすみがうら市" & vbTab & "中志筑",
            "315-0076", "茨城県" & vbTab & "かすみがうら市" & vbTab & "上志筑",
            "315-0077", "茨城県" & vbTab & "かすみがうら市" & vbTab & "高倉",
            "315-0078", "茨城県" & vbTab & "かすみがうら市" & vbTab & "粟田",
            "315-0101", "茨城県" & vbTab & "石岡市" & vbTab & "大増",
            "315-0102", "茨城県" & vbTab & "石岡市" & vbTab & "太田",
            "315-0103", "茨城県" & vbTab & "石岡市" & vbTab & "中戸",
            "315-0104", "茨城県" & vbTab & "石岡市" & vbTab & "小見",
            "315-0105", "茨城県" & vbTab & "石岡市" & vbTab & "大塚",
            "315-0111", "茨城県" & vbTab & "石岡市" & vbTab & "瓦谷",
            "315-0112", "茨城県" & vbTab & "石岡市" & vbTab & "部原",
            "315-0113", "茨城県" & vbTab & "石岡市" & vbTab & "片岡",
            "315-0114", "茨城県" & vbTab & "石岡市" & vbTab & "嘉良寿理",
            "315-0115", "茨城県" & vbTab & "石岡市" & vbTab & "浦須",
            "315-0116", "茨城県" & vbTab & "石岡市" & vbTab & "柿岡",
            "315-0117", "茨城県" & vbTab & "石岡市" & vbTab & "佐久",
            "315-0118", "茨城県" & vbTab & "石岡市" & vbTab & "野田",
            "315-0121", "茨城県" & vbTab & "石岡市" & vbTab & "真家",
            "315-0122", "茨城県" & vbTab & "石岡市" & vbTab & "東成井",
            "315-0123", "茨城県" & vbTab & "石岡市" & vbTab & "宮ケ崎",
            "315-0124", "茨城県" & vbTab & "石岡市" & vbTab & "柴間",
            "315-0125", "茨城県" & vbTab & "石岡市" & vbTab & "山崎",
            "315-0131", "茨城県" & vbTab & "石岡市" & vbTab & "下林",
            "315-0132", "茨城県" & vbTab & "石岡市" & vbTab & "根小屋",
            "315-0133", "茨城県" & vbTab & "石岡市" & vbTab & "半田",
            "315-0134", "茨城県" & vbTab & "石岡市" & vbTab & "川又",
            "315-0135", "茨城県" & vbTab & "石岡市" & vbTab & "加生野",
            "315-0136", "茨城県" & vbTab & "石岡市" & vbTab & "片野",
            "315-0137", "茨城県" & vbTab & "石岡市" & vbTab & "金指",
            "315-0138", "茨城県" & vbTab & "石岡市" & vbTab & "上林",
            "315-0141", "茨城県" & vbTab & "石岡市" & vbTab & "月岡",
            "315-0142", "茨城県" & vbTab & "石岡市" & vbTab & "弓弦",
            "315-0143", "茨城県" & vbTab & "石岡市" & vbTab & "柴内",
            "315-0144", "茨城県" & vbTab & "石岡市" & vbTab & "小野越",
            "315-0145", "茨城県" & vbTab & "石岡市" & vbTab & "仏生寺",
            "315-0146", "茨城県" & vbTab & "石岡市" & vbTab & "菖蒲沢",
            "315-0147", "茨城県" & vbTab & "石岡市" & vbTab & "辻",
            "315-0148", "茨城県" & vbTab & "石岡市" & vbTab & "青田",
            "315-0151", "茨城県" & vbTab & "石岡市" & vbTab & "須釜",
            "315-0152", "茨城県" & vbTab & "石岡市" & vbTab & "細谷",
            "315-0153", "茨城県" & vbTab & "石岡市" & vbTab & "下青柳",
            "315-0154", "茨城県" & vbTab & "石岡市" & vbTab & "上青柳",
            "315-0155", "茨城県" & vbTab & "石岡市" & vbTab & "小幡",
            "315-0156", "茨城県" & vbTab & "石岡市" & vbTab & "吉生",
            "315-0157", "茨城県" & vbTab & "石岡市" & vbTab & "上曽",
            "315-0161", "茨城県" & vbTab & "石岡市" & vbTab & "小塙",
            "315-0162", "茨城県" & vbTab & "石岡市" & vbTab & "宇治会",
            "315-0163", "茨城県" & vbTab & "石岡市" & vbTab & "鯨岡",
            "315-0164", "茨城県" & vbTab & "石岡市" & vbTab & "小屋",
            "315-0165", "茨城県" & vbTab & "石岡市" & vbTab & "小倉",
            "315-0166", "茨城県" & vbTab & "石岡市" & vbTab & "小山田",
            "315-0167", "茨城県" & vbTab & "石岡市" & vbTab & "龍明"
        }

        ' The argument order is the lookup code first and the table second, and the result is
        ' passed back as is.
        Return yubinSub(iCode, L_List)

    End Function
 
    ''' <summary>
    ''' Covers codes beginning 316, all in 日立市. Unlike the 315, 317 and 318 tables, this one has no
    ''' "-0000" pair, so a code of that form finds no matching key here.
    ''' </summary>
    Private Function yubinListProc316(iCode As String) As String
        ' Codes run in ascending order but skip whole blocks, such as 0008-0010, 0016-0020 and
        ' 0027-0030. Only the listed codes appear as keys. Keep each code directly before its
        ' value when editing.
        Dim L_List As String() = New String() {
            "316-0001", "茨城県" & vbTab & "日立市" & vbTab & "諏訪町",
            "316-0002", "茨城県" & vbTab & "日立市" & vbTab & "桜川町",
            "316-0003", "茨城県" & vbTab & "日立市" & vbTab & "多賀町",
            "316-0004", "茨城県" & vbTab & "日立市" & vbTab & "東多賀町",
            "316-0005", "茨城県" & vbTab & "日立市" & vbTab & "河原子町",
            "316-0006", "茨城県" & vbTab & "日立市" & vbTab & "末広町",
            "316-0007", "茨城県" & vbTab & "日立市" & vbTab & "中丸町",
            "316-0011", "茨城県" & vbTab & "日立市" & vbTab & "塙山町",
            "316-0012", "茨城県" & vbTab & "日立市" & vbTab & "大久保町",
            "316-0013", "茨城県" & vbTab & "日立市" & vbTab & "千石町",
            "316-0014", "茨城県" & vbTab & "日立市" & vbTab & "東金沢町",
            "316-0015", "茨城県" & vbTab & "日立市" & vbTab & "金沢町",
            "316-0021", "茨城県" & vbTab & "日立市" & vbTab & "台原町",
            "316-0022", "茨城県" & vbTab & "日立市" & vbTab & "大沼町",
            "316-0023", "茨城県" & vbTab & "日立市" & vbTab & "東大沼町",
            "316-0024", "茨城県" & vbTab & "日立市" & vbTab & "水木町",
            "316-0025", "茨城県" & vbTab & "日立市" & vbTab & "森山町",
            "316-0026", "茨城県" & vbTab & "日立市" & vbTab & "みかの原町",
            "316-0031", "茨城県" & vbTab & "日立市" & vbTab & "成沢町",
            "316-0032", "茨城県" & vbTab & "日立市" & vbTab & "西成沢町",
            "316-0033", "茨城県" & vbTab & "日立市" & vbTab & "中成沢町",
            "316-0034", "茨城県" & vbTab & "日立市" & vbTab & "東成沢町",
            "316-0035", "茨城県" & vbTab & "日立市" & vbTab & "国分町",
            "316-0036", "茨城県" & vbTab & "日立市" & vbTab & "鮎川町"
        }

        ' The lookup and its result, including the outcome for an unlisted 316 code, are produced
        ' entirely by yubinSub over this array.
        Return yubinSub(iCode, L_List)

    End Function
 
    ''' <summary>
    ''' Covers codes beginning 317, again all in 日立市, so that city appears in both the 316 and 317
    ''' tables. The listed town codes start at 0051, and nothing between 0001 and 0050 is present.
    ''' </summary>
    Private Function yubinListProc317(iCode As String) As String
        ' The first pair, "317-0000", has an empty town field after the second tab, in the same
        ' shape as the "-0000" pairs in the 315 and 318 tables. Every other pair names a town
        ' ending in 町, and the codes rise in groups of 0051-0056, 0061-0066 and 0071-0077.
        Dim L_List As String() = New String() {
            "317-0000", "茨城県" & vbTab & "日立市" & vbTab & "",
            "317-0051", "茨城県" & vbTab & "日立市" & vbTab & "滑川本町",
            "317-0052", "茨城県" & vbTab & "日立市" & vbTab & "東滑川町",
            "317-0053", "茨城県" & vbTab & "日立市" & vbTab & "滑川町",
            "317-0054", "茨城県" & vbTab & "日立市" & vbTab & "本宮町",
            "317-0055", "茨城県" & vbTab & "日立市" & vbTab & "宮田町",
            "317-0056", "茨城県" & vbTab & "日立市" & vbTab & "白銀町",
            "317-0061", "茨城県" & vbTab & "日立市" & vbTab & "東町",
            "317-0062", "茨城県" & vbTab & "日立市" & vbTab & "平和町",
            "317-0063", "茨城県" & vbTab & "日立市" & vbTab & "若葉町",
            "317-0064", "茨城県" & vbTab & "日立市" & vbTab & "神峰町",
            "317-0065", "茨城県" & vbTab & "日立市" & vbTab & "助川町",
            "317-0066", "茨城県" & vbTab & "日立市" & vbTab & "高鈴町",
            "317-0071", "茨城県" & vbTab & "日立市" & vbTab & "鹿島町",
            "317-0072", "茨城県" & vbTab & "日立市" & vbTab & "弁天町",
            "317-0073", "茨城県" & vbTab & "日立市" & vbTab & "幸町",
            "317-0074", "茨城県" & vbTab & "日立市" & vbTab & "旭町",
            "317-0075", "茨城県" & vbTab & "日立市" & vbTab & "相賀町",
            "317-0076", "茨城県" & vbTab & "日立市" & vbTab & "会瀬町",
            "317-0077", "茨城県" & vbTab & "日立市" & vbTab & "城南町"
        }

        ' Same hand-off as the other prefixes, with this prefix's array.
        Return yubinSub(iCode, L_List)

    End Function
 
    ''' <summary>
    ''' Covers codes beginning 318, all in 高萩市, split into a low block (0001-0034) and a high block
    ''' (0101-0106).
    ''' </summary>
    Private Function yubinListProc318(iCode As String) As String
        ' The "318-0000" pair has an empty town field, and the remaining pairs each name one town.
        ' Within each block the codes rise with gaps at 0006-0010, 0015-0020 and 0026-0030, and
        ' nothing lies between 0035 and 0100.
        Dim L_List As String() = New String() {
            "318-0000", "茨城県" & vbTab & "高萩市" & vbTab & "",
            "318-0001", "茨城県" & vbTab & "高萩市" & vbTab & "赤浜",
            "318-0002", "茨城県" & vbTab & "高萩市" & vbTab & "高戸",
            "318-0003", "茨城県" & vbTab & "高萩市" & vbTab & "下手綱",
            "318-0004", "茨城県" & vbTab & "高萩市" & vbTab & "上手綱",
            "318-0005", "茨城県" & vbTab & "高萩市" & vbTab & "望海",
            "318-0011", "茨城県" & vbTab & "高萩市" & vbTab & "肥前町",
            "318-0012", "茨城県" & vbTab & "高萩市" & vbTab & "有明町",
            "318-0013", "茨城県" & vbTab & "高萩市" & vbTab & "高浜町",
            "318-0014", "茨城県" & vbTab & "高萩市" & vbTab & "東本町",
            "318-0021", "茨城県" & vbTab & "高萩市" & vbTab & "安良川",
            "318-0022", "茨城県" & vbTab & "高萩市" & vbTab & "石滝",
            "318-0023", "茨城県" & vbTab & "高萩市" & vbTab & "島名",
            "318-0024", "茨城県" & vbTab & "高萩市" & vbTab & "秋山",
            "318-0025", "茨城県" & vbTab & "高萩市" & vbTab & "福平",
            "318-0031", "茨城県" & vbTab & "高萩市" & vbTab & "春日町",
            "318-0032", "茨城県" & vbTab & "高萩市" & vbTab & "大和町",
            "318-0033", "茨城県" & vbTab & "高萩市" & vbTab & "本町",
            "318-0034", "茨城県" & vbTab & "高萩市" & vbTab & "高萩",
            "318-0101", "茨城県" & vbTab & "高萩市" & vbTab & "横川",
            "318-0102", "茨城県" & vbTab & "高萩市" & vbTab & "若栗",
            "318-0103", "茨城県" & vbTab & "高萩市" & vbTab & "大能",
            "318-0104", "茨城県" & vbTab & "高萩市" & vbTab & "中戸川",
            "318-0105", "茨城県" & vbTab & "高萩市" & vbTab & "上君田",
            "318-0106", "茨城県" & vbTab & "高萩市" & vbTab & "下君田"
        }

        ' The returned string is whatever yubinSub produces for iCode against the 318 table.
        Return yubinSub(iCode, L_List)

    End Function
 
End Class
