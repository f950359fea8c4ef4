''' <summary>
''' ケア記録の CSV 出力：検索条件（KensakuSubform）で選ばれる記録を、指定したファイルへ一行一件
''' （記録日時・分類・利用者名・記録者・職種・内容。各欄を二重引用符で囲む）で書き出す。
''' </summary>
Public Class Dlg日常業務_ケア記録_CSV出力
    Inherits Form

    ''' <summary>
    ''' Must be set before 出力 is pressed, because btnOK_Click builds the record query from these
    ''' search settings.
    ''' </summary>
    Public KensakuSubform As cケア記録_画面制御_検索設定
    Friend WithEvents txtファイル As New TextBox
    Friend WithEvents btn参照 As New Button With {.Text = "参照..."}
    Friend WithEvents btnOK As New Button With {.Text = "出力"}
    ''' <summary>
    ''' DialogResult.Cancel closes the dialog with no handler, and CancelButton below makes Esc do
    ''' the same.
    ''' </summary>
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "ケア記録　CSV出力"
        ClientSize = New Size(460, 80)
        FormBorderStyle = FormBorderStyle.FixedDialog
        txtファイル.SetBounds(8, 10, 360, 20)
        btn参照.SetBounds(376, 8, 76, 24)
        btnOK.SetBounds(290, 46, 76, 24)
        btnCancel.SetBounds(376, 46, 76, 24)
        Controls.AddRange(New Control() {txtファイル, btn参照, btnOK, btnCancel})
        CancelButton = btnCancel
        ' The default path is the Documents folder plus today's date as yyyyMMdd.
        txtファイル.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ケア記録_" & Now.ToString("yyyyMMdd") & ".csv")
    End Sub

    Private Sub btn参照_Click(sender As Object, e As EventArgs) Handles btn参照.Click
        ' The save dialog opens on the current path, and cancelling it leaves the text box
        ' unchanged.
        Using d As New SaveFileDialog With {.Filter = "CSVファイル (*.csv)|*.csv", .FileName = txtファイル.Text}
            If d.ShowDialog(Me) = DialogResult.OK Then txtファイル.Text = d.FileName
        End Using
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' An empty path shows message 6201 and keeps the dialog open.
        If txtファイル.Text = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "出力ファイル")
            Return
        End If
        Dim list = New cケア記録_データ_取得(KensakuSubform).CreateListImpケア記録(True, New List(Of String))
        ' With no matching records nothing is written and the dialog stays open.
        If list.Count = 0 Then
            MsgBox("出力対象のデータが存在しません。")
            Return
        End If
        Dim lines As New List(Of String) From {Csv({"記録日時", "分類", "利用者名", "記録者", "職種", "内容"})}
        For Each d As Iデータ_ケア記録 In list
            lines.Add(Csv({d.GetString記録日時, d.GetString分類, d.GetString利用者名, d.GetString記録者, d.GetString職種, d.GetString内容}))
        Next
        ' If WriteAll returns False, the dialog stays open and no count is shown.
        If Not cCsvFile.WriteAll(lines.ToArray, txtファイル.Text) Then Return
        MsgBox(list.Count & " 件を出力しました。")
        ' Setting DialogResult closes the modal dialog.
        DialogResult = DialogResult.OK
    End Sub

    Private Shared Function Csv(fields() As String) As String
        ' Each field is quoted and inner quotes are doubled, so a"b becomes "a""b"; Nothing
        ' becomes "", and the fields are joined by commas.
        Return String.Join(",", fields.Select(Function(s) """" & Replace(If(s, ""), """", """""") & """"))
    End Function
End Class
