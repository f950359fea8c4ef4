''' <summary>
''' Builds a vertical menu of twelve page buttons on Load, each opening a page through
''' Run.DispatchPage. Green and blue side panels group the buttons, and a panel spans several
''' buttons where one index starts it and later indices stretch it. When the current page is one of
''' four chosen states, its button gets thirteen button-heights of room. That room is filled with
''' small jump buttons taken from Scroll移動先ポイント. A jump click stores the target control in
''' Scrollポイント and raises _My移動Click, while page-button clicks first run the cancellable save check.
''' </summary>
Public Class MyR4_verticalPageButtion
	Public Class c移動先ポイント
		Public ボタン名称 As String
		Public ポイント As Control

		Public Sub New(ByVal iButton As String, ByVal iPoint As Control)
			ボタン名称 = iButton
			ポイント = iPoint
		End Sub
	End Class

	Public Enum enIsボタン状態
		インテーク
		適性アセスメント
		専門職コメント
		判定会議
		暫定プラン
		ICFアセスメント
		総合計画書1
		総合計画書2
		週間サービス計画
		ICFモニタリング
		評価
		見直し判定
	End Enum

	Private mボタン状態 As enIsボタン状態

#Region "プロパティー"

	Public Property _ボタン状態 As enIsボタン状態
		Get
			Return mボタン状態
		End Get
		Set(ByVal value As enIsボタン状態)
			mボタン状態 = value
		End Set
	End Property

	''' <summary>
	''' Must be filled before Load runs, because Load reads it once, through Set移動先ポイント, to create
	''' the jump buttons.
	''' </summary>
	Public Scroll移動先ポイント As New List(Of c移動先ポイント)
	Public Event _My移動Click(sender As Object, e As EventArgs)
	Public Scrollポイント As Control

	Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As EventArgs)
	Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
