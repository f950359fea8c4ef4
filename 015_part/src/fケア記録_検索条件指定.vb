''' <summary>
''' Wires the btn検索 control's Click event to a handler in this class through a Handles clause.
''' </summary>
Public Class fケア記録_検索条件指定

    Private Sub btn検索_Click(sender As Object, e As EventArgs) Handles btn検索.Click

    End Sub
End Class
