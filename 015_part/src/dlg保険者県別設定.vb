''' <summary>
''' 県別に登録: registers every insurer of the built-in list (m保険者_初期データ) whose number begins with the chosen
''' prefecture code (an insurer number's first two digits) and is not registered yet.
''' </summary>
Public Class dlg保険者県別設定
    Inherits Form

    Private cmb県 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 12), .Size = New Size(120, 20)}
    Private WithEvents btnOK As New Button With {.Text = "登録", .Location = New Point(12, 44), .Size = New Size(76, 26)}
    Private btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Location = New Point(96, 44), .Size = New Size(76, 26)}

    Public Sub New()
        ' Fills the combo with each distinct two-character prefix of the insurer numbers, in list
        ' order.
        For Each h As m保険者_初期データ.c保険者_初期データ In 保険者リスト
            If Not cmb県.Items.Contains(Strings.Left(h.保険者番号, 2)) Then cmb県.Items.Add(Strings.Left(h.保険者番号, 2))
        Next
        Controls.AddRange(New Control() {cmb県, btnOK, btnCancel})
        CancelButton = btnCancel
        ClientSize = New Size(190, 80)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Text = "県別に登録"
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' With no prefecture chosen, the click does nothing and the dialog stays open.
        If cmb県.SelectedItem Is Nothing Then Return
        fc.AdoObj_Upd.LockありのDB更新(Function(ado As cAdo)
                                          For Each h As m保険者_初期データ.c保険者_初期データ In 保険者リスト
                                              ' Skips insurers of other prefectures, and insurers
                                              ' whose cached entry already has a non-empty 更新キー.
                                              If Strings.Left(h.保険者番号, 2) <> CStr(cmb県.SelectedItem) OrElse "" <> mCashManager.Get保険者情報(h.保険者番号).更新キー Then Continue For
                                              ' The always-false filter opens an empty updatable
                                              ' set, so Append adds one new record for each
                                              ' insurer.
                                              ado.GetRs_Update(c登録_保険者画面.DB_TBL_NAME, "1 = 0")
                                              ado.Append()
                                              ' Each new insurer gets a fresh GUID as its 更新キー and
                                              ' is marked valid.
                                              ado.Save_1レコード(New cデータ_登録_保険者 With {.更新キー = Guid.NewGuid.ToString, .保険者番号 = h.保険者番号, .保険者名 = h.保険者名称, .保険者名_フリガナ = h.保険者カナ, .有効フラグ = True})
                                          Next
                                          ' The insurer cache is refreshed inside the same locked
                                          ' update, after all the inserts.
                                          mCashManager.Update管理情報_保険者情報(ado)
                                          Return True
                                      End Function)
        ' Closes with OK after the update call, whatever that call returned.
        DialogResult = DialogResult.OK
    End Sub
End Class
