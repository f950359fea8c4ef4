' Adds two postal-code tables to the 郵便番号辞書 class, one for codes beginning 924 and one for codes
' beginning 925, each covering 石川県 addresses. Each method builds a flat string array in which
' every code of the form "NNN-NNNN" is immediately followed by its address. The address is the
' prefecture, the municipality and the town joined by tab characters. The method then passes the
' caller's code, unchanged, together with that array to yubinSub and returns yubinSub's result as
' its own. The two methods share no fields and keep nothing between calls, so they can be called
' in any order and any number of times.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Table for the 924 prefix: every address here is 石川県 / 白山市, and only the town part varies.
    ''' The codes rise from 924-0000 through 924-0076, then jump to 924-0801 through 924-0888, with
    ''' gaps inside both runs (for example, no 924-0008 to 924-0010). The 924-0000 entry carries an
    ''' empty town, so its address string ends with a tab. Being Private, the method is reachable
    ''' only from inside this class.
    ''' </summary>
    Private Function yubinListProc924(ByVal iCode As String) As String
        ' The input is copied into a local and handed on as is. Nothing here trims, validates or
        ' reformats it: hyphen, width and length are not checked, and a Nothing argument reaches
        ' yubinSub as Nothing.
        Dim utilCode As String = iCode
        ' Layout rule: ret(2k) holds a code and ret(2k+1) holds its address, so the array length
        ' is always even. For example, ret(0) = "924-0000" and ret(1) = "石川県" & tab & "白山市" & tab;
        ' ret(2) = "924-0001" and ret(3) = "石川県" & tab & "白山市" & tab & "八田町". Splitting ret(3) on
        ' vbTab gives three fields, 石川県, 白山市 and 八田町, and splitting ret(1) also gives three, the
        ' last being empty. When editing, add or remove a code and its address together as one
        ' adjacent pair. If one element is dropped, every later code lines up with the wrong
        ' address. Because the array is a local initializer, a fresh array is built on every call.
        Dim ret() As String = { _
            "924-0000", _
            "石川県" & vbTab & "白山市" & vbTab, _
            "924-0001", _
            "石川県" & vbTab & "白山市" & vbTab & "八田町", _
            "924-0002", _
            "石川県" & vbTab & "白山市" & vbTab & "八田中町", _
            "924-0003", _
            "石川県" & vbTab & "白山市" & vbTab & "中新保町", _
            "924-0004", _
            "石川県" & vbTab & "白山市" & vbTab & "旭丘", _
            "924-0005", _
            "石川県" & vbTab & "白山市" & vbTab & "一塚町", _
            "924-0006", _
            "石川県" & vbTab & "白山市" & vbTab & "村井新町", _
            "924-0007", _
            "石川県" & vbTab & "白山市" & vbTab & "倉部町", _
            "924-0011", _
            "石川県" & vbTab & "白山市" & vbTab & "横江町", _
            "924-0012", _
            "石川県" & vbTab & "白山市" & vbTab & "福増町", _
            "924-0013", _
            "石川県" & vbTab & "白山市" & vbTab & "番匠町", _
            "924-0014", _
            "石川県" & vbTab & "白山市" & vbTab & "五歩市町", _
            "924-0015", _
            "石川県" & vbTab & "白山市" & vbTab & "新田町", _
            "924-0016", _
            "石川県" & vbTab & "白山市" & vbTab & "宮永市町", _
            "924-0017", _
            "石川県" & vbTab & "白山市" & vbTab & "宮永町", _
            "924-0018", _
            "石川県" & vbTab & "白山市" & vbTab & "宮永新町", _
            "924-0019", _
            "石川県" & vbTab & "白山市" & vbTab & "あさひ荘苑", _
            "924-0020", _
            "石川県" & vbTab & "白山市" & vbTab & "新成", _
            "924-0021", _
            "石川県" & vbTab & "白山市" & vbTab & "竹松町", _
            "924-0022", _
            "石川県" & vbTab & "白山市" & vbTab & "相木町", _
            "924-0023", _
            "石川県" & vbTab & "白山市" & vbTab & "成町", _
            "924-0024", _
            "石川県" & vbTab & "白山市" & vbTab & "北安田町", _
            "924-0025", _
            "石川県" & vbTab & "白山市" & vbTab & "蕪城", _
            "924-0026", _
            "石川県" & vbTab & "白山市" & vbTab & "平木町", _
            "924-0027", _
            "石川県" & vbTab & "白山市" & vbTab & "相川町", _
            "924-0028", _
            "石川県" & vbTab & "白山市" & vbTab & "相川新町", _
            "924-0029", _
            "石川県" & vbTab & "白山市" & vbTab & "中成", _
            "924-0030", _
            "石川県" & vbTab & "白山市" & vbTab & "北成町", _
            "924-0031", _
            "石川県" & vbTab & "白山市" & vbTab & "村井東", _
            "924-0032", _
            "石川県" & vbTab & "白山市" & vbTab & "村井町", _
            "924-0033", _
            "石川県" & vbTab & "白山市" & vbTab & "宮丸町", _
            "924-0034", _
            "石川県" & vbTab & "白山市" & vbTab & "小上町", _
            "924-0035", _
            "石川県" & vbTab & "白山市" & vbTab & "上柏野町", _
            "924-0036", _
            "石川県" & vbTab & "白山市" & vbTab & "中柏野町", _
            "924-0037", _
            "石川県" & vbTab & "白山市" & vbTab & "荒屋柏野町", _
            "924-0038", _
            "石川県" & vbTab & "白山市" & vbTab & "下柏野町", _
            "924-0039", _
            "石川県" & vbTab & "白山市" & vbTab & "北安田西", _
            "924-0041", _
            "石川県" & vbTab & "白山市" & vbTab & "東美沢野町", _
            "924-0042", _
            "石川県" & vbTab & "白山市" & vbTab & "東柏町", _
            "924-0043", _
            "石川県" & vbTab & "白山市" & vbTab & "柏町", _
            "924-0044", _
            "石川県" & vbTab & "白山市" & vbTab & "西柏町", _
            "924-0045", _
            "石川県" & vbTab & "白山市" & vbTab & "西柏", _
            "924-0046", _
            "石川県" & vbTab & "白山市" & vbTab & "西美沢野", _
            "924-0047", _
            "石川県" & vbTab & "白山市" & vbTab & "西美沢野町", _
            "924-0048", _
            "石川県" & vbTab & "白山市" & vbTab & "美沢野町", _
            "924-0051", _
            "石川県" & vbTab & "白山市" & vbTab & "福留町", _
            "924-0052", _
            "石川県" & vbTab & "白山市" & vbTab & "源兵島町", _
            "924-0053", _
            "石川県" & vbTab & "白山市" & vbTab & "水澄町", _
            "924-0054", _
            "石川県" & vbTab & "白山市" & vbTab & "米光町", _
            "924-0055", _
            "石川県" & vbTab & "白山市" & vbTab & "北島町", _
            "924-0056", _
            "石川県" & vbTab & "白山市" & vbTab & "阿弥陀島町", _
            "924-0057", _
            "石川県" & vbTab & "白山市" & vbTab & "松本町", _
            "924-0058", _
            "石川県" & vbTab & "白山市" & vbTab & "石立町", _
            "924-0059", _
            "石川県" & vbTab & "白山市" & vbTab & "福留南", _
            "924-0061", _
            "石川県" & vbTab & "白山市" & vbTab & "宮保町", _
            "924-0062", _
            "石川県" & vbTab & "白山市" & vbTab & "笠間新", _
            "924-0063", _
            "石川県" & vbTab & "白山市" & vbTab & "笠間町", _
            "924-0064", _
            "石川県" & vbTab & "白山市" & vbTab & "黒瀬町", _
            "924-0065", _
            "石川県" & vbTab & "白山市" & vbTab & "七郎町", _
            "924-0066", _
            "石川県" & vbTab & "白山市" & vbTab & "上小川町", _
            "924-0067", _
            "石川県" & vbTab & "白山市" & vbTab & "小川町", _
            "924-0068", _
            "石川県" & vbTab & "白山市" & vbTab & "宮保新町", _
            "924-0069", _
            "石川県" & vbTab & "白山市" & vbTab & "宮原町", _
            "924-0071", _
            "石川県" & vbTab & "白山市" & vbTab & "徳光町", _
            "924-0072", _
            "石川県" & vbTab & "白山市" & vbTab & "千代野西", _
            "924-0073", _
            "石川県" & vbTab & "白山市" & vbTab & "千代野東", _
            "924-0074", _
            "石川県" & vbTab & "白山市" & vbTab & "千代野南", _
            "924-0075", _
            "石川県" & vbTab & "白山市" & vbTab & "米永町", _
            "924-0076", _
            "石川県" & vbTab & "白山市" & vbTab & "法仏町", _
            "924-0801", _
            "石川県" & vbTab & "白山市" & vbTab & "田中町", _
            "924-0802", _
            "石川県" & vbTab & "白山市" & vbTab & "専福寺町", _
            "924-0803", _
            "石川県" & vbTab & "白山市" & vbTab & "乾町", _
            "924-0804", _
            "石川県" & vbTab & "白山市" & vbTab & "徳丸町", _
            "924-0805", _
            "石川県" & vbTab & "白山市" & vbTab & "若宮", _
            "924-0806", _
            "石川県" & vbTab & "白山市" & vbTab & "石同新町", _
            "924-0807", _
            "石川県" & vbTab & "白山市" & vbTab & "石同町", _
            "924-0808", _
            "石川県" & vbTab & "白山市" & vbTab & "布市", _
            "924-0811", _
            "石川県" & vbTab & "白山市" & vbTab & "長竹町", _
            "924-0812", _
            "石川県" & vbTab & "白山市" & vbTab & "橋爪町", _
            "924-0813", _
            "石川県" & vbTab & "白山市" & vbTab & "福正寺町", _
            "924-0814", _
            "石川県" & vbTab & "白山市" & vbTab & "橋爪新町", _
            "924-0815", _
            "石川県" & vbTab & "白山市" & vbTab & "三浦町", _
            "924-0816", _
            "石川県" & vbTab & "白山市" & vbTab & "三幸町", _
            "924-0817", _
            "石川県" & vbTab & "白山市" & vbTab & "幸明町", _
            "924-0818", _
            "石川県" & vbTab & "白山市" & vbTab & "中奥町", _
            "924-0819", _
            "石川県" & vbTab & "白山市" & vbTab & "青葉台", _
            "924-0820", _
            "石川県" & vbTab & "白山市" & vbTab & "美里町", _
            "924-0821", _
            "石川県" & vbTab & "白山市" & vbTab & "木津町", _
            "924-0822", _
            "石川県" & vbTab & "白山市" & vbTab & "みずほ", _
            "924-0823", _
            "石川県" & vbTab & "白山市" & vbTab & "坊丸町", _
            "924-0824", _
            "石川県" & vbTab & "白山市" & vbTab & "田地町", _
            "924-0825", _
            "石川県" & vbTab & "白山市" & vbTab & "菅波町", _
            "924-0826", _
            "石川県" & vbTab & "白山市" & vbTab & "乙丸町", _
            "924-0827", _
            "石川県" & vbTab & "白山市" & vbTab & "今平町", _
            "924-0828", _
            "石川県" & vbTab & "白山市" & vbTab & "上二口町", _
            "924-0831", _
            "石川県" & vbTab & "白山市" & vbTab & "藤波", _
            "924-0832", _
            "石川県" & vbTab & "白山市" & vbTab & "藤木町", _
            "924-0833", _
            "石川県" & vbTab & "白山市" & vbTab & "向島町", _
            "924-0834", _
            "石川県" & vbTab & "白山市" & vbTab & "矢頃島町", _
            "924-0835", _
            "石川県" & vbTab & "白山市" & vbTab & "漆島町", _
            "924-0836", _
            "石川県" & vbTab & "白山市" & vbTab & "山島台", _
            "924-0837", _
            "石川県" & vbTab & "白山市" & vbTab & "吉田町", _
            "924-0838", _
            "石川県" & vbTab & "白山市" & vbTab & "八束穂", _
            "924-0841", _
            "石川県" & vbTab & "白山市" & vbTab & "平松町", _
            "924-0842", _
            "石川県" & vbTab & "白山市" & vbTab & "剣崎町", _
            "924-0843", _
            "石川県" & vbTab & "白山市" & vbTab & "安吉町", _
            "924-0844", _
            "石川県" & vbTab & "白山市" & vbTab & "寄新保町", _
            "924-0845", _
            "石川県" & vbTab & "白山市" & vbTab & "島田町", _
            "924-0846", _
            "石川県" & vbTab & "白山市" & vbTab & "上島田町", _
            "924-0847", _
            "石川県" & vbTab & "白山市" & vbTab & "内方新保町", _
            "924-0848", _
            "石川県" & vbTab & "白山市" & vbTab & "長島町", _
            "924-0851", _
            "石川県" & vbTab & "白山市" & vbTab & "御影堂町", _
            "924-0852", _
            "石川県" & vbTab & "白山市" & vbTab & "四ツ屋町", _
            "924-0853", _
            "石川県" & vbTab & "白山市" & vbTab & "上安田町", _
            "924-0854", _
            "石川県" & vbTab & "白山市" & vbTab & "出合島町", _
            "924-0855", _
            "石川県" & vbTab & "白山市" & vbTab & "水島町", _
            "924-0856", _
            "石川県" & vbTab & "白山市" & vbTab & "番田町", _
            "924-0857", _
            "石川県" & vbTab & "白山市" & vbTab & "福永町", _
            "924-0858", _
            "石川県" & vbTab & "白山市" & vbTab & "福新町", _
            "924-0861", _
            "石川県" & vbTab & "白山市" & vbTab & "横町", _
            "924-0862", _
            "石川県" & vbTab & "白山市" & vbTab & "安田町", _
            "924-0863", _
            "石川県" & vbTab & "白山市" & vbTab & "博労", _
            "924-0864", _
            "石川県" & vbTab & "白山市" & vbTab & "馬場", _
            "924-0865", _
            "石川県" & vbTab & "白山市" & vbTab & "倉光", _
            "924-0866", _
            "石川県" & vbTab & "白山市" & vbTab & "倉光西", _
            "924-0867", _
            "石川県" & vbTab & "白山市" & vbTab & "茶屋", _
            "924-0871", _
            "石川県" & vbTab & "白山市" & vbTab & "西新町", _
            "924-0872", _
            "石川県" & vbTab & "白山市" & vbTab & "古城町", _
            "924-0873", _
            "石川県" & vbTab & "白山市" & vbTab & "八日市町", _
            "924-0874", _
            "石川県" & vbTab & "白山市" & vbTab & "四日市町", _
            "924-0875", _
            "石川県" & vbTab & "白山市" & vbTab & "辰巳町", _
            "924-0876", _
            "石川県" & vbTab & "白山市" & vbTab & "鍛治町", _
            "924-0877", _
            "石川県" & vbTab & "白山市" & vbTab & "中町", _
            "924-0878", _
            "石川県" & vbTab & "白山市" & vbTab & "末広", _
            "924-0881", _
            "石川県" & vbTab & "白山市" & vbTab & "八ツ矢新町", _
            "924-0882", _
            "石川県" & vbTab & "白山市" & vbTab & "八ツ矢町", _
            "924-0883", _
            "石川県" & vbTab & "白山市" & vbTab & "東一番町", _
            "924-0884", _
            "石川県" & vbTab & "白山市" & vbTab & "東新町", _
            "924-0885", _
            "石川県" & vbTab & "白山市" & vbTab & "殿町", _
            "924-0886", _
            "石川県" & vbTab & "白山市" & vbTab & "東二番町", _
            "924-0887", _
            "石川県" & vbTab & "白山市" & vbTab & "東三番町", _
            "924-0888", _
            "石川県" & vbTab & "白山市" & vbTab & "旭町" _
            }
        ' The result of yubinSub is returned directly. No fallback, default or post-processing is
        ' added here, so whatever yubinSub yields for a code that is not in the table is exactly
        ' what the caller receives.
        Return yubinSub(utilCode, ret)
    End Function
    ''' <summary>
    ''' Table for the 925 prefix, which spans two municipalities. 羽咋市 covers 925-0000 through
    ''' 925-0054 and again 925-0601 through 925-0626. 羽咋郡志賀町 covers 925-0100 through 925-0578. Each
    ''' municipality has a base entry with an empty town (925-0000 and 925-0100), whose address ends
    ''' in a tab. In the 志賀町 addresses the district and the town share one field as "羽咋郡志賀町", so
    ''' splitting on tab still yields three fields, not four.
    ''' </summary>
    Private Function yubinListProc925(ByVal iCode As String) As String
        ' As in the 924 table, the caller's code goes to yubinSub exactly as received, without any
        ' check or normalization.
        Dim utilCode As String = iCode
        ' Same pairing rule as the 924 array: code at each even index, tab-separated address at
        ' the following odd index. The codes are in non-decreasing order, but 925-0452 appears in
        ' two consecutive pairs, first with 中泉 and then with 八幡座主. Their relative position is
        ' simply their order here, so reordering or merging those pairs changes which address
        ' comes first for that code. After the 志賀町 block the municipality switches back to 羽咋市 at
        ' 925-0601, so the municipality cannot be inferred from the code range alone.
        Dim ret() As String = { _
            "925-0000", _
            "石川県" & vbTab & "羽咋市" & vbTab, _
            "925-0001", _
            "石川県" & vbTab & "羽咋市" & vbTab & "柴垣町", _
            "925-0002", _
            "石川県" & vbTab & "羽咋市" & vbTab & "滝谷町", _
            "925-0003", _
            "石川県" & vbTab & "羽咋市" & vbTab & "寺家町", _
            "925-0004", _
            "石川県" & vbTab & "羽咋市" & vbTab & "一ノ宮町", _
            "925-0005", _
            "石川県" & vbTab & "羽咋市" & vbTab & "滝町", _
            "925-0011", _
            "石川県" & vbTab & "羽咋市" & vbTab & "上中山町", _
            "925-0012", _
            "石川県" & vbTab & "羽咋市" & vbTab & "千路町", _
            "925-0013", _
            "石川県" & vbTab & "羽咋市" & vbTab & "東釜屋町", _
            "925-0014", _
            "石川県" & vbTab & "羽咋市" & vbTab & "釜屋町", _
            "925-0015", _
            "石川県" & vbTab & "羽咋市" & vbTab & "大川町", _
            "925-0016", _
            "石川県" & vbTab & "羽咋市" & vbTab & "羽咋町", _
            "925-0017", _
            "石川県" & vbTab & "羽咋市" & vbTab & "西釜屋町", _
            "925-0018", _
            "石川県" & vbTab & "羽咋市" & vbTab & "柳田町", _
            "925-0021", _
            "石川県" & vbTab & "羽咋市" & vbTab & "吉崎町", _
            "925-0022", _
            "石川県" & vbTab & "羽咋市" & vbTab & "深江町", _
            "925-0023", _
            "石川県" & vbTab & "羽咋市" & vbTab & "若草町", _
            "925-0024", _
            "石川県" & vbTab & "羽咋市" & vbTab & "三ツ屋町", _
            "925-0025", _
            "石川県" & vbTab & "羽咋市" & vbTab & "太田町", _
            "925-0026", _
            "石川県" & vbTab & "羽咋市" & vbTab & "石野町", _
            "925-0027", _
            "石川県" & vbTab & "羽咋市" & vbTab & "鶴多町", _
            "925-0028", _
            "石川県" & vbTab & "羽咋市" & vbTab & "次場町", _
            "925-0031", _
            "石川県" & vbTab & "羽咋市" & vbTab & "東的場町", _
            "925-0032", _
            "石川県" & vbTab & "羽咋市" & vbTab & "東川原町", _
            "925-0033", _
            "石川県" & vbTab & "羽咋市" & vbTab & "川原町", _
            "925-0034", _
            "石川県" & vbTab & "羽咋市" & vbTab & "旭町", _
            "925-0035", _
            "石川県" & vbTab & "羽咋市" & vbTab & "本町", _
            "925-0036", _
            "石川県" & vbTab & "羽咋市" & vbTab & "的場町", _
            "925-0041", _
            "石川県" & vbTab & "羽咋市" & vbTab & "立開町", _
            "925-0042", _
            "石川県" & vbTab & "羽咋市" & vbTab & "土橋町", _
            "925-0043", _
            "石川県" & vbTab & "羽咋市" & vbTab & "粟原町", _
            "925-0044", _
            "石川県" & vbTab & "羽咋市" & vbTab & "新保町", _
            "925-0045", _
            "石川県" & vbTab & "羽咋市" & vbTab & "粟生町", _
            "925-0046", _
            "石川県" & vbTab & "羽咋市" & vbTab & "兵庫町", _
            "925-0047", _
            "石川県" & vbTab & "羽咋市" & vbTab & "御坊山町", _
            "925-0048", _
            "石川県" & vbTab & "羽咋市" & vbTab & "松ケ下町", _
            "925-0049", _
            "石川県" & vbTab & "羽咋市" & vbTab & "柳橋町", _
            "925-0051", _
            "石川県" & vbTab & "羽咋市" & vbTab & "島出町", _
            "925-0052", _
            "石川県" & vbTab & "羽咋市" & vbTab & "中央町", _
            "925-0053", _
            "石川県" & vbTab & "羽咋市" & vbTab & "南中央町", _
            "925-0054", _
            "石川県" & vbTab & "羽咋市" & vbTab & "千里浜町", _
            "925-0100", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab, _
            "925-0121", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "安津見", _
            "925-0122", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "倉垣", _
            "925-0123", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "矢駄", _
            "925-0124", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "西山", _
            "925-0125", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "西山台", _
            "925-0131", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "米浜", _
            "925-0132", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "穴口", _
            "925-0133", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "大坂", _
            "925-0134", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "上棚", _
            "925-0135", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "二所宮", _
            "925-0136", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "舘", _
            "925-0137", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "福井", _
            "925-0141", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "高浜町", _
            "925-0142", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "福野", _
            "925-0143", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "宿女", _
            "925-0144", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "坪野", _
            "925-0145", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "岩田", _
            "925-0146", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "甘田", _
            "925-0147", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "大島", _
            "925-0148", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "長沢", _
            "925-0151", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "梨谷小山", _
            "925-0152", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "北吉田", _
            "925-0153", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "清水今江", _
            "925-0154", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "末吉", _
            "925-0155", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "神代", _
            "925-0156", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "矢蔵谷", _
            "925-0157", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "堀松", _
            "925-0161", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "赤住", _
            "925-0162", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "百浦", _
            "925-0163", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "小浦", _
            "925-0164", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "大津", _
            "925-0165", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "上野", _
            "925-0166", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "安部屋", _
            "925-0167", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "町", _
            "925-0168", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "川尻", _
            "925-0201", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "印内", _
            "925-0202", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "代田", _
            "925-0203", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "新林", _
            "925-0204", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "牧山", _
            "925-0205", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "仏木", _
            "925-0206", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "谷屋", _
            "925-0207", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "栗山", _
            "925-0211", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "矢田", _
            "925-0212", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "徳田", _
            "925-0213", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "舘開", _
            "925-0214", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "火打谷", _
            "925-0215", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "出雲", _
            "925-0301", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "日用", _
            "925-0302", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "町居", _
            "925-0303", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "日下田", _
            "925-0304", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "中山", _
            "925-0305", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "豊後名", _
            "925-0306", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "草木", _
            "925-0307", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "荒屋", _
            "925-0311", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "谷神", _
            "925-0312", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "六実", _
            "925-0313", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "三明", _
            "925-0314", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "中畠", _
            "925-0315", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "福浦港", _
            "925-0345", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "富来牛下巌門", _
            "925-0371", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "釈迦堂", _
            "925-0372", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "直海", _
            "925-0373", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "小室", _
            "925-0374", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "松木", _
            "925-0375", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "若葉台", _
            "925-0376", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "長田", _
            "925-0381", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "田原", _
            "925-0382", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "米町", _
            "925-0383", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "大笹", _
            "925-0384", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "五里峠", _
            "925-0385", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "牛ケ首", _
            "925-0421", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "切留", _
            "925-0422", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "地保", _
            "925-0423", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "鵜野屋", _
            "925-0424", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "入釜", _
            "925-0425", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "灯", _
            "925-0426", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "阿川", _
            "925-0427", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "楚和", _
            "925-0431", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "尊保", _
            "925-0432", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "今田", _
            "925-0433", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "和田", _
            "925-0434", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "大西", _
            "925-0435", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "江添", _
            "925-0436", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "貝田", _
            "925-0437", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "田中", _
            "925-0438", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "八千代", _
            "925-0441", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "広地", _
            "925-0442", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "東小室", _
            "925-0443", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "富来七海", _
            "925-0444", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "富来生神", _
            "925-0445", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "富来牛下", _
            "925-0446", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "富来地頭町", _
            "925-0447", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "富来領家町", _
            "925-0448", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "富来高田", _
            "925-0451", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "八幡", _
            "925-0452", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "中泉", _
            "925-0452", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "八幡座主", _
            "925-0453", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "里本江", _
            "925-0454", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "相神", _
            "925-0455", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "中浜", _
            "925-0456", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "草江", _
            "925-0457", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "給分", _
            "925-0561", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "大福寺", _
            "925-0562", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "栢木", _
            "925-0563", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "稲敷", _
            "925-0564", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "酒見", _
            "925-0565", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "香能", _
            "925-0566", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "西海風戸", _
            "925-0571", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "西海風無", _
            "925-0572", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "西海千ノ浦", _
            "925-0573", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "西海久喜", _
            "925-0574", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "赤崎", _
            "925-0575", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "小窪", _
            "925-0576", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "鹿頭", _
            "925-0577", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "笹波", _
            "925-0578", _
            "石川県" & vbTab & "羽咋郡志賀町" & vbTab & "前浜", _
            "925-0601", _
            "石川県" & vbTab & "羽咋市" & vbTab & "菅池町", _
            "925-0602", _
            "石川県" & vbTab & "羽咋市" & vbTab & "千石町", _
            "925-0603", _
            "石川県" & vbTab & "羽咋市" & vbTab & "福水町", _
            "925-0604", _
            "石川県" & vbTab & "羽咋市" & vbTab & "白石町", _
            "925-0605", _
            "石川県" & vbTab & "羽咋市" & vbTab & "宇土野町", _
            "925-0606", _
            "石川県" & vbTab & "羽咋市" & vbTab & "白瀬町", _
            "925-0607", _
            "石川県" & vbTab & "羽咋市" & vbTab & "上白瀬町", _
            "925-0608", _
            "石川県" & vbTab & "羽咋市" & vbTab & "神子原町", _
            "925-0611", _
            "石川県" & vbTab & "羽咋市" & vbTab & "上江町", _
            "925-0612", _
            "石川県" & vbTab & "羽咋市" & vbTab & "垣内田町", _
            "925-0613", _
            "石川県" & vbTab & "羽咋市" & vbTab & "飯山町", _
            "925-0614", _
            "石川県" & vbTab & "羽咋市" & vbTab & "中川町", _
            "925-0615", _
            "石川県" & vbTab & "羽咋市" & vbTab & "千代町", _
            "925-0616", _
            "石川県" & vbTab & "羽咋市" & vbTab & "四町", _
            "925-0617", _
            "石川県" & vbTab & "羽咋市" & vbTab & "円井町", _
            "925-0621", _
            "石川県" & vbTab & "羽咋市" & vbTab & "菱分町", _
            "925-0622", _
            "石川県" & vbTab & "羽咋市" & vbTab & "堀替新町", _
            "925-0623", _
            "石川県" & vbTab & "羽咋市" & vbTab & "本江町", _
            "925-0624", _
            "石川県" & vbTab & "羽咋市" & vbTab & "志々見町", _
            "925-0625", _
            "石川県" & vbTab & "羽咋市" & vbTab & "尾長町", _
            "925-0626", _
            "石川県" & vbTab & "羽咋市" & vbTab & "千田町" _
            }
        ' The 925 array is passed to yubinSub in the same way as the 924 one, duplicate 925-0452
        ' pairs included. yubinSub's return value becomes this method's result with no change.
        Return yubinSub(utilCode, ret)
    End Function
End Class
