' Maps seven-digit codes of the form NNN-NNNN, all with the prefixes 556 to 562, to a prefecture,
' city and town string whose three fields are joined by tabs. Each method covers one three-digit
' prefix. It builds a local flat String array of alternating code and address entries, hands that
' array and the caller's code to yubinSub, and returns yubinSub's result unchanged. The methods
' share no state, because each array is a local that is rebuilt on every call, so they can be
' called in any order. Every address in these lists is in 大阪府.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Covers the prefix 556, which is the prefix of every code in its list. iCode is not checked
    ''' or trimmed here: an empty, Nothing or differently formatted value reaches yubinSub exactly
    ''' as the caller passed it.
    ''' </summary>
    Private Function yubinListProc556(ByVal iCode As String) As String

        ' Holds 24 code/address pairs in 48 elements. Codes sit at even indices 0 to 46, and each
        ' address sits at the next odd index. For example, list(2) is "556-0001" and list(3) is
        ' 大阪府, a tab, 大阪市浪速区, a tab, then 下寺. The -0000 entry has an empty third field, so its
        ' address ends with the tab that follows the city.
        Dim list() As String = {
            "556-0000", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "",
            "556-0001", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "下寺",
            "556-0002", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "恵美須東",
            "556-0003", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "恵美須西",
            "556-0004", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "日本橋西",
            "556-0005", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "日本橋",
            "556-0006", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "日本橋東",
            "556-0011", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "難波中",
            "556-0012", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "敷津東",
            "556-0013", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "戎本町",
            "556-0014", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "大国",
            "556-0015", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "敷津西",
            "556-0016", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "元町",
            "556-0017", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "湊町",
            "556-0020", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "立葉",
            "556-0021", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "幸町",
            "556-0022", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "桜川",
            "556-0023", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "稲荷",
            "556-0024", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "塩草",
            "556-0025", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "浪速東",
            "556-0026", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "浪速西",
            "556-0027", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "木津川",
            "556-0028", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "久保吉",
            "556-0029", "大阪府" & vbTab & "大阪市浪速区" & vbTab & "芦原"
        }

        ' The array is passed whole, so yubinSub sees the same pairing of even-index codes and
        ' odd-index addresses. Whatever yubinSub yields for a code that is absent from this list
        ' is also what this method yields.
        Return yubinSub(iCode, list)

    End Function
    ''' <summary>
    ''' Covers the prefix 557 with the same shape as yubinListProc556. Only the array contents
    ''' differ, so a change to how entries are laid out must be made in every method of this file
    ''' alike.
    ''' </summary>
    Private Function yubinListProc557(ByVal iCode As String) As String

        ' Holds 33 pairs in 66 elements, so the last code, 557-0063, is at index 64 and its
        ' address is at index 65. Codes rise in blocks with gaps between them: 0004 is followed by
        ' 0011, so codes 557-0005 to 557-0010 have no pair in this array.
        Dim list() As String = {
            "557-0000", "大阪府" & vbTab & "大阪市西成区" & vbTab & "",
            "557-0001", "大阪府" & vbTab & "大阪市西成区" & vbTab & "山王",
            "557-0002", "大阪府" & vbTab & "大阪市西成区" & vbTab & "太子",
            "557-0003", "大阪府" & vbTab & "大阪市西成区" & vbTab & "天下茶屋北",
            "557-0004", "大阪府" & vbTab & "大阪市西成区" & vbTab & "萩之茶屋",
            "557-0011", "大阪府" & vbTab & "大阪市西成区" & vbTab & "天下茶屋東",
            "557-0012", "大阪府" & vbTab & "大阪市西成区" & vbTab & "聖天下",
            "557-0013", "大阪府" & vbTab & "大阪市西成区" & vbTab & "天神ノ森",
            "557-0014", "大阪府" & vbTab & "大阪市西成区" & vbTab & "天下茶屋",
            "557-0015", "大阪府" & vbTab & "大阪市西成区" & vbTab & "花園南",
            "557-0016", "大阪府" & vbTab & "大阪市西成区" & vbTab & "花園北",
            "557-0021", "大阪府" & vbTab & "大阪市西成区" & vbTab & "北開",
            "557-0022", "大阪府" & vbTab & "大阪市西成区" & vbTab & "中開",
            "557-0023", "大阪府" & vbTab & "大阪市西成区" & vbTab & "南開",
            "557-0024", "大阪府" & vbTab & "大阪市西成区" & vbTab & "出城",
            "557-0025", "大阪府" & vbTab & "大阪市西成区" & vbTab & "長橋",
            "557-0031", "大阪府" & vbTab & "大阪市西成区" & vbTab & "鶴見橋",
            "557-0032", "大阪府" & vbTab & "大阪市西成区" & vbTab & "旭",
            "557-0033", "大阪府" & vbTab & "大阪市西成区" & vbTab & "梅南",
            "557-0034", "大阪府" & vbTab & "大阪市西成区" & vbTab & "松",
            "557-0041", "大阪府" & vbTab & "大阪市西成区" & vbTab & "岸里",
            "557-0042", "大阪府" & vbTab & "大阪市西成区" & vbTab & "岸里東",
            "557-0043", "大阪府" & vbTab & "大阪市西成区" & vbTab & "玉出東",
            "557-0044", "大阪府" & vbTab & "大阪市西成区" & vbTab & "玉出中",
            "557-0045", "大阪府" & vbTab & "大阪市西成区" & vbTab & "玉出西",
            "557-0051", "大阪府" & vbTab & "大阪市西成区" & vbTab & "橘",
            "557-0052", "大阪府" & vbTab & "大阪市西成区" & vbTab & "潮路",
            "557-0053", "大阪府" & vbTab & "大阪市西成区" & vbTab & "千本北",
            "557-0054", "大阪府" & vbTab & "大阪市西成区" & vbTab & "千本中",
            "557-0055", "大阪府" & vbTab & "大阪市西成区" & vbTab & "千本南",
            "557-0061", "大阪府" & vbTab & "大阪市西成区" & vbTab & "北津守",
            "557-0062", "大阪府" & vbTab & "大阪市西成区" & vbTab & "津守",
            "557-0063", "大阪府" & vbTab & "大阪市西成区" & vbTab & "南津守"
        }

        ' Returns yubinSub's result without any change of its own.
        Return yubinSub(iCode, list)

    End Function
    ''' <summary>
    ''' Covers the prefix 558 in the same way as the methods above it. All of its entries share the
    ''' city field 大阪市住吉区.
    ''' </summary>
    Private Function yubinListProc558(ByVal iCode As String) As String

        ' Holds 30 pairs in 60 elements. New entries must be added as a code and its address
        ' together. Inserting only one element would move every later code onto an odd index and
        ' pair each later address with the wrong neighbour.
        Dim list() As String = {
            "558-0000", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "",
            "558-0001", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "大領",
            "558-0002", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "長居西",
            "558-0003", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "長居",
            "558-0004", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "長居東",
            "558-0011", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "苅田",
            "558-0012", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "庭井",
            "558-0013", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "我孫子東",
            "558-0014", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "我孫子",
            "558-0015", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "我孫子西",
            "558-0021", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "浅香",
            "558-0022", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "杉本",
            "558-0023", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "山之内",
            "558-0024", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "山之内元町",
            "558-0031", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "沢之町",
            "558-0032", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "遠里小野",
            "558-0033", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "清水丘",
            "558-0041", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "南住吉",
            "558-0042", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "殿辻",
            "558-0043", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "墨江",
            "558-0044", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "長峡町",
            "558-0045", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "住吉",
            "558-0046", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "上住吉",
            "558-0047", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "千躰",
            "558-0051", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "東粉浜",
            "558-0052", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "帝塚山西",
            "558-0053", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "帝塚山中",
            "558-0054", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "帝塚山東",
            "558-0055", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "万代",
            "558-0056", "大阪府" & vbTab & "大阪市住吉区" & vbTab & "万代東"
        }

        ' Passes iCode and the local array to yubinSub unchanged.
        Return yubinSub(iCode, list)

    End Function
    ''' <summary>
    ''' Covers the prefix 559. Its city field is 大阪市住之江区 throughout.
    ''' </summary>
    Private Function yubinListProc559(ByVal iCode As String) As String

        ' Holds 25 pairs in 50 elements, running from 559-0000 to 559-0034. Within each address
        ' the prefecture comes first, the city second and the town third. Only the -0000 entry
        ' leaves the town empty.
        Dim list() As String = {
            "559-0000", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "",
            "559-0001", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "粉浜",
            "559-0002", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "浜口東",
            "559-0003", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "安立",
            "559-0004", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "住之江",
            "559-0005", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "西住之江",
            "559-0006", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "浜口西",
            "559-0007", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "粉浜西",
            "559-0011", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "北加賀屋",
            "559-0012", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "東加賀屋",
            "559-0013", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "御崎",
            "559-0014", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "北島",
            "559-0015", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "南加賀屋",
            "559-0016", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "西加賀屋",
            "559-0017", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "中加賀屋",
            "559-0021", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "柴谷",
            "559-0022", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "緑木",
            "559-0023", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "泉",
            "559-0024", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "新北島",
            "559-0025", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "平林南",
            "559-0026", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "平林北",
            "559-0031", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "南港東",
            "559-0032", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "南港南",
            "559-0033", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "南港中",
            "559-0034", "大阪府" & vbTab & "大阪市住之江区" & vbTab & "南港北"
        }

        ' Returns what yubinSub produces for iCode against these 25 pairs.
        Return yubinSub(iCode, list)

    End Function
    ''' <summary>
    ''' Covers the prefix 560, whose entries all name the city 豊中市. That city also appears in the
    ''' 561 list, so its towns are spread across two methods.
    ''' </summary>
    Private Function yubinListProc560(ByVal iCode As String) As String

        ' Holds 41 pairs in 82 elements. After 560-0056 the codes jump straight to 560-0081, so
        ' 0057 to 0080 have no pair here. The final code, 560-0085, is at index 80 and its address
        ' is at index 81.
        Dim list() As String = {
            "560-0000", "大阪府" & vbTab & "豊中市" & vbTab & "",
            "560-0001", "大阪府" & vbTab & "豊中市" & vbTab & "北緑丘",
            "560-0002", "大阪府" & vbTab & "豊中市" & vbTab & "緑丘",
            "560-0003", "大阪府" & vbTab & "豊中市" & vbTab & "東豊中町",
            "560-0004", "大阪府" & vbTab & "豊中市" & vbTab & "少路",
            "560-0005", "大阪府" & vbTab & "豊中市" & vbTab & "西緑丘",
            "560-0011", "大阪府" & vbTab & "豊中市" & vbTab & "上野西",
            "560-0012", "大阪府" & vbTab & "豊中市" & vbTab & "上野坂",
            "560-0013", "大阪府" & vbTab & "豊中市" & vbTab & "上野東",
            "560-0014", "大阪府" & vbTab & "豊中市" & vbTab & "熊野町",
            "560-0015", "大阪府" & vbTab & "豊中市" & vbTab & "赤阪",
            "560-0016", "大阪府" & vbTab & "豊中市" & vbTab & "栗ケ丘町",
            "560-0021", "大阪府" & vbTab & "豊中市" & vbTab & "本町",
            "560-0022", "大阪府" & vbTab & "豊中市" & vbTab & "北桜塚",
            "560-0023", "大阪府" & vbTab & "豊中市" & vbTab & "岡上の町",
            "560-0024", "大阪府" & vbTab & "豊中市" & vbTab & "末広町",
            "560-0025", "大阪府" & vbTab & "豊中市" & vbTab & "立花町",
            "560-0026", "大阪府" & vbTab & "豊中市" & vbTab & "玉井町",
            "560-0031", "大阪府" & vbTab & "豊中市" & vbTab & "蛍池北町",
            "560-0032", "大阪府" & vbTab & "豊中市" & vbTab & "蛍池東町",
            "560-0033", "大阪府" & vbTab & "豊中市" & vbTab & "蛍池中町",
            "560-0034", "大阪府" & vbTab & "豊中市" & vbTab & "蛍池南町",
            "560-0035", "大阪府" & vbTab & "豊中市" & vbTab & "箕輪",
            "560-0036", "大阪府" & vbTab & "豊中市" & vbTab & "蛍池西町",
            "560-0041", "大阪府" & vbTab & "豊中市" & vbTab & "清風荘",
            "560-0042", "大阪府" & vbTab & "豊中市" & vbTab & "石橋麻田町",
            "560-0043", "大阪府" & vbTab & "豊中市" & vbTab & "待兼山町",
            "560-0044", "大阪府" & vbTab & "豊中市" & vbTab & "刀根山元町",
            "560-0045", "大阪府" & vbTab & "豊中市" & vbTab & "刀根山",
            "560-0046", "大阪府" & vbTab & "豊中市" & vbTab & "千里園",
            "560-0051", "大阪府" & vbTab & "豊中市" & vbTab & "永楽荘",
            "560-0052", "大阪府" & vbTab & "豊中市" & vbTab & "春日町",
            "560-0053", "大阪府" & vbTab & "豊中市" & vbTab & "向丘",
            "560-0054", "大阪府" & vbTab & "豊中市" & vbTab & "桜の町",
            "560-0055", "大阪府" & vbTab & "豊中市" & vbTab & "柴原町",
            "560-0056", "大阪府" & vbTab & "豊中市" & vbTab & "宮山町",
            "560-0081", "大阪府" & vbTab & "豊中市" & vbTab & "新千里北町",
            "560-0082", "大阪府" & vbTab & "豊中市" & vbTab & "新千里東町",
            "560-0083", "大阪府" & vbTab & "豊中市" & vbTab & "新千里西町",
            "560-0084", "大阪府" & vbTab & "豊中市" & vbTab & "新千里南町",
            "560-0085", "大阪府" & vbTab & "豊中市" & vbTab & "上新田"
        }

        ' Hands the array to yubinSub, just as the other methods do.
        Return yubinSub(iCode, list)

    End Function
    ''' <summary>
    ''' Covers the prefix 561. Unlike every other list in this file, it has no -0000 entry. Its
    ''' codes start at 561-0801, so no entry here has an empty town field.
    ''' </summary>
    Private Function yubinListProc561(ByVal iCode As String) As String

        ' Holds 64 pairs in 128 elements, from 561-0801 at index 0 to 561-0894 at index 126, with
        ' its address at 127. Every code ends in a digit from 1 to 9 within each block of ten, for
        ' example 0829 followed by 0831, so codes ending in 0 are absent.
        Dim list() As String = {
            "561-0801", "大阪府" & vbTab & "豊中市" & vbTab & "曽根西町",
            "561-0802", "大阪府" & vbTab & "豊中市" & vbTab & "曽根東町",
            "561-0803", "大阪府" & vbTab & "豊中市" & vbTab & "城山町",
            "561-0804", "大阪府" & vbTab & "豊中市" & vbTab & "曽根南町",
            "561-0805", "大阪府" & vbTab & "豊中市" & vbTab & "原田南",
            "561-0806", "大阪府" & vbTab & "豊中市" & vbTab & "原田西町",
            "561-0807", "大阪府" & vbTab & "豊中市" & vbTab & "原田中",
            "561-0808", "大阪府" & vbTab & "豊中市" & vbTab & "原田元町",
            "561-0811", "大阪府" & vbTab & "豊中市" & vbTab & "若竹町",
            "561-0812", "大阪府" & vbTab & "豊中市" & vbTab & "北条町",
            "561-0813", "大阪府" & vbTab & "豊中市" & vbTab & "小曽根",
            "561-0814", "大阪府" & vbTab & "豊中市" & vbTab & "豊南町東",
            "561-0815", "大阪府" & vbTab & "豊中市" & vbTab & "豊南町南",
            "561-0816", "大阪府" & vbTab & "豊中市" & vbTab & "豊南町西",
            "561-0817", "大阪府" & vbTab & "豊中市" & vbTab & "浜",
            "561-0821", "大阪府" & vbTab & "豊中市" & vbTab & "日出町",
            "561-0822", "大阪府" & vbTab & "豊中市" & vbTab & "三国",
            "561-0823", "大阪府" & vbTab & "豊中市" & vbTab & "神州町",
            "561-0824", "大阪府" & vbTab & "豊中市" & vbTab & "大島町",
            "561-0825", "大阪府" & vbTab & "豊中市" & vbTab & "二葉町",
            "561-0826", "大阪府" & vbTab & "豊中市" & vbTab & "島江町",
            "561-0827", "大阪府" & vbTab & "豊中市" & vbTab & "大黒町",
            "561-0828", "大阪府" & vbTab & "豊中市" & vbTab & "三和町",
            "561-0829", "大阪府" & vbTab & "豊中市" & vbTab & "千成町",
            "561-0831", "大阪府" & vbTab & "豊中市" & vbTab & "庄内東町",
            "561-0832", "大阪府" & vbTab & "豊中市" & vbTab & "庄内西町",
            "561-0833", "大阪府" & vbTab & "豊中市" & vbTab & "庄内幸町",
            "561-0834", "大阪府" & vbTab & "豊中市" & vbTab & "庄内栄町",
            "561-0835", "大阪府" & vbTab & "豊中市" & vbTab & "庄本町",
            "561-0836", "大阪府" & vbTab & "豊中市" & vbTab & "庄内宝町",
            "561-0841", "大阪府" & vbTab & "豊中市" & vbTab & "名神口",
            "561-0842", "大阪府" & vbTab & "豊中市" & vbTab & "今在家町",
            "561-0843", "大阪府" & vbTab & "豊中市" & vbTab & "上津島",
            "561-0844", "大阪府" & vbTab & "豊中市" & vbTab & "利倉西",
            "561-0845", "大阪府" & vbTab & "豊中市" & vbTab & "利倉",
            "561-0846", "大阪府" & vbTab & "豊中市" & vbTab & "利倉東",
            "561-0851", "大阪府" & vbTab & "豊中市" & vbTab & "服部元町",
            "561-0852", "大阪府" & vbTab & "豊中市" & vbTab & "服部本町",
            "561-0853", "大阪府" & vbTab & "豊中市" & vbTab & "服部南町",
            "561-0854", "大阪府" & vbTab & "豊中市" & vbTab & "稲津町",
            "561-0855", "大阪府" & vbTab & "豊中市" & vbTab & "野田町",
            "561-0856", "大阪府" & vbTab & "豊中市" & vbTab & "穂積",
            "561-0857", "大阪府" & vbTab & "豊中市" & vbTab & "服部寿町",
            "561-0858", "大阪府" & vbTab & "豊中市" & vbTab & "服部西町",
            "561-0859", "大阪府" & vbTab & "豊中市" & vbTab & "服部豊町",
            "561-0861", "大阪府" & vbTab & "豊中市" & vbTab & "東泉丘",
            "561-0862", "大阪府" & vbTab & "豊中市" & vbTab & "西泉丘",
            "561-0863", "大阪府" & vbTab & "豊中市" & vbTab & "広田町",
            "561-0864", "大阪府" & vbTab & "豊中市" & vbTab & "夕日丘",
            "561-0865", "大阪府" & vbTab & "豊中市" & vbTab & "旭丘",
            "561-0871", "大阪府" & vbTab & "豊中市" & vbTab & "東寺内町",
            "561-0872", "大阪府" & vbTab & "豊中市" & vbTab & "寺内",
            "561-0873", "大阪府" & vbTab & "豊中市" & vbTab & "服部緑地",
            "561-0874", "大阪府" & vbTab & "豊中市" & vbTab & "長興寺南",
            "561-0875", "大阪府" & vbTab & "豊中市" & vbTab & "長興寺北",
            "561-0881", "大阪府" & vbTab & "豊中市" & vbTab & "中桜塚",
            "561-0882", "大阪府" & vbTab & "豊中市" & vbTab & "南桜塚",
            "561-0883", "大阪府" & vbTab & "豊中市" & vbTab & "岡町南",
            "561-0884", "大阪府" & vbTab & "豊中市" & vbTab & "岡町北",
            "561-0885", "大阪府" & vbTab & "豊中市" & vbTab & "岡町",
            "561-0891", "大阪府" & vbTab & "豊中市" & vbTab & "走井",
            "561-0892", "大阪府" & vbTab & "豊中市" & vbTab & "山ノ上町",
            "561-0893", "大阪府" & vbTab & "豊中市" & vbTab & "宝山町",
            "561-0894", "大阪府" & vbTab & "豊中市" & vbTab & "勝部"
        }

        ' Returns yubinSub's result for iCode against this list, which has no -0000 entry.
        Return yubinSub(iCode, list)

    End Function
    ''' <summary>
    ''' Covers the prefix 562. All of its addresses use the city field 箕面市.
    ''' </summary>
    Private Function yubinListProc562(ByVal iCode As String) As String

        ' Holds 33 pairs in 66 elements, from 562-0000 at index 0 to 562-0046 at index 64, with
        ' its address at 65. As in the other lists, codes only ascend, and no code appears twice.
        Dim list() As String = {
            "562-0000", "大阪府" & vbTab & "箕面市" & vbTab & "",
            "562-0001", "大阪府" & vbTab & "箕面市" & vbTab & "箕面",
            "562-0002", "大阪府" & vbTab & "箕面市" & vbTab & "箕面公園",
            "562-0003", "大阪府" & vbTab & "箕面市" & vbTab & "西小路",
            "562-0004", "大阪府" & vbTab & "箕面市" & vbTab & "牧落",
            "562-0005", "大阪府" & vbTab & "箕面市" & vbTab & "新稲",
            "562-0006", "大阪府" & vbTab & "箕面市" & vbTab & "温泉町",
            "562-0011", "大阪府" & vbTab & "箕面市" & vbTab & "如意谷",
            "562-0012", "大阪府" & vbTab & "箕面市" & vbTab & "白島",
            "562-0013", "大阪府" & vbTab & "箕面市" & vbTab & "坊島",
            "562-0014", "大阪府" & vbTab & "箕面市" & vbTab & "萱野",
            "562-0015", "大阪府" & vbTab & "箕面市" & vbTab & "稲",
            "562-0021", "大阪府" & vbTab & "箕面市" & vbTab & "粟生間谷",
            "562-0022", "大阪府" & vbTab & "箕面市" & vbTab & "粟生間谷東",
            "562-0023", "大阪府" & vbTab & "箕面市" & vbTab & "粟生間谷西",
            "562-0024", "大阪府" & vbTab & "箕面市" & vbTab & "粟生新家",
            "562-0025", "大阪府" & vbTab & "箕面市" & vbTab & "粟生外院",
            "562-0026", "大阪府" & vbTab & "箕面市" & vbTab & "外院",
            "562-0027", "大阪府" & vbTab & "箕面市" & vbTab & "石丸",
            "562-0028", "大阪府" & vbTab & "箕面市" & vbTab & "彩都粟生南",
            "562-0029", "大阪府" & vbTab & "箕面市" & vbTab & "彩都粟生北",
            "562-0031", "大阪府" & vbTab & "箕面市" & vbTab & "小野原東",
            "562-0032", "大阪府" & vbTab & "箕面市" & vbTab & "小野原西",
            "562-0033", "大阪府" & vbTab & "箕面市" & vbTab & "今宮",
            "562-0034", "大阪府" & vbTab & "箕面市" & vbTab & "西宿",
            "562-0035", "大阪府" & vbTab & "箕面市" & vbTab & "船場東",
            "562-0036", "大阪府" & vbTab & "箕面市" & vbTab & "船場西",
            "562-0041", "大阪府" & vbTab & "箕面市" & vbTab & "桜",
            "562-0042", "大阪府" & vbTab & "箕面市" & vbTab & "百楽荘",
            "562-0043", "大阪府" & vbTab & "箕面市" & vbTab & "桜井",
            "562-0044", "大阪府" & vbTab & "箕面市" & vbTab & "半町",
            "562-0045", "大阪府" & vbTab & "箕面市" & vbTab & "瀬川",
            "562-0046", "大阪府" & vbTab & "箕面市" & vbTab & "桜ケ丘"
        }

        ' Like every method in this file, it ends by delegating to yubinSub with the caller's code
        ' and the freshly built array.
        Return yubinSub(iCode, list)

    End Function
End Class
