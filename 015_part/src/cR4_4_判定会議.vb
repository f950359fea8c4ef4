' Controller for the 判定会議 sheet, which is tied one to one to an intake record through PK_作成ID_入所前.
' The constructor creates the form, sets the control to ignore, wires handlers, registers the form
' with Run, and builds the control list that feeds both the context menu and mData. Data flows
' from mData to the form in InvokeData2Screen, which also reads the intake and the shared attendee
' list; InvokeScreen2Data flows the other way. Attendee panel resizes restack the group boxes
' below it.
Imports FCLib

Public Class cR4_4_判定会議
	Inherits c島村_画面_基本_パターン01
	Private WithEvents クライアントForm As fR4_4_判定会議
	Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_4_判定会議"

	Private mData As cデータ_R4_4_判定会議

	Public Overrides ReadOnly Property PropData() As cデータ_基本
		Get
			Return mData

		End Get
	End Property

	Sub New()
		クライアントForm = New fR4_4_判定会議

		ReDim m無視するコントロール(0)
		m無視するコントロール(0) = クライアントForm.MyR4_verticalPageButtion1

		' Must follow the form's creation, because the handlers reach into クライアントForm's controls.
		Call AddHandler_Sub()

		'BaseGetTabPageEditAbleメソッドのため
		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True

		' One control list serves both the context menu and the data object, so they share a
		' column mapping.
		Dim mList As List(Of cItemData) = CreateControlList()
		Call SetContextMenu(DB_TBL_NAME, mList)

		mData = New cデータ_R4_4_判定会議(mList, DB_TBL_NAME)
	End Sub

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
		Get
			Return クライアントForm
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
		Get
			Return クライアントForm.My利用者パネル1
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
		Get
			Return クライアントForm.cmbアセスメント作成日
		End Get
	End Property

	''' <summary>
	''' The optional arguments are not used: rows are filtered by the selected user's key and sorted
	''' by 個人作成番号 descending, so the newest sheet comes first.
	''' </summary>
	Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
		mViewList = cデータ_基本.MakeList(Of cデータ_R4_4_判定会議)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[個人作成番号] desc")
		MyBase.InvokeMakeList()
	End Sub
	''' <summary>
	''' The only check is 開催日: an empty date shows message 6201, moves focus to MyDate1 and blocks
	''' the save, whatever isNew is.
	''' </summary>
	Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
		With mData
			If mAdo.isNullDate(.開催日) Then
				PropMsg.Show("6201", vbOKOnly, "開催日")
				クライアントForm.MyDate1.Focus()
				Return False
			End If
		End With
		Return True
	End Function

	Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
		Dim wData As cデータ_R4_4_判定会議
		wData = d
		' Format "0#" pads to two digits; for example, number 3, ID A1 and a meeting date give
		' "03", a full-width space, "IDA1", then the era-style date text, keyed by 更新キー.
		Return New cComboData(Format(wData.個人作成番号, "0#") & "　ID" & wData.PK_作成ID_入所前 & " " & cBrivariaMethods.Get和暦YMD_Null文字返却(wData.開催日), wData.更新キー)
	End Function
	Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)
		mData.作成基準日 = NewDate
		mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
		' The intake's save made this sheet's row of each intake: a new record is the row of the intake chosen in the dialog.
		For Each r As cデータ_R4_4_判定会議 In mViewList
			If r.PK_作成ID_入所前 = d島村_新規作成_基本Dlg.新規R4_作成ID Then mData.更新キー = r.更新キー : mData.PK_作成ID_入所前 = r.PK_作成ID_入所前 : mData.個人作成番号 = r.個人作成番号
		Next
	End Sub
	Public Overrides Sub 新規作成のデータ複写後の処理()
		Dim w画面 As fR4_4_判定会議
		w画面 = クライアントForm
		' Only 作成基準日 is reset after the copied data is in place.
		mData.作成基準日 = NewDate
		w画面 = Nothing
	End Sub

	''' <summary>The attendee panel's ＋ adds a line; its changes and its size join the sheet as the other R4 sheets join their row panels.</summary>
	Public Overrides Sub AddHandler_Sub()
		MyBase.AddHandler_Sub()
		With クライアントForm
			AddHandler .MyButton1._MyClick, AddressOf .MyPanel_R4_判定会議_出席者1.Add
			AddHandler .MyPanel_R4_判定会議_出席者1.TextChanged, AddressOf Event_値変更
			AddHandler .MyPanel_R4_判定会議_出席者1.SizeChanged, AddressOf クライアントForm_Controls_SizeChanged
		End With
	End Sub

	''' <summary>
	''' 利用状態 and 区分 are shown from the intake row with the same PK_作成ID_入所前, not from this record's
	''' own fields, and the attendee panel is drawn from the shared list that LoadData filled.
	''' </summary>
	Public Overrides Sub InvokeData2Screen()
		MyBase.InvokeData2Screen()
		Dim w画面 As fR4_4_判定会議
		Dim w導入 As New cデータ_R4_1_インテーク
		Dim wPK As String
		w画面 = クライアントForm
		wPK = mData.PK_作成ID_入所前
		w導入.LoadData("T_施設利用管理_R4_1_インテーク", String.Format("[PK_作成ID_入所前] = '{0}'", wPK))


		w画面.lbl利用.Text = w導入.利用状態
		w画面.lblサービス.Text = w導入.区分

		クライアントForm.MyPanel_R4_判定会議_出席者1._Data2Screen(cデータ_R4_4_判定会議.データ出席者リスト)

		w画面 = Nothing
		IsUpdate = False
	End Sub

	Public Overrides Function InvokeScreen2Data() As Boolean
		If MyBase.InvokeScreen2Data Then
			Dim w画面 As fR4_4_判定会議
			w画面 = クライアントForm
			' Panel rows are written back into the shared list only after the base transfer
			' succeeds, tagged with this sheet's PK so the save can key them.
			cデータ_R4_4_判定会議.データ出席者リスト = w画面.MyPanel_R4_判定会議_出席者1._Screen2Data(mData.PK_作成ID_入所前)
			w画面 = Nothing
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' The boxes are restacked 10 apart below the attendee panel; for example, a panel of 120 makes
	''' gb出席者 170 high, so with Top 100 gb判定結果 starts at 280.
	''' </summary>
	Private Sub クライアントForm_Controls_SizeChanged(sender As Object, e As EventArgs)
		With クライアントForm
			.gb出席者.Height = .MyPanel_R4_判定会議_出席者1.Height + 50
			.gb判定結果.Top = .gb出席者.Top + .gb出席者.Height + 10

			.gb会議録.Top = .gb判定結果.Top + .gb判定結果.Height + 10
			.gb会議録.Height = .txt会議録.Top + .txt会議録.Height + 10

			.gb判定理由.Top = .gb会議録.Top + .gb会議録.Height + 10
			.gb判定理由.Height = .txt判定理由.Top + .txt判定理由.Height + 10
		End With
	End Sub

	Public Overrides Sub 利用者リスト更新()
		' The sheet's table and field names are passed on so the user list's date columns are
		' updated before the base refresh.
		Call 利用者個人_計画書作成日_update("T_施設利用管理_R4_4_判定会議", "個人作成番号", "R4_入所前_作成番号", "開催日", "R4_04_判定会議_開催日", False)
		MyBase.利用者リスト更新()
	End Sub
End Class
