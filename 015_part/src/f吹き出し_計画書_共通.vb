''' <summary>
''' f吹き出し_計画書_共通 の画面。c吹き出し_画面_計画書_クライアント のコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f吹き出し_計画書_共通
    Inherits Form

    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnCancel As New Button
    Friend WithEvents btnOK As New Button
    Friend WithEvents btn削除 As New Button
    Friend WithEvents grp保険外サービス As New GroupBox
    Friend WithEvents grp訪問介護 As New GroupBox
    Friend WithEvents hist保険外サービス_名称 As New MyHistoryCombo
    Friend WithEvents Label1 As New Label
    Friend WithEvents lblDuration As New Label
    Friend WithEvents lblMsg As New Label
    Friend WithEvents lblサービス種類タイトル As New Label
    Friend WithEvents picタイトル As New PictureBox
    Friend WithEvents radioサービス区分_身体 As New RadioButton
    Friend WithEvents radioサービス区分_乗降 As New RadioButton
    Friend WithEvents time終了時間 As New MyTime
    Friend WithEvents time開始時間 As New MyTime

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        ClientSize = New Size(420, 420)
        Dim y As Integer = 0
        For Each c As Control In New Control() {base背景, btnCancel, btnOK, btn削除, grp保険外サービス, grp訪問介護, hist保険外サービス_名称, Label1, lblDuration, lblMsg, lblサービス種類タイトル, picタイトル, radioサービス区分_身体, radioサービス区分_乗降, time終了時間, time開始時間}
            c.SetBounds(8, y, 400, 20)
            y += c.Height + 2
            Controls.Add(c)
        Next
        base背景.SetBounds(0, 0, ClientSize.Width, ClientSize.Height)
        base背景.SendToBack()
    End Sub
End Class
