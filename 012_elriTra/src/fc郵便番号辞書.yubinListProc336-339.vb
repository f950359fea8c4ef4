' Maps postal codes in the 336 to 339 ranges to tab-separated address text. Each function handles
' one three-digit prefix. It builds a flat string array in which a code is always followed by its
' address, then passes that array and the caller's code to yubinSub and returns whatever yubinSub
' returns. The class keeps no state between calls, so the four functions do not depend on each
' other or on call order. Every address value has three fields in order: prefecture, city and
' ward, town, joined by vbTab.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Handles the 336 prefix, which covers two wards in one table. Codes 336-0000 to 336-0043
    ''' carry one ward name and codes from 336-0900 carry another, so the ward cannot be inferred
    ''' from the prefix alone; it comes only from the matched entry. The iCode argument goes
    ''' straight to yubinSub unchanged, so any trimming or hyphen handling must happen there or in
    ''' the caller.
    ''' </summary>
    Private Function yubinListProc336(ByVal iCode As String) As String
        ' Holds 58 code and address pairs, so 116 elements, and the even/odd pairing must be kept
        ' when entries are edited. A lone extra or missing element would shift every later code
        ' into an address slot. Example: element 2 is "336-0015" and element 3 is its address;
        ' split on vbTab, that address gives three fields, the last being the town. The array is
        ' allocated again on each call because it is a local built with New.
        Dim prmBangoArray() As String = New String() _
        {
            "336-0000", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "",
            "336-0015", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "太田窪",
            "336-0016", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "大谷場",
            "336-0017", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "南浦和",
            "336-0018", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "南本町",
            "336-0021", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "別所",
            "336-0022", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "白幡",
            "336-0023", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "神明",
            "336-0024", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "根岸",
            "336-0025", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "文蔵",
            "336-0026", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "辻",
            "336-0027", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "沼影",
            "336-0031", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "鹿手袋",
            "336-0032", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "四谷",
            "336-0033", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "曲本",
            "336-0034", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "内谷",
            "336-0035", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "松本",
            "336-0036", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "堤外",
            "336-0038", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "関",
            "336-0041", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "広ケ谷戸",
            "336-0042", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "大谷口",
            "336-0043", "埼玉県" & vbTab & "さいたま市南区" & vbTab & "円正寺",
            "336-0900", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "",
            "336-0903", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "山崎",
            "336-0905", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "大道",
            "336-0906", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "三浦",
            "336-0907", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "道祖土",
            "336-0911", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "三室",
            "336-0912", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "馬場",
            "336-0913", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "新宿",
            "336-0914", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "宮後",
            "336-0915", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "見沼",
            "336-0916", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "宮本",
            "336-0917", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "芝原",
            "336-0918", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "松木",
            "336-0921", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "井沼方",
            "336-0922", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "大牧",
            "336-0923", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "大間木",
            "336-0924", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "蓮見新田",
            "336-0925", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "下山口新田",
            "336-0926", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "東浦和",
            "336-0931", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "原山",
            "336-0932", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "中尾",
            "336-0934", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "大谷口",
            "336-0936", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "太田窪",
            "336-0961", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "玄蕃新田",
            "336-0962", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "下野田",
            "336-0963", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "大門",
            "336-0964", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "東大門",
            "336-0965", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "間宮",
            "336-0966", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "北原",
            "336-0971", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "高畑",
            "336-0972", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "中野田",
            "336-0973", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "南部領辻",
            "336-0974", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "大崎",
            "336-0975", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "代山",
            "336-0976", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "寺山",
            "336-0977", "埼玉県" & vbTab & "さいたま市緑区" & vbTab & "上野田"
    }

        ' The ward-level rows 336-0000 and 336-0900 end in an empty third field, so a caller
        ' splitting the result on vbTab still gets three fields, the last one empty. Two town
        ' names appear under both wards with different codes (for example 336-0042 and 336-0934),
        ' so entries must stay keyed by code, not by town text.
        Return yubinSub(iCode, prmBangoArray)
    End Function
    ''' <summary>
    ''' Handles the 337 prefix, and all of its entries share a single ward. The shape matches the
    ''' other functions: build the pair array, then delegate to yubinSub with the unchanged iCode.
    ''' </summary>
    Private Function yubinListProc337(ByVal iCode As String) As String
        ' Holds 38 pairs in ascending code order, starting with the ward-level row 337-0000, whose
        ' town field is empty. The numbering has gaps: for example 337-0009 and 337-0010 are
        ' absent, and codes jump from 0008 to 0011. A code in such a gap has no pair here at all,
        ' so the result for it depends entirely on how yubinSub treats an unmatched code.
        Dim prmBangoArray() As String = New String() _
        {
            "337-0000", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "",
            "337-0001", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "丸ケ崎",
            "337-0002", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "春野",
            "337-0003", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "深作",
            "337-0004", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "卸町",
            "337-0005", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "小深作",
            "337-0006", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "島町",
            "337-0007", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "丸ケ崎町",
            "337-0008", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "春岡",
            "337-0011", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "宮ケ谷塔",
            "337-0012", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "東宮下",
            "337-0013", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "新堤",
            "337-0014", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "大谷",
            "337-0015", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "蓮沼",
            "337-0016", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "東門前",
            "337-0017", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "風渡野",
            "337-0021", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "膝子",
            "337-0022", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "加田屋",
            "337-0023", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "片柳東",
            "337-0024", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "片柳",
            "337-0025", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "山",
            "337-0026", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "染谷",
            "337-0027", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "加田屋新田",
            "337-0031", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "笹丸",
            "337-0032", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "東新井",
            "337-0033", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "御蔵",
            "337-0034", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "西山村新田",
            "337-0035", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "西山新田",
            "337-0036", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "見山",
            "337-0041", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "南中丸",
            "337-0042", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "南中野",
            "337-0043", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "中川",
            "337-0044", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "上山口新田",
            "337-0045", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "新右エ門新田",
            "337-0051", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "東大宮",
            "337-0052", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "堀崎町",
            "337-0053", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "大和田町",
            "337-0054", "埼玉県" & vbTab & "さいたま市見沼区" & vbTab & "砂町"
    }

        ' The value passed back is yubinSub's result as is; this function adds no formatting or
        ' fallback of its own.
        Return yubinSub(iCode, prmBangoArray)
    End Function
    ''' <summary>
    ''' Handles the 338 prefix, which, like 336, splits between two wards. Codes 338-0001 to
    ''' 338-0014 belong to the first ward and codes from 338-0800 to the second.
    ''' </summary>
    Private Function yubinListProc338(ByVal iCode As String) As String
        ' Holds 32 pairs. Unlike the 336, 337 and 339 tables, this one has no 338-0000 row; its
        ' only empty-town row is 338-0800, which belongs to the second ward. An input of 338-0000
        ' therefore matches no pair, so code that expects a ward-level row for every prefix cannot
        ' rely on one here. Example: 338-0811 sits at element 24, and its address at element 25.
        Dim prmBangoArray() As String = New String() _
        {
            "338-0001", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "上落合",
            "338-0002", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "下落合",
            "338-0003", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "本町東",
            "338-0004", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "本町西",
            "338-0005", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "桜丘",
            "338-0006", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "八王子",
            "338-0007", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "円阿弥",
            "338-0011", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "新中里",
            "338-0012", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "大戸",
            "338-0013", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "鈴谷",
            "338-0014", "埼玉県" & vbTab & "さいたま市中央区" & vbTab & "上峰",
            "338-0800", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "",
            "338-0811", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "白鍬",
            "338-0812", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "神田",
            "338-0813", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "在家",
            "338-0814", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "宿",
            "338-0815", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "五関",
            "338-0816", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "塚本",
            "338-0817", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "昭和",
            "338-0821", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "山久保",
            "338-0822", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "中島",
            "338-0823", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "栄和",
            "338-0824", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "上大久保",
            "338-0825", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "下大久保",
            "338-0826", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "大久保領家",
            "338-0831", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "南元宿",
            "338-0832", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "西堀",
            "338-0833", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "桜田",
            "338-0834", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "新開",
            "338-0835", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "道場",
            "338-0836", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "町谷",
            "338-0837", "埼玉県" & vbTab & "さいたま市桜区" & vbTab & "田島"
    }

        ' Returns yubinSub's answer for the 338 table without changing it, so an empty-town match
        ' such as 338-0800 comes back with a trailing empty field after the second tab.
        Return yubinSub(iCode, prmBangoArray)
    End Function
    ''' <summary>
    ''' Handles the 339 prefix with a single ward, the largest of the four tables.
    ''' </summary>
    Private Function yubinListProc339(ByVal iCode As String) As String
        ' Holds 66 pairs in ascending order, from the ward-level row 339-0000 up to 339-0082, with
        ' gaps at each tens boundary such as 0010, 0020 and 0030. When adding a town, the code and
        ' its three-field tab-joined address must be inserted together to keep the alternating
        ' layout. Keeping the ascending order also matches the other three tables.
        Dim prmBangoArray() As String = New String() _
        {
            "339-0000", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "",
            "339-0001", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "鹿室",
            "339-0002", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "裏慈恩寺",
            "339-0003", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "小溝",
            "339-0004", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "徳力",
            "339-0005", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "東岩槻",
            "339-0006", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "上里",
            "339-0007", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "諏訪",
            "339-0008", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "表慈恩寺",
            "339-0009", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "慈恩寺",
            "339-0011", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "長宮",
            "339-0012", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "増長",
            "339-0013", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "大口",
            "339-0014", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "大戸",
            "339-0015", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "大谷",
            "339-0016", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "新方須賀",
            "339-0017", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "大森",
            "339-0018", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "大野島",
            "339-0021", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "末田",
            "339-0022", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "高曽根",
            "339-0023", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "野孫",
            "339-0024", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "釣上",
            "339-0025", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "釣上新田",
            "339-0026", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "尾ケ崎新田",
            "339-0027", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "尾ケ崎",
            "339-0031", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "飯塚",
            "339-0032", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "南下新井",
            "339-0033", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "黒谷",
            "339-0034", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "笹久保",
            "339-0035", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "笹久保新田",
            "339-0036", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "横根",
            "339-0037", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "浮谷",
            "339-0041", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "村国",
            "339-0042", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "府内",
            "339-0043", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "城南",
            "339-0044", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "真福寺",
            "339-0045", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "柏崎",
            "339-0046", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "谷下",
            "339-0047", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "原町",
            "339-0051", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "南平野",
            "339-0052", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "太田",
            "339-0053", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "城町",
            "339-0054", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "仲町",
            "339-0055", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "東町",
            "339-0056", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "加倉",
            "339-0057", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "本町",
            "339-0058", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "本丸",
            "339-0061", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "岩槻",
            "339-0062", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "南辻",
            "339-0063", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "美幸町",
            "339-0064", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "日の出町",
            "339-0065", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "宮町",
            "339-0066", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "愛宕町",
            "339-0067", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "西町",
            "339-0068", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "並木",
            "339-0069", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "箕輪",
            "339-0071", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "相野原",
            "339-0072", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "古ケ場",
            "339-0073", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "上野",
            "339-0074", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "本宿",
            "339-0075", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "金重",
            "339-0076", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "平林寺",
            "339-0077", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "馬込",
            "339-0078", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "掛",
            "339-0081", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "西原",
            "339-0082", "埼玉県" & vbTab & "さいたま市岩槻区" & vbTab & "西原台"
    }

        ' As in the other three functions, the lookup itself is left to yubinSub. This function
        ' only supplies the 339 data and passes iCode through unchanged.
        Return yubinSub(iCode, prmBangoArray)
    End Function

End Class
