Public Class MyAbstractPageChangeButton
    ''' <summary>
    ''' Default origin passed to Run.DispatchPage on every click; derived classes override this and
    ''' TabSheetNumber to identify their own screen.
    ''' </summary>
    Protected Overridable ReadOnly Property TabButtonNumber() As en.タブボタン_番号
        Get
            Return en.タブボタン_番号.TOP画面
        End Get
    End Property
    Protected Overridable ReadOnly Property TabSheetNumber() As en.タブシート_番号
        Get
            Return en.タブシート_番号.TOP
        End Get
    End Property

    ''' <summary>
    ''' Re-raised for every button in ButtonList, so a form can subscribe once instead of once per
    ''' button.
    ''' </summary>
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' isCancel is ByRef, so a subscriber that sets it to True passes that value back to the button
    ''' that raised _MyClicking.
    ''' </summary>
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Protected Property ButtonList As New List(Of MyButton)

    ''' <summary>
    ''' Derived classes fill ButtonList here; a button left out gets no handlers, styling or enable
    ''' state.
    ''' </summary>
    Protected Overridable Sub AddButtonsToList()
    End Sub

    ''' <summary>
    ''' Runs on Load, so AddButtonsToList must have filled the list by then; each button is then
    ''' wired, styled and enabled in list order.
    ''' </summary>
    Protected Overridable Sub MyLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddButtonsToList()

        For i As Integer = 0 To ButtonList.Count - 1
            AddHandler ButtonList(i)._MyClick, AddressOf ButtonClickedEventHandler
            AddHandler ButtonList(i)._MyClicking, AddressOf ButtonClickingEventHandler

            Call SetButtonProperty(ButtonList(i))
            Call SetButtonEnableStatus(ButtonList(i))
        Next
    End Sub
    Protected Overridable Sub SetButtonEnableStatus(ByVal Mybtn As MyButton)
        ' TabIndex doubles as a page number: with Run.PageNo = 2, the button whose TabIndex is 2
        ' is disabled and the others stay enabled.
        Mybtn.Enabled = (Mybtn.TabIndex <> Run.PageNo)
    End Sub
    ''' <summary>
    ''' Sets colours for four looks (focus, disabled, normal, selected) on a 2D button; override
    ''' this to restyle.
    ''' </summary>
    Protected Overridable Sub SetButtonProperty(ByVal Mybtn As MyButton)

        'ボタンの色変更テスト

        Mybtn._MyIs選択状態 = False
        Mybtn._Myボタンタイプ = FCLib.en.ButtonType._2D
        Mybtn._My文字列フォント = Nothing

        Mybtn._Myフォーカス_右下枠色 = Color.FromArgb(&HFF, &H80, &H0)    '右下枠色　オレンジ
        Mybtn._Myフォーカス_左上枠色 = Color.FromArgb(&HFF, &HC0, &H80)  '左上枠色  明るいオレンジ
        Mybtn._Myフォーカス_文字色 = Color.Black                          '文字色　黒
        Mybtn._Myフォーカス_表面色 = Color.White                          '白

        Mybtn._My無効_右下枠色 = Color.FromArgb(&HA0, &HA0, &HA0)    '薄い灰色
        Mybtn._My無効_左上枠色 = Color.FromArgb(&HE6, &HE6, &HE6)     '薄い灰色
        Mybtn._My無効_文字色 = Color.White                           '文字色 白
        Mybtn._My無効_表面色 = Color.Silver                          '表面色 薄い灰色

        Mybtn._My通常_右下枠色 = Color.FromArgb(&HA0, &HA0, &HA0)     '通常色　薄い灰色
        Mybtn._My通常_左上枠色 = Color.FromArgb(&HE6, &HE6, &HE6)    '通常色　薄い灰色
        Mybtn._My通常_文字色 = Color.Black                          '通常色　黒
        Mybtn._My通常_表面色 = Color.White                          '通常色　白

        Mybtn._My選択中_右下枠色 = Color.FromArgb(&HE6, &HE6, &HE6)   '通常色　薄い灰色
        Mybtn._My選択中_左上枠色 = Color.FromArgb(&H80, &H80, &H80)   '通常色　濃い灰色
        Mybtn._My選択中_文字色 = Color.White                         '通常色　白
        Mybtn._My選択中_表面色 = Color.FromArgb(&HC0, &HC0, &HC0)

    End Sub
    Private Sub ButtonClickedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Outside subscribers hear the click before ButtonClicked dispatches the page change.
        RaiseEvent _MyButtonsClick(sender, e)

        Call ButtonClicked(sender, e)
    End Sub
    Private Sub ButtonClickingEventHandler(ByVal sender As MyButton, ByRef isCancel As Boolean)
        RaiseEvent _MyButtonsClicking(sender, isCancel)

    End Sub
    Protected Overridable Sub ButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Implicit conversion from Object; a sender that is not a MyButton throws
        ' InvalidCastException.
        Dim Btn As MyButton = sender
        ' The clicked button's TabIndex is the target page, the same rule SetButtonEnableStatus
        ' uses.
        Run.DispatchPage(TabButtonNumber, TabSheetNumber, Btn.TabIndex, False)
    End Sub
End Class
