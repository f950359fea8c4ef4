Imports System.Reflection

''' <summary>
''' The tool's grid. Bound to a DataView, it keeps the error text of each cell and row as the screens
''' answer CellErrorTextNeeded and RowErrorTextNeeded, asking again when the bound rows change and
''' after each CellValueChanged has run (Mono's grid never raises those events itself).
''' </summary>
Public Class DataGridViewEx
    Inherits DataGridView

    Private view As DataView

    Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
        MyBase.OnDataSourceChanged(e)
        If view IsNot Nothing Then RemoveHandler view.ListChanged, AddressOf view_ListChanged
        view = TryCast(DataSource, DataView)
        If view IsNot Nothing Then AddHandler view.ListChanged, AddressOf view_ListChanged
        エラー表示更新()
    End Sub

    Private Sub view_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs)
        エラー表示更新()
    End Sub

    Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
        MyBase.OnCellValueChanged(e)
        エラー表示更新()
    End Sub

    Private Sub エラー表示更新()
        For Each row As DataGridViewRow In Rows
            For Each cell As DataGridViewCell In row.Cells
                Dim c = 引数(Of DataGridViewCellErrorTextNeededEventArgs)(cell.ColumnIndex, row.Index)
                OnCellErrorTextNeeded(c)
                cell.ErrorText = c.ErrorText
            Next
            Dim r = 引数(Of DataGridViewRowErrorTextNeededEventArgs)(-1, row.Index)
            OnRowErrorTextNeeded(r)
            row.ErrorText = r.ErrorText
        Next
    End Sub

    ''' <summary>
    ''' The events' arguments have no public constructor; their parameters are matched by name.
    ''' </summary>
    Private Shared Function 引数(Of T)(ByVal columnIndex As Integer, ByVal rowIndex As Integer) As T
        Dim ctor = GetType(T).GetConstructors(BindingFlags.NonPublic Or BindingFlags.Instance)(0)
        Return DirectCast(ctor.Invoke(ctor.GetParameters.Select(Function(p) If(p.Name = "errorText", CObj(""), If(p.Name = "rowIndex", rowIndex, columnIndex))).ToArray), T)
    End Function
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
