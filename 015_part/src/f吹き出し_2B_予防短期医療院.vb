''' <summary>
''' f吹き出し_2B_予防短期医療院 の吹き出し画面。クラスのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f吹き出し_2B_予防短期医療院
    Inherits Form

    Friend WithEvents CheckBox2 As New CheckBox
    Friend WithEvents Chk認知症緊急対応加算 As New CheckBox
    Friend WithEvents Panel5 As New Panel
    Friend WithEvents RadioButton2 As New RadioButton
    Friend WithEvents RadioButton393 As New RadioButton
    Friend WithEvents RadioButton394 As New RadioButton
    Friend WithEvents RadioButton395 As New RadioButton
    Friend WithEvents RadioButton5 As New RadioButton
    Friend WithEvents RadioButton91 As New RadioButton
    Friend WithEvents ToolTip1 As New ToolTip
    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnCancel As New Button
    Friend WithEvents btnOK As New Button
    Friend WithEvents btn削除 As New Button
    Friend WithEvents chk30日超過スケジュール As New CheckBox
    Friend WithEvents chkユニットケア体制未整備 As New CheckBox
    Friend WithEvents chk療養食加算 As New CheckBox
    Friend WithEvents chk若年性認知症ケア加算 As New CheckBox
    Friend WithEvents cmb居住の種類 As New ComboBox
    Friend WithEvents dateカレンダー As New MyCalendar
    Friend WithEvents lblDuration As New Label
    Friend WithEvents lblMsg As New Label
    Friend WithEvents lblサービス種類タイトル As New Label
    Friend WithEvents lbl事業所名称 As New Label
    Friend WithEvents lbl単位数 As New Label
    Friend WithEvents lbl期間_終了日 As New My3Dパネル
    Friend WithEvents lbl期間_開始日 As New My3Dパネル
    Friend WithEvents picタイトル As New PictureBox
    Friend WithEvents radio減算_なし As New RadioButton
    Friend WithEvents radio減算_定員超過 As New RadioButton
    Friend WithEvents radio減算_職員欠員 As New RadioButton
    Friend WithEvents radio送迎_なし As New RadioButton
    Friend WithEvents radio送迎_迎えのみ As New RadioButton
    Friend WithEvents radio送迎_送りのみ As New RadioButton
    Friend WithEvents radio送迎_送迎 As New RadioButton

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        ClientSize = New Size(420, 1100)
        Dim y As Integer = 0
        For Each c As Control In New Control() {CheckBox2, Chk認知症緊急対応加算, Panel5, RadioButton2, RadioButton393, RadioButton394, RadioButton395, RadioButton5, RadioButton91, base背景, btnCancel, btnOK, btn削除, chk30日超過スケジュール, chkユニットケア体制未整備, chk療養食加算, chk若年性認知症ケア加算, cmb居住の種類, dateカレンダー, lblDuration, lblMsg, lblサービス種類タイトル, lbl事業所名称, lbl単位数, lbl期間_終了日, lbl期間_開始日, picタイトル, radio減算_なし, radio減算_定員超過, radio減算_職員欠員, radio送迎_なし, radio送迎_迎えのみ, radio送迎_送りのみ, radio送迎_送迎}
            c.SetBounds(8, y, 400, If(TypeOf c Is MyCalendar, 160, 20))
            y += c.Height + 2
            Controls.Add(c)
        Next
        base背景.SetBounds(0, 0, ClientSize.Width, ClientSize.Height)
        base背景.SendToBack()
        Group(radio減算_なし, radio減算_職員欠員, radio減算_定員超過)
        Group(radio送迎_なし, radio送迎_迎えのみ, radio送迎_送りのみ, radio送迎_送迎)
        Group(RadioButton395, RadioButton394, RadioButton393, RadioButton91)
        Group(RadioButton5, RadioButton2)
    End Sub

    ''' <summary>一組のラジオボタンを一つのパネルに入れる</summary>
    Private Sub Group(ParamArray radios() As RadioButton)
        Dim p As New Panel With {.Bounds = radios(0).Bounds}
        Controls.Add(p)
        p.BringToFront()
        For i As Integer = 0 To radios.Length - 1
            radios(i).SetBounds(i * 100, 0, 100, 20)
            p.Controls.Add(radios(i))
        Next
    End Sub
End Class
