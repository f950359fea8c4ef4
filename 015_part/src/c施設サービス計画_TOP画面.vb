' Builds the service-plan top screen: it wraps an f施設サービス計画_TOP画面 form, sizes two overlapping
' panels (statistics and function description) to the same rectangle, and switches between them
' with two buttons. The constructor lays out the form, picks the background for the running mode
' and wires handlers. クライアントForm_Myプログラム開始 then runs calc統計情報 and shows the page in Run.PageNo.
' The public count fields are shared state: calc統計情報 passes them to c統計情報 routines, and showPage
' reads them back into labels and pie charts. Page 0 is the statistics page and page 1 the
' description page; only page 0 fills any values.
Partial Public Class c施設サービス計画_TOP画面
    Inherits c画面_基本_XXリストなし

    Public 人数_要介護 As Integer
    Public 人数_要支援 As Integer
    Public 人数_不明 As Integer

    Public 人数_1ヶ月_モニタリング_今月未作成_前月作成済み As Integer
    Public 人数_1ヶ月_モニタリング_今月_前月ともに作成済み As Integer
    Public 人数_1ヶ月_モニタリング_前々月以前に作成 As Integer
    Public 人数_1ヶ月_モニタリング_データなし As Integer

    Public 人数_支援経過記録_今月未作成_前月作成済み As Integer
    Public 人数_支援経過記録_今月_前月ともに作成済み As Integer
    Public 人数_支援経過記録_前々月以前に作成 As Integer
    Public 人数_支援経過記録_データなし As Integer

    Public 人数_3ヶ月_予防サービス計画書_1ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_2ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_3ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_4ヶ月未満 As Integer
    Public 人数_3ヶ月_予防サービス計画書_4ヶ月以上 As Integer
    Public 人数_3ヶ月_予防サービス計画書_データなし As Integer

    Public 人数_6ヶ月_居宅サービス計画書_4ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_5ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_6ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_7ヶ月未満 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_7ヶ月以上 As Integer
    Public 人数_6ヶ月_居宅サービス計画書_データなし As Integer

    Public 人数_居宅_簡易版 As Integer
    Public 人数_居宅_ガイドライン As Integer
    Public 人数_居宅_混在 As Integer
    Public 人数_居宅_なし As Integer

    Public 人数_アセスメント作成経過状況_4ヶ月未満 As Integer
    Public 人数_アセスメント作成経過状況_5ヶ月未満 As Integer
    Public 人数_アセスメント作成経過状況_6ヶ月未満 As Integer
    Public 人数_アセスメント作成経過状況_7ヶ月未満 As Integer
    Public 人数_アセスメント作成経過状況_7ヶ月以上 As Integer
    Public 人数_アセスメント作成経過状況_データなし As Integer

    ''' <summary>
    ''' Declared WithEvents but subscribed through AddHandler_Sub. Set to Nothing by
    ''' クライアントForm_Nothing, which is why the VisibleChanged handler checks for Nothing first.
    ''' </summary>
    Dim WithEvents クライアントForm As f施設サービス計画_TOP画面

    Public Sub New()
        クライアントForm = New f施設サービス計画_TOP画面

        ' Controls stay hidden until クライアントForm_Myプログラム開始 has computed the counts and drawn the
        ' page. It then calls 初期処理前_コントロール全表示 to show them.
        Me.初期処理前_コントロール非表示()

        Dim list As List(Of cItemData)

        With クライアントForm

            ' Both base panels get identical size and position. dispPage can then reveal one page
            ' just by sending the other panel to the back, with no visibility toggling.
            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)
            .zBase統計情報.Width = 1020
            .zBase統計情報.Height = 667
            .zBase統計情報.Top = 0
            .zBase統計情報.Left = 0
            .zBase機能説明.Width = .zBase統計情報.Width
            .zBase機能説明.Height = .zBase統計情報.Height
            .zBase機能説明.Top = .zBase統計情報.Top
            .zBase機能説明.Left = .zBase統計情報.Left

            ' Only one background panel is brought forward and docked to fill, chosen by mode. In
            ' service-provision mode, the 生活介護 edition also swaps that panel's image.
            If FCLib.fc.Is居宅支援モード Then
                .zBase背景_居宅支援.BringToFront()
                .zBase背景_居宅支援.Dock = System.Windows.Forms.DockStyle.Fill
            Else
                .zBase背景_サービス提供.BringToFront()
                .zBase背景_サービス提供.Dock = System.Windows.Forms.DockStyle.Fill
                If FCLib.fc.Is生活介護版 Then
                    .zBase背景_サービス提供.Image = Global.施設版.My.Resources.Resources.S3_生活介護ワイド版用_サービス計画
                End If
            End If

            ' dispPage disables whichever page button is currently selected. Copying the selected
            ' colours into the disabled colours makes a disabled button look selected rather than
            ' greyed out.
            With .btn表示内容_機能説明
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With

            With .btn表示内容_設定現況
                ' Users without the 設定現況 permission get a permanently disabled statistics button.
                ' Run.PageNo is forced to 1, so the screen opens on the description page instead
                ' of statistics they may not see.
                If FCLib.PropRes.IsUser設定現況_サービス計画 Then
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                Else
                    .Enabled = False
                    Run.PageNo = 1
                End If
            End With

        End With

        Me.AddHandler_Sub()

        ' Handlers are attached before the form is published to Run and marked as loaded, so any
        ' visibility change after this point already reaches クライアントForm_最小化.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        list = MyBase.CreateControlList()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Counts must be computed before dispPage, because showPage reads the fields directly.
        ' Drawing first would show whatever values the fields held before.
        Call Me.calc統計情報()
        dispPage(Run.PageNo)
        Me.初期処理前_コントロール全表示(Nothing)
    End Sub

    Private Sub calc統計情報()

        ' Today's date is passed in, so the care-level split reflects the current day. The three
        ' counts come back in 要支援, 要介護, 不明 order.
        c統計情報.Sum合計_利用者要介護度ごと(FCLib.fc.d日付関係.当日(False), 人数_要支援, 人数_要介護, 人数_不明)

        ' Argument order matters: monitoring, support-record, 3-month and 6-month bands in a fixed
        ' positional sequence, closed by a literal 0. Reordering would silently swap bands.
        c統計情報.Sum合計_サービス計画書(人数_1ヶ月_モニタリング_今月未作成_前月作成済み,
                                   人数_1ヶ月_モニタリング_今月_前月ともに作成済み,
                                   人数_1ヶ月_モニタリング_前々月以前に作成,
                                   人数_1ヶ月_モニタリング_データなし,
                                   人数_支援経過記録_今月未作成_前月作成済み,
                                   人数_支援経過記録_今月_前月ともに作成済み,
                                   人数_支援経過記録_前々月以前に作成,
                                   人数_支援経過記録_データなし,
                                   人数_3ヶ月_予防サービス計画書_1ヶ月未満,
                                   人数_3ヶ月_予防サービス計画書_2ヶ月未満,
                                   人数_3ヶ月_予防サービス計画書_3ヶ月未満,
                                   人数_3ヶ月_予防サービス計画書_4ヶ月未満,
                                   人数_3ヶ月_予防サービス計画書_4ヶ月以上,
                                   人数_3ヶ月_予防サービス計画書_データなし,
                                   人数_6ヶ月_居宅サービス計画書_4ヶ月未満,
                                   人数_6ヶ月_居宅サービス計画書_5ヶ月未満,
                                   人数_6ヶ月_居宅サービス計画書_6ヶ月未満,
                                   人数_6ヶ月_居宅サービス計画書_7ヶ月未満,
                                   人数_6ヶ月_居宅サービス計画書_7ヶ月以上,
                                   人数_6ヶ月_居宅サービス計画書_データなし,
                                   0)

        ' Passes the four assessment-type counts followed by the six elapsed-time bands.
        c統計情報.Sum合計_アセスメント(人数_居宅_簡易版,
                               人数_居宅_ガイドライン,
                               人数_居宅_混在,
                               人数_居宅_なし,
                               人数_アセスメント作成経過状況_4ヶ月未満,
                               人数_アセスメント作成経過状況_5ヶ月未満,
                               人数_アセスメント作成経過状況_6ヶ月未満,
                               人数_アセスメント作成経過状況_7ヶ月未満,
                               人数_アセスメント作成経過状況_7ヶ月以上,
                               人数_アセスメント作成経過状況_データなし)

    End Sub

    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing

    End Sub

    ''' <summary>
    ''' The screen edits no record, so it supplies no data object.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本

        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' With nothing to edit there is nothing to validate, so the check always passes.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Keeps the category common list in step with the form. It is shown while the form is visible
    ''' and hidden otherwise, for example when the form is minimised or closed.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub AddHandler_Sub()

        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_設定現況._MyClick, AddressOf クライアントForm_btn設定現況Click
        End With

    End Sub

    Private Sub クライアントForm_btn機能説明Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Page 1 is the function-description page.
        Run.PageNo = 1
        dispPage(Run.PageNo)
    End Sub

    Private Sub クライアントForm_btn設定現況Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Page 0 is the statistics page. This button is reachable only while enabled, so users
        ' without the permission never get here.
        Run.PageNo = 0
        dispPage(Run.PageNo)
    End Sub

    ''' <summary>
    ''' Swaps button states and panel order for pNo 0 or 1, then fills values through showPage. Any
    ''' other number changes no buttons or panels; showPage also ignores it.
    ''' </summary>
    Private Sub dispPage(ByVal pNo As Integer)

        With クライアントForm
            Select Case pNo
                Case 0
                    With .btn表示内容_設定現況
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = False
                        .Enabled = True
                        .Refresh()
                    End With
                    .zBase機能説明.SendToBack()
                Case 1
                    With .btn表示内容_設定現況
                        ._MyIs選択状態 = False
                        ' The statistics button becomes clickable again only if the user holds the
                        ' permission. This matches the constructor's rule.
                        .Enabled = FCLib.PropRes.IsUser設定現況_サービス計画
                        .Refresh()

                    End With
                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With
                    .zBase統計情報.SendToBack()
            End Select
            showPage(pNo)
        End With

    End Sub

    Private Sub showPage(ByVal pNo As Integer)

        With クライアントForm
            If pNo = 0 Then

                ' 要支援 has no label of its own here but is still part of the total. For example, 3
                ' 要支援 + 10 要介護 + 2 不明 gives 15 名. The pattern "#,##0" adds thousands grouping, so
                ' 1205 would read 1,205 名.
                .lbl要介護合計.Text = c統計情報.EditNum(人数_要介護, "#,##0", " 名")
                .lbl不明合計.Text = c統計情報.EditNum(人数_不明, "#,##0", " 名")
                .lbl総合計.Text = c統計情報.EditNum(人数_要支援 + 人数_要介護 + 人数_不明, "#,##0", " 名")

                ' The four arrays are parallel: count i is drawn with colour i and described by
                ' the two labels at position i. Every array must keep the same length and order.
                ' The 今月・前月 both-created count comes first here, even though calc統計情報 passes it
                ' second.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_支援経過記録, _
                                              New Integer() {人数_支援経過記録_今月_前月ともに作成済み, _
                                                                人数_支援経過記録_今月未作成_前月作成済み, 人数_支援経過記録_前々月以前に作成, 人数_支援経過記録_データなし}, _
                                              New Label() {.Label7, .Label75, .Label68, .Label17}, _
                                              New Color() {.Panel2.BackColor, .Panel16.BackColor, .Panel15.BackColor, .Panel24.BackColor}, _
                                              New Label() {.Label9, .Label77, .Label70, .Label30}, _
                                              "", "")

                ' Despite the chart's name, it is fed the six 居宅サービス計画書 bands from under 4 months
                ' to 7 months or more, plus no data. Inside the With, `Me.クライアントForm.Label99` and
                ' `.Label99` refer to the same control.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_居宅サービス計画書_3ヶ月, _
                                              New Integer() {人数_6ヶ月_居宅サービス計画書_4ヶ月未満, _
                                                                人数_6ヶ月_居宅サービス計画書_5ヶ月未満, _
                                                                人数_6ヶ月_居宅サービス計画書_6ヶ月未満, _
                                                                人数_6ヶ月_居宅サービス計画書_7ヶ月未満, _
                                                                人数_6ヶ月_居宅サービス計画書_7ヶ月以上, _
                                                                人数_6ヶ月_居宅サービス計画書_データなし}, _
                                              New Label() {.Label95, .Label93, .Label91, .Label89, .Label3, .Label83}, _
                                              New Color() {.Panel20.BackColor, .Panel21.BackColor, .Panel22.BackColor, .Panel23.BackColor, .Panel10.BackColor, .Panel19.BackColor}, _
                                              New Label() {.Label97, .Label101, Me.クライアントForm.Label99, Me.クライアントForm.Label103, Me.クライアントForm.Label12, Me.クライアントForm.Label86}, _
                                              "", "")

                ' Draws the six assessment elapsed-time bands in the same parallel-array layout.
                ' The assessment-type counts (簡易版, ガイドライン and so on) computed earlier are not
                ' shown on this page.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_作成経過状況, _
                                              New Integer() {人数_アセスメント作成経過状況_4ヶ月未満, _
                                                                人数_アセスメント作成経過状況_5ヶ月未満, _
                                                                人数_アセスメント作成経過状況_6ヶ月未満, _
                                                                人数_アセスメント作成経過状況_7ヶ月未満, _
                                                                人数_アセスメント作成経過状況_7ヶ月以上, _
                                                                人数_アセスメント作成経過状況_データなし}, _
                                              New Label() {.Label39, .Label37, .Label31, .Label27, .Label13, .Label21}, _
                                              New Color() {.Panel7.BackColor, .Panel8.BackColor, .Panel9.BackColor, .Panel11.BackColor, .Panel5.BackColor, .Panel6.BackColor}, _
                                              New Label() {.Label41, .Label45, .Label43, .Label47, .Label15, .Label24}, _
                                              "", "")
            End If
        End With

    End Sub

    ''' <summary>
    ''' The category list plays no part in this screen. Its refresh, clicking and click hooks do
    ''' nothing here, so selecting an insurer changes nothing on this page.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
    End Sub

End Class
