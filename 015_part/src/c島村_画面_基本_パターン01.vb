' Base screen that lists a resident's records in a combo box and shows the picked one, with
' subclasses supplying the form, data object, panel, combo and list items. Start-up clears the
' screen, builds the combo from mViewList and reselects mSelIndex. Picking an item first runs the
' save check, and on cancel it puts the previous item back; otherwise it loads the record matching
' mFindKey and shows it. The new button either clears and fills the screen from dialog values or
' keeps the shown record and blanks its 更新キー, so the next save inserts it. mSelIndex is shared by
' start-up, selection, new, delete and resident change.
Imports FCLib.fc
Imports System.Windows.Forms

''' <summary>
''' データリスト上クリックしてデータ表示するタイプ
''' </summary>
Public MustInherit Class c島村_画面_基本_パターン01
	Inherits c画面_基本_利用者リストあり

	''' <summary>
	''' Records behind the combo; InvokeDeleteData deletes the one at the combo's SelectedIndex.
	''' </summary>
	Public mViewList() As cデータ_基本

	''' <summary>
	''' Controls left alone when 初期状態_コントロール全有効化 switches input on or off.
	''' </summary>
	Public m無視するコントロール() As Control
	Public MustOverride ReadOnly Property 画面_クライアントForm As Form
	Public MustOverride ReadOnly Property PropData As cデータ_基本
	Public MustOverride ReadOnly Property 画面_利用者パネル As My利用者パネル

	''' <summary>
	''' {0} takes the item's 内部キー, so key A01 gives the filter [更新キー] = 'A01' for LoadData.
	''' </summary>
	Public mFindKey As String = "[更新キー] = '{0}'"
	''' <summary>
	''' Set when an item is picked and reselected on rebuild; new, delete and a resident change
	''' reset it to 0.
	''' </summary>
	Public mSelIndex As Integer = 0

	''' <summary>
	''' Set while the cancelled selection is put back, so the SelectedIndexChanged this raises
	''' returns at once.
	''' </summary>
	Private mIsIgnoreEvent As Boolean
	Private Old_Selected利用者Key As String

#Region "新規作成"
	Public Is複写 As Boolean = False

	Public NewDate As Datetime = Now
	Public NewK1Data As New cデータ_計画書_計画書1
	Public NewSisetuK1Data As New cデータ_施設計画書_計画書1
	Public NewService As String = ""
	Private Newひな型Data As New cデータ_日常業務_日誌_基本
