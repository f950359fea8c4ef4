' Opens the お薬手帳 feature that matches the clicked link caption for a resident row. It first
' decides whether the user has permission, then compares the caption with each link name in turn.
' Each action that changes data asks for confirmation, awaits the EmnProvider call, reports the
' result in a message box, and redraws the list with 利用者一覧描画 when the call succeeds. Opening the
' medicine-note list and the pharmacy registration form needs no permission.
Imports FCLib
Imports FcDalriroMedicineNoteProvider
Imports FcDalriroMedicineNoteProvider.EmnConst
Imports System.Text
Imports System.Windows.Forms

Partial Public Class c利用者_お薬手帳
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' スプレッドのセルがクリックされた時に処理を行う: mLinkText is the clicked caption, pk_riyosya the row's resident.
    ''' </summary>
    Private Async Sub spread_CellClick(mLinkText As String, pk_riyosya As String)

        ' Acts only when a link cell was clicked; other clicks do nothing.
        If mLinkText IsNot Nothing Then
            Dim permission As Boolean = False

            ' The "admin" login grants permission without looking up the staff table.
            If PropRes.LoginUserId = "admin" Then
                permission = True
            Else
                '職員登録削除などの権限を設定する
                For Each r As cAdo In New FCLib.SelectAll("M_登録情報_職員", $"[職員コード] = '{Replace(PropRes.LoginUserId, "'", "''")}'")
                    ' Either the Admin flag or the お薬手帳管理 flag set to "1" is enough.
                    If r.GetString("権限_Admin") = "1" OrElse r.GetString("権限_お薬手帳管理") = "1" Then
                        permission = True
                    End If
                    ' Only the first staff row returned is checked, and a user with no row keeps
                    ' permission False.
                    Exit For
                Next
            End If

            ' The name is read before the branches because only the user-registration confirmation
            ' uses it.
            Dim simei = mCashManager.Get利用者情報(pk_riyosya).simei
            Dim result As EmnResult
            Dim resultCode As EmnResultCode
            Dim msgStr As String = ""
            If mLinkText.Equals(セル名_かかりつけ薬局一覧) Then
                ' This flag ignores repeated clicks while the pharmacy list is still being
                ' awaited.
                If Me.isかかりつけ薬局一覧取得中 = True Then Return
                If permission = False Then
                    MsgBox("お薬手帳の利用権限がありません。")
                    Return
                End If

                ' The flag is set before the await so that a click arriving during the call
                ' returns at the check above.
                Me.isかかりつけ薬局一覧取得中 = True
                result = Await EmnProvider.ShowPharmacyListForm(pk_riyosya)
                If result.Result = EmnResultCode.Error Then
                    MsgBox("かかりつけ薬局一覧の表示に失敗しました。")
                End If

                ' Clearing the flag after the await lets the list be opened again, whatever the
                ' result was.
                Me.isかかりつけ薬局一覧取得中 = False

            ElseIf mLinkText.Equals(セル名_お薬手帳一覧) Then
                ' This call is not awaited and needs no permission.
                EmnProvider.ShowMedicineNoteListForm(pk_riyosya)
            ElseIf mLinkText.Equals(セル名_ユーザー登録) Then
                If permission = False Then
                    MsgBox("お薬手帳の利用権限がありません。")
                    Return
                End If

                ' Only a Yes answer registers the user; No does nothing.
                Dim key = MsgBox($"{simei} 様をユーザーとして登録します。よろしいですか？", MsgBoxStyle.YesNo)
                If key = MsgBoxResult.Yes Then
                    result = Await EmnProvider.AddUser(pk_riyosya)
                    If result.Result = EmnResultCode.Success Then
                        MsgBox("ユーザーを登録しました。")
                        利用者一覧描画()
                    Else
                        MsgBox("ユーザーを登録できませんでした。")
                    End If
                End If

            ElseIf mLinkText.Equals("ユーザー削除") Then
                If permission = False Then
                    MsgBox("お薬手帳の利用権限がありません。")
                    Return
                End If

                ' Unlike registration, this confirmation does not show the resident's name.
                Dim key = MsgBox($"ユーザーを削除してよろしいですか？", MsgBoxStyle.YesNo)
                If key = MsgBoxResult.Yes Then
                    result = Await EmnProvider.DeleteUser(pk_riyosya)
                    If result.Result = EmnResultCode.Success Then
                        MsgBox("ユーザーを削除しました。")
                        利用者一覧描画()
                    Else
                        MsgBox("ユーザーを削除できませんでした。")
                    End If
                End If

            ElseIf mLinkText.Equals(セル名_お薬手帳ダウンロード) Then
                If permission = False Then
                    MsgBox("お薬手帳の利用権限がありません。")
                    Return
                End If

                ' OkCancel with DefaultButton1 makes OK the default choice; only Cancel stops the
                ' download.
                Dim key = MsgBox("対象の利用者のお薬手帳情報をダウンロードします。よろしいですか？" _
                     , MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton1, "お薬手帳ダウンロード")
                If key = MsgBoxResult.Cancel Then Return

                ' Only this resident's report is fetched, with the current time as the target
                ' date.
                result = Await EmnProvider.GetMedicineReport(pk_riyosya, Date.Now)
                resultCode = result.Result

                If resultCode = EmnResultCode.Success Then
                    ' The provider's message is appended to the success text.
                    msgStr = $"ダウンロードに成功しました。{result.Message}"
                    MsgBox(msgStr)
                    利用者一覧描画()
                Else
                    MsgBox("ダウンロードできませんでした。")
                End If

            ElseIf mLinkText.Equals("お薬情報ダウンロード") Then
                If permission = False Then
                    MsgBox("お薬手帳の利用権限がありません。")
                    Return
                End If

                ' Today's date is used for the bulk download unless the dialog returns a year.
                Dim targetDate = Date.Now
                Using f = New dダウンロード対象年設定
                    If f.ShowDialog = DialogResult.OK Then
                        ' An OK answer with no year selected leaves targetDate at today's date.
                        If Not f.選択された年 = Nothing Then
                            targetDate = f.選択された年
                        End If
                    Else
                        ' Cancelling the year dialog stops the whole download.
                        Return
                    End If
                End Using

                ' Unlike the other confirmations, this one uses MessageBox, so its answer is
                ' compared with DialogResult.
                Dim key = MessageBox.Show("お薬手帳情報のダウンロードを開始します。よろしいですか？" _
                     , "お薬手帳一括ダウンロード", MessageBoxButtons.YesNo)
                If key <> DialogResult.Yes Then Return

                ' This call fetches reports for all residents, not for pk_riyosya.
                result = Await EmnProvider.GetMedicineReports(targetDate)
                resultCode = result.Result

                If resultCode = EmnResultCode.Success Then
                    msgStr = $"ダウンロードに成功しました。{result.Message}"
                    MsgBox(msgStr)
                    利用者一覧描画()
                Else
                    MsgBox("ダウンロードできませんでした。")
                End If

            ElseIf mLinkText.Equals("薬局登録") Then
                ' Opening the pharmacy add form also needs no permission.
                EmnProvider.ShowPharmacyAddForm()
            End If
        End If

    End Sub

    ''' <summary>The 無効表示 box shows the invalid residents only; unchecked, the valid ones only.</summary>
    Private ReadOnly Property Option有効 As Boolean
        Get
            ' Checked shows invalid residents, so the property returns False.
            Return Not 画面_無効Check.Checked
        End Get
    End Property
End Class
