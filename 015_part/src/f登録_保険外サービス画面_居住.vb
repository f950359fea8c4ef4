''' <summary>
''' The 居住 page of the services outside the insurance (its data class is cデータ_登録_有料サービス; it has
''' no designer's form): the list of charges of M_登録情報_居住サービス, and the chosen one's fields, each control tagged with its
''' column. c登録_保険外サービス画面_居住 fills it and saves through its tagged buttons.
''' </summary>
Public Class f登録_保険外サービス画面_居住
    Inherits Form

    ''' <summary>
    ''' Only the list and the three buttons carry fixed places. New lays out every other field.
    ''' </summary>
    Friend lst居住サービス As New ListBox With {.Location = New Point(12, 12), .Size = New Size(300, 600)}
    ''' <summary>
    ''' Tags read column,type with an optional length. The code, amount and ID boxes turn the IME
    ''' off for direct input.
    ''' </summary>
    Friend txt課金コード As New TextBox With {.Tag = "課金コード,varchar,50", .ImeMode = ImeMode.Disable}
    Friend txt課金名称 As New TextBox With {.Tag = "課金名称,varchar"}
    Friend txt名称カナ As New TextBox With {.Tag = "名称カナ,varchar"}
    Friend txt利用者請求書用課金名称 As New TextBox With {.Tag = "利用者請求書用課金名称,varchar"}
    Friend cmb課金単位 As New ComboBox With {.Tag = "課金単位,varchar", .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend cmb料金計算単位 As New ComboBox With {.Tag = "料金計算単位,varchar", .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend txt対象_サービス種類 As New TextBox With {.Tag = "対象_サービス種類,varchar", .ImeMode = ImeMode.Disable}
    Friend txt金額 As New TextBox With {.Tag = "金額,int", .ImeMode = ImeMode.Disable}
    ''' <summary>
    ''' There are four month-end amounts, one for each month length from 28 to 31 days, as their
    ''' columns name them.
    ''' </summary>
    Friend txt月末28日 As New TextBox With {.Tag = "月単位_月末が28日のときの金額,int", .ImeMode = ImeMode.Disable}
    Friend txt月末29日 As New TextBox With {.Tag = "月単位_月末が29日のときの金額,int", .ImeMode = ImeMode.Disable}
    Friend txt月末30日 As New TextBox With {.Tag = "月単位_月末が30日のときの金額,int", .ImeMode = ImeMode.Disable}
    Friend txt月末31日 As New TextBox With {.Tag = "月単位_月末が31日のときの金額,int", .ImeMode = ImeMode.Disable}
    Friend txtデフォルト金額 As New TextBox With {.Tag = "デフォルト金額,int", .ImeMode = ImeMode.Disable}
    Friend txt仕訳科目ID As New TextBox With {.Tag = "仕訳科目ID,varchar,50", .ImeMode = ImeMode.Disable}
    Friend txt備考 As New TextBox With {.Tag = "備考,varchar"}
    Friend txt無効理由 As New TextBox With {.Tag = "無効理由,varchar"}
    ''' <summary>
    ''' Flags are check boxes tagged varchar,1. Their own Text serves as the caption, so New gives
    ''' them no label.
    ''' </summary>
    Friend chk有効フラグ As New CheckBox With {.Tag = "有効フラグ,varchar,1", .Text = "有効", .AutoSize = True}
    Friend chk初期値あり As New CheckBox With {.Tag = "初期値あり,varchar,1", .Text = "初期値あり", .AutoSize = True}
    Friend chk前月から複写の対象とする As New CheckBox With {.Tag = "前月から複写の対象とする,varchar,1", .Text = "前月から複写の対象とする", .AutoSize = True}
    Friend chk日単位の翌月以降への一括複写対象とする As New CheckBox With {.Tag = "日単位の翌月以降への一括複写対象とする,varchar,1", .Text = "日単位の翌月以降への一括複写対象とする", .AutoSize = True}
    Friend chk回数を印刷しない As New CheckBox With {.Tag = "回数を印刷しない,varchar,1", .Text = "回数を印刷しない", .AutoSize = True}
    Friend chk金額を表示しない As New CheckBox With {.Tag = "金額を表示しない,varchar,1", .Text = "金額を表示しない", .AutoSize = True}
    Friend btn新規 As New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(760, 590), .Size = New Size(76, 28)}
    Friend btn保存 As New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(842, 590), .Size = New Size(76, 28)}
    Friend btn削除 As New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(924, 590), .Size = New Size(76, 28)}

    Public Sub New()
        ' The sixteen text fields and combos are stacked in the listed order. Reordering that list
        ' reorders the screen.
        Dim y As Integer = 12
        For Each c As Control In New Control() {txt課金コード, txt課金名称, txt名称カナ, txt利用者請求書用課金名称, cmb課金単位, cmb料金計算単位, txt対象_サービス種類,
                                                txt金額, txt月末28日, txt月末29日, txt月末30日, txt月末31日, txtデフォルト金額, txt仕訳科目ID, txt備考, txt無効理由}
            ' Each caption is the field's column: the tag's text before the first comma. txt月末28日
            ' is thus captioned 月単位_月末が28日のときの金額.
            Controls.Add(New Label With {.Text = Split(CStr(c.Tag), ",")(0), .Location = New Point(330, y + 2), .AutoSize = True})
            ' Labels sit at x=330, 2 px lower than their field, and fields at x=560, 240×20, in 28
            ' px rows. The last field lands at 12+15×28=432, which leaves y at 460.
            c.Location = New Point(560, y) : c.Size = New Size(240, 20)
            Controls.Add(c)
            y += 28
        Next
        ' The six check boxes continue from y=460 in 24 px steps at x=330, so the last lands at
        ' 460+5×24=580.
        For Each c As Control In New Control() {chk有効フラグ, chk初期値あり, chk前月から複写の対象とする, chk日単位の翌月以降への一括複写対象とする, chk回数を印刷しない, chk金額を表示しない}
            c.Location = New Point(330, y)
            Controls.Add(c)
            y += 24
        Next
        ' The list and the buttons already hold fixed locations, so they are added last with no
        ' layout.
        Controls.AddRange(New Control() {lst居住サービス, btn新規, btn保存, btn削除})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "保険外サービス(居住)"
    End Sub
End Class
