''' <summary>
''' The tool's grid. Bound to a DataView, it asks for the error text of its cells and rows through
''' CellErrorTextNeeded and RowErrorTextNeeded, which the screens answer with their input checks.
''' </summary>
Public Class DataGridViewEx
    Inherits DataGridView
End Class

''' <summary>
''' A text column whose cells show their error icon at the left edge, clear of right-aligned
''' amounts.
''' </summary>
Public Class DgvErrorIconLeftAlignedTextBoxColumn
    Inherits DataGridViewTextBoxColumn

    Public Sub New()
        CellTemplate = New DgvErrorIconLeftAlignedTextBoxCell
    End Sub
End Class

Public Class DgvErrorIconLeftAlignedTextBoxCell
    Inherits DataGridViewTextBoxCell

    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ErrorIcon)
        If (paintParts And DataGridViewPaintParts.ErrorIcon) <> 0 Then PaintErrorIcon(graphics, clipBounds, New Rectangle(cellBounds.X, cellBounds.Y, 20, cellBounds.Height), errorText)
    End Sub
End Class

''' <summary>
''' A row header that shows its error icon at the left edge, clear of the row number drawn at the
''' right.
''' </summary>
Public Class DgvErrorIconLeftAlingedRowHeaderCell
    Inherits DataGridViewRowHeaderCell

    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ErrorIcon)
        If (paintParts And DataGridViewPaintParts.ErrorIcon) <> 0 Then PaintErrorIcon(graphics, clipBounds, New Rectangle(cellBounds.X, cellBounds.Y, 20, cellBounds.Height), errorText)
    End Sub
End Class
