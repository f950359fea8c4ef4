''' <summary>
''' Pairs an image with a flag that records whether it may be disposed.
''' </summary>
Public Class c印刷_Imageデータ
    Public ImageData As Image
    Public IsDispose禁止 As Boolean

    Public Sub New(ByVal img As Image, isDispose禁止 As Boolean)
        Me.ImageData = img
        Me.IsDispose禁止 = isDispose禁止
    End Sub
End Class
