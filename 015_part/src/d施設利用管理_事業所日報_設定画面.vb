' Lets the user edit the 事業所日報 output file name, its date form and its folder. The constructor
' lists every en_日付形式 value in the combo, then loads the name and form from mCashManager.m初期値情報
' and the folder from PropIni. OK first writes the name and form through LockありのDB更新 and
' dbUpdateProc. Only when that succeeds does it store the folder in the ini and close the form
' with OK.
Imports FCLib

''' <summary>
''' Where 事業所日報 publishes: the file name and its date form (M_初期値情報) and the folder (ini [オプション]).
''' </summary>
Public Class d施設利用管理_事業所日報_設定画面
    Inherits Form

    Private txtファイル名 As New TextBox With {.Location = New Point(90, 16), .Size = New Size(260, 20)}
    ''' <summary>
    ''' DropDownList limits the choice to the listed enum values.
    ''' </summary>
    Private cmb日付形式 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(90, 44), .Size = New Size(160, 20)}
    Private txtフォルダ As New TextBox With {.Location = New Point(90, 72), .Size = New Size(260, 20)}

    Public Sub New()
        Dim btn参照 As New Button With {.Text = "参照", .Location = New Point(356, 70), .Size = New Size(50, 24)}
        ' This button has no DialogResult, so the form stays open until btnOK_Click has saved and
        ' set the result itself.
        Dim btnOK As New Button With {.Text = "OK", .Location = New Point(220, 110), .Size = New Size(90, 28)}
        Dim btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Location = New Point(316, 110), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {New Label With {.Text = "ファイル名", .AutoSize = True, .Location = New Point(12, 20)}, txtファイル名,
                          New Label With {.Text = "日付形式", .AutoSize = True, .Location = New Point(12, 48)}, cmb日付形式,
                          New Label With {.Text = "保存フォルダ", .AutoSize = True, .Location = New Point(12, 76)}, txtフォルダ, btn参照, btnOK, btnCancel})
        CancelButton = btnCancel
        ClientSize = New Size(420, 150)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Text = "事業所日報 発行設定"
        ' The items are the enum values themselves, which lets SelectedItem be matched to an enum
        ' and turned back into its number with CInt.
        For Each v As cファイル名_共通.en_日付形式 In [Enum].GetValues(GetType(cファイル名_共通.en_日付形式))
            cmb日付形式.Items.Add(v)
        Next
        txtファイル名.Text = mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名
        cmb日付形式.SelectedItem = cファイル名_共通.IntTo_en_日付形式(mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名_日付形式)
        txtフォルダ.Text = PropIni.施設利用管理_事業所日報_保存フォルダ
        AddHandler btn参照.Click, Sub()
                                    ' The browser opens at the folder currently typed, and a
                                    ' cancelled browse keeps that text.
                                    Using d As New FolderBrowserDialog With {.SelectedPath = txtフォルダ.Text}
                                        If d.ShowDialog(Me) = DialogResult.OK Then txtフォルダ.Text = d.SelectedPath
                                    End Using
                                End Sub
        AddHandler btnOK.Click, AddressOf btnOK_Click
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs)
        ' A failed database update leaves the dialog open and the ini untouched.
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc) = False Then Exit Sub
        PropIni.SetString("オプション", "施設利用管理_事業所日報_保存フォルダ", txtフォルダ.Text)
        DialogResult = DialogResult.OK
    End Sub

    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean
        With mCashManager.m初期値情報
            .施設利用管理_事業所日報_ファイル名 = txtファイル名.Text
            ' The enum's number is stored as text, e.g. a value of 2 is stored as "2".
            .施設利用管理_事業所日報_ファイル名_日付形式 = CInt(cmb日付形式.SelectedItem).ToString
            ' Only the first row of M_初期値情報 is written.
            For Each ObjAdo As cAdo In New SelectUpdate("M_初期値情報", "", adoObj)
                .SaveData_Ado(ObjAdo, False)
                Exit For
            Next
        End With
        Return True
    End Function
End Class
