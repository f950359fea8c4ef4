''' <summary>
''' Shows the wait cursor on a form from New to Dispose (Using … End Using).
''' </summary>
Public Class cWaitカーソル
    Implements IDisposable

    Private mCtl As Control
    Private mOld As Cursor

    ''' <summary>
    ''' isDoEvents: the cursor is drawn at once.
    ''' </summary>
    Public Sub New(ByVal iCtl As Control, Optional ByVal isDoEvents As Boolean = False)
        mCtl = iCtl
        If mCtl Is Nothing Then Return
        mOld = mCtl.Cursor
        mCtl.Cursor = Cursors.WaitCursor
        If isDoEvents Then Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If mCtl IsNot Nothing Then mCtl.Cursor = mOld
        mCtl = Nothing
    End Sub
End Class
