''' <summary>
''' f吹き出し_計画書_共通 の画面。c吹き出し_画面_計画書_クライアント のコードが使うコントロールだけを持つ。
''' 曜日ボタンはクラスがタイトルの下 (y 30) に並べる。訪問介護の区分 (grp訪問介護) と名称 (grp保険外サービス) は
''' クラスがグループごと表示・非表示にする (コントロールの Parent を隠す)。
''' </summary>
Public Class f吹き出し_計画書_共通
    Inherits Form

    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル"}
    Friend WithEvents btnOK As New Button With {.Text = "OK"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除"}
    ''' <summary>
    ''' Unlike grp訪問介護, this group has no caption; its 名称 label does the labelling.
    ''' </summary>
    Friend WithEvents grp保険外サービス As New GroupBox
    Friend WithEvents grp訪問介護 As New GroupBox With {.Text = "訪問介護"}
    Friend WithEvents hist保険外サービス_名称 As New MyHistoryCombo
    Friend WithEvents Label1 As New Label With {.Text = "名称", .AutoSize = True}
    Friend WithEvents lblDuration As New Label
    Friend WithEvents lblMsg As New Label With {.ForeColor = Color.Red}
    Friend WithEvents lblサービス種類タイトル As New Label
    Friend WithEvents picタイトル As New PictureBox
    Friend WithEvents radioサービス区分_身体 As New RadioButton With {.Text = "身体・生活"}
    Friend WithEvents radioサービス区分_乗降 As New RadioButton With {.Text = "通院乗降"}
    Friend WithEvents time終了時間 As New MyTime
    Friend WithEvents time開始時間 As New MyTime

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        ClientSize = New Size(300, 250)
        picタイトル.SetBounds(2, 2, 296, 22)
        time開始時間.SetBounds(8, 60, 50, 20)
        time終了時間.SetBounds(78, 60, 50, 20)
        lblDuration.SetBounds(140, 63, 150, 16)
        ' The radio buttons' bounds are relative to the group, which is why both use a y of 16.
        grp訪問介護.SetBounds(8, 86, 284, 42)
        radioサービス区分_身体.SetBounds(8, 16, 110, 20)
        radioサービス区分_乗降.SetBounds(130, 16, 110, 20)
        grp訪問介護.Controls.AddRange({radioサービス区分_身体, radioサービス区分_乗降})
        grp保険外サービス.SetBounds(8, 130, 284, 46)
        Label1.Location = New Point(8, 20)
        hist保険外サービス_名称.SetBounds(110, 16, 166, 20)
        grp保険外サービス.Controls.AddRange({Label1, hist保険外サービス_名称})
        ' The message line sits between the name group, which ends at 176, and the buttons at 212.
        lblMsg.Location = New Point(8, 184)
        btnOK.SetBounds(8, 212, 80, 26)
        btnCancel.SetBounds(94, 212, 80, 26)
        btn削除.SetBounds(210, 212, 80, 26)
        ' base背景 comes last in AddRange, which puts it behind everything else.
        Controls.AddRange({picタイトル, lblサービス種類タイトル, time開始時間, time終了時間, lblDuration, grp訪問介護, grp保険外サービス, lblMsg, btnOK, btnCancel, btn削除, base背景})
        ' This line reads ClientSize, so it must come after the size is set to 300×250. SendToBack
        ' then keeps the background behind every other control.
        base背景.SetBounds(0, 0, ClientSize.Width, ClientSize.Height)
        base背景.SendToBack()
    End Sub
End Class
