''' <summary>
''' The resident's precautions (they have a print dialog and the writers of T_利用者情報_注意事項, and no designer's
''' form): the columns they use, and the print button.
''' </summary>
Public Class f利用者_注意事項
    Inherits f利用者_行一覧

    Friend date年月日 As New MyDate With {.Tag = "年月日,datetime"}
    Friend cmb区分 As New ComboBox With {.Tag = "区分,varchar"}
    Friend cmb分類 As New ComboBox With {.Tag = "分類,varchar"}
    Friend txt報告者 As New TextBox With {.Tag = "報告者,varchar"}
    Friend txt内容 As New TextBox With {.Tag = "内容,varchar,4000", .Multiline = True, .Height = 160}
    Friend btn印刷 As New Button With {.Text = "印刷", .Location = New Point(678, 590), .Size = New Size(76, 28)}

    Public Sub New()
        Add項目(date年月日, cmb区分, cmb分類, txt報告者, txt内容)
        Controls.Add(btn印刷)
        Text = "注意事項"
    End Sub
End Class
