''' <summary>
''' The meal charge screen (its data class is cデータ_登録_食事課金, which the monthly expansion reads; it has
''' no designer's form): the list of meal types with their charges, and the chosen one's meal type (食事区分, 主食形態,
''' 副食形態 of 食種) and the charge codes of breakfast, lunch and supper, each control tagged with its column.
''' c登録_食事課金画面 fills it and saves through its tagged buttons.
''' </summary>
Public Class f登録_食事課金画面
    Inherits Form

    Friend lst食事課金 As New ListBox With {.Location = New Point(12, 12), .Size = New Size(400, 600)}
    Friend cmb食事区分 As New ComboBox With {.Tag = "FK食種_食事区分,int", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(540, 12), .Size = New Size(240, 20)}
    Friend cmb主食形態 As New ComboBox With {.Tag = "FK食種_主食形態,int", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(540, 40), .Size = New Size(240, 20)}
    Friend cmb副食形態 As New ComboBox With {.Tag = "FK食種_副食形態,int", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(540, 68), .Size = New Size(240, 20)}
    Friend cmb朝食_課金コード As New ComboBox With {.Tag = "朝食_課金コード,varchar,50", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(540, 108), .Size = New Size(300, 20)}
    Friend cmb昼食_課金コード As New ComboBox With {.Tag = "昼食_課金コード,varchar,50", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(540, 136), .Size = New Size(300, 20)}
    Friend cmb夕食_課金コード As New ComboBox With {.Tag = "夕食_課金コード,varchar,50", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(540, 164), .Size = New Size(300, 20)}
    ''' <summary>Opens dlg登録_食事課金_一括設定: the three codes set on every row of the list, saved with 保存.</summary>
    Friend btn一括設定 As New Button With {.Text = "一括設定", .Location = New Point(540, 196), .Size = New Size(100, 28)}
    Friend btn新規 As New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(760, 590), .Size = New Size(76, 28)}
    Friend btn保存 As New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(842, 590), .Size = New Size(76, 28)}
    Friend btn削除 As New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(924, 590), .Size = New Size(76, 28)}
    ' The sheet's pages (その他情報), as the designer's page forms of this sheet hold them.
    Friend My登録情報_その他情報PageButton1 As New My登録情報_その他情報PageButton With {.Location = New Point(440, 540), .Size = New Size(548, 36)}

    Public Sub New()
        For Each l In {({"食事区分", "14"}), ({"主食形態", "42"}), ({"副食形態", "70"}), ({"朝食の課金", "110"}), ({"昼食の課金", "138"}), ({"夕食の課金", "166"})}
            Controls.Add(New Label With {.Text = l(0), .Location = New Point(440, CInt(l(1))), .AutoSize = True})
        Next
        Controls.AddRange(New Control() {My登録情報_その他情報PageButton1, lst食事課金, cmb食事区分, cmb主食形態, cmb副食形態, cmb朝食_課金コード, cmb昼食_課金コード, cmb夕食_課金コード, btn一括設定, btn新規, btn保存, btn削除})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "食事課金"
    End Sub
End Class
