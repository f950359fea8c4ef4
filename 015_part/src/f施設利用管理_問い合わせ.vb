' Builds the inquiry entry screen in code. The list and the action buttons sit across the top, and
' the entry controls are laid out by Row in two columns of captioned rows, each row's height taken
' from its first control. Every entry control carries a Tag of the form column, type, and then an
' optional length and value. The extra 連絡区分 radio buttons, 要回答 and two of the service check boxes
' are created inline with no field, so code can reach them only through the form's controls and
' their tags.
Imports FCLib

''' <summary>
''' The inquiry screen: the list of inquiries, and the chosen one's reception (date, time, staff, contact type),
''' the person concerned and the consultant (name, reading, phones, address), the services asked about, the
''' kind and content and its handling, and the tagged buttons (新規, 保存, 削除, 印刷). The entry controls are bound to T_施設_問合せ by their tags; c施設利用管理_問合せ画面
''' fills the list and registers the person as a client.
''' </summary>
Public Class f施設利用管理_問い合わせ
    Inherits Form

    Friend PictureBox5 As New PictureBox With {.Location = New Point(0, 0), .Size = New Size(1014, 30)}
    Friend My利用者パネル1 As New My利用者パネル With {.Location = New Point(12, 4), .Size = New Size(400, 24)}
    Friend lst問合せ As New MyGradSelectList With {.Location = New Point(12, 36), .Size = New Size(990, 150)}
    Friend chk全表示 As New CheckBox With {.Text = "非表示も表示", .Location = New Point(880, 190), .AutoSize = True}
    Friend btn新規 As New Button With {.Text = "新規", .Tag = "新規", .Location = New Point(560, 190), .Size = New Size(70, 22)}
    Friend btn保存 As New Button With {.Text = "保存", .Tag = "保存", .Location = New Point(636, 190), .Size = New Size(70, 22)}
    Friend btn削除 As New Button With {.Text = "削除", .Tag = "削除", .Location = New Point(712, 190), .Size = New Size(70, 22)}
    Friend btn印刷 As New Button With {.Text = "印刷", .Tag = "印刷", .Location = New Point(788, 190), .Size = New Size(70, 22)}
    ''' <summary>
    ''' Date and time tags have only two parts, a column and datetime, with no length.
    ''' </summary>
    Friend MyDate2 As New MyDate With {.Tag = "受付_日付,datetime"}
    Friend MyTime2 As New MyTime With {.Tag = "受付_時刻,datetime"}
    Friend cmb受付担当 As New MyCombo職員情報 With {.Tag = "受付_担当者ID,varchar,20"}
    ''' <summary>
    ''' The fourth tag part is the value this button stands for. The three 連絡区分 buttons share the
    ''' column and differ only in that part, and they are the only radio buttons on the form, so
    ''' they form one exclusive group.
    ''' </summary>
    Friend radio連絡区分_電話 As New RadioButton With {.Text = "電話", .Tag = "連絡区分,varchar,10,電話", .AutoSize = True}
    Friend txt本人氏名 As New TextBox With {.Tag = "本人_氏名,varchar,40"}
    Friend txt本人氏名フリガナ As New TextBox With {.Tag = "本人_フリガナ,varchar,40"}
    ''' <summary>
    ''' A DropDownList cannot take free text, so the constructor fills its items, starting with a
    ''' blank entry that leaves the sex unset.
    ''' </summary>
    Friend ComboBox1 As New ComboBox With {.Tag = "本人_性別,varchar,4", .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend date生年月日 As New MyDate With {.Tag = "本人_生年月日,datetime"}
    Friend MyTel1 As New MyTel With {.Tag = "本人_TEL,varchar,18"}
    Friend MyTel2 As New MyTel With {.Tag = "本人_携帯,varchar,18"}
    Friend MyYubin1 As New MyYubin With {.Tag = "本人_郵便番号,varchar,8"}
    Friend MyHistoryCombo4 As New MyHistoryCombo With {.Tag = "本人_都道府県,varchar,10"}
    Friend MyHistoryCombo1 As New MyHistoryCombo With {.Tag = "本人_市区町村,varchar,40"}
    Friend TextBox1 As New TextBox With {.Tag = "本人_住所,varchar,100"}
    Friend txt相談者氏名 As New TextBox With {.Tag = "相談者_氏名,varchar,40"}
    Friend txt相談者フリガナ As New TextBox With {.Tag = "相談者_フリガナ,varchar,40"}
    Friend MyHistoryCombo2 As New MyHistoryCombo With {.Tag = "相談者_本人との関係,varchar,20"}
    Friend txt相談者TEL As New MyTel With {.Tag = "相談者_TEL,varchar,18"}
    Friend MyTel3 As New MyTel With {.Tag = "相談者_携帯,varchar,18"}
    Friend zip住所 As New MyYubin With {.Tag = "相談者_郵便番号,varchar,8"}
    Friend hist都道府県 As New MyHistoryCombo With {.Tag = "相談者_都道府県,varchar,10"}
    Friend hist市区町村 As New MyHistoryCombo With {.Tag = "相談者_市区町村,varchar,40"}
    Friend txt住所１ As New TextBox With {.Tag = "相談者_住所,varchar,100"}
    Friend CheckBox4 As New CheckBox With {.Text = "相談者と同居", .Tag = "申立者と同居,varchar,1", .AutoSize = True}
    Friend lbl見出し_サービス種類 As New Label With {.Text = "サービス種類", .AutoSize = True}
    Friend lblサービス種類 As New Label With {.Text = "（希望するサービス）", .AutoSize = True}
    ''' <summary>The services asked about; CheckBox3 is the facility's own (種類_52, retagged in the 特養 edition).</summary>
    Friend Panel1 As New FlowLayoutPanel With {.Size = New Size(300, 24)}
    Friend CheckBox3 As New CheckBox With {.Text = "入所", .Tag = "種類_52,varchar,1", .AutoSize = True}
    Friend hist問合せ_区分 As New MyHistoryCombo With {.Tag = "問合せ_区分,varchar,50"}
    Friend txt問合せ_内容 As New TextBox With {.Tag = "問合せ_内容,varchar,2000", .Multiline = True, .ScrollBars = ScrollBars.Vertical, .Size = New Size(460, 90)}
    Friend chk処理済み As New CheckBox With {.Text = "処理済", .Tag = "処理済,varchar,1", .AutoSize = True}
    Friend MyDate1 As New MyDate With {.Tag = "処理済_年月日,datetime"}
    Friend btn利用者基本情報に登録 As New Button With {.Text = "利用者基本情報に登録", .Size = New Size(180, 26)}

    ''' <summary>Puts a caption and its controls on one row at (x, y) and returns the next row's y.</summary>
    Private Function Row(x As Integer, y As Integer, 見出し As String, ParamArray cs() As Control) As Integer
        ' The caption sits 3 px lower than its controls so its text lines up with theirs. An empty
        ' caption still adds a label.
        Controls.Add(New Label With {.Text = 見出し, .Location = New Point(x, y + 3), .AutoSize = True})
        ' Controls start 100 px right of the caption, and each later one starts 6 px after the
        ' previous one's width. For example, Row(12, 214, …) puts MyDate2 at x 112 and MyTime2 at
        ' 118 plus MyDate2's width.
        x += 100
        For Each c As Control In cs
            c.Location = New Point(x, y)
            Controls.Add(c)
            x += c.Width + 6
        Next
        ' Row needs at least one control, because cs(0) throws on an empty list. The multiline
        ' txt問合せ_内容 is 90 high, so its row advances y by 94, while a normal-height box advances
        ' the default 26.
        Return y + Math.Max(26, cs(0).Height + 4)
    End Function

    Public Sub New()
        ComboBox1.Items.AddRange(New Object() {New cComboData("", ""), New cComboData("男性", "男性"), New cComboData("女性", "女性")})
        ' The FlowLayoutPanel lines the three service check boxes up by itself, so they get no
        ' positions. Two of them exist only here, known by their tags 種類_16 and 種類_22.
        Panel1.Controls.AddRange(New Control() {New CheckBox With {.Text = "通所", .Tag = "種類_16,varchar,1", .AutoSize = True},
            New CheckBox With {.Text = "ショート", .Tag = "種類_22,varchar,1", .AutoSize = True}, CheckBox3})
        Controls.AddRange(New Control() {My利用者パネル1, PictureBox5, lst問合せ, chk全表示, btn新規, btn保存, btn削除, btn印刷})
        ' The left column starts at y 214, just under the button row at 190, whose buttons end at
        ' 212. Each call feeds the returned y into the next call.
        Dim y As Integer = Row(12, 214, "受付日時", MyDate2, MyTime2, cmb受付担当)
        y = Row(12, y, "連絡区分", radio連絡区分_電話, New RadioButton With {.Text = "来所", .Tag = "連絡区分,varchar,10,来所", .AutoSize = True},
                New RadioButton With {.Text = "その他", .Tag = "連絡区分,varchar,10,その他", .AutoSize = True})
        y = Row(12, y, "本人氏名", txt本人氏名, txt本人氏名フリガナ, ComboBox1)
        y = Row(12, y, "生年月日", date生年月日, New CheckBox With {.Text = "要回答", .Tag = "要回答,varchar,1", .AutoSize = True})
        y = Row(12, y, "電話・携帯", MyTel1, MyTel2)
        y = Row(12, y, "本人住所", MyYubin1, MyHistoryCombo4, MyHistoryCombo1)
        ' With an empty caption, the address text box continues the 本人住所 row on a new line.
        y = Row(12, y, "", TextBox1, btn利用者基本情報に登録)
        y = Row(12, y, "問合せ区分", hist問合せ_区分)
        y = Row(12, y, "問合せ内容", txt問合せ_内容)
        y = Row(12, y, "処理", chk処理済み, MyDate1)
        ' The right column restarts at y 214 at x 520, so its captions are at 520 and its controls
        ' start at 620.
        y = Row(520, 214, "相談者氏名", txt相談者氏名, txt相談者フリガナ)
        y = Row(520, y, "本人との関係", MyHistoryCombo2, CheckBox4)
        y = Row(520, y, "電話・携帯", txt相談者TEL, MyTel3)
        y = Row(520, y, "相談者住所", zip住所, hist都道府県, hist市区町村)
        y = Row(520, y, "", txt住所１)
        ' The service heading goes under the last right-column row. The check box panel sits at
        ' the controls' x 620, with the note 26 px below it.
        lbl見出し_サービス種類.Location = New Point(520, y + 3)
        Panel1.Location = New Point(620, y)
        lblサービス種類.Location = New Point(620, y + 26)
        Controls.AddRange(New Control() {lbl見出し_サービス種類, Panel1, lblサービス種類})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "問い合わせ"
    End Sub
End Class
