''' <summary>
''' A row panel for professional comment rows that hands its add-row panel, base panel and count
''' label to the base class through its overriding properties. InvokeMakeGyoData makes each new row
''' a My詳細行_R4_3_専門職コメント. Button clicks go straight to 行追加, 行削除 and 上下移動, with True for up and False
''' for down.
''' </summary>
Public Class My詳細行パネル_R4_3_専門職コメント
	Inherits My詳細行パネル_基本


	Public Sub New()

		' この呼び出しはデザイナーで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。

	End Sub

	Public Overrides ReadOnly Property 画面_Pnl追加行() As Panel
		Get
			Return Pnl追加
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As Panel
		Get
			Return Panel1
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_Lbl件数表示() As Label
		Get
			Return lbl件数
		End Get
	End Property

	Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
		Dim w新規行 As New My詳細行_R4_3_専門職コメント
		Return w新規行
	End Function


	Private mData As cデータ_R4_3_専門職コメント行

	Private Sub btn行追加_Click(sender As Object, e As EventArgs) Handles btn行追加.Click
		Call MyBase.行追加(sender, e)
	End Sub

	Private Sub btn行削除_Click(sender As Object, e As EventArgs) Handles btn行削除.Click
		Call MyBase.行削除(sender, e)
	End Sub

	Private Sub btn上移動_Click(sender As Object, e As EventArgs) Handles btn上移動.Click
		Call 上下移動(sender, e, True)
	End Sub

	Private Sub btn下移動_Click(sender As Object, e As EventArgs) Handles btn下移動.Click
		Call 上下移動(sender, e, False)
	End Sub

End Class
