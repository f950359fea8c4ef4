' Holds five Wakayama postal-code tables, one method per three-digit prefix from 641 to 645, each
' as a flat string array that pairs a hyphenated code with a tab-joined prefecture,
' city-or-district and town string. Every method takes the caller's code, builds its own table and
' hands both to yubinSub, returning that result untouched, so all matching rules live in yubinSub
' rather than here. The methods share no fields and keep no state between calls. Being Private,
' they can only be reached from inside fc郵便番号辞書, and nothing in them checks that iCode actually
' carries the prefix its table covers.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Serves codes starting with 641, all inside 和歌山市; iCode is passed on as given, with no
    ''' trimming or format check here.
    ''' </summary>
    Private Function yubinListProc641(ByVal iCode As String) As String
        ' The array is read in pairs: each even index holds a code and the odd index after it
        ' holds the value for that code. For example, "641-0012" sits at index 18, so its value is
        ' index 19, "和歌山県" & vbTab & "和歌山市" & vbTab & "紀三井寺". That value splits on tabs into three
        ' fields. Inserting or dropping a single element would misalign every later pair, putting
        ' codes where values are expected. The table is rebuilt on every call because it is a
        ' local.
        Dim yub() As String = { _
"641-0001", "和歌山県" & vbTab & "和歌山市" & vbTab & "杭ノ瀬", _
"641-0002", "和歌山県" & vbTab & "和歌山市" & vbTab & "新中島", _
"641-0003", "和歌山県" & vbTab & "和歌山市" & vbTab & "坂田", _
"641-0004", "和歌山県" & vbTab & "和歌山市" & vbTab & "和田", _
"641-0005", "和歌山県" & vbTab & "和歌山市" & vbTab & "田尻", _
"641-0006", "和歌山県" & vbTab & "和歌山市" & vbTab & "中島", _
"641-0007", "和歌山県" & vbTab & "和歌山市" & vbTab & "小雑賀", _
"641-0008", "和歌山県" & vbTab & "和歌山市" & vbTab & "北中島", _
"641-0011", "和歌山県" & vbTab & "和歌山市" & vbTab & "三葛", _
"641-0012", "和歌山県" & vbTab & "和歌山市" & vbTab & "紀三井寺", _
"641-0013", "和歌山県" & vbTab & "和歌山市" & vbTab & "内原", _
"641-0014", "和歌山県" & vbTab & "和歌山市" & vbTab & "毛見", _
"641-0015", "和歌山県" & vbTab & "和歌山市" & vbTab & "布引", _
"641-0021", "和歌山県" & vbTab & "和歌山市" & vbTab & "和歌浦東", _
"641-0022", "和歌山県" & vbTab & "和歌山市" & vbTab & "和歌浦南", _
"641-0023", "和歌山県" & vbTab & "和歌山市" & vbTab & "新和歌浦", _
"641-0024", "和歌山県" & vbTab & "和歌山市" & vbTab & "和歌浦西", _
"641-0025", "和歌山県" & vbTab & "和歌山市" & vbTab & "和歌浦中", _
"641-0031", "和歌山県" & vbTab & "和歌山市" & vbTab & "西小二里", _
"641-0032", "和歌山県" & vbTab & "和歌山市" & vbTab & "東小二里町", _
"641-0033", "和歌山県" & vbTab & "和歌山市" & vbTab & "松ケ丘", _
"641-0034", "和歌山県" & vbTab & "和歌山市" & vbTab & "新高町", _
"641-0035", "和歌山県" & vbTab & "和歌山市" & vbTab & "関戸", _
"641-0036", "和歌山県" & vbTab & "和歌山市" & vbTab & "西浜", _
"641-0041", "和歌山県" & vbTab & "和歌山市" & vbTab & "堀止南ノ丁", _
"641-0042", "和歌山県" & vbTab & "和歌山市" & vbTab & "新堀東", _
"641-0043", "和歌山県" & vbTab & "和歌山市" & vbTab & "宇須", _
"641-0044", "和歌山県" & vbTab & "和歌山市" & vbTab & "今福", _
"641-0045", "和歌山県" & vbTab & "和歌山市" & vbTab & "堀止西", _
"641-0051", "和歌山県" & vbTab & "和歌山市" & vbTab & "西高松", _
"641-0052", "和歌山県" & vbTab & "和歌山市" & vbTab & "東高松", _
"641-0053", "和歌山県" & vbTab & "和歌山市" & vbTab & "打越町", _
"641-0054", "和歌山県" & vbTab & "和歌山市" & vbTab & "塩屋", _
"641-0055", "和歌山県" & vbTab & "和歌山市" & vbTab & "和歌川町", _
"641-0056", "和歌山県" & vbTab & "和歌山市" & vbTab & "秋葉町", _
"641-0061", "和歌山県" & vbTab & "和歌山市" & vbTab & "田野", _
"641-0062", "和歌山県" & vbTab & "和歌山市" & vbTab & "雑賀崎" _
}
        ' This table has 37 pairs (74 elements) and, unlike the other four, no "641-0000" row, so
        ' a lookup of that code finds no matching code entry here.
        Return yubinSub(iCode, yub)
    End Function

    ''' <summary>
    ''' Serves codes starting with 642. Every row in this table belongs to 海南市, so the city field is
    ''' the same across all 26 pairs.
    ''' </summary>
    Private Function yubinListProc642(ByVal iCode As String) As String
        ' The first pair, "642-0000", has an empty third field, so its value ends in a tab.
        ' Splitting it on vbTab still gives three fields, the last being an empty string. Code
        ' that assumes a non-empty town name must allow for this row. The remaining pairs run in
        ' ascending code order, from 0001 to 0035.
        Dim yub() As String = { _
"642-0000", "和歌山県" & vbTab & "海南市" & vbTab & "", _
"642-0001", "和歌山県" & vbTab & "海南市" & vbTab & "船尾", _
"642-0002", "和歌山県" & vbTab & "海南市" & vbTab & "日方", _
"642-0003", "和歌山県" & vbTab & "海南市" & vbTab & "山崎町", _
"642-0004", "和歌山県" & vbTab & "海南市" & vbTab & "馬場町", _
"642-0011", "和歌山県" & vbTab & "海南市" & vbTab & "黒江", _
"642-0012", "和歌山県" & vbTab & "海南市" & vbTab & "岡田", _
"642-0013", "和歌山県" & vbTab & "海南市" & vbTab & "多田", _
"642-0014", "和歌山県" & vbTab & "海南市" & vbTab & "小野田", _
"642-0015", "和歌山県" & vbTab & "海南市" & vbTab & "且来", _
"642-0016", "和歌山県" & vbTab & "海南市" & vbTab & "北赤坂", _
"642-0017", "和歌山県" & vbTab & "海南市" & vbTab & "南赤坂", _
"642-0021", "和歌山県" & vbTab & "海南市" & vbTab & "井田", _
"642-0022", "和歌山県" & vbTab & "海南市" & vbTab & "大野中", _
"642-0023", "和歌山県" & vbTab & "海南市" & vbTab & "重根", _
"642-0024", "和歌山県" & vbTab & "海南市" & vbTab & "阪井", _
"642-0025", "和歌山県" & vbTab & "海南市" & vbTab & "東畑", _
"642-0026", "和歌山県" & vbTab & "海南市" & vbTab & "別所", _
"642-0027", "和歌山県" & vbTab & "海南市" & vbTab & "扱沢", _
"642-0028", "和歌山県" & vbTab & "海南市" & vbTab & "幡川", _
"642-0029", "和歌山県" & vbTab & "海南市" & vbTab & "山田", _
"642-0031", "和歌山県" & vbTab & "海南市" & vbTab & "築地", _
"642-0032", "和歌山県" & vbTab & "海南市" & vbTab & "名高", _
"642-0033", "和歌山県" & vbTab & "海南市" & vbTab & "鳥居", _
"642-0034", "和歌山県" & vbTab & "海南市" & vbTab & "藤白", _
"642-0035", "和歌山県" & vbTab & "海南市" & vbTab & "冷水" _
}
        ' The array ends without a trailing comma, so a row appended after "642-0035" needs a
        ' comma added to that line as well as its own code and value.
        Return yubinSub(iCode, yub)
    End Function

    ''' <summary>
    ''' Serves codes starting with 643. Rows are keyed by code rather than by municipality, so this
    ''' one prefix spans three 有田郡 towns plus 伊都郡かつらぎ町 for 643-0611 through 643-0614.
    ''' </summary>
    Private Function yubinListProc643(ByVal iCode As String) As String
        ' "643-0000" appears three times, once each for 湯浅町, 広川町 and 有田川町, each with an empty town
        ' field. Which of the duplicates a lookup yields is decided by yubinSub, not by anything
        ' in this method. Reordering these three rows could therefore change the result for that
        ' code. After them, codes ascend without repeats. The town rows are grouped by code range,
        ' not by town: 有田川町 rows appear both before and after the 広川町 block.
        Dim yub() As String = { _
"643-0000", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "", _
"643-0000", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "", _
"643-0000", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "", _
"643-0001", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "山田", _
"643-0002", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "青木", _
"643-0003", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "別所", _
"643-0004", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "湯浅", _
"643-0005", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "栖原", _
"643-0006", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "田", _
"643-0007", "和歌山県" & vbTab & "有田郡湯浅町" & vbTab & "吉川", _
"643-0021", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "下津野", _
"643-0022", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "奥", _
"643-0023", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "熊井", _
"643-0024", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "水尻", _
"643-0025", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "土生", _
"643-0026", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "植野", _
"643-0031", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "野田", _
"643-0032", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "天満", _
"643-0033", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "明王寺", _
"643-0034", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "小島", _
"643-0051", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "下津木", _
"643-0052", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "上津木", _
"643-0053", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "河瀬", _
"643-0054", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "前田", _
"643-0055", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "井関", _
"643-0061", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "柳瀬", _
"643-0062", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "殿", _
"643-0063", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "南金屋", _
"643-0064", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "上中野", _
"643-0065", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "東中", _
"643-0066", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "名島", _
"643-0071", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "広", _
"643-0072", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "山本", _
"643-0073", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "唐尾", _
"643-0074", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "西広", _
"643-0075", "和歌山県" & vbTab & "有田郡広川町" & vbTab & "和田", _
"643-0121", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "彦ケ瀬", _
"643-0122", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "瀬井", _
"643-0123", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "中", _
"643-0124", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "中峯", _
"643-0125", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "沼田", _
"643-0126", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "本堂", _
"643-0127", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "有原", _
"643-0128", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "西ケ峯", _
"643-0129", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "畦田", _
"643-0131", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "生石", _
"643-0132", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "小原", _
"643-0133", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "尾上", _
"643-0134", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "大薗", _
"643-0135", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "大西", _
"643-0136", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "青田", _
"643-0137", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "延坂", _
"643-0141", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "伏羊", _
"643-0142", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "小川", _
"643-0143", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "中野", _
"643-0144", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "市場", _
"643-0151", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "長谷川", _
"643-0152", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "金屋", _
"643-0153", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "中井原", _
"643-0161", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "歓喜寺", _
"643-0162", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "松原", _
"643-0163", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "修理川", _
"643-0164", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "宇井苔", _
"643-0165", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "糸川", _
"643-0166", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "吉原", _
"643-0171", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "上六川", _
"643-0172", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "黒松", _
"643-0173", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "下六川", _
"643-0174", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "糸野", _
"643-0175", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "丹生", _
"643-0176", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "釜中", _
"643-0311", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "谷", _
"643-0312", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "岩野河", _
"643-0313", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "川口", _
"643-0314", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "立石", _
"643-0361", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "三瀬川", _
"643-0362", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "北野川", _
"643-0363", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "二沢", _
"643-0364", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "川合", _
"643-0365", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "中原", _
"643-0366", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "粟生", _
"643-0511", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "三田", _
"643-0512", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "宮川", _
"643-0513", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "大蔵", _
"643-0514", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "久野原", _
"643-0515", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "室川", _
"643-0521", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "清水", _
"643-0522", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "下湯川", _
"643-0531", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "楠本", _
"643-0532", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "沼", _
"643-0533", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "遠井", _
"643-0541", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "東大谷", _
"643-0542", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "二川", _
"643-0543", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "日物川", _
"643-0544", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "境川", _
"643-0551", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "上湯川", _
"643-0601", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "押手", _
"643-0602", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "杉野原", _
"643-0603", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "板尾", _
"643-0604", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "井谷", _
"643-0605", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "沼谷", _
"643-0611", "和歌山県" & vbTab & "伊都郡かつらぎ町" & vbTab & "花園梁瀬", _
"643-0612", "和歌山県" & vbTab & "伊都郡かつらぎ町" & vbTab & "花園北寺", _
"643-0613", "和歌山県" & vbTab & "伊都郡かつらぎ町" & vbTab & "花園池ノ窪", _
"643-0614", "和歌山県" & vbTab & "伊都郡かつらぎ町" & vbTab & "花園新子", _
"643-0801", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "徳田", _
"643-0802", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "吉見", _
"643-0803", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "東丹生図", _
"643-0811", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "庄", _
"643-0812", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "垣倉", _
"643-0813", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "西丹生図", _
"643-0841", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "長谷", _
"643-0842", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "船坂", _
"643-0843", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "賢", _
"643-0844", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "井口", _
"643-0845", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "大谷", _
"643-0846", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "田口", _
"643-0847", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "大賀畑", _
"643-0848", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "田角", _
"643-0851", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "出", _
"643-0852", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "尾中", _
"643-0853", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "角", _
"643-0854", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "長田", _
"643-0855", "和歌山県" & vbTab & "有田郡有田川町" & vbTab & "上中島" _
}
        ' With 124 pairs this is the largest of the five tables, and it is still allocated anew on
        ' each call before being handed to yubinSub.
        Return yubinSub(iCode, yub)
    End Function

    ''' <summary>
    ''' Serves codes starting with 644, covering 御坊市 and the 日高郡 towns 美浜町, 印南町 and 日高川町.
    ''' </summary>
    Private Function yubinListProc644(ByVal iCode As String) As String
        ' "644-0000" occurs twice, for 御坊市 and 日高郡美浜町, both with an empty town field, so that code
        ' maps to more than one value here too. 印南町 (644-02xx) and 日高川町 (644-11xx and 644-12xx)
        ' have no -0000 row in this table. Their codes only match specific towns, such as
        ' "644-1222", which maps to "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "串本".
        Dim yub() As String = { _
"644-0000", "和歌山県" & vbTab & "御坊市" & vbTab & "", _
"644-0000", "和歌山県" & vbTab & "日高郡美浜町" & vbTab & "", _
"644-0001", "和歌山県" & vbTab & "御坊市" & vbTab & "御坊", _
"644-0002", "和歌山県" & vbTab & "御坊市" & vbTab & "薗", _
"644-0003", "和歌山県" & vbTab & "御坊市" & vbTab & "島", _
"644-0004", "和歌山県" & vbTab & "御坊市" & vbTab & "名屋", _
"644-0005", "和歌山県" & vbTab & "御坊市" & vbTab & "名屋町", _
"644-0011", "和歌山県" & vbTab & "御坊市" & vbTab & "湯川町財部", _
"644-0012", "和歌山県" & vbTab & "御坊市" & vbTab & "湯川町小松原", _
"644-0013", "和歌山県" & vbTab & "御坊市" & vbTab & "湯川町丸山", _
"644-0014", "和歌山県" & vbTab & "御坊市" & vbTab & "湯川町富安", _
"644-0015", "和歌山県" & vbTab & "御坊市" & vbTab & "荊木", _
"644-0021", "和歌山県" & vbTab & "御坊市" & vbTab & "名田町楠井", _
"644-0022", "和歌山県" & vbTab & "御坊市" & vbTab & "名田町上野", _
"644-0023", "和歌山県" & vbTab & "御坊市" & vbTab & "名田町野島", _
"644-0024", "和歌山県" & vbTab & "御坊市" & vbTab & "塩屋町南塩屋", _
"644-0025", "和歌山県" & vbTab & "御坊市" & vbTab & "塩屋町北塩屋", _
"644-0031", "和歌山県" & vbTab & "御坊市" & vbTab & "野口", _
"644-0032", "和歌山県" & vbTab & "御坊市" & vbTab & "岩内", _
"644-0033", "和歌山県" & vbTab & "御坊市" & vbTab & "熊野", _
"644-0034", "和歌山県" & vbTab & "御坊市" & vbTab & "明神川", _
"644-0041", "和歌山県" & vbTab & "日高郡美浜町" & vbTab & "田井", _
"644-0042", "和歌山県" & vbTab & "日高郡美浜町" & vbTab & "浜ノ瀬", _
"644-0043", "和歌山県" & vbTab & "日高郡美浜町" & vbTab & "吉原", _
"644-0044", "和歌山県" & vbTab & "日高郡美浜町" & vbTab & "和田", _
"644-0045", "和歌山県" & vbTab & "日高郡美浜町" & vbTab & "三尾", _
"644-0201", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "川又", _
"644-0202", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "上洞", _
"644-0211", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "高串", _
"644-0212", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "田ノ垣内", _
"644-0213", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "西神ノ川", _
"644-0214", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "小原", _
"644-0215", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "皆瀬川", _
"644-0216", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "崎ノ原", _
"644-0217", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "丹生", _
"644-0218", "和歌山県" & vbTab & "日高郡印南町" & vbTab & "松原", _
"644-1101", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "藤野川", _
"644-1111", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "船津", _
"644-1121", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "西原", _
"644-1122", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "高津尾", _
"644-1123", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "高津尾川", _
"644-1131", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "三十井川", _
"644-1132", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "姉子", _
"644-1133", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "原日浦", _
"644-1134", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "三十木", _
"644-1141", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "上田原", _
"644-1142", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "下田原", _
"644-1143", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "小釜本", _
"644-1151", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "田尻", _
"644-1152", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "三佐", _
"644-1161", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "坂野川", _
"644-1162", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "老星", _
"644-1163", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "大又", _
"644-1164", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "佐井", _
"644-1201", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "川原河", _
"644-1211", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "弥谷", _
"644-1212", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "皆瀬", _
"644-1213", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "愛川", _
"644-1214", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "上初湯川", _
"644-1221", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "寒川", _
"644-1222", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "串本", _
"644-1231", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "初湯川", _
"644-1241", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "滝頭", _
"644-1242", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "熊野川", _
"644-1243", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "浅間", _
"644-1244", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "上越方" _
}
        ' The 66 pairs are passed as one array. How long yubinSub takes depends on its own search
        ' over them, not on this method.
        Return yubinSub(iCode, yub)
    End Function

    ''' <summary>
    ''' Serves codes starting with 645, mixing 日高郡みなべ町, 田辺市 and one 日高郡日高川町 row under the same
    ''' prefix.
    ''' </summary>
    Private Function yubinListProc645(ByVal iCode As String) As String
        ' Only みなべ町 has a "645-0000" row with an empty town field. The 田辺市 rows keep the 龍神村 name
        ' inside the town field rather than the city field, so a caller splitting on tabs gets
        ' values like "龍神村福井" as the third field. The last pair, "645-0551", belongs to 日高川町 even
        ' though its code shares this prefix.
        Dim yub() As String = { _
"645-0000", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "", _
"645-0001", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "東吉田", _
"645-0002", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "芝", _
"645-0003", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "堺", _
"645-0004", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "埴田", _
"645-0005", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "南道", _
"645-0006", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "北道", _
"645-0011", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "気佐藤", _
"645-0012", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "山内", _
"645-0013", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "東岩代", _
"645-0014", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "西岩代", _
"645-0021", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "東本庄", _
"645-0022", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "晩稲", _
"645-0023", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "熊岡", _
"645-0024", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "徳蔵", _
"645-0025", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "筋", _
"645-0026", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "谷口", _
"645-0027", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "西本庄", _
"645-0028", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "熊瀬川", _
"645-0201", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "清川", _
"645-0202", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "東神野川", _
"645-0203", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "島之瀬", _
"645-0204", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "広野", _
"645-0205", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "滝", _
"645-0206", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "土井", _
"645-0207", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "高野", _
"645-0208", "和歌山県" & vbTab & "日高郡みなべ町" & vbTab & "市井川", _
"645-0301", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村福井", _
"645-0302", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村甲斐ノ川", _
"645-0303", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村小家", _
"645-0411", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村宮代", _
"645-0412", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村丹生ノ川", _
"645-0413", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村殿原", _
"645-0414", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村東", _
"645-0415", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村西", _
"645-0416", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村安井", _
"645-0417", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村柳瀬", _
"645-0521", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村小又川", _
"645-0522", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村三ツ又", _
"645-0523", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村広井原", _
"645-0524", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村湯ノ又", _
"645-0525", "和歌山県" & vbTab & "田辺市" & vbTab & "龍神村龍神", _
"645-0551", "和歌山県" & vbTab & "日高郡日高川町" & vbTab & "寒川小川" _
}
        ' Returns yubinSub's answer as is. Whatever it yields for a code absent from these 43
        ' pairs is passed back to the caller unchanged.
        Return yubinSub(iCode, yub)
    End Function

End Class
