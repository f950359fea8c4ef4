''' <summary>
''' Builds the navigation buttons for the residence-use sheet and turns their clicks into page
''' dispatches. On load the five buttons are copied into a list, each is subscribed to the clicking
''' and click handlers, and the one whose index equals Run.PageNo is disabled. A click raises
''' _MyButtonsClick first, then dispatches to the page numbered by the button's list position,
''' unless 変更フラグ is True. Before a click, the clicking handler lets the client class cancel, then
''' raises _MyButtonsClicking.
''' </summary>
Public Class My利用管理_居住利用PageButton

    Public 変更フラグ As Boolean
    Private myMajorNo As en.タブボタン_番号 = en.タブボタン_番号.施設実績管理
    Private myMinorNo As en.タブシート_番号 = en.タブシート_番号.施設実績管理_居住利用

    Private mButtonList As MyButton()

    Public Event _MyButtonsClick(sender As Object, e As EventArgs)
    Public Event _MyButtonsClicking(sender As MyButton, ByRef isCancel As Boolean)

    Private Sub MyPageButton_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------
        ' リストの作成
        '------------------------------------------------------------------------
        Dim aButtons As MyButton() = {btn月単位設定, btn日単位設定_全利用者, btn日単位設定_個人別, btn日毎一覧, btn月毎一覧}

        ' The order of the array literal fixes page numbers: btn日単位設定_個人別 sits at index 2, so
        ' clicking it dispatches page 2.
        Me.mButtonList = New MyButton(aButtons.Length - 1) {}
        Array.Copy(aButtons, Me.mButtonList, aButtons.Length)

        '------------------------------------------------------------------------
        ' リストを元にイベントに対処
        '------------------------------------------------------------------------
        For i As Integer = 0 To aButtons.Length - 1
            '　クリックイベント捕捉
            AddHandler aButtons(i)._MyClicking, AddressOf 画面遷移ボタン_MyClicking
            AddHandler aButtons(i)._MyClick, AddressOf 画面遷移ボタン_MyClick

            ' With Run.PageNo = 0, btn月単位設定 is disabled and the other four stay enabled.
            If i = Run.PageNo Then
                aButtons(i).Enabled = False
            Else
                aButtons(i).Enabled = True
            End If

        Next
    End Sub

    Private Sub 画面遷移ボタン_MyClick(sender As Object, e As System.EventArgs)
        '-----------------------------------------------------------------------
        ' 画面遷移を行うためのクリックイベント
        '-----------------------------------------------------------------------
        Dim i As Integer

        RaiseEvent _MyButtonsClick(sender, e)

        If 変更フラグ = True Then
            Return
        End If

        For i = 0 To Me.mButtonList.Length - 1
            If sender.Equals(Me.mButtonList(i)) = True Then
                Run.DispatchPage(myMajorNo, myMinorNo, i, False)
                Exit For
            End If
        Next
    End Sub

    Private Sub 画面遷移ボタン_MyClicking(sender As MyButton, ByRef isCancel As Boolean)
        '-----------------------------------------------------------------------
        ' 画面遷移前に同アカウントにおいて開かれているウィンドウが選択状態の
        'アイコンをクリックした場合アイコン選択を解除して、タブコントロールの
        '選択を変更した上で、処理を中断する
        '-----------------------------------------------------------------------
        If Run.クライアントClass IsNot Nothing Then
            ' The flag is True only for the duration of this call and is reset right after it.
            Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
            Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
            Run.クライアントClass.Is他の画面へ移ろうとしているとき = False
            ' A cancel from the client class returns here, so _MyButtonsClicking is never raised.
            If isCancel = True Then Exit Sub
        End If
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

End Class
