' Holds four fixed tables that pair seven-character codes such as "101-0003" with tab-joined
' prefecture, ward and town text, one private function for each leading three-digit group from 101
' to 104. Every function builds its flat string array afresh on each call, with a code at each
' even index and that code's place text at the next odd index. It then passes the caller's code
' and the array to yubinSub and returns yubinSub's result unchanged. The functions share no fields
' or other state, so they can be called in any order. New entries must keep the code-then-text
' alternation that every entry here follows.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Covers codes 101-0003 through 101-0065, 35 code/text pairs, all under 東京都 and 千代田区. The
    ''' method does no trimming, width conversion or format check on iCode before handing it on.
    ''' </summary>
    Private Function yubinListProc101(iCode As String) As String
        ' USelected is inferred as String and only carries iCode through to the yubinSub call.
        ' Nothing reads or changes it in between.
        Dim USelected = iCode
        ' Codes ascend with gaps; for example 101-0004 to 101-0020 are absent. Each text value has
        ' three tab-separated fields. The pair at indexes 0 and 1 is "101-0003" with 東京都, tab,
        ' 千代田区, tab, 一ツ橋, so splitting the text on vbTab gives prefecture, ward and town at
        ' indexes 0, 1 and 2.
        Dim data() As String = {
        "101-0003", "東京都" & vbTab & "千代田区" & vbTab & "一ツ橋",
        "101-0021", "東京都" & vbTab & "千代田区" & vbTab & "外神田",
        "101-0022", "東京都" & vbTab & "千代田区" & vbTab & "神田練塀町",
        "101-0023", "東京都" & vbTab & "千代田区" & vbTab & "神田松永町",
        "101-0024", "東京都" & vbTab & "千代田区" & vbTab & "神田和泉町",
        "101-0025", "東京都" & vbTab & "千代田区" & vbTab & "神田佐久間町",
        "101-0026", "東京都" & vbTab & "千代田区" & vbTab & "神田佐久間河岸",
        "101-0027", "東京都" & vbTab & "千代田区" & vbTab & "神田平河町",
        "101-0028", "東京都" & vbTab & "千代田区" & vbTab & "神田花岡町",
        "101-0029", "東京都" & vbTab & "千代田区" & vbTab & "神田相生町",
        "101-0031", "東京都" & vbTab & "千代田区" & vbTab & "東神田",
        "101-0032", "東京都" & vbTab & "千代田区" & vbTab & "岩本町",
        "101-0033", "東京都" & vbTab & "千代田区" & vbTab & "神田岩本町",
        "101-0034", "東京都" & vbTab & "千代田区" & vbTab & "神田東紺屋町",
        "101-0035", "東京都" & vbTab & "千代田区" & vbTab & "神田紺屋町",
        "101-0036", "東京都" & vbTab & "千代田区" & vbTab & "神田北乗物町",
        "101-0037", "東京都" & vbTab & "千代田区" & vbTab & "神田西福田町",
        "101-0038", "東京都" & vbTab & "千代田区" & vbTab & "神田美倉町",
        "101-0041", "東京都" & vbTab & "千代田区" & vbTab & "神田須田町",
        "101-0042", "東京都" & vbTab & "千代田区" & vbTab & "神田東松下町",
        "101-0043", "東京都" & vbTab & "千代田区" & vbTab & "神田富山町",
        "101-0044", "東京都" & vbTab & "千代田区" & vbTab & "鍛冶町",
        "101-0045", "東京都" & vbTab & "千代田区" & vbTab & "神田鍛冶町",
        "101-0046", "東京都" & vbTab & "千代田区" & vbTab & "神田多町",
        "101-0047", "東京都" & vbTab & "千代田区" & vbTab & "内神田",
        "101-0048", "東京都" & vbTab & "千代田区" & vbTab & "神田司町",
        "101-0051", "東京都" & vbTab & "千代田区" & vbTab & "神田神保町",
        "101-0052", "東京都" & vbTab & "千代田区" & vbTab & "神田小川町",
        "101-0053", "東京都" & vbTab & "千代田区" & vbTab & "神田美土代町",
        "101-0054", "東京都" & vbTab & "千代田区" & vbTab & "神田錦町",
        "101-0061", "東京都" & vbTab & "千代田区" & vbTab & "三崎町",
        "101-0062", "東京都" & vbTab & "千代田区" & vbTab & "神田駿河台",
        "101-0063", "東京都" & vbTab & "千代田区" & vbTab & "神田淡路町",
        "101-0064", "東京都" & vbTab & "千代田区" & vbTab & "猿楽町",
        "101-0065", "東京都" & vbTab & "千代田区" & vbTab & "西神田"}
        ' The array passed here has 70 elements (35 pairs). This method has no branch of its own
        ' for a code that does not appear in the table; that outcome depends entirely on yubinSub.
        Return yubinSub(USelected, data)
    End Function

    ''' <summary>
    ''' Covers 15 pairs, from 102-0071 to 102-0094, and these are also all in 千代田区. The ward field
    ''' alone therefore does not tell a 101 entry from a 102 entry; only the code does.
    ''' </summary>
    Private Function yubinListProc102(iCode As String) As String
        ' This is the same pass-through of iCode as in the other three functions.
        Dim USelected = iCode
        ' The codes ascend with gaps: 0077 to 0080 and 0086 to 0090 have no entries. Town names
        ' here, such as 一番町 through 六番町, are not in code order, so the codes cannot be derived
        ' from the names.
        Dim data() As String = {
        "102-0071", "東京都" & vbTab & "千代田区" & vbTab & "富士見",
        "102-0072", "東京都" & vbTab & "千代田区" & vbTab & "飯田橋",
        "102-0073", "東京都" & vbTab & "千代田区" & vbTab & "九段北",
        "102-0074", "東京都" & vbTab & "千代田区" & vbTab & "九段南",
        "102-0075", "東京都" & vbTab & "千代田区" & vbTab & "三番町",
        "102-0076", "東京都" & vbTab & "千代田区" & vbTab & "五番町",
        "102-0081", "東京都" & vbTab & "千代田区" & vbTab & "四番町",
        "102-0082", "東京都" & vbTab & "千代田区" & vbTab & "一番町",
        "102-0083", "東京都" & vbTab & "千代田区" & vbTab & "麹町",
        "102-0084", "東京都" & vbTab & "千代田区" & vbTab & "二番町",
        "102-0085", "東京都" & vbTab & "千代田区" & vbTab & "六番町",
        "102-0091", "東京都" & vbTab & "千代田区" & vbTab & "北の丸公園",
        "102-0092", "東京都" & vbTab & "千代田区" & vbTab & "隼町",
        "102-0093", "東京都" & vbTab & "千代田区" & vbTab & "平河町",
        "102-0094", "東京都" & vbTab & "千代田区" & vbTab & "紀尾井町"}
        ' The array handed to yubinSub here has 30 elements.
        Return yubinSub(USelected, data)
    End Function

    ''' <summary>
    ''' Covers 23 pairs under 東京都 and 中央区, from 103-0000 to 103-0028. This is the first table whose
    ''' ward differs from 千代田区.
    ''' </summary>
    Private Function yubinListProc103(iCode As String) As String
        ' This is the same unchanged forwarding of iCode.
        Dim USelected = iCode
        ' The first pair, 103-0000, has an empty town. Its text is therefore 東京都, tab, 中央区, tab,
        ' ending in a tab. Splitting it on vbTab still yields three fields, and the last one is an
        ' empty string, so code that reads the town field must allow for an empty value. Entry
        ' 103-0027 is the bare name 日本橋, which is distinct from the many towns that only begin
        ' with it.
        Dim data() As String = {
        "103-0000", "東京都" & vbTab & "中央区" & vbTab & "",
        "103-0001", "東京都" & vbTab & "中央区" & vbTab & "日本橋小伝馬町",
        "103-0002", "東京都" & vbTab & "中央区" & vbTab & "日本橋馬喰町",
        "103-0003", "東京都" & vbTab & "中央区" & vbTab & "日本橋横山町",
        "103-0004", "東京都" & vbTab & "中央区" & vbTab & "東日本橋",
        "103-0005", "東京都" & vbTab & "中央区" & vbTab & "日本橋久松町",
        "103-0006", "東京都" & vbTab & "中央区" & vbTab & "日本橋富沢町",
        "103-0007", "東京都" & vbTab & "中央区" & vbTab & "日本橋浜町",
        "103-0008", "東京都" & vbTab & "中央区" & vbTab & "日本橋中洲",
        "103-0011", "東京都" & vbTab & "中央区" & vbTab & "日本橋大伝馬町",
        "103-0012", "東京都" & vbTab & "中央区" & vbTab & "日本橋堀留町",
        "103-0013", "東京都" & vbTab & "中央区" & vbTab & "日本橋人形町",
        "103-0014", "東京都" & vbTab & "中央区" & vbTab & "日本橋蛎殻町",
        "103-0015", "東京都" & vbTab & "中央区" & vbTab & "日本橋箱崎町",
        "103-0016", "東京都" & vbTab & "中央区" & vbTab & "日本橋小網町",
        "103-0021", "東京都" & vbTab & "中央区" & vbTab & "日本橋本石町",
        "103-0022", "東京都" & vbTab & "中央区" & vbTab & "日本橋室町",
        "103-0023", "東京都" & vbTab & "中央区" & vbTab & "日本橋本町",
        "103-0024", "東京都" & vbTab & "中央区" & vbTab & "日本橋小舟町",
        "103-0025", "東京都" & vbTab & "中央区" & vbTab & "日本橋茅場町",
        "103-0026", "東京都" & vbTab & "中央区" & vbTab & "日本橋兜町",
        "103-0027", "東京都" & vbTab & "中央区" & vbTab & "日本橋",
        "103-0028", "東京都" & vbTab & "中央区" & vbTab & "八重洲"}
        ' The array handed to yubinSub here has 46 elements.
        Return yubinSub(USelected, data)
    End Function

    ''' <summary>
    ''' Covers 135 pairs in 中央区. The text for 104-0028, 八重洲, is identical to the text for 103-0028
    ''' in the previous table. The same place text therefore maps from two codes in two different
    ''' functions, and a search by text would not give one unique code.
    ''' </summary>
    Private Function yubinListProc104(iCode As String) As String
        ' As in the other functions, iCode is forwarded without change.
        Dim USelected = iCode
        ' The first 16 pairs are ordinary towns from 104-0028 to 104-0061. After them come three
        ' building blocks. The 60xx codes are for tower Ｘ, floors 1 to 44. The 61xx codes are for
        ' tower Ｙ, floors 1 to 39. The 62xx codes are for tower Ｚ, floors 1 to 33. In these blocks
        ' the last two digits of the code equal the floor number, which is written in full-width
        ' digits after a full-width space. For example, 104-6110 gives tower Ｙ, a full-width
        ' space, then １０階. The codes 104-6090, 104-6190 and 104-6290 carry the building name with
        ' no floor. Each building block has 1 more entry than its floor count: Ｘ has 45, Ｙ has 40
        ' and Ｚ has 34.
        Dim data() As String = {
        "104-0028", "東京都" & vbTab & "中央区" & vbTab & "八重洲",
        "104-0031", "東京都" & vbTab & "中央区" & vbTab & "京橋",
        "104-0032", "東京都" & vbTab & "中央区" & vbTab & "八丁堀",
        "104-0033", "東京都" & vbTab & "中央区" & vbTab & "新川",
        "104-0041", "東京都" & vbTab & "中央区" & vbTab & "新富",
        "104-0042", "東京都" & vbTab & "中央区" & vbTab & "入船",
        "104-0043", "東京都" & vbTab & "中央区" & vbTab & "湊",
        "104-0044", "東京都" & vbTab & "中央区" & vbTab & "明石町",
        "104-0045", "東京都" & vbTab & "中央区" & vbTab & "築地",
        "104-0046", "東京都" & vbTab & "中央区" & vbTab & "浜離宮庭園",
        "104-0051", "東京都" & vbTab & "中央区" & vbTab & "佃",
        "104-0052", "東京都" & vbTab & "中央区" & vbTab & "月島",
        "104-0053", "東京都" & vbTab & "中央区" & vbTab & "晴海",
        "104-0054", "東京都" & vbTab & "中央区" & vbTab & "勝どき",
        "104-0055", "東京都" & vbTab & "中央区" & vbTab & "豊海町",
        "104-0061", "東京都" & vbTab & "中央区" & vbTab & "銀座",
        "104-6001", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１階",
        "104-6002", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２階",
        "104-6003", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３階",
        "104-6004", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　４階",
        "104-6005", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　５階",
        "104-6006", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　６階",
        "104-6007", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　７階",
        "104-6008", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　８階",
        "104-6009", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　９階",
        "104-6010", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１０階",
        "104-6011", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１１階",
        "104-6012", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１２階",
        "104-6013", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１３階",
        "104-6014", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１４階",
        "104-6015", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１５階",
        "104-6016", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１６階",
        "104-6017", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１７階",
        "104-6018", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１８階",
        "104-6019", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　１９階",
        "104-6020", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２０階",
        "104-6021", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２１階",
        "104-6022", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２２階",
        "104-6023", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２３階",
        "104-6024", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２４階",
        "104-6025", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２５階",
        "104-6026", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２６階",
        "104-6027", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２７階",
        "104-6028", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２８階",
        "104-6029", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　２９階",
        "104-6030", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３０階",
        "104-6031", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３１階",
        "104-6032", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３２階",
        "104-6033", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３３階",
        "104-6034", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３４階",
        "104-6035", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３５階",
        "104-6036", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３６階",
        "104-6037", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３７階",
        "104-6038", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３８階",
        "104-6039", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　３９階",
        "104-6040", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　４０階",
        "104-6041", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　４１階",
        "104-6042", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　４２階",
        "104-6043", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　４３階",
        "104-6044", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ　４４階",
        "104-6090", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＸ",
        "104-6101", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１階",
        "104-6102", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２階",
        "104-6103", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３階",
        "104-6104", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　４階",
        "104-6105", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　５階",
        "104-6106", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　６階",
        "104-6107", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　７階",
        "104-6108", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　８階",
        "104-6109", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　９階",
        "104-6110", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１０階",
        "104-6111", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１１階",
        "104-6112", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１２階",
        "104-6113", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１３階",
        "104-6114", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１４階",
        "104-6115", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１５階",
        "104-6116", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１６階",
        "104-6117", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１７階",
        "104-6118", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１８階",
        "104-6119", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　１９階",
        "104-6120", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２０階",
        "104-6121", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２１階",
        "104-6122", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２２階",
        "104-6123", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２３階",
        "104-6124", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２４階",
        "104-6125", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２５階",
        "104-6126", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２６階",
        "104-6127", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２７階",
        "104-6128", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２８階",
        "104-6129", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　２９階",
        "104-6130", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３０階",
        "104-6131", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３１階",
        "104-6132", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３２階",
        "104-6133", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３３階",
        "104-6134", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３４階",
        "104-6135", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３５階",
        "104-6136", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３６階",
        "104-6137", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３７階",
        "104-6138", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３８階",
        "104-6139", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ　３９階",
        "104-6190", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＹ",
        "104-6201", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１階",
        "104-6202", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２階",
        "104-6203", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　３階",
        "104-6204", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　４階",
        "104-6205", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　５階",
        "104-6206", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　６階",
        "104-6207", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　７階",
        "104-6208", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　８階",
        "104-6209", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　９階",
        "104-6210", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１０階",
        "104-6211", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１１階",
        "104-6212", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１２階",
        "104-6213", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１３階",
        "104-6214", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１４階",
        "104-6215", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１５階",
        "104-6216", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１６階",
        "104-6217", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１７階",
        "104-6218", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１８階",
        "104-6219", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　１９階",
        "104-6220", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２０階",
        "104-6221", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２１階",
        "104-6222", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２２階",
        "104-6223", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２３階",
        "104-6224", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２４階",
        "104-6225", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２５階",
        "104-6226", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２６階",
        "104-6227", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２７階",
        "104-6228", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２８階",
        "104-6229", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　２９階",
        "104-6230", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　３０階",
        "104-6231", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　３１階",
        "104-6232", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　３２階",
        "104-6233", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ　３３階",
        "104-6290", "東京都" & vbTab & "中央区" & vbTab & "晴海オフィスタワーＺ"}
        ' The array handed to yubinSub here has 270 elements (135 pairs). Because it is rebuilt on
        ' every call, this is the largest allocation made by any of the four functions.
        Return yubinSub(USelected, data)
    End Function

End Class
