''' <summary>
''' Switches the facility daily-work report/contact tab sheet between page 0 and page 1 with two
''' buttons. Each click re-raises one shared click event, then dispatches only while 変更フラグ is False.
''' The clicking events pass the cancel flag on, so handlers can cancel. On load the button for the
''' current Run.PageNo is disabled, and the control hides unless the ini debug flag is set.
''' </summary>
Public Class My日常業務_報告連絡PageButton

    Public 変更フラグ As Boolean
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub btn報告連絡_MyClick(sender As Object, e As EventArgs) Handles btn報告連絡._MyClick
        ' Raised before the check, so a synchronous handler can set 変更フラグ and stop the dispatch.
        RaiseEvent _MyButtonsClick(sender, e)
        If Me.変更フラグ = False Then
            Call Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0, False)
        End If
    End Sub
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
    Public Sub btn報告連絡_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn報告連絡._MyClicking
        ' isCancel is ByRef, so a handler's change reaches the button.
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn苦情処理_MyClick(sender As Object, e As EventArgs) Handles btn苦情処理._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then
            Call Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 1, False)
        End If
    End Sub

    Private Sub btn苦情処理_MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn苦情処理._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub MyPageButton_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Array order matches DispatchPage's page argument: index 0 is 報告連絡, 1 is 苦情処理.
        Dim MyButton() = {btn報告連絡, btn苦情処理}
        Dim i As Integer
        For i = 0 To MyButton.Length - 1
            ' With PageNo 1, only 苦情処理 is disabled.
            If i = Run.PageNo Then
                MyButton(i).Enabled = False
            Else
                MyButton(i).Enabled = True
            End If
        Next i
        If FCLib.PropIni.IsDebug_新報告連絡画面 = False Then
            Me.Visible = False
        End If

    End Sub
End Class
