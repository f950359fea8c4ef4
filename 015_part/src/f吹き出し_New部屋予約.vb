''' <summary>
''' The room-booking bubble (cV4_吹き出し_New予約_部屋): the controls its code uses. The add-on panel pnl加減算 holds
''' the stand-ins of the add-on controls the code handles by name; the bubble puts the edition's panel of the add-on parts
''' form (f部屋吹き出し_加減算パーツ) in its place, and 老健, which has none there, keeps it.
''' </summary>
Public Class f吹き出し_New部屋予約
    Inherits Form

    ''' <summary>
    ''' base背景 fills the form and is the parent of almost every control, so the Left/Top values
    ''' below are relative to it. picタイトル goes on the form itself.
    ''' </summary>
    Public ReadOnly base背景 As New PictureBox With {.Dock = DockStyle.Fill}
    Public ReadOnly picタイトル As New PictureBox With {.Left = 0, .Top = 0, .Width = 560, .Height = 26}
    Public ReadOnly lblサービス種類タイトル As New Label With {.Left = 10, .Top = 6, .Width = 540}
    Public ReadOnly ToolTip1 As New ToolTip
    ''' <summary>
    ''' The buttons sit at y 748 inside the 784-high client, under the two lists that end at 739.
    ''' </summary>
    Public ReadOnly btnOK As New Button With {.Text = "OK", .Left = 300, .Top = 748}
    Public ReadOnly btnCancel As New Button With {.Text = "キャンセル", .Left = 385, .Top = 748}
    Public ReadOnly btn削除 As New Button With {.Text = "削除", .Left = 470, .Top = 748}

    Public ReadOnly Label3 As New Label With {.Text = "予約担当者", .Left = 290, .Top = 40, .AutoSize = True}
    Public ReadOnly hist予約担当者 As New MyHistoryCombo With {.Left = 370, .Top = 36, .Width = 170, .Height = 22}
    Public ReadOnly Label4 As New Label With {.Text = "予約有効期限", .Left = 290, .Top = 66, .AutoSize = True}
    Public ReadOnly date予約有効期限 As New MyDate With {.Left = 370, .Top = 62}
    Public ReadOnly chk予約確定 As New CheckBox With {.Text = "予約確定", .Left = 10, .Top = 36, .AutoSize = True}

    Public ReadOnly chk氏名を直接入力 As New CheckBox With {.Text = "氏名を直接入力", .Left = 10, .Top = 62, .AutoSize = True}
    Public ReadOnly txt予約者氏名 As New TextBox With {.Left = 130, .Top = 60, .Width = 150}
    Public ReadOnly lbl性別 As New Label With {.Text = "性別", .Left = 10, .Top = 90, .AutoSize = True}
    Public ReadOnly cmb性別 As New ComboBox With {.Left = 130, .Top = 86, .Width = 80, .DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' The insurer panel's children are positioned relative to it. For example, txt被保険者番号 ends at
    ''' 206 + 110 = 316, inside the panel's width of 330.
    ''' </summary>
    Public ReadOnly zBase保険者情報 As New Panel With {.Left = 220, .Top = 86, .Width = 330, .Height = 24}
    Public ReadOnly lbl保険者番号 As New Label With {.Text = "保険者番号", .Left = 0, .Top = 4, .AutoSize = True}
    ''' <summary>
    ''' Both insurer numbers are read-only, so the bubble shows them but the user cannot type them.
    ''' </summary>
    Public ReadOnly txt保険者番号 As New TextBox With {.Left = 60, .Top = 0, .Width = 66, .ReadOnly = True}
    Public ReadOnly lbl被保険者番号 As New Label With {.Text = "被保険者番号", .Left = 134, .Top = 4, .AutoSize = True}
    Public ReadOnly txt被保険者番号 As New TextBox With {.Left = 206, .Top = 0, .Width = 110, .ReadOnly = True}
    Public ReadOnly lbl居宅介護支援事業所名 As New Label With {.Text = "居宅介護支援事業所名", .Left = 10, .Top = 118, .AutoSize = True}
    Public ReadOnly hist居宅介護支援事業所名 As New MyHistoryCombo With {.Left = 130, .Top = 114, .Width = 150, .Height = 22}
    Public ReadOnly lblケアマネ氏名 As New Label With {.Text = "ケアマネ氏名", .Left = 290, .Top = 118, .AutoSize = True}
    Public ReadOnly histケアマネ氏名 As New MyHistoryCombo With {.Left = 370, .Top = 114, .Width = 170, .Height = 22}

    ''' <summary>
    ''' The two radio buttons sit in their own panel, which makes them exclusive only with each
    ''' other and not with RadioButton1, 3 or 4.
    ''' </summary>
    Public ReadOnly pnl利用形態 As New Panel With {.Left = 10, .Top = 142, .Width = 156, .Height = 24}
    Public ReadOnly radioショート用 As New RadioButton With {.Text = "ショート用", .Left = 0, .Top = 2, .AutoSize = True}
    Public ReadOnly radio老健用 As New RadioButton With {.Text = "老健用", .Left = 100, .Top = 2, .AutoSize = True}
    Public ReadOnly lbl居住の種類 As New Label With {.Text = "居住の種類", .Left = 166, .Top = 146, .AutoSize = True}
    Public ReadOnly cmb居住の種類 As New ComboBox With {.Left = 226, .Top = 142, .Width = 116, .DropDownStyle = ComboBoxStyle.DropDownList}
    Public ReadOnly Label13 As New Label With {.Text = "多床室摘要理由", .Left = 350, .Top = 146, .AutoSize = True}
    Public ReadOnly cmb多床室摘要理由 As New ComboBox With {.Left = 440, .Top = 142, .Width = 110, .DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>重度療養管理加算's 摘要: in pnl加減算, named so that the panel's loops fill it with the 摘要 and leave its value to the bubble.</summary>
    Public ReadOnly cmb入所者の状態 As New ComboBox With {.Name = "cmb重度療養管理加算の摘要", .Left = 130, .Top = 44, .Width = 140, .DropDownStyle = ComboBoxStyle.DropDownList}

    ''' <summary>
    ''' The start and end calendars sit side by side, each 200 wide, with the period summary column
    ''' at x 430 to their right.
    ''' </summary>
    Public ReadOnly dateカレンダー_開始日 As New MyCalendar With {.Left = 10, .Top = 200, .Width = 200, .Height = 160}
    Public ReadOnly dateカレンダー_終了日 As New MyCalendar With {.Left = 220, .Top = 200, .Width = 200, .Height = 160}
    Public ReadOnly lbl開始時刻 As New Label With {.Text = "開始時刻", .Left = 10, .Top = 368, .AutoSize = True}
    Public ReadOnly time開始時刻 As New MyTime With {.Left = 70, .Top = 364}
    Public ReadOnly lbl終了時刻 As New Label With {.Text = "終了時刻", .Left = 220, .Top = 368, .AutoSize = True}
    Public ReadOnly time終了時刻 As New MyTime With {.Left = 280, .Top = 364}
    Public ReadOnly btn退所日の設定 As New Button With {.Left = 430, .Top = 200, .Width = 120}
    Public ReadOnly lbl期間_開始日 As New My3Dパネル With {.Left = 430, .Top = 230, .Width = 120, .Height = 22}
    Public ReadOnly lbl期間_終了日 As New My3Dパネル With {.Left = 430, .Top = 256, .Width = 120, .Height = 22}
    Public ReadOnly lblDuration As New Label With {.Left = 430, .Top = 284, .Width = 120}
    Public ReadOnly lbl短期集中リハビリ_開始日 As New Label With {.Text = "短期集中リハビリ" & vbCrLf & "開始日", .Left = 430, .Top = 306, .Width = 120, .Height = 30}
    Public ReadOnly MyDate1 As New MyDate With {.Left = 430, .Top = 338, .Width = 120}

    ' The meal choices the code reads (RadioButton4 is its 外食, which opens the five boxes) have no caption or tag in any
    ' file, and a box without a tag stores nothing (the meals are the attached services' list): they stay off the bubble.
    Public ReadOnly RadioButton1, RadioButton3, RadioButton4 As New RadioButton
    ''' <summary>
    ''' In VB each name in a list declared As New gets its own instance, so these are five separate
    ''' check boxes. None of them is added to any container.
    ''' </summary>
    Public ReadOnly CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox16 As New CheckBox
    ''' <summary>
    ''' This check box sits on base背景 at y 170, outside pnl加減算, while its 摘要 combo cmb入所者の状態 sits
    ''' inside the panel at y 44.
    ''' </summary>
    Public ReadOnly chk老健_重度療養管理加算 As New CheckBox With {.Text = "重度療養管理加算", .Left = 10, .Top = 170, .AutoSize = True}

    ''' <summary>
    ''' Inside pnl加減算 the coordinates are relative to the panel: row 0 holds 医療連携強化加算 with its combo
    ''' at x 130, and row 20 holds 療養食加算 with its count and 排せつ combos.
    ''' </summary>
    Public ReadOnly chk21短期_医療連携強化加算 As New CheckBox With {.Text = "医療連携強化加算", .Left = 0, .Top = 0, .AutoSize = True}
    ''' <summary>
    ''' A control built in code has no Name unless one is given, so the panel's controls get theirs
    ''' explicitly for lookups by name.
    ''' </summary>
    Public ReadOnly cmb短期21_利用者の状態 As New ComboBox With {.Name = "cmb短期21_利用者の状態", .Left = 130, .Top = 0, .Width = 140, .DropDownStyle = ComboBoxStyle.DropDownList}
    Public ReadOnly chk療養食加算 As New CheckBox With {.Text = "療養食加算", .Left = 0, .Top = 20, .AutoSize = True}
    Public ReadOnly cmb療養食加算回数 As New ComboBox With {.Name = "cmb療養食加算回数", .Left = 90, .Top = 18, .Width = 50, .DropDownStyle = ComboBoxStyle.DropDownList}
    Public ReadOnly cmb排せつ支援開始月 As New ComboBox With {.Name = "cmb排せつ支援開始月", .Left = 150, .Top = 18, .Width = 120, .DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>The start of 初期加算; outside pnl加減算, whose loops read plain check boxes and combos only.</summary>
    Public ReadOnly date初期加算_開始日 As New MyDate With {.Left = 10, .Top = 556}
    ''' <summary>
    ''' AutoScroll adds scroll bars whenever the panel's children reach beyond its 260×110 area.
    ''' </summary>
    Public ReadOnly pnl加減算 As New Panel With {.Left = 10, .Top = 440, .Width = 260, .Height = 110, .AutoScroll = True}
    ''' <summary>
    ''' The two lists share the right-hand column: the first runs from 440 to 585, and the second
    ''' from 594 to 739.
    ''' </summary>
    Public ReadOnly My付帯サービス一覧リスト1 As New My部屋吹き出し_付帯サービス一覧リスト With {.Left = 430, .Top = 440, .Width = 120, .Height = 145}
    Public ReadOnly My部屋吹き出し_居住サービス一覧リスト1 As New My部屋吹き出し_居住サービス一覧リスト With {.Left = 430, .Top = 594, .Width = 120, .Height = 145}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ' 560 matches the title strip's width, and 784 leaves room for the button row at 748.
        ClientSize = New Size(560, 784)
        ' Each child is put into its container before that container goes onto base背景.
        pnl利用形態.Controls.AddRange({radioショート用, radio老健用})
        pnl加減算.Controls.AddRange({chk21短期_医療連携強化加算, cmb短期21_利用者の状態, chk療養食加算, cmb療養食加算回数, cmb排せつ支援開始月, cmb入所者の状態})
        zBase保険者情報.Controls.AddRange({lbl保険者番号, txt保険者番号, lbl被保険者番号, txt被保険者番号})
        ' AddRange order sets the z-order, so controls listed earlier are drawn in front of later
        ' ones.
        base背景.Controls.AddRange({lblサービス種類タイトル, btnOK, btnCancel, btn削除, Label3, hist予約担当者, Label4, date予約有効期限, chk予約確定,
            chk氏名を直接入力, txt予約者氏名, lbl性別, cmb性別, zBase保険者情報, lbl居宅介護支援事業所名, hist居宅介護支援事業所名, lblケアマネ氏名, histケアマネ氏名, pnl利用形態, lbl居住の種類, cmb居住の種類, Label13,
            cmb多床室摘要理由, dateカレンダー_開始日, dateカレンダー_終了日, lbl開始時刻, time開始時刻, lbl終了時刻, time終了時刻, btn退所日の設定,
            lbl期間_開始日, lbl期間_終了日, lblDuration, lbl短期集中リハビリ_開始日, MyDate1, chk老健_重度療養管理加算, pnl加減算, date初期加算_開始日, My付帯サービス一覧リスト1, My部屋吹き出し_居住サービス一覧リスト1})
        ' picタイトル is added before base背景, so it stays in front of the docked background.
        Controls.AddRange({picタイトル, base背景})
    End Sub
End Class
