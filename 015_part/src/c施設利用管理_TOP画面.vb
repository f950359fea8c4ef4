' Shows a facility-use management top screen that switches between a function-description page and
' a statistics page with inquiry counts drawn as pie charts. The constructor builds the form,
' stacks the two base panels at the same size and position, styles the two page buttons, wires
' handlers and registers the form with Run. The program-start override tallies the inquiry table
' and then shows the page held in Run.PageNo. dispPage sets the button states and stacking order,
' and showPage fills the labels and charts only for page 0. The counts sit in public fields that
' are filled only at program start, so switching pages redraws the stored values.
Imports FCLib

Public Class c施設利用管理_TOP画面
    Inherits c画面_基本_XXリストなし

    Private WithEvents クライアントForm As f施設利用管理_TOP画面

    ''' <summary>
    ''' Filled by Sum合計_施設_問合せ情報 through ByRef arguments and read by showPage.
    ''' </summary>
    Public 人数_電話 As Integer
    Public 人数_来所 As Integer
    Public 人数_その他 As Integer
    Public 人数_要回答 As Integer
    Public 人数_処理済 As Integer

    Public Sub New()

        クライアントForm = New f施設利用管理_TOP画面
        初期処理前_コントロール非表示()

        With クライアントForm

            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)

            .zBase統計情報.Width = 1020
            .zBase統計情報.Height = 667
            .zBase統計情報.Top = 0
            .zBase統計情報.Left = 0

            ' The description panel copies the statistics panel's bounds so the two overlap
            ' exactly, and dispPage picks the visible one by changing their stacking order.
            .zBase機能説明.Width = .zBase統計情報.Width
            .zBase機能説明.Height = .zBase統計情報.Height
            .zBase機能説明.Top = .zBase統計情報.Top
            .zBase機能説明.Left = .zBase統計情報.Left

            ''機能説明の背景色は選択中の色に合わせる
            With .btn表示内容_機能説明
                ' Disabled colours are copied from the selected colours because dispPage disables
                ' the button of the page on screen, and that button should look selected rather
                ' than greyed.
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With
            ''統計情報は統計情報を閲覧できるユーザのみ表示
            With .btn表示内容_統計情報
                If PropRes.IsUser統計情報_アセスメント Then
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                Else
                    ' Users without statistics rights get a disabled button, and PageNo is forced
                    ' to 1 so the description page opens at start.
                    .Enabled = False
                    Run.PageNo = 1
                End If
            End With
        End With
        Me.AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True


        MyBase.CreateControlList()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        Me.calc統計情報()
        Me.dispPage(Run.PageNo)

        初期処理前_コントロール全表示(Nothing)
    End Sub

#Region "実績情報を集計"

    Private Sub calc統計情報()
        Sum合計_施設_問合せ情報(人数_電話, 人数_来所, 人数_その他, 人数_要回答, 人数_処理済)
    End Sub

    ''' <summary>
    ''' Counts the inquiries by contact type (電話, 来所, the rest as その他) and by result: replies
    ''' still pending (要回答 and not 処理済) and 処理済.
    ''' </summary>
    Private Sub Sum合計_施設_問合せ情報(ByRef 電話 As Integer, ByRef 来所 As Integer, ByRef その他 As Integer, ByRef 要回答 As Integer, ByRef 処理済 As Integer)
        電話 = 0 : 来所 = 0 : その他 = 0 : 要回答 = 0 : 処理済 = 0
        ' Each row falls into exactly one contact branch, so 電話 + 来所 + その他 always equals the row
        ' count.
        For Each d As cデータ_施設利用管理_問合せ In cデータ_基本.MakeList(Of cデータ_施設利用管理_問合せ)(mV4_Ado.TBL_施設_問合せ, "")
            Select Case d.連絡区分
                Case "電話" : 電話 += 1
                Case "来所" : 来所 += 1
                Case Else : その他 += 1
            End Select
            ' 処理済 wins over 要回答. For example, rows (処理済, 要回答), (要回答 only) and (neither) give 処理済 =
            ' 1 and 要回答 = 1, and the third row is in neither count. The result chart's total can
            ' therefore be lower than the contact total.
            If d.処理済 Then
                処理済 += 1
            ElseIf d.要回答 Then
                要回答 += 1
            End If
        Next
    End Sub
#End Region


    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Runs on VisibleChanged and shows the category list while the form is visible and hides it
    ''' otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub


