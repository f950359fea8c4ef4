''' <summary>
''' Handles zBase合計's Paint event but adds no drawing of its own.
''' </summary>
Public Class f日常生活_食事摂取_利用者

    Private Sub zBase合計_Paint(sender As Object, e As PaintEventArgs) Handles zBase合計.Paint

    End Sub
End Class
