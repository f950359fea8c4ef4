''' <summary>
''' 実績一覧のＣＳＶ出力で対象年月を選ぶダイアログ。OK で選んだ月を実績一覧用の基準年月日にする。
''' </summary>
Public Class dlg実績_一括CSV出力
    Inherits Form

    ''' <summary>
    ''' DropDownList restricts the choice to the items MakeCombo基準年月 puts in.
    ''' </summary>
    Friend WithEvents cmb対象年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' With DialogResult OK the modal dialog closes after btnOK_Click has stored the month.
    ''' </summary>
    Friend WithEvents btnOK As New Button With {.Text = "ＣＳＶ出力", .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}

    ''' <summary>
    ''' Read on load to seed the combo, then overwritten on OK with the chosen item's key as a Date.
    ''' </summary>
    Public Property 対象年月YYYYMMDD As Date

    Public Sub New()
        Text = "実績一覧のＣＳＶ出力"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(220, 80)
        AcceptButton = btnOK
        CancelButton = btnCancel
        mフォーム配置.Place(Me, cmb対象年月, btnOK, btnCancel)
    End Sub

    Private Sub dlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Passes 0 when the property holds no date, otherwise the year-month integer 西暦YM_Int
        ' makes from it.
        c統計情報.MakeCombo基準年月(cmb対象年月, If(FCLib.mAdo.isNullDate(対象年月YYYYMMDD), 0, FCLib.fc.d日付関係.西暦YM_Int(対象年月YYYYMMDD)))
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        対象年月YYYYMMDD = FCLib.DateJp.CDate(CType(cmb対象年月.SelectedItem, FCLib.cComboData).内部キー)
        ' Written only on OK, so Cancel leaves both this property and the shared date unchanged.
        mFirstCare_共通情報.Selected実績一覧用_基準年月日 = 対象年月YYYYMMDD
    End Sub
End Class
