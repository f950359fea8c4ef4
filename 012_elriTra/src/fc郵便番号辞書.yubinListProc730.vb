' Supplies the address table for postcodes beginning 730 in Hiroshima's Naka ward and hands a
' lookup code to yubinSub together with that table. Its one method builds a flat string array of
' code and address pairs on every call, then returns whatever yubinSub yields for iCode without
' altering it.
Partial Public Class fc郵便番号辞書

    ''' <summary>
    ''' Takes the code to look up in iCode and is Private, so only code inside fc郵便番号辞書 can call it.
    ''' The table is rebuilt on each call, so an edit to the rows below takes effect with no other
    ''' setup.
    ''' </summary>
    Private Function yubinListProc730(ByVal iCode As String) As String

        ' Holds the value from yubinSub; nothing else assigns it.
        Dim rc As String

        ' Flat array of alternating entries: each even index holds a postcode in "730-NNNN" form,
        ' and the next odd index holds its address as prefecture, city and ward, and town joined
        ' by tabs. For example, index 2 is "730-0001" and index 3 is 広島県, tab, 広島市中区, tab, 白島北町.
        ' The 730-0000 entry ends with a tab and nothing after it, which leaves an empty town
        ' field. Entries run in ascending code order, and a new row must keep its code and address
        ' next to each other, or every later pair shifts by one slot.
        Dim wYubin() As String = {
        "730-0000", "広島県" & vbTab & "広島市中区" & vbTab,
"730-0001", "広島県" & vbTab & "広島市中区" & vbTab & "白島北町",
"730-0002", "広島県" & vbTab & "広島市中区" & vbTab & "白島中町",
"730-0003", "広島県" & vbTab & "広島市中区" & vbTab & "白島九軒町",
"730-0004", "広島県" & vbTab & "広島市中区" & vbTab & "東白島町",
"730-0005", "広島県" & vbTab & "広島市中区" & vbTab & "西白島町",
"730-0011", "広島県" & vbTab & "広島市中区" & vbTab & "基町",
"730-0012", "広島県" & vbTab & "広島市中区" & vbTab & "上八丁堀",
"730-0013", "広島県" & vbTab & "広島市中区" & vbTab & "八丁堀",
"730-0014", "広島県" & vbTab & "広島市中区" & vbTab & "上幟町",
"730-0015", "広島県" & vbTab & "広島市中区" & vbTab & "橋本町",
"730-0016", "広島県" & vbTab & "広島市中区" & vbTab & "幟町",
"730-0017", "広島県" & vbTab & "広島市中区" & vbTab & "鉄砲町",
"730-0021", "広島県" & vbTab & "広島市中区" & vbTab & "胡町",
"730-0022", "広島県" & vbTab & "広島市中区" & vbTab & "銀山町",
"730-0023", "広島県" & vbTab & "広島市中区" & vbTab & "弥生町",
"730-0024", "広島県" & vbTab & "広島市中区" & vbTab & "西平塚町",
"730-0025", "広島県" & vbTab & "広島市中区" & vbTab & "東平塚町",
"730-0026", "広島県" & vbTab & "広島市中区" & vbTab & "田中町",
"730-0027", "広島県" & vbTab & "広島市中区" & vbTab & "薬研堀",
"730-0028", "広島県" & vbTab & "広島市中区" & vbTab & "流川町",
"730-0029", "広島県" & vbTab & "広島市中区" & vbTab & "三川町",
"730-0031", "広島県" & vbTab & "広島市中区" & vbTab & "紙屋町",
"730-0032", "広島県" & vbTab & "広島市中区" & vbTab & "立町",
"730-0033", "広島県" & vbTab & "広島市中区" & vbTab & "堀川町",
"730-0034", "広島県" & vbTab & "広島市中区" & vbTab & "新天地",
"730-0035", "広島県" & vbTab & "広島市中区" & vbTab & "本通",
"730-0036", "広島県" & vbTab & "広島市中区" & vbTab & "袋町",
"730-0037", "広島県" & vbTab & "広島市中区" & vbTab & "中町",
"730-0041", "広島県" & vbTab & "広島市中区" & vbTab & "小町",
"730-0042", "広島県" & vbTab & "広島市中区" & vbTab & "国泰寺町",
"730-0043", "広島県" & vbTab & "広島市中区" & vbTab & "富士見町",
"730-0044", "広島県" & vbTab & "広島市中区" & vbTab & "宝町",
"730-0045", "広島県" & vbTab & "広島市中区" & vbTab & "鶴見町",
"730-0046", "広島県" & vbTab & "広島市中区" & vbTab & "昭和町",
"730-0047", "広島県" & vbTab & "広島市中区" & vbTab & "平野町",
"730-0048", "広島県" & vbTab & "広島市中区" & vbTab & "竹屋町",
"730-0049", "広島県" & vbTab & "広島市中区" & vbTab & "南竹屋町",
"730-0051", "広島県" & vbTab & "広島市中区" & vbTab & "大手町",
"730-0052", "広島県" & vbTab & "広島市中区" & vbTab & "千田町",
"730-0053", "広島県" & vbTab & "広島市中区" & vbTab & "東千田町",
"730-0054", "広島県" & vbTab & "広島市中区" & vbTab & "南千田東町",
"730-0055", "広島県" & vbTab & "広島市中区" & vbTab & "南千田西町",
"730-0801", "広島県" & vbTab & "広島市中区" & vbTab & "寺町",
"730-0802", "広島県" & vbTab & "広島市中区" & vbTab & "本川町",
"730-0803", "広島県" & vbTab & "広島市中区" & vbTab & "広瀬北町",
"730-0804", "広島県" & vbTab & "広島市中区" & vbTab & "広瀬町",
"730-0805", "広島県" & vbTab & "広島市中区" & vbTab & "十日市町",
"730-0806", "広島県" & vbTab & "広島市中区" & vbTab & "西十日市町",
"730-0811", "広島県" & vbTab & "広島市中区" & vbTab & "中島町",
"730-0812", "広島県" & vbTab & "広島市中区" & vbTab & "加古町",
"730-0813", "広島県" & vbTab & "広島市中区" & vbTab & "住吉町",
"730-0814", "広島県" & vbTab & "広島市中区" & vbTab & "羽衣町",
"730-0821", "広島県" & vbTab & "広島市中区" & vbTab & "吉島町",
"730-0822", "広島県" & vbTab & "広島市中区" & vbTab & "吉島東",
"730-0823", "広島県" & vbTab & "広島市中区" & vbTab & "吉島西",
"730-0824", "広島県" & vbTab & "広島市中区" & vbTab & "吉島新町",
"730-0825", "広島県" & vbTab & "広島市中区" & vbTab & "光南",
"730-0826", "広島県" & vbTab & "広島市中区" & vbTab & "南吉島",
"730-0831", "広島県" & vbTab & "広島市中区" & vbTab & "江波西",
"730-0832", "広島県" & vbTab & "広島市中区" & vbTab & "江波東",
"730-0833", "広島県" & vbTab & "広島市中区" & vbTab & "江波本町",
"730-0834", "広島県" & vbTab & "広島市中区" & vbTab & "江波二本松",
"730-0835", "広島県" & vbTab & "広島市中区" & vbTab & "江波南",
"730-0836", "広島県" & vbTab & "広島市中区" & vbTab & "江波栄町",
"730-0837", "広島県" & vbTab & "広島市中区" & vbTab & "江波沖町",
"730-0841", "広島県" & vbTab & "広島市中区" & vbTab & "舟入町",
"730-0842", "広島県" & vbTab & "広島市中区" & vbTab & "舟入中町",
"730-0843", "広島県" & vbTab & "広島市中区" & vbTab & "舟入本町",
"730-0844", "広島県" & vbTab & "広島市中区" & vbTab & "舟入幸町",
"730-0845", "広島県" & vbTab & "広島市中区" & vbTab & "舟入川口町",
"730-0846", "広島県" & vbTab & "広島市中区" & vbTab & "西川口町",
"730-0847", "広島県" & vbTab & "広島市中区" & vbTab & "舟入南",
"730-0851", "広島県" & vbTab & "広島市中区" & vbTab & "榎町",
"730-0852", "広島県" & vbTab & "広島市中区" & vbTab & "猫屋町",
"730-0853", "広島県" & vbTab & "広島市中区" & vbTab & "堺町",
"730-0854", "広島県" & vbTab & "広島市中区" & vbTab & "土橋町",
"730-0855", "広島県" & vbTab & "広島市中区" & vbTab & "小網町",
"730-0856", "広島県" & vbTab & "広島市中区" & vbTab & "河原町"
        }


        ' Passes the code and the whole table to yubinSub, which does the lookup; this method does
        ' no matching of its own.
        rc = yubinSub(iCode, wYubin)

        ' Returns yubinSub's result unchanged.
        Return rc

    End Function


End Class