#Region "ハンドル追加(自動)"
    Private Sub AddHandler_Sub()

        With クライアントForm

            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            ''機能説明or統計情報
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_統計情報._MyClick, AddressOf クライアントForm_btn統計情報Click


        End With

    End Sub
#End Region

    Private Sub クライアントForm_btn機能説明Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Page 1 is the description page and page 0 is the statistics page.
        Run.PageNo = 1
        Me.dispPage(Run.PageNo)
    End Sub

    Private Sub クライアントForm_btn統計情報Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.PageNo = 0
        Me.dispPage(Run.PageNo)
    End Sub

    Private Sub dispPage(ByVal pNo As Integer)

        With クライアントForm
            ' The button of the chosen page is disabled so a second click does nothing. On page 1
            ' the statistics button is re-enabled only for users with statistics rights.
            Select Case pNo
                Case 0
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With

                    If PropIni.IsDebug_TOP画面_新パターン Then
                        .PictureBox5.Image = My.Resources.S2_New背景_施設系_施設利用管理
                    End If
                    ' Sending the description panel back leaves the statistics panel on top.
                    .zBase機能説明.SendToBack()

                Case 1
                    With .btn表示内容_統計情報
                        ._MyIs選択状態 = False
                        .Enabled = PropRes.IsUser統計情報_アセスメント
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    .zBase統計情報.SendToBack()

                    If PropIni.IsDebug_TOP画面_新パターン Then

                        ' Edition flags choose the background only when the new-pattern debug flag
                        ' is on. Otherwise only the wide edition gets its own image.
                        If fc.Is老健版 OrElse
                            fc.Is介護医療院版 Then
                            .pic背景_機能説明.Image = My.Resources.BK_施設_R2_施設利用管理_機能説明

                        ElseIf fc.Is特養版 Then
                            .pic背景_機能説明.Image = My.Resources.S2_New背景_施設系_施設利用管理_機能説明

                        ElseIf fc.Is生活介護版 Then
                            If fc.Is生活介護_ワイド版 Then
                                .pic背景_機能説明.Image = My.Resources.S2_生活介護ワイド版用_施設利用管理
                            Else
                                .pic背景_機能説明.Image = My.Resources.S2_New背景_施設系_施設利用管理_機能説明
                            End If
                        End If
                    ElseIf fc.Is生活介護_ワイド版 Then
                        .pic背景_機能説明.Image = My.Resources.S2_生活介護ワイド版用_施設利用管理
                    End If
                    .pic背景_機能説明.BringToFront()

            End Select
            ' Raises the buttons' container after the panel reorder so the buttons stay above
            ' whichever panel is in front.
            .btn表示内容_機能説明.Parent.BringToFront()
            Me.showPage(pNo)
        End With
    End Sub
    Private Sub showPage(ByVal pNo As Integer)
        With クライアントForm
            If pNo = 0 Then
                .lbl総合計.Visible = True
                ' The total is the sum of the three contact counts, for example 5 + 3 + 2 = 10,
                ' and it is passed with the format "#,##0" and the suffix " 件".
                .lbl総合計.Text = c統計情報.EditNum(人数_電話 + 人数_来所 + 人数_その他, "#,##0", " 件")
                ' The count, colour and label arrays line up by index, so entry i of each
                ' describes the same slice.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_施設_問合せ_方法, New Integer() {人数_電話, 人数_来所, 人数_その他}, New Label() {.Label58, .Label56, .Label54}, New Color() {.Panel5.BackColor, .Panel6.BackColor, .Panel7.BackColor}, New Label() {.Label66, .Label64, .Label62}, "", "")
                c統計情報.Draw円グラフと統計情報(.My円グラフ_施設_問合せ_対応結果, New Integer() {人数_処理済, 人数_要回答}, New Label() {.Label95, .Label93}, New Color() {.Panel20.BackColor, .Panel21.BackColor}, New Label() {.Label97, .Label101}, "", "")
            End If
        End With
    End Sub


    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
    End Sub

End Class
