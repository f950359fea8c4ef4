''' <summary>
''' Its one handler, for My一覧SelectList1's Load event, runs no code.
''' </summary>
Public Class fV4_New予定管理_食事管理情報_一覧

    Private Sub My一覧SelectList1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles My一覧SelectList1.Load

    End Sub
End Class
