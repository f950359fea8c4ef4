' Holds the postal-code lookup tables for codes starting 617, 618 and 619, one private function
' per three-digit prefix, as part of the partial class fc郵便番号辞書. Each function builds a flat
' string array of code/address pairs and hands it, together with the caller's code, to yubinSub,
' which produces the returned string. The three functions share no state: every call rebuilds its
' own array, so editing one table never affects another. Each address value is prefecture, tab,
' municipality, tab, town, so it always splits on tabs into exactly three fields.
Option Explicit On

Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Table for prefix 617, covering two municipalities of 京都府. The method adds no checks of its
    ''' own, so results for empty, malformed or unlisted codes depend entirely on yubinSub.
    ''' </summary>
    Private Function yubinListProc617(iCode As String) As String
        ' The incoming code goes to yubinSub unchanged; nothing here normalises hyphens, width or
        ' whitespace.
        Dim buf As String = iCode
        ' Flat pairs: even indexes hold the code "NNN-NNNN" and the following odd index holds its
        ' address, so the array length must stay even. This one has 46 pairs (92 elements), in
        ' ascending code order. Both "617-0000" entries end in a tab with no town. For example,
        ' "京都府" & vbTab & "向日市" & vbTab splits into 京都府, 向日市 and an empty third field, one entry
        ' per city.
        Dim vDat As String() = {
            "617-0000", "京都府" & vbTab & "向日市" & vbTab,
            "617-0000", "京都府" & vbTab & "長岡京市" & vbTab,
            "617-0001", "京都府" & vbTab & "向日市" & vbTab & "物集女町",
            "617-0002", "京都府" & vbTab & "向日市" & vbTab & "寺戸町",
            "617-0003", "京都府" & vbTab & "向日市" & vbTab & "森本町",
            "617-0004", "京都府" & vbTab & "向日市" & vbTab & "鶏冠井町",
            "617-0005", "京都府" & vbTab & "向日市" & vbTab & "向日町",
            "617-0006", "京都府" & vbTab & "向日市" & vbTab & "上植野町",
            "617-0811", "京都府" & vbTab & "長岡京市" & vbTab & "粟生",
            "617-0812", "京都府" & vbTab & "長岡京市" & vbTab & "長法寺",
            "617-0813", "京都府" & vbTab & "長岡京市" & vbTab & "井ノ内",
            "617-0814", "京都府" & vbTab & "長岡京市" & vbTab & "今里",
            "617-0815", "京都府" & vbTab & "長岡京市" & vbTab & "うぐいす台",
            "617-0816", "京都府" & vbTab & "長岡京市" & vbTab & "西の京",
            "617-0817", "京都府" & vbTab & "長岡京市" & vbTab & "滝ノ町",
            "617-0818", "京都府" & vbTab & "長岡京市" & vbTab & "柴の里",
            "617-0821", "京都府" & vbTab & "長岡京市" & vbTab & "野添",
            "617-0822", "京都府" & vbTab & "長岡京市" & vbTab & "八条が丘",
            "617-0823", "京都府" & vbTab & "長岡京市" & vbTab & "長岡",
            "617-0824", "京都府" & vbTab & "長岡京市" & vbTab & "天神",
            "617-0825", "京都府" & vbTab & "長岡京市" & vbTab & "一文橋",
            "617-0826", "京都府" & vbTab & "長岡京市" & vbTab & "開田",
            "617-0827", "京都府" & vbTab & "長岡京市" & vbTab & "竹の台",
            "617-0828", "京都府" & vbTab & "長岡京市" & vbTab & "馬場",
            "617-0831", "京都府" & vbTab & "長岡京市" & vbTab & "一里塚",
            "617-0832", "京都府" & vbTab & "長岡京市" & vbTab & "東神足",
            "617-0833", "京都府" & vbTab & "長岡京市" & vbTab & "神足",
            "617-0834", "京都府" & vbTab & "長岡京市" & vbTab & "東和苑",
            "617-0835", "京都府" & vbTab & "長岡京市" & vbTab & "城の里",
            "617-0836", "京都府" & vbTab & "長岡京市" & vbTab & "勝竜寺",
            "617-0837", "京都府" & vbTab & "長岡京市" & vbTab & "久貝",
            "617-0838", "京都府" & vbTab & "長岡京市" & vbTab & "緑が丘",
            "617-0841", "京都府" & vbTab & "長岡京市" & vbTab & "梅が丘",
            "617-0842", "京都府" & vbTab & "長岡京市" & vbTab & "花山",
            "617-0843", "京都府" & vbTab & "長岡京市" & vbTab & "友岡",
            "617-0844", "京都府" & vbTab & "長岡京市" & vbTab & "調子",
            "617-0845", "京都府" & vbTab & "長岡京市" & vbTab & "下海印寺",
            "617-0846", "京都府" & vbTab & "長岡京市" & vbTab & "泉が丘",
            "617-0847", "京都府" & vbTab & "長岡京市" & vbTab & "高台",
            "617-0851", "京都府" & vbTab & "長岡京市" & vbTab & "光風台",
            "617-0852", "京都府" & vbTab & "長岡京市" & vbTab & "河陽が丘",
            "617-0853", "京都府" & vbTab & "長岡京市" & vbTab & "奥海印寺",
            "617-0854", "京都府" & vbTab & "長岡京市" & vbTab & "こがねが丘",
            "617-0855", "京都府" & vbTab & "長岡京市" & vbTab & "浄土谷",
            "617-0856", "京都府" & vbTab & "長岡京市" & vbTab & "金ケ原",
            "617-0857", "京都府" & vbTab & "長岡京市" & vbTab & "高台西"}
        ' Whatever yubinSub returns for this code against this table is passed straight back to
        ' the caller.
        Return yubinSub(buf, vDat)
    End Function

    ''' <summary>
    ''' Table for prefix 618, which spans two prefectures: 大阪府 三島郡島本町 and 京都府 乙訓郡大山崎町. Like the
    ''' other tables, it defers all matching and failure handling to yubinSub.
    ''' </summary>
    Private Function yubinListProc618(iCode As String) As String
        ' Copied unchanged into buf, the same way as in the other two prefix functions.
        Dim buf As String = iCode
        ' 18 pairs in ascending code order. "618-0000" appears twice with different prefectures,
        ' so one code can map to more than one address here. The town-level codes jump from 0024
        ' to 0071, 0081 and 0091, and only those three belong to 京都府.
        Dim vDat As String() = {
            "618-0000", "京都府" & vbTab & "乙訓郡大山崎町" & vbTab,
            "618-0000", "大阪府" & vbTab & "三島郡島本町" & vbTab,
            "618-0001", "大阪府" & vbTab & "三島郡島本町" & vbTab & "山崎",
            "618-0002", "大阪府" & vbTab & "三島郡島本町" & vbTab & "東大寺",
            "618-0003", "大阪府" & vbTab & "三島郡島本町" & vbTab & "尺代",
            "618-0004", "大阪府" & vbTab & "三島郡島本町" & vbTab & "大沢",
            "618-0011", "大阪府" & vbTab & "三島郡島本町" & vbTab & "広瀬",
            "618-0012", "大阪府" & vbTab & "三島郡島本町" & vbTab & "高浜",
            "618-0013", "大阪府" & vbTab & "三島郡島本町" & vbTab & "江川",
            "618-0014", "大阪府" & vbTab & "三島郡島本町" & vbTab & "水無瀬",
            "618-0015", "大阪府" & vbTab & "三島郡島本町" & vbTab & "青葉",
            "618-0021", "大阪府" & vbTab & "三島郡島本町" & vbTab & "百山",
            "618-0022", "大阪府" & vbTab & "三島郡島本町" & vbTab & "桜井",
            "618-0023", "大阪府" & vbTab & "三島郡島本町" & vbTab & "桜井台",
            "618-0024", "大阪府" & vbTab & "三島郡島本町" & vbTab & "若山台",
            "618-0071", "京都府" & vbTab & "乙訓郡大山崎町" & vbTab & "大山崎",
            "618-0081", "京都府" & vbTab & "乙訓郡大山崎町" & vbTab & "下植野",
            "618-0091", "京都府" & vbTab & "乙訓郡大山崎町" & vbTab & "円明寺"}
        ' Same hand-off as the other prefixes; the table's contents are the only difference
        ' between the three functions.
        Return yubinSub(buf, vDat)
    End Function

    ''' <summary>
    ''' Table for prefix 619, the largest of the three, covering 木津川市 and four towns or villages of
    ''' 相楽郡 in 京都府.
    ''' </summary>
    Private Function yubinListProc619(iCode As String) As String
        ' Passed through unchanged, as in the 617 and 618 functions.
        Dim buf As String = iCode
        ' Codes fall into two bands, 619-02xx and 619-1xxx, still in ascending order. The
        ' municipality-level codes with an empty town field are 0200 (twice, for 木津川市 and 相楽郡精華町),
        ' 1200, 1300 and 1400. Several codes repeat with different towns: 0214 (木津 and 木津駅前), 1134
        ' (東小上 and 東小下) and 1136 (北大門 and 南大門). A new entry must keep the pair layout and the two
        ' tabs in its address.
        Dim vDat As String() = {
            "619-0200", "京都府" & vbTab & "木津川市" & vbTab,
        "619-0200", "京都府" & vbTab & "相楽郡精華町" & vbTab,
        "619-0201", "京都府" & vbTab & "木津川市" & vbTab & "山城町綺田",
        "619-0202", "京都府" & vbTab & "木津川市" & vbTab & "山城町平尾",
        "619-0203", "京都府" & vbTab & "木津川市" & vbTab & "山城町神童子",
        "619-0204", "京都府" & vbTab & "木津川市" & vbTab & "山城町上狛",
        "619-0205", "京都府" & vbTab & "木津川市" & vbTab & "山城町椿井",
        "619-0206", "京都府" & vbTab & "木津川市" & vbTab & "山城町北河原",
        "619-0211", "京都府" & vbTab & "木津川市" & vbTab & "鹿背山",
        "619-0212", "京都府" & vbTab & "木津川市" & vbTab & "梅谷",
        "619-0213", "京都府" & vbTab & "木津川市" & vbTab & "市坂",
        "619-0214", "京都府" & vbTab & "木津川市" & vbTab & "木津",
        "619-0214", "京都府" & vbTab & "木津川市" & vbTab & "木津駅前",
        "619-0215", "京都府" & vbTab & "木津川市" & vbTab & "梅美台",
        "619-0216", "京都府" & vbTab & "木津川市" & vbTab & "州見台",
        "619-0217", "京都府" & vbTab & "木津川市" & vbTab & "木津町",
        "619-0218", "京都府" & vbTab & "木津川市" & vbTab & "城山台",
        "619-0221", "京都府" & vbTab & "木津川市" & vbTab & "吐師",
        "619-0222", "京都府" & vbTab & "木津川市" & vbTab & "相楽",
        "619-0223", "京都府" & vbTab & "木津川市" & vbTab & "相楽台",
        "619-0224", "京都府" & vbTab & "木津川市" & vbTab & "兜台",
        "619-0225", "京都府" & vbTab & "木津川市" & vbTab & "木津川台",
        "619-0231", "京都府" & vbTab & "相楽郡精華町" & vbTab & "山田",
        "619-0232", "京都府" & vbTab & "相楽郡精華町" & vbTab & "桜が丘",
        "619-0233", "京都府" & vbTab & "相楽郡精華町" & vbTab & "乾谷",
        "619-0234", "京都府" & vbTab & "相楽郡精華町" & vbTab & "柘榴",
        "619-0235", "京都府" & vbTab & "相楽郡精華町" & vbTab & "東畑",
        "619-0236", "京都府" & vbTab & "相楽郡精華町" & vbTab & "植田",
        "619-0237", "京都府" & vbTab & "相楽郡精華町" & vbTab & "光台",
        "619-0238", "京都府" & vbTab & "相楽郡精華町" & vbTab & "精華台",
        "619-0240", "京都府" & vbTab & "相楽郡精華町" & vbTab & "祝園西",
        "619-0241", "京都府" & vbTab & "相楽郡精華町" & vbTab & "祝園",
        "619-0242", "京都府" & vbTab & "相楽郡精華町" & vbTab & "菅井",
        "619-0243", "京都府" & vbTab & "相楽郡精華町" & vbTab & "南稲八妻",
        "619-0244", "京都府" & vbTab & "相楽郡精華町" & vbTab & "北稲八間",
        "619-0245", "京都府" & vbTab & "相楽郡精華町" & vbTab & "下狛",
        "619-0246", "京都府" & vbTab & "相楽郡精華町" & vbTab & "菱田",
        "619-1101", "京都府" & vbTab & "木津川市" & vbTab & "加茂町銭司",
        "619-1102", "京都府" & vbTab & "木津川市" & vbTab & "加茂町井平尾",
        "619-1103", "京都府" & vbTab & "木津川市" & vbTab & "加茂町岡崎",
        "619-1104", "京都府" & vbTab & "木津川市" & vbTab & "加茂町河原",
        "619-1105", "京都府" & vbTab & "木津川市" & vbTab & "加茂町西",
        "619-1106", "京都府" & vbTab & "木津川市" & vbTab & "加茂町例幣",
        "619-1107", "京都府" & vbTab & "木津川市" & vbTab & "加茂町奥畑",
        "619-1111", "京都府" & vbTab & "木津川市" & vbTab & "加茂町山田",
        "619-1112", "京都府" & vbTab & "木津川市" & vbTab & "加茂町兎並",
        "619-1113", "京都府" & vbTab & "木津川市" & vbTab & "加茂町北",
        "619-1121", "京都府" & vbTab & "木津川市" & vbTab & "加茂町北下手",
        "619-1122", "京都府" & vbTab & "木津川市" & vbTab & "加茂町南下手",
        "619-1123", "京都府" & vbTab & "木津川市" & vbTab & "加茂町森",
        "619-1124", "京都府" & vbTab & "木津川市" & vbTab & "加茂町勝風",
        "619-1125", "京都府" & vbTab & "木津川市" & vbTab & "加茂町高去",
        "619-1126", "京都府" & vbTab & "木津川市" & vbTab & "加茂町尻枝",
        "619-1127", "京都府" & vbTab & "木津川市" & vbTab & "南加茂台",
        "619-1131", "京都府" & vbTab & "木津川市" & vbTab & "加茂町辻",
        "619-1132", "京都府" & vbTab & "木津川市" & vbTab & "加茂町大畑",
        "619-1133", "京都府" & vbTab & "木津川市" & vbTab & "加茂町岩船",
        "619-1134", "京都府" & vbTab & "木津川市" & vbTab & "加茂町東小上",
        "619-1134", "京都府" & vbTab & "木津川市" & vbTab & "加茂町東小下",
        "619-1135", "京都府" & vbTab & "木津川市" & vbTab & "加茂町西小",
        "619-1136", "京都府" & vbTab & "木津川市" & vbTab & "加茂町北大門",
        "619-1136", "京都府" & vbTab & "木津川市" & vbTab & "加茂町南大門",
        "619-1141", "京都府" & vbTab & "木津川市" & vbTab & "加茂町法花寺野",
        "619-1142", "京都府" & vbTab & "木津川市" & vbTab & "加茂町大野",
        "619-1143", "京都府" & vbTab & "木津川市" & vbTab & "加茂町観音寺",
        "619-1144", "京都府" & vbTab & "木津川市" & vbTab & "加茂町高田",
        "619-1151", "京都府" & vbTab & "木津川市" & vbTab & "加茂町美浪",
        "619-1152", "京都府" & vbTab & "木津川市" & vbTab & "加茂町里",
        "619-1153", "京都府" & vbTab & "木津川市" & vbTab & "加茂町駅西",
        "619-1154", "京都府" & vbTab & "木津川市" & vbTab & "加茂町駅東",
        "619-1200", "京都府" & vbTab & "相楽郡和束町" & vbTab,
        "619-1201", "京都府" & vbTab & "相楽郡和束町" & vbTab & "園",
        "619-1202", "京都府" & vbTab & "相楽郡和束町" & vbTab & "原山",
        "619-1203", "京都府" & vbTab & "相楽郡和束町" & vbTab & "湯船",
        "619-1204", "京都府" & vbTab & "相楽郡和束町" & vbTab & "門前",
        "619-1205", "京都府" & vbTab & "相楽郡和束町" & vbTab & "中",
        "619-1211", "京都府" & vbTab & "相楽郡和束町" & vbTab & "別所",
        "619-1212", "京都府" & vbTab & "相楽郡和束町" & vbTab & "釜塚",
        "619-1213", "京都府" & vbTab & "相楽郡和束町" & vbTab & "南",
        "619-1221", "京都府" & vbTab & "相楽郡和束町" & vbTab & "石寺",
        "619-1222", "京都府" & vbTab & "相楽郡和束町" & vbTab & "白栖",
        "619-1223", "京都府" & vbTab & "相楽郡和束町" & vbTab & "杣田",
        "619-1224", "京都府" & vbTab & "相楽郡和束町" & vbTab & "木屋",
        "619-1225", "京都府" & vbTab & "相楽郡和束町" & vbTab & "撰原",
        "619-1226", "京都府" & vbTab & "相楽郡和束町" & vbTab & "下島",
        "619-1300", "京都府" & vbTab & "相楽郡笠置町" & vbTab,
        "619-1301", "京都府" & vbTab & "相楽郡笠置町" & vbTab & "有市",
        "619-1302", "京都府" & vbTab & "相楽郡笠置町" & vbTab & "飛鳥路",
        "619-1303", "京都府" & vbTab & "相楽郡笠置町" & vbTab & "笠置",
        "619-1304", "京都府" & vbTab & "相楽郡笠置町" & vbTab & "切山",
        "619-1400", "京都府" & vbTab & "相楽郡南山城村" & vbTab,
        "619-1401", "京都府" & vbTab & "相楽郡南山城村" & vbTab & "童仙房",
        "619-1402", "京都府" & vbTab & "相楽郡南山城村" & vbTab & "野殿",
        "619-1411", "京都府" & vbTab & "相楽郡南山城村" & vbTab & "北大河原",
        "619-1412", "京都府" & vbTab & "相楽郡南山城村" & vbTab & "南大河原",
        "619-1421", "京都府" & vbTab & "相楽郡南山城村" & vbTab & "田山",
        "619-1422", "京都府" & vbTab & "相楽郡南山城村" & vbTab & "高尾"}
        ' The result comes only from yubinSub; this function performs no post-processing on the
        ' matched address.
        Return yubinSub(buf, vDat)
    End Function

End Class
