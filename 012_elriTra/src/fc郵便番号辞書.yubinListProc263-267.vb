' Provides postal-code tables for the prefixes 263 through 267, with one private function per
' three-digit prefix. Each function builds a flat string array in which each code of the form
' NNN-NNNN is followed by its address. The address joins the prefecture, the city and ward, and
' the town name with tab characters. The function passes the caller's code and that array to
' yubinSub and returns yubinSub's result unchanged, so all matching and shaping of the answer
' happen there. The functions share no state, and each call builds its table anew.
Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Covers codes under prefix 263, all in 千葉市稲毛区, and hands the lookup itself to yubinSub.
    ''' </summary>
    Private Function yubinListProc263(iCode As String) As String

        ' Elements alternate between a code and its address, so codes sit at even indexes and each
        ' address at the next odd index. For example, 263-0000 is at index 0 with its address at
        ' 1, and 263-0002 is at 4 with its address at 5. The 263-0000 address ends in a trailing
        ' tab, so splitting it on vbTab gives three fields with an empty town.
        Dim wData() As String = {"263-0000", "千葉県" & vbTab & "千葉市稲毛区" & vbTab,
"263-0001", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "長沼原町",
"263-0002", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "山王町",
"263-0003", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "小深町",
"263-0004", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "六方町",
"263-0005", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "長沼町",
"263-0011", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "天台町",
"263-0012", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "萩台町",
"263-0013", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "千草台",
"263-0014", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "作草部町",
"263-0015", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "作草部",
"263-0016", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "天台",
"263-0021", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "轟町",
"263-0022", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "弥生町",
"263-0023", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "緑町",
"263-0024", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "穴川",
"263-0025", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "穴川町",
"263-0031", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "稲毛東",
"263-0032", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "稲毛台町",
"263-0033", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "稲丘町",
"263-0034", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "稲毛",
"263-0035", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "稲毛町",
"263-0041", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "黒砂台",
"263-0042", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "黒砂",
"263-0043", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "小仲台",
"263-0044", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "小中台町",
"263-0051", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "園生町",
"263-0052", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "あやめ台",
"263-0053", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "柏台",
"263-0054", "千葉県" & vbTab & "千葉市稲毛区" & vbTab & "宮野木町"}

        ' The array must keep strict code-then-address pairs. Inserting or dropping a single
        ' element would shift every later code onto an address slot.
        Return yubinSub(iCode, wData)
    End Function

    ''' <summary>
    ''' Covers prefix 264, all in 千葉市若葉区, and uses the same pairing layout and yubinSub call as the
    ''' 263 table.
    ''' </summary>
    Private Function yubinListProc264(iCode As String) As String

        ' Codes ascend but skip numbers: 264-0017 is followed by 264-0020, and 264-0021 by
        ' 264-0023. No code can therefore be derived from its position, and each one must be
        ' listed explicitly.
        Dim wData() As String = {"264-0000", "千葉県" & vbTab & "千葉市若葉区" & vbTab,
"264-0001", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "金親町",
"264-0002", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "千城台東",
"264-0003", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "千城台南",
"264-0004", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "千城台西",
"264-0005", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "千城台北",
"264-0006", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "小倉台",
"264-0007", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "小倉町",
"264-0011", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "大草町",
"264-0012", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "坂月町",
"264-0013", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "太田町",
"264-0014", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "北大宮台",
"264-0015", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "大宮台",
"264-0016", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "大宮町",
"264-0017", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "加曽利町",
"264-0020", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "貝塚",
"264-0021", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "若松町",
"264-0023", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "貝塚町",
"264-0024", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "高品町",
"264-0025", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "都賀",
"264-0026", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "西都賀",
"264-0027", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "若松台",
"264-0028", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "桜木",
"264-0029", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "桜木北",
"264-0031", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "愛生町",
"264-0032", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "みつわ台",
"264-0033", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "都賀の台",
"264-0034", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "原町",
"264-0035", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "東寺山町",
"264-0036", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "殿台町",
"264-0037", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "源町"}

        ' Passes the 264 table as built. Any result for a code absent from it depends entirely on
        ' yubinSub.
        Return yubinSub(iCode, wData)
    End Function

    ''' <summary>
    ''' Covers prefix 265. These addresses use the same ward, 千葉市若葉区, as the 264 table, so the ward
    ''' alone does not identify the prefix.
    ''' </summary>
    Private Function yubinListProc265(iCode As String) As String

        ' Unlike the 263, 264 and 266 tables, this one has no NNN-0000 entry with an empty town
        ' field. Its first pair is 265-0041, so a query for 265-0000 has no matching code here.
        Dim wData() As String = {"265-0041", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "富田町",
            "265-0042", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "古泉町",
            "265-0043", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "中田町",
            "265-0044", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "下泉町",
            "265-0045", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "上泉町",
            "265-0046", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "小間子町",
            "265-0051", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "中野町",
            "265-0052", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "和泉町",
            "265-0053", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "野呂町",
            "265-0061", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "高根町",
            "265-0062", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "川井町",
            "265-0063", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "五十土町",
            "265-0064", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "大広町",
            "265-0065", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "佐和町",
            "265-0066", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "多部田町",
            "265-0067", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "北谷津町",
            "265-0071", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "旦谷町",
            "265-0072", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "谷当町",
            "265-0073", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "更科町",
            "265-0074", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "御殿町",
            "265-0075", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "大井戸町",
            "265-0076", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "下田町",
            "265-0077", "千葉県" & vbTab & "千葉市若葉区" & vbTab & "御成台"}

        ' The array is built fresh on each call and discarded afterwards. Edits to it take effect
        ' only through this function.
        Return yubinSub(iCode, wData)
    End Function

    ''' <summary>
    ''' Covers prefix 266, all in 千葉市緑区.
    ''' </summary>
    Private Function yubinListProc266(iCode As String) As String

        ' Starts with a 266-0000 entry whose address ends in a bare tab, like the 263 and 264
        ' tables. Codes then run 0001 to 0007, jump to 0011, and skip 0012 and 0013.
        Dim wData() As String = {"266-0000", "千葉県" & vbTab & "千葉市緑区" & vbTab,
            "266-0001", "千葉県" & vbTab & "千葉市緑区" & vbTab & "東山科町",
            "266-0002", "千葉県" & vbTab & "千葉市緑区" & vbTab & "平山町",
            "266-0003", "千葉県" & vbTab & "千葉市緑区" & vbTab & "高田町",
            "266-0004", "千葉県" & vbTab & "千葉市緑区" & vbTab & "平川町",
            "266-0005", "千葉県" & vbTab & "千葉市緑区" & vbTab & "誉田町",
            "266-0006", "千葉県" & vbTab & "千葉市緑区" & vbTab & "大膳野町",
            "266-0007", "千葉県" & vbTab & "千葉市緑区" & vbTab & "辺田町",
            "266-0011", "千葉県" & vbTab & "千葉市緑区" & vbTab & "鎌取町",
            "266-0014", "千葉県" & vbTab & "千葉市緑区" & vbTab & "大金沢町",
            "266-0015", "千葉県" & vbTab & "千葉市緑区" & vbTab & "小金沢町",
            "266-0016", "千葉県" & vbTab & "千葉市緑区" & vbTab & "椎名崎町",
            "266-0021", "千葉県" & vbTab & "千葉市緑区" & vbTab & "刈田子町",
            "266-0022", "千葉県" & vbTab & "千葉市緑区" & vbTab & "富岡町",
            "266-0023", "千葉県" & vbTab & "千葉市緑区" & vbTab & "茂呂町",
            "266-0024", "千葉県" & vbTab & "千葉市緑区" & vbTab & "中西町",
            "266-0025", "千葉県" & vbTab & "千葉市緑区" & vbTab & "落井町",
            "266-0026", "千葉県" & vbTab & "千葉市緑区" & vbTab & "古市場町",
            "266-0031", "千葉県" & vbTab & "千葉市緑区" & vbTab & "おゆみ野",
            "266-0032", "千葉県" & vbTab & "千葉市緑区" & vbTab & "おゆみ野中央",
            "266-0033", "千葉県" & vbTab & "千葉市緑区" & vbTab & "おゆみ野南",
            "266-0034", "千葉県" & vbTab & "千葉市緑区" & vbTab & "おゆみ野有吉"}

        ' Hands the 266 table to yubinSub in the same way as the other prefixes.
        Return yubinSub(iCode, wData)
    End Function

    ''' <summary>
    ''' Covers prefix 267, also in 千葉市緑区, so codes from both 266 and 267 resolve to the same ward.
    ''' </summary>
    Private Function yubinListProc267(iCode As String) As String

        ' Like the 265 table, this one has no NNN-0000 entry and begins at 267-0051. Its codes
        ' fall in the 0051–0057 and 0061–0067 ranges.
        Dim wData() As String = {"267-0051", "千葉県" & vbTab & "千葉市緑区" & vbTab & "上大和田町",
            "267-0052", "千葉県" & vbTab & "千葉市緑区" & vbTab & "下大和田町",
            "267-0053", "千葉県" & vbTab & "千葉市緑区" & vbTab & "高津戸町",
            "267-0054", "千葉県" & vbTab & "千葉市緑区" & vbTab & "大高町",
            "267-0055", "千葉県" & vbTab & "千葉市緑区" & vbTab & "越智町",
            "267-0056", "千葉県" & vbTab & "千葉市緑区" & vbTab & "大野台",
            "267-0057", "千葉県" & vbTab & "千葉市緑区" & vbTab & "大木戸町",
            "267-0061", "千葉県" & vbTab & "千葉市緑区" & vbTab & "土気町",
            "267-0062", "千葉県" & vbTab & "千葉市緑区" & vbTab & "小食土町",
            "267-0063", "千葉県" & vbTab & "千葉市緑区" & vbTab & "小山町",
            "267-0064", "千葉県" & vbTab & "千葉市緑区" & vbTab & "板倉町",
            "267-0065", "千葉県" & vbTab & "千葉市緑区" & vbTab & "大椎町",
            "267-0066", "千葉県" & vbTab & "千葉市緑区" & vbTab & "あすみが丘",
            "267-0067", "千葉県" & vbTab & "千葉市緑区" & vbTab & "あすみが丘東"}

        ' Returns yubinSub's result for the 267 table without further processing.
        Return yubinSub(iCode, wData)
    End Function

End Class
