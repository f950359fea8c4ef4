''' <summary>
''' A user control that wraps one image button, re-raising its pre-click and click events as its own
''' and passing its tooltip straight through.
''' </summary>
Public Class Myタブ_リスト選択
    Public Event _MyClicking(ByVal sender As Object, ByRef isCancel As Boolean)
    Public Event _MyClick(sender As Object, e As EventArgs)
    Public Property _MyToolTip As String
        Get
            Return MyImageボタン1._MyToolTip
        End Get
        Set(value As String)
            MyImageボタン1._MyToolTip = value
        End Set
    End Property
    Private Sub Myタブ_リスト選択_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub MyTabButton1_MyClick(sender As Object, e As EventArgs) Handles MyImageボタン1._MyClick
        RaiseEvent _MyClick(sender, e)
    End Sub

    Private Sub MyTabButton1_MyClicking(sender As Object, ByRef isCancel As Boolean) Handles MyImageボタン1._MyClicking
        ' Because isCancel is ByRef in both events, a handler here that sets it to True also sets
        ' the inner button's flag, so outside code can cancel the click.
        RaiseEvent _MyClicking(sender, isCancel)
    End Sub
End Class