#End Region

	Private Sub MyR4_verticalPageButtion_Load(sender As Object, e As EventArgs) Handles Me.Load

		' The state comes from Run.PageNo at Load, so a value assigned to _ボタン状態 before Load is
		' overwritten.
		mボタン状態 = Run.PageNo


		' Order matches enIsボタン状態: index i is compared with the state, used as TabIndex and later
		' passed to DispatchPage as the page number.
		Dim リスト() As String = {"インテーク", "適性アセスメント", "専門職コメント", "判定会議", "暫定プラン", "ICFアセスメント", "総合計画書（１）", "総合計画書（２）", "週間サービス計画", "モニタリング", "評価", "見直し判定"}

		Me.BackColor = Color.FromArgb(230, 230, 230)

		Dim pa取込み条件 As New My3Dパネル
		Me.AutoScroll = False

		Dim パネル高さ As Integer = 0

		Dim ButtonTop As Integer = 0

		Dim グロース高さ As Integer
		Dim i As Integer


		For i = 0 To リスト.Length - 1
			'ボタン

			Dim pb As New MyButton
			pb._My文字列 = リスト(i)
			pb.Top = ButtonTop
			pb.Left = 20
			' For example, a control 480 high gives buttons 480 / 12 / 2 = 20 high.
			pb.Height = Me.Height / 12 / 2
			pb.Width = Me.Width - 20
			pb.TabIndex = i
			AddHandler pb._MyClicking, AddressOf 画面遷移ボタン_MyClicking
			AddHandler pb._MyClick, AddressOf 画面遷移ボタン_MyClick
			pb._Myフォーカス_右下枠色 = Color.Orange
			pb._Myフォーカス_左上枠色 = Color.Orange
			pb._Myボタンタイプ = en.ButtonType.詳細ボタン

			If i = CType(_ボタン状態, enIsボタン状態) Then
				pb._MyIs選択状態 = True
			End If

			Me.Controls.Add(pb)

			'パネルの高さと、ボタンの高さの設定、次のパネルのTopの設定
			Select Case _ボタン状態
				Case enIsボタン状態.インテーク
					If i = 0 Then
						グロース高さ = pb.Height * 13
						Set移動先ポイント(pb.Top + pb.Height)
					Else
						グロース高さ = pb.Height	'ベース、
					End If
				Case enIsボタン状態.適性アセスメント
					If i = 1 Then
						グロース高さ = pb.Height * 13
						Set移動先ポイント(pb.Top + pb.Height)
					Else
						グロース高さ = pb.Height	'ベース、
					End If
				Case enIsボタン状態.ICFアセスメント
					If i = 5 Then
						グロース高さ = pb.Height * 13
						Set移動先ポイント(pb.Top + pb.Height)
					Else
						グロース高さ = pb.Height	'ベース、
					End If
				Case enIsボタン状態.ICFモニタリング
					If i = 9 Then
						グロース高さ = pb.Height * 13
						Set移動先ポイント(pb.Top + pb.Height)
					Else
						グロース高さ = pb.Height	'ベース、
					End If

				Case Else
					グロース高さ = pb.Height * 2	'ベース、
			End Select

			ButtonTop = pb.Top + グロース高さ	'パネル高さ

			'パネル
			Select Case i
				Case 0
					pa取込み条件 = New My3Dパネル
					pa取込み条件._Myパネル形状 = en.PanelType.角なしボタン
					pa取込み条件.Top = pb.Top
					pa取込み条件.Width = 20
					pa取込み条件.Height = グロース高さ
				Case 1
					pa取込み条件 = New My3Dパネル
					pa取込み条件._Myパネル形状 = en.PanelType.角なしボタン
					pa取込み条件.Top = pb.Top
					pa取込み条件.Width = 20
					pa取込み条件.Height = グロース高さ
				Case 5
					pa取込み条件 = New My3Dパネル
					pa取込み条件._Myパネル形状 = en.PanelType.角なしボタン
					pa取込み条件.Top = pb.Top
					pa取込み条件.Width = 20
					pa取込み条件.Height = グロース高さ
				Case 6
					pa取込み条件 = New My3Dパネル
					pa取込み条件._Myパネル形状 = en.PanelType.角なしボタン
					pa取込み条件.Top = pb.Top
					pa取込み条件.Width = 20
					pa取込み条件.Height = グロース高さ

				Case 9
					pa取込み条件 = New My3Dパネル
					pa取込み条件._Myパネル形状 = en.PanelType.角なしボタン
					pa取込み条件.Top = pb.Top
					pa取込み条件.Width = 20
					pa取込み条件.Height = グロース高さ

				Case 10
					pa取込み条件 = New My3Dパネル
					pa取込み条件._Myパネル形状 = en.PanelType.角なしボタン
					pa取込み条件.Top = pb.Top
					pa取込み条件.Width = 20
					pa取込み条件.Height = グロース高さ

				Case 11
					pa取込み条件 = New My3Dパネル
					pa取込み条件._Myパネル形状 = en.PanelType.角なしボタン
					pa取込み条件.Top = pb.Top
					pa取込み条件.Width = 20
					pa取込み条件.Height = グロース高さ
				Case Else
					' This panel was already added to Controls at its starting index, so growing
					' its height here changes the panel on screen.
					pa取込み条件.Height += グロース高さ
			End Select

			Select Case i
				Case 0
					pa取込み条件._My文字列 = "A1"
					pa取込み条件._My通常_表面色 = Color.FromArgb(197, 228, 161)
					Me.Controls.Add(pa取込み条件)
				Case 1
					pa取込み条件._My文字列 = "A2"
					pa取込み条件._My通常_表面色 = Color.FromArgb(197, 228, 161)
					Me.Controls.Add(pa取込み条件)
				Case 5, 9, 11
					pa取込み条件._My文字列 = "A3"
					pa取込み条件._My通常_表面色 = Color.FromArgb(172, 219, 235)
					Me.Controls.Add(pa取込み条件)
				Case 6, 10
					pa取込み条件._My文字列 = "A4"
					pa取込み条件._My通常_表面色 = Color.FromArgb(172, 219, 235)
					Me.Controls.Add(pa取込み条件)
			End Select
		Next
	End Sub

	''' <summary>
	''' Each entry gets an 18-high button, indented 40, 5 below the previous one. From tt = 20 the
	''' first spans 25 to 43 and the next starts at 48. An empty list adds nothing.
	''' </summary>
	Public Sub Set移動先ポイント(ByVal tt As Integer)

		If Scroll移動先ポイント.Count = 0 Then
		Else
			Dim i As Integer
			For i = 0 To Scroll移動先ポイント.Count - 1
				tt = tt + 5

				Dim btn As New MyButton
				btn._My文字列 = Scroll移動先ポイント(i).ボタン名称
				btn._Myフォーカス_右下枠色 = Color.Orange
				btn._Myフォーカス_左上枠色 = Color.Orange
				' TabIndex equals the list position so the click handler can find the matching
				' entry again.
				btn.TabIndex = i
				AddHandler btn._MyClick, AddressOf MyR4_verticalPageButtion_Click
				btn.Top = tt
				btn.Left = 40
				btn.Height = 18
				btn.Width = Me.Width - btn.Left
				Me.Controls.Add(btn)
				tt = btn.Top + btn.Height
			Next
		End If

	End Sub

	Private Sub MyR4_verticalPageButtion_Click(sender As Object, e As EventArgs)
		Scrollポイント = Scroll移動先ポイント(CType(sender, MyButton).TabIndex).ポイント
		RaiseEvent _My移動Click(sender, e)
	End Sub

	Private Sub 画面遷移ボタン_MyClicking(sender As MyButton, ByRef isCancel As Boolean)
		' Listeners see the click first and may set isCancel, which then passes on to the client
		' class's save check. That check runs with the switching flag set.
		RaiseEvent _MyButtonsClicking(sender, isCancel)
		Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
		Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
		Run.クライアントClass.Is他の画面へ移ろうとしているとき = False
	End Sub

	Private Sub 画面遷移ボタン_MyClick(sender As Object, e As EventArgs)
		' TabIndex is the button's list index, which is used as the page number.
		Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_R4, CType(sender, MyButton).TabIndex, False)
	End Sub
End Class
