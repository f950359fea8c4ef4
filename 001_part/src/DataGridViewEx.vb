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

    ''' <summary>
    ''' Mono's grid writes its open editor back into the row whenever the cell or the grid is left,
    ''' also when nothing was typed in it, and its check box editor holds only True/False, not the
    ''' 1 of a ticked row: so a tick written through the view under an open 対象 box, or a row that
    ''' moved under the editor, would take the editor's old value. .NET's grid writes back only what
    ''' was changed; on Mono an unchanged editor is closed here before the cell or the grid is left.
    ''' </summary>
    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        変わっていない編集を閉じる()
        Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
    End Function

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        変わっていない編集を閉じる()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnLeave(e As EventArgs)
        変わっていない編集を閉じる()
        MyBase.OnLeave(e)
    End Sub

    ''' <summary>
    ''' Mono's combo box editor never marks itself changed; a pick of another item does here.
    ''' </summary>
    Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
        MyBase.OnEditingControlShowing(e)
        Dim combo = TryCast(e.Control, DataGridViewComboBoxEditingControl)
        If combo Is Nothing Then Exit Sub
        RemoveHandler combo.SelectedIndexChanged, AddressOf 選択された
        AddHandler combo.SelectedIndexChanged, AddressOf 選択された
    End Sub

    Private Sub 選択された(sender As Object, e As EventArgs)
        Dim combo = DirectCast(sender, DataGridViewComboBoxEditingControl)
        If CurrentCell IsNot Nothing AndAlso Convert.ToString(combo.SelectedItem) <> Convert.ToString(CurrentCell.FormattedValue) Then combo.EditingControlValueChanged = True
    End Sub

    ''' <summary>
    ''' Mono only: closes the open editor without writing it back when nothing was typed or picked
    ''' in it.
    ''' </summary>
    Friend Sub 変わっていない編集を閉じる()
        If Type.GetType("Mono.Runtime") Is Nothing OrElse Not IsCurrentCellInEditMode Then Exit Sub
        Dim editor = TryCast(EditingControl, IDataGridViewEditingControl)
        Dim cell = TryCast(CurrentCell, IDataGridViewEditingCell)
        If IsCurrentCellDirty OrElse (editor IsNot Nothing AndAlso editor.EditingControlValueChanged) OrElse (cell IsNot Nothing AndAlso cell.EditingCellValueChanged) Then Exit Sub
        CancelEdit()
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
