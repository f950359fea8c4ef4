' Container panel that lists provisional care plan content rows. It gives the base panel its
' add-row panel, row base panel and count label, supplies new rows through InvokeMakeGyoData, and
' passes the add, delete, up and down buttons to the base row operations.
Option Explicit On
Imports FCLib

Public Class My詳細行パネル_R4_暫定ケアプラン_内容
    Inherits My詳細行パネル_基本
    Dim mData As cデータ_R4_5_暫定ケアプラン_内容

    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Me.Pnl追加
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Me.Panel1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Lbl件数表示() As System.Windows.Forms.Label
        Get
            Return Me.lbl件数
        End Get
    End Property

    ''' <summary>
    ''' The base panel calls this when it needs a new row, and each call returns a fresh row
    ''' instance.
    ''' </summary>
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Dim W行 As My詳細行_R4_暫定ケアプラン_内容 = New My詳細行_R4_暫定ケアプラン_内容
        Return W行
    End Function

    Private Sub btn行追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行追加.Click
        行追加(sender, e)
    End Sub

    Private Sub btn行削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行削除.Click
        行削除(sender, e)
    End Sub

    Private Sub btn上移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上移動.Click
        ' True here and False in the down handler choose the direction passed to 上下移動.
        Me.上下移動(sender, e, True)
    End Sub

    Private Sub btn下移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下移動.Click
        Me.上下移動(sender, e, False)
    End Sub

    Private Sub Panel1_SizeChanged(sender As Object, e As EventArgs) Handles Panel1.SizeChanged
        ' Keeps this panel 20 pixels taller than Panel1, so a Panel1 height of 300 makes this
        ' panel 320.
        Me.Height = Panel1.Height + 20
    End Sub
End Class
