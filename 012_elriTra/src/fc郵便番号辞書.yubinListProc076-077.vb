' Maps postal codes to addresses through two lookup tables, one for codes beginning 076 and one
' for codes beginning 077; every key in each method's table starts with the three digits in that
' method's name. Each method builds a local flat String array in which each even index holds a
' code in "NNN-NNNN" form and the following odd index holds its address as prefecture,
' municipality and town area joined by tab characters. The method then hands the caller's code and
' that array to yubinSub and returns whatever yubinSub produces, unchanged. The array is a local,
' so it is rebuilt on every call and no state is shared between calls or between the two methods.
Partial Public Class fc郵便番号辞書

    ''------------------------------------------------------------
    '' 076 北海道 富良野市
    ''------------------------------------------------------------
    Private Function yubinListProc076(ByVal iCode As String) As String
        ' Entries are strict pairs, so the array length must stay even; inserting a code without
        ' its address would shift every later pair onto the wrong index. For example, "076-0001"
        ' sits at index 2 and its address at index 3, and splitting that address on vbTab gives
        ' three fields: 北海道, 富良野市 and 北扇山. The "076-0000" entry ends with a trailing vbTab and
        ' nothing after it, so its third field is empty rather than absent. Keys run in ascending
        ' order. The table is keyed by code, not by the heading above it: "076-0081" resolves to
        ' 芦別市, not 富良野市.
        Dim data() As String = {
        "076-0000", "北海道" & vbTab & "富良野市" & vbTab,
        "076-0001", "北海道" & vbTab & "富良野市" & vbTab & "北扇山",
        "076-0002", "北海道" & vbTab & "富良野市" & vbTab & "南扇山",
        "076-0003", "北海道" & vbTab & "富良野市" & vbTab & "布部石綿",
        "076-0004", "北海道" & vbTab & "富良野市" & vbTab & "布部市街地",
        "076-0005", "北海道" & vbTab & "富良野市" & vbTab & "布部一",
        "076-0006", "北海道" & vbTab & "富良野市" & vbTab & "西扇山",
        "076-0007", "北海道" & vbTab & "富良野市" & vbTab & "南町",
        "076-0008", "北海道" & vbTab & "富良野市" & vbTab & "扇町",
        "076-0011", "北海道" & vbTab & "富良野市" & vbTab & "末広町",
        "076-0012", "北海道" & vbTab & "富良野市" & vbTab & "下五区",
        "076-0013", "北海道" & vbTab & "富良野市" & vbTab & "中五区",
        "076-0014", "北海道" & vbTab & "富良野市" & vbTab & "上五区",
        "076-0015", "北海道" & vbTab & "富良野市" & vbTab & "上御料",
        "076-0016", "北海道" & vbTab & "富良野市" & vbTab & "中御料",
        "076-0017", "北海道" & vbTab & "富良野市" & vbTab & "下御料",
        "076-0018", "北海道" & vbTab & "富良野市" & vbTab & "弥生町",
        "076-0021", "北海道" & vbTab & "富良野市" & vbTab & "緑町",
        "076-0022", "北海道" & vbTab & "富良野市" & vbTab & "若葉町",
        "076-0023", "北海道" & vbTab & "富良野市" & vbTab & "栄町",
        "076-0024", "北海道" & vbTab & "富良野市" & vbTab & "幸町",
        "076-0025", "北海道" & vbTab & "富良野市" & vbTab & "日の出町",
        "076-0026", "北海道" & vbTab & "富良野市" & vbTab & "朝日町",
        "076-0027", "北海道" & vbTab & "富良野市" & vbTab & "花園町",
        "076-0028", "北海道" & vbTab & "富良野市" & vbTab & "錦町",
        "076-0031", "北海道" & vbTab & "富良野市" & vbTab & "本町",
        "076-0032", "北海道" & vbTab & "富良野市" & vbTab & "若松町",
        "076-0033", "北海道" & vbTab & "富良野市" & vbTab & "新富町",
        "076-0034", "北海道" & vbTab & "富良野市" & vbTab & "北の峰町",
        "076-0035", "北海道" & vbTab & "富良野市" & vbTab & "学田三区",
        "076-0036", "北海道" & vbTab & "富良野市" & vbTab & "島ノ下",
        "076-0037", "北海道" & vbTab & "富良野市" & vbTab & "西町",
        "076-0038", "北海道" & vbTab & "富良野市" & vbTab & "桂木町",
        "076-0039", "北海道" & vbTab & "富良野市" & vbTab & "信濃沢",
        "076-0041", "北海道" & vbTab & "富良野市" & vbTab & "東鳥沼",
        "076-0042", "北海道" & vbTab & "富良野市" & vbTab & "西鳥沼",
        "076-0043", "北海道" & vbTab & "富良野市" & vbTab & "南大沼",
        "076-0044", "北海道" & vbTab & "富良野市" & vbTab & "北大沼",
        "076-0045", "北海道" & vbTab & "富良野市" & vbTab & "東学田二区",
        "076-0046", "北海道" & vbTab & "富良野市" & vbTab & "北斗町",
        "076-0047", "北海道" & vbTab & "富良野市" & vbTab & "西学田二区",
        "076-0048", "北海道" & vbTab & "富良野市" & vbTab & "清水山",
        "076-0050", "北海道" & vbTab & "富良野市" & vbTab & "東雲町",
        "076-0051", "北海道" & vbTab & "富良野市" & vbTab & "東麻町",
        "076-0052", "北海道" & vbTab & "富良野市" & vbTab & "南麻町",
        "076-0053", "北海道" & vbTab & "富良野市" & vbTab & "東町",
        "076-0054", "北海道" & vbTab & "富良野市" & vbTab & "春日町",
        "076-0055", "北海道" & vbTab & "富良野市" & vbTab & "西麻町",
        "076-0056", "北海道" & vbTab & "富良野市" & vbTab & "瑞穂町",
        "076-0057", "北海道" & vbTab & "富良野市" & vbTab & "住吉町",
        "076-0058", "北海道" & vbTab & "富良野市" & vbTab & "新光町",
        "076-0059", "北海道" & vbTab & "富良野市" & vbTab & "北麻町",
        "076-0081", "北海道" & vbTab & "芦別市" & vbTab & "泉",
        "076-0161", "北海道" & vbTab & "富良野市" & vbTab & "麓郷市街地",
        "076-0162", "北海道" & vbTab & "富良野市" & vbTab & "東麓郷",
        "076-0163", "北海道" & vbTab & "富良野市" & vbTab & "西麓郷",
        "076-0164", "北海道" & vbTab & "富良野市" & vbTab & "南麓郷",
        "076-0165", "北海道" & vbTab & "富良野市" & vbTab & "北麓郷",
        "076-0171", "北海道" & vbTab & "富良野市" & vbTab & "布礼別市街地",
        "076-0172", "北海道" & vbTab & "富良野市" & vbTab & "東布礼別",
        "076-0173", "北海道" & vbTab & "富良野市" & vbTab & "西布礼別",
        "076-0174", "北海道" & vbTab & "富良野市" & vbTab & "南布礼別",
        "076-0175", "北海道" & vbTab & "富良野市" & vbTab & "北布礼別",
        "076-0176", "北海道" & vbTab & "富良野市" & vbTab & "中布礼別",
        "076-0181", "北海道" & vbTab & "富良野市" & vbTab & "東富丘",
        "076-0182", "北海道" & vbTab & "富良野市" & vbTab & "西富丘",
        "076-0183", "北海道" & vbTab & "富良野市" & vbTab & "富丘更生",
        "076-0184", "北海道" & vbTab & "富良野市" & vbTab & "八幡丘",
        "076-0201", "北海道" & vbTab & "富良野市" & vbTab & "西達布",
        "076-0202", "北海道" & vbTab & "富良野市" & vbTab & "東山",
        "076-0203", "北海道" & vbTab & "富良野市" & vbTab & "老節布",
        "076-0204", "北海道" & vbTab & "富良野市" & vbTab & "平沢"
        }
        ' Wrapping the call in a Func lambda and invoking it at once gives the same result as
        ' calling yubinSub(iCode, data) directly; the lambda only captures the parameter and the
        ' freshly built array. The exact iCode string is passed through with no trimming or
        ' reformatting, so any normalisation of the input has to happen in the caller or in
        ' yubinSub.
        Return ((New System.Func(Of String)(
        Function() yubinSub(iCode, data)
    )).Invoke)
    End Function

    ''------------------------------------------------------------
    '' 077 北海道 留萌市 増毛郡 留萌郡
    ''------------------------------------------------------------
    Private Function yubinListProc077(ByVal iCode As String) As String
        ' This table mixes several municipalities under the one 077 prefix: 留萌市, 増毛郡増毛町, 留萌郡小平町,
        ' and one 石狩市 entry at "077-0351". The town-wide entry with an empty third field is not
        ' only at the start. "077-0200" for 増毛郡増毛町 sits mid-table, after "077-0134", and, like
        ' "077-0000", ends in a bare vbTab. Keys are not unique: "077-0013" appears twice in a
        ' row, once for 潮静 and once for 留萌原野, so the array is not a one-to-one map. The relative
        ' order of those two pairs is kept as written. The same town name can also sit under two
        ' codes: 舎熊 is listed under both "077-0132" and "077-0209". Any edit must keep both
        ' occurrences and the strict code-then-address pairing.
        Dim data() As String = {
        "077-0000", "北海道" & vbTab & "留萌市" & vbTab,
        "077-0001", "北海道" & vbTab & "留萌市" & vbTab & "三泊町",
        "077-0002", "北海道" & vbTab & "留萌市" & vbTab & "塩見町",
        "077-0003", "北海道" & vbTab & "留萌市" & vbTab & "春日町",
        "077-0004", "北海道" & vbTab & "留萌市" & vbTab & "元町",
        "077-0005", "北海道" & vbTab & "留萌市" & vbTab & "船場町",
        "077-0006", "北海道" & vbTab & "留萌市" & vbTab & "末広町",
        "077-0007", "北海道" & vbTab & "留萌市" & vbTab & "栄町",
        "077-0011", "北海道" & vbTab & "留萌市" & vbTab & "東雲町",
        "077-0012", "北海道" & vbTab & "留萌市" & vbTab & "大和田",
        "077-0013", "北海道" & vbTab & "留萌市" & vbTab & "潮静",
        "077-0013", "北海道" & vbTab & "留萌市" & vbTab & "留萌原野",
        "077-0014", "北海道" & vbTab & "留萌市" & vbTab & "南町",
        "077-0015", "北海道" & vbTab & "留萌市" & vbTab & "緑ケ丘町",
        "077-0016", "北海道" & vbTab & "留萌市" & vbTab & "元川町",
        "077-0021", "北海道" & vbTab & "留萌市" & vbTab & "高砂町",
        "077-0022", "北海道" & vbTab & "留萌市" & vbTab & "堀川町",
        "077-0023", "北海道" & vbTab & "留萌市" & vbTab & "五十嵐町",
        "077-0024", "北海道" & vbTab & "留萌市" & vbTab & "千鳥町",
        "077-0025", "北海道" & vbTab & "留萌市" & vbTab & "野本町",
        "077-0026", "北海道" & vbTab & "留萌市" & vbTab & "泉町",
        "077-0027", "北海道" & vbTab & "留萌市" & vbTab & "住之江町",
        "077-0028", "北海道" & vbTab & "留萌市" & vbTab & "花園町",
        "077-0031", "北海道" & vbTab & "留萌市" & vbTab & "幸町",
        "077-0032", "北海道" & vbTab & "留萌市" & vbTab & "宮園町",
        "077-0033", "北海道" & vbTab & "留萌市" & vbTab & "見晴町",
        "077-0034", "北海道" & vbTab & "留萌市" & vbTab & "平和台",
        "077-0035", "北海道" & vbTab & "留萌市" & vbTab & "礼受町",
        "077-0036", "北海道" & vbTab & "留萌市" & vbTab & "浜中町",
        "077-0037", "北海道" & vbTab & "留萌市" & vbTab & "沖見町",
        "077-0038", "北海道" & vbTab & "留萌市" & vbTab & "寿町",
        "077-0041", "北海道" & vbTab & "留萌市" & vbTab & "明元町",
        "077-0042", "北海道" & vbTab & "留萌市" & vbTab & "開運町",
        "077-0043", "北海道" & vbTab & "留萌市" & vbTab & "旭町",
        "077-0044", "北海道" & vbTab & "留萌市" & vbTab & "錦町",
        "077-0045", "北海道" & vbTab & "留萌市" & vbTab & "本町",
        "077-0046", "北海道" & vbTab & "留萌市" & vbTab & "港町",
        "077-0047", "北海道" & vbTab & "留萌市" & vbTab & "瀬越町",
        "077-0048", "北海道" & vbTab & "留萌市" & vbTab & "大町",
        "077-0131", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "阿分",
        "077-0132", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "舎熊",
        "077-0133", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "信砂",
        "077-0134", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "御料",
        "077-0200", "北海道" & vbTab & "増毛郡増毛町" & vbTab,
        "077-0201", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "永寿町",
        "077-0202", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "野塚町",
        "077-0203", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "稲葉海岸町",
        "077-0204", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "稲葉町",
        "077-0205", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "弁天町",
        "077-0206", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "中歌",
        "077-0207", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "箸別",
        "077-0208", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "湯の沢",
        "077-0209", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "舎熊",
        "077-0211", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "暑寒海岸町",
        "077-0212", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "七源町",
        "077-0213", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "畠中北町",
        "077-0214", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "畠中町",
        "077-0215", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "暑寒町",
        "077-0216", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "暑寒沢",
        "077-0217", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "別苅",
        "077-0218", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "栄町",
        "077-0221", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "港町",
        "077-0222", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "見晴町",
        "077-0223", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "南永寿町",
        "077-0224", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "南畠中町",
        "077-0225", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "南暑寒町",
        "077-0341", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "雄冬",
        "077-0344", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "岩老",
        "077-0345", "北海道" & vbTab & "増毛郡増毛町" & vbTab & "岩尾",
        "077-0351", "北海道" & vbTab & "石狩市" & vbTab & "浜益区雄冬",
        "077-0461", "北海道" & vbTab & "留萌郡小平町" & vbTab & "川上",
        "077-0462", "北海道" & vbTab & "留萌郡小平町" & vbTab & "滝下",
        "077-0463", "北海道" & vbTab & "留萌郡小平町" & vbTab & "達布",
        "077-0464", "北海道" & vbTab & "留萌郡小平町" & vbTab & "住吉",
        "077-0465", "北海道" & vbTab & "留萌郡小平町" & vbTab & "寧楽",
        "077-0466", "北海道" & vbTab & "留萌郡小平町" & vbTab & "平和２区"
        }
        ' As with the 076 table, the lambda is invoked immediately and yubinSub's result is
        ' returned as is, so the method itself neither filters nor changes the match. This
        ' includes how the two "077-0013" entries are treated. The array passed on here is the one
        ' built above on this call, so changes made to it elsewhere cannot carry over to the next
        ' call.
        Return ((New System.Func(Of String)(
        Function() yubinSub(iCode, data)
    )).Invoke)
    End Function
End Class
