' Opens the service information URL in the external browser from either the image button or the
' link label, and keeps the embedded browser on its first page.
Imports FCLib

Public Class fお知らせ_画面
    Private Sub MyImageボタン1__MyClick(sender As Object, e As EventArgs) Handles MyImageボタン1._MyClick
        System.Diagnostics.Process.Start(My.Settings.ServiceInfoURL)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(My.Settings.ServiceInfoURL)
    End Sub

    Dim isInit As Boolean
    Private Sub WebBrowser1_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Try
            ' The first navigation loads the page; every navigation after it is cancelled, and
            ' only http or https ones are opened outside.
            If isInit Then
                e.Cancel = True
                If e.Url IsNot Nothing AndAlso (e.Url.Scheme = Uri.UriSchemeHttp OrElse e.Url.Scheme = Uri.UriSchemeHttps) Then
                    System.Diagnostics.Process.Start(e.Url.ToString())
                End If
            End If
        Catch ex As Exception

        End Try
        isInit = True
    End Sub
End Class
