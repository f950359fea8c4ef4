''' <summary>
''' f吹き出し_99_保険外 の吹き出し画面。クラスのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f吹き出し_99_保険外
    Inherits Form

    Friend WithEvents ToolTip1 As New ToolTip
    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnCancel As New Button
    Friend WithEvents btnOK As New Button
    Friend WithEvents btn削除 As New Button
    Friend WithEvents chk時間重複 As New CheckBox
    Friend WithEvents dateカレンダー As New MyCalendar
    Friend WithEvents lblDuration As New Label
    Friend WithEvents lblMsg As New Label
    Friend WithEvents lblサービス種類タイトル As New Label
    Friend WithEvents lbl事業所名称 As New Label
    Friend WithEvents lbl分類 As New Label
    Friend WithEvents lbl単位数 As New Label
    Friend WithEvents lbl単価 As New My3Dパネル
    Friend WithEvents lbl単価単位 As New Label
    Friend WithEvents lbl提供者 As New Label
    Friend WithEvents lbl料金 As New My3Dパネル
    Friend WithEvents lbl料金計算式 As New Label
    Friend WithEvents num単価 As New MyNumeric
    Friend WithEvents picタイトル As New PictureBox
    Friend WithEvents radio指定あり As New RadioButton
    Friend WithEvents radio指定なし As New RadioButton
    Friend WithEvents time終了時間 As New MyTime
    Friend WithEvents time開始時間 As New MyTime

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        ClientSize = New Size(420, 1100)
        Dim y As Integer = 0
        For Each c As Control In New Control() {base背景, btnCancel, btnOK, btn削除, chk時間重複, dateカレンダー, lblDuration, lblMsg, lblサービス種類タイトル, lbl事業所名称, lbl分類, lbl単位数, lbl単価, lbl単価単位, lbl提供者, lbl料金, lbl料金計算式, num単価, picタイトル, radio指定あり, radio指定なし, time終了時間, time開始時間}
            c.SetBounds(8, y, 400, If(TypeOf c Is MyCalendar, 160, 20))
            y += c.Height + 2
            Controls.Add(c)
        Next
        base背景.SetBounds(0, 0, ClientSize.Width, ClientSize.Height)
        base背景.SendToBack()
        Group(radio指定なし, radio指定あり)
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
