' Supplies one slice of the class's code-to-address table. Every entry here has a code beginning
' 650, paired with a tab-separated address in 兵庫県. The single method builds that slice as a flat
' string array and passes it, together with the code being looked up, to yubinSub, whose return
' value becomes the result unchanged.
Partial Public Class fc郵便番号辞書


    ''' <summary>
    ''' Takes the code to look up as iCode; nothing in this method checks its format, so whatever
    ''' form it has goes straight to yubinSub.
    ''' </summary>
    Private Function yubinListProc650(
                 ByVal iCode As String) As String

        ' Entries alternate: each even index holds a code, and the odd index after it holds
        ' prefecture, city and town joined by tabs, so the 80 strings form 40 pairs and must stay
        ' in pair order. A code may repeat: 650-0000 appears twice, once for 神戸市中央区 and once for
        ' 神戸市西区. Both of those values end in a tab with an empty town field, so every value has
        ' exactly two tabs and the town is always the third field.
        Dim mList() As String = {
            "650-0000", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab,
            "650-0000", "兵庫県" & vbTab & _
                "神戸市西区" & vbTab,
            "650-0001", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "加納町",
            "650-0002", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "北野町",
            "650-0003", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "山本通",
            "650-0004", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "中山手通",
            "650-0005", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "再度筋町",
            "650-0006", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "諏訪山町",
            "650-0007", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "神戸港地方",
            "650-0011", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "下山手通",
            "650-0012", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "北長狭通",
            "650-0013", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "花隈町",
            "650-0014", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "元町高架通",
            "650-0015", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "多聞通",
            "650-0016", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "橘通",
            "650-0017", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "楠町",
            "650-0021", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "三宮町",
            "650-0022", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "元町通",
            "650-0023", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "栄町通",
            "650-0024", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "海岸通",
            "650-0025", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "相生町",
            "650-0026", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "古湊通",
            "650-0027", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "中町通",
            "650-0031", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "東町",
            "650-0032", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "伊藤町",
            "650-0033", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "江戸町",
            "650-0034", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "京町",
            "650-0035", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "浪花町",
            "650-0036", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "播磨町",
            "650-0037", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "明石町",
            "650-0038", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "西町",
            "650-0039", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "前町",
            "650-0041", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "新港町",
            "650-0042", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "波止場町",
            "650-0043", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "弁天町",
            "650-0044", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "東川崎町",
            "650-0045", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "港島",
            "650-0046", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "港島中町",
            "650-0047", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "港島南町",
            "650-0048", "兵庫県" & vbTab & _
                "神戸市中央区" & vbTab & "神戸空港"}

        ' The whole array is rebuilt on each call and handed over as is; how a missing or repeated
        ' code is resolved rests with yubinSub.
        Return yubinSub(
                 iCode,
                 mList)

    End Function

End Class
