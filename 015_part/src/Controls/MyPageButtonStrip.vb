''' <summary>A page strip (MyAbstractPageChangeButton) whose buttons are made from a list: one MyButton per page,
''' its TabIndex the page number DispatchPage is given for the strip's tab and sheet.</summary>
Partial Public Class MyPageButtonStrip
    Inherits MyAbstractPageChangeButton

    Private ReadOnly mTab As en.タブボタン_番号, mSheet As en.タブシート_番号, mPages As Integer(), mCaptions As String()

    Public Sub New(tab As en.タブボタン_番号, sheet As en.タブシート_番号, pages As Integer(), captions As String())
        mTab = tab : mSheet = sheet : mPages = pages : mCaptions = captions
    End Sub

    Protected Overrides ReadOnly Property TabButtonNumber As en.タブボタン_番号
        Get
            Return mTab
        End Get
    End Property

    Protected Overrides ReadOnly Property TabSheetNumber As en.タブシート_番号
        Get
            Return mSheet
        End Get
    End Property

    Protected Overrides Sub AddButtonsToList()
        For i As Integer = 0 To mPages.Length - 1
            Dim b As New MyButton With {._My文字列 = mCaptions(i), .TabIndex = mPages(i), .Bounds = New Rectangle(4 + i * 90, 12, 86, 21)}
            Controls.Add(b) : ButtonList.Add(b)
        Next
    End Sub
End Class
