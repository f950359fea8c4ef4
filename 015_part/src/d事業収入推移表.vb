''' <summary>
''' The conditions of the business income trend table: the print date, which services (入所, 短期, その他) and
''' whether days out or in hospital, invalid residents and pending applications count. The three options are
''' kept in the ini. Get出力条件 is Nothing unless OK was pressed.
''' </summary>
Public Class d事業収入推移表
    Inherits Form

    ''' <summary>
    ''' This is set only in OK_Click. Its keys are the Japanese labels: "印刷日付" holds a Date with the
    ''' time cut off, and every other key holds a Boolean.
    ''' </summary>
    Private 出力条件 As Hashtable
    Private dtp印刷日付 As New DateTimePicker With {.Location = New Point(100, 16), .Width = 140}
    ''' <summary>
    ''' The label reads 入所 in the 特養, 老健 and 介護医療院 editions and 入居 otherwise. The hashtable key is
    ''' "入所" either way.
    ''' </summary>
    Private chk入所 As New CheckBox With {.Text = If(FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版, "入所", "入居"), .Checked = True, .AutoSize = True, .Location = New Point(20, 52)}
    Private chk短期 As New CheckBox With {.Text = "ショートステイ", .Checked = True, .AutoSize = True, .Location = New Point(100, 52)}
    Private chkその他 As New CheckBox With {.Text = "その他", .Checked = True, .AutoSize = True, .Location = New Point(230, 52)}
    ''' <summary>
    ''' Only these three options start from the ini. The three service boxes always start checked.
    ''' </summary>
    Private chk外泊 As New CheckBox With {.Text = "入院外泊日数を含める", .Checked = PropIni_.印刷オプション_事業収入推移表_入院外泊日数を含める, .AutoSize = True, .Location = New Point(20, 84)}
    Private chk無効 As New CheckBox With {.Text = "無効の利用者を含む", .Checked = PropIni_.印刷オプション_事業収入推移表_無効の利用者を含む, .AutoSize = True, .Location = New Point(20, 110)}
    Private chk申請中 As New CheckBox With {.Text = "申請中の利用者を含む", .Checked = PropIni_.印刷オプション_事業収入推移表_申請中の利用者を含む, .AutoSize = True, .Location = New Point(20, 136)}

    Public Sub New()
        Dim lbl As New Label With {.Text = "印刷日付", .AutoSize = True, .Location = New Point(20, 20)}
        Dim btnOK As New Button With {.Text = "OK", .Location = New Point(110, 172), .Size = New Size(90, 28)}
        Dim btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Location = New Point(210, 172), .Size = New Size(90, 28)}
        AddHandler btnOK.Click, AddressOf OK_Click
        Controls.AddRange(New Control() {lbl, dtp印刷日付, chk入所, chk短期, chkその他, chk外泊, chk無効, chk申請中, btnOK, btnCancel})
        ' Enter runs OK_Click through AcceptButton, so the table is filled the same way as with a
        ' mouse click.
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(320, 214)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "事業収入推移表"
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs)
        出力条件 = New Hashtable From {{"印刷日付", dtp印刷日付.Value.Date}, {"入所", chk入所.Checked}, {"短期", chk短期.Checked}, {"その他", chkその他.Checked},
                                      {"外泊含む", chk外泊.Checked}, {"無効含む", chk無効.Checked}, {"申請中含む", chk申請中.Checked}}
        ' The ini is written only here, so changes made before Cancel or a plain close are not
        ' kept.
        PropIni_.印刷オプション_事業収入推移表_入院外泊日数を含める = chk外泊.Checked
        PropIni_.印刷オプション_事業収入推移表_無効の利用者を含む = chk無効.Checked
        PropIni_.印刷オプション_事業収入推移表_申請中の利用者を含む = chk申請中.Checked
        DialogResult = DialogResult.OK
    End Sub

    Public Function Get出力条件() As Hashtable
        Return 出力条件
    End Function
End Class
