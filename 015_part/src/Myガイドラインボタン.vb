' Builds the page-selection buttons inside GroupBox1 for the sheet en.タブシート_番号.アセスメント_ガイドライン and
' turns each click into a page switch. On load, each MyButton in the group box is initialised.
' btn07 and btn08 get their own surface colour, and the button whose TabIndex equals PageNo is
' marked selected and disabled. Each button's _MyClicking is passed on as _MyButtonsClicking with
' the same ByRef cancel flag. Each _MyClick is first raised as _MyButtonsClick and then, unless
' 変更フラグ is True, sent to DispatchPage with that button's sheet position.
Imports System
Imports System.Windows.Forms

Public Class Myガイドラインボタン

    ''' <summary>
    ''' Public switch read by every click handler: while it is True, clicks still raise
    ''' _MyButtonsClick but no page is dispatched. It starts False, so dispatch happens unless a
    ''' caller sets it.
    ''' </summary>
    Public 変更フラグ As Boolean

    ''' <summary>
    ''' 読込み処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub My居宅_計画書PageButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only direct children of GroupBox1 are visited, so a MyButton placed in a nested
        ' container would get no init, colour or selection state.
        For Each ctl As Windows.Forms.Control In GroupBox1.Controls
            If TypeOf ctl Is MyButton Then
                Dim btn As MyButton = ctl
                計画書系ボタンInit(btn)
                ' btn07 and btn08 get the same colour, RGB 225, 240, 206, for both the normal and
                ' the focused surface, so focus does not change their look. This runs after
                ' 計画書系ボタンInit, so it replaces any value that call put in these two properties.
                If btn.Name = "btn07" Or btn.Name = "btn08" Then
                    btn._My通常_表面色 = Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(206, Byte), Integer))
                    btn._Myフォーカス_表面色 = Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(206, Byte), Integer))
                End If
                ' TabIndex doubles as the page number: a button whose TabIndex equals PageNo is
                ' shown as selected and disabled. The other buttons are only marked unselected,
                ' and their Enabled value is not touched here.
                If btn.TabIndex = PageNo Then
                    btn._MyIs選択状態 = True
                    btn.Enabled = False
                Else
                    btn._MyIs選択状態 = False
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Each click handler follows one pattern: _MyButtonsClick is raised first, then 変更フラグ is read.
    ''' Because listeners run before the check, a listener that sets 変更フラグ to True stops the page
    ''' change for that same click. The third DispatchPage argument is the button's position on the
    ''' sheet, 0 for btn01 through 4 for btn05.
    ''' </summary>
    Private Sub btn01__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn01._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 0, False)
    End Sub

    Private Sub btn02__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn02._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 1, False)
    End Sub

    Private Sub btn03__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn03._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 2, False)
    End Sub

    Private Sub btn04__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn04._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 3, False)
    End Sub

    Private Sub btn05__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn05._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 4, False)
    End Sub

    ''' <summary>
    ''' The btn06xx buttons continue the numbering after btn05: btn0601 sends 5, and each next one
    ''' adds 1, up to 13 for btn0609.
    ''' </summary>
    Private Sub btn0601__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0601._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 5, False)
    End Sub

    Private Sub btn0602__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0602._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 6, False)
    End Sub

    Private Sub btn0603__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0603._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 7, False)
    End Sub

    Private Sub btn0604__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0604._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 8, False)
    End Sub

    Private Sub btn0605__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0605._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 9, False)
    End Sub

    Private Sub btn0606__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0606._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 10, False)
    End Sub

    Private Sub btn0607__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0607._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 11, False)
    End Sub

    Private Sub btn0608__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0608._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 12, False)
    End Sub

    Private Sub btn0609__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0609._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 13, False)
    End Sub

    ''' <summary>
    ''' btn07 and btn08 are not in name order: btn07 sends 15 and btn08 sends 14, so their positions
    ''' are swapped relative to their names.
    ''' </summary>
    Private Sub btn07__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn07._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 15, False)
    End Sub

    Private Sub btn08__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn08._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_ガイドライン, 14, False)
    End Sub

    ''' <summary>
    ''' Raised by every click handler before 変更フラグ is checked, with the clicked button as sender, so
    ''' subscribers see each click even when no page is dispatched.
    ''' </summary>
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' isCancel is ByRef end to end: the button raises _MyClicking with its own flag, the handlers
    ''' below pass that same variable on, and a subscriber that sets it to True hands the value back
    ''' to the button.
    ''' </summary>
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    ''' <summary>
    ''' Each _MyClicking handler only forwards the event and adds no logic. What a True isCancel
    ''' then does is decided by MyButton.
    ''' </summary>
    Private Sub btn01__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn01._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn02__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn02._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn03__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn03._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn04__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn04._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn05__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn05._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0601__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0601._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0602__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0602._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0603__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0603._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0604__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0604._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0605__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0605._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0606__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0606._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0607__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0607._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0608__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0608._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn0609__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn0609._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn07__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn07._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn08__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles btn08._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

End Class
