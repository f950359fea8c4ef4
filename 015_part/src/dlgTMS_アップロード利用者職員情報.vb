' Modal choice between uploading every resident and staff member or only the updated ones. After
' OK, the caller reads Upload全行.
Option Strict Off
Option Explicit On

''' <summary>
''' Asks how the residents and staff go up to TMS: every row, or only what changed.
''' </summary>
Public Class dlgTMS_アップロード利用者職員情報
    Inherits System.Windows.Forms.Form

    Private rdo全行 As New RadioButton With {.Text = "全ての利用者・職員をアップロードする", .Location = New Point(20, 20), .AutoSize = True}
    ''' <summary>
    ''' Both radio buttons sit directly on the form, so they exclude each other. 更新分 starts checked,
    ''' so Upload全行 is False unless the user picks all rows.
    ''' </summary>
    Private rdo更新分 As New RadioButton With {.Text = "更新された利用者・職員のみアップロードする", .Location = New Point(20, 48), .AutoSize = True, .Checked = True}

    Public ReadOnly Property Upload全行 As Boolean
        Get
            ' True only when the all-rows option is chosen.
            Return rdo全行.Checked
        End Get
    End Property

    Public Sub New()
        Text = "利用者・職員情報のアップロード" : ClientSize = New Size(380, 130) : FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterParent
        Dim ok As New Button With {.Text = "OK", .Location = New Point(180, 90), .DialogResult = DialogResult.OK}
        Dim cancel As New Button With {.Text = "キャンセル", .Location = New Point(270, 90), .DialogResult = DialogResult.Cancel}
        Controls.AddRange({rdo全行, rdo更新分, ok, cancel})
        AcceptButton = ok : CancelButton = cancel
    End Sub
End Class
