''' <summary>
''' Attaches a Paint handler to zBase合計 that adds no drawing of its own.
''' </summary>
Public Class fV4_日常生活_食事摂取_利用者

    Private Sub zBase合計_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles zBase合計.Paint
    End Sub

End Class
