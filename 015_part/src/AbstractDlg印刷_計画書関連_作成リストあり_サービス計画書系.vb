''' <summary>
''' Print dialog of the service-plan sheets that have a list of made sheets: the sheet to print (by its
''' date), the out-of-frame date, the text of the consent column and the privacy print option.
''' </summary>
Public Class AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
    Inherits AbstractDlg印刷_ダイアログ
    Friend WithEvents gb対象帳票作成日, gb枠外作成年月日, gb利用者同意欄文章, gb個人情報保護用印刷 As GroupBox
    Friend WithEvents cmb対象帳票作成日 As ComboBox
    Friend WithEvents txt同意欄文章 As TextBox

    Public Sub New()
        cmb対象帳票作成日 = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(10, 18), .Width = 300}
        txt同意欄文章 = New TextBox With {.Location = New Point(10, 18), .Width = 470}
        gb対象帳票作成日 = New GroupBox With {.Text = "対象帳票の作成日", .Location = New Point(15, 10), .Size = New Size(492, 50)}
        gb枠外作成年月日 = New GroupBox With {.Text = "枠外の作成年月日", .Size = New Size(492, 44)}
        gb利用者同意欄文章 = New GroupBox With {.Text = "利用者同意欄の文章", .Size = New Size(492, 48)}
        gb個人情報保護用印刷 = New GroupBox With {.Text = "個人情報保護用印刷", .Size = New Size(240, 44)}
        gb対象帳票作成日.Controls.Add(cmb対象帳票作成日)
        gb利用者同意欄文章.Controls.Add(txt同意欄文章)
        Controls.AddRange({gb対象帳票作成日, gb枠外作成年月日, gb利用者同意欄文章, gb個人情報保護用印刷})
    End Sub
End Class
