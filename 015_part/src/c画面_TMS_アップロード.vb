''' <summary>
''' Builds CSV sales data from a billing calculation and either saves it to a chosen file or uploads
''' it in the background, logging each attempt and its result to a database table. History for a
''' twelve-month window starting at the chosen month is read back, its stored CSV text parsed into
''' lists of sales rows, and shown as one list line per stored record with per-record sums.
''' s_create全CSVデータ fills the full and latest-per-month history lists, and s_create画面表示用CSVデータ一覧
''' copies one of them into the display list that the row button and double-click index into, so the
''' display list must be rebuilt after every reload. Uploads run on a BackgroundWorker whose
''' completion reloads the history, while the main frame stays disabled until calculateCompleted
''' runs.
''' </summary>
Public Class c画面_TMS_アップロード
	Inherits c画面_基本

	''' <summary>
	''' One worker is reused for every upload; its DoWork reads the mode flags and dlg利用者一覧選択, which
	''' the UI thread sets before RunWorkerAsync.
	''' </summary>
	Private backGroundWorkder As System.ComponentModel.BackgroundWorker
	Private WithEvents クライアントForm As New f請求_TMS

	''' <summary>
	''' Every loaded history record, ordered by target month then creation time, both descending;
	''' each inner list holds one record's parsed rows, with upload time and result kept on its
	''' first row.
	''' </summary>
	Private m全アップロード履歴_リストOfリスト As New List(Of List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))
	''' <summary>
	''' The first record met for each target month; because of the descending order this is the most
	''' recently created record for that month.
	''' </summary>
	Private m対象年月別_最新アップロード履歴_リストOfリスト As New List(Of List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))
	''' <summary>
	''' The records currently listed, in list order; row indices from the list control index
	''' straight into this list.
	''' </summary>
	Private m表示用アップロード履歴_リストOfリスト As New List(Of List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))

	''' <summary>
	''' Each total label sits in Panel1 above its column; the Long beside it is summed over the
	''' displayed records and shown only in latest-only mode.
	''' </summary>
	Private mLbl合計_費用総額 As System.Windows.Forms.Label
	Private m合計_費用総額 As Long
	Private mLbl合計_国保連分 As System.Windows.Forms.Label
	Private m合計_国保連分 As Long
	Private mLbl合計_利用者分 As System.Windows.Forms.Label
	Private m合計_利用者分 As Long
	Private mLbl合計_介護保険分 As System.Windows.Forms.Label
	Private m合計_介護保険分 As Long
	Private mLbl合計_その他 As System.Windows.Forms.Label
	Private m合計_その他 As Long
	Private mLbl合計_保険外分 As System.Windows.Forms.Label
	Private m合計_保険外分 As Long

	'アップロード用
	Private 利用者職員のみ As Boolean
	''' <summary>
	''' Passed to the user/staff information upload; the sales upload button resets it to False.
	''' </summary>
	Private Upload全行 As Boolean
	''' <summary>
	''' Kept as a field because DoWork reads its calculation result after UploadAsync has returned;
	''' replaced whenever a selection dialog opens.
	''' </summary>
	Private dlg利用者一覧選択 As dlgTMS_アップロード利用者一覧選択
	Private dlgProgress As dlgアップロード進行状況
	''' <summary>
	''' Target month as a yyyymm integer, for example 202404, written into each log row.
	''' </summary>
	Private m請求計算_対象年月YYYYMM_Int As Integer

	''' <summary>
	''' Order matters: s_initControls fills and selects cmb開始年月 before s_create全CSVデータ reads its
	''' SelectedItem.
	''' </summary>
	Sub New()
		cV4_データ_特定入所者サービス費.show平成27年8月_多床室基準費用額のチェック()

		backGroundWorkder = New System.ComponentModel.BackgroundWorker
		AddHandler backGroundWorkder.DoWork, AddressOf BackgroundWorker1_DoWork
		AddHandler backGroundWorkder.RunWorkerCompleted, AddressOf BackgroundWorker1_RunWorkerCompleted

		AddHandler_Sub()

		Run.クライアントForm = Me.クライアントForm
		Run.クライアントFormLoadCompeted = True
		Dim list As List(Of cItemData) = MyBase.CreateControlList()
		s_initControls()
		s_create全CSVデータ()
		s_create画面表示用CSVデータ一覧()
	End Sub

	Private Sub s_initControls()
		With Me.クライアントForm
			Dim nowYM_Int As Integer = 0
			If FCLib.mAdo.isNullDate(mFirstCare_共通情報.Selected利用者請求_対象年月日) = False Then
				nowYM_Int = FCLib.fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected利用者請求_対象年月日)
			Else
				If 11 < (FCLib.fc.d日付関係.日付D_Int(FCLib.fc.d日付関係.当日())) Then
					nowYM_Int = FCLib.fc.d日付関係.西暦YM_Int(FCLib.fc.d日付関係.月初(FCLib.fc.d日付関係.当日()))
				End If
			End If

			' Finds the April that starts the current fiscal year: for 202502 the month part 2 is
			' below 4, so the year drops to 2024 and the result is 202404.
			Dim targetYM_Int As Integer = FCLib.fc.d日付関係.西暦YM_Int(FCLib.fc.d日付関係.当日())
			Dim targetY_Int As Integer = targetYM_Int Mod 100
			Dim targetE_Int As Integer = (targetYM_Int - targetY_Int) / 100
			If targetY_Int >= 4 Then
				'そのまま
			Else
				targetE_Int -= 1
			End If
			targetYM_Int = targetE_Int * 100 + 4

			' Walks month by month from 201804 to the current month, inserting each at index 0, so
			' the newest month ends up first.
			Dim targetYM_Int_Start As Integer = FCLib.fc.d日付関係.西暦YM_Int(#4/1/2018#)
			Dim cmb As FCLib.cComboData
			Do
				cmb = New FCLib.cComboData(FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.西暦YM_Int2Date月初(targetYM_Int_Start), False), targetYM_Int_Start)
				.cmb開始年月.Items.Insert(0, cmb)
				If FCLib.fc.d日付関係.西暦YM_Int(FCLib.fc.d日付関係.当日()) = targetYM_Int_Start Then
					Exit Do
				ElseIf FCLib.fc.d日付関係.西暦YM_Int(FCLib.fc.d日付関係.当日()) < targetYM_Int_Start Then
					Exit Do
				Else
					targetYM_Int_Start = FCLib.fc.d日付関係.西暦YM_Int(FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.西暦YM_Int2Date月初(targetYM_Int_Start), 1))
				End If
			Loop
			' Preselects the fiscal-year start month, falling back to the newest month when it is
			' not in the list.
			For Each cmb In .cmb開始年月.Items
				If FCLib.fc.ToInt(cmb.内部キー) = targetYM_Int Then
					.cmb開始年月.SelectedItem = cmb
					Exit For
				End If
			Next

			If .cmb開始年月.SelectedItem Is Nothing Then .cmb開始年月.SelectedIndex = 0
			' Attached only after the initial selection, so that selection does not trigger a
			' reload; New performs the first load itself.
			AddHandler .cmb開始年月.SelectedIndexChanged, AddressOf クライアントForm_cmb開始年月Click

			mLbl合計_費用総額 = f_create合計用Label("費用総額")
			mLbl合計_国保連分 = f_create合計用Label("国保連分")
			mLbl合計_利用者分 = f_create合計用Label("利用者分")
			mLbl合計_介護保険分 = f_create合計用Label("介護保険分")
			mLbl合計_保険外分 = f_create合計用Label("保険外分")
			mLbl合計_その他 = f_create合計用Label("その他")
			Dim lblTitle As New Label
			Me.クライアントForm.Panel1.Controls.Add(lblTitle)
			lblTitle.Text = "【合　計】"
			lblTitle.Left = Me.クライアントForm.Label1.Left - 30
			lblTitle.Top = 4
			lblTitle.AutoSize = True
			lblTitle.BringToFront()
			' Checked before its handler is attached, so the default latest-only view causes no
			' extra rebuild here.
			Me.クライアントForm.CheckBox1.Checked = True
			AddHandler Me.クライアントForm.CheckBox1.CheckedChanged, AddressOf クライアントForm_chk最新のみ表示Click

			' Adds one button column to each list row; its caption comes from _MyRequestボタン値 and
			' its clicks reach _MyButtonClick.
			Dim exCtl1 As New My一覧SelectListコントロール付き.cExtraコントロール_定義
			With exCtl1
				.ctl = New Button
				.left = 910
				.width = 50
				.comboList = New FCLib.cComboData() {}
			End With
			Me.クライアントForm.My一覧SelectListコントロール付き1._CreateControl(New My一覧SelectListコントロール付き.cExtraコントロール_定義() {exCtl1}, 0)

			AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン値,
			  AddressOf クライアントForm_MyRequestボタン値
			AddHandler .My一覧SelectListコントロール付き1._MyButtonClick,
			  AddressOf クライアントForm_MyButtonClick
			AddHandler .My一覧SelectListコントロール付き1._MyListDoubleClick,
			  AddressOf evMy一覧リスト_DoubleClick

			' Upload mode shows the two upload buttons; otherwise only file output is offered,
			' matching the 出力区分 values from Get出力区分.
			.btnアップロード売上.Visible = m認証.IsTMSアップロード
			.btnアップロード利用者職員.Visible = m認証.IsTMSアップロード
			.btn売上情報作成.Visible = (m認証.IsTMSアップロード = False)
		End With
	End Sub

	''' <summary>
	''' Makes a fixed-width, right-aligned label whose right edge lines up with the matching
	''' header's right edge plus a small offset: header Left 500 and Width 80 give Left 500 + 80 -
	''' 100 + 3 = 483. An unknown id leaves Left at 0.
	''' </summary>
	Private Function f_create合計用Label(id As String) As Label
		Dim lbl As New Label
		Me.クライアントForm.Panel1.Controls.Add(lbl)
		With lbl
			.AutoSize = False
			.TextAlign = ContentAlignment.MiddleRight
			.Top = -1
			.Width = 100
			.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
			Select Case id
				Case "費用総額"
					.Left = Me.クライアントForm.lbl費用総額.Left + Me.クライアントForm.lbl費用総額.Width - .Width + 3
				Case "国保連分"
					.Left = Me.クライアントForm.lbl国保連分.Left + Me.クライアントForm.lbl国保連分.Width - .Width + 2
				Case "利用者分"
					.Left = Me.クライアントForm.lbl利用者分.Left + Me.クライアントForm.lbl利用者分.Width - .Width + 3
				Case "介護保険分"
					.Left = Me.クライアントForm.lbl介護保険分.Left + Me.クライアントForm.lbl介護保険分.Width - .Width + 1
				Case "保険外分"
					.Left = Me.クライアントForm.lbl保険外分.Left + Me.クライアントForm.lbl保険外分.Width - .Width + 3
				Case "その他"
					.Left = Me.クライアントForm.lblその他.Left + Me.クライアントForm.lblその他.Width - .Width - 18
			End Select
		End With
		Return lbl
	End Function


	Public Overrides Sub クライアントForm_Myプログラム開始()
	End Sub

	''' <summary>
	''' Drops the form reference, which クライアントForm_最小化 guards against.
	''' </summary>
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

	''' <summary>
	''' Shows or hides the category common list together with this form.
	''' </summary>
	Private Sub クライアントForm_最小化(sender As System.Object, e As System.EventArgs)
		If Me.クライアントForm Is Nothing Then
			Exit Sub
		ElseIf Me.クライアントForm.Visible Then
			Me.カテゴリ別共通リスト_通常表示()
		Else
			Me.カテゴリ別共通リスト_非表示()
		End If
	End Sub

	Private Sub AddHandler_Sub()
		AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
		AddHandler クライアントForm.btn売上情報作成.Click, AddressOf クライアントForm_btn売上情報作成Click
		AddHandler クライアントForm.btnアップロード売上.Click, AddressOf クライアントForm_btnアップロードClick
		AddHandler クライアントForm.btnアップロード利用者職員.Click, AddressOf クライアントForm_btnアップロード利用者職員Click
	End Sub

	''' <summary>
	''' Only rebuilds the display from history already loaded.
	''' </summary>
	Private Sub クライアントForm_chk最新のみ表示Click(sender As System.Object, e As System.EventArgs)
		s_create画面表示用CSVデータ一覧()
	End Sub

	''' <summary>
	''' A new start month moves the twelve-month window, so history is reloaded from the database
	''' first.
	''' </summary>
	Private Sub クライアントForm_cmb開始年月Click(sender As System.Object, e As System.EventArgs)
		s_create全CSVデータ()
		s_create画面表示用CSVデータ一覧()
	End Sub

	Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
	End Sub

	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

	End Sub

	Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)
	End Sub

	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.リスト表示なし
	End Function

	''' <summary>
	''' File-output path: calculates billing for the chosen users, saves the CSV where the user
	''' picks, logs it with no result text, then reloads history.
	''' </summary>
	Private Sub クライアントForm_btn売上情報作成Click(sender As System.Object, e As System.EventArgs)
		dlg利用者一覧選択 = New dlgTMS_アップロード利用者一覧選択(True)
		If dlg利用者一覧選択.ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
			Exit Sub
		End If

		dlg利用者一覧選択.execute請求計算()
		m請求計算_対象年月YYYYMM_Int = dlg利用者一覧選択.請求対象年月YYYYMM_Int

		Dim tmsCsvData As New cデータ_TMS_アップロード用_売上情報データ(FCLib.PropDB.FC_クラウドID, dlg利用者一覧選択.請求計算結果_利用者リスト)
		' With no rows nothing is saved or logged.
		If tmsCsvData._pアップロード用_データ_Count = 0 Then
			MsgBox("データがありませんでした。")
			Exit Sub
		End If
		Dim csv = tmsCsvData.f_MakeTMS_CSVファイル_行イメージ()
		Using sfd As New SaveFileDialog
			sfd.InitialDirectory = ""
			sfd.CheckPathExists = True
			sfd.FileName = "売上情報データ_" & FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.西暦YM_Int2Date月初(dlg利用者一覧選択.請求対象年月YYYYMM_Int)) & "分"
			sfd.Filter = "CSVファイル(*.csv)|*.csv|全てのファイル(*.*)|*.*"
			If sfd.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
				Exit Sub
			End If

			' Joined with CRLF; the same single string goes to the file and the log, so stored
			' history parses like the saved file.
			Dim csvDataSingle = String.Join(vbCrLf, csv.ToArray())
			System.IO.File.WriteAllText(sfd.FileName, csvDataSingle, System.Text.Encoding.Default)
			s_DB書込み_CSVアップロードデータ(Nothing, m請求計算_対象年月YYYYMM_Int, csvDataSingle)
		End Using

		s_create全CSVデータ()
		s_create画面表示用CSVデータ一覧()
	End Sub


	''' <summary>
	''' Sales upload: clears both flags so DoWork takes the sales branch.
	''' </summary>
	Private Sub クライアントForm_btnアップロードClick(sender As Object, e As System.EventArgs)
		利用者職員のみ = False
		Upload全行 = False
		UploadAsync()
	End Sub

	''' <summary>
	''' A cancelled dialog stops here before Upload全行 changes or any upload starts.
	''' </summary>
	Private Sub クライアントForm_btnアップロード利用者職員Click(sender As Object, e As System.EventArgs)
		利用者職員のみ = True
		Using dlg As New dlgTMS_アップロード利用者職員情報()
			dlg.ShowDialog(Me.クライアントForm)
			If dlg.DialogResult <> DialogResult.OK Then
				Exit Sub
			End If
			Upload全行 = dlg.Upload全行
		End Using
		UploadAsync()
	End Sub

	''' <summary>
	''' Checks the license, lets the user pick users for a sales upload, then disables the main
	''' frame. Billing is calculated here on the UI thread before the worker starts; with no users
	''' no progress dialog will ever close, so calculateCompleted re-enables the frame at once.
	''' </summary>
	Private Sub UploadAsync()
		If m認証.ValidateTmsLicense() = False Then
			Exit Sub
		End If

		If 利用者職員のみ = False Then '売上情報取込 -> 選択画面を表示
			dlg利用者一覧選択 = New dlgTMS_アップロード利用者一覧選択(False)
			If dlg利用者一覧選択.ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
				Exit Sub
			End If
		End If
		g_RunCursorWait()
		If 利用者職員のみ = True Then '利用者職員情報取込
			RunUploadWorkerAsync()
		Else '売上情報取込 -> 選択された利用者一覧から請求計算を実行する
			dlg利用者一覧選択.execute請求計算()
			If 0 < dlg利用者一覧選択.請求計算結果_利用者リスト.Count Then
				m請求計算_対象年月YYYYMM_Int = dlg利用者一覧選択.請求対象年月YYYYMM_Int
				RunUploadWorkerAsync()
			Else
				calculateCompleted()
			End If
		End If
	End Sub

	''' <summary>
	''' Disables the whole main frame; calculateCompleted is the only undo.
	''' </summary>
	Private Sub g_RunCursorWait()
		Run.メインフレームForm.Cursor = Cursors.WaitCursor
		Run.メインフレームForm.Enabled = False
	End Sub

	''' <summary>
	''' The ini debug flag skips the server check. Only an unregistered cloud ID or an exception
	''' gives False; every other check result counts as valid.
	''' </summary>
	Public Shared Function ValidateTmsContract() As Boolean
		If FCLib.PropIni.IsDebugTMS_アップロード Then
			MsgBox("ini設定あり - クラウドID確認をスキップ")
			Return True
		End If

		Try
			Dim uploader = New FcElneroProvider.ElneroUploader
			Dim result = uploader.CheckCloudId()
			If result = FcElneroProvider.ElneroUploaderResult.UnregisteredCloudId Then
				Dim sb = New Text.StringBuilder()
				sb.Append("失敗：サーバーでクラウドIDが登録されていません。")
				sb.AppendLine()
				sb.AppendLine()
				sb.Append("本機能は毎月の売上情報から経営支援に役立てる")
				sb.AppendLine()
				sb.Append("「ファーストケア・トータルマネジメント」に連携します。")
				sb.AppendLine()
				sb.Append("ご利用いただくには、別途お申し込みが必要です。")
				sb.AppendLine()
				sb.Append("詳細は弊社営業部までお気軽にご連絡ください。")
				sb.AppendLine()
				sb.Append("　　営業部：０００−０００−００００")
				MsgBox(sb.ToString())
				Return False
			End If
		Catch ex As Exception
			MsgBox("失敗：アップロードプログラムで例外が発生しました。" + vbCr + ex.Message)
			Return False
		End Try

		Return True
	End Function

	''' <summary>
	''' Shows a modeless progress dialog with its close button disabled until the worker completes;
	''' closing it re-enables the main frame through BackgroundWorker1_FormClosed.
	''' </summary>
	Private Sub RunUploadWorkerAsync()

		dlgProgress = New dlgアップロード進行状況
		dlgProgress.Show(Me.クライアントForm)

		dlgProgress.btn閉じる.Enabled = False
		dlgProgress.ProgressBar.Style = ProgressBarStyle.Marquee
		dlgProgress.ProgressBar.MarqueeAnimationSpeed = 100  '（0==停止）
		dlgProgress.Label.Text = "アップロード中です・・・"
		AddHandler dlgProgress.FormClosed, AddressOf BackgroundWorker1_FormClosed

		backGroundWorkder.RunWorkerAsync()
	End Sub

	''' <summary>
	''' Runs on the worker thread and leaves a message string in e.Result for RunWorkerCompleted.
	''' Each ending of the sales branch writes a log row; the user/staff branch writes none. The
	''' debug flag replaces the real upload with a success message.
	''' </summary>
	Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
		If 利用者職員のみ Then
			Try
				If FCLib.fc._IsDebug Then
					e.Result = String.Format("成功：アップロードは完了しました。（全行：{0}）", Upload全行)
				Else
					Dim uploader = New FcElneroProvider.ElneroUploader
					Dim result = uploader.Upload利用者職員情報(Upload全行)
					e.Result = GetUploadResultMessage(result)
				End If
			Catch ex As Exception
				e.Result = "失敗：アップロードプログラムで例外が発生しました。" + vbCr + ex.Message
			End Try
		Else
			' An empty result is logged as a failure with empty CSV text.
			Dim tmsCsvData As New cデータ_TMS_アップロード用_売上情報データ(FCLib.PropDB.FC_クラウドID, dlg利用者一覧選択.請求計算結果_利用者リスト)
			If tmsCsvData._pアップロード用_データ_Count = 0 Then
				e.Result = "失敗：アップロードするデータがありませんでした。"
				s_DB書込み_CSVアップロードデータ(e.Result.ToString(), m請求計算_対象年月YYYYMM_Int, "")
				Exit Sub
			End If

			' Declared outside Try so the catch can log any lines already built, or an empty
			' string when building failed.
			Dim csv As List(Of String) = Nothing
			Dim csvDataSingle As String
			Try
				csv = tmsCsvData.f_MakeTMS_CSVファイル_行イメージ()
				' A local copy is written before uploading; if writing fails, nothing is uploaded.
				Dim path = GetUploadClaimFilePath()
				IO.File.WriteAllLines(path, csv.ToArray(), Text.Encoding.Default)
			Catch ex As Exception
				e.Result = "失敗：ファイルを書込みできませんでした。" + vbCr + ex.Message
				s_DB書込み_CSVアップロードデータ(e.Result.ToString(), m請求計算_対象年月YYYYMM_Int, If(csv Is Nothing, "", String.Join(vbCrLf, csv.ToArray())))
				Exit Sub
			End Try

			csvDataSingle = String.Join(vbCrLf, csv.ToArray())
			Try
				If FCLib.fc._IsDebug Then
					e.Result = "成功：アップロードは完了しました。"
				Else
					Dim uploader = New FcElneroProvider.ElneroUploader
					Dim result = uploader.UploadWith売上情報(csvDataSingle)
					e.Result = GetUploadResultMessage(result)
				End If
			Catch ex As Exception
				e.Result = "失敗：アップロードプログラムで例外が発生しました。" + vbCr + ex.Message
			End Try
			' Logged whatever the upload outcome, with the message that will be shown.
			s_DB書込み_CSVアップロードデータ(e.Result.ToString(), m請求計算_対象年月YYYYMM_Int, csvDataSingle)
		End If
	End Sub

	''' <summary>
	''' Returns a CSV path inside a folder named from the current date-time text, under a TMSデータ
	''' folder beside the executable; both folders are created when missing.
	''' </summary>
	Private Function GetUploadClaimFilePath() As String
		Dim dir = FCLib.fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("TMSデータ")
		If FCLib.fc.fファイル関係.Isフォルダが存在(dir) = False Then
			FCLib.fc.fファイル関係.フォルダを作成(dir)
		End If

		Dim dirHHMMSS = dir + "\" + FCLib.fc.d日付関係.和暦YMDHMS(FCLib.fc.d日付関係.当日())
		If FCLib.fc.fファイル関係.Isフォルダが存在(dirHHMMSS) = False Then
			FCLib.fc.fファイル関係.フォルダを作成(dirHHMMSS)
		End If

		Return dirHHMMSS + "\TMSデータ.csv"
	End Function

	''' <summary>
	''' Closing the progress dialog is what re-enables the main frame after an upload.
	''' </summary>
	Private Sub BackgroundWorker1_FormClosed(sender As Object, e As System.EventArgs)
		calculateCompleted()
	End Sub

	Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
		' Shows the message DoWork left in e.Result, or the error if DoWork threw.
		dlgProgress.Label.Text = If(e.Error IsNot Nothing, "失敗：アップロードプログラムで例外が発生しました。" + vbCr + e.Error.Message, e.Result.ToString())
		' Lets the user close the dialog and stops the marquee, then reloads history so the new
		' log row appears.
		dlgProgress.btn閉じる.Enabled = True
		dlgProgress.ProgressBar.MarqueeAnimationSpeed = 0 '（0==停止）

		s_create全CSVデータ()
		s_create画面表示用CSVデータ一覧()
	End Sub

	''' <summary>
	''' Undoes g_RunCursorWait.
	''' </summary>
	Private Sub calculateCompleted()
		Run.メインフレームForm.Cursor = Cursors.Default
		Run.メインフレームForm.Enabled = True
	End Sub

	''' <summary>
	''' Every message begins with 成功 or 失敗, which the list shows as its first two characters; any
	''' other value yields an empty string, listed as "----".
	''' </summary>
	Private Function GetUploadResultMessage(result As FcElneroProvider.ElneroUploaderResult) As String
		Select Case result
			Case (FcElneroProvider.ElneroUploaderResult.Success)
				Return "成功：アップロードは完了しました。"
			Case (FcElneroProvider.ElneroUploaderResult.UnregisteredCloudId)
				Return "失敗：サーバーでクラウドIDが登録されていません。"
			Case (FcElneroProvider.ElneroUploaderResult.ErrorOnUploader)
				Return "失敗：アップロードプログラムでエラーが発生しました。"
			Case (FcElneroProvider.ElneroUploaderResult.ErrorOnServer)
				Return "失敗：サーバー側でエラーが発生しました。"
			Case (FcElneroProvider.ElneroUploaderResult.OverOneMonthInAdvance)
				Return "失敗：サーバー側よりシステム時間が進みすぎています。"
			Case (FcElneroProvider.ElneroUploaderResult.OverOneMonthAgo)
				Return "失敗：サーバー側よりシステム時間が遅れすぎています。"
			Case Else
				Return ""
		End Select
	End Function

	''' <summary>
	''' Inside the SelectAppend loop, appends and saves a record with a new GUID key, the current
	''' time, and the result text cut by Mid_半角文字数指定 to 300. Errors show a message box and are not
	''' rethrown, even on the worker thread.
	''' </summary>
	Private Sub s_DB書込み_CSVアップロードデータ(i実行結果 As String, i対象年月YYYYMM_Int As Integer, iCSVデータ_一つのString As String)
		Try
			Dim adoDB = New cデータ_TMS_DB格納用
			For Each ado In New FCLib.SelectAppend(cデータ_TMS_DB格納用._TBL名, FCLib.fc.AdoObj_Upd)
				adoDB = New cデータ_TMS_DB格納用
				With adoDB
					.更新キー = System.Guid.NewGuid().ToString()
					.対象年月 = i対象年月YYYYMM_Int
					.出力区分 = c画面_TMS_アップロード.Get出力区分()
					.作成日時 = FCLib.fc.d日付関係.当日()
					.実行結果 = FCLib.fc.s文字関係.Mid_半角文字数指定(i実行結果, 300)
					.CSVデータ = iCSVデータ_一つのString
				End With
				ado.Append()
				ado.Save_1レコード(adoDB)
			Next
		Catch ex As Exception
			MsgBox("DB書込みエラーです。- " & ex.Message)
		End Try
	End Sub

	''' <summary>
	''' Upload mode logs 2 and file output 1; the history query reads a NULL value as 2, so such
	''' rows appear in upload mode.
	''' </summary>
	Private Shared Function Get出力区分() As Integer
		Return If(m認証.IsTMSアップロード, 2, 1)
	End Function

	''' <summary>
	''' A double-click acts like clicking that row's detail button.
	''' </summary>
	Private Sub evMy一覧リスト_DoubleClick(Index As Integer, ByRef obj As c一覧ComboData)

		クライアントForm_MyButtonClick(Nothing, Index, New FCLib.cComboData("", ""), -1)

	End Sub

	''' <summary>
	''' Loads the window from the start month through eleven months later, 12 months in all; the
	''' stored CSV text is decoded, split on CRLF and parsed into rows.
	''' </summary>
	Private Sub s_create全CSVデータ()
		m全アップロード履歴_リストOfリスト.Clear()
		m対象年月別_最新アップロード履歴_リストOfリスト.Clear()

		Dim 開始YM_Int = FCLib.fc.ToInt(DirectCast(クライアントForm.cmb開始年月.SelectedItem, FCLib.cComboData).内部キー)
		Dim YM_Int_11ヶ月後 = FCLib.fc.d日付関係.西暦YM_Int翌月または前月(開始YM_Int, 11)
		'SELECT * FROM cデータ_TMS_DB格納用._TBL名 where 対象年月 BETWEEN 開始YM_Int and YM_Int_11ヶ月後

		For Each ado In New FCLib.SelectAll(cデータ_TMS_DB格納用._TBL名, String.Format("[対象年月] Between '{0}' And '{1}' And ISNULL([出力区分], 2) = {2}", 開始YM_Int, YM_Int_11ヶ月後, c画面_TMS_アップロード.Get出力区分()), "[対象年月] desc ,[作成日時] desc", FCLib.fc.AdoObj_Seq)
			Dim dbData As New cデータ_TMS_DB格納用(ado)
			Dim cLines = Split(FCLib.fc.s文字関係.DecodeChar(dbData.CSVデータ), vbCrLf)
			Dim CSVとして読込んだデータ_リスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ) = cデータ_TMS_アップロード用_売上情報データ.f_MakeFromCSV行データListToTMS_売上情報データ_リスト(cLines)
			' A record whose CSV yields no rows still gets a placeholder row with FK_利用者 "X" and
			' the record's month, so it is listed; "X" later means zero users and no details.
			If CSVとして読込んだデータ_リスト.Count = 0 Then
				Dim [each] = New cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ
				[each].FK_利用者 = "X"
				[each].対象年月 = dbData.対象年月
				CSVとして読込んだデータ_リスト.Add([each])
			End If
			' Upload time and result live only on the first row, which every reader uses.
			CSVとして読込んだデータ_リスト(0)._pアップロード日時 = dbData.作成日時
			CSVとして読込んだデータ_リスト(0)._p実行結果 = FCLib.fc.s文字関係.DecodeChar(dbData.実行結果)
			m全アップロード履歴_リストOfリスト.Add(CSVとして読込んだデータ_リスト)

			' Keyed by the first parsed row's 対象年月, so the month inside the CSV decides the
			' grouping; only the first, newest record per month is kept.
			Dim 対象年月_Int_each = FCLib.fc.ToInt(CSVとして読込んだデータ_リスト(0).対象年月)
			Dim isExist As Boolean = False
			For Each eachList1 In m対象年月別_最新アップロード履歴_リストOfリスト
				Dim 対象年月_Int_each_list1 = FCLib.fc.ToInt(eachList1(0).対象年月)
				If 対象年月_Int_each = 対象年月_Int_each_list1 Then
					isExist = True
					Exit For
				End If
			Next
			If isExist = False Then
				m対象年月別_最新アップロード履歴_リストOfリスト.Add(CSVとして読込んだデータ_リスト)
			End If
		Next
	End Sub

	Private Function f_Is条件絞込みOK(iCSVデータ_リスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)) As Boolean
		Return True
	End Function

	Private Sub s_create画面表示用CSVデータ一覧()
		m表示用アップロード履歴_リストOfリスト.Clear()
		m合計_費用総額 = 0
		m合計_国保連分 = 0
		m合計_利用者分 = 0
		m合計_介護保険分 = 0
		m合計_保険外分 = 0
		m合計_その他 = 0

		' The checkbox picks latest-per-month or all records as the source.
		If クライアントForm.CheckBox1.Checked Then
			For Each eachList1 In m対象年月別_最新アップロード履歴_リストOfリスト
				m表示用アップロード履歴_リストOfリスト.Add(eachList1)
			Next
		Else
			For Each eachList1 In m全アップロード履歴_リストOfリスト
				m表示用アップロード履歴_リストOfリスト.Add(eachList1)
			Next
		End If

		Dim keyFormat = "表示件数:{0} 件"
		クライアントForm.lbl表示件数.Text = String.Format(keyFormat, 0)

		クライアントForm.lbl一覧出力日時.Text = If(m認証.IsTMSアップロード, "アップロード日時", "出力日時")
		クライアントForm.lbl一覧実行結果.Visible = m認証.IsTMSアップロード
		With クライアントForm.My一覧SelectListコントロール付き1
			.My一覧SelectList1.ListClear()
			._ShowAllButton(False)
			.My一覧SelectList1.BeginUpdate()
			For Each [each] As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ) In m表示用アップロード履歴_リストOfリスト
				If f_Is条件絞込みOK([each]) = False Then Continue For

				Dim binder = New c一覧ComboData(False, "", "", System.Guid.NewGuid().ToString())
				binder.表示テキスト情報 = New List(Of FCLib.cComboData.ComboTextItem)
				Dim textColor = Color.Black

				c一覧表示_基本クラス.Create表示項目(binder, FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.西暦YM_Int2Date月初(FCLib.fc.ToInt([each](0).対象年月))), クライアントForm.Label8.Left, textColor)
				c一覧表示_基本クラス.Create表示項目(binder, Mid(FCLib.fc.d日付関係.和暦YMDHM_YearAsNumber([each](0)._pアップロード日時), 6), クライアントForm.lbl一覧出力日時.Left, textColor)
				If m認証.IsTMSアップロード = True Then
					' Only the first two characters are shown; results containing 失敗 are drawn in
					' dark red, and an empty result shows "----".
					Dim runresult = Mid([each](0)._p実行結果, 1, 2)
					If "" = runresult Then
						runresult = "----"
					End If
					Dim colorresult = textColor
					If 0 < InStr(runresult, "失敗") Then
						colorresult = Color.FromArgb(&HC0, 0, 0)
					End If
					c一覧表示_基本クラス.Create表示項目(binder, runresult, クライアントForm.lbl一覧実行結果.Left, colorresult)
				End If

				' Counts distinct users by FK_利用者, with Nothing treated as "": rows for users A, A
				' and B give 2.
				Dim 利用者_dic = New Dictionary(Of String, cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)
				For Each item In [each]
					Dim 利用者_temp As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ = Nothing
					Dim key = item.FK_利用者
					If key Is Nothing Then key = ""
					If 利用者_dic.TryGetValue(key, 利用者_temp) = False Then
						利用者_temp = cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ.Clone(item)
						利用者_dic.Add(key, 利用者_temp)
					End If
				Next
				' For a placeholder record the dictionary holds only the "X" row, so the ID left
				' here is "X" and the count below becomes 0.
				Dim 対象利用者ID As String = ""
				Dim 最後の利用者_TMS_O As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ = Nothing
				For Each item In 利用者_dic
					最後の利用者_TMS_O = item.Value
					対象利用者ID = 最後の利用者_TMS_O.FK_利用者
				Next
				' Sums the money columns over every row of the record and adds them to the running
				' totals.
				Dim cSum = New cTMS売上情報_CSV一覧_Row
				cSum.sum金額AtTMSアップロード_CSVデータ一覧([each])

				m合計_費用総額 += cSum.総売上
				m合計_国保連分 += cSum.国保連分
				m合計_利用者分 += cSum.利用者総額
				m合計_介護保険分 += cSum.介護保険分
				m合計_保険外分 += cSum.保険外分
				m合計_その他 += cSum.その他分

				Dim 利用者数 = 利用者_dic.Count
				If "X" = 対象利用者ID Then 利用者数 = 0 '「未作成」の場合は除外
				' {0,2} right-aligns the count in two characters; {0,10:C} formats currency
				' right-aligned in ten.
				c一覧表示_基本クラス.Create表示項目(binder, String.Format("{0,2}名", 利用者数), クライアントForm.Label1.Left, textColor)
				c一覧表示_基本クラス.Create表示項目(binder, String.Format("{0, 10:C} ", cSum.総売上), クライアントForm.lbl費用総額.Left - 10, textColor)
				c一覧表示_基本クラス.Create表示項目(binder, String.Format("{0, 10:C} ", cSum.国保連分), クライアントForm.lbl国保連分.Left - 10, textColor)
				c一覧表示_基本クラス.Create表示項目(binder, String.Format("{0, 9:C} ", cSum.利用者総額), クライアントForm.lbl利用者分.Left - 10 + 6, textColor)
				c一覧表示_基本クラス.Create表示項目(binder, String.Format("{0, 10:C} ", cSum.介護保険分), クライアントForm.lbl介護保険分.Left + 22, textColor)
				c一覧表示_基本クラス.Create表示項目(binder, String.Format("{0, 10:C} ", cSum.保険外分), クライアントForm.lbl保険外分.Left + 20, textColor)
				c一覧表示_基本クラス.Create表示項目(binder, String.Format("{0, 10:C} ", cSum.その他分), クライアントForm.lblその他.Left + 4, textColor)
				.My一覧SelectList1.ListAdd(binder)
			Next
			.My一覧SelectList1.EndUpdate()
			クライアントForm.lbl表示件数.Text = String.Format(keyFormat, .My一覧SelectList1.List.Count)
			' In all-records mode several records of the same month would be added together, so
			' the totals are blanked.
			If クライアントForm.CheckBox1.Checked Then
				mLbl合計_費用総額.Text = String.Format("{0:C}", m合計_費用総額)
				mLbl合計_国保連分.Text = String.Format("{0:C}", m合計_国保連分)
				mLbl合計_利用者分.Text = String.Format("{0:C}", m合計_利用者分)
				mLbl合計_介護保険分.Text = String.Format("{0:C}", m合計_介護保険分)
				mLbl合計_保険外分.Text = String.Format("{0:C}", m合計_保険外分)
				mLbl合計_その他.Text = String.Format("{0:C}", m合計_その他)
			Else
				mLbl合計_費用総額.Text = ""
				mLbl合計_国保連分.Text = ""
				mLbl合計_利用者分.Text = ""
				mLbl合計_介護保険分.Text = ""
				mLbl合計_保険外分.Text = ""
				mLbl合計_その他.Text = ""
			End If

		End With
	End Sub

	Private Sub クライアントForm_MyRequestボタン値(ByRef value As Object, データ絶対位置_Index As Integer, カラムIndex As Integer, ctl As System.Windows.Forms.Control)
		' Indexes the display list, so the index must be a current list row; the button caption is
		' always "詳細".
		Dim uploadYMDHM = FCLib.fc.d日付関係.和暦YMDHM(Me.m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)(0)._pアップロード日時)
		value = "詳細"
	End Sub

	''' <summary>
	''' Each display record gets exactly one list line, so the row index maps straight into the
	''' display list. Placeholder records only show a message; others open their rows in
	''' dlgCSV_データ一覧.
	''' </summary>
	Private Sub クライアントForm_MyButtonClick(sender As System.Object, データ絶対位置_Index As Integer, cd As FCLib.cComboData, カラムIndex As Integer)
		If "X" = Me.m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)(0).FK_利用者 Then
			MsgBox("アップロードしたデータはありません。")
			Exit Sub
		End If
		Using dlg As New dlgCSV_データ一覧
			With dlg
				.TMSデータ_CSVリスト = Me.m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)
				.対象年月 = FCLib.fc.ToInt(Me.m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)(0).対象年月)
				.ShowDialog()
			End With
		End Using
	End Sub

	''' <summary>
	''' Lists that are Nothing or have one line or fewer are rejected with a message. Cancelling the
	''' dialog returns silently, and write errors are reported, not rethrown.
	''' </summary>
	Public Shared Sub s_SaveCSV_DataToFile(i対象年月YYYYMM_Int As Integer, iCsvデータ_リスト As List(Of String))
		If iCsvデータ_リスト Is Nothing OrElse iCsvデータ_リスト.Count <= 1 Then
			MsgBox("出力するアップロードデータがありません。")
			Exit Sub
		End If
		Using sfd As New SaveFileDialog
			sfd.InitialDirectory = ""
			sfd.CheckPathExists = True
			sfd.FileName = "売上情報データ_" & FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)) & "分"
			sfd.Filter = "CSVファイル(*.csv)|*.csv|全てのファイル(*.*)|*.*"
			If sfd.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
				Return
			End If

			Try
				System.IO.File.WriteAllLines(sfd.FileName, iCsvデータ_リスト.ToArray(), System.Text.Encoding.Default)
			Catch e As Exception
				MsgBox("ファイル書き込みエラーです。 - " + e.Message, MsgBoxStyle.Critical)
			End Try
		End Using
	End Sub
End Class
