' Builds the list print settings form entirely in code: each field creates and positions one
' control, and the constructor sets the caption, a fixed size and border, then adds the fields
' plus three caption labels. The form fills no combo and handles no click itself, so the lists and
' the preview action depend on code that uses the Friend WithEvents fields.
Option Strict Off
Option Explicit On

''' <summary>
''' The receivables list print settings: all residents or one picked from the list, the month range,
''' the payment method and the two print options. cDlg印刷_売掛入金管理一覧 drives it.
''' </summary>
Public Class dlg売掛入金管理_一覧印刷設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked from the start, so a new dialog begins on all residents; both radio buttons sit
    ''' directly on the form, so checking one clears the other.
    ''' </summary>
    Friend WithEvents Radio全利用者一括印刷 As New RadioButton With {.Text = "全利用者", .Location = New Point(20, 15), .AutoSize = True, .Checked = True}
    Friend WithEvents radio利用者指定印刷 As New RadioButton With {.Text = "利用者指定", .Location = New Point(20, 42), .AutoSize = True}
    ''' <summary>
    ''' Placed at y 44 beside the second radio button at y 42, so it reads as that option's prompt.
    ''' </summary>
    Friend WithEvents lbl利用者 As New Label With {.Text = "利用者を一覧から選択してください", .Location = New Point(130, 44), .AutoSize = True}
    ''' <summary>
    ''' DropDownList allows only listed items, and the list starts empty here.
    ''' </summary>
    Friend WithEvents cmb対象年月_開始 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(110, 75), .Width = 130}
    ''' <summary>
    ''' Sits right of the "～" label at x 246, so the pair reads as a start to end range.
    ''' </summary>
    Friend WithEvents cmb対象年月_終了 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(270, 75), .Width = 130}
    Friend WithEvents cmb支払い方法 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(110, 105), .Width = 200}
    Friend WithEvents CheckBox1 As New CheckBox With {.Text = "一覧表を連続印刷する", .Location = New Point(20, 140), .AutoSize = True}
    Friend WithEvents CheckBox2 As New CheckBox With {.Text = "0円の利用者も印刷する", .Location = New Point(20, 165), .AutoSize = True}
    ''' <summary>
    ''' No DialogResult is set, so a click does not close the dialog on its own.
    ''' </summary>
    Friend WithEvents OK_Button As New Button With {.Text = "プレビュー", .Location = New Point(220, 200), .Width = 90}
    Friend WithEvents Cancel_Button As New Button With {.Text = "キャンセル", .Location = New Point(320, 200), .Width = 90}

    Public Sub New()
        ' FixedDialog stops resizing, which the fixed pixel positions of every control rely on.
        Text = "売掛入金管理一覧 印刷" : ClientSize = New Size(430, 240) : FormBorderStyle = FormBorderStyle.FixedDialog
        ' The three caption labels are created inline and kept in no field, so they cannot be
        ' reached by name later.
        Controls.AddRange({Radio全利用者一括印刷, radio利用者指定印刷, lbl利用者, cmb対象年月_開始, cmb対象年月_終了, cmb支払い方法, CheckBox1, CheckBox2, OK_Button, Cancel_Button,
                           New Label With {.Text = "対象年月", .Location = New Point(20, 78), .AutoSize = True},
                           New Label With {.Text = "～", .Location = New Point(246, 78), .AutoSize = True},
                           New Label With {.Text = "支払い方法", .Location = New Point(20, 108), .AutoSize = True}})
    End Sub
End Class
