' Holds four lookup tables of postal codes, one for each three-digit prefix from 885 through 888,
' each built as a flat string array and handed to yubinSub together with the caller's code. Within
' each array the elements alternate. An even index holds a code written as three digits, a hyphen
' and four digits, and the next odd index holds the address text: prefecture, municipality and
' town joined by tab characters. The four methods share no state, and each one passes back
' yubinSub's returned string unchanged. Every table begins with a -0000 entry whose town field is
' empty, so its value ends in a trailing tab.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Builds the 885 table of 83 code/address pairs (166 elements) for 都城市 and returns yubinSub's
    ''' result for iCode. The array is a local initializer, so it is rebuilt on every call. Codes
    ''' run in ascending order but with gaps: for example, there is nothing between 885-0114 and
    ''' 885-0221. The 12xx and 13xx codes put the 高城町 prefix inside the town field rather than in a
    ''' field of its own. Tracing one pair: element 2 is "885-0001" and element 3 is 宮崎県, tab, 都城市,
    ''' tab, 金田町, so splitting element 3 on tabs yields three fields.
    ''' </summary>
    Private Function yubinListProc885(iCode As String) As String

        '=============================
        '   都城市    (885-)
        '=============================
        Dim tbl() As String = {
"885-0000", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "",
"885-0001", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "金田町",
"885-0002", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "太郎坊町",
"885-0003", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高木町",
"885-0004", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "都北町",
"885-0005", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "神之山町",
"885-0006", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "吉尾町",
"885-0011", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "下川東",
"885-0012", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "上川東",
"885-0013", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "郡元町",
"885-0014", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "祝吉町",
"885-0015", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "千町",
"885-0016", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "早水町",
"885-0017", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "年見町",
"885-0018", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "郡元",
"885-0019", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "祝吉",
"885-0021", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "平江町",
"885-0022", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "小松原町",
"885-0023", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "栄町",
"885-0024", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "北原町",
"885-0025", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "前田町",
"885-0026", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "大王町",
"885-0031", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "天神町",
"885-0032", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "中原町",
"885-0033", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "妻ケ丘町",
"885-0034", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "菖蒲原町",
"885-0035", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "立野町",
"885-0036", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "広原町",
"885-0037", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "花繰町",
"885-0041", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "一万城町",
"885-0042", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "上長飯町",
"885-0043", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "豊満町",
"885-0044", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "安久町",
"885-0051", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "蔵原町",
"885-0052", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "東町",
"885-0053", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "上東町",
"885-0054", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "若葉町",
"885-0055", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "早鈴町",
"885-0061", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "下長飯町",
"885-0062", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "大岩田町",
"885-0063", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "梅北町",
"885-0064", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "今町",
"885-0071", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "中町",
"885-0072", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "上町",
"885-0073", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "姫城町",
"885-0074", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "甲斐元町",
"885-0075", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "八幡町",
"885-0076", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "西町",
"885-0077", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "松元町",
"885-0078", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "宮丸町",
"885-0079", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "牟田町",
"885-0081", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "鷹尾",
"885-0082", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "南鷹尾町",
"885-0083", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "都島町",
"885-0084", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "五十町",
"885-0085", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "平塚町",
"885-0086", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "久保原町",
"885-0091", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "横市町",
"885-0092", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "南横市町",
"885-0093", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "志比田町",
"885-0094", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "都原町",
"885-0095", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "蓑原町",
"885-0111", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "菓子野町",
"885-0112", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "乙房町",
"885-0113", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "関之尾町",
"885-0114", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "庄内町",
"885-0221", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高野町",
"885-0222", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "美川町",
"885-0223", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "吉之元町",
"885-0224", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "御池町",
"885-0225", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "夏尾町",
"885-1101", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "岩満町",
"885-1102", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "下水流町",
"885-1103", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "上水流町",
"885-1104", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "野々美谷町",
"885-1105", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "丸谷町",
"885-1201", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高城町高城",
"885-1202", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高城町穂満坊",
"885-1203", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高城町大井手",
"885-1204", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高城町桜木",
"885-1205", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高城町石山",
"885-1311", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高城町有水",
"885-1312", "宮崎県" & ControlChars.Tab & "都城市" & ControlChars.Tab & "高城町四家"}
        ' The pairing depends on the array having an even length, with each code placed directly
        ' before its address. Inserting a code or an address on its own would shift every later
        ' pair by one slot, so each code would then sit next to the wrong address.
        Return yubinSub(iCode, tbl)

    End Function

    ''' <summary>
    ''' Builds the 886 table of 20 pairs and returns yubinSub's result for iCode. Not every entry
    ''' carries 小林市: 886-0203 carries 東諸県郡綾町 in the municipality field, so the municipality cannot
    ''' be inferred from the prefix alone. Two codes, 886-0001 and 886-0101, carry the same town
    ''' text 東方. Their keys differ, so each code still appears in exactly one pair.
    ''' </summary>
    Private Function yubinListProc886(iCode As String) As String

        '=============================
        '   小林市    (886-)
        '=============================
        Dim tbl() As String = {
"886-0000", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "",
"886-0001", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "東方",
"886-0002", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "水流迫",
"886-0003", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "堤",
"886-0004", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "細野",
"886-0005", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "南西方",
"886-0006", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "北西方",
"886-0007", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "真方",
"886-0008", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "本町",
"886-0009", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "駅南",
"886-0101", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "東方",
"886-0111", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "須木中原",
"886-0112", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "須木下田",
"886-0113", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "須木鳥田町",
"886-0114", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "須木奈佐木",
"886-0115", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "須木内山",
"886-0203", "宮崎県" & ControlChars.Tab & "東諸県郡綾町" & ControlChars.Tab & "南俣釜牟田",
"886-0211", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "野尻町紙屋",
"886-0212", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "野尻町東麓",
"886-0213", "宮崎県" & ControlChars.Tab & "小林市" & ControlChars.Tab & "野尻町三ケ野山"}
        ' This is the same hand-off as in the other tables. The string from yubinSub is returned
        ' with no change here, whatever yubinSub gives for a code that is not in this table.
        Return yubinSub(iCode, tbl)

    End Function

    ''' <summary>
    ''' Builds the 887 table of 26 pairs for 日南市. No entries lie between 887-0041 and 887-0101, so a
    ''' code such as 887-0050 has no pair in this array. The -0000 entry carries an empty town,
    ''' which makes its value 宮崎県, tab, 日南市, tab, with nothing after the last tab. Splitting that
    ''' value on tabs still gives three fields, and the third is empty.
    ''' </summary>
    Private Function yubinListProc887(iCode As String) As String

        '=============================
        '   日南市    (887-)
        '=============================
        Dim tbl() As String = {
"887-0000", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "",
"887-0001", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "油津",
"887-0002", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "西町",
"887-0003", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "瀬西",
"887-0004", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "天福",
"887-0005", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "材木町",
"887-0006", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "春日町",
"887-0007", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "乙姫町",
"887-0011", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "瀬貝",
"887-0012", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "園田",
"887-0013", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "木山",
"887-0014", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "岩崎",
"887-0015", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "平野",
"887-0016", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "中平野",
"887-0017", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "梅ケ浜",
"887-0021", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "中央通",
"887-0022", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "上平野町",
"887-0023", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "隈谷",
"887-0024", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "西弁分",
"887-0031", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "戸高",
"887-0032", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "益安",
"887-0033", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "平山",
"887-0034", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "風田",
"887-0041", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "吾田東",
"887-0101", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "宮浦",
"887-0102", "宮崎県" & ControlChars.Tab & "日南市" & ControlChars.Tab & "富土"}
        ' Returns the yubinSub result for iCode against the 52-element array built above.
        Return yubinSub(iCode, tbl)

    End Function
    ''' <summary>
    ''' Builds the 888 table of 15 pairs for 串間市, with the codes jumping from 888-0013 to 888-0221.
    ''' Every key here starts with 888- and keeps the hyphen. Each address value contains exactly
    ''' two tab characters, the same field layout the other three tables use.
    ''' </summary>
    Private Function yubinListProc888(iCode As String) As String

        '=============================
        '   串間市    (888-)
        '=============================
        Dim tbl() As String = {
"888-0000", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "",
"888-0001", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "西方",
"888-0002", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "高松",
"888-0003", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "奴久見",
"888-0004", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "串間",
"888-0005", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "北方",
"888-0006", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "秋山",
"888-0007", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "南方",
"888-0008", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "本城",
"888-0009", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "崎田",
"888-0011", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "寺里",
"888-0012", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "西浜",
"888-0013", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "東町",
"888-0221", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "大納",
"888-0222", "宮崎県" & ControlChars.Tab & "串間市" & ControlChars.Tab & "都井"}

        ' The 30-element array is passed to yubinSub along with iCode, and its string result
        ' becomes this method's result.
        Return yubinSub(iCode, tbl)

    End Function
End Class
