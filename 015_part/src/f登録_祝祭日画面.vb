''' <summary>
''' The holiday registration screen: a year (cmb和暦), that year's twelve month calendars, the list of its
''' holidays, the chosen date and its comment. c登録_祝祭日画面 fills it; the tagged buttons save, add and delete.
''' </summary>
Public Class f登録_祝祭日画面
    Inherits Form

    Friend cmb和暦 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 12), .Size = New Size(140, 20)}
    Friend lst祝祭日一覧 As New MyGradSelectList With {.Location = New Point(760, 12), .Size = New Size(240, 560)}
    Friend panel日付 As New My3Dパネル With {.Location = New Point(12, 560), .Size = New Size(220, 24)}
    Friend TextBox1 As New TextBox With {.Tag = "コメント,varchar,40", .Location = New Point(240, 562), .Size = New Size(300, 20)}
    Friend TextBox2 As New TextBox With {.Location = New Point(548, 562), .Size = New Size(200, 20), .ReadOnly = True}
    ' The sheet's pages (その他情報), as the designer's page forms of this sheet hold them.
    Friend My登録情報_その他情報PageButton1 As New My登録情報_その他情報PageButton With {.Location = New Point(12, 592), .Size = New Size(548, 36)}
    Friend date01月, date02月, date03月, date04月, date05月, date06月, date07月, date08月, date09月, date10月, date11月, date12月 As MyCalendar

    Public Sub New()
        Dim d(11) As MyCalendar
        For i As Integer = 0 To 11
            d(i) = New MyCalendar With {.Name = "date" & Format(i + 1, "00") & "月", .Location = New Point(12 + (i Mod 4) * 185, 40 + (i \ 4) * 170), .Size = New Size(180, 165)}
        Next
        date01月 = d(0) : date02月 = d(1) : date03月 = d(2) : date04月 = d(3) : date05月 = d(4) : date06月 = d(5)
        date07月 = d(6) : date08月 = d(7) : date09月 = d(8) : date10月 = d(9) : date11月 = d(10) : date12月 = d(11)
        Controls.AddRange(d)
        Controls.AddRange(New Control() {My登録情報_その他情報PageButton1, cmb和暦, lst祝祭日一覧, panel日付, TextBox1, TextBox2,
            New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(760, 590), .Size = New Size(76, 28)},
            New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(842, 590), .Size = New Size(76, 28)},
            New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(924, 590), .Size = New Size(76, 28)}})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "祝祭日"
    End Sub
End Class
