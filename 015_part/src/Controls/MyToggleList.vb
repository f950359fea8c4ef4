''' <summary>A choice box (ComboBox1) whose text is the value; _MyChanged when it changes.</summary>
Partial Public Class MyToggleList
    Inherits UserControl

    Public Event _MyChanged(sender As Object, e As EventArgs)
    Public WithEvents ComboBox1 As New ComboBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(ComboBox1)
        Height = ComboBox1.Height
    End Sub

    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged
        RaiseEvent _MyChanged(Me, e)
    End Sub
End Class
