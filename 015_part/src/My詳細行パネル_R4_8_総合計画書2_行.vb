''' <summary>
''' Hosts a list of detail rows: the overrides give Pnl追加 as the row container, Panel1 as its base,
''' and InvokeMakeGyoData as the maker of each new row. Button clicks go to the inherited add,
''' delete and move routines.
''' </summary>
Public Class My詳細行パネル_R4_8_総合計画書2_行

    Private mData As cデータ_R4_8_総合計画書2_内容

    Public Overrides ReadOnly Property 画面_Pnl追加行() As Panel
        Get

            Return Me.Pnl追加
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As Panel
        Get

            Return Me.Panel1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Lbl件数表示() As Label
        Get

            ' A new Label comes back on every get and is never placed on the panel, so a count
            ' written to it is not shown.
            Return New Label

        End Get
    End Property

    'コントロールを追加する
    '新規にコントロールをインスタンスし、リサイズする必要が
    '生じる場合にはOverridesすること。
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本

        Return New My詳細行_R4_8_総合計画書2_行

    End Function

    Private Sub btn行追加_Click(sender As Object, e As EventArgs) Handles btn行追加.Click

        Me.行追加(sender, e)

    End Sub

    Private Sub btn行削除_Click(sender As Object, e As EventArgs) Handles btn行削除.Click

        Me.行削除(sender, e)

    End Sub

    Private Sub btn上移動_Click(sender As Object, e As EventArgs) Handles btn上移動.Click
        ' True moves the row up; the down button passes False.
        Me.上下移動(sender, e, True)
    End Sub

    Private Sub btn下移動_Click(sender As Object, e As EventArgs) Handles btn下移動.Click
        Me.上下移動(sender, e, False)
    End Sub

    Private Sub Panel1_SizeChanged(sender As Object, e As EventArgs) Handles Panel1.SizeChanged
        ' The height follows the row container plus 80, so a Pnl追加 of 300 gives 380.
        Me.Height = Pnl追加.Height + 80
    End Sub

    Private Sub My詳細行パネル_R4_8_総合計画書2_行_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All four edit buttons are enabled only when Run.PageNo is 7, so rows are fixed on every
        ' other page.
        Me.btn行追加.Enabled = Run.PageNo = 7
        Me.btn行削除.Enabled = Run.PageNo = 7
        Me.btn上移動.Enabled = Run.PageNo = 7
        Me.btn下移動.Enabled = Run.PageNo = 7
    End Sub
End Class
