''' <summary>
''' A screen controller creates its client form, registers it with Run as the current, loaded client
''' form, and holds a do-nothing data object. While the form's visibility changes, it shows or hides
''' the category common list to match. Once the form starts, it marks the list-settings button as
''' selected and wires the button events. Clicks on that button are cancelled, and a click on the
''' per-user button dispatches the page matching its index.
''' </summary>
Public Class cダミー_日常生活_食事摂取_一覧設定
    Inherits c画面_基本_XXリストなし
    Private WithEvents クライアントForm As fV4_日常生活_食事摂取_一覧設定
    Private mData As cデータ_基本 'データ
    Private mIsSkipForm_最小化 As Boolean

#Region " Public関数 基本 "

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Windows.Forms.Form
        Return Run.クライアントForm
    End Function

#End Region

    ''' <summary>
    ''' Always passes, whatever isNew is.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        Return True

    End Function


    Public Overrides Sub クライアントForm_Myプログラム開始()
        'Form表示直後に行う処理を記述します
        クライアントForm.btn一覧設定._MyIs選択状態 = True
        クライアントForm.btn一覧設定.Refresh()
        addHandler_Sub()
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        'Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        mData = New cデータ_処理なしのダミー
        クライアントForm = New fV4_日常生活_食事摂取_一覧設定

        ' Getフォーム_クライアント reads the form back from Run.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
    End Sub

    Private Sub addHandler_Sub()
        AddHandler クライアントForm.btn一覧設定._MyClicking, AddressOf クライアントForm_btn登録状況一覧Clicking
        AddHandler クライアントForm.btn利用者別設定._MyClick, AddressOf クライアントForm_btn食事連絡票登録Click
    End Sub

    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)

        If クライアントForm Is Nothing Then Exit Sub
        ' The flag is set before a page is dispatched and is never cleared, so later visibility
        ' changes leave the common list alone.
        If mIsSkipForm_最小化 Then Exit Sub

        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
    Private Sub クライアントForm_btn登録状況一覧Clicking(sender As MyButton, ByRef isCancel As Boolean)
        ' The list-settings button was marked selected at start, so cancelling keeps clicks on it
        ' from doing anything.
        isCancel = True
    End Sub
    Private Sub クライアントForm_btn食事連絡票登録Click(sender As Object, e As EventArgs)
        With クライアントForm
            Dim btns() As MyButton = {.btn一覧設定, .btn利用者別設定}
            Dim i As Integer

            ' The array index becomes the page argument: btn一覧設定 is 0 and btn利用者別設定 is 1.
            For i = 0 To btns.Length - 1
                If sender.Equals(btns(i)) Then
                    mIsSkipForm_最小化 = True
                    Call DispatchPage(MajorNo, MinorNo, i, False)
                    Return
                End If
            Next
        End With
    End Sub

End Class
