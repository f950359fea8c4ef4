''' <summary>The tab button of a screen: a MyButton that can ignore clicks while selected.</summary>
Partial Public Class MyTabButton
    Inherits MyButton

    Public Property _MyIs選択済みのためクリック無視 As Boolean

    Public Property _MyToolTip As String
        Get
            Return _Myツールチップ
        End Get
        Set(value As String)
            _Myツールチップ = value
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        If _MyIs選択状態 AndAlso _MyIs選択済みのためクリック無視 Then Return
        MyBase.OnClick(e)
    End Sub
End Class
