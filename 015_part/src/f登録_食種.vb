''' <summary>
''' The meal-type registration screen: the list of meal types (filtered by group in cbx区分), and the chosen one's
''' group, name and invalid flag with its reason. c登録_食種画面 fills it and saves through its buttons.
''' </summary>
Public Class f登録_食種
    Inherits Form

    Friend cbx区分 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 12), .Size = New Size(200, 20)}
    Friend view食種 As New DataGridView With {.Location = New Point(12, 40), .Size = New Size(560, 540), .AllowUserToAddRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Friend rbt食事区分 As New RadioButton With {.Text = "食事区分", .Location = New Point(600, 40), .AutoSize = True}
    Friend rbt主食形態 As New RadioButton With {.Text = "主食形態", .Location = New Point(700, 40), .AutoSize = True}
    Friend rbt副食形態 As New RadioButton With {.Text = "副食形態", .Location = New Point(800, 40), .AutoSize = True}
    Friend txt食種名 As New TextBox With {.Location = New Point(680, 72), .Size = New Size(300, 20)}
    Friend chk無効 As New CheckBox With {.Text = "無効", .Location = New Point(600, 104), .AutoSize = True}
    Friend txt無効 As New TextBox With {.Location = New Point(680, 102), .Size = New Size(300, 20)}
    Friend btn新規 As New Button With {.Text = "新規", .Location = New Point(760, 590), .Size = New Size(76, 28)}
    Friend btn保存 As New Button With {.Text = "保存", .Location = New Point(842, 590), .Size = New Size(76, 28)}
    Friend btn削除 As New Button With {.Text = "削除", .Location = New Point(924, 590), .Size = New Size(76, 28)}
    ' The sheet's pages (その他情報), as the designer's page forms of this sheet hold them.
    Friend My登録情報_その他情報PageButton1 As New My登録情報_その他情報PageButton With {.Location = New Point(12, 592), .Size = New Size(548, 36)}

    Public Sub New()
        Controls.AddRange(New Control() {My登録情報_その他情報PageButton1, cbx区分, view食種, rbt食事区分, rbt主食形態, rbt副食形態,
            New Label With {.Text = "食種名", .Location = New Point(600, 74), .AutoSize = True}, txt食種名, chk無効, txt無効, btn新規, btn保存, btn削除})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "食種"
    End Sub
End Class
