''' <summary>
''' Printing of the facility service plan sheets (第１表, and the page frame the other sheets share):
''' a sheet is a title, the resident line and boxes of text, cut into pages of the printable size.
''' </summary>
Partial Public Class cデータ_施設計画書_計画書1
    Friend Const 行高 As Integer = 40

    ''' <summary>A framed (or not) text cell of the page.</summary>
    Friend Shared Function f_Cell(ByVal iPage As List(Of c印刷_Cell), ByVal iText As String, ByVal iLeft As Integer, ByVal iTop As Integer, ByVal iWidth As Integer, ByVal iHeight As Integer,
                                  Optional ByVal iFontSize As Integer = 10, Optional ByVal isNoFrame As Boolean = False, Optional ByVal iAlign As en.印刷セル_テキスト印刷位置 = en.印刷セル_テキスト印刷位置.左) As c印刷_Cell
        Dim c As New c印刷_Cell(iPage)
        With c
            .Text1 = iText : .left = iLeft : .top = iTop : .width = iWidth : .height = iHeight
            .Fontsize = iFontSize : .NoFrame = isNoFrame : .TextAlignH = iAlign
        End With
        Return c
    End Function

    ''' <summary>A new page with the sheet's number and title and the resident line; oTop is where the body starts.
    ''' The plan title the print dialog chose (_タイトル: 施設サービス計画書, or its 入居/短期 text) names the plan in the title.</summary>
    Friend Function f_NewPage(ByVal ioList As List(Of List(Of c印刷_Cell)), ByVal i表 As String, ByVal iTitle As String, ByRef oTop As Integer) As List(Of c印刷_Cell)
        Dim w As Integer = m印刷処理.PrintableSize.Width
        Dim page As New List(Of c印刷_Cell)
        f_Cell(page, i表, 0, 30, 190, 60, 10, False, en.印刷セル_テキスト印刷位置.中央)
        f_Cell(page, If(_タイトル = "", iTitle, Replace(iTitle, "施設サービス計画書", _タイトル)), 200, 30, w - 400, 60, 15, True, en.印刷セル_テキスト印刷位置.中央).FontBold = True
        f_Cell(page, "作成年月日　" & FCLib.fc.d日付関係.和暦YMD(S計画変更日, False), w - 600, 100, 600, 行高, 10, True)
        f_Cell(page, "利用者名　" & 利用者_氏名 & "　様", 0, 100, w - 600, 行高, 11, True).WithUnderLine = 1
        oTop = 100 + 行高 + 20
        ioList.Add(page)
        Return page
    End Function

    ''' <summary>
    ''' Boxes of a caption and a text each (a row of boxes side by side), cut into pages: the first
    ''' page's body starts under the header.
    ''' </summary>
    Friend Sub s_Print行リスト(ByVal ioList As List(Of List(Of c印刷_Cell)), ByVal i表 As String, ByVal iTitle As String, ByVal i見出し() As String, ByVal i幅() As Integer, ByVal i行リスト As List(Of String()))
        Dim top As Integer
        Dim page As List(Of c印刷_Cell) = f_NewPage(ioList, i表, iTitle, top)
        Dim bottom As Integer = m印刷処理.PrintableSize.Height
        Dim left As Integer = 0
        For i As Integer = 0 To i見出し.Length - 1
            f_Cell(page, i見出し(i), left, top, i幅(i), 行高 * 2, 9, False, en.印刷セル_テキスト印刷位置.中央)
            left += i幅(i)
        Next
        top += 行高 * 2
        For Each row As String() In i行リスト
            Dim lines(row.Length - 1)() As String
            Dim n As Integer = 1
            For i As Integer = 0 To row.Length - 1
                lines(i) = FCLib.fc.s文字関係.MakeSentence(FCLib.fc.s文字関係.DecodeChar(row(i) & "", True), Math.Max(2, i幅(i) \ 16 - 1), vbCrLf).Skip(1).ToArray ' 9 pt: a half-width place is about 16 wide
                n = Math.Max(n, lines(i).Length)
            Next
            If top + n * 行高 > bottom Then page = f_NewPage(ioList, i表, iTitle, top)
            left = 0
            For i As Integer = 0 To row.Length - 1
                f_Cell(page, String.Join(vbCrLf, lines(i)), left, top, i幅(i), n * 行高 + 10, 9).AdjTextLeft = 10 ' 1 mm off the frame, as the list prints' cells: else its first letter stands on the frame's line
                left += i幅(i)
            Next
            top += n * 行高 + 10
        Next
    End Sub

    ''' <summary>Sheet 1 (printType 1: the resident's copy, 2: the office's); the same layout for both.</summary>
    Public Sub PrintKeikakusyo1(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        Dim w As Integer = m印刷処理.PrintableSize.Width
        Dim 状況 As String = If(介護利用状況_初回, "初回", "") & If(介護利用状況_紹介, "・紹介", "") & If(介護利用状況_継続, "・継続", "")
        Dim rows As New List(Of String()) From {
            New String() {"初回・紹介・継続", 状況.TrimStart("・"c) & "　　" & 区分認定状況},
            New String() {"住所", 利用者_住所},
            New String() {"施設サービス計画作成者氏名及び職種", mCashManager.Get職員情報(計画作成者コード).氏名 & "　" & 計画作成者_職種},
            New String() {"施設サービス計画作成介護保険施設名及び所在地", 支援事業所_住所},
            New String() {"施設サービス計画作成（変更）日", FCLib.fc.d日付関係.和暦YMD(S計画変更日, False) & "　初回施設サービス計画作成日　" & FCLib.fc.d日付関係.和暦YMD(初回計画作成日, False)},
            New String() {"認定日", FCLib.fc.d日付関係.和暦YMD(認定日, False) & "　認定の有効期間　" & FCLib.fc.d日付関係.和暦YMD(有効FROM, False) & "～" & FCLib.fc.d日付関係.和暦YMD(有効TO, False)},
            New String() {"要介護状態区分", 介護区分},
            New String() {"利用者及び家族の生活に対する意向", 意向},
            New String() {"介護認定審査会の意見及びサービスの種類の指定", 意見},
            New String() {"総合的な援助の方針", 方針},
            New String() {"生活援助中心型の算定理由", 生活援助中心 & "　" & 生活援助中心その他}}
        s_Print行リスト(PrintDataListOfList, "第１表", "施設サービス計画書（１）", {"項目", "内容"}, {480, w - 480}, rows)
    End Sub
End Class
