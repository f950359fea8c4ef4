' Switches between the two pages of the deposit management sheet. Before a click, each button runs
' a cancellable check that consults Run.クライアントClass first and outside listeners second. On click,
' it raises _MyButtonsClick and then, unless 変更フラグ is set, dispatches to its own page index. On
' load, the button whose array position equals Run.PageNo is disabled, so the current page cannot
' be chosen again.
Imports FCLib
Public Class My預り金_PageButton

    ''' <summary>
    ''' When True, clicks still raise _MyButtonsClick, but no page dispatch happens.
    ''' </summary>
    Public 変更フラグ As Boolean

    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Private Sub btn預り金台帳_MyClick(sender As Object, e As EventArgs) Handles btn預り金台帳._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        ' Listeners run before this read, so they can set 変更フラグ to stop navigation. Index 0
        ' matches this button's position in the Load array.
        If 変更フラグ = False Then
            Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_預り金管理, 0, False)
        End If
    End Sub

    Public Sub btn預り金台帳_MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn預り金台帳._MyClicking


        If Run.クライアントClass IsNot Nothing Then
            ' The flag is True only for the duration of the shared check. If that check cancels,
            ' listeners never receive _MyButtonsClicking.
            Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
            Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
            Run.クライアントClass.Is他の画面へ移ろうとしているとき = False
            If isCancel Then
                Return
            End If
        End If

        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn金融機関情報_MyClick(sender As Object, e As EventArgs) Handles btn金融機関情報._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then
            Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_預り金管理, 1, False)
        End If
    End Sub

    Private Sub btn金融機関情報__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn金融機関情報._MyClicking

        If Run.クライアントClass IsNot Nothing Then
            Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
            Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
            Run.クライアントClass.Is他の画面へ移ろうとしているとき = False
            If isCancel Then
                Return
            End If
        End If

        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub My預り金_PageButton_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim btns() As MyButton = New MyButton() {btn預り金台帳, btn金融機関情報}
        For i As Integer = 0 To btns.Length - 1
            If i = Run.PageNo Then
                btns(i).Enabled = False
            Else
                btns(i).Enabled = True
            End If
        Next
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
