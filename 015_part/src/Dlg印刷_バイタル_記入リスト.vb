' Collects the record date, target floor and three approval-box texts for the vital-sign entry
' list printout, and hands them back to the caller through the shared fields. The caller must set
' 記録日 and 建物区分 before showing the dialog, because Load reads both. Load also restores the approval
' texts from the cached initial-value info. OK writes the values back, saves the texts to M_初期値情報
' under a DB lock, and closes with an OK result.
Imports FCLib

Public Class Dlg印刷_バイタル_記入リスト
    Public Shared 記録日 As Date

    Public Shared 承認欄() As String = {"", "", ""}

    Public Shared 建物区分 As System.Windows.Forms.ComboBox

    Private Sub Dlg印刷_バイタル_記入リスト_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim initInfo As cデータ_登録_初期値情報 = mCashManager.m初期値情報

        Dim 承認欄保存値() As String = {initInfo.バイタル記入リスト印刷時_承認欄1, initInfo.バイタル記入リスト印刷時_承認欄2, initInfo.バイタル記入リスト印刷時_承認欄3}

        If IsDebug_生活介護版_プロフェッショナル版 Then
            Me.Grpサービス.Visible = False
            Me.Grp出力対象フロア.Visible = True
        Else
            Me.Grpサービス.Visible = True
            Me.rb入所ショート.Checked = True
            Me.Grp出力対象フロア.Visible = True
            Me.cmb対象フロア.Enabled = True
        End If
        Dim 承認欄() As MyHistoryCombo = {MyHistoryCombo1, MyHistoryCombo2, MyHistoryCombo3}

        Me.MyDate1._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(記録日))

        ' Each caller item is added with its text as both display and value. The selected index
        ' then mirrors the caller's combo, including -1 when nothing is selected there.
        For i = 0 To 建物区分.Items.Count - 1
            Me.cmb対象フロア.Items.Add(New cComboData(建物区分.Items(i).ToString, 建物区分.Items(i).ToString))
        Next
        cmb対象フロア.SelectedIndex = 建物区分.SelectedIndex
        For i = 0 To 承認欄.Length - 1
            With 承認欄(i)
                ' Each history combo gets its saved text first, then loads its history and adds a
                ' blank entry.
                ._Myデータ取得または設定 = 承認欄保存値(i)
                ._Myデータ読込み("")
                ._Myヒストリデータの追加(New String() {""}, True)
            End With
        Next

    End Sub

#Region " アクション・クリック"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                Handles btnOK.Click

        Dim 承認欄Combo() As MyHistoryCombo = {MyHistoryCombo1, MyHistoryCombo2, MyHistoryCombo3}

        記録日 = DateJp.CDate(fc.d日付関係.西暦YMD(MyDate1._My日付))
        建物区分 = Me.cmb対象フロア

        Dim strMoji As String = ""
        For i As Integer = 0 To 承認欄Combo.Length - 1
            With 承認欄Combo(i)
                ' A text of 6 or more characters after trimming triggers the warning. Only the
                ' last such field is quoted: with "ABCDEFG" in field 1 and "HIJKLM" in field 3,
                ' the message shows "HIJKLM".
                If Len(Trim(._Myデータ取得または設定)) >= 6 Then
                    strMoji = ._Myデータ取得または設定
                End If
                ._Myデータ保存(._Myデータ取得または設定)
                承認欄(i) = ._Myデータ取得または設定
            End With
        Next
        If strMoji <> "" Then
            If MsgBox("承認欄に６文字以上が指定されています。" & " - " & strMoji & vbCr & "印刷時には先頭から５文字分だけ印刷されます。続行しますか？", MsgBoxStyle.YesNo) = vbNo Then
                Exit Sub
            End If
        End If

        ' History and the shared array are already updated here. If the locked update fails, the
        ' dialog stays open without an OK result.
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc) = False Then Exit Sub


        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean

        Dim initInfo As cデータ_登録_初期値情報 = mCashManager.m初期値情報

        With initInfo

            .バイタル記入リスト印刷時_承認欄1 = Me.MyHistoryCombo1._Myデータ取得または設定
            .バイタル記入リスト印刷時_承認欄2 = Me.MyHistoryCombo2._Myデータ取得または設定
            .バイタル記入リスト印刷時_承認欄3 = Me.MyHistoryCombo3._Myデータ取得または設定

            ' Only the first row returned is written; Exit For stops there.
            For Each ObjAdo As cAdo In New SelectUpdate("M_初期値情報", "", adoObj)

                .SaveData_Ado(ObjAdo, False)

                Exit For

            Next

        End With


        Return True

    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

#End Region

#Region "アクション・チェックチェンジ"

    Private Sub rb入所ショート_CheckedChanged(sender As Object, e As EventArgs) Handles rb入所ショート.CheckedChanged, rb通所.CheckedChanged

        ' The floor choice is enabled for 入所ショート and disabled for 通所.
        If Me.rb入所ショート.Checked Then
            Me.cmb対象フロア.Enabled = True
        ElseIf Me.rb通所.Checked Then
            Me.cmb対象フロア.Enabled = False
        End If
    End Sub

#End Region

End Class
