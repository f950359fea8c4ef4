' Dialog that offers a history list for one form field and returns the chosen text in 値. The
' constructor picks the history item name, and both loading and deleting use it. Insert saves the
' text to history, delete drops the selected entry from the table and the list, and cancel empties
' 値.
Imports FCLib

Public Class Dlg計画書_ヒストリー挿入
    Public 値 As String
    Private mField_NAME As String = ""
    Dim SelectedList As cComboData

    Sub New(ByVal Field_NAME As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        GroupBox1.Text = Field_NAME
        ' Several field names share one history list: "病名_3" maps to "病名", like the other three 病名
        ' fields. Any name not listed is used unchanged.
        Select Case Field_NAME
            Case "サービス種別"
                mField_NAME = "サービス計画書（サービス種別）"
            Case "頻度"
                mField_NAME = "サービス計画書（頻度）"
            Case "照会先"
                mField_NAME = "サービス計画書（照会先）"
            Case "回答者氏名"
                mField_NAME = "サービス計画書（氏名）"
            Case "病名_1", "病名_2", "病名_3", "病名_4"
                mField_NAME = "病名"
            Case "医療機関_1", "医療機関_2", "医療機関_3", "医療機関_4"
                mField_NAME = "主治医施設"
            Case Else
                mField_NAME = Field_NAME
        End Select

        ' The list is loaded under the mapped name, so a row deleted later must match this same
        ' name.
        Me.cmbHist._Myデータ読込み(mField_NAME)
        cmbHist.ComboBox1.Sorted = True

    End Sub

    ''' <summary>
    ''' The combo text can be typed rather than picked, so a new value is saved into the history as
    ''' well as returned.
    ''' </summary>
    Private Sub btn挿入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn挿入.Click
        値 = Me.cmbHist.ComboBox1.Text
        '履歴に書き込み
        cmbHist._Myデータ保存(Me.cmbHist.ComboBox1.Text)
        Me.Close()

    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        ' If nothing is selected, for example when the text was typed, the cast gives Nothing and
        ' the user is told it is not in the history.
        Dim ComboData As cComboData = CType(Me.cmbHist.ComboBox1.SelectedItem, cComboData)
        If ComboData IsNot Nothing Then
            If MessageBox.Show("この項目を履歴から削除しますか？" & Chr(13) & Chr(10) & ComboData.表示テキスト情報(0).表示テキスト, "履歴の削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                DeleteHistory(ComboData.内部キー, mField_NAME, cmbHist.ComboBox1)
            Else
                Exit Sub
            End If
        Else
            MsgBox("履歴に登録されていません")
        End If

    End Sub

    ''' <summary>Marks the history row i更新キー of i項目名 deleted and takes it off the list.</summary>
    Private Sub DeleteHistory(ByVal i更新キー As String, ByVal i項目名 As String, ByVal iCombo As ComboBox)
        With fc.AdoObj_Upd
            .GetRs_Update(MyHistoryCombo.TBL_選択項目)
            ' The whole table is scanned, so every row that matches both key and item name is
            ' deleted, duplicates included.
            Do Until .EOF
                If .GetString("更新キー") = i更新キー AndAlso .GetString("項目名") = i項目名 Then
                    .Delete()
                    .Update()
                End If
                .MoveNext()
            Loop
        End With
        ' The row is dropped from the list only after the table loop, so the selection shown in
        ' the confirm message is the one removed.
        iCombo.Items.Remove(iCombo.SelectedItem)
    End Sub

    ''' <summary>
    ''' Cancel closes with 値 set to an empty string.
    ''' </summary>
    Private Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click
        値 = ""
        Me.Close()
    End Sub
End Class
