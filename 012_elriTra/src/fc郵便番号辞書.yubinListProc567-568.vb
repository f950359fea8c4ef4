' Holds the postal-code tables for codes starting with 567 and 568, with one private method for
' each prefix. Each method builds a flat string array of code and address pairs, passes it with
' the requested code to yubinSub, and returns that call's result unchanged. In each pair the code
' comes first in the form NNN-NNNN, followed by prefecture, city and town joined by tab
' characters. The methods share no fields and rebuild their array on every call, so they can be
' called in any order. Nothing here chooses which method runs for a given code.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Table for codes beginning with 567. iCode is not checked, trimmed or reformatted here before
    ''' it is passed on, so an input for another prefix reaches yubinSub just as given.
    ''' </summary>
    Private Function yubinListProc567(iCode As String) As String
        ' A local working copy of the caller's code, and it is what goes to yubinSub; the
        ' parameter iCode itself is never passed on.
        Dim ioCode As String = iCode
        ' A flat String array with alternating elements, so element 2k is a code and element 2k+1
        ' is its address. For example, "567-0001" is at index 2 and its address at index 3 is
        ' prefecture, tab, city, tab, town, which splits on tab into three parts. The first entry,
        ' 567-0000, ends in a trailing tab, so it still splits into three parts with an empty
        ' town. The codes rise in order but skip numbers; 567-0019 and 567-0020, for instance,
        ' have no pair, so they cannot match here. When editing, keep each code directly before
        ' its address: one dropped element shifts every later pair and puts addresses in code
        ' positions.
        Dim data = {
            "567-0000", "大阪府" & vbTab & "茨木市" & vbTab, ' 茨木市
            "567-0001", "大阪府" & vbTab & "茨木市" & vbTab & "安威",
            "567-0002", "大阪府" & vbTab & "茨木市" & vbTab & "東安威",
            "567-0003", "大阪府" & vbTab & "茨木市" & vbTab & "西河原北町",
            "567-0004", "大阪府" & vbTab & "茨木市" & vbTab & "南耳原",
            "567-0005", "大阪府" & vbTab & "茨木市" & vbTab & "五日市",
            "567-0006", "大阪府" & vbTab & "茨木市" & vbTab & "耳原",
            "567-0007", "大阪府" & vbTab & "茨木市" & vbTab & "南安威",
            "567-0008", "大阪府" & vbTab & "茨木市" & vbTab & "西安威",
            "567-0009", "大阪府" & vbTab & "茨木市" & vbTab & "山手台",
            "567-0010", "大阪府" & vbTab & "茨木市" & vbTab & "山手台新町",
            "567-0011", "大阪府" & vbTab & "茨木市" & vbTab & "高田町",
            "567-0012", "大阪府" & vbTab & "茨木市" & vbTab & "東太田",
            "567-0013", "大阪府" & vbTab & "茨木市" & vbTab & "太田東芝町",
            "567-0014", "大阪府" & vbTab & "茨木市" & vbTab & "城の前町",
            "567-0015", "大阪府" & vbTab & "茨木市" & vbTab & "西太田町",
            "567-0016", "大阪府" & vbTab & "茨木市" & vbTab & "十日市町",
            "567-0017", "大阪府" & vbTab & "茨木市" & vbTab & "花園",
            "567-0018", "大阪府" & vbTab & "茨木市" & vbTab & "太田",
            "567-0021", "大阪府" & vbTab & "茨木市" & vbTab & "三島丘",
            "567-0022", "大阪府" & vbTab & "茨木市" & vbTab & "三島町",
            "567-0023", "大阪府" & vbTab & "茨木市" & vbTab & "西河原",
            "567-0024", "大阪府" & vbTab & "茨木市" & vbTab & "三咲町",
            "567-0025", "大阪府" & vbTab & "茨木市" & vbTab & "田中町",
            "567-0026", "大阪府" & vbTab & "茨木市" & vbTab & "松下町",
            "567-0027", "大阪府" & vbTab & "茨木市" & vbTab & "西田中町",
            "567-0028", "大阪府" & vbTab & "茨木市" & vbTab & "畑田町",
            "567-0029", "大阪府" & vbTab & "茨木市" & vbTab & "五日市緑町",
            "567-0031", "大阪府" & vbTab & "茨木市" & vbTab & "春日",
            "567-0032", "大阪府" & vbTab & "茨木市" & vbTab & "西駅前町",
            "567-0033", "大阪府" & vbTab & "茨木市" & vbTab & "松ケ本町",
            "567-0034", "大阪府" & vbTab & "茨木市" & vbTab & "中穂積",
            "567-0035", "大阪府" & vbTab & "茨木市" & vbTab & "見付山",
            "567-0036", "大阪府" & vbTab & "茨木市" & vbTab & "上穂積",
            "567-0037", "大阪府" & vbTab & "茨木市" & vbTab & "上穂東町",
            "567-0041", "大阪府" & vbTab & "茨木市" & vbTab & "下穂積",
            "567-0042", "大阪府" & vbTab & "茨木市" & vbTab & "宇野辺",
            "567-0043", "大阪府" & vbTab & "茨木市" & vbTab & "小坪井",
            "567-0044", "大阪府" & vbTab & "茨木市" & vbTab & "穂積台",
            "567-0045", "大阪府" & vbTab & "茨木市" & vbTab & "紫明園",
            "567-0046", "大阪府" & vbTab & "茨木市" & vbTab & "南春日丘",
            "567-0047", "大阪府" & vbTab & "茨木市" & vbTab & "美穂ケ丘",
            "567-0048", "大阪府" & vbTab & "茨木市" & vbTab & "北春日丘",
            "567-0051", "大阪府" & vbTab & "茨木市" & vbTab & "宿久庄",
            "567-0052", "大阪府" & vbTab & "茨木市" & vbTab & "室山",
            "567-0053", "大阪府" & vbTab & "茨木市" & vbTab & "豊原町",
            "567-0054", "大阪府" & vbTab & "茨木市" & vbTab & "藤の里",
            "567-0055", "大阪府" & vbTab & "茨木市" & vbTab & "宿川原町",
            "567-0056", "大阪府" & vbTab & "茨木市" & vbTab & "南清水町",
            "567-0057", "大阪府" & vbTab & "茨木市" & vbTab & "豊川",
            "567-0058", "大阪府" & vbTab & "茨木市" & vbTab & "西豊川町",
            "567-0059", "大阪府" & vbTab & "茨木市" & vbTab & "清水",
            "567-0061", "大阪府" & vbTab & "茨木市" & vbTab & "福井",
            "567-0062", "大阪府" & vbTab & "茨木市" & vbTab & "東福井",
            "567-0063", "大阪府" & vbTab & "茨木市" & vbTab & "中河原町",
            "567-0064", "大阪府" & vbTab & "茨木市" & vbTab & "上野町",
            "567-0065", "大阪府" & vbTab & "茨木市" & vbTab & "上郡",
            "567-0066", "大阪府" & vbTab & "茨木市" & vbTab & "下井町",
            "567-0067", "大阪府" & vbTab & "茨木市" & vbTab & "西福井",
            "567-0071", "大阪府" & vbTab & "茨木市" & vbTab & "郡山",
            "567-0072", "大阪府" & vbTab & "茨木市" & vbTab & "郡",
            "567-0073", "大阪府" & vbTab & "茨木市" & vbTab & "西穂積町",
            "567-0074", "大阪府" & vbTab & "茨木市" & vbTab & "新郡山",
            "567-0075", "大阪府" & vbTab & "茨木市" & vbTab & "道祖本",
            "567-0076", "大阪府" & vbTab & "茨木市" & vbTab & "井口台",
            "567-0085", "大阪府" & vbTab & "茨木市" & vbTab & "彩都あさぎ",
            "567-0086", "大阪府" & vbTab & "茨木市" & vbTab & "彩都やまぶき",
            "567-0801", "大阪府" & vbTab & "茨木市" & vbTab & "総持寺",
            "567-0802", "大阪府" & vbTab & "茨木市" & vbTab & "総持寺駅前町",
            "567-0803", "大阪府" & vbTab & "茨木市" & vbTab & "中総持寺町",
            "567-0804", "大阪府" & vbTab & "茨木市" & vbTab & "総持寺台",
            "567-0805", "大阪府" & vbTab & "茨木市" & vbTab & "橋の内",
            "567-0806", "大阪府" & vbTab & "茨木市" & vbTab & "庄",
            "567-0810", "大阪府" & vbTab & "茨木市" & vbTab & "宮元町",
            "567-0811", "大阪府" & vbTab & "茨木市" & vbTab & "上泉町",
            "567-0812", "大阪府" & vbTab & "茨木市" & vbTab & "東宮町",
            "567-0813", "大阪府" & vbTab & "茨木市" & vbTab & "大住町",
            "567-0814", "大阪府" & vbTab & "茨木市" & vbTab & "戸伏町",
            "567-0815", "大阪府" & vbTab & "茨木市" & vbTab & "竹橋町",
            "567-0816", "大阪府" & vbTab & "茨木市" & vbTab & "永代町",
            "567-0817", "大阪府" & vbTab & "茨木市" & vbTab & "別院町",
            "567-0818", "大阪府" & vbTab & "茨木市" & vbTab & "本町",
            "567-0819", "大阪府" & vbTab & "茨木市" & vbTab & "片桐町",
            "567-0821", "大阪府" & vbTab & "茨木市" & vbTab & "末広町",
            "567-0822", "大阪府" & vbTab & "茨木市" & vbTab & "中村町",
            "567-0823", "大阪府" & vbTab & "茨木市" & vbTab & "寺田町",
            "567-0824", "大阪府" & vbTab & "茨木市" & vbTab & "中津町",
            "567-0825", "大阪府" & vbTab & "茨木市" & vbTab & "園田町",
            "567-0826", "大阪府" & vbTab & "茨木市" & vbTab & "大池",
            "567-0827", "大阪府" & vbTab & "茨木市" & vbTab & "稲葉町",
            "567-0828", "大阪府" & vbTab & "茨木市" & vbTab & "舟木町",
            "567-0829", "大阪府" & vbTab & "茨木市" & vbTab & "双葉町",
            "567-0831", "大阪府" & vbTab & "茨木市" & vbTab & "鮎川",
            "567-0832", "大阪府" & vbTab & "茨木市" & vbTab & "白川",
            "567-0833", "大阪府" & vbTab & "茨木市" & vbTab & "学園町",
            "567-0834", "大阪府" & vbTab & "茨木市" & vbTab & "学園南町",
            "567-0835", "大阪府" & vbTab & "茨木市" & vbTab & "新堂",
            "567-0836", "大阪府" & vbTab & "茨木市" & vbTab & "目垣",
            "567-0837", "大阪府" & vbTab & "茨木市" & vbTab & "南目垣",
            "567-0838", "大阪府" & vbTab & "茨木市" & vbTab & "東野々宮町",
            "567-0841", "大阪府" & vbTab & "茨木市" & vbTab & "桑田町",
            "567-0842", "大阪府" & vbTab & "茨木市" & vbTab & "五十鈴町",
            "567-0843", "大阪府" & vbTab & "茨木市" & vbTab & "星見町",
            "567-0844", "大阪府" & vbTab & "茨木市" & vbTab & "大同町",
            "567-0845", "大阪府" & vbTab & "茨木市" & vbTab & "平田",
            "567-0846", "大阪府" & vbTab & "茨木市" & vbTab & "玉島",
            "567-0847", "大阪府" & vbTab & "茨木市" & vbTab & "野々宮",
            "567-0848", "大阪府" & vbTab & "茨木市" & vbTab & "玉島台",
            "567-0849", "大阪府" & vbTab & "茨木市" & vbTab & "平田台",
            "567-0850", "大阪府" & vbTab & "茨木市" & vbTab & "真砂玉島台",
            "567-0851", "大阪府" & vbTab & "茨木市" & vbTab & "真砂",
            "567-0852", "大阪府" & vbTab & "茨木市" & vbTab & "小柳町",
            "567-0853", "大阪府" & vbTab & "茨木市" & vbTab & "宮島",
            "567-0854", "大阪府" & vbTab & "茨木市" & vbTab & "島",
            "567-0855", "大阪府" & vbTab & "茨木市" & vbTab & "新和町",
            "567-0861", "大阪府" & vbTab & "茨木市" & vbTab & "東奈良",
            "567-0862", "大阪府" & vbTab & "茨木市" & vbTab & "美沢町",
            "567-0863", "大阪府" & vbTab & "茨木市" & vbTab & "沢良宜東町",
            "567-0864", "大阪府" & vbTab & "茨木市" & vbTab & "沢良宜浜",
            "567-0865", "大阪府" & vbTab & "茨木市" & vbTab & "横江",
            "567-0866", "大阪府" & vbTab & "茨木市" & vbTab & "高浜町",
            "567-0867", "大阪府" & vbTab & "茨木市" & vbTab & "大正町",
            "567-0868", "大阪府" & vbTab & "茨木市" & vbTab & "沢良宜西",
            "567-0871", "大阪府" & vbTab & "茨木市" & vbTab & "岩倉町",
            "567-0872", "大阪府" & vbTab & "茨木市" & vbTab & "新中条町",
            "567-0873", "大阪府" & vbTab & "茨木市" & vbTab & "小川町",
            "567-0874", "大阪府" & vbTab & "茨木市" & vbTab & "奈良町",
            "567-0875", "大阪府" & vbTab & "茨木市" & vbTab & "若草町",
            "567-0876", "大阪府" & vbTab & "茨木市" & vbTab & "天王",
            "567-0877", "大阪府" & vbTab & "茨木市" & vbTab & "丑寅",
            "567-0878", "大阪府" & vbTab & "茨木市" & vbTab & "蔵垣内",
            "567-0879", "大阪府" & vbTab & "茨木市" & vbTab & "東宇野辺町",
            "567-0881", "大阪府" & vbTab & "茨木市" & vbTab & "上中条",
            "567-0882", "大阪府" & vbTab & "茨木市" & vbTab & "元町",
            "567-0883", "大阪府" & vbTab & "茨木市" & vbTab & "大手町",
            "567-0884", "大阪府" & vbTab & "茨木市" & vbTab & "新庄町",
            "567-0885", "大阪府" & vbTab & "茨木市" & vbTab & "東中条町",
            "567-0886", "大阪府" & vbTab & "茨木市" & vbTab & "下中条町",
            "567-0887", "大阪府" & vbTab & "茨木市" & vbTab & "西中条町",
            "567-0888", "大阪府" & vbTab & "茨木市" & vbTab & "駅前",
            "567-0891", "大阪府" & vbTab & "茨木市" & vbTab & "水尾",
            "567-0892", "大阪府" & vbTab & "茨木市" & vbTab & "並木町",
            "567-0893", "大阪府" & vbTab & "茨木市" & vbTab & "玉瀬町",
            "567-0894", "大阪府" & vbTab & "茨木市" & vbTab & "若園町",
            "567-0895", "大阪府" & vbTab & "茨木市" & vbTab & "玉櫛",
            "567-0896", "大阪府" & vbTab & "茨木市" & vbTab & "玉水町",
            "567-0897", "大阪府" & vbTab & "茨木市" & vbTab & "主原町"
        }
        ' The array is built anew on each call and given to yubinSub together with the copied
        ' code, and the string that call returns is handed back as is. Any no-match result
        ' therefore comes from yubinSub, not from this method.
        Return yubinSub(ioCode, data)
    End Function

    ''' <summary>
    ''' Table for codes beginning with 568, built the same way as the 567 table. Unlike that table
    ''' it has no NNN-0000 entry with an empty town field; its first pair is 568-0081.
    ''' </summary>
    Private Function yubinListProc568(iCode As String) As String
        ' The same working copy of the caller's code as in the 567 method, and it is the value
        ' passed to yubinSub.
        Dim ioCode As String = iCode
        ' The same alternating code and address layout, with element 2k a code and element 2k+1
        ' its tab-separated address. The codes run 568-0081 to 568-0089 and then 568-0091 to
        ' 568-0098. 568-0090 and everything below 0081 are absent, so codes such as 568-0000 or
        ' 568-0090 match nothing in this table. Every address here has a non-empty third field.
        Dim data = {
            "568-0081", "大阪府" & vbTab & "茨木市" & vbTab & "清阪",
            "568-0082", "大阪府" & vbTab & "茨木市" & vbTab & "下音羽",
            "568-0083", "大阪府" & vbTab & "茨木市" & vbTab & "車作",
            "568-0084", "大阪府" & vbTab & "茨木市" & vbTab & "安元",
            "568-0085", "大阪府" & vbTab & "茨木市" & vbTab & "忍頂寺",
            "568-0086", "大阪府" & vbTab & "茨木市" & vbTab & "上音羽",
            "568-0087", "大阪府" & vbTab & "茨木市" & vbTab & "銭原",
            "568-0088", "大阪府" & vbTab & "茨木市" & vbTab & "長谷",
            "568-0089", "大阪府" & vbTab & "茨木市" & vbTab & "山手台東町",
            "568-0091", "大阪府" & vbTab & "茨木市" & vbTab & "大岩",
            "568-0092", "大阪府" & vbTab & "茨木市" & vbTab & "生保",
            "568-0093", "大阪府" & vbTab & "茨木市" & vbTab & "大門寺",
            "568-0094", "大阪府" & vbTab & "茨木市" & vbTab & "桑原",
            "568-0095", "大阪府" & vbTab & "茨木市" & vbTab & "佐保",
            "568-0096", "大阪府" & vbTab & "茨木市" & vbTab & "粟生岩阪",
            "568-0097", "大阪府" & vbTab & "茨木市" & vbTab & "泉原",
            "568-0098", "大阪府" & vbTab & "茨木市" & vbTab & "千提寺"
        }
        ' The yubinSub result comes back unchanged, as in the 567 method, so both prefixes give
        ' callers the same kind of return value.
        Return yubinSub(ioCode, data)
    End Function
End Class
