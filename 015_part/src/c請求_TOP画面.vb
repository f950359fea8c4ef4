' Drives the billing top screen through one client form: the constructor hides controls, hooks the
' form's VisibleChanged, hands the form to Run and flags loading as complete. On program start all
' controls are shown and a background is chosen by mode and edition. Form visibility then toggles
' the category list, while validation always passes and no data object is supplied.
Imports FCLib

''' <summary>
''' 請求に使っているクラス
''' </summary>
''' <remarks></remarks>
Public Class c請求_TOP画面
    Inherits c画面_基本_XXリストなし

    Private WithEvents クライアントForm As New fV4請求_TOP画面
#Region "実装"
    Public Sub New()
        Me.初期処理前_コントロール非表示()
        AddHandler_Sub()

        ' The form is handed to Run before the load-complete flag is set, so Run holds the form by
        ' the time the flag is True.
        Run.クライアントForm = Me.クライアントForm                                          'Run.vbに結果を渡す
        Run.クライアントFormLoadCompeted = True                                             'ロード終了に結果を格納
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()

        Me.初期処理前_コントロール全表示(Nothing)

        ' In home-care mode only the home-care panel is brought forward; the feature-description
        ' picture keeps whatever image it already has.
        If fc.Is居宅支援モード Then
            クライアントForm.zBase背景_居宅支援.BringToFront()
        Else
            With クライアントForm.pic背景_機能説明
                .Dock = DockStyle.Fill
                .BringToFront()
            End With
            '#5143　新パターンである場合R7のサイズ変更に対応する
            If PropIni.IsDebug_TOP画面_新パターン Then
                With クライアントForm
                    If fc.Is老健版 OrElse fc.Is介護医療院版 Then
                        .pic背景_機能説明.Image = My.Resources.BK_施設_R7_請求管理_機能説明
                    ElseIf fc.Is特養版 Then
                        .pic背景_機能説明.Image = My.Resources.S7_New背景_施設系_請求管理_機能説明
                    ElseIf fc.Is生活介護版 Then
                        If (fc.Is生活介護_ワイド版) Then
                            .pic背景_機能説明.Image = My.Resources.S6_生活介護ワイド版用_請求管理
                        Else
                            .pic背景_機能説明.Image = My.Resources.S7_New背景_施設系_請求管理_機能説明
                        End If
                    End If
                End With
            Else
                ' With the flag off, only the wide 生活介護 edition has its image replaced.
                If fc.Is生活介護_ワイド版 Then
                    クライアントForm.pic背景_機能説明.Image = My.Resources.S6_生活介護ワイド版用_請求管理
                End If
            End If
        End If


    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' This screen has no backing data object, so callers receive Nothing.
        Return Nothing

    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
#End Region

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Always True, whatever isNew is, so saving never fails validation here.
        Return True
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        '仮想eventなので処理することを代用
        If Me.クライアントForm Is Nothing Then
            ' 何もしない
        ElseIf Me.クライアントForm.Visible Then
            ' Shows the category list while the form is visible and hides it when the form is
            ' hidden.
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub AddHandler_Sub()
        ' Registered in the constructor, so the list follows the form's visibility from the first
        ' show onward.
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
    End Sub


#Region "カテゴリ別 共通リスト関連 共通処理"
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

#End Region

#Region "カテゴリ別 共通リスト関連 共通処理"
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
    End Sub
#End Region

End Class
