''' <summary>
''' Dialog form with an empty Load handler, set up and handled by c印刷ダイアログ_在所者集計表印刷.
''' </summary>
Public Class d在所者集計表

    Private Sub 所在者集計表印刷_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
