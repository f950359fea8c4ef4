' A row control that re-raises edits of txt氏名, txt年齢 and hist続柄 as its own TextChanged; clicking
' btn削除 disposes the row first, then raises _MyDelete and TextChanged for its container.
Imports System.Windows.Forms

Public Class MyGyo_R4_同居家族
    Public 更新キー As String

    Public Event _MyDelete(sender As Object, e As EventArgs)
    Private Sub btn削除__MyClick(sender As Object, e As EventArgs) Handles btn削除._MyClick
        Dispose()
        RaiseEvent _MyDelete(sender, e)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Event TextChanged(sender As Object, e As EventArgs)
    Private Sub txt発症時期_TextChanged(sender As Object, e As System.EventArgs) Handles txt氏名.TextChanged, txt年齢.TextChanged, hist続柄._MyTextChanged
        RaiseEvent TextChanged(sender, e)
    End Sub

End Class
