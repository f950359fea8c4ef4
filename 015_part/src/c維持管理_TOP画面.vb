' Runs the maintenance top screen. The constructor lays out the client form for the running
' edition and the user's rights, wires every button through AddHandler_Sub, registers the form
' with Run and fills the licence labels through refresh画面情報. Backup, restore and version migration
' follow one pattern: licence gates and confirmations, an optional safety backup, then
' showFolderDialog puts the chosen path in mBackup.mBackupRestoreFullPath and a FcBackupKit dialog
' runs modally. Many handlers read Shift and Ctrl at click time to unlock maintenance overrides.
' Restore, re-authentication and bulk migration finish by relaunching the executable and
' force-quitting.
Option Explicit On
Option Strict On

Imports System.Text
Imports FCLib
Imports FcBackupKit

Public Class c維持管理_TOP画面
	Inherits c画面_基本_XXリストなし

	''' <summary>
	''' The form this controller owns. クライアントForm_Nothing sets it to Nothing, which is why the
	''' VisibleChanged handler checks it before use.
	''' </summary>
	Private WithEvents クライアントForm As New f維持管理_TOP画面
	''' <summary>
	''' Holds the backup dialog's completion flag after each backup run from this screen.
	''' </summary>
	Private mIsバックアップ正常終了 As Boolean

	Public Sub New()
		'init
		初期処理前_コントロール非表示()

		'FTP
		'---------------------------------------------------------------
		With クライアントForm
			' On the three facility editions the automatic-check checkbox is hidden. A manual
			' version-up button takes over the FAX button's top and height at a fixed left and
			' width.
			If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then
				.GroupBox4.Height = .GroupBox1.Height
				.Label16.Visible = False
				.Label12.Text = "ファーストケアの最新バージョンを確認し、バージョンアップを行います。"
				.chk自動バージョンアップ確認する.Visible = False
				.btn老健版_特養版の自動バージョンアップ.Visible = True
				.btn老健版_特養版の自動バージョンアップ.Top = .btnFAX連絡票印刷.Top
				.btn老健版_特養版の自動バージョンアップ.Height = .btnFAX連絡票印刷.Height
				.btn老健版_特養版の自動バージョンアップ.Left = 12
				.btn老健版_特養版の自動バージョンアップ.Width = 320
			Else
				.btn老健版_特養版の自動バージョンアップ.Visible = False
				' This is set before AddHandler_Sub runs, so it does not trigger the
				' CheckedChanged handler that starts a version check.
				.chk自動バージョンアップ確認する.Checked = Not PropIni.Is自動バージョンアップ確認しない
			End If
			' This relabelling only changes the button caption. The print handler runs the same
			' either way.
			If PropIni.IsDebug_連絡票タブ表示 Then .btnFAX連絡票印刷.Text = Replace(.btnFAX連絡票印刷.Text, "連絡票", "お問い合わせ票")
		End With

		'---------------------------------------------------------------
		AddHandler_Sub()
		' Handlers are attached before the form is handed to Run and marked as loaded.
		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True

		Dim work As List(Of cItemData) = MyBase.CreateControlList() 'リスト項目作成Sub()

		With クライアントForm
			' Restore and authentication reset are open only to administrators. The login-user
			' button follows the tab-sheet permission check.
			.Button2.Enabled = PropRes.IsUserAdmin
			.Button3.Enabled = PropRes.IsUserAdmin
			.Button4.Enabled = PropRes_.Isタブシート_有効確認(en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_ユーザログイン)
			'Ver移行_特養(有効)
			.btnVer一括移行.Enabled = PropRes.IsUserAdmin
			'Ver売掛一括入金取込(有効)
			.btnVer売掛入金取込.Enabled = PropRes.IsUserAdmin

			If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
				'FTP
				'---------------------------------------------------------------
			Else
				' This assigns the same value as the first block, so Checked does not change and
				' no CheckedChanged event or version check fires.
				.chk自動バージョンアップ確認する.Checked = Not PropIni.Is自動バージョンアップ確認しない
			End If
			refresh画面情報()
		End With
	End Sub
	''' <summary>
	''' Shows every control except the cancellation button, which refresh画面情報 controls. It also
	''' toggles the trial-data group by trial mode and always hides the migration group.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()

		初期処理前_コントロール全表示(New System.Windows.Forms.Control() {クライアントForm.btnファーストケア解約手続き})

		'-------------------------------------------------------
		If fc_.Is体験版モード Then
			クライアントForm.GroupBox5.Visible = True
			クライアントForm.btn体験版データクリア.Enabled = True
			クライアントForm.btn体験版データクリア.Visible = True
		Else
			クライアントForm.GroupBox5.Visible = False
			クライアントForm.btn体験版データクリア.Enabled = False
			クライアントForm.btn体験版データクリア.Visible = False
		End If

		'Ver移行_特養(非表示)
		'Ver売掛一括入金取込(非表示)
		クライアントForm.grpVer移行.Visible = False

		' On facility editions, non-administrators lose the whole container of the auto-check
		' checkbox, not just the checkbox.
		If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
			If PropRes.IsUserAdmin = True Then
			Else
				クライアントForm.Label16.Visible = False
				クライアントForm.chk自動バージョンアップ確認する.Parent.Visible = False
			End If
		End If

	End Sub

	Public Overrides Sub クライアントForm_Nothing()
		Me.クライアントForm = Nothing
	End Sub
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return Nothing
	End Function
	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return Me.クライアントForm
	End Function
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		Return True
	End Function

	'******************************************************************************
	Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
		' VisibleChanged can still arrive after クライアントForm_Nothing has cleared the field.
		If クライアントForm Is Nothing Then
			Exit Sub
		End If

		If クライアントForm.Visible = True Then
			Call カテゴリ別共通リスト_通常表示()
		Else
			Call カテゴリ別共通リスト_非表示()
		End If
	End Sub

	Private Sub AddHandler_Sub()
		AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
		AddHandler クライアントForm.Button1.Click, AddressOf クライアントForm_バックアップ
		AddHandler クライアントForm.Button2.Click, AddressOf クライアントForm_データ復旧
		AddHandler クライアントForm.Button3.Click, AddressOf クライアントForm_認証番号再設定
		AddHandler クライアントForm.Button4.Click, AddressOf クライアントForm_ログインユーザ設定
		AddHandler クライアントForm.btnFAX連絡票印刷.Click, AddressOf クライアントForm_FAX連絡票印刷
		AddHandler クライアントForm.btnホームページ.Click, AddressOf クライアントForm_HomePage

		AddHandler クライアントForm.btnリモートメンテナンス.Click, AddressOf クライアントForm_リモートメンテナンス

		AddHandler クライアントForm.btnファーストケア解約手続き.Click, AddressOf クライアントForm_ファーストケア解約手続き

		'ver5_競合
		AddHandler クライアントForm.chk自動バージョンアップ確認する.CheckedChanged, AddressOf クライアントForm_自動バージョンアップClick

		AddHandler クライアントForm.btn老健版_特養版の自動バージョンアップ.Click, AddressOf クライアントForm_btn老健版_特養版のbtn自動バージョンアップClick
		AddHandler クライアントForm.btn体験版データクリア.Click, AddressOf クライアントForm_体験版データクリアClick

		AddHandler クライアントForm.btnVer一括移行.Click, AddressOf クライアントForm_Ver一括移行Click

		'Ver売掛一括入金取込(有効)
		AddHandler クライアントForm.btnVer売掛入金取込.Click, AddressOf クライアントForm_btnVer売掛入金取込Click

	End Sub

	'解約手続き
	'---------------------------------------------------
	Private Sub クライアントForm_ファーストケア解約手続き(ByVal sender As Object, ByVal e As System.EventArgs)
		' Non-administrators get a message and stop here. Everyone else must answer Yes to two
		' confirmations in turn.
		If Not PropRes.IsUserAdmin Then
			PropMsg.Show("3959", MsgBoxStyle.OkOnly, "")
			Exit Sub
		End If

		If PropMsg.Show("1080", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
			If PropMsg.Show("1081", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
				' Split gives as many parts as there are hyphens plus one. ReDim Preserve pads the
				' array to five so work(1) exists even without a hyphen. For example, "X" becomes
				' {"X",Nothing,...} and Val gives 0.
				Dim work() As String = Split(PropDB.FC_認証番号, "-")
				ReDim Preserve work(4)
				Dim kaiyakuCode As Int64 = CType(Val(work(1)), Long)
				' Adds the numeric value of ten characters, starting at the third, of today's
				' internal timestamp string. For a 14-digit YYYYMMDDHHMMSS value this drops the
				' century digits and the seconds.
				kaiyakuCode += CType(Val(Mid(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日(False)), 3, 10)), Long)


				' The code is saved to the database before it is shown in message 1082.
				PropDB.FC_解約コード = CStr(kaiyakuCode)
				PropMsg.Show("1082", MsgBoxStyle.OkOnly, CStr(kaiyakuCode))
			End If
		End If


	End Sub
	'ver5_競合
	Private Sub クライアントForm_自動バージョンアップClick(ByVal sender As Object, ByVal e As System.EventArgs)
		' Saves the inverse of the checkbox to the ini. It then runs a forced version check and
		' post-download processing whether the box was checked or cleared.
		PropIni.Is自動バージョンアップ確認しない = Not クライアントForm.chk自動バージョンアップ確認する.Checked

		Call mFTPによる自動バージョンアップ.FTPによる自動バージョンアップ確認(True)
		Call Do最新のEXEダウンロード後の処理()
	End Sub
	'FTP
	Private Sub クライアントForm_btn老健版_特養版のbtn自動バージョンアップClick(ByVal sender As Object, ByVal e As System.EventArgs)
		Call mFTPによる自動バージョンアップ.FTPによる自動バージョンアップ確認(True)
		Call Do最新のEXEダウンロード後の処理()
	End Sub

	'*********************************************************************************
	'
	'   バックアップ
	'
	'*********************************************************************************
	Private Sub クライアントForm_バックアップ(ByVal sender As Object, ByVal e As EventArgs)

		Try
			' The version comparison only runs when the licence allows more than one client. Any
			' exception from parsing or the query falls into the empty Catch, and the backup
			' continues.
			If 1 < m認証.Calc認証番号からクライアント数_計算("", "") Then
				Dim vers As String = fc.aシステム関係.バージョン番号_簡易()
				Dim vers_ss() As String = Split(vers, ".")
				' Both versions must have three dot-separated parts and be longer than six
				' characters. "6.10.15" qualifies, while "6.1.5" skips the check.
				If vers_ss.Length = 3 AndAlso vers.Length > 6 Then
					Dim ado As cAdo = fc.AdoObj_Seq
					ado.GetRs(String.Format("Select [施設系_最新バージョン番号] From [{0}] Where [レコード削除情報] Is NULL", "K_管理情報"))
					Dim version_Max As String = ""
					If Not ado.EOF Then
						version_Max = ado.GetString("施設系_最新バージョン番号").ToString
					End If
					Dim version_Max_ss() As String = Split(version_Max, ".")
					If version_Max_ss.Length = 3 AndAlso version_Max.Length > 6 Then

						Dim v1 As Integer = CInt(vers_ss(0))
						Dim v2 As Integer = CInt(vers_ss(1))
						Dim v3 As Integer = CInt(vers_ss(2))
						Dim vmax1 As Integer = CInt(version_Max_ss(0))
						Dim vmax2 As Integer = CInt(version_Max_ss(1))
						Dim vmax3 As Integer = CInt(version_Max_ss(2))

						' The comparison is lexicographic on major, minor, then build. For
						' example, local 6.10.15 against database 6.11.02 fails on minor and
						' warns. An equal or newer local version leaves the Try and backs up
						' without asking.
						If v1 < vmax1 OrElse (v1 = vmax1 AndAlso v2 < vmax2) Then
						ElseIf (v1 = vmax1 AndAlso v2 = vmax2 AndAlso v3 < vmax3) Then
						Else
							Exit Try
						End If

						If MsgBox("データベースより古いバージョンのファーストケアからバックアップしようとしています。" & vbCrLf & _
								  "そのまま実行すると、データの一部がバックアップできない可能性があります。" & vbCrLf & _
								  "(確実にバックアップを作成するためにはバージョンアップが必要です。)" & vbCrLf & vbCrLf & _
								  "バックアップを実行してよろしいですか?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
							Exit Sub
						End If
					End If
				End If
			End If
		Catch
		End Try

		Dim excludeBinaryTable As Boolean = False
		' Holding Shift offers a maintenance backup. Yes excludes binary tables, No gives a normal
		' backup, and Cancel aborts.
		If My.Computer.Keyboard.ShiftKeyDown Then
			Dim sb As StringBuilder = New StringBuilder()
			sb.AppendLine("保守用にバックアップを取得します。")
			sb.AppendLine("よろしいですか？")
			sb.AppendLine()
			sb.AppendLine("[はい]：バイナリテーブルを除く")
			sb.AppendLine("[いいえ]：通常バックアップ")

			Dim ret As MsgBoxResult = MsgBox(sb.ToString(), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "保守用バックアップ取得")
			If ret = MsgBoxResult.Cancel Then
				Exit Sub
			ElseIf ret = MsgBoxResult.Yes Then
				excludeBinaryTable = True
			End If
		End If


		' The backup dialog runs only when a save path was chosen. The same exclusion flag goes
		' into the file name and the dialog.
		If showFolderDialog(True, Nothing, excludeBinaryTable) Then
			Dim frm As cダイアログ_バックアップと復旧 = FcBackupKit.cダイアログ_バックアップと復旧.CreateForBackup(New BackupDomainInvoker(), False)
			frm.ExcludeBinaryTable = excludeBinaryTable
			frm.Getフォーム_クライアント().ShowDialog(クライアントForm) '<<<--- 処理実行
			Me.mIsバックアップ正常終了 = frm.Isバックアップ完了
		End If

	End Sub

	'*********************************************************************************
	'
	'   データの復旧
	'
	'*********************************************************************************
	Private Sub クライアントForm_データ復旧(ByVal sender As Object, ByVal e As EventArgs)
		' When the licence has expired, restore is blocked unless Shift is held, the user answers
		' Yes, and Ctrl is held at that moment.
		If m認証.Is認証期限切れ_機能制限中 Then
			MsgBox("認証の期限切れのため、データの復旧は、できません。")
			If My.Computer.Keyboard.ShiftKeyDown = False Then Exit Sub

			If MsgBox("処理続行？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
			If My.Computer.Keyboard.CtrlKeyDown = False Then Exit Sub
		End If

		' This compares case-insensitively against the SQL server name. On any other machine, the
		' user must agree to continue.
		If UCase(PropRes.SQL_ServerName) <> UCase(fc.nネットワーク関係.コンピュータ名()) Then
			If MsgBox("当クライアントPC(" & fc.nネットワーク関係.コンピュータ名() & ")では、" & vbCr & _
						  "データの復旧をできない可能性があります。続行しますか？" & vbCr & _
						  "　※ 旧形式のバックアップデータ(*.TB_)のみ復旧できます。", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
				Exit Sub
			End If
		End If

		If MsgBox("データの復旧を行う前に、現在のデータのバックアップを行います。" & vbCr & _
					  "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
			Exit Sub
		End If

		' A safety backup of the current data runs before restoring, unless Shift is held to skip
		' it.
		If My.Computer.Keyboard.ShiftKeyDown = False Then
			Dim frm As cダイアログ_バックアップと復旧 = FcBackupKit.cダイアログ_バックアップと復旧.CreateForBackup(New BackupDomainInvoker(), True)
			frm.Getフォーム_クライアント().ShowDialog(クライアントForm) '<<<--- 処理実行
		End If

		Dim isRestored As Boolean = False
		If showFolderDialog(False, "復旧", False) Then
			Dim frm As cダイアログ_バックアップと復旧 = FcBackupKit.cダイアログ_バックアップと復旧.CreateForRestore(New BackupDomainInvoker(), FcBackupKit.RestoreMode.頻度_履歴_売掛消し込み更新_PC突合_違算金_利用料区分_単位数_交換単位)
			frm.Getフォーム_クライアント().ShowDialog(クライアントForm) '<<<--- 処理実行
			' This is set once the restore dialog has been shown, whatever it reports, so a
			' restart follows any completed dialog.
			isRestored = True
		End If

		Call refresh画面情報()
		' Debug builds stop after refreshing so the session is not restarted.
		If fc._IsDebug() Then Exit Sub

		If isRestored Then Call s_ファーストケアの再起動()

	End Sub

	'*********************************************************************************
	'
	'   ユーザログイン設定
	'
	'*********************************************************************************
	Private Sub クライアントForm_ログインユーザ設定(ByVal sender As Object, ByVal e As EventArgs)
		' Moves to the login-user tab sheet of the maintenance tab instead of opening a dialog.
		Run.DispatchPage(en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_ユーザログイン, 0, False)
	End Sub

	'******************************************************************************
	Private Sub refresh画面情報()
		With クライアントForm
			Dim syuihtuCheck As Boolean = False
			' Shift is read when the refresh runs, so the cancellation-button check only happens
			' if Shift is held at that time.
			If My.Computer.Keyboard.ShiftKeyDown Then syuihtuCheck = True

			.btnファーストケア解約手続き.Visible = False

			.lbl初期インストール日時.Text = fc.d日付関係.__和暦YMDHM_年号の後に空白無し(PropDB.FC_初期インストール日時, "")


			' The label starts as the trial text. In licensed mode it keeps that prefix unless a
			' Ver5 user branch or the limited-trial branch replaces it, and the type suffix is
			' then appended.
			.lblバージョンや製品タイプ.Text = "体験版"
			.lblヘルプデスク有効期限.Text = ""

			If fc_.Is体験版モード = False Then
				.lblヘルプデスク有効期限.Text = fc.d日付関係.和暦YMD(PropDB.FC_認証期限日付, False)

				Dim blKaiyaku As Boolean = False
				If syuihtuCheck Then
					If 31 >= DateDiff(DateInterval.Day, PropDB.FC_解約用インストール日時, fc.d日付関係.当日(False)) Then blKaiyaku = True
					blKaiyaku = False
				End If
				.btnファーストケア解約手続き.Visible = blKaiyaku

				' The client count from the authentication number decides the suffix. For example,
				' 3 gives the network type with "2 台" added clients, while 1 or less gives
				' standard.
				Dim clientMax As Integer = m認証.Calc認証番号からクライアント数_計算("", "")
				If m認証.IsVer5一般ユーザ OrElse m認証.IsVer5月額契約ユーザ OrElse m認証.IsVer5特別顧客ユーザ Then
					If m認証.Is認証_生活介護版_GH Then
						.lblバージョンや製品タイプ.Text = "グループホーム版"
					ElseIf m認証.Is認証_生活介護版_特定施設 Then
						If m認証.Is認証_生活介護版_地域密着型特定施設 Then
							.lblバージョンや製品タイプ.Text = "地域密着型特定施設版"
						Else
							.lblバージョンや製品タイプ.Text = "特定施設版"
						End If
					Else
						.lblバージョンや製品タイプ.Text = "製品版："
					End If
				Else
					If fc_.Is期間限定の体験版 Then
						.lblバージョンや製品タイプ.Text = "フリー版："
					End If
				End If

				If clientMax <= 1 Then
					.lblバージョンや製品タイプ.Text &= "スタンダード・タイプ"
				Else
					.lblバージョンや製品タイプ.Text &= "ネットワーク・タイプ 追加クライアント： " & CStr(m認証.Calc認証番号からクライアント数_計算("", "") - 1) & " 台"
				End If
			End If
		End With

	End Sub
	'
	Private Function showFolderDialog(ByVal isBackupOrRestore As Boolean, ByVal s移行or復旧 As String, Optional ByVal excludeBinaryTable As Boolean = False) As Boolean
		Dim ret As Boolean = False

		' Both extension variables hold ".TB_", so the two filter entries and both extension tests
		' match the same extension.
		Dim sTB_far_ As String = ".TB_"
		Dim sTB_Pre_ As String = sTB_far_
		Dim name_a As String

		Dim ver As System.Version = My.Application.Info.Version
		Dim v_mon_day As String = Format(Now, "MM月dd日HH時mm分")
		' The default name is built from the month, day and time, the app version with the build
		' padded to three digits, the office number, the edition, and optional trial and no-binary
		' markers. The extension goes on last.
		Dim name_c As String = String.Format("{0}.Ver{1}_{2}_{3:000}_{4}【{5}{6}】{7}", v_mon_day, ver.Major, ver.Minor, ver.Build, PropDB.FC_認証時の事業所番号, fc_.__Edition文字列(), If(fc_.Is体験版モード, "_体験版", ""), If(excludeBinaryTable, "_Tバイナリなし", ""))
		Dim name_b As String = sTB_Pre_
		name_a = name_c & name_b


		mBackup.mBackupRestoreFullPath = PropIni.バックアップファイル_フォルダ名

		' A backup always starts from a fixed folder on the executable's drive root (the first
		' three characters, such as "C:\"). A restore uses the saved ini folder unless it is
		' empty.
		If "" = mBackup.mBackupRestoreFullPath OrElse isBackupOrRestore Then
			'指定されていないときは 基底ドライブに_直下に_フォルダ指定する
			mBackup.mBackupRestoreFullPath = Mid(fc.aシステム関係.実行時のEXEパス(), 1, 3) & "FirstCareバックアップ"
		End If
		If isBackupOrRestore Then

			With クライアントForm.SaveFileDialog1
				.Title = "バックアップデータを保存するフォルダとファイル名を指定してください。"
				.CheckPathExists = True

				.InitialDirectory = mBackup.mBackupRestoreFullPath
				If PropIni.IsProgram_バックアップ旧形式 Then
					.Filter = "バックアップデータ(*" & sTB_far_ & ")|*" & sTB_far_ & ""
				Else
					.Filter = "バックアップデータ(*" & sTB_Pre_ & ")|*" & sTB_Pre_ & "|旧形式バックアップ(*" & sTB_far_ & ")|*" & sTB_far_ & ""
				End If

				.FileName = name_a
				' The path is cleared before each dialog, so it stays empty when the user cancels
				' and the function returns False.
				mBackup.mBackupRestoreFullPath = ""
				If .ShowDialog = Windows.Forms.DialogResult.OK Then
					mBackup.mBackupRestoreFullPath = .FileName '選択されたファイル名とフォルダ
					Dim sExt As String = ""
					If 0 < InStrRev(mBackup.mBackupRestoreFullPath, ".") Then
						sExt = Mid(mBackup.mBackupRestoreFullPath, InStrRev(mBackup.mBackupRestoreFullPath, "."))
					End If
					' UCase makes the check case-insensitive, so ".tb_" is accepted. Any other or
					' missing extension gets ".TB_" appended, and the save is still accepted.
					If UCase(sExt) <> sTB_far_ AndAlso UCase(sExt) <> sTB_Pre_ Then
						mBackup.mBackupRestoreFullPath = mBackup.mBackupRestoreFullPath & sTB_far_
						ret = True
					Else
						ret = True
					End If
				End If
			End With
		Else

			With クライアントForm.OpenFileDialog1
				.Title = String.Format("{0}データが存在するファイルを選択してください。", s移行or復旧)
				.CheckFileExists = True
				.FileName = ""
				.InitialDirectory = mBackup.mBackupRestoreFullPath
				If PropIni.IsProgram_バックアップ旧形式 Then
					.Filter = "バックアップデータ(*" & sTB_far_ & ")|*" & sTB_far_ & "|全てのファイル(*.*)|*.*"
				Else
					.Filter = "バックアップデータ(*" & sTB_Pre_ & ")|*" & sTB_Pre_ & "|旧形式バックアップ(*" & sTB_far_ & ")|*" & sTB_far_ & ""

				End If

				' On restore or migration, the path is set only after the file is picked and a
				' second Yes confirms the operation.
				mBackup.mBackupRestoreFullPath = ""
				If .ShowDialog = Windows.Forms.DialogResult.OK Then
					If MsgBox(String.Format("データの{0}を行いますか？", s移行or復旧), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
						mBackup.mBackupRestoreFullPath = .FileName '選択されたファイル名とフォルダ
						Dim sExt As String = ""
						If 0 < InStrRev(mBackup.mBackupRestoreFullPath, ".") Then
							sExt = Mid(mBackup.mBackupRestoreFullPath, InStrRev(mBackup.mBackupRestoreFullPath, "."))
						End If
						' A wrong extension is rejected here. Unlike the save branch, the file is
						' not renamed.
						If UCase(sExt) <> sTB_far_ AndAlso UCase(sExt) <> sTB_Pre_ Then
							MsgBox("ファイル名の拡張子<" & sExt & ">の誤りです")
							ret = False
						Else
							' Because the extensions are equal, every accepted file must be opened
							' on the SQL server machine with the install folder recorded.
							' Otherwise the function returns False at once.
							If UCase(sExt) = sTB_Pre_ Then
								If UCase(fc.nネットワーク関係.コンピュータ名()) <> UCase(PropRes.SQL_ServerName) Then
									MsgBox("復旧は、サーバー機 <" & PropRes.SQL_ServerName & "> で行ってください")
									Return False
								End If
								If "" = PropDB.MSEE_インストールフォルダ Then
									MsgBox("このサーバー機 <" & PropRes.SQL_ServerName & "> には、Microsoft SQL Server2005 がインストールされていません")
									Return False
								End If
							End If
							' Only a successful restore selection remembers its folder in the ini
							' for the next dialog.
							PropIni.バックアップファイル_フォルダ名 = IO.Path.GetDirectoryName(mBackup.mBackupRestoreFullPath)
							ret = True
						End If
					End If
				End If
			End With
		End If
		' Runs six 100 ms sleeps with message pumping, about 0.6 seconds, so the closed dialog can
		' repaint before the caller opens the next form.
		Dim i As Integer = 0
		Do
			fc._Sleep(100) : fc._DoEvents() : i += 1
		Loop Until i > 5
		Return ret
	End Function


	'*********************************************************************************
	'
	'   認証番号再設定
	'
	'*********************************************************************************
	Private Sub クライアントForm_認証番号再設定(ByVal sender As Object, ByVal e As EventArgs)
		Dim ret As System.Windows.Forms.DialogResult
		Dim frm As New d認証()
		frm.btn体験版試用.Visible = False

		Dim blGo As Boolean
		' Shows the authentication dialog again for as long as it returns Retry.
		Do
			blGo = True
			ret = frm.ShowDialog
			If ret = System.Windows.Forms.DialogResult.Retry Then
				blGo = False
			End If
		Loop Until blGo

		If fc._IsDebug Then
			Call refresh画面情報()
			Exit Sub
		End If

		' Cancel only refreshes the labels. Any other result restarts the application so the new
		' authentication takes effect.
		If ret = System.Windows.Forms.DialogResult.Cancel Then
			Call refresh画面情報()
			Exit Sub
		End If

		Call s_ファーストケアの再起動()

	End Sub

	Private Sub s_ファーストケアの再起動()
		Dim folder_file_name As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名())
		' Quotes the executable path if it contains a space, so the command line splits correctly.
		If 0 < InStr(folder_file_name, " ") Then
			folder_file_name = """" & folder_file_name & """"
		End If

		' Passes the current login user id with -u. The new process is started before this one is
		' force-terminated.
		folder_file_name &= " -u" & PropRes.LoginUserId

		'再起動
		fc.aシステム関係.プログラムの起動(folder_file_name, False, AppWinStyle.NormalFocus)
		fc.aシステム関係.強制終了()

	End Sub

	Private Sub クライアントForm_HomePage(ByVal sender As Object, ByVal e As EventArgs)
		fc.aシステム関係.ブラウザをIE限定で開く("http://www.care-support.example/support/")
	End Sub

	Private Sub クライアントForm_介護ほうれい君(ByVal sender As Object, ByVal e As EventArgs)
		fc.aシステム関係.ブラウザをIE限定で開く("https://www.houreikun.jp/")
	End Sub

	Private Sub クライアントForm_FAX連絡票印刷(ByVal sender As Object, ByVal e As EventArgs)


		Dim isモニターでない_移行完了時ON As Boolean = False
		' Message 1999 decides the flag passed to the FAX form builder.
		If PropMsg.Show("1999", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
			isモニターでない_移行完了時ON = True
		End If

		m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
		Dim page_dir As FCLib.en.印刷_方向 = FCLib.en.印刷_方向.横_ランドスケープ

		Using wait As New cWaitカーソル(クライアントForm, True)
			Dim p中 As New d印刷中()
			p中.InitContols("印刷中です...", "印刷準備をしています...")
			p中.Show()
			fc._DoEvents()

			' The builder fills the shared print list that was reset just above. The preview then
			' shows pages 0 through Count-1 of that list.
			Call 印刷_FAX連絡票(m印刷処理.PrintDataListOfList, isモニターでない_移行完了時ON)

			p中.Close()
			' A cancel on the progress dialog skips the preview, but the list has already been
			' built.
			If p中.Isキャンセル Then

			Else
				Dim pプレビュー As New c印刷プレビュー(page_dir, "FAX連絡票")
				pプレビュー.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
			End If
		End Using
	End Sub


	Private Sub クライアントForm_リモートメンテナンス(ByVal sender As Object, ByVal e As EventArgs)
		' Holding Shift opens an alternative remote-maintenance page.
		If My.Computer.Keyboard.ShiftKeyDown Then
			fc.aシステム関係.ブラウザをIE限定で開く("http://rc50.jp/fcare")
		Else
			fc.aシステム関係.ブラウザをIE限定で開く("http://www.care-support.example/support/toremote.html")
		End If
	End Sub

	Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
		'this screen has no 一覧, so nothing to do here.
	End Sub

	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
	End Sub

	Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)
	End Sub

	'*********************************************************************************
	'
	'   データクリア
	'
	'*********************************************************************************
	Private Sub クライアントForm_体験版データクリアClick(ByVal sender As Object, ByVal e As EventArgs)
		Dim frm As New c維持管理_データクリア
		frm.Show(クライアントForm)
	End Sub

	'*********************************************************************************
	'
	'   Ver移行_特養
	'
	'*********************************************************************************
	Private Sub クライアントForm_Ver一括移行Click(ByVal sender As Object, ByVal e As EventArgs)
		' A repeat bulk migration uses the same Shift, confirm, Ctrl override as the
		' expired-licence gate.
		If mBackup.IsVer移行_一括済み Then
			MsgBox("すでに移行が行われています。")
			If My.Computer.Keyboard.ShiftKeyDown = False Then Exit Sub

			If MsgBox("処理続行？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
			If My.Computer.Keyboard.CtrlKeyDown = False Then Exit Sub
		End If

		' Restarts only when Ver移行 returns True, which means a migration file was chosen and the
		' dialog was shown.
		If Ver移行(RestoreMode.Verlv移行_一括) Then
			Call s_ファーストケアの再起動()
		End If
	End Sub
	'
	'*********************************************************************************
	'
	'   Ver売掛一括入金取込
	'
	'*********************************************************************************
	Private Sub クライアントForm_btnVer売掛入金取込Click(ByVal sender As Object, ByVal e As EventArgs)


		' The receivables import expects the bulk migration to have been done first, with the
		' usual Shift, confirm, Ctrl override. Its result does not trigger a restart.
		If Not mBackup.IsVer移行_一括済み Then
			MsgBox("移行が済んでいません。")
			If My.Computer.Keyboard.ShiftKeyDown = False Then Exit Sub

			If MsgBox("処理続行？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
			If My.Computer.Keyboard.CtrlKeyDown = False Then Exit Sub
		End If

		Call Ver移行(RestoreMode.Ver売掛_一括入金)
	End Sub

	''' <summary>
	''' Shared by both migration buttons. It runs the licence gate, two confirmations and an
	''' optional safety backup, then a restore dialog in the given mode. It returns False on any
	''' refusal or when no file is chosen.
	''' </summary>
	Private Function Ver移行(ByVal restoreMode As RestoreMode) As Boolean
		If m認証.Is認証期限切れ_機能制限中 Then
			MsgBox("認証の期限切れのため、データの移行は、できません。")
			If My.Computer.Keyboard.ShiftKeyDown = False Then Return False

			If MsgBox("処理続行？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
			If My.Computer.Keyboard.CtrlKeyDown = False Then Return False
		End If

		If MsgBox("ファーストケア バージョン6からデータを移行します。" & vbCr & _
					  "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
			Return False
		End If

		If MsgBox("データの移行を行う前に、現在のデータのバックアップを行います。" & vbCr & _
					  "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
			Return False
		End If
		' As in restore, holding Shift skips the safety backup.
		If My.Computer.Keyboard.ShiftKeyDown = False Then
			Dim frm As cダイアログ_バックアップと復旧 = FcBackupKit.cダイアログ_バックアップと復旧.CreateForBackup(New BackupDomainInvoker(), True)
			frm.Getフォーム_クライアント().ShowDialog(クライアントForm) '<<<--- 処理実行
		End If

		Dim isCancel As Boolean = False
		If showFolderDialog(False, "移行", False) Then
			Dim frm As cダイアログ_バックアップと復旧 = FcBackupKit.cダイアログ_バックアップと復旧.CreateForRestore(New BackupDomainInvoker(), restoreMode)
			frm.Getフォーム_クライアント().ShowDialog(クライアントForm) '<<<--- 処理実行

		Else
			isCancel = True
		End If
		Call refresh画面情報()
		' The labels are refreshed before returning, so the screen reflects any change even when
		' the caller does not restart.
		If isCancel Then Return False

		Return True
	End Function

End Class
