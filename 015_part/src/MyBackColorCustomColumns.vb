''' <summary>
''' Text-box grid column that creates its cells from a MyBackColorCustomCell template.
''' </summary>
Public Class MyBackColorCustomColumns
    Inherits System.Windows.Forms.DataGridViewTextBoxColumn

    Public Sub New()
        CellTemplate = New MyBackColorCustomCell()
    End Sub

    Public Overrides Function Clone() As Object
        Return MyBase.Clone()
    End Function

End Class
