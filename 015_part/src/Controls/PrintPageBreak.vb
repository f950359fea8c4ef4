''' <summary>Texts of a printed list cut into lines for page breaks: each record (PrintSentenceOneLineList) has a
''' cell per column, each cell's text in lines (ArraySentence, from index 1). CreatePrintCellList puts the record's
''' lines into the cells' columns, every cell as many lines as the record's longest (a column that missed records
''' is first filled with blank cells), so line j of every column belongs to the same record.</summary>
Namespace PrintPageBreak
    Public MustInherit Class AbstracePrintSentenceCell
        Public ArraySentence As String()
        Protected mColumCollection As PrintOneLineStringColumList

        Public MustOverride Function CreateNullCell(argColumCollection As PrintOneLineStringColumList) As AbstracePrintSentenceCell
        Public MustOverride Sub PrintParts(argCount As Integer, printWidth As Integer, ByRef PrintStartTop As Integer, pdList As List(Of c印刷_Cell), argOneLineString As PrintOneLineString, ByRef argLeft As Integer, argWidth As Integer)

        Public ReadOnly Property Column As PrintOneLineStringColumList
            Get
                Return mColumCollection
            End Get
        End Property

        Public ReadOnly Property LineCount As Integer
            Get
                Return Math.Max(1, If(ArraySentence, {}).Length - 1)
            End Get
        End Property

        ''' <summary>Adds n lines of this cell to its column (blank past its own lines).</summary>
        Public Sub AddLines(n As Integer)
            For i As Integer = 1 To n
                mColumCollection.Add(New PrintOneLineString With {.Text = If(i < If(ArraySentence, {}).Length, ArraySentence(i), ""), .IsFastLine = i = 1, .IsLastLine = i = n, .ParentPrintSentenceCell = Me})
            Next
        End Sub
    End Class

    Public Class PrintOneLineString
        Public Text As String
        Public IsFastLine, IsLastLine As Boolean
        Public ParentPrintSentenceCell As AbstracePrintSentenceCell
    End Class

    ''' <summary>The lines of one column.</summary>
    Public Class PrintOneLineStringColumList
        Inherits List(Of PrintOneLineString)

        ''' <summary>Fills the column with one blank cell up to count lines.</summary>
        Public Sub FillTo(count As Integer, model As AbstracePrintSentenceCell)
            If Me.Count < count Then model.CreateNullCell(Me).AddLines(count - Me.Count)
        End Sub
    End Class

    Public Class PrintOneLineStringColumListGroup
        Inherits List(Of PrintOneLineStringColumList)

        Public ReadOnly Property SentenceLength As Integer
            Get
                Return If(Count = 0, 0, Max(Function(c) c.Count))
            End Get
        End Property

        ''' <summary>Fills every column with blank lines up to the longest.</summary>
        Public Sub SetLinesMaxSentenceLength()
            Dim n As Integer = SentenceLength
            For Each c As PrintOneLineStringColumList In Me
                If c.Count > 0 Then c.FillTo(n, c(c.Count - 1).ParentPrintSentenceCell)
            Next
        End Sub
    End Class

    ''' <summary>The cells of one record.</summary>
    Public Class PrintSentenceOneLineList
        Inherits List(Of AbstracePrintSentenceCell)

        Public Sub CreatePrintCellList()
            If Count = 0 Then Return
            Dim start As Integer = Max(Function(c) c.Column.Count), n As Integer = Max(Function(c) c.LineCount)
            For Each c As AbstracePrintSentenceCell In Me
                c.Column.FillTo(start, c)
                c.AddLines(n)
            Next
        End Sub
    End Class

    Public Class PrintSentenceOneLineListGroup
        Inherits List(Of PrintSentenceOneLineList)
    End Class
End Namespace
