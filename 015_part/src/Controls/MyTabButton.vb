''' <summary>The tab button of a screen: MyPicButton1 drawn from the images put in picNormal, picFocus,
''' picClicked, picSelected and picDisabled (taken on Refresh). A click selects it and raises _MyClick;
''' with _MyIs選択済みのためクリック無視 a click on it while selected is ignored.</summary>
Partial Public Class MyTabButton
    Inherits UserControl

    Public Event _MyClick(sender As Object, e As EventArgs)

    Public Property _MyIs選択済みのためクリック無視 As Boolean
    Public WithEvents MyPicButton1 As New MyImageボタン With {.Dock = DockStyle.Fill}
    Public picNormal, picFocus, picClicked, picSelected, picDisabled As New PictureBox

    Public Sub New()
        Controls.Add(MyPicButton1)
    End Sub

    Public Property _MyIs選択状態 As Boolean
        Get
            Return MyPicButton1._MyIs選択状態
        End Get
        Set(value As Boolean)
            MyPicButton1._MyIs選択状態 = value
        End Set
    End Property

    Public Property _MyToolTip As String
        Get
            Return MyPicButton1._MyToolTip
        End Get
        Set(value As String)
            MyPicButton1._MyToolTip = value
        End Set
    End Property

    Public Overrides Sub Refresh()
        With MyPicButton1
            ._Myイメージ_通常 = picNormal.Image : ._Myイメージ_フォーカス = picFocus.Image : ._Myイメージ_クリック = picClicked.Image
            ._Myイメージ_選択 = picSelected.Image : ._Myイメージ_無効 = picDisabled.Image
        End With
        MyBase.Refresh()
    End Sub

    Private Sub MyPicButton1_MyClick(sender As Object, e As EventArgs) Handles MyPicButton1._MyClick
        If _MyIs選択状態 AndAlso _MyIs選択済みのためクリック無視 Then Return
        _MyIs選択状態 = True
        RaiseEvent _MyClick(Me, e)
    End Sub
End Class
