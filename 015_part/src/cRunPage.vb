''' <summary>
''' Bundles a tab button number, tab sheet number and page number as one page target; the private
''' parameterless constructor means all three must be supplied.
''' </summary>
Public Class cRunPage
    Public MajorNo As en.タブボタン_番号
    Public MinorNo As en.タブシート_番号
    Public PageNo As Int32
    Public Sub New(ByVal iMajorNo As en.タブボタン_番号, ByVal iMinorNo As en.タブシート_番号, ByVal iPageNo As Int32)
        MajorNo = iMajorNo
        MinorNo = iMinorNo
        PageNo = iPageNo
    End Sub
    Private Sub New()
    End Sub
End Class
