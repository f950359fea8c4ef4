' Base form logic for a speech-bubble dialog that records a daily-work entry against a selected
' user. Derived forms supply the controls through the abstract properties, then call InitContorols
' once to attach handlers and clip the form to the bubble shape. They call 初期表示_共通 to fill
' defaults into the bound record. The buttons report the outcome through Run.利用者一覧リスト付き_ダイアログ_戻り値,
' and all of them close through btnCancel_Click.
Imports FCLib
Imports FCLib.fc

Public MustInherit Class c日常業務吹き出し_共通
	Inherits c画面_基本_XXリストなし

	'画面項目　Designerより実装
	Public MustOverride ReadOnly Property 画面_base背景() As PictureBox

	Public MustOverride ReadOnly Property 画面_picタイトル() As PictureBox

	Public MustOverride ReadOnly Property 画面_lbl姓名() As Label

	Public MustOverride ReadOnly Property 画面_dateカレンダー() As myCalendar
	Public MustOverride ReadOnly Property 画面_text時間() As MyTime

	Public MustOverride ReadOnly Property 画面_lbl年月日() As Label

	Public MustOverride ReadOnly Property 画面_lbl時間() As Label


	Public MustOverride ReadOnly Property 画面_lblMsg() As Label
	Public MustOverride ReadOnly Property 画面_OK_ボタン() As Button
	Public MustOverride ReadOnly Property 画面_Cancel_ボタン() As Button
	Public MustOverride ReadOnly Property 画面_削除_ボタン() As Button
	Public MustOverride ReadOnly Property 画面_ツールチップ() As ToolTip


	Dim mToolTipXY As Point

	Dim mArcSize As Integer = 8
	Dim mIsタイトル_ドラッグ As Boolean
	Dim mタイトルXY As Point

	Public Sub InitContorols(
	                         )
		' OK, background and title controls must exist, but Cancel and delete are optional and
		' only wired when a derived form supplies them.
		AddHandler 画面_OK_ボタン.Click, AddressOf btnOK_Click

		If 画面_Cancel_ボタン IsNot Nothing Then
			AddHandler 画面_Cancel_ボタン.Click, AddressOf btnCancel_Click
		End If
		If 画面_削除_ボタン IsNot Nothing Then
			AddHandler 画面_削除_ボタン.Click, AddressOf btn削除_Click
		End If


		'インスタンス作成時に
		AddHandler 画面_base背景.Paint, AddressOf Me.base背景_Paint
		AddHandler 画面_picタイトル.Paint, AddressOf Me.picタイトル_Paint
		AddHandler 画面_picタイトル.MouseDown, AddressOf Me.picタイトル_MouseDown
		AddHandler 画面_picタイトル.MouseMove, AddressOf Me.picタイトル_MouseMove
		AddHandler 画面_picタイトル.MouseUp, AddressOf Me.picタイトル_MouseUp


		With Getフォーム_クライアント()
			' Set before the outline is built, so the form region and every later background paint
			' use a corner size of 10.
			mArcSize = 10

			Dim wGp外枠 As System.Drawing.Drawing2D.GraphicsPath = make吹き出し輪郭(0, 0, .Width, .Height)
			Dim wReg外枠 As New System.Drawing.Region(wGp外枠)

			.Region = wReg外枠

			wGp外枠.Dispose()
			' wReg外枠 stays: the form keeps the region it is given and paints through it (Mono clips each paint with it).
		End With
	End Sub

	Private Function make吹き出し輪郭(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As Drawing2D.GraphicsPath
		Dim wGp外枠 As New System.Drawing.Drawing2D.GraphicsPath
		' The height is extended by one arc so the bottom arcs, placed two arcs up, end at the
		' original height. For example, with width 200, height 100 and arc 10, the top arcs span y
		' 0 to 10, the bottom arcs span y 90 to 100, and the right arcs start at x 190.
		height = height + mArcSize
		wGp外枠.StartFigure()
		wGp外枠.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
		' width is used as the right edge coordinate, not as an extent measured from left.
		wGp外枠.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
		wGp外枠.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 0, 90)
		wGp外枠.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)
		wGp外枠.CloseFigure()

		Return wGp外枠
	End Function

	Private Sub base背景_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
		' An inset of one pixel on each side keeps the black border inside the clipped region.
		Dim wGp外枠 As Drawing2D.GraphicsPath = make吹き出し輪郭(1, 1, 画面_base背景.Width - 1 - 1, 画面_base背景.Height - 1 - 1)
		e.Graphics.DrawPath(Pens.Black, wGp外枠)
		wGp外枠.Dispose()

	End Sub


	Public Sub 初期表示_共通(
	)
		' This starts as the close result, so the dialog reports a close unless OK or delete
		' replaces it.
		Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.閉じるボタン
		画面_OK_ボタン.Enabled = False

		Select Case True
			Case TypeOf Me.Getデータ_基本 Is cデータ_連絡メール
				'   追記済み（メール）

			Case Else
				With DirectCast(Getデータ_基本(), cデータ_日常業務_報告と連絡)
					If mAdo.isNullDate(.年月日) Then
						.年月日 = d日付関係.当日
					End If
					画面_lbl年月日.Text = d日付関係.和暦YMD(.年月日)

					If mAdo.isNullDate(.時刻) Then
						.時刻 = d日付関係.当日
					End If
					画面_lbl時間.Text = d日付関係.H時M分(.時刻)

					' Empty display settings fall back to showing the user name in black.
					If "" = .表示区分 Then .表示区分 = "利用者名"
					If "" = .表示色 Then .表示色 = "黒"

					If "" <> .FK_利用者 Then
						Dim w_利用者 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
						mFirstCare_共通情報.Selected利用者Key = .FK_利用者 '選択されている利用者
						m利用者リスト.RefreshRiyosyaList()

						If "" = .姓名 Then
							.姓名 = w_利用者.simei
						End If
					Else
						' Without a user key, the list selection is cleared and a red prompt
						' stands in for the name until a user is picked.
						m利用者リスト.UnSelectRiyosyaList()

						.姓名 = "一覧からお選びください"
						画面_lbl姓名.ForeColor = Color.FromArgb(192, 0, 0)
					End If

					' A record without an update key has not been saved yet, so there is nothing
					' to delete.
					If "" = .更新キー AndAlso 画面_削除_ボタン IsNot Nothing Then
						画面_削除_ボタン.Enabled = False
					End If
				End With

		End Select


	End Sub

	Public Overrides Function InvokeScreen2Data() As Boolean
		Dim res As Boolean

		res = MyBase.InvokeScreen2Data

		Return res
	End Function

	''' <summary>
	''' isCancel is never set, so list clicks always go through.
	''' </summary>
	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
	End Sub

	Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
		MyBase.カテゴリ別共通リスト_Click(PK_Key)
		Dim w_利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

		画面_lbl姓名.ForeColor = Color.Blue
		画面_lbl姓名.Text = w_利用者.simei

		With DirectCast(Getデータ_基本(), cデータ_日常業務_報告と連絡)
			.FK_利用者 = w_利用者.PK_Key
			.姓名 = w_利用者.simei

			' Picking a user marks the screen as changed.
			Me.IsUpdate = True
		End With

		画面_base背景.Focus()
	End Sub

	Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
		' OK does nothing while the result still holds the close value set in 初期表示_共通.
		If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.閉じるボタン Then
			Return
		End If

		' The derived hook runs before the result is marked as entered and the record is handed to
		' Run.
		btnOK_Click_Extra()
		Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.入力済み
		If TypeOf Me.Getデータ_基本 Is cデータ_日常業務_報告と連絡 Then
			Run.日常業務吹き出し_データ = DirectCast(Me.Getデータ_基本, cデータ_日常業務_報告と連絡)
		End If

		btnCancel_Click(sender, e)
	End Sub

	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
		Run.クライアントForm.Close()
		Run.Closed利用者一覧リスト付き_ダイアログ()
	End Sub
	Public Overridable Sub btnOK_Click_Extra()
	End Sub


	Private Sub btn削除_Click(ByVal sender As Object, ByVal e As EventArgs)
		If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
			Exit Sub
		End If
		' The dialog stays open if the user declines or the delete fails.
		If DirectCast(Getデータ_基本(), cデータ_日常業務_報告と連絡).DeleteData("", "") = False Then
			Exit Sub
		End If
		Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.削除済み
		btnCancel_Click(sender, e)
	End Sub
	Public Overridable Sub btn削除_Click_Extra()
	End Sub


	Private Sub picタイトル_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
		With e.Graphics
			If fc._Isデザインモード = False Then
			End If
		End With
	End Sub
	Private Sub picタイトル_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
		mIsタイトル_ドラッグ = True
		' The grab point is kept in title-control coordinates.
		mタイトルXY.X = e.Location.X
		mタイトルXY.Y = e.Location.Y
	End Sub
	Private Sub picタイトル_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
		If mIsタイトル_ドラッグ Then
			Dim wF As Form = Getフォーム_クライアント()
			With wF
				' The title control moves with the form, so the mouse offset from the grab point
				' is the movement since the last move event.
				.Left += e.Location.X - mタイトルXY.X
				.Top += e.Location.Y - mタイトルXY.Y

				' The new position is stored per service-type option in shared settings.
				mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
				mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top

			End With

		End If
	End Sub
	Private Sub picタイトル_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
		mIsタイトル_ドラッグ = False
	End Sub


	Private Sub Showツールチップ(ByVal x As Integer, ByVal y As Integer, ByVal text As String)
		画面_ツールチップ.Show(text, Getフォーム_クライアント, x, y, 30000)
	End Sub


	Public Overridable Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList As Boolean())
		With DirectCast(Getデータ_基本(), cデータ_日常業務_報告と連絡)
			' Only the record's date changes here, and the date label is not refreshed.
			.年月日 = clickDate
		End With
	End Sub

End Class
