''' <summary>
''' SendMessage of user32 for the one message the programs send (CB_SHOWDROPDOWN), done by the control itself
''' so that it also works where user32 is not to be had.
''' </summary>
Partial Public Class Win32API
    Public Const CB_SHOWDROPDOWN As Integer = &H14F

    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim cmb = TryCast(Windows.Forms.Control.FromHandle(hWnd), Windows.Forms.ComboBox)
        If Msg <> CB_SHOWDROPDOWN OrElse cmb Is Nothing Then Return 0
        cmb.DroppedDown = (wParam <> 0)
        Return 1
    End Function
End Class