#End Region

	Public MustOverride ReadOnly Property 画面_DataSelectList() As ComboBox
	''' <summary>
	''' 別EventHandler設定済みであれば、Getでボタンを戻すこと。
	''' 別EventHandler未設定であればOverrideしても、しなくてもかまわない。
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
		Get
			' Returning Nothing means AddHandler_Sub hooks no save check onto page changes.
			Return Nothing
		End Get
	End Property

	Public Overrides Sub クライアントForm_Myプログラム開始()
		InvokeClearData()
		' Input and the new button are enabled only when a resident is selected.
		InvokeEnabledControls(PropData.ItemList, Not "" = mFirstCare_共通情報.Selected利用者Key)

		InvokeMakeList()
		SetForm新規ボタン(Not "" = mFirstCare_共通情報.Selected利用者Key)

		With 画面_DataSelectList
			'初期 選択されたインデックスを画面に反映

			.Enabled = .Items.Count > 0
			'カウント０を ” " と Set するので mSelIndex -1 の時は表示しない
			If .Items.Count > 0 Then
				' The index is reapplied only below the last position. With 3 items, mSelIndex 2
				' keeps the selection List2MySelectList made.
				If mSelIndex < .Items.Count - 1 Then
					.SelectedIndex = mSelIndex
				End If
			Else
				'項目が１つもない場合は写し用途
				初期状態_コントロール全有効化(False, m無視するコントロール)
			End If
		End With

		' Cleared after list building and selection so the screen starts with no pending change.
		IsUpdate = False

		bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
		Notifyカテゴリ別共通リスト_Refresh()
	End Sub

	Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
		Get
			' Copying on new is offered only while a combo item is selected.
			Return (0 <= 画面_DataSelectList.SelectedIndex)
		End Get
	End Property

	Public Overrides Sub 新規作成のデータ複写後の処理()
		画面_DataSelectList.SelectedIndex = -1
	End Sub

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return Me.PropData
	End Function

	Public Overrides Function Getフォーム_クライアント() As Form
		Return 画面_クライアントForm
	End Function

	Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
		Dim rePrpCyusiK = Me.PropData

		Return True
	End Function

	Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
		If 画面_クライアントForm Is Nothing Then
		ElseIf 画面_クライアントForm.Visible Then
			Me.カテゴリ別共通リスト_通常表示()
		Else
			Me.カテゴリ別共通リスト_非表示()
		End If
	End Sub

	Public Overridable Sub AddHandler_Sub()
		' Handlers are added on every call, so calling this twice makes each event run twice.
		AddHandler 画面_クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

		AddHandler 画面_DataSelectList.SelectedIndexChanged, AddressOf クライアントForm_DataListSelected

		If PageChangeButton IsNot Nothing Then
			AddHandler PageChangeButton._MyButtonsClicking, AddressOf PageChangeButtonClickingCheck保存確認EventHandler
		End If

	End Sub

	Public Overrides Sub bcShow利用者パネル(PK_Key As String)
		If Me.画面_利用者パネル Is Nothing Then
			Return
		End If

		Dim Cash利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
		With 画面_クライアントForm
			'施設版では未使用
			m利用者パネル情報.Set利用者パネル情報(Me.画面_利用者パネル, Cash利用者, Date.MinValue, True)
		End With
	End Sub

	Public Overrides Sub bc保存成功()
		Dim PropCyusiK = Me.PropData

		' Skipped when the save came from the check before a page switch, since the screen is left
		' anyway.
		If mIs画面切替え直前 = False Then
			m利用者リスト.RenewCashAndRiyosyaList(False)
			クライアントForm_Myプログラム開始()
		End If
	End Sub

	Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
		MyBase.InvokeEnabledControls(itemList, isEnabled)
	End Sub

	Public Overrides Sub bcInitCombo(combo As ComboBox)
		MyBase.bcInitCombo(combo)
	End Sub

	Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
		List2MySelectList()
	End Sub

	Public Overridable Sub List2MySelectList()

		With 画面_DataSelectList
			.Text = ""
			.Items.Clear()

			Dim rePrp As cデータ_基本
			For Each rePrp In Me.mViewList
				' The base InvokeMakeListData returns an empty key, so without an override every
				' record is skipped and the combo stays empty.
				If "" = Me.InvokeMakeListData(rePrp).内部キー Then Continue For

				.Items.Add(Me.InvokeMakeListData(rePrp))
			Next
			If 0 < .Items.Count Then
				' Compared with mViewList's length: with 5 records and mSelIndex 7 the first item
				' is selected.
				If mSelIndex <= Me.mViewList.Length - 1 Then
					.SelectedIndex = mSelIndex
				Else
					If Not Me.mViewList.Length = 0 Then .SelectedIndex = 0
				End If
			End If
		End With
	End Sub

	Public Overridable Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
		Return New cComboData("", "")
	End Function

	''' <summary>
	''' 印刷処理クラスインスタンスを作成
	''' </summary>
	''' <remarks></remarks>
	Protected Overridable Sub Create印刷処理クラスインスタンス()
		' Printing needs this, the dialog handler and 印刷処理クラス overridden. Otherwise the throw is
		' caught in InvokePrintData, shown, and False is returned.
		Throw New NotImplementedException
	End Sub

	''' <summary>
	''' ダイアログで印刷ボタンクリック時イベント（個々にオーバーライドすること）
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Protected Overridable Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As System.EventArgs)
		MsgBox("Load処理未実装")
		Throw New NotImplementedException
	End Sub

	Protected Overridable ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
		Get
			Throw New NotImplementedException
		End Get
	End Property

	Public Overrides Sub Click_印刷ボタン(sender As Object, e As EventArgs)
		InvokeScreen2Data()

		InvokePrintData()
	End Sub

	Public Overrides Function InvokePrintData() As Boolean
		Try
			Create印刷処理クラスインスタンス()
			AddHandler 印刷処理クラス.Loaded印刷ダイアログ, AddressOf 印刷処理クラス_ダイアログLoad
			印刷処理クラス.DoPrint()

			InvokePrintData = True
		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & ex.StackTrace)
			InvokePrintData = False
		End Try
	End Function

    Private mOldObj As FCLib.cComboData
    Public Overridable Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)
        Dim obj As cComboData

        With 画面_クライアントForm
            If mIsIgnoreEvent Then Return

            Dim cancel As Boolean = False
            カテゴリ別共通リスト_Clicking(cancel)
            If cancel Then
                If mOldObj Is Nothing Then
                    'Do Nothing
                Else
                    mIsIgnoreEvent = True
                    画面_DataSelectList.SelectedItem = mOldObj
                    mIsIgnoreEvent = False
                    Return
                End If
            Else
                InvokeDataSelectListChanged_Load前()
            End If

            mOldObj = CType(画面_DataSelectList.SelectedItem, cComboData)


            obj = CType(画面_DataSelectList.SelectedItem, cComboData)
            If Not obj Is Nothing Then
                mSelIndex = 画面_DataSelectList.SelectedIndex

                ' Loads only the record whose 更新キー equals the item's 内部キー, then shows it and
                ' enables input.
                InvokeLoadData(String.Format(mFindKey, obj.内部キー))

                InvokeData2Screen()

                Me.初期状態_コントロール全有効化(True, m無視するコントロール)
            End If
        End With
    End Sub

	''' <summary>
	''' InvokeLoadDataの前に実行する処理をオーバーライドして記述できます
	''' </summary>
	''' <remarks></remarks>
	Public Overridable Sub InvokeDataSelectListChanged_Load前()
	End Sub

	Public Overridable Sub InvokeLoadData(Optional findStr As String = "")
		Me.PropData.LoadData("", findStr, "")

	End Sub

	Public Overrides Sub InvokeData2Screen()
		MyBase.InvokeData2Screen()
	End Sub

	Public Overrides Function InvokeScreen2Data() As Boolean
		If Not MyBase.InvokeScreen2Data Then Return False

		Return True
	End Function

	Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
		' A record not stored yet (no 更新キー, as after 新規 or a copy) is saved as new: the save button saves with "保存".
		' On a resident's sheet with no resident picked there is no such record (新規 needs one), and nothing is stored.
		If Getデータ_基本.更新キー = "" Then
			If Me.画面_利用者パネル IsNot Nothing AndAlso "" = mFirstCare_共通情報.Selected利用者Key Then Return False
			isNew = True
		End If
		Dim ret As Boolean = MyBase.InvokeSaveData(isNew)
		' The subclass decides on refreshing the resident list, whether or not the save succeeded.
		If InovkeSave利用者リスト更新前(isNew) Then
			利用者リスト更新()
		End If
		Return ret
	End Function

	Public Overridable Function InovkeSave利用者リスト更新前(ByVal isNew As Boolean) As Boolean
		Return True
	End Function

	Public Overrides Function InvokeDeleteData() As Boolean
		Dim ret As Boolean = mViewList(画面_DataSelectList.SelectedIndex).DeleteData("", "")
		If ret Then
			利用者リスト更新()
		End If
		Return ret
	End Function

	Public Overridable Sub 利用者リスト更新()
		mCashManager.ReloadCashData(False)
		m利用者リスト.RefreshRiyosyaList()
	End Sub

	Public Overridable Function 新規ボタンClick時_判定() As Boolean
		If mFirstCare_共通情報.Selected利用者Key = "" Then
			MsgBox("利用者が選択されていません。")
			Return True
		End If
		Return False
	End Function

	Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
		If 新規ボタンClick時_判定() Then Exit Sub

		Is複写 = False
		' The optional save below may change this status. New creation goes on only if it stays
		' unchanged or becomes 新規作成可能.
		mClick保存ボタン_ステータス = en.保存ボタン_ステータス.入力可否_データ保存について状態不問
		If IsUpdate Then Click_保存ボタン(Nothing, Nothing)

		If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.入力可否_新規作成可能 OrElse _
				mClick保存ボタン_ステータス = en.保存ボタン_ステータス.入力可否_データ保存について状態不問 Then

			Dim dlg As d島村_新規作成_基本Dlg
			Dim IsSinki As Boolean = True
			dlg = New d島村_新規作成_基本Dlg(画面_DataSelectList.Items.Count)
			If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
				NewDate = dlg.新規作成日
				NewK1Data = dlg.新規_計画書1データ
				NewSisetuK1Data = dlg.新規_施設計画書1データ

				NewService = dlg.新規サービス種類
				Newひな型Data = dlg.新規ひな型

				' The second radio button picks copying the shown record instead of a blank one.
				If dlg.RadioButton2.Checked Then IsSinki = False
			Else
				Exit Sub
			End If

			If IsSinki Then
				InvokeClearData()
				'新規作成データ渡し

				Invoke新規作成時DataSet(NewDate, NewK1Data, NewService, Newひな型Data, NewSisetuK1Data)
				InvokeData2Screen()

				初期状態_コントロール全有効化(True, m無視するコントロール)
				SetForm新規ボタン(False)
				SetForm保存ボタン(False)
				SetForm削除ボタン(False)

			Else
				Is複写 = True

				' A blank 更新キー makes InvokeSaveData store the copy as a new record.
				Getデータ_基本.更新キー = ""

				新規作成のデータ複写後の処理()

				SetForm新規ボタン(False)
				SetForm削除ボタン(False)
			End If

			SetForm印刷ボタン(False)

			画面_DataSelectList.Enabled = False
			画面_DataSelectList.SelectedIndex = -1

			If Is複写 Then
				IsUpdate = True	'複写されたよということを保存ボタンｸﾘｯｸ時に判定するため
			Else
				新規作成時の処理()
			End If
			' The list is rebuilt after the save, so selection starts from the first item.
			mSelIndex = 0

			Invoke新規ボタンクリック後の処理()
		End If
	End Sub

	''' <summary>
	''' 新規作成する項目対し、クリア後に引数として渡されるデータ値を代入する
	''' </summary>
	''' <remarks></remarks>
	Public Overridable Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本, ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)
	End Sub

	Public Overridable Sub Invoke新規ボタンクリック後の処理()
	End Sub

	Public Overridable Sub 新規作成時の処理()
	End Sub

	Public Overrides Sub Click_削除ボタン(sender As Object, e As EventArgs)
		Dim isCancel As Boolean = False

		データ保存確認(isCancel, "削除", False)

		'   保存成功の場合
		If IsUpdate = False Then
			mSelIndex = 0
			クライアントForm_Myプログラム開始()
		End If
	End Sub

	Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
		MyBase.bcカテゴリ別共通リスト_Refresh()

		Notifyカテゴリ別共通リスト_Refresh()
	End Sub

	Dim mIs画面切替え直前 As Boolean = False
	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
		' Lets bc保存成功 know a save came from this check and skip rebuilding the screen.
		mIs画面切替え直前 = True
		MyBase.カテゴリ別共通リスト_Clicking(isCancel)
		mIs画面切替え直前 = False
	End Sub

	Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
		If PK_Riyosya = "" Then
			Exit Sub
		End If
		' The same resident again leaves the shown record as it is. Only a different key resets
		' mSelIndex and rebuilds.
		If Old_Selected利用者Key = PK_Riyosya Then
			'再度　同じ利用者が選択されたとき
			'クライアントリスト表示利用者のときも、利用者が再度同じであればすぐ保存促しを行う
		Else
			Old_Selected利用者Key = PK_Riyosya
			mSelIndex = 0
			カテゴリ別共通リスト_Click後_利用者Change()
			クライアントForm_Myプログラム開始()
		End If
	End Sub

	Public Overridable Sub カテゴリ別共通リスト_Click後_利用者Change()
	End Sub

	Public Function Is更新権限あり() As Boolean
		Return Is権限あり("新規作成")
	End Function

	Public Function Is削除権限あり() As Boolean
		Return Is権限あり("削除")
	End Function

	Private Function Is権限あり(captionStr As String) As Boolean
		' Both permission checks test the same flag and differ only in the message. Failure also
		' marks the save status as not allowed.
		If PropRes_.Is権限_保存または新規_可否確認 = False Then
			MsgBox("現在のログインユーザーでは、" & captionStr & "の権限がありません。")
			mClick保存ボタン_ステータス = en.保存ボタン_ステータス.入力可否_保存不可のとき
			Return False
		End If
		Return True
	End Function

	Private Sub PageChangeButtonClickingCheck保存確認EventHandler(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' The page button's click is cancelled when the save check cancels.
        Dim cancel As Boolean = False
        カテゴリ別共通リスト_Clicking(cancel)
        isCancel = cancel
    End Sub
End Class
