' Provides a report grid that draws with double buffering and a panel that keeps its scroll
' position when a child control gains focus.
Imports System.Drawing
Imports System.Windows.Forms
Public Class MyReportDataGridView
    Inherits DataGridView

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub
End Class

Public Class MyReportPanel
    Inherits Panel


    Protected Overrides Function ScrollToControl(ByVal activeControl As Control) As Point
        ' With the panel scrolled down 120 pixels, this returns (0, -120), so focusing a child
        ' keeps the vertical position instead of jumping to it.
        Dim displayPoint As New Point(0, Me.VerticalScroll.Value * -1)

        Return displayPoint
    End Function

End Class
