' Drives the data-clear dialog opened from the maintenance top screen. The constructor builds the
' form and wires its buttons. It hides the password panel for a non-admin user whose stored
' password is empty. Pressing the initialise button runs a fixed chain: password check,
' confirmation, button lock, forced backup, and truncation of the tables in one transaction. It
' then relaunches the executable with the user ID and ends the current process. A failed password
' check or a cancelled confirmation simply returns; a failed backup or deletion also unlocks the
' buttons, and the dialog stays open in every case.
Imports FCLib

Public Class c維持管理_データクリア

	'************************************************************************************************
	'	クラスフィールド定義
	'************************************************************************************************
	'本画面のフォーム変数
	Private クライアントForm As f維持管理_データクリア

	'************************************************************************************************
	'
	'	処理概要：コンストラクタ
	'	　引　数：なし
	'
	'************************************************************************************************
	Public Sub New()
		クライアントForm = New f維持管理_データクリア
		With クライアントForm
			AddHandler .btn初期化.Click, AddressOf OK_Click '[初期化]ボタン
			AddHandler .chkパスワード表示.CheckedChanged, AddressOf CheckBox1_CheckedChanged 'パスワード表示チェックボックス
			AddHandler .btnキャンセル.Click, AddressOf btnキャンセル_Click 'キャンセルボタン

			.lblMsg.Text = ""
			.PasswordTextBox.Text = ""
			.PasswordTextBox.PasswordChar = "*"
			.PanelUser.Visible = True
			.PanelUser.Enabled = True

			'認証画面の表示
			Dim user As New cデータ_ログイン
			' The built-in admin ID skips the lookup, so its password panel stays visible; for
			' other IDs the staff row is read with single quotes doubled, so a quote inside the ID
			' still forms a valid literal.
			If PropRes.LoginUserId <> "admin" Then
				With fc.AdoObj_Seq
					.GetRs_SelectAll("M_登録情報_職員", String.Format("[職員コード] = '{0}' And [有効フラグ] Is Not Null", Replace(PropRes.LoginUserId, "'", "''")), "")
					If Not .EOF Then user.LoadData_Ado(fc.AdoObj_Seq)
				End With

				' With the panel hidden, the typed password stays empty and Isログイン可能 compares it
				' with the empty stored password, so the check passes without input.
				If user.Password = "" Then
					.PanelUser.Visible = False
					.PanelUser.Enabled = False
					.lbl注釈.Visible = False
				End If
			End If

		End With

	End Sub

	'************************************************************************************************
	'
	'	処理概要：　起動する画面にいたるまでの事前処理
	'	　引　数：(IN)　起動元の呼出し画面 form
	'
	'************************************************************************************************
	Public Sub Show(ByRef form As f維持管理_TOP画面)

		'呼び出しクライアント を起動する
		クライアントForm.ShowDialog(form)

	End Sub

	'##############################################################################################################################
	'
	'	アクションボタン処理
	'
	'##############################################################################################################################

	'［初期化］ボタン	
	Private Sub OK_Click(sender As Object, e As EventArgs)

		'パスワードチェック（管理者としてログインしているため必須）
        If Isログイン可能(PropRes.LoginUserId, クライアントForm.PasswordTextBox.Text) = False Then Exit Sub

        '初期化の確認
        If (MsgBox("データの初期化を実行します。この操作は元に戻せません。", MsgBoxStyle.OkCancel, Nothing) = MsgBoxResult.Cancel) Then
            Exit Sub
        End If

		'処理中はボタンをロック
		クライアントForm.PanelUser.Enabled = False
		クライアントForm.btnキャンセル.Enabled = False
		クライアントForm.btn初期化.Enabled = False
		'バックアップ
		If BackUpData() = False Then
			ボタンのロックを解除()
			' A backup failure stops before any table is truncated.
			Exit Sub
		End If

		クライアントForm.lblMsg.Text = "削除中"
		'データの削除
		If DeleteData() = False Then
			ボタンのロックを解除()
			Exit Sub
		End If


		'データクリア後、再起動
		Dim exe As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名)
		' A path such as C:\Program Files\app.exe is wrapped in double quotes so the launcher does
		' not split it at the space before the appended option.
		If InStr(exe, " ") > 0 Then
			exe = """" & exe & """"
		End If
		' The option is joined directly to the ID, for example " -uadmin".
		exe = exe & " -u" & PropRes.LoginUserId	'再起動後ユーザーを自動ログインする

		fc.aシステム関係.プログラムの起動(exe, False, AppWinStyle.NormalFocus)
		' The current process is ended right after starting the new one, so nothing after this
		' point runs.
		fc.aシステム関係.強制終了()

	End Sub

	'ボタンのロックを解除
	Private Sub ボタンのロックを解除()
		クライアントForm.PanelUser.Enabled = True
		クライアントForm.btnキャンセル.Enabled = True
		クライアントForm.btn初期化.Enabled = True
	End Sub

	Private Function BackUpData() As Boolean
		With クライアントForm
			Dim ExceptAddString = ".TB_"
			Dim BackupDir As String = FcBackupKit.mBackup.mBackupRestoreFullPath
			Dim IsSomethingItem As Boolean = False

			.Text = "バックアップ中です..."
			.lblMsg.Text = "バックアップ中です..."
			.lblMsg.Refresh()
			' Refreshing and pumping messages paints the status text before the backup call
			' occupies the UI thread.
			_DoEvents()

			' The folder name combines the current date and time in the Japanese era format with a
			' fixed suffix, so each run gets its own timestamped name.
			BackupDir = "x\" &
						fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日(False)) &
						"_強制バックアップ" & ExceptAddString

			Dim result As Boolean = FcBackupKit.mBackup.DoExtBackup(BackupDir, .lblMsg, .pbar進行状況, True, False, False)
			If result = True Then
				'バックアップ対象の情報があった場合
				IsSomethingItem = True
			End If
			If result = False Then Return False

			If IsSomethingItem = False Then
				'バックアップ対象は無く、エラー表示やバックアップ確認ダイアログが表示されていない場合表示
				.lblMsg.Text = ""
			End If

		End With
		Return True
	End Function

	''' <summary>
	''' 初期化
	''' </summary>
	Private Function DeleteData() As Boolean
        With fc.AdoObj_Upd
            Try
                .BeginTransaction()
                ' All truncations run inside one transaction on the update connection; any
                ' exception rolls it back and returns False so the caller unlocks the buttons.
                Dim dbList = .GetTableList
                クライアントForm.pbar進行状況.Value = 0
                クライアントForm.pbar進行状況.Maximum = dbList.Length + 1
                クライアントForm.pbar進行状況.Minimum = 0
                For Each sTable In dbList
                    If sTable <> "" AndAlso sTable <> "K_管理情報" Then ' the management row that a start reads stays
                        .ExeCmd_Truncate(UCase(sTable))
                    End If
                    クライアントForm.pbar進行状況.Value += 1
                Next

                .CommitTransaction()
            Catch ex As Exception
                MsgBox("テーブルクリア処理に失敗しました、処理を中止します。")
                ' Stop breaks into the debugger only in debug runs, before the rollback.
                If _IsDebug() Then Stop
                .RollbackTransaction()
                Return False
            End Try
        End With

		MsgBox("データの初期化が完了しました。" & vbCr & "再起動します。")

		Return True
	End Function

	'パスワード表示
	Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

		If (クライアントForm.chkパスワード表示.Checked) Then
			クライアントForm.PasswordTextBox.PasswordChar = ""
		Else
			クライアントForm.PasswordTextBox.PasswordChar = "*"

		End If

	End Sub

	''' <summary>
	''' パスワード入力チェック
	''' </summary>
	''' <returns>False 拒否</returns>
	Private Function Isログイン可能(userId As String, password As String) As Boolean
		'********************************************************
		'パスワード入力チェック
		'********************************************************
		Dim user As New cデータ_ログイン

		' The built-in admin ID is checked against the fixed password admin; any other password
		' falls through to the shared check below with a user object never loaded from the table.
		If "admin" = userId Then
			'管理者IDが入力されていた場合、必ずパスワードのみでのログイン可否を問う
            If "admin" = password Then
                user.SyokuinCode = userId
                user.Sei = userId
                user.Password = userId
                user.IsYuko = True
                user.Is権限_Admin = True

                '職員テーブルに登録されていれば、過去のデータを引き継ぐ為、職員テーブルより該当レコードを読込む
                With fc.AdoObj_Seq
                    ' The built-in admin password is accepted only while no valid staff row with
                    ' admin authority exists; once one is registered, that user must log in
                    ' instead.
                    .GetRs_SelectAll("M_登録情報_職員", "[権限_Admin] Is Not Null And [有効フラグ] Is Not Null", "")
                    '抽出されたレコードが１件の場合、ログイン者情報を格納する
                    If Not .EOF Then
                        Dim msg As New MsgBox_FC("認証できません。(登録済みのユーザーでログインしてください)", MsgBoxStyle.OkOnly, "", "", "")
                        msg.ShowDialog()
                        Return False
                    Else
                        Return True
                    End If
                End With

                Return True
            End If
        Else
            ' Other users need admin authority as reported by RunNew_タブボタン_タブシート before their
            ' password is even read.
            If RunNew_タブボタン_タブシート.IsAdmin権限() = False Then
                MsgBox("データの初期化は管理者ユーザーのみ実行できます。")
                Return False
            End If
            With fc.AdoObj_Seq
                .GetRs_SelectAll("M_登録情報_職員", String.Format("[職員コード] = '{0}' And [有効フラグ] Is Not Null", Replace(userId, "'", "''")), "")
                If Not .EOF Then user.LoadData_Ado(fc.AdoObj_Seq)
            End With

        End If

		With user
			' Success requires the loaded code to equal the requested ID and the stored password
			' to equal the typed one; every other path reaches the failure message.
			If .SyokuinCode = userId Then
				If .Password <> password Then
					GoTo NotAuthentication
				End If
				Return True
			End If

NotAuthentication:
			Dim msg2 As New MsgBox_FC("認証できません。(パスワードが違っていませんか？)", MsgBoxStyle.OkOnly, "", "", "")
			msg2.ShowDialog()
			Return False

		End With

	End Function

	''' <summary>
	''' 終了
	''' </summary>
	Private Sub btnキャンセル_Click(sender As Object, e As EventArgs)
		クライアントForm.DialogResult = DialogResult.Cancel
		クライアントForm.Close()
	End Sub

End Class
