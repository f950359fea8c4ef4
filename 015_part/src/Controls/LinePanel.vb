''' <summary>A row of a form whose height follows its TransTextboxes (never below the minimum height):
''' the row panel, its column heading and frames take that height, and the rows below it move down.</summary>
Partial Public Class LinePanel
    Public Event SizeChanged As EventHandler
    Public ReadOnly ParentPanel As Panel
    Private ReadOnly mNext As LinePanel, mTexts As TransTextbox(), mColumn As Panel, mMin As Integer, mFrames As Panel()

    Public Sub New(parentPanel As Panel, nextLine As LinePanel, texts As TransTextbox(), column As Panel, minimumHeight As Integer, frames As Panel())
        Me.ParentPanel = parentPanel : mNext = nextLine : mTexts = texts : mColumn = column : mMin = minimumHeight : mFrames = frames
        For Each t As TransTextbox In texts
            AddHandler t.SizeChanged, Sub(s, e) Relayout()
        Next
        Relayout()
    End Sub

    Public ReadOnly Property Height As Integer
        Get
            Return ParentPanel.Height
        End Get
    End Property

    ''' <summary>Puts the row at top and the rows below it under it.</summary>
    Public Sub MoveTo(top As Integer)
        ParentPanel.Top = top
        If mColumn IsNot Nothing AndAlso mColumn.Parent IsNot ParentPanel Then mColumn.Top = top
        If mNext IsNot Nothing Then mNext.MoveTo(top + ParentPanel.Height)
    End Sub

    Private Sub Relayout()
        Dim h As Integer = mMin
        For Each t As TransTextbox In mTexts
            h = Math.Max(h, t.Top + t.Height + 2)
        Next
        ParentPanel.Height = h
        If mColumn IsNot Nothing Then mColumn.Height = h
        For Each f As Panel In If(mFrames, {})
            f.Height = h
        Next
        MoveTo(ParentPanel.Top)
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
    End Sub
End Class
