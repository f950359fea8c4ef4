' Provides the shared base for a borderless speech-bubble popup that edits a reservation, with
' subclasses supplying its controls through the abstract properties at the end of the class.
' InitContorols must run first: it wires the OK, cancel, delete, paint and title-drag handlers and
' clips the client form to a rounded outline. The popup reports back through shared state on Run:
' 初期表示_共通 resets the result to 未定, and OK or delete store the captured reservation data and set 決定
' or 削除 before closing. Dragging the title moves the form and records its position in
' mFirstCare_共通情報. cV4_吹き出し_データ_共通 only holds schedule data and 請求_利用者情報.
Imports FCLib
Imports FCLib.fc

''' <summary>
''' 予約
''' </summary>
''' <remarks></remarks>
Public MustInherit Class cV4_吹き出し_予約_共通 : Inherits c画面_基本_利用者リストあり


	Public タイトル_サービスコードと名称 As String = ""


#Region " 吹き出し基本設定 "
	Private mToolTipXY As Point
	''' <summary>
	''' Corner size in pixels, shared by the form region and the painted outline; InitContorols
	''' raises it from 8 to 10 before building the region, so both use 10 afterwards.
	''' </summary>
	Private mArcSize As Integer = 8
#End Region

	''' <summary>
	''' 2) コントロールの設定
	''' </summary>
	''' 
	Public Sub InitContorols()
		Me.画面_lblサービス種類タイトル.Visible = False
		AddHandler Me.画面_OK_ボタン.Click, AddressOf btnOK_Click
		AddHandler Me.画面_Cancel_ボタン.Click, AddressOf btnCancel_Click
		AddHandler Me.画面_削除_ボタン.Click, AddressOf btn削除_Click
		AddHandler Me.画面_base背景.Paint, AddressOf base背景_Paint
		AddHandler Me.画面_picタイトル.Paint, AddressOf picタイトル_Paint
		AddHandler Me.画面_picタイトル.MouseDown, AddressOf picタイトル_MouseDown
		AddHandler Me.画面_picタイトル.MouseMove, AddressOf picタイトル_MouseMove
		AddHandler Me.画面_picタイトル.MouseUp, AddressOf picタイトル_MouseUp

		Dim frm As Form = Me.Getフォーム_クライアント()
		mArcSize = 10
		' Built from (0,0) at the form's full size, so the corners outside the arcs are cut off
		' the window.
		Dim path As Drawing2D.GraphicsPath = make吹き出し輪郭(0, 0, frm.Width, frm.Height)
		Dim rgn As New Region(path)
		frm.Region = rgn
		path.Dispose()
		' The region is not disposed: Mono keeps the one given and clips each paint with it.
	End Sub

	''' <summary>
	''' データ生成＋初期化
	''' </summary>
	''' <remarks></remarks>
	Public Function 予約データ() As cデータ_予約情報
		Return Getデータ_基本()
	End Function

#Region " 吹き出し用			"

	''' <summary>
	''' 輪郭設定
	''' </summary>
	''' <param name="left"></param>
	''' <param name="top"></param>
	''' <param name="width"></param>
	''' <param name="height"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function make吹き出し輪郭(left As Integer, top As Integer, width As Integer, height As Integer) As System.Drawing.Drawing2D.GraphicsPath
		Dim path As New System.Drawing.Drawing2D.GraphicsPath()
		' width and height act as the right and bottom coordinates, not sizes. With mArcSize 10
		' and height 100, height becomes 110, the lower arc boxes start at y = 110 - 20 = 90 and
		' are 10 high, so the shape ends at y = 100. The right arcs likewise end at x = width.
		height += mArcSize
		path.StartFigure()
		path.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
		path.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
		path.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 0, 90)
		path.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)
		path.CloseFigure()

		Return path
	End Function

	''' <summary>
	''' 輪郭：描写
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub base背景_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs)
		' The one-pixel inset keeps the black line inside the control. For a 200x100 control, the
		' outline runs from (1,1) to (198,98).
		Dim path As Drawing2D.GraphicsPath = _
			make吹き出し輪郭(1, 1, 画面_base背景.Width - 1 - 1, 画面_base背景.Height - 1 - 1)
		e.Graphics.DrawPath(Pens.Black, path)
		path.Dispose()
	End Sub
#End Region

	''' <summary>
	''' 画面：初期表示
	''' </summary>
	''' <remarks></remarks>
	Public Sub 初期表示_共通(ByRef i提供票用_日付リスト() As Boolean)
		' Clears any result and keep flag left by an earlier popup. In this class, only the Shift
		' path of Click吹き出し_削除ボタン sets the flag to True again.
		Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.未定
		Run.サービス種類吹き出し_削除で月間提供票は残す = False
		Me.画面_OK_ボタン.Enabled = False
	End Sub

	Public Overrides Function InvokeScreen2Data() As Boolean
	End Function

	''' <summary>
	''' オーバーライド可
	''' </summary>
	''' <param name="isCancel"></param>
	''' <remarks></remarks>
	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
	End Sub

