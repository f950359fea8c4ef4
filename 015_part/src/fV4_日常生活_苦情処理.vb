''' <summary>
''' 苦情処理（問合せ・苦情の受付）の画面。クラスのコードが使うコントロールと、IsDataOK・一覧・印刷が読む項目の入力欄を持つ
''' （配置は上から順）。Tag は「項目名,型,桁[,値]」で、c画面_基本.CreateControlList がデータと結ぶ。
''' </summary>
Public Class fV4_日常生活_苦情処理
    Inherits Form

    Friend WithEvents My日常業務_報告連絡PageButton1 As New My日常業務_報告連絡PageButton
    Friend WithEvents PictureBox5 As New PictureBox
    Friend WithEvents lbl年月_元号 As New Label
    Friend WithEvents lbl年月_年 As New Label
    Friend WithEvents Label16 As New Label With {.Text = "年"}
    Friend WithEvents lbl年月_月 As New Label
    Friend WithEvents Label14 As New Label With {.Text = "月"}
    Friend WithEvents Label20 As New Label With {.Text = "表示開始月"}
    ''' <summary>
    ''' The month chooser, the show-all check box and the year/month labels carry no field Tag, so
    ''' the Tag binding leaves them out.
    ''' </summary>
    Friend WithEvents cmb表示開始月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents chk全表示 As New CheckBox With {.Text = "非表示も表示"}
    Friend WithEvents lst問合せ As New MyGradSelectList
    ''' <summary>
    ''' The command buttons' Tags are plain words with no commas, not field specs.
    ''' </summary>
    Friend WithEvents btn新規 As New Button With {.Text = "新規", .Tag = "新規"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存", .Tag = "保存"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除", .Tag = "削除"}
    Friend WithEvents btn印刷 As New Button With {.Text = "印刷", .Tag = "印刷"}
    ''' <summary>
    ''' Date and time are two controls bound to two separate datetime fields; datetime specs have no
    ''' digits part.
    ''' </summary>
    Friend WithEvents MyDate2 As New MyDate With {.Tag = "受付_日付,datetime"}
    Friend WithEvents MyTime2 As New MyTime With {.Tag = "受付_時刻,datetime"}
    Friend WithEvents cmb受付担当 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Tag = "受付_担当者ID,varchar,50"}
    ''' <summary>
    ''' The three contact radios share one field and differ only in their fourth Tag part, the value
    ''' each stands for. They sit directly on the form, so they make one exclusive group.
    ''' </summary>
    Friend WithEvents radio連絡区分_電話 As New RadioButton With {.Text = "電話", .Tag = "連絡区分,varchar,10,電話"}
    Friend WithEvents radio連絡区分_来所 As New RadioButton With {.Text = "来所", .Tag = "連絡区分,varchar,10,来所"}
    Friend WithEvents radio連絡区分_その他 As New RadioButton With {.Text = "その他", .Tag = "連絡区分,varchar,10,その他"}
    Friend WithEvents lbl見出し_サービス種類 As New Label With {.Text = "サービス種類"}
    Friend WithEvents lblサービス種類 As New Label
    ''' <summary>
    ''' A container of its own, so its three service-type radios form a separate exclusive group
    ''' instead of joining the contact radios on the form.
    ''' </summary>
    Friend WithEvents Panel1 As New Panel
    Friend WithEvents RadioButton1 As New RadioButton With {.Text = "通所", .Tag = "苦情対象サービス種類,varchar,2,16"}
    Friend WithEvents RadioButton3 As New RadioButton With {.Text = "ショート", .Tag = "苦情対象サービス種類,varchar,2,22"}
    Friend WithEvents RadioButton5 As New RadioButton With {.Text = "入所", .Tag = "苦情対象サービス種類,varchar,2,52"}
    Friend WithEvents chk要回答 As New CheckBox With {.Text = "要回答", .Tag = "要回答,varchar,1"}
    Friend WithEvents chk処理済み As New CheckBox With {.Text = "処理済み", .Tag = "処理済,varchar,1"}
    Friend WithEvents MyDate1 As New MyDate With {.Tag = "処理済_年月日,datetime"}
    Friend WithEvents chk非表示 As New CheckBox With {.Text = "非表示", .Tag = "非表示,varchar,1"}
    Friend WithEvents hist問合せ_区分 As New MyHistoryCombo With {.Tag = "問合せ_区分,varchar,50"}
    ''' <summary>
    ''' Multiline is needed for the 100 px height set in the constructor to take effect; a
    ''' single-line TextBox keeps a height based on its font.
    ''' </summary>
    Friend WithEvents txt問合せ_内容 As New TextBox With {.Multiline = True, .Tag = "問合せ_内容,varchar,2000"}
    Friend WithEvents txt本人氏名フリガナ As New TextBox With {.Tag = "本人_フリガナ,varchar,50"}
    Friend WithEvents txt本人氏名 As New TextBox With {.Tag = "本人_氏名,varchar,50"}
    Friend WithEvents ComboBox1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Tag = "本人_性別,varchar,10"}
    Friend WithEvents cmb要介護度 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Tag = "本人_要介護度,varchar,10"}
    Friend WithEvents date生年月日 As New MyDate With {.Tag = "本人_生年月日,datetime"}
    Friend WithEvents MyTel1 As New MyTel With {.Tag = "本人_TEL,varchar,18"}
    Friend WithEvents MyTel3 As New MyTel With {.Tag = "本人_携帯,varchar,18"}
    Friend WithEvents MyYubin1 As New MyYubin With {.Tag = "本人_郵便番号,varchar,8"}
    Friend WithEvents MyHistoryCombo4 As New MyHistoryCombo With {.Tag = "本人_都道府県,varchar,25"}
    Friend WithEvents MyHistoryCombo1 As New MyHistoryCombo With {.Tag = "本人_市区町村,varchar,25"}
    Friend WithEvents TextBox1 As New TextBox With {.Tag = "本人_住所,varchar,100"}
    ''' <summary>
    ''' The only control in the consultant block without a field Tag.
    ''' </summary>
    Friend WithEvents cmb利用者基本情報から取得 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents txt相談者フリガナ As New TextBox With {.Tag = "相談者_フリガナ,varchar,50"}
    Friend WithEvents txt相談者氏名 As New TextBox With {.Tag = "相談者_氏名,varchar,50"}
    Friend WithEvents txt相談者TEL As New MyTel With {.Tag = "相談者_TEL,varchar,18"}
    Friend WithEvents MyTel2 As New MyTel With {.Tag = "相談者_携帯,varchar,18"}
    Friend WithEvents MyHistoryCombo2 As New MyHistoryCombo With {.Tag = "相談者_本人との関係,varchar,12"}
    Friend WithEvents zip住所 As New MyYubin With {.Tag = "相談者_郵便番号,varchar,8"}
    Friend WithEvents hist都道府県 As New MyHistoryCombo With {.Tag = "相談者_都道府県,varchar,25"}
    Friend WithEvents hist市区町村 As New MyHistoryCombo With {.Tag = "相談者_市区町村,varchar,25"}
    Friend WithEvents txt住所１ As New TextBox With {.Tag = "相談者_住所,varchar,100"}

    Public Sub New()
        AutoScroll = True
        ClientSize = New Size(900, 640)
        Dim x As Integer = 0
        ' Lays the radios side by side inside Panel1 at x 0, 92 and 184, each 90 wide, so the last
        ' ends at 274, within Panel1's 280 width.
        For Each r As RadioButton In New RadioButton() {RadioButton1, RadioButton3, RadioButton5}
            r.SetBounds(x, 0, 90, 20)
            x += 92
            Panel1.Controls.Add(r)
        Next
        Dim y As Integer = 0
        For Each c As Control In New Control() {My日常業務_報告連絡PageButton1, PictureBox5, lbl年月_元号, lbl年月_年, Label16, lbl年月_月, Label14, Label20, cmb表示開始月, chk全表示, lst問合せ,
                btn新規, btn保存, btn削除, btn印刷, MyDate2, MyTime2, cmb受付担当, radio連絡区分_電話, radio連絡区分_来所, radio連絡区分_その他, lbl見出し_サービス種類, lblサービス種類, Panel1,
                chk要回答, chk処理済み, MyDate1, chk非表示, hist問合せ_区分, txt問合せ_内容, txt本人氏名フリガナ, txt本人氏名, ComboBox1, cmb要介護度, date生年月日, MyTel1, MyTel3, MyYubin1,
                MyHistoryCombo4, MyHistoryCombo1, TextBox1, cmb利用者基本情報から取得, txt相談者フリガナ, txt相談者氏名, txt相談者TEL, MyTel2, MyHistoryCombo2, zip住所, hist都道府県, hist市区町村, txt住所１}
            ' Every control goes at x 8. Widths are 400 except Panel1 (280), and heights are 22
            ' except the list (200) and the content box (100). y then grows by the actual Height,
            ' so a control that keeps its own height shifts the rest.
            c.SetBounds(8, y, If(c Is Panel1, 280, 400), If(c Is lst問合せ, 200, If(c Is txt問合せ_内容, 100, 22)))
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
