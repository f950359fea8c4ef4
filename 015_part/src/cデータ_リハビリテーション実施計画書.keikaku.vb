''' <summary>
''' Printing of the rehabilitation plan: two pages of the printable width, each headed by the title, the
''' resident and the plan's number and date; the items the screen binds (caption and value, one row
''' each) run over them, the first half on page 1 and the rest on page 2.
''' </summary>
Partial Public Class cデータ_リハビリテーション実施計画書
    Public Sub Printリハビリテーション実施計画書1(ByVal iPrintWidth As Integer)
        s_Printページ(1, iPrintWidth)
    End Sub

    Public Sub Printリハビリテーション実施計画書2(ByVal iPrintWidth As Integer)
        s_Printページ(2, iPrintWidth)
    End Sub

    Private Sub s_Printページ(ByVal iページ As Integer, ByVal w As Integer)
        Dim page As New List(Of c印刷_Cell)
        cデータ_施設計画書_計画書1.f_Cell(page, "リハビリテーション実施計画書（" & iページ & "/2）", 0, 30, w, 60, 15, True, en.印刷セル_テキスト印刷位置.中央).FontBold = True
        cデータ_施設計画書_計画書1.f_Cell(page, "利用者名　" & mCashManager.Get利用者情報(FK_利用者).simei & "　様", 0, 100, w - 700, 40, 11, True)
        cデータ_施設計画書_計画書1.f_Cell(page, "No" & Format(作成番号, "0#") & "　作成年月日　" & FCLib.fc.d日付関係.和暦YMD(作成年月日, False), w - 700, 100, 700, 40, 10, True)
        Dim top As Integer = 160
        Dim items As List(Of cItemData) = ItemList.FindAll(Function(x) x.画面_コントロール IsNot Nothing)
        Dim half As Integer = (items.Count + 1) \ 2
        For Each item As cItemData In If(iページ = 1, items.Take(half), items.Skip(half))
            cデータ_施設計画書_計画書1.f_Cell(page, item.DB_項目名, 0, top, 500, 40, 9)
            cデータ_施設計画書_計画書1.f_Cell(page, If(item.FI_項目 Is Nothing, "", item.FI_項目.GetValue(Me)) & "", 500, top, w - 500, 40, 9)
            top += 40
        Next
        m印刷処理.PrintDataListOfList.Add(page)
    End Sub
End Class
