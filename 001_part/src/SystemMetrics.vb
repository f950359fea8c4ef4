''' <summary>
''' Measures of the screen that the tool's windows are placed by.
''' </summary>
Public Class SystemMetrics

    ''' <summary>
    ''' The width of all monitors together.
    ''' </summary>
    Public Shared ReadOnly Property VirtualScreenWidth As Integer
        Get
            Return SystemInformation.VirtualScreen.Width
        End Get
    End Property

End Class
