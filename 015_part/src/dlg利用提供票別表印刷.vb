Option Strict Off
Option Explicit On

''' <summary>
''' The batch print dialog for the service provision forms and their annexes: all residents or one
''' picked from the resident list. c印刷ダイアログ_一括_提供票や別表など drives it.
''' </summary>
Public Class dlg利用提供票別表印刷
    Inherits System.Windows.Forms.Form

    Friend WithEvents Radio全利用者一括印刷 As New RadioButton With {.Text = "全利用者", .Location = New Point(20, 15), .AutoSize = True, .Checked = True}
    Friend WithEvents radio利用者指定印刷 As New RadioButton With {.Text = "利用者指定", .Location = New Point(20, 42), .AutoSize = True}
    Friend WithEvents lbl利用者 As New Label With {.Text = "利用者を一覧から選択してください", .Location = New Point(130, 44), .AutoSize = True}
    Friend WithEvents OK_Button As New Button With {.Text = "プレビュー", .Location = New Point(220, 80), .Width = 90}
    Friend WithEvents Cancel_Button As New Button With {.Text = "キャンセル", .Location = New Point(320, 80), .Width = 90}
    Public Is一括印刷_取消し As Boolean

    Public Sub New()
        Text = "提供票・別表 一括印刷" : ClientSize = New Size(430, 120) : FormBorderStyle = FormBorderStyle.FixedDialog
        Controls.AddRange({Radio全利用者一括印刷, radio利用者指定印刷, lbl利用者, OK_Button, Cancel_Button})
    End Sub

    Public Sub InitControls()
        Radio全利用者一括印刷.Checked = True
    End Sub
End Class
