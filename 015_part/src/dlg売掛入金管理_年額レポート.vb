' Builds the yearly report settings form in code: fields create and position the controls, and the
' constructor sets the caption, fixed size and border and adds them with two caption labels. The
' combos start empty and no handlers are attached here, so filling them and acting on preview
' depend on code using the Friend WithEvents fields.
Option Strict Off
Option Explicit On

''' <summary>
''' The yearly receivables report settings: the whole office, all residents or one picked from the
''' list, the first month of the year and the payment method. cDlg印刷_売掛入金管理_年額レポート drives it.
''' </summary>
Public Class dlg売掛入金管理_年額レポート
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked from the start, so the dialog opens on the whole office total.
    ''' </summary>
    Friend WithEvents radio事業所全体の集計 As New RadioButton With {.Text = "事業所全体の集計", .Location = New Point(20, 15), .AutoSize = True, .Checked = True}
    ''' <summary>
    ''' All three radio buttons sit directly on the form, so they form one group and only one stays
    ''' checked.
    ''' </summary>
    Friend WithEvents Radio全利用者一括印刷 As New RadioButton With {.Text = "全利用者", .Location = New Point(20, 42), .AutoSize = True}
    Friend WithEvents radio利用者指定印刷 As New RadioButton With {.Text = "利用者指定", .Location = New Point(20, 69), .AutoSize = True}
    Friend WithEvents lbl利用者 As New Label With {.Text = "利用者を一覧から選択してください", .Location = New Point(130, 71), .AutoSize = True}
    ''' <summary>
    ''' Captioned 開始年月 by the label at y 103, so the choice is the month the year starts from.
    ''' </summary>
    Friend WithEvents cmb対象年度 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(110, 100), .Width = 130}
    Friend WithEvents cmb支払い方法 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(110, 130), .Width = 200}
    ''' <summary>
    ''' No DialogResult is set, so a click leaves the dialog open unless its handler closes it.
    ''' </summary>
    Friend WithEvents OK_Button As New Button With {.Text = "プレビュー", .Location = New Point(220, 170), .Width = 90}
    Friend WithEvents Cancel_Button As New Button With {.Text = "キャンセル", .Location = New Point(320, 170), .Width = 90}

    Public Sub New()
        Text = "売掛入金管理 年額レポート" : ClientSize = New Size(430, 210) : FormBorderStyle = FormBorderStyle.FixedDialog
        ' Captions are kept in no field, so only the listed controls can be reached by name.
        Controls.AddRange({radio事業所全体の集計, Radio全利用者一括印刷, radio利用者指定印刷, lbl利用者, cmb対象年度, cmb支払い方法, OK_Button, Cancel_Button,
                           New Label With {.Text = "開始年月", .Location = New Point(20, 103), .AutoSize = True},
                           New Label With {.Text = "支払い方法", .Location = New Point(20, 133), .AutoSize = True}})
    End Sub
End Class
