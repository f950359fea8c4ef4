''' <summary>
''' Progress form that sits in the bottom-right corner of the screen's working area and is clipped
''' to a rounded-corner outline. The constructor builds the clip region from one path, and Panel2's
''' paint handler draws a gray outline from a second, nearly identical path.
''' </summary>
Public Class dダイアログ_バックアップと復旧
    Public Shared Is新方式の復旧 As Boolean
    Private mArcSize As Integer = 8

    Public Sub New()
        InitializeComponent()
        ' Places the form 5 pixels in from the right and bottom of the working area: with a
        ' 1920×1040 area and a 400×150 form it lands at (1515, 885).
        Dim iHeight As Integer = Screen.GetWorkingArea(Me).Height
        Dim iWidth As Integer = Screen.GetWorkingArea(Me).Width
        Dim intHeight = Me.Size.Height
        Dim intWidth = Me.Size.Width
        Me.SetDesktopLocation(iWidth - intWidth - 5, iHeight - intHeight - 5)
        Dim gp = make吹き出し輪郭(0, 0, Me.Width, Me.Height)
        Dim region1 As New System.Drawing.Region(gp)
        ' Clipping to the path hides everything outside the rounded corners.
        Me.Region = region1
        gp.Dispose()
    End Sub

    Private Function make吹き出し輪郭(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As System.Drawing.Drawing2D.GraphicsPath
        'Drawing2D.GraphicsPathオブジェクトの作成  
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath
        ' The radius is fixed at 14, overwriting the field's initial 8. Height grows by one radius
        ' so that the bottom arcs, placed at height minus two radii, end on the passed height: for
        ' height 150 their box runs from 136 to 150.
        mArcSize = 14
        height += mArcSize
        '起点を設定  
        gp.StartFigure()
        '左上隅の円弧  
        gp.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
        '直線(上辺)  
        '左上隅と右上隅の間に直線が自動的に引かれる  
        '右上隅の円弧  
        gp.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
        '直線(右辺)  
        '右上隅と右下隅の間に直線が自動的に引かれる  
        '右下隅の円弧  
        gp.AddArc(New Rectangle(width - mArcSize - 0, height - mArcSize - mArcSize, mArcSize, mArcSize), 0, 90)
        '直線(下辺)  
        '右下隅と左下隅の間に直線が自動的に引かれる  
        '左下隅の円弧  
        gp.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)
        '直線(左辺)  
        '左下隅と左上隅の間に直線が自動的に引かれる  
        'オブジェクトを閉じる  
        gp.CloseFigure()
        'GraphicsPathオブジェクトを返す  
        Return gp

    End Function
    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        Dim w As Integer = 1 '太さ  
        ' The outline is sized from the form rather than the panel and reduced by one pixel, so
        ' the right and bottom edges fall inside the drawable area.
        Dim myPath As System.Drawing.Drawing2D.GraphicsPath = make吹き出し輪郭_線(0, 0, Me.Width - 1, Me.Height - 1)
        Using myPen As New Pen(Color.Gray, w)
            myPen.DashStyle = Drawing2D.DashStyle.Solid
            e.Graphics.DrawPath(myPen, myPath)
        End Using
        myPath.Dispose()
    End Sub
    Private Function make吹き出し輪郭_線(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As System.Drawing.Drawing2D.GraphicsPath
        'Drawing2D.GraphicsPathオブジェクトの作成  
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath
        ' Same shape as the clip path, except that the bottom-right arc starts at 5° and sweeps
        ' 95°.
        mArcSize = 14
        height += mArcSize
        '起点を設定  
        gp.StartFigure()
        '左上隅の円弧  
        gp.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
        '直線(上辺)  
        '左上隅と右上隅の間に直線が自動的に引かれる  
        '右上隅の円弧  
        gp.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
        '直線(右辺)  
        '右上隅と右下隅の間に直線が自動的に引かれる  
        '右下隅の円弧 
        gp.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 5, 95)
        '直線(下辺)  
        '右下隅と左下隅の間に直線が自動的に引かれる  
        '左下隅の円弧  
        gp.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)
        '直線(左辺)  
        '左下隅と左上隅の間に直線が自動的に引かれる  
        'オブジェクトを閉じる  
        gp.CloseFigure()
        'GraphicsPathオブジェクトを返す  
        Return gp

    End Function


End Class
