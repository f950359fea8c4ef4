' Supplies fixed postal-code tables for the prefixes 208 and 210 through 216, one private function
' per three-digit prefix. Each function builds a flat string array in which every code, such as
' "211-0061", is followed by its value: a prefecture, a city or ward, and a town, joined with tab
' characters. The function then passes that array and the caller's iCode to yubinSub and returns
' whatever yubinSub returns, unchanged. The functions keep no state between calls and do not call
' each other, so they can run in any order. Every table opens with a "-0000" row whose town field
' is empty, and the rows after it run in ascending code order.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Table for prefix 208, with 16 code/value rows, so the array passed on has 32 elements. It is
    ''' the only table in this part whose prefecture field is "東京都"; every other table uses "神奈川県".
    ''' The prefecture and city fields are the same on every row, and only the town field differs.
    ''' "208-0032" (三ツ木) and "208-0033" (三ツ木大字) share a leading town name, so a code is needed to
    ''' tell the two rows apart.
    ''' </summary>
    Private Function yubinListProc208(ByVal iCode As String) As String
        ' The array is rebuilt on each call because New String() sits inside the function body.
        ' Index 0 holds "208-0000" and index 1 its value, index 2 holds "208-0001", and so on. A
        ' code therefore always sits at an even index, with its value at the next odd index. A row
        ' counted as n from zero starts at index 2n; for example, "208-0011" is row 5 and sits at
        ' index 10.
        Return yubinSub(iCode, New String() {
            "208-0000", "東京都" & vbTab & "武蔵村山市" & vbTab & "",
            "208-0001", "東京都" & vbTab & "武蔵村山市" & vbTab & "中藤",
            "208-0002", "東京都" & vbTab & "武蔵村山市" & vbTab & "神明",
            "208-0003", "東京都" & vbTab & "武蔵村山市" & vbTab & "中央",
            "208-0004", "東京都" & vbTab & "武蔵村山市" & vbTab & "本町",
            "208-0011", "東京都" & vbTab & "武蔵村山市" & vbTab & "学園",
            "208-0012", "東京都" & vbTab & "武蔵村山市" & vbTab & "緑が丘",
            "208-0013", "東京都" & vbTab & "武蔵村山市" & vbTab & "大南",
            "208-0021", "東京都" & vbTab & "武蔵村山市" & vbTab & "三ツ藤",
            "208-0022", "東京都" & vbTab & "武蔵村山市" & vbTab & "榎",
            "208-0023", "東京都" & vbTab & "武蔵村山市" & vbTab & "伊奈平",
            "208-0031", "東京都" & vbTab & "武蔵村山市" & vbTab & "岸",
            "208-0032", "東京都" & vbTab & "武蔵村山市" & vbTab & "三ツ木",
            "208-0033", "東京都" & vbTab & "武蔵村山市" & vbTab & "三ツ木大字",
            "208-0034", "東京都" & vbTab & "武蔵村山市" & vbTab & "残堀",
            "208-0035", "東京都" & vbTab & "武蔵村山市" & vbTab & "中原"
        })
    End Function

    ''' <summary>
    ''' Table for prefix 210, the largest here, with 76 rows, so yubinSub receives 152 elements.
    ''' After "210-0026" the codes jump to the 08xx blocks, starting at "210-0801" and running up to
    ''' "210-0869". Compared as strings, the order is still ascending, because after the shared
    ''' "210-0" the character "0" sorts before "8". The ten blocks 0801–0808 through 0861–0869 each
    ''' step by one within themselves.
    ''' </summary>
    Private Function yubinListProc210(ByVal iCode As String) As String
        ' Each value splits on vbTab into exactly three pieces. For example, the "210-0001" value
        ' gives "神奈川県", "川崎市川崎区" and "本町". The "210-0000" value gives the same first two pieces
        ' and an empty third piece. When editing, add or remove a code together with its value. A
        ' lone element would push every later code onto an odd index and every later value onto an
        ' even one.
        Return yubinSub(iCode, New String() {
            "210-0000", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "",
            "210-0001", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "本町",
            "210-0002", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "榎町",
            "210-0003", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "堀之内町",
            "210-0004", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "宮本町",
            "210-0005", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "東田町",
            "210-0006", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "砂子",
            "210-0007", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "駅前本町",
            "210-0011", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "富士見",
            "210-0012", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "宮前町",
            "210-0013", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "新川通",
            "210-0014", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "貝塚",
            "210-0015", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "南町",
            "210-0021", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "元木",
            "210-0022", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "池田",
            "210-0023", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "小川町",
            "210-0024", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "日進町",
            "210-0025", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "下並木",
            "210-0026", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "堤根",
            "210-0801", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "鈴木町",
            "210-0802", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大師駅前",
            "210-0803", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "川中島",
            "210-0804", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "藤崎",
            "210-0805", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "伊勢町",
            "210-0806", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "中島",
            "210-0807", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "港町",
            "210-0808", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "旭町",
            "210-0811", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大師河原",
            "210-0812", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "東門前",
            "210-0813", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "昭和",
            "210-0814", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "台町",
            "210-0815", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大師公園",
            "210-0816", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大師町",
            "210-0817", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大師本町",
            "210-0818", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "中瀬",
            "210-0821", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "殿町",
            "210-0822", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "田町",
            "210-0823", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "江川",
            "210-0824", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "日ノ出",
            "210-0825", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "出来野",
            "210-0826", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "塩浜",
            "210-0827", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "四谷下町",
            "210-0828", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "四谷上町",
            "210-0831", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "観音",
            "210-0832", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "池上新町",
            "210-0833", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "桜本",
            "210-0834", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大島",
            "210-0835", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "追分町",
            "210-0836", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大島上町",
            "210-0837", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "渡田",
            "210-0838", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "境町",
            "210-0841", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "渡田向町",
            "210-0842", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "渡田東町",
            "210-0843", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "小田栄",
            "210-0844", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "渡田新町",
            "210-0845", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "渡田山王町",
            "210-0846", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "小田",
            "210-0847", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "浅田",
            "210-0848", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "京町",
            "210-0851", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "浜町",
            "210-0852", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "鋼管通",
            "210-0853", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "田島町",
            "210-0854", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "浅野町",
            "210-0855", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "南渡田町",
            "210-0856", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "田辺新田",
            "210-0857", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "白石町",
            "210-0858", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "大川町",
            "210-0861", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "小島町",
            "210-0862", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "浮島町",
            "210-0863", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "夜光",
            "210-0864", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "池上町",
            "210-0865", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "千鳥町",
            "210-0866", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "水江町",
            "210-0867", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "扇町",
            "210-0868", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "扇島",
            "210-0869", "神奈川県" & vbTab & "川崎市川崎区" & vbTab & "東扇島"
        })
    End Function

    ''' <summary>
    ''' Table for prefix 211, with 42 rows and 84 elements in total. The prefecture and ward fields
    ''' are written out in full on every row rather than shared. A change to the ward name "川崎市中原区"
    ''' must therefore be made on all 42 lines to keep the rows consistent.
    ''' </summary>
    Private Function yubinListProc211(ByVal iCode As String) As String
        ' Codes step by one inside each block and start a new block at the next ten. For example,
        ' "211-0007" is followed by "211-0011", and "211-0053" by "211-0061". The numbers in
        ' between have no row in this array. The blocks here are 0001–0007, 0011–0016, 0021–0025,
        ' 0031–0037, 0041–0045, 0051–0053 and 0061–0068, which with the 0000 row makes 42.
        Return yubinSub(iCode, New String() {
            "211-0000", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "",
            "211-0001", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "上丸子八幡町",
            "211-0002", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "上丸子山王町",
            "211-0003", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "上丸子",
            "211-0004", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "新丸子東",
            "211-0005", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "新丸子町",
            "211-0006", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "丸子通",
            "211-0007", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "上丸子天神町",
            "211-0011", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "下沼部",
            "211-0012", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "中丸子",
            "211-0013", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "上平間",
            "211-0014", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "田尻町",
            "211-0015", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "北谷町",
            "211-0016", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "市ノ坪",
            "211-0021", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "木月住吉町",
            "211-0022", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "苅宿",
            "211-0023", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "大倉町",
            "211-0024", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "西加瀬",
            "211-0025", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "木月",
            "211-0031", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "木月大町",
            "211-0032", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "木月伊勢町",
            "211-0033", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "木月祗園町",
            "211-0034", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "井田中ノ町",
            "211-0035", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "井田",
            "211-0036", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "井田杉山町",
            "211-0037", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "井田三舞町",
            "211-0041", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "下小田中",
            "211-0042", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "下新城",
            "211-0043", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "新城中町",
            "211-0044", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "新城",
            "211-0045", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "上新城",
            "211-0051", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "宮内",
            "211-0052", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "等々力",
            "211-0053", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "上小田中",
            "211-0061", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "小杉",
            "211-0062", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "小杉陣屋町",
            "211-0063", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "小杉町",
            "211-0064", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "今井南町",
            "211-0065", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "今井仲町",
            "211-0066", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "今井西町",
            "211-0067", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "今井上町",
            "211-0068", "神奈川県" & vbTab & "川崎市中原区" & vbTab & "小杉御殿町"
        })
    End Function

    ''' <summary>
    ''' Table for prefix 212, with 32 rows and 64 elements. The codes go straight from the 003x
    ''' block to the 005x block. No code between "212-0033" and "212-0051" is listed in this array,
    ''' and the 005x block runs from 0051 to 0058.
    ''' </summary>
    Private Function yubinListProc212(ByVal iCode As String) As String
        ' Same pair layout as the other tables. iCode is handed on untouched, so this function
        ' itself does no trimming, hyphen handling or format checking on it. The result is exactly
        ' what yubinSub returns for this array.
        Return yubinSub(iCode, New String() {
            "212-0000", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "",
            "212-0001", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "小向東芝町",
            "212-0002", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "小向仲野町",
            "212-0003", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "小向町",
            "212-0004", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "小向西町",
            "212-0005", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "戸手",
            "212-0006", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "遠藤町",
            "212-0007", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "河原町",
            "212-0011", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "幸町",
            "212-0012", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "中幸町",
            "212-0013", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "堀川町",
            "212-0014", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "大宮町",
            "212-0015", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "柳町",
            "212-0016", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "南幸町",
            "212-0021", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "都町",
            "212-0022", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "神明町",
            "212-0023", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "戸手本町",
            "212-0024", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "塚越",
            "212-0025", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "古川町",
            "212-0026", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "紺屋町",
            "212-0027", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "新塚越",
            "212-0031", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "新小倉",
            "212-0032", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "新川崎",
            "212-0033", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "東小倉",
            "212-0051", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "東古市場",
            "212-0052", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "古市場",
            "212-0053", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "下平間",
            "212-0054", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "小倉",
            "212-0055", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "南加瀬",
            "212-0056", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "矢上",
            "212-0057", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "北加瀬",
            "212-0058", "神奈川県" & vbTab & "川崎市幸区" & vbTab & "鹿島田"
        })
    End Function

    ''' <summary>
    ''' Table for prefix 213, with 24 rows and 48 elements. Town names are not unique across tables.
    ''' "野川" appears here under "213-0027" and again under "216-0001", and "梶ケ谷" appears under
    ''' "213-0015" and "216-0034". For such rows, only the code and the ward field tell them apart,
    ''' not the town field.
    ''' </summary>
    Private Function yubinListProc213(ByVal iCode As String) As String
        ' As in every table here, the first row, "213-0000", carries the prefecture and ward with
        ' an empty town field. Splitting its value on vbTab yields three pieces with the last one
        ' empty, not two pieces.
        Return yubinSub(iCode, New String() {
            "213-0000", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "",
            "213-0001", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "溝口",
            "213-0002", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "二子",
            "213-0003", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "瀬田",
            "213-0004", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "諏訪",
            "213-0005", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "北見方",
            "213-0006", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "下野毛",
            "213-0011", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "久本",
            "213-0012", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "坂戸",
            "213-0013", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "末長",
            "213-0014", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "新作",
            "213-0015", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "梶ケ谷",
            "213-0021", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "千年新町",
            "213-0022", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "千年",
            "213-0023", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "子母口",
            "213-0024", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "明津",
            "213-0025", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "蟹ケ谷",
            "213-0026", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "久末",
            "213-0027", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "野川",
            "213-0031", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "宇奈根",
            "213-0032", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "久地",
            "213-0033", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "下作延",
            "213-0034", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "上作延",
            "213-0035", "神奈川県" & vbTab & "川崎市高津区" & vbTab & "向ケ丘"
        })
    End Function

    ''' <summary>
    ''' Table for prefix 214, with 25 rows. The row count is odd, but the element count of 50 is
    ''' even, because each row contributes both a code and a value.
    ''' </summary>
    Private Function yubinListProc214(ByVal iCode As String) As String
        ' Rows "214-0001" through "214-0008" all have town fields beginning with "菅", apart from
        ' "214-0005" (寺尾台). Matching on the leading town text alone would therefore hit seven rows
        ' here. The code keeps them distinct.
        Return yubinSub(iCode, New String() {
            "214-0000", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "",
            "214-0001", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "菅",
            "214-0002", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "菅野戸呂",
            "214-0003", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "菅稲田堤",
            "214-0004", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "菅馬場",
            "214-0005", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "寺尾台",
            "214-0006", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "菅仙谷",
            "214-0007", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "菅城下",
            "214-0008", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "菅北浦",
            "214-0011", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "布田",
            "214-0012", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "中野島",
            "214-0013", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "登戸新町",
            "214-0014", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "登戸",
            "214-0021", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "宿河原",
            "214-0022", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "堰",
            "214-0023", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "長尾",
            "214-0031", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "東生田",
            "214-0032", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "枡形",
            "214-0033", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "東三田",
            "214-0034", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "三田",
            "214-0035", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "長沢",
            "214-0036", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "南生田",
            "214-0037", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "西生田",
            "214-0038", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "生田",
            "214-0039", "神奈川県" & vbTab & "川崎市多摩区" & vbTab & "栗谷"
        })
    End Function

    ''' <summary>
    ''' Table for prefix 215, with 29 rows and 58 elements. Its blocks run 0001–0007, 0011–0018,
    ''' 0021–0027 and 0031–0036, each ascending within itself. With the 0000 row, that gives 1 + 7 +
    ''' 8 + 7 + 6 = 29.
    ''' </summary>
    Private Function yubinListProc215(ByVal iCode As String) As String
        ' Town fields may be written in kana as well as kanji, as with "215-0036", whose town is
        ' "はるひ野". The string is stored exactly as written, and no reading or alternative form is
        ' kept alongside it.
        Return yubinSub(iCode, New String() {
            "215-0000", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "",
            "215-0001", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "細山",
            "215-0002", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "多摩美",
            "215-0003", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "高石",
            "215-0004", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "万福寺",
            "215-0005", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "千代ケ丘",
            "215-0006", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "金程",
            "215-0007", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "向原",
            "215-0011", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "百合丘",
            "215-0012", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "東百合丘",
            "215-0013", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "王禅寺",
            "215-0014", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "白山",
            "215-0015", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "虹ケ丘",
            "215-0016", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "早野",
            "215-0017", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "王禅寺西",
            "215-0018", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "王禅寺東",
            "215-0021", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "上麻生",
            "215-0022", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "下麻生",
            "215-0023", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "片平",
            "215-0024", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "白鳥",
            "215-0025", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "五力田",
            "215-0026", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "古沢",
            "215-0027", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "岡上",
            "215-0031", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "栗平",
            "215-0032", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "栗木台",
            "215-0033", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "栗木",
            "215-0034", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "南黒川",
            "215-0035", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "黒川",
            "215-0036", "神奈川県" & vbTab & "川崎市麻生区" & vbTab & "はるひ野"
        })
    End Function

    ''' <summary>
    ''' Table for prefix 216, with 24 rows and 48 elements. Its "216-0001" row repeats the town name
    ''' "野川" that also appears under prefix 213, and "216-0034" repeats "梶ケ谷". In both cases, the
    ''' ward field "川崎市宮前区" is what distinguishes these rows from their 213 counterparts.
    ''' </summary>
    Private Function yubinListProc216(ByVal iCode As String) As String
        ' The last element of the literal, the "216-0035" value, has no trailing comma. A row
        ' added after it needs a comma at the end of that line first; otherwise the array literal
        ' is a syntax error.
        Return yubinSub(iCode, New String() {
            "216-0000", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "",
            "216-0001", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "野川",
            "216-0002", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "東有馬",
            "216-0003", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "有馬",
            "216-0004", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "鷺沼",
            "216-0005", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "土橋",
            "216-0006", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "宮前平",
            "216-0007", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "小台",
            "216-0011", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "犬蔵",
            "216-0012", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "水沢",
            "216-0013", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "潮見台",
            "216-0014", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "菅生ケ丘",
            "216-0015", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "菅生",
            "216-0021", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "五所塚",
            "216-0022", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "平",
            "216-0023", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "けやき平",
            "216-0024", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "南平台",
            "216-0025", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "白幡台",
            "216-0026", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "初山",
            "216-0031", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "神木本町",
            "216-0032", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "神木",
            "216-0033", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "宮崎",
            "216-0034", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "梶ケ谷",
            "216-0035", "神奈川県" & vbTab & "川崎市宮前区" & vbTab & "馬絹"
        })
    End Function

End Class
