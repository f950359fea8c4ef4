''' <summary>The rows (LinePanels) of one form page, all of one width, and its sentence part;
''' SizeChanged tells that a row grew or shrank.</summary>
Partial Public Class TransPanel
    Public Event SizeChanged As EventHandler

    Public Sub New(sentence As LinePanel, lines As LinePanel(), width As Integer)
        For Each l As LinePanel In lines
            l.ParentPanel.Width = width
            AddHandler l.SizeChanged, Sub(s, e) RaiseEvent SizeChanged(Me, e)
        Next
        AddHandler sentence.SizeChanged, Sub(s, e) RaiseEvent SizeChanged(Me, e)
    End Sub
End Class
