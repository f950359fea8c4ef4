''' <summary>
''' Base of the care-progress (経過記録) print dialogs: the author group and the privacy print option
''' above the inherited 印刷/キャンセル buttons.
''' </summary>
Public Class AbstractDlg印刷_経過記録
    Inherits AbstractDlg印刷_ダイアログ
    Friend WithEvents gb作成者, gb個人情報保護用印刷 As GroupBox

    Public Sub New()
        gb作成者 = New GroupBox With {.Text = "作成者", .Location = New Point(15, 10), .Size = New Size(492, 50)}
        gb個人情報保護用印刷 = New GroupBox With {.Text = "個人情報保護用印刷", .Location = New Point(15, 66), .Size = New Size(240, 44)}
        Controls.AddRange({gb作成者, gb個人情報保護用印刷})
    End Sub
End Class
