''' <summary>
''' f吹き出し_2A_短期医療院 の吹き出し画面。クラスのコードが使うコントロールだけを持つ。配置は m吹き出し_月間_配置 (f吹き出し_25_予防短期老健 に倣う)。
''' </summary>
Public Class f吹き出し_2A_短期医療院
    Inherits Form

    ''' <summary>
    ''' Field initializers run before the body of New, so every control below exists, with its text
    ''' and size, when it is passed to 配置.
    ''' </summary>
    Friend WithEvents CheckBox2 As New CheckBox With {.Text = "夜勤職員配置加算"}
    Friend WithEvents Chk認知症緊急対応加算 As New CheckBox With {.Text = "認知症緊急対応加算"}
    ''' <summary>
    ''' A sunken 45 × 19 box; its only child is the 地域内 label that New adds at (1, 3), and it goes
    ''' after lbl事業所名称 in the 名称 group.
    ''' </summary>
    Friend WithEvents Panel5 As New Panel With {.BorderStyle = BorderStyle.Fixed3D, .Size = New Size(45, 19)}
    Friend WithEvents RadioButton1 As New RadioButton With {.Text = "8時間未満"}
    Friend WithEvents RadioButton2 As New RadioButton With {.Text = "減算型"}
    Friend WithEvents RadioButton3 As New RadioButton With {.Text = "6時間未満"}
    Friend WithEvents RadioButton393 As New RadioButton With {.Text = "Ⅱ"}
    Friend WithEvents RadioButton394 As New RadioButton With {.Text = "Ⅰ"}
    Friend WithEvents RadioButton395 As New RadioButton With {.Text = "なし"}
    Friend WithEvents RadioButton4 As New RadioButton With {.Text = "4時間未満"}
    Friend WithEvents RadioButton5 As New RadioButton With {.Text = "基準型"}
    Friend WithEvents RadioButton91 As New RadioButton With {.Text = "Ⅲ"}
    ''' <summary>
    ''' A ToolTip is a component, not a control, so it cannot be placed in a Controls collection and
    ''' is in no 配置 group.
    ''' </summary>
    Friend WithEvents ToolTip1 As New ToolTip
    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル"}
    Friend WithEvents btnOK As New Button With {.Text = "OK"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除"}
    Friend WithEvents chk30日超過スケジュール As New CheckBox With {.Text = "30日超過スケジュール"}
    Friend WithEvents chkユニットケア体制未整備 As New CheckBox With {.Text = "ユニットケア体制未整備"}
    Friend WithEvents chk日帰りショート As New CheckBox With {.Text = "日帰りショート"}
    Friend WithEvents chk療養食加算 As New CheckBox With {.Text = "療養食加算"}
    Friend WithEvents chk緊急短期入所受入加算 As New CheckBox With {.Text = "緊急短期入所受入加算"}
    Friend WithEvents chk若年性認知症ケア加算 As New CheckBox With {.Text = "若年性認知症利用者受入加算"}
    ''' <summary>
    ''' This DropDownList gets no items in this class; its style allows picking only from items
    ''' added later, never typing a value.
    ''' </summary>
    Friend WithEvents cmb居住の種類 As New ComboBox With {.Width = 110, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents dateカレンダー As New MyCalendar
    Friend WithEvents lblDuration As New Label With {.Width = 80}
    Friend WithEvents lblMsg As New Label
    Friend WithEvents lblサービス種類タイトル As New Label With {.Text = "短期入所療養介護サービス（介護医療院）"}
    Friend WithEvents lbl事業所名称 As New Label With {.Width = 200}
    Friend WithEvents lbl単位数 As New Label
    ''' <summary>
    ''' The end and start day boxes are fixed at 24 × 17; their group sets them between the strings
    ''' 提供期間, 日～ and 日, before lblDuration.
    ''' </summary>
    Friend WithEvents lbl期間_終了日 As New My3Dパネル With {.Size = New Size(24, 17)}
    Friend WithEvents lbl期間_開始日 As New My3Dパネル With {.Size = New Size(24, 17)}
    Friend WithEvents picタイトル As New PictureBox
    ''' <summary>
    ''' WinForms treats radio buttons under one parent as one exclusive set, so the 送迎, 減算, 体制強化 and
    ''' 夜間 buttons form separate choices only if each set gets its own parent.
    ''' </summary>
    Friend WithEvents radio減算_なし As New RadioButton With {.Text = "なし"}
    Friend WithEvents radio減算_定員超過 As New RadioButton With {.Text = "定員超過"}
    Friend WithEvents radio減算_職員欠員 As New RadioButton With {.Text = "職員欠員"}
    Friend WithEvents radio送迎_なし As New RadioButton With {.Text = "なし"}
    Friend WithEvents radio送迎_迎えのみ As New RadioButton With {.Text = "迎えのみ"}
    Friend WithEvents radio送迎_送りのみ As New RadioButton With {.Text = "送りのみ"}
    Friend WithEvents radio送迎_送迎 As New RadioButton With {.Text = "送迎"}

    Public Sub New()
        ' The groups order radio buttons by their texts: chk日帰りショート comes with RadioButton4, 3 and
        ' 1 (4時間未満, 6時間未満, 8時間未満), and the 体制強化 set runs なし, Ⅰ, Ⅱ, Ⅲ as RadioButton395, 394, 393
        ' and 91.
        Panel5.Controls.Add(New Label With {.Text = "地域内", .Location = New Point(1, 3), .AutoSize = True})
        配置(Me, base背景, picタイトル, dateカレンダー, lblMsg, lbl単位数, btn削除, btnOK, btnCancel,
            {"名称", lbl事業所名称, Panel5}, {"提供期間", lbl期間_開始日, "日～", lbl期間_終了日, "日", lblDuration}, {"居住の種類", cmb居住の種類},
            {"送迎加算", radio送迎_送迎, radio送迎_迎えのみ, radio送迎_送りのみ, radio送迎_なし},
            {chk日帰りショート, RadioButton4, RadioButton3, RadioButton1}, {chk療養食加算, chk緊急短期入所受入加算}, {Chk認知症緊急対応加算, chk若年性認知症ケア加算}, {chk30日超過スケジュール},
            {"減算指定", radio減算_なし, radio減算_定員超過, radio減算_職員欠員},
            {"サービス提供体制強化加算", RadioButton395, RadioButton394, RadioButton393, RadioButton91}, {"夜間勤務条件基準", RadioButton5, RadioButton2},
            {chkユニットケア体制未整備, CheckBox2})
    End Sub
End Class
