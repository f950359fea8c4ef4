Partial Public Class c印刷_Cell

    ' Without a direction the copy stays where its source is; callers then move it themselves.
    Public Function CellCopy(ByVal cellList As List(Of c印刷_Cell)) As c印刷_Cell
        Return CellCopy(Me, cellList, FCLib.en.印刷セル_コピー方向.そのまま)
    End Function

    Public Function CellCopy(ByVal base As c印刷_Cell, ByVal cellList As List(Of c印刷_Cell)) As c印刷_Cell
        Return CellCopy(base, cellList, FCLib.en.印刷セル_コピー方向.そのまま)
    End Function
End Class
