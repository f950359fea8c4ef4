''' <summary>
''' The insurer registration screen: number, reading and name (bound to M_登録情報_保険者 by their tags), the name
''' shown as typed, 無効 (the 有効フラグ turned round), the insurer's clients, and 県別に登録. c登録_保険者画面 fills
''' it; the tagged buttons save, add and delete.
''' </summary>
Public Class f登録_保険者画面
    Inherits Form

    Friend txt保険者番号 As New MyNumeric With {.Tag = "保険者番号,varchar,6", .Location = New Point(100, 12), .Size = New Size(80, 20)}
    Friend txtふりがな As New TextBox With {.Tag = "保険者名_フリガナ,varchar,100", .Location = New Point(100, 40), .Size = New Size(300, 20)}
    Friend txt保険者名 As New TextBox With {.Tag = "保険者名,varchar,100", .Location = New Point(100, 68), .Size = New Size(300, 20)}
    Friend lbl名称ふりがな As New Label With {.Location = New Point(440, 12), .AutoSize = True}
    Friend lbl名称 As New Label With {.Location = New Point(440, 32), .AutoSize = True, .Font = New Font(Font.FontFamily, 12)}
    Friend chk無効 As New CheckBox With {.Tag = "有効フラグ,varchar,1,反", .Text = "無効", .Location = New Point(940, 14), .AutoSize = True}
    Friend btn県別に登録 As New Button With {.Text = "県別に登録", .Location = New Point(420, 66), .Size = New Size(100, 24)}
    Friend lst利用者一覧 As New MyGradSelectList With {.Location = New Point(12, 110), .Size = New Size(990, 470)}

    Public Sub New()
        Controls.AddRange(New Control() {New Label With {.Text = "保険者番号", .Location = New Point(12, 14), .AutoSize = True}, txt保険者番号,
            New Label With {.Text = "ふりがな", .Location = New Point(12, 42), .AutoSize = True}, txtふりがな,
            New Label With {.Text = "保険者名", .Location = New Point(12, 70), .AutoSize = True}, txt保険者名,
            lbl名称ふりがな, lbl名称, chk無効, btn県別に登録, lst利用者一覧,
            New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(760, 590), .Size = New Size(76, 28)},
            New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(842, 590), .Size = New Size(76, 28)},
            New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(924, 590), .Size = New Size(76, 28)}})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "保険者"
    End Sub
End Class
