''' <summary>
''' Layout of the resident list print (landscape): header h0 title, h1 page, h2 print date and the column titles;
''' one detail row d0..d15 with the d99 rule under it; footer f0 the count. cNew印刷_利用者一覧 fills the values.
''' </summary>
Public Class rep印刷_利用者一覧
    Inherits Form
    Friend My印刷用紙1 As New My印刷用紙 With {.Size = New Size(1100, 760), .Text = "利用者一覧"}

    Public Sub New()
        Dim titles() As String = {"No", "保険者番号", "被保険者番号", "氏名", "フリガナ", "性別", "山", "認知症", "独", "生年月日", "年齢", "年祝", "要介護度", "認定有効期間終了日", "担当者", "減額段階"}
        Dim widths() As Integer = {30, 70, 90, 120, 120, 30, 20, 50, 20, 100, 35, 85, 70, 130, 90, 60}
        Dim f As New Font("MS Gothic", 9)
        Add("h0", "", 20, 10, 700, 30, New Font("MS Gothic", 14), BorderStyle.None)
        Add("h1", "", 500, 730, 100, 20, f, BorderStyle.None)
        Add("h2", "", 880, 20, 200, 20, f, BorderStyle.None)
        Dim x As Integer = 20
        For i As Integer = 0 To titles.Length - 1
            Add("h" & (10 + i), titles(i), x, 50, widths(i), 20, f, BorderStyle.FixedSingle)
            Add("d" & i, "", x, 72, widths(i), 20, f, BorderStyle.None)
            x += widths(i)
        Next
        Add("d99", "", 20, 92, x - 20, 1, f, BorderStyle.FixedSingle)
        Add("f0", "", 880, 730, 200, 20, f, BorderStyle.None)
        Controls.Add(My印刷用紙1)
    End Sub

    Private Sub Add(tag As String, text As String, x As Integer, y As Integer, w As Integer, h As Integer, f As Font, b As BorderStyle)
        My印刷用紙1.Controls.Add(New Label With {.Tag = tag, .Text = text, .Location = New Point(x, y), .Size = New Size(w, h), .Font = f, .BorderStyle = b})
    End Sub
End Class
