' A dialog of ten MyHistoryCombo controls, each paired with one of the ten 議事録印刷時_判定会メンバー values.
' Load fills each combo from the cached mCashManager.m初期値情報 and offers the names of the staff
' listed in the eight 判定会メンバー_職種別 entries as choices. OK warns about long entries, then writes all
' ten values through fc.AdoObj_Upd.LockありのDB更新, which calls dbUpdateProc. That callback stores the
' values in M_初期値情報 and copies them into the cache, so the next Load shows them.
Imports FCLib

Public Class dlg判定会議事録印刷

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim combos As MyHistoryCombo() = New MyHistoryCombo() {Me.MyHistoryCombo1, Me.MyHistoryCombo2, Me.MyHistoryCombo3, Me.MyHistoryCombo4, Me.MyHistoryCombo5, _
                                                              Me.MyHistoryCombo6, Me.MyHistoryCombo7, Me.MyHistoryCombo8, Me.MyHistoryCombo9, Me.MyHistoryCombo10}
        Dim i As Integer
        Dim combo As MyHistoryCombo
        Dim warnStr As String = ""
        For i = 0 To combos.Length - 1
            combo = combos(i)
            ' The value is trimmed before it is measured, so "  ABCDEF " counts as six characters
            ' and warns, while "ABCDE" does not.
            If 6 <= Len(Trim(combo._Myデータ取得または設定)) Then
                warnStr = combo._Myデータ取得または設定 '警告は最後のものを出力する。
            End If
            ' Every combo is passed to _Myデータ保存 here, before the confirmation, so this call has
            ' already run even if the user answers No below.
            combo._Myデータ保存(combo._Myデータ取得または設定)
            combo = Nothing
        Next

        ' Only one overlong value is named in the message, even when several slots exceed five
        ' characters.
        If "" <> warnStr Then
            If MsgBox("承認欄に６文字以上が指定されています。 - " & warnStr & vbCr & "印刷時には先頭から５文字分だけ印刷されます。続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return
            End If
        End If

        ' On False the method exits with DialogResult unset, so the dialog stays open and the user
        ' can retry or cancel.
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc) = False Then
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    ''' <summary>
    ''' Callback run by LockありのDB更新. It returns True whether or not a row was found to update.
    ''' </summary>
    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean

        ' Only the first row returned is changed, because of the Exit For. If no row comes back,
        ' nothing is written to the table, but the cache below is still updated.
        For Each ado As cAdo In New SelectUpdate("M_初期値情報", "", adoObj)
            With ado
                .SetString("議事録印刷時_判定会メンバー1", Me.MyHistoryCombo1._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー2", Me.MyHistoryCombo2._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー3", Me.MyHistoryCombo3._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー4", Me.MyHistoryCombo4._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー5", Me.MyHistoryCombo5._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー6", Me.MyHistoryCombo6._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー7", Me.MyHistoryCombo7._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー8", Me.MyHistoryCombo8._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー9", Me.MyHistoryCombo9._Myデータ取得または設定)
                .SetString("議事録印刷時_判定会メンバー10", Me.MyHistoryCombo10._Myデータ取得または設定)
                .Update()
            End With
            Exit For
        Next

        ' The cache is updated to match the table, because Load reads these values from the cache
        ' rather than from the database.
        With mCashManager.m初期値情報
            .議事録印刷時_判定会メンバー1 = Me.MyHistoryCombo1._Myデータ取得または設定
            .議事録印刷時_判定会メンバー2 = Me.MyHistoryCombo2._Myデータ取得または設定
            .議事録印刷時_判定会メンバー3 = Me.MyHistoryCombo3._Myデータ取得または設定
            .議事録印刷時_判定会メンバー4 = Me.MyHistoryCombo4._Myデータ取得または設定
            .議事録印刷時_判定会メンバー5 = Me.MyHistoryCombo5._Myデータ取得または設定
            .議事録印刷時_判定会メンバー6 = Me.MyHistoryCombo6._Myデータ取得または設定
            .議事録印刷時_判定会メンバー7 = Me.MyHistoryCombo7._Myデータ取得または設定
            .議事録印刷時_判定会メンバー8 = Me.MyHistoryCombo8._Myデータ取得または設定
            .議事録印刷時_判定会メンバー9 = Me.MyHistoryCombo9._Myデータ取得または設定
            .議事録印刷時_判定会メンバー10 = Me.MyHistoryCombo10._Myデータ取得または設定
        End With

        Return True
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Closes without saving anything, so the values stay as they were before the dialog
        ' opened.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg判定会議事録印刷_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With mCashManager.m初期値情報

            Dim histNames As String() = New String() { _
                .議事録印刷時_判定会メンバー1, .議事録印刷時_判定会メンバー2, .議事録印刷時_判定会メンバー3, .議事録印刷時_判定会メンバー4, .議事録印刷時_判定会メンバー5,
                .議事録印刷時_判定会メンバー6, .議事録印刷時_判定会メンバー7, .議事録印刷時_判定会メンバー8, .議事録印刷時_判定会メンバー9, .議事録印刷時_判定会メンバー10
            }
            Dim combos As MyHistoryCombo() = New MyHistoryCombo() {Me.MyHistoryCombo1, Me.MyHistoryCombo2, Me.MyHistoryCombo3, Me.MyHistoryCombo4, Me.MyHistoryCombo5,
                                                                  Me.MyHistoryCombo6, Me.MyHistoryCombo7, Me.MyHistoryCombo8, Me.MyHistoryCombo9, Me.MyHistoryCombo10}
            Dim i As Integer
            Dim combo As MyHistoryCombo
            ' Index i pairs combo i with stored member i, so MyHistoryCombo3 shows
            ' 議事録印刷時_判定会メンバー3.
            For i = 0 To combos.Length - 1
                combo = combos(i)
                combo._Myデータ取得または設定 = histNames(i)
                combo._Myデータ読込み("")
                combo = Nothing
            Next

            '判定会メンバー候補者のリスト
            Dim table As String() = New String() {
                .判定会メンバー_職種別1, .判定会メンバー_職種別2, .判定会メンバー_職種別3, .判定会メンバー_職種別4, .判定会メンバー_職種別5, _
                .判定会メンバー_職種別6, .判定会メンバー_職種別7, .判定会メンバー_職種別8
            }
            ' histNames is reused as the candidate list and starts empty (UBound -1), so the first
            ' ReDim makes it one element long.
            histNames = New String() {}
            For Each person As String In table
                Dim data As cデータ_ログイン = mCashManager.Get職員情報(person)
                ' Entries whose lookup returns an empty SyokuinCode are skipped, so the list holds
                ' between zero and eight names, in table order.
                If data.SyokuinCode <> "" Then
                    ReDim Preserve histNames(UBound(histNames) + 1)
                    histNames(UBound(histNames)) = data.氏名
                End If
            Next
            For i = 0 To combos.Length - 1
                combo = combos(i)
                ' All ten combos receive the same candidate list.
                combo._Myヒストリデータの追加(histNames, True)
                combo = Nothing
            Next

            Dim labels As System.Windows.Forms.Label() = New System.Windows.Forms.Label() {
                lbl判定会メンバー職種1, lbl判定会メンバー職種2, lbl判定会メンバー職種3, lbl判定会メンバー職種4, lbl判定会メンバー職種5,
                lbl判定会メンバー職種6, lbl判定会メンバー職種7, lbl判定会メンバー職種8, lbl判定会メンバー職種9, lbl判定会メンバー職種10
            }
            For i = 0 To labels.Length - 1
                ' Gives the labels the texts 判定会承認欄1 to 判定会承認欄10, whatever text they had before.
                labels(i).Text = "判定会承認欄" & (i + 1)
                labels(i).Height = labels(i).PreferredHeight ' Mono draws no text in a label lower than its font's line
            Next

        End With

    End Sub
End Class
