' Runs the staff registration screen. It builds the form, binds its controls to a record object
' for the staff table, and reacts to edits. The constructor trims tab pages by edition and flags,
' wires the handlers, builds mData from the control list and then calls setEvent, which needs that
' list. Each start (クライアントForm_Myプログラム開始) loads the selected staff key into mData, pushes it to
' the screen, lays out the edition's tab set on the first pass only, and enables the controls. The
' save, validate and delete overrides plug into the base class flow. Check boxes and combos whose
' tags share a key are kept in step under the shared mIsDisableEvent guard.
Imports FCLib
Imports FCLib.fc
Imports FCLib.Pub_FC
Imports FCLib.UI_bc

''' <summary>
''' Screen controller built on c画面_基本; the Overrides members below are the hooks it supplies for
''' load, validate, save, delete and the category list.
''' </summary>
Public Class c登録_職員画面
	Inherits c画面_基本

	''' <summary>
	''' Declared WithEvents so the Handles-free AddHandler wiring can target it; クライアントForm_Nothing
	''' sets it to Nothing, which is why クライアントForm_最小化 tests for Nothing first.
	''' </summary>
	Private WithEvents クライアントForm As f登録_職員画面
	''' <summary>
	''' Used both to build mData and as the table in the same-name check in bc保存時に二重登録の可否確認.
	''' </summary>
	Public Const DB_TBL_NAME As String = "M_登録情報_職員"

	''' <summary>
	''' Filter template for InvokeLoadData; {0} receives the key with single quotes doubled, so a
	''' key of A'1 gives [職員コード] = 'A''1'.
	''' </summary>
	Private mFindStr As String = "[職員コード] = '{0}'"
	''' <summary>
	''' mKey1 to mKey4 and mOrderStr keep the last non-empty values passed to InvokeLoadData.
	''' </summary>
	Private mKey1 As String = ""
	Private mKey2 As String = ""
	Private mKey3 As String = ""
	Private mKey4 As String = ""
	Private mOrderStr As String = ""

	''' <summary>
	''' Record object behind every bound control; created once in the constructor and returned by
	''' Getデータ_基本.
	''' </summary>
	Private mData As cデータ_登録_職員

	''' <summary>
	''' Cached users whose TantosyaId equals the selected staff key; rebuilt by make担当利用者一覧リスト and
	''' emptied in InvokeClearData.
	''' </summary>
	Private mViewList() As cCashRiyosya

	'Ime状態を変更するためのオブジェクト
	Private WithEvents m姓ふりがな As IMEComp.Furigana
	''' <summary>
	''' Each object watches one name box and raises Converted, whose handlers near the end of the
	''' class append the reading to the matching kana box.
	''' </summary>
	Private WithEvents m名ふりがな As IMEComp.Furigana

	''' <summary>
	''' Shared because the Shared Get職員_担当サービス reads them; they stay at their default value until
	''' the first instance's constructor assigns them.
	''' </summary>
	Private Shared mColor_担当サービス_無効 As Color
	Private Shared mColor_担当サービス_有効 As Color


	Public Sub New()
		'------------------------------------------------------
		'クライアントフォームの作成

		クライアントForm = New f登録_職員画面
		' Under this flag the radio buttons in GroupBox71 have 区分51 in their Tag replaced with
		' 区分54 (case-sensitive). This happens before CreateControlList runs, so anything built
		' from tags sees the new names.
		If PropIni.IsDebug_小規模特養_認証済み Then
			For Each ctl As Control In クライアントForm.GroupBox71.Controls
				If TypeOf ctl Is RadioButton Then
					ctl.Tag = Replace(ctl.Tag, "区分51", "区分54", , , CompareMethod.Binary)
				End If
			Next
		End If
		' The five pages are kept only when Shift is held down at the moment the screen is
		' constructed.
		If My.Computer.Keyboard.ShiftKeyDown = False Then
			クライアントForm.tab特養版.Controls.Remove(クライアントForm.TabPage17)
			クライアントForm.tab老健版.Controls.Remove(クライアントForm.TabPage16)
			クライアントForm.tab老健版.Controls.Remove(クライアントForm.TabPage19)
			クライアントForm.tab介護医療院版.Controls.Remove(クライアントForm.TabPage12)
			クライアントForm.tab介護医療院版.Controls.Remove(クライアントForm.TabPage13)
		End If

		'------------------------------------------------------
		初期処理前_コントロール非表示()

		'---------------------------------------------
		'Ime状態を変更するためのオブジェクト

		m姓ふりがな = New IMEComp.Furigana(クライアントForm.txt姓)
		' Both Furigana objects must exist before AddHandler_Sub and later text edits, since their
		' Converted events write into the kana boxes.
		m名ふりがな = New IMEComp.Furigana(クライアントForm.txt名)

		' Runs right after the form is created, because every AddHandler here dereferences a form
		' control.
		AddHandler_Sub()

		'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		' 初期処理
		'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
		Run.クライアントForm = クライアントForm
		' Marks the form as loaded for Run.
		Run.クライアントFormLoadCompeted = True

		'担当する介護サービスを非表示にする
		If fc.Is生活介護版 Then クライアントForm.grp担当する介護サービス.Visible = False

		' In the three facility editions TabPage5 to 7 are removed through their own Parent, so
		' this works whichever tab control holds them.
		If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
			クライアントForm.TabPage5.Parent.Controls.Remove(クライアントForm.TabPage5)
			クライアントForm.TabPage6.Parent.Controls.Remove(クライアントForm.TabPage6)
			クライアントForm.TabPage7.Parent.Controls.Remove(クライアントForm.TabPage7)
		End If

		Dim ControlList As List(Of cItemData)
		' Built after all tab pages are removed, so the list reflects the trimmed form.
		ControlList = CreateControlList()

		mData = New cデータ_登録_職員(ControlList, DB_TBL_NAME)
		クライアントForm.txt写真Key名.Left = -1000

		' setEvent walks mData.ItemList, so it cannot run before mData is created.
		setEvent()

		' Blue marks a service with an employment type chosen; Silver marks none.
		mColor_担当サービス_有効 = Color.Blue
		mColor_担当サービス_無効 = Color.Silver
	End Sub


	''' <summary>
	''' Called at start, after a successful save and after a list click. The order is load, then
	''' screen fill, then panel, so that the panel reads the freshly loaded mData.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()

		'------------------------------------------------------------------------
		'Key項目の設定
		InvokeLoadData(, mFirstCare_共通情報.Selected職員Key)
		' Fills the screen from mData; see InvokeData2Screen for the photo and IsUpdate reset.
		InvokeData2Screen()
		' 利用者パネル使用
		bcShow利用者パネル(mFirstCare_共通情報.Selected職員Key)
		'------------------------------------------------------------------------
		'画面項目の設定
		' 操作には関係なく行う部分

		初期処理前_コントロール全表示(New Control() {クライアントForm.tab居宅版, クライアントForm.tab特養版, クライアントForm.tab老健版, クライアントForm.tab介護医療院版})

		' True only on the first pass, so the tab layout, job combo fill and IsUpdate reset run
		' once per screen instance.
		If mIsInit Then

			'小規模特養 -- start --
			If fc.Is老健版 Then
				' The edition's tab control is moved to the 居宅版 position and brought to front, so
				' each edition shows its own set in the same place.
				With クライアントForm.tab老健版
					.Left = クライアントForm.tab居宅版.Left
					.Top = クライアントForm.tab居宅版.Top
					.Visible = True
					.BringToFront()
				End With

			ElseIf fc.Is特養版 Then
				With クライアントForm.tab特養版
					.Left = クライアントForm.tab居宅版.Left
					.Top = クライアントForm.tab居宅版.Top
					.Visible = True
					.BringToFront()
				End With

			ElseIf fc.Is介護医療院版 Then
				With クライアントForm.tab介護医療院版
					.Left = クライアントForm.tab居宅版.Left
					.Top = クライアントForm.tab居宅版.Top
					.Visible = True
					.BringToFront()
				End With
			Else
				' The 生活介護 edition only hides GroupBox38; any other edition not matched above
				' shows tab居宅版 and also hides GroupBox38.
				If fc.Is生活介護版 Then
					クライアントForm.GroupBox38.Visible = False
				Else
					クライアントForm.tab居宅版.Visible = True
					クライアントForm.tab居宅版.BringToFront()
					クライアントForm.GroupBox38.Visible = False
				End If
			End If
			'小規模特養 -- end --

			makeCombo職種()

			' Clears the dirty flag set while the first pass filled controls.
			IsUpdate = False

			mIsInit = False

		End If
		'------------------------------------------------------------------------
		'画面項目の設定
		' 操作有効の部分
		初期状態_コントロール全有効化(mFirstCare_共通情報.Selected職員Key <> "")


		' Notifies the category list after every start, not only the first one.
		Notifyカテゴリ別共通リスト_Refresh()

	End Sub

	''' <summary>
	''' False means a new record starts empty rather than copied from the one shown.
	''' </summary>
	Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
		Get
			Return False

		End Get
	End Property

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return クライアントForm
	End Function

	''' <summary>
	''' The checks run in a fixed order and stop at the first failure, which shows a message,
	''' focuses that field and returns False. The duplicate-code lookup runs only when isNew is
	''' true. An empty code fails before the lookup is reached.
	''' </summary>
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		With mData
			'職員コード
			If .職員コード = "" Then
				PropMsg.Show("6201", MsgBoxStyle.OkOnly, "職員コード")
				クライアントForm.txt職員コード.Focus()
				Return False
			ElseIf isNew AndAlso PropDB.IsExists_職員コード(.職員コード) Then
				PropMsg.Show("8101", MsgBoxStyle.OkOnly, "職員コード[" & .職員コード & "]")
				クライアントForm.txt職員コード.Focus()
				Return False
			ElseIf .職員名称_姓 = "" Then
				PropMsg.Show("6201", MsgBoxStyle.OkOnly, "姓")
				クライアントForm.txt姓.Focus()
				Return False
			ElseIf .職員名称_姓F = "" Then
				PropMsg.Show("6201", MsgBoxStyle.OkOnly, "姓のふりがな")
				クライアントForm.txt姓_かな.Focus()
				Return False
			ElseIf .職員名称_名 = "" Then
				PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名")
				クライアントForm.txt名.Focus()
				Return False
			ElseIf .職員名称_名F = "" Then
				PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名のふりがな")
				クライアントForm.txt名_かな.Focus()
				Return False
			Else
				' When the record is being set inactive, the cached login info for the code is
				' looked up. A non-empty SyokuinCode with admin rights blocks the save.
				If mData.有効フラグ = False Then
					Dim ログイン情報 As cデータ_ログイン = mCashManager.Get職員情報(mData.職員コード)
					If "" <> ログイン情報.SyokuinCode Then
						If ログイン情報.Is権限_Admin Then
							MsgBox("【システム管理者権限】を持つ職員は、「無効」にできません" & vbCr & vbCr &
								   "　※ 【システム管理者権限】は、維持管理のログインユーザー設定画面で" & vbCr &
								   "　　 設定・解除できます")
							Return False
						End If
					End If
				End If
				'小規模特養 -- start --
				If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
					' Facility editions require at least one of the eight job flags; all eight
					' False gives message 6202.
					If .職種_施設長 = False AndAlso .職種_医師 = False AndAlso
						 .職種_介護支援専門員 = False AndAlso
						 .職種_看護師 = False AndAlso
						 .職種_療法士 = False AndAlso
						 .職種_介護員 = False AndAlso
						 .職種_支援相談員 = False AndAlso
						 .職種_管理栄養士 = False AndAlso
						 .職種_その他 = False _
							 Then
						PropMsg.Show("6202", MsgBoxStyle.OkOnly, "職種")
						Return False
					End If
				End If
				'小規模特養 -- end --
				Return True
			End If
		End With
	End Function

	''' <summary>
	''' Bound to VisibleChanged, so the category list follows the form being shown or hidden.
	''' </summary>
	Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
		If クライアントForm Is Nothing Then
		ElseIf クライアントForm.Visible Then
			カテゴリ別共通リスト_通常表示()
		Else
			カテゴリ別共通リスト_非表示()
		End If
	End Sub

	Private Sub クライアントForm_txt姓_GotFocus(sender As Object, e As EventArgs)
		'日本語入力モードの切り替え
		クライアントForm.txt姓.ImeMode = ImeMode.On
	End Sub


	''' <summary>
	''' Wires handlers that are not declared with Handles; called once from the constructor.
	''' </summary>
	Private Sub AddHandler_Sub()
		AddHandler クライアントForm.txt姓.GotFocus, AddressOf クライアントForm_txt姓_GotFocus
		AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

		AddHandler クライアントForm.txt姓.TextChanged, AddressOf txt姓_Changed
		AddHandler クライアントForm.txt姓_かな.TextChanged, AddressOf txt性_かな_Changed
		AddHandler クライアントForm.txt名.TextChanged, AddressOf txt名_Changed
		AddHandler クライアントForm.txt名_かな.TextChanged, AddressOf txt名_かな_Changed


		' Only prints the index; selecting a page is never cancelled.
		AddHandler クライアントForm.tab居宅版.Selecting,
			AddressOf クライアントForm_TabPageChanged


		AddHandler クライアントForm.MyImage1.TextChanged, AddressOf クライアントForm_MyImage写真データChanged

		' Both gender buttons share one handler, which fires on both check and uncheck; the
		' handler filters on Checked.
		AddHandler クライアントForm.RadioButton1.CheckedChanged, AddressOf クライアントForm_radio男性女性Click
		AddHandler クライアントForm.RadioButton2.CheckedChanged, AddressOf クライアントForm_radio男性女性Click

	End Sub


	Private Sub クライアントForm_TabPageChanged(sender As Object, e As TabControlCancelEventArgs)
		Dim idx As Integer
		idx = CType(sender, TabControl).SelectedIndex
		Debug.Print("Page{0} Click", idx.ToString)

	End Sub

	''' <summary>
	''' A blank first entry followed by the configured defaults; SelectedIndex 0 leaves the blank
	''' entry shown.
	''' </summary>
	Private Sub makeCombo職種()
		With クライアントForm.ComboBox1.Items
			.Clear()
			.Add(New FCLib.cComboData("", ""))
			For Each s職種 As String In PropIni_.職務_初期定義リスト
				.Add(New FCLib.cComboData(s職種, s職種))
			Next
		End With
		クライアントForm.ComboBox1.SelectedIndex = 0
	End Sub

	''' <summary>
	''' Each ItemList entry whose DB_項目名 names a service column gets the CheckedChanged handler that
	''' recolors that service's label. The CType requires those controls to be RadioButtons.
	''' </summary>
	Private Sub setEvent()
		Me.mData.ItemList.ForEach(Sub(Item)
		                                  With Item
		                                      If "職員区分43" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当43_CheckedChanged
		                                      End If
		                                      If "職員区分11" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当11_CheckedChanged
		                                      End If
		                                      If "職員区分12" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当12_CheckedChanged
		                                      End If
		                                      If "職員区分13" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当13_CheckedChanged
		                                      End If
		                                      If "職員区分14" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当14_CheckedChanged
		                                      End If
		                                      If "職員区分15" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当15_CheckedChanged
		                                      End If
		                                      If "職員区分16" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当16_CheckedChanged
		                                      End If
		                                      If "職員区分17" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当17_CheckedChanged
		                                      End If
		                                      If "職員区分21" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当21_CheckedChanged
		                                      End If
		                                      If "職員区分22" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当22_CheckedChanged
		                                      End If
		                                      ' Which of 51 or 54 is wired depends on 特養版_サービス種類,
		                                      ' and both feed the 担当51 handler and lblサービス51. This
		                                      ' matches the tag rewrite in the constructor.
		                                      If "職員区分51" = .DB_項目名 AndAlso
		                                          fc.特養版_サービス種類 = 51 Then '小規模特養 -- add --
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当51_CheckedChanged
		                                      ElseIf "職員区分54" = .DB_項目名 AndAlso
		                                          fc.特養版_サービス種類 = 54 Then '小規模特養 -- add --
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当51_CheckedChanged
		                                      End If
		                                      If "職員区分52" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当52_CheckedChanged
		                                      End If
		                                      If "職員区分2A" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当2A_CheckedChanged
		                                      End If
		                                      If "職員区分55" = .DB_項目名 Then
		                                          AddHandler CType(.画面_コントロール, RadioButton).CheckedChanged, AddressOf クライアントForm_担当55_CheckedChanged
		                                      End If
		                                  End With


		                              End Sub)
	End Sub

	''' <summary>
	''' Called per control before it joins ItemList; s登録情報 is the Tag up to the first comma. Early
	''' Returns keep the control out of both sync lists.
	''' </summary>
	Public Overrides Sub ItemList追加直前(ByVal ctl As System.Windows.Forms.Control, tag As String)
		Dim s登録情報 As String = fc.s文字関係.Mid_指定文字直前まで(ctl.Tag, ",")
		If TypeOf ctl Is MyHistoryCombo Then
			' Only the combo tagged 資格_その他名称 is synced; other MyHistoryCombos return here.
			If s登録情報 = "資格_その他名称" Then
				AddHandler CType(ctl, MyHistoryCombo)._MyTextChanged, AddressOf クライアントForm_txt資格その他_Changed
			Else
				Return '_共通_Changedアドレスをハンドリングしない
			End If
		ElseIf TypeOf ctl Is CheckBox Then
			' Mid(s, 1, 3) takes the first three characters, which is the length of 資格_; the 担当業務_
			' test below takes five.
			If "資格_" = Mid(s登録情報, 1, 3) Then
				AddHandler CType(ctl, CheckBox).CheckedChanged, AddressOf クライアントForm_chk資格_Changed
			ElseIf "担当業務_" = Mid(s登録情報, 1, 5) Then
				AddHandler CType(ctl, CheckBox).CheckedChanged, AddressOf クライアントForm_chk担当業務_共通_Changed
				' Duty check boxes go to their own list and return, so they never reach the
				' qualification list below.
				m従業者関連_コントロールリスト.Add(ctl)
				Return
			End If
		Else
			Return '_共通_Changedアドレスをハンドリングしない
		End If
		' Reached by the synced combo, by 資格_ check boxes, and by check boxes with neither prefix,
		' which get no handler.
		m資格関連_コントロールリスト.Add(ctl)
	End Sub

	''' <summary>
	''' Each 担当 handler passes the radio's text when checked and "" when unchecked. The label's
	''' ForeColor is passed ByRef, so VB copies the chosen color back into the property. For
	''' example, 常勤専従 checked gives Blue, and unchecked gives Silver.
	''' </summary>
	Private Sub クライアントForm_担当43_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス43.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当11_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス11.ForeColor)
		End With
	End Sub

	Private Sub クライアントForm_担当12_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス12.ForeColor)
		End With
	End Sub

	Private Sub クライアントForm_担当13_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス13.ForeColor)
		End With
	End Sub

	Private Sub クライアントForm_担当14_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス14.ForeColor)
		End With
	End Sub

	Private Sub クライアントForm_担当15_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス15.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当16_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス16.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当17_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス17.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当21_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス21.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当22_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス22.ForeColor)
		End With
	End Sub

	Private Sub クライアントForm_担当51_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス51.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当52_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス52.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当2A_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス2A.ForeColor)
		End With
	End Sub
	Private Sub クライアントForm_担当55_CheckedChanged(sender As Object, e As EventArgs)
		With クライアントForm
			Dim ctlRadio As RadioButton = sender
			Get職員_担当サービス(IIf(ctlRadio.Checked, ctlRadio.Text, ""), .lblサービス55.ForeColor)
		End With
	End Sub

	''' <summary>
	''' Exactly the four employment-type texts give the active color; anything else, including ""
	''' and なし, gives the inactive one.
	''' </summary>
	Public Shared Sub Get職員_担当サービス(ByVal i職員区分nn As String, ByRef o色情報 As System.Drawing.Color)
		Select Case i職員区分nn
			Case "常勤専従", "常勤非専従", "非常勤専従", "非常勤非専従"
				o色情報 = mColor_担当サービス_有効
			Case Else
				o色情報 = mColor_担当サービス_無効
		End Select
	End Sub
	''' <summary>
	''' Sets every other duty check box that shares this one's tag key to the same Checked value.
	''' For example, tags A,1 and A,2 both give key A. The flag stops the Checked assignments below
	''' from re-entering this handler.
	''' </summary>
	Private Sub クライアントForm_chk担当業務_共通_Changed(sender As Object, e As EventArgs)
		If mIsDisableEvent = True Then Return
		mIsDisableEvent = True

		Dim i As CheckBox = sender
		Dim s As String = i.Tag
		If InStr(s, ",") > 0 Then s = Mid(s, 1, InStr(s, ",") - 1)    'Tagに情報保持用ブランク文字挿入のため最初のブランクより前の部分だけにする

		For Each ctl As Control In m従業者関連_コントロールリスト
			With ctl
				' The sender itself is skipped; only its peers are updated.
				If sender.Equals(ctl) Then Continue For
				Dim cst As String = .Tag
				If InStr(cst, ",") > 0 Then cst = Mid(cst, 1, InStr(cst, ",") - 1)    'Tagに情報保持用ブランク文字挿入のため最初のブランクより前の部分だけにする
				If cst = s Then CType(ctl, CheckBox).Checked = i.Checked
			End With
		Next

		' Reset only on this path; an exception in the loop would leave the flag set and mute all
		' three sync handlers.
		mIsDisableEvent = False
	End Sub
	''' <summary>
	''' Same tag-key sync as the duty handler, over the qualification list.
	''' </summary>
	Private Sub クライアントForm_chk資格_Changed(sender As Object, e As EventArgs)
		If mIsDisableEvent = True Then Return
		mIsDisableEvent = True

		Dim i As CheckBox = sender
		Dim s As String = i.Tag
		If InStr(s, ",") > 0 Then s = Mid(s, 1, InStr(s, ",") - 1)    'Tagに情報保持用ブランク文字挿入のため最初のブランクより前の部分だけにする

		For Each ctl As Control In m資格関連_コントロールリスト
			With ctl
				If sender.Equals(ctl) Then Continue For
				Dim cst As String = .Tag
				If InStr(cst, ",") > 0 Then cst = Mid(cst, 1, InStr(cst, ",") - 1)    'Tagに情報保持用ブランク文字挿入のため最初のブランクより前の部分だけにする
				If cst = s Then CType(ctl, CheckBox).Checked = i.Checked
			End With
		Next

		mIsDisableEvent = False
	End Sub

	''' <summary>
	''' The sender is the inner ComboBox, so the key comes from its Parent, the registered
	''' MyHistoryCombo. Every other list member with that key receives the typed text.
	''' </summary>
	Private Sub クライアントForm_txt資格その他_Changed(sender As Object, e As EventArgs)
		If mIsDisableEvent = True Then Return
		mIsDisableEvent = True

		Dim i As ComboBox = sender
		Dim s As String = i.Parent.Tag
		If InStr(s, ",") > 0 Then s = Mid(s, 1, InStr(s, ",") - 1)    'Tagに情報保持用ブランク文字挿入のため最初のブランクより前の部分だけにする

		For Each ctl As Control In m資格関連_コントロールリスト
			With ctl
				' The Parent, not the sender, is the list member, so the Parent is what gets
				' skipped.
				If i.Parent.Equals(ctl) Then Continue For
				Dim cst As String = .Tag
				If InStr(cst, ",") > 0 Then cst = Mid(cst, 1, InStr(cst, ",") - 1)    'Tagに情報保持用ブランク文字挿入のため最初のブランクより前の部分だけにする
				If cst = s Then CType(ctl, MyHistoryCombo)._Myデータ取得または設定 = i.Text
			End With
		Next

		mIsDisableEvent = False
	End Sub


	''' <summary>
	''' Each name or kana edit is mirrored into its header label.
	''' </summary>
	Private Sub txt性_かな_Changed(sender As Object, e As EventArgs)
		クライアントForm.lbl姓_かな.Text = クライアントForm.txt姓_かな.Text
	End Sub

	Private Sub txt姓_Changed(sender As Object, e As EventArgs)
		クライアントForm.lbl姓.Text = クライアントForm.txt姓.Text
	End Sub

	Private Sub txt名_かな_Changed(sender As Object, e As EventArgs)
		クライアントForm.lbl名_かな.Text = クライアントForm.txt名_かな.Text
	End Sub

	Private Sub txt名_Changed(sender As Object, e As EventArgs)
		クライアントForm.lbl名.Text = クライアントForm.txt名.Text
	End Sub

	''' <summary>
	''' New is refused while Is新規登録不可 holds; otherwise the base class handles it.
	''' </summary>
	Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
		If Is新規登録不可() Then
			MsgBox("TMSと職員情報を連携しているため、新規登録はできません。", MsgBoxStyle.Information)
		Else
			MyBase.Click_新規ボタン(sender, e)
		End If
	End Sub

	''' <summary>
	''' After the base clear, the 43 label is set to the inactive color through なし. That color is
	''' then copied to every CheckBox in the service group.
	''' </summary>
	Public Overrides Function InvokeClearData() As Boolean
		MyBase.InvokeClearData()
		ReDim mViewList(-1)
		With クライアントForm
			Get職員_担当サービス("なし", .lblサービス43.ForeColor)
			Dim ctl As Object
			For Each ctl In .grp担当する介護サービス.Controls
				If TypeOf ctl Is CheckBox Then
					CType(ctl, CheckBox).ForeColor = .lblサービス43.ForeColor
				End If
			Next
		End With
		With mData
			' An empty 更新キー matches the category list's empty key for a new record.
			.更新キー = ""
		End With
		クライアントForm.txt職員コード.Focus()
		Notifyカテゴリ別共通リスト_非選択状態()
	End Function

	''' <summary>
	''' FindString設定後にコール
	''' </summary>
	''' <remarks></remarks>
	Public Overloads Sub InvokeLoadData(
		  Optional ByVal findStr As String = "",
		  Optional ByVal key1 As String = "",
		  Optional ByVal key2 As String = "",
		  Optional ByVal key3 As String = "",
		  Optional ByVal key4 As String = "",
		  Optional ByVal orderStr As String = "" _
		)
		' Only non-empty arguments replace the stored template and keys, so a call with no
		' arguments keeps them.
		If findStr <> "" Then mFindStr = findStr
		If key1 <> "" Then mKey1 = key1
		If key2 <> "" Then mKey2 = key2
		If key3 <> "" Then mKey3 = key3
		If key4 <> "" Then mKey4 = key4
		If orderStr <> "" Then mOrderStr = orderStr

		With mData
			' Quotes in each key are doubled before formatting into the filter.
			.LoadData("", String.Format(mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), "")
		End With

	End Sub


	''' <summary>
	''' After the base fill, the code box stays enabled only while the code is empty. The gender
	''' placeholder image is set before the photo loads. IsUpdate is cleared last so that filling
	''' the screen does not count as an edit.
	''' </summary>
	Public Overrides Sub InvokeData2Screen()
		MyBase.InvokeData2Screen()
		make担当利用者一覧リスト(mFirstCare_共通情報.Selected職員Key)
		List2MySelectList()
		クライアントForm.txt職員コード.Enabled = ("" = mData.職員コード)
		set写真データ(mData.性別)
		show写真データ()
		IsUpdate = False
	End Sub

	''' <summary>
	''' The photo key lives in txt写真Key名, which the constructor moves off-screen to Left -1000, so
	''' it is bound but not visible.
	''' </summary>
	Private Sub show写真データ()
		With クライアントForm
			Dim s可変キー名 As String = .txt写真Key名.Text
			.MyImage1._LoadData(s可変キー名)
			.MyImage1.Refresh()
		End With
	End Sub

	''' <summary>
	''' Assigning a value and then the final one forces a TextChanged even when the box already held
	''' the final text. A non-empty image keeps the stored key unless it is empty or 利用者__本人写真.
	''' Otherwise it gets 職員_, the staff key, _本人写真_ and a new GUID.
	''' </summary>
	Private Sub クライアントForm_MyImage写真データChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		If クライアントForm.MyImage1._IsEmpty Then
			クライアントForm.txt写真Key名.Text = " "
			クライアントForm.txt写真Key名.Text = ""
		Else
			クライアントForm.txt写真Key名.Text = ""
			クライアントForm.txt写真Key名.Text = IIf("" <> mData.写真データKey AndAlso
			   "利用者__本人写真" <> mData.写真データKey,
			 mData.写真データKey, "職員_" & mFirstCare_共通情報.Selected職員Key & "_本人写真_" & System.Guid.NewGuid.ToString)
		End If

	End Sub

	''' <summary>
	''' Any 男 in the text picks the male placeholder; anything else, including empty, picks the
	''' female one.
	''' </summary>
	Private Sub set写真データ(i性別 As String)

		If InStr(i性別, "男") > 0 Then
			クライアントForm.MyImage1._初期表示Image = My.Resources.写真未設定_職員_男性
		Else
			クライアントForm.MyImage1._初期表示Image = My.Resources.写真未設定_職員_女性
		End If

	End Sub

	''' <summary>
	''' Only a checked button with no photo key swaps the placeholder, so an existing photo is never
	''' cleared here.
	''' </summary>
	Private Sub クライアントForm_radio男性女性Click(sender As Object, e As EventArgs)
		Dim i性別 As RadioButton = sender
		If i性別.Checked AndAlso "" = クライアントForm.txt写真Key名.Text Then
			If i性別.Equals(クライアントForm.RadioButton1) Then
				set写真データ("男性")

			Else
				set写真データ("女性")
			End If
			クライアントForm.MyImage1._Clear()
		End If

	End Sub


	''' <summary>
	''' Raised inside the record lock, so the photo is written through the same cAdo as the record;
	''' isCancel False lets the save continue.
	''' </summary>
	Private Sub クライアントForm_SaveData_Lock直後(ByVal adoObj As cAdo, ByRef isCancel As Boolean)
		Dim s可変キー名 As String = クライアントForm.txt写真Key名.Text
		クライアントForm.MyImage1._SaveData(adoObj, s可変キー名)
		isCancel = False
	End Sub


	''' <summary>
	''' Scans the whole cache and skips Nothing entries and empty keys. An empty tantosyaId matches
	''' nothing. Each match grows the array by one with ReDim Preserve.
	''' </summary>
	Private Sub make担当利用者一覧リスト(ByVal tantosyaId As String)
		ReDim mViewList(-1)
		Dim n行 As Integer = 0
		For i As Integer = 0 To mCashManager.mRiyosya.Length - 1
			Dim r As cCashRiyosya = mCashManager.mRiyosya(i)
			If r Is Nothing OrElse "" = r.PK_Key Then Continue For
			If "" <> tantosyaId AndAlso r.TantosyaId = tantosyaId Then
				ReDim Preserve mViewList(n行)
				mViewList(n行) = r
				n行 += 1
			End If
		Next
	End Sub

	Private Sub List2MySelectList()
		Dim s利用者コード As String = ""
	End Sub

	''' <summary>
	''' The login object is filled from mData, the record on screen, so the panel shows unsaved
	''' edits to the name fields.
	''' </summary>
	Public Overrides Sub bcShow利用者パネル(ByVal 職員コード As String)
		Dim 職員 As cデータ_ログイン = mCashManager.Get職員情報(職員コード)
		With クライアントForm
			職員.SyokuinCode = mData.職員コード
			職員.Sei = mData.職員名称_姓
			職員.SeiFurigana = mData.職員名称_姓F
			職員.Mei = mData.職員名称_名
			職員.MeiFurigana = mData.職員名称_名F
			m利用者パネル情報.Set利用者パネル情報_職員(職員, .lbl姓_かな, .lbl名_かな, .lbl姓, .lbl名, .lbl性別, .lbl年齢)
		End With
	End Sub

	Public Overrides Sub Click_保存ボタン(sender As Object, e As EventArgs)
		MyBase.Click_保存ボタン(sender, e)

	End Sub

	''' <summary>
	''' A save made while switching records skips the reload; otherwise the screen starts again from
	''' the saved record.
	''' </summary>
	Public Overrides Sub bc保存成功()
		With mData
			If mIs画面切替え直前 = False Then
				クライアントForm_Myプログラム開始()
			Else
				Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
			End If
		End With
	End Sub

	Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
		With mData
			Dim adoObj As cAdo = fc.AdoObj_Seq
			' Looks for rows with the same family and given name but a different code; the values
			' have their quotes doubled.
			adoObj.GetRs(String.Format("select * From {0} {1} [職員コード] <> '{2}' And ([職員名称_姓] = '{3}' And [職員名称_名] = '{4}')", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), Replace(.職員コード, "'", "''"), Replace(.職員名称_姓, "'", "''"), Replace(.職員名称_名, "'", "''")))
			If adoObj.EOF = False Then
				' Any match asks the user, and answering No returns False, which stops the save.
				If MsgBox("同姓同名の職員が存在します。処理を続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
					Return False
				End If
			End If
		End With
		Return True
	End Function

	Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean

		' The photo hook is attached only for this call and removed afterwards, so other saves of
		' mData do not write the photo.
		AddHandler mData._MySaveData_Lock直後, AddressOf クライアントForm_SaveData_Lock直後

		InvokeSaveData = MyBase.InvokeSaveData(isNew)

		If InvokeSaveData = True Then
			' On success the selected key becomes the saved code, so the reload in bc保存成功 shows
			' this record.
			mFirstCare_共通情報.Selected職員Key = mData.職員コード
		End If

		RemoveHandler mData._MySaveData_Lock直後, AddressOf クライアントForm_SaveData_Lock直後

	End Function

	''' <summary>
	''' Deletion is refused while any user row names this code as 担当者. On success the photo, the
	''' rows in M_登録情報_職員_請求処理機能 and the list selection are cleared as well.
	''' </summary>
	Public Overrides Function InvokeDeleteData() As Boolean
		Dim 利用者が担当者指定されているか As Boolean = True
		With fc.AdoObj_Seq
			.GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [担当者コード_利用者] = '{2}'",
						 "M_利用者_個人", mAdo.AdoMakeSqlWhere("", False), Replace(mData.職員コード, "'", "''")))
			If .GetInt("Cnt") = 0 Then 利用者が担当者指定されているか = False
		End With

		If 利用者が担当者指定されているか Then
			MsgBox("この職員は、利用者の担当者として指定されているので削除できません。")
			Return False
		End If

		InvokeDeleteData = MyBase.InvokeDeleteData()
		If InvokeDeleteData Then
			MyImage._DeleteData(mData.写真データKey)
			クライアントForm.MyImage1._Clear()

			With fc.AdoObj_Upd
				.GetRs_Update("M_登録情報_職員_請求処理機能", String.Format("[職員コード] = '{0}'", Replace(mData.職員コード, "'", "''")))
				Do Until .EOF
					.Delete()
					.MoveNext()
				Loop
				' Update runs after every matched row is deleted in the loop.
				.Update()
			End With

			' Cleared after all dependent deletes, since they filter on this code.
			mData.職員コード = ""
			m職員リスト.UnSelectSyokuinList()

		End If
	End Function

	''' <summary>
	''' The reading is appended rather than replaced, so repeated conversions build the full kana.
	''' </summary>
	Private Sub m姓ふりがな_Converted(sender As Object, e As IMEComp.ConvertedEventArgs) Handles m姓ふりがな.Converted
		クライアントForm.txt姓_かな.Text += e.FuriganaString
	End Sub

	Private Sub m名ふりがな_Converted(sender As Object, e As IMEComp.ConvertedEventArgs) Handles m名ふりがな.Converted
		クライアントForm.txt名_かな.Text += e.FuriganaString
	End Sub


	Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
		MyBase.bcカテゴリ別共通リスト_Refresh()
		Notifyカテゴリ別共通リスト_Refresh()
	End Sub

	''' <summary>
	''' True only while the base Clicking runs, so a save triggered by switching records sees it in
	''' bc保存成功.
	''' </summary>
	Private mIs画面切替え直前 As Boolean = False
	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
		mIs画面切替え直前 = True
		MyBase.カテゴリ別共通リスト_Clicking(isCancel)
		mIs画面切替え直前 = False
	End Sub

	''' <summary>
	''' ListCategory_Selected用
	''' 更新キー　新規時は、""　を返す
	''' </summary>
	Public Overrides Sub カテゴリ別共通リスト_Click(更新キー As String)
		' An empty key means new, so nothing is loaded.
		If 更新キー = "" Then Exit Sub
		mFirstCare_共通情報.Selected職員Key = 更新キー
		クライアントForm_Myプログラム開始()
	End Sub

	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.職員情報リスト
	End Function

	''' <summary>
	''' Cash情報を参照します。
	''' </summary> 
	''' <remarks></remarks>
	Private Function Is新規登録不可() As Boolean
		' Both the upload flag and the cached link setting must be true to block new records.
		Return (m認証.IsTMSアップロード AndAlso mCashManager.m初期値情報.TMSと職員情報の連携を行う)
	End Function

	''' <summary>
	''' Filled by ItemList追加直前 and read by the qualification sync handlers.
	''' </summary>
	Private m資格関連_コントロールリスト As New List(Of Control)
	Private m従業者関連_コントロールリスト As New List(Of Control)
	''' <summary>
	''' Cleared at the end of the first start pass.
	''' </summary>
	Private mIsInit As Boolean = True
	''' <summary>
	''' One flag shared by all three sync handlers, so a change made by one is not echoed by
	''' another.
	''' </summary>
	Private mIsDisableEvent As Boolean = False
End Class