#Region " ボタン関係 "
	''' <summary>
	''' ＯＫクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' On failed validation the popup stays open and no shared state changes.
		If IsDataOK(True) = False Then Exit Sub
		' The hook runs before 予約データ is captured, so changes a subclass makes are included in the
		' stored data.
		btnOK_Click_Extra()
		Run.吹き出し_予約_スケジュール = 予約データ()
		Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.決定
		' The result is set first, then OK reuses the cancel handler's close path. A plain cancel
		' leaves the result at 未定 after 初期表示_共通.
		btnCancel_Click(sender, e)
	End Sub

	''' <summary>
	''' キャンセルクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' The arguments are ignored, which lets the delete path pass Nothing.
		Run.クライアントForm.Close()
		Run.Closedサービス種類吹き出し()
	End Sub

	''' <summary>
	''' 適時変更
	''' </summary>
	''' <remarks></remarks>
	Public Overridable Sub btnOK_Click_Extra()
	End Sub

	''' <summary>
	''' 削除クリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Click吹き出し_削除ボタン()
	End Sub

	''' <summary>
	''' オーバーライド可
	''' </summary>
	''' <remarks></remarks>
	Public Overridable Sub Click吹き出し_削除ボタン()
		' With Shift held, Yes sets the keep-monthly-schedule flag and No aborts. Without Shift,
		' only No aborts.
		If My.Computer.Keyboard.ShiftKeyDown Then
			Select Case MsgBox("月間スケジュールを残し、" & vbCr & "部屋情報のみ削除しますか？", MsgBoxStyle.YesNo)
				Case MsgBoxResult.No
					Exit Sub
				Case MsgBoxResult.Yes
					Run.サービス種類吹き出し_削除で月間提供票は残す = True
			End Select
		Else
			Select Case MsgBox("削除しますか？", MsgBoxStyle.YesNo)
				Case MsgBoxResult.No
					Exit Sub
			End Select
		End If

		' Both delete variants set 削除 and capture the data; only the keep flag tells them apart.
		Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除
		Run.吹き出し_予約_スケジュール = 予約データ()
		btnCancel_Click(Nothing, Nothing)
	End Sub
#End Region

#Region " タイトル移動 "
	Private mIsタイトル_ドラッグ As Boolean
	Private mタイトルXY As Point
	Private Sub picタイトル_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)
		Dim g As Graphics = e.Graphics
		If fc._Isデザインモード = False Then
			g.draw文字列(3, 3, Me.画面_lblサービス種類タイトル.Text, Color.Black, "MS UI GOTHIC", 10, True)
		End If
	End Sub
	Private Sub picタイトル_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
		mIsタイトル_ドラッグ = True
		mタイトルXY.X = e.Location.X
		mタイトルXY.Y = e.Location.Y
	End Sub
	Private Sub picタイトル_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
		If mIsタイトル_ドラッグ Then
			Dim frm As Form = Me.Getフォーム_クライアント

			With frm
				' e.Location is relative to the title box, which moves with the form, so the
				' offset from the grab point equals the movement since the last event. Grabbed at
				' (20,5) and now at (25,7), the form moves by (5,2) and the pointer is back at
				' (20,5) in box terms.
				.Left += (e.Location.X - mタイトルXY.X)
				.Top += (e.Location.Y - mタイトルXY.Y)
				' The position is stored per JigyosyoListOptionSyurui value, so each value keeps
				' its own popup location.
				mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
				mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top
			End With
		End If
	End Sub
	Private Sub picタイトル_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
		mIsタイトル_ドラッグ = False
	End Sub
#End Region

	''' <summary>
	''' ツールチップ表示
	''' </summary>
	''' <param name="x"></param>
	''' <param name="y"></param>
	''' <param name="text"></param>
	''' <remarks></remarks>
	Private Sub Showツールチップ(x As Integer, y As Integer, text As String)
	End Sub

	Public Function ShowMsg(msg As String, Optional button As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult
		' Only the four plain button styles gain SystemModal. A value combined with another flag,
		' such as YesNo Or Critical, matches no case and is shown as given.
		Select Case button
			Case MsgBoxStyle.OkOnly, _
				MsgBoxStyle.OkCancel, _
				MsgBoxStyle.YesNo, _
				MsgBoxStyle.YesNoCancel
				button = button Or MsgBoxStyle.SystemModal
		End Select
		Return MsgBox(msg, button)
	End Function
	''' <summary>
	''' InitContorols and the handlers reach the controls only through these properties, so a
	''' subclass must return live controls before InitContorols runs.
	''' </summary>
	Public MustOverride ReadOnly Property 画面_base背景() As PictureBox
	Public MustOverride ReadOnly Property 画面_picタイトル() As PictureBox
	Public MustOverride ReadOnly Property 画面_lblサービス種類タイトル() As Label
	Public MustOverride ReadOnly Property 画面_dateカレンダー() As MyCalendar
	Public MustOverride ReadOnly Property 画面_OK_ボタン() As Button
	Public MustOverride ReadOnly Property 画面_Cancel_ボタン() As Button
	Public MustOverride ReadOnly Property 画面_削除_ボタン() As Button
	Public MustOverride ReadOnly Property 画面_ツールチップ() As ToolTip
End Class

''' <summary>
''' 予約
''' </summary>
''' <remarks></remarks>
Public Class cV4_吹き出し_データ_共通 : Inherits cデータ_基本
	Private mスケジュールデータ As cV4_請求_基本
	Private m請求_利用者情報 As cV4_請求_利用者情報

	Public Overrides Function GetDataClassType() As System.Type
		' Returns the runtime type, so a subclass reports its own type without overriding.
		Return Me.GetType()
	End Function

	Public Property スケジュールデータ As cV4_請求_基本
		Get
			Return mスケジュールデータ
		End Get
		Set(value As cV4_請求_基本)
			mスケジュールデータ = value
		End Set
	End Property

	Public ReadOnly Property 請求_利用者情報 As cV4_請求_利用者情報
		Get
			Return Me.m請求_利用者情報
		End Get
	End Property

	Public Sub New(ByVal itemList As List(Of cItemData), _
		ByRef i請求_利用者情報 As cV4_請求_利用者情報,
		ByRef iスケジュールデータ As cV4_請求_基本)
		MyBase.New(itemList, "")
		Me.スケジュールデータ = iスケジュールデータ
		Me.m請求_利用者情報 = i請求_利用者情報
	End Sub
End Class
