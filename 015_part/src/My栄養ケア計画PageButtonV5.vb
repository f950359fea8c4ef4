' Builds a page-switch bar from two buttons, where each button's TabIndex serves as its page
' number. The button matching Run.PageNo at construction is disabled and the other is enabled. A
' click first raises a cancellable event that is passed on to the container, then switches to the
' page named by the button's TabIndex.
Option Strict On
Option Explicit On

Public Class My栄養ケア計画PageButtonV5
    ''' <summary>
    ''' クリック中(キャンセル判定付き)
    ''' </summary>
    ''' <param name="isCancel">判定処理の実施：True=処理をキャンセルする</param>
    Public Event _MyButtonsClicking(sender As MyButton, ByRef isCancel As Boolean)

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        For Each btn As MyButton In New MyButton() {btn栄養スクリーニング, _
                                                btn栄養ケア計画}

            '画面起動時の選択一致
            If (btn.TabIndex = Run.PageNo) Then
                btn.Enabled = False
            Else
                btn.Enabled = True
            End If
            AddHandler btn._MyClicking, AddressOf btn_MyClicking
            AddHandler btn._MyClick, AddressOf btn_MyClick
        Next
    End Sub

    ''' <summary>
    ''' クリック中(キャンセル判定付き)
    ''' </summary>
    Private Sub btn_MyClicking(sender As MyButton, ByRef isCancel As Boolean)
        ' isCancel is ByRef, so a listener that sets it True hands the cancellation back to the
        ' clicked button.
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    ''' <summary>
    ''' クリック：ページ遷移
    ''' </summary>
    Private Sub btn_MyClick(sender As Object, e As EventArgs)
        Dim btn As MyButton = DirectCast(sender, MyButton)

        ' Changing a button's TabIndex changes which page it opens.
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, btn.TabIndex, False)
    End Sub

End Class
