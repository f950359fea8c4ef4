''' <summary>
''' Base of the plan (計画書) print dialogs: the resident's name and the privacy print option above the
''' inherited 印刷/キャンセル buttons.
''' </summary>
Public Class AbstractDlg印刷_計画書関連_基本
    Inherits AbstractDlg印刷_ダイアログ
    Friend WithEvents lbl利用者 As Label
    Friend WithEvents gb個人情報保護用印刷 As GroupBox

    Public Sub New()
        lbl利用者 = New Label With {.Location = New Point(15, 10), .AutoSize = True}
        gb個人情報保護用印刷 = New GroupBox With {.Text = "個人情報保護用印刷", .Location = New Point(15, 36), .Size = New Size(240, 44)}
        Controls.AddRange({lbl利用者, gb個人情報保護用印刷})
        ' The buttons under them, for a dialog whose designer places none (モニタリング総括): else they stand over the name at 0, 0.
        GroupBox6.Location = New Point(-5, 120) : btnOK.Location = New Point(222, 132) : btnCancel.Location = New Point(318, 132)
    End Sub
End Class
