''' <summary>
''' Drives the care-records top screen. It builds the client form and lays out three overlapping
''' panels (設定現況, 統計情報, 機能説明), then switches between them through Run.PageNo and dispPage. The page
''' buttons, the service-type button and the target-month combo all lead into dispPage. dispPage
''' first recomputes the chosen page's figures into the class's count fields, then calls showPage to
''' write those fields into labels and pie charts. calc統計情報_設定現況ページ walks the month's
''' unit-management rows user by user to classify users and offices, while calc統計情報_統計情報ページ totals
''' care levels, household types and workload for the chosen month and for the same month a year
''' earlier. The constructor fixes the starting page from the user's permissions and wires the
''' handlers, and クライアントForm_Myプログラム開始 then draws that page.
''' </summary>
Public Class cケア実績_TOP画面
    Inherits c画面_基本_XXリストなし

    Private 全利用者数 As Integer ' 左パネルの[全利用者数]注意！ここはフラグ数ではなく利用者数！
    Public 人数_確定 As Integer   ' 左パネルの[人数][状態:確定]注意！ここは利用者数ではなくフラグ数
    Public 人数_暫定 As Integer   ' 左パネルの[人数][状態:暫定]注意！ここは利用者数ではなくフラグ数
    Public 人数_未作成 As Integer ' 左パネルの[人数][状態:未作成]注意！ここは利用者数ではなくフラグ数

    Private 実績暫定利用者数 As Integer         ' 左パネルの[人数][状態:暫定]利用者数
    Private 実績確定利用者数 As Integer         ' 左パネルの[人数][状態:確定]利用者数
    Private 実績データなし利用者数 As Integer   ' 左パネルの[人数][状態:データなし]利用者数

    Private 全チェック利用者数 As Integer   ' 左パネルの[人数][状態:全チェック]人数（利用者数）
    Private 一部チェック利用者数 As Integer ' 左パネルの[人数][状態:一部チェック]人数（利用者数）
    Private チェックなし利用者数 As Integer ' 左パネルの[人数][状態:チェックなし]人数（利用者数）
    Private チェック状況データなし利用者数 As Integer   ' 左パネルの[人数][状態:データなし]人数（利用者数）

    Private 全事業所数 As Integer   ' 左パネルの[人数][状態:全事業所数] 人数（事業所数）
    Private 未報告件数 As Integer   ' 左パネルの[人数][状態:未報告件数]件数
    ''' <summary>
    ''' Together with 未報告件数 and 報告完了件数, counts offices by report status; calc統計情報_設定現況ページ resets and
    ''' fills all three, and showPage draws them as the office pie on page 0.
    ''' </summary>
    Private 一部報告件数 As Integer
    Private 報告完了件数 As Integer

    Private 基準年月_全利用者数 As Integer   ' 右パネルの[基準年月][世帯類型比率][全利用者数](＝男性＋女性)
    Private 前年同月_全利用者数 As Integer   ' 右パネルの[前年同月][世帯類型比率][全利用者数](＝男性＋女性)

    Private 給付管理延べ件数 As Double   ' 右パネルの[件数][給付管理延べ件数]
    ''' <summary>
    ''' Receives values from both Sum合計_ケアマネごと and Sum合計_申請区分ごと in calc統計情報_統計情報ページ, and is passed
    ''' with 給付管理延べ件数 to Calc支援費_取り扱い件数.
    ''' </summary>
    Private 勤務延べ時間数 As Double
    ''' <summary>
    ''' Filled by Sum合計_申請区分ごと and shown with two decimals on the statistics page.
    ''' </summary>
    Private 常勤換算算定員数 As Double
    Private 平均給付管理件数 As Double   ' 右パネルの[人数][平均給付管理]件数

    Private 人数_ひとり暮らし As Integer                    ' 右パネルの[人数][世帯類型][ひとり暮らし]
    Private 人数_夫婦のみ世帯 As Integer                    ' 右パネルの[人数][世帯類型][夫婦のみ世帯]
    Private 人数_その他家族と同居など As Integer            ' 右パネルの[人数][世帯類型][その他家族と同居など]
    Private 人数_未設定 As Integer                          ' 右パネルの[人数][世帯類型][未設定]
    Private 基準年月_人数_要介護合計 As Integer            ' 右パネルの[基準年月][人数][要介護合計]
    Private 基準年月_男性人数_要支援1 As Integer           ' 右パネルの[基準年月][人数][要支援１][男性]
    Private 基準年月_男性人数_要支援2 As Integer           ' 右パネルの[基準年月][人数][要支援２][男性]
    Private 基準年月_男性人数_経過介護 As Integer          ' 右パネルの[基準年月][人数][経過介護][男性]
    Private 基準年月_男性人数_要介護1 As Integer           ' 右パネルの[基準年月][人数][要介護１][男性]
    Private 基準年月_男性人数_要介護2 As Integer           ' 右パネルの[基準年月][人数][要介護２][男性]
    Private 基準年月_男性人数_要介護3 As Integer           ' 右パネルの[基準年月][人数][要介護３][男性]
    Private 基準年月_男性人数_要介護4 As Integer           ' 右パネルの[基準年月][人数][要介護４][男性]
    Private 基準年月_男性人数_要介護5 As Integer           ' 右パネルの[基準年月][人数][要介護５][男性]
    Private 基準年月_女性人数_要支援1 As Integer           ' 右パネルの[基準年月][人数][要支援１][女性]
    Private 基準年月_女性人数_要支援2 As Integer           ' 右パネルの[基準年月][人数][要支援２][女性]
    Private 基準年月_女性人数_経過介護 As Integer          ' 右パネルの[基準年月][人数][経過介護][女性]
    Private 基準年月_女性人数_要介護1 As Integer           ' 右パネルの[基準年月][人数][要介護１][女性]
    Private 基準年月_女性人数_要介護2 As Integer           ' 右パネルの[基準年月][人数][要介護２][女性]
    Private 基準年月_女性人数_要介護3 As Integer           ' 右パネルの[基準年月][人数][要介護３][女性]
    Private 基準年月_女性人数_要介護4 As Integer           ' 右パネルの[基準年月][人数][要介護４][女性]
    Private 基準年月_女性人数_要介護5 As Integer           ' 右パネルの[基準年月][人数][要介護５][女性]
    Private 前年同月_人数_要介護合計 As Integer            ' 右パネルの[前年同月][人数][要介護合計]
    Private 前年同月_男性人数_要支援1 As Integer           ' 右パネルの[前年同月][人数][要支援１][男性]
    Private 前年同月_男性人数_要支援2 As Integer           ' 右パネルの[前年同月][人数][要支援２][男性]
    Private 前年同月_男性人数_経過介護 As Integer          ' 右パネルの[前年同月][人数][経過介護][男性]
    Private 前年同月_男性人数_要介護1 As Integer           ' 右パネルの[前年同月][人数][要介護１][男性]
    Private 前年同月_男性人数_要介護2 As Integer           ' 右パネルの[前年同月][人数][要介護２][男性]
    Private 前年同月_男性人数_要介護3 As Integer           ' 右パネルの[前年同月][人数][要介護３][男性]
    Private 前年同月_男性人数_要介護4 As Integer           ' 右パネルの[前年同月][人数][要介護４][男性]
    Private 前年同月_男性人数_要介護5 As Integer           ' 右パネルの[前年同月][人数][要介護５][男性]
    Private 前年同月_女性人数_要支援1 As Integer           ' 右パネルの[前年同月][人数][要支援１][女性]
    Private 前年同月_女性人数_要支援2 As Integer           ' 右パネルの[前年同月][人数][要支援２][女性]
    Private 前年同月_女性人数_経過介護 As Integer          ' 右パネルの[前年同月][人数][経過介護][女性]
    Private 前年同月_女性人数_要介護1 As Integer           ' 右パネルの[前年同月][人数][要介護１][女性]
    Private 前年同月_女性人数_要介護2 As Integer           ' 右パネルの[前年同月][人数][要介護２][女性]
    Private 前年同月_女性人数_要介護3 As Integer           ' 右パネルの[前年同月][人数][要介護３][女性]
    Private 前年同月_女性人数_要介護4 As Integer           ' 右パネルの[前年同月][人数][要介護４][女性]
    Private 前年同月_女性人数_要介護5 As Integer           ' 右パネルの[前年同月][人数][要介護５][女性]

    ''' <summary>
    ''' Cleared and refilled by calc統計情報_設定現況ページ and passed to the list builders in
    ''' calc統計情報_統計情報ページ; the Sum合計 helpers read from it, so it must be built for the wanted month
    ''' before they run.
    ''' </summary>
    Public CareManagerList As New List(Of c統計情報.cCareManager)   ' デバッグでも使う。

    ''' <summary>
    ''' Per-office tallies for the settings-status page, recreated empty on each run of
    ''' calc統計情報_設定現況ページ; its Count becomes 全事業所数. In support mode entries come from each row's
    ''' FK_事業所 and use Total and Ari; in provision mode they come from the office number looked up
    ''' from the user's insurer info and use the two Is提供モード flags.
    ''' </summary>
    Private m事業所集計リスト As List(Of c統計情報.cJigyosyo_Data)

    ' クライアントフォーム
    Private WithEvents クライアントForm As fケア実績_TOP画面


    '****************************************************************************************************************************************************************
    Public Sub New()
        クライアントForm = New fケア実績_TOP画面
        初期処理前_コントロール非表示()

        With クライアントForm
            .zBase基準年月.Top = 120
            .zBase基準年月.Left = 100

            '************************************************************************************************
            .zBase設定現況.Width = 1020
            .zBase設定現況.Height = 667
            .zBase設定現況.Top = 0
            .zBase設定現況.Left = 0
            c統計情報.Clear数値項目_デザイン値(.zBase設定現況)

            ' The description and statistics panels copy the settings panel's size and position so
            ' all three overlap exactly; dispPage switches pages only by z-order, never by moving
            ' or resizing them.
            .zBase機能説明.Width = .zBase設定現況.Width
            .zBase機能説明.Height = .zBase設定現況.Height
            .zBase機能説明.Top = .zBase設定現況.Top
            .zBase機能説明.Left = .zBase設定現況.Left

            '************************************************************************************************

            .zBase統計情報.Width = .zBase設定現況.Width
            .zBase統計情報.Height = .zBase設定現況.Height
            .zBase統計情報.Top = .zBase設定現況.Top
            .zBase統計情報.Left = .zBase設定現況.Left
            c統計情報.Clear数値項目_デザイン値(.zBase統計情報)

            With .btn表示内容_機能説明
                ' Disabled colours are copied from the selected colours because dispPage disables
                ' the button of the page being shown; without this the current page's button would
                ' look greyed out instead of selected.
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With

            With .btn表示内容_設定現況
                ' A user without permission for this page gets a disabled button, and Run.PageNo
                ' is forced to 2 so the first page drawn is 機能説明 rather than a page the user may
                ' not open.
                If FCLib.PropRes.IsUser設定現況_スケジュール実績 Then
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                Else
                    .Enabled = False
                    Run.PageNo = 2
                End If
            End With
            With .btn表示内容_統計情報
                If FCLib.PropRes.IsUser統計情報_スケジュール実績 Then
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                Else
                    .Enabled = False
                    Run.PageNo = 2
                End If
            End With

            .zBaseサービス種類.Visible = False

            'サービス提供モード・介護施設でチェンジする
            If FCLib.fc.Is施設系 Then
                .lbl暫定状態.Text = "請求対象外"

                .Label27.Visible = False
                .My円グラフ_利用者実施チェック状況.Visible = False
                .Panel39.Visible = False
                If FCLib.fc.Is生活介護版 Then
                    .grp事業所状況.Visible = False
                End If
                If Not FCLib.fc.Is生活介護版 Then
                    .grp介護支援専門員１人当たりの平均給付管理件数.Visible = False

                    ' The office group's top moves down by GAP (20) and its height shrinks by the
                    ' same amount so its bottom edge stays put, while its label, pie chart and
                    ' ratio panel move up by GAP to offset the shift.
                    Const GAP = 20
                    With .grp事業所状況
                        .Top += GAP
                        .Height -= GAP
                    End With
                    With .lbl提供事業所実績報告確認状況
                        .Top -= GAP
                    End With
                    .lbl提供事業所実績報告確認状況.Text = "<支援事業所実績報告確認状況>"

                    With .My円グラフ_提供事業所実績報告確認状況
                        .Top -= GAP
                    End With
                    With .zBase事業所状況_割合
                        .Top -= GAP
                    End With

                    .Label25.Text = "（基準年月での居宅介護支援の事業所数）"
                    With .Label25
                        .Left -= 10
                    End With

                    .lbl確定状態.Text = "請求対象"
                    .lbl暫定状態.Text = "請求対象外"
                End If

            End If

        End With
        ' The combo is filled before AddHandler_Sub runs, so a selection change raised while
        ' filling it never reaches クライアントForm_cmb対象年月Click and starts a recalculation during
        ' construction.
        c統計情報.MakeCombo基準年月(クライアントForm.cmb対象年月, 0)


        Call AddHandler_Sub()

        '************************************************************************************************
        Run.クライアントForm = クライアントForm
        ' Run.PageNo, possibly forced to 2 above, is read later when クライアントForm_Myプログラム開始 draws
        ' the first page.
        Run.クライアントFormLoadCompeted = True
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
    End Sub

    ''' <summary>
    ''' Also re-run by the month combo handler, so every month change recomputes and redraws the
    ''' page currently selected in Run.PageNo.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            初期処理前_コントロール全表示(.zBase基準年月, .zBaseサービス種類)

            ' << パフォーマンス >> この処理をしないとforのループしている間に画面が全て表示された
            .Refresh()
            FCLib.fc._DoEvents()

            ' Using disposes the wait-cursor object when dispPage returns, and also when it
            ' throws; the cursor covers only dispPage, which runs the record loops.
            Using New cWaitカーソル(Run.メインフレームForm, True)
                dispPage(Run.PageNo)
            End Using
            .zBase設定現況.Focus()
        End With
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    '****************************************************************************************************************************************************************

    ' 基本データ
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    ' クライアントフォーム
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Hooked to VisibleChanged in AddHandler_Sub: the category common list is shown while this
    ''' form is visible and hidden otherwise; once クライアントForm_Nothing has run, the method does
    ''' nothing.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
        Else
            If クライアントForm.Visible Then
                カテゴリ別共通リスト_通常表示()
            Else
                カテゴリ別共通リスト_非表示()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs once from the constructor; AddHandler attaches another delegate on each call, so a
    ''' second call would make every click and month change redraw twice.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_設定現況._MyClick, AddressOf クライアントForm_btn設定現況Click
            AddHandler .btn表示内容_統計情報._MyClick, AddressOf クライアントForm_btn統計情報Click
            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click
            AddHandler .zBaseサービス種類.btnサービス種類Click, AddressOf クライアントForm_サービス種類ボタン_Click
        End With
    End Sub

    Private Sub クライアントForm_btnヘルパーアサインの起動Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FCLib.fc.aシステム関係.プログラムの起動(FCLib.fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("helper.exe -0 admin -ha4649"), False, Microsoft.VisualBasic.AppWinStyle.NormalFocus)
    End Sub
    Private Sub クライアントForm_cmb対象年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The selected item's 内部キー is converted to a date by FCLib.DateJp.CDate; the shared
        ' selection stores it as the integer year-month from 西暦YM_Int, the same form used in the
        ' SQL filter of calc統計情報_設定現況ページ.
        Dim 基準年月 As Date = FCLib.DateJp.CDate(CType(CType(sender, System.Windows.Forms.ComboBox).SelectedItem, FCLib.cComboData).内部キー)

        mFirstCare_共通情報.Selected基準年月 = FCLib.fc.d日付関係.西暦YM_Int(基準年月)

        m利用者リスト.Select基準年月(基準年月)

        クライアントForm_Myプログラム開始()
    End Sub
    Private Sub クライアントForm_btn機能説明Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Page numbers are 0 for 設定現況, 1 for 統計情報 and 2 for 機能説明; each button stores its page in
        ' Run.PageNo before calling dispPage, because showPage reads Run.PageNo rather than its
        ' argument.
        Run.PageNo = 2
        dispPage(Run.PageNo)
    End Sub
    Private Sub クライアントForm_btn統計情報Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Run.PageNo = 1
        dispPage(Run.PageNo)
    End Sub
    Private Sub クライアントForm_btn設定現況Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Run.PageNo = 0
        dispPage(Run.PageNo)
    End Sub

    ''' <summary>
    ''' Recomputes the chosen page's fields, marks only the shown page's button as selected and
    ''' disabled, reorders the panels, then calls showPage; page 2 computes nothing. The other
    ''' buttons are re-enabled only when the user holds the matching permission, so a forbidden page
    ''' stays unreachable.
    ''' </summary>
    Private Sub dispPage(ByVal pNo As Integer)
        With クライアントForm

            If pNo = 0 Then
                calc統計情報_設定現況ページ()

                .zBase基準年月.Visible = True
                With .btn表示内容_設定現況
                    ._MyIs選択状態 = True
                    .Enabled = False
                    .Refresh()
                End With
                With .btn表示内容_統計情報
                    ._MyIs選択状態 = False
                    .Enabled = FCLib.PropRes.IsUser統計情報_スケジュール実績
                    .Refresh()
                End With
                With .btn表示内容_機能説明
                    ._MyIs選択状態 = False
                    .Enabled = True
                    .Refresh()
                End With
                .zBaseサービス種類.Visible = False
                ' The current page is shown by sending the other two overlapping panels to the
                ' back, not by hiding them.
                .zBase統計情報.SendToBack()
                .zBase機能説明.SendToBack()

            ElseIf pNo = 1 Then
                calc統計情報_統計情報ページ()

                .zBase基準年月.Visible = True
                With .btn表示内容_設定現況
                    ._MyIs選択状態 = False
                    .Enabled = FCLib.PropRes.IsUser設定現況_スケジュール実績
                    .Refresh()
                End With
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
                .zBase設定現況.SendToBack()
                .zBase機能説明.SendToBack()

                ' The service-type selector matters only on the statistics page, whose calculation
                ' reads its _選択済み_サービス種類; the other pages hide it.
                With .zBaseサービス種類
                    .Visible = True
                    .BringToFront()
                    .Top = 120
                    .Left = 700
                End With
                .zBaseサービス種類.Visible = True


            ElseIf pNo = 2 Then
                .zBase基準年月.Visible = False
                With .btn表示内容_設定現況
                    ._MyIs選択状態 = False
                    .Enabled = FCLib.PropRes.IsUser設定現況_スケジュール実績
                    .Refresh()
                End With
                With .btn表示内容_統計情報
                    ._MyIs選択状態 = False
                    .Enabled = FCLib.PropRes.IsUser統計情報_スケジュール実績
                    .Refresh()
                End With
                With .btn表示内容_機能説明
                    ._MyIs選択状態 = True
                    .Enabled = False
                    .Refresh()
                End With
                .zBase統計情報.SendToBack()
                .zBase設定現況.SendToBack()
                .pic背景_機能説明.Visible = True

                ' With the debug flag on, each facility edition gets a background image, and 生活介護
                ' picks the wide or the standard one; with it off, only the wide 生活介護 edition
                ' replaces the image and the others keep the one already on the form.
                If FCLib.PropIni.IsDebug_TOP画面_新パターン Then
                    If FCLib.fc.Is老健版 Then
                        .pic背景_機能説明.Image = My.Resources.BK_施設_R6_実績管理_機能説明
                    ElseIf FCLib.fc.Is特養版 Then
                        .pic背景_機能説明.Image = My.Resources.BK_施設_R6_実績管理_機能説明
                    ElseIf FCLib.fc.Is介護医療院版 Then
                        .pic背景_機能説明.Image = My.Resources.BK_施設_R6_実績管理_機能説明
                    ElseIf FCLib.fc.Is生活介護版 Then
                        If FCLib.fc.Is生活介護_ワイド版 Then
                            .pic背景_機能説明.Image = My.Resources.S5_生活介護ワイド版用_実績管理
                        Else
                            .pic背景_機能説明.Image = My.Resources.BK_施設_R6_実績管理_機能説明
                        End If
                    End If
                Else
                    If FCLib.fc.Is生活介護_ワイド版 Then
                        .pic背景_機能説明.Image = My.Resources.S5_生活介護ワイド版用_実績管理
                    End If
                End If

                .zBaseサービス種類.Visible = False
            End If

            ' showPage runs after the per-page calculation above, so it reads freshly computed
            ' fields.
            showPage(pNo)

            ' Brought to the front last so these two panels stay above whichever page panel was
            ' just reordered.
            .zBase機能ボタン.BringToFront()
            .zBase基準年月.BringToFront()

        End With
    End Sub

    ''' <summary>
    ''' Writes the fields computed by the calc methods into labels and pie charts. It branches on
    ''' Run.PageNo, not on pNo, so callers must keep the two equal; page 2 writes nothing.
    ''' </summary>
    Private Sub showPage(ByVal pNo As Integer)

        Dim BarBackColor As Color = System.Drawing.Color.FromArgb(235, 235, 235)
        Dim 経過介護色 As Color

        With クライアントForm
            If 0 = Run.PageNo Then
                ' On page 0 each pie gets count, label, colour and ratio-label arrays aligned by
                ' index, so the slice order is the order of these arrays.
                .lbl全利用者数.Text = c統計情報.EditNum(全利用者数, "#,##0", "")

                ' 左パネルの[人数][状態:確定]
                c統計情報.Draw円グラフと統計情報(.My円グラフ_実績状態設定状況, New Integer() {実績確定利用者数, 実績暫定利用者数, 実績データなし利用者数}, New Label() {.lbl人数_確定状態, .lbl人数_暫定状態, .lbl人数_設定状況データなし}, New Color() {.panel色_確定状態.BackColor, .panel色_暫定状態.BackColor, .panel色_チェック状況データなし.BackColor}, New Label() {.lbl割合_確定状態, .lbl割合_暫定状態, .lbl割合_設定状況データなし}, "", "")


                ' 左パネルの[人数][状態:全チェック]
                c統計情報.Draw円グラフと統計情報(.My円グラフ_利用者実施チェック状況, New Integer() {全チェック利用者数, 一部チェック利用者数, チェックなし利用者数, チェック状況データなし利用者数}, New Label() {.lbl人数_全チェック, .lbl人数_一部あり, .lbl人数_チェックなし, .lbl人数_チェック状況データなし}, New Color() {.panel色_全チェック.BackColor, .panel色_一部あり.BackColor, .panel色_チェックなし.BackColor, .panel色_チェック状況データなし.BackColor}, New Label() {.lbl割合_全チェック, .lbl割合_一部あり, .lbl割合_チェックなし, .lbl割合_チェック状況データなし}, "", "")


                ' 左パネルの[人数][状態:全事業所数]
                .lbl全事業所数.Text = c統計情報.EditNum(全事業所数, "#,##0", "")
                ' The office pie lists completed, partial and unreported counts in that order;
                ' calc統計情報_設定現況ページ fills all three in support and provision mode.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_提供事業所実績報告確認状況, New Integer() {報告完了件数, 一部報告件数, 未報告件数}, New Label() {.lbl件数_報告完了, .lbl件数_一部報告, .lbl件数_未報告}, New Color() {.panel色_報告完了.BackColor, .panel色_一部報告.BackColor, .panel色_未報告.BackColor}, New Label() {.lbl割合_報告完了, .lbl割合_一部報告, .lbl割合_未報告}, "", "")


            ElseIf 1 = Run.PageNo Then
                前年同月_人数_要介護合計 = 前年同月_男性人数_経過介護 + 前年同月_女性人数_経過介護 + 前年同月_男性人数_要介護1 + 前年同月_女性人数_要介護1 + 前年同月_男性人数_要介護2 + 前年同月_女性人数_要介護2 + 前年同月_男性人数_要介護3 + 前年同月_女性人数_要介護3 + 前年同月_男性人数_要介護4 + 前年同月_女性人数_要介護4 + 前年同月_男性人数_要介護5 + 前年同月_女性人数_要介護5
                ' The care total adds 経過介護 and 要介護1–5 for both sexes and leaves out 要支援1 and 要支援2,
                ' which appear only in the pies and per-sex labels; it is summed here from
                ' whatever the last calc left in the fields.
                .lbl人数_前年同月合計.Text = c統計情報.EditNum(前年同月_人数_要介護合計, "#,##0", "") & " 名"
                基準年月_人数_要介護合計 = 基準年月_男性人数_経過介護 + 基準年月_女性人数_経過介護 + 基準年月_男性人数_要介護1 + 基準年月_女性人数_要介護1 + 基準年月_男性人数_要介護2 + 基準年月_女性人数_要介護2 + 基準年月_男性人数_要介護3 + 基準年月_女性人数_要介護3 + 基準年月_男性人数_要介護4 + 基準年月_女性人数_要介護4 + 基準年月_男性人数_要介護5 + 基準年月_女性人数_要介護5
                .lbl人数_基準年月合計.Text = c統計情報.EditNum(基準年月_人数_要介護合計, "#,##0", "") & " 名"

                '****************************************************
                .lbl給付管理延べ件数.Text = c統計情報.EditPercent(給付管理延べ件数, 2)
                ' EditPercent serves here only as two-decimal number formatting; the four values
                ' come from calc統計情報_統計情報ページ.
                .lbl勤務時間延べ時間数.Text = c統計情報.EditPercent(勤務延べ時間数, 2)
                .lbl常勤換算算定員数.Text = c統計情報.EditPercent(常勤換算算定員数, 2)
                .lbl平均給付管理件数.Text = c統計情報.EditPercent(平均給付管理件数, 2)
                '****************************************************

                If 前年同月_人数_要介護合計 > 0 Then
                    ' Rate against the same month a year earlier. Example: 40 then and 46 now give
                    ' (46 − 40) / 40 * 100 = 15, shown as "+" with EditPercent(15, 1); VB's / on
                    ' Integers returns a Double, so nothing is truncated. Equal totals take the
                    ' "-" branch with 0, and a zero earlier total skips the division.
                    If 基準年月_人数_要介護合計 > 前年同月_人数_要介護合計 Then
                        .lbl割合_比率.Text = "+" & c統計情報.EditPercent((基準年月_人数_要介護合計 - 前年同月_人数_要介護合計) / 前年同月_人数_要介護合計 * 100, 1) & " %"
                    Else
                        .lbl割合_比率.Text = "-" & c統計情報.EditPercent((前年同月_人数_要介護合計 - 基準年月_人数_要介護合計) / 前年同月_人数_要介護合計 * 100, 1) & " %"
                    End If
                Else
                    .lbl割合_比率.Text = " %"
                End If

                '****************************************************
                c統計情報.Draw円グラフと統計情報(.My円グラフ_世帯類型比率, New Integer() {人数_ひとり暮らし, 人数_夫婦のみ世帯, 人数_その他家族と同居など, 人数_未設定}, New Label() {.lbl人数_ひとり暮らし, .lbl人数_夫婦のみ世帯, .lbl人数_その他家族と同居など, .lbl人数_未設定}, New Color() {.panel色_ひとり暮らし.BackColor, .panel色_夫婦のみ世帯.BackColor, .panel色_その他家族と同居など.BackColor, .panel色_未設定.BackColor}, New Label() {.lbl割合_ひとり暮らし, .lbl割合_夫婦のみ世帯, .lbl割合_その他家族と同居など, .lbl割合_未設定}, " 名", "")
                '****************************************************
                c統計情報.Draw円グラフと統計情報(.My円グラフ_前年同月, New Integer() {前年同月_男性人数_要支援1 + 前年同月_女性人数_要支援1, 前年同月_男性人数_要支援2 + 前年同月_女性人数_要支援2, 前年同月_男性人数_経過介護 + 前年同月_女性人数_経過介護, 前年同月_男性人数_要介護1 + 前年同月_女性人数_要介護1, 前年同月_男性人数_要介護2 + 前年同月_女性人数_要介護2, 前年同月_男性人数_要介護3 + 前年同月_女性人数_要介護3, 前年同月_男性人数_要介護4 + 前年同月_女性人数_要介護4, 前年同月_男性人数_要介護5 + 前年同月_女性人数_要介護5}, New Label() {.lbl人数_前年同月_要支援1, .lbl人数_前年同月_要支援2, Nothing, .lbl人数_前年同月_要介護1, .lbl人数_前年同月_要介護2, .lbl人数_前年同月_要介護3, .lbl人数_前年同月_要介護4, .lbl人数_前年同月_要介護5}, New Color() {.panel色_前年同月_要支援1.BackColor, .panel色_前年同月_要支援2.BackColor, 経過介護色, .panel色_前年同月_要介護1.BackColor, .panel色_前年同月_要介護2.BackColor, .panel色_前年同月_要介護3.BackColor, .panel色_前年同月_要介護4.BackColor, .panel色_前年同月_要介護5.BackColor}, New Label() {.lbl割合_前年同月_要支援1, .lbl割合_前年同月_要支援2, Nothing, .lbl割合_前年同月_要介護1, .lbl割合_前年同月_要介護2, .lbl割合_前年同月_要介護3, .lbl割合_前年同月_要介護4, .lbl割合_前年同月_要介護5}, " 名", "")

                ' Both care-level pies list eight slots in the order 要支援1, 要支援2, 経過介護, 要介護1–5,
                ' each the male plus the female count; the 経過介護 slot passes Nothing in both label
                ' arrays, so it gets no count or ratio label.
                c統計情報.Draw円グラフと統計情報(.My円グラフ_基準年月, New Integer() {基準年月_男性人数_要支援1 + 基準年月_女性人数_要支援1, 基準年月_男性人数_要支援2 + 基準年月_女性人数_要支援2, 基準年月_男性人数_経過介護 + 基準年月_女性人数_経過介護, 基準年月_男性人数_要介護1 + 基準年月_女性人数_要介護1, 基準年月_男性人数_要介護2 + 基準年月_女性人数_要介護2, 基準年月_男性人数_要介護3 + 基準年月_女性人数_要介護3, 基準年月_男性人数_要介護4 + 基準年月_女性人数_要介護4, 基準年月_男性人数_要介護5 + 基準年月_女性人数_要介護5}, New Label() {.lbl人数_基準年月_要支援1, .lbl人数_基準年月_要支援2, Nothing, .lbl人数_基準年月_要介護1, .lbl人数_基準年月_要介護2, .lbl人数_基準年月_要介護3, .lbl人数_基準年月_要介護4, .lbl人数_基準年月_要介護5}, New Color() {.panel色_基準年月_要支援1.BackColor, .panel色_基準年月_要支援2.BackColor, 経過介護色, .panel色_基準年月_要介護1.BackColor, .panel色_基準年月_要介護2.BackColor, .panel色_基準年月_要介護3.BackColor, .panel色_基準年月_要介護4.BackColor, .panel色_基準年月_要介護5.BackColor}, New Label() {.lbl割合_基準年月_要支援1, .lbl割合_基準年月_要支援2, Nothing, .lbl割合_基準年月_要介護1, .lbl割合_基準年月_要介護2, .lbl割合_基準年月_要介護3, .lbl割合_基準年月_要介護4, .lbl割合_基準年月_要介護5}, " 名", "")

                ' Per-sex counts for the chosen month use "##0", which has no thousands separator,
                ' unlike the "#,##0" totals above.
                .lbl男性人数_基準年月_要介護1.Text = c統計情報.EditNum(基準年月_男性人数_要介護1, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護2.Text = c統計情報.EditNum(基準年月_男性人数_要介護2, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護3.Text = c統計情報.EditNum(基準年月_男性人数_要介護3, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護4.Text = c統計情報.EditNum(基準年月_男性人数_要介護4, "##0", "") & " 名"
                .lbl男性人数_基準年月_要介護5.Text = c統計情報.EditNum(基準年月_男性人数_要介護5, "##0", "") & " 名"
                ' The per-sex totals use the same members as the combined total (経過介護 and 要介護1–5),
                ' so male plus female always equals 基準年月_人数_要介護合計.
                Dim 男性人数_要介護合計 As Integer = 基準年月_男性人数_経過介護 + 基準年月_男性人数_要介護1 + 基準年月_男性人数_要介護2 + 基準年月_男性人数_要介護3 + 基準年月_男性人数_要介護4 + 基準年月_男性人数_要介護5
                .lbl男性人数_基準年月_合計.Text = c統計情報.EditNum(男性人数_要介護合計, "##0", "") & " 名"
                .lbl男性人数_基準年月_要支援1.Text = c統計情報.EditNum(基準年月_男性人数_要支援1, "##0", "") & " 名"
                .lbl男性人数_基準年月_要支援2.Text = c統計情報.EditNum(基準年月_男性人数_要支援2, "##0", "") & " 名"

                .lbl女性人数_基準年月_要介護1.Text = c統計情報.EditNum(基準年月_女性人数_要介護1, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護2.Text = c統計情報.EditNum(基準年月_女性人数_要介護2, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護3.Text = c統計情報.EditNum(基準年月_女性人数_要介護3, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護4.Text = c統計情報.EditNum(基準年月_女性人数_要介護4, "##0", "") & " 名"
                .lbl女性人数_基準年月_要介護5.Text = c統計情報.EditNum(基準年月_女性人数_要介護5, "##0", "") & " 名"
                Dim 女性人数_要介護合計 As Integer = 基準年月_女性人数_経過介護 + 基準年月_女性人数_要介護1 + 基準年月_女性人数_要介護2 + 基準年月_女性人数_要介護3 + 基準年月_女性人数_要介護4 + 基準年月_女性人数_要介護5
                .lbl女性人数_基準年月_合計.Text = c統計情報.EditNum(女性人数_要介護合計, "##0", "") & " 名"
                .lbl女性人数_基準年月_要支援1.Text = c統計情報.EditNum(基準年月_女性人数_要支援1, "##0", "") & " 名"
                .lbl女性人数_基準年月_要支援2.Text = c統計情報.EditNum(基準年月_女性人数_要支援2, "##0", "") & " 名"

                ' These labels repeat the totals already written to differently named labels, here
                ' formatted with "##0".
                .lbl人数_前年同月_合計.Text = c統計情報.EditNum(前年同月_人数_要介護合計, "##0", "") & " 名"
                .lbl人数_基準年月_合計.Text = c統計情報.EditNum(基準年月_人数_要介護合計, "##0", "") & " 名"

                ' The previous-year per-sex totals serve only as the base of the per-sex rates
                ' below.
                Dim 前年同月_男性人数_要介護合計 As Integer = 前年同月_男性人数_経過介護 + 前年同月_男性人数_要介護1 + 前年同月_男性人数_要介護2 + 前年同月_男性人数_要介護3 + 前年同月_男性人数_要介護4 + 前年同月_男性人数_要介護5
                Dim 前年同月_女性人数_要介護合計 As Integer = 前年同月_女性人数_経過介護 + 前年同月_女性人数_要介護1 + 前年同月_女性人数_要介護2 + 前年同月_女性人数_要介護3 + 前年同月_女性人数_要介護4 + 前年同月_女性人数_要介護5
                ' The same rule applies per sex. When the earlier month's count is zero these
                ' labels show only the unit.
                If 前年同月_男性人数_要介護合計 > 0 Then
                    If 男性人数_要介護合計 > 前年同月_男性人数_要介護合計 Then
                        .lbl男性割合_基準年月_合計.Text = "+" & c統計情報.EditPercent((男性人数_要介護合計 - 前年同月_男性人数_要介護合計) / 前年同月_男性人数_要介護合計 * 100, 1) & " %"
                    Else
                        .lbl男性割合_基準年月_合計.Text = "-" & c統計情報.EditPercent((前年同月_男性人数_要介護合計 - 男性人数_要介護合計) / 前年同月_男性人数_要介護合計 * 100, 1) & " %"
                    End If
                Else
                    .lbl男性割合_基準年月_合計.Text = " %"
                End If
                If 前年同月_女性人数_要介護合計 > 0 Then
                    If 女性人数_要介護合計 > 前年同月_女性人数_要介護合計 Then
                        .lbl女性割合_基準年月_合計.Text = "+" & c統計情報.EditPercent((女性人数_要介護合計 - 前年同月_女性人数_要介護合計) / 前年同月_女性人数_要介護合計 * 100, 1) & " %"
                    Else
                        .lbl女性割合_基準年月_合計.Text = "-" & c統計情報.EditPercent((前年同月_女性人数_要介護合計 - 女性人数_要介護合計) / 前年同月_女性人数_要介護合計 * 100, 1) & " %"
                    End If
                Else
                    .lbl女性割合_基準年月_合計.Text = " %"
                End If
            End If
        End With
    End Sub

    Private Sub クライアントForm_サービス種類ボタン_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Recomputes the statistics page with the newly chosen service type; the selector is
        ' visible only on page 1, so Run.PageNo is already 1 when this runs.
        dispPage(1)
    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)
    End Sub

    '****************************************************************************************************

    Private mServiceSyuruiList() As Integer = {11, 12, 13, 14, 15, 16, 17, 31, 72, 71}
    Private mYoboList() As Integer = {61, 62, 63, 64, 65, 66, 67, 34, 74, 71}


    ''' <summary>
    ''' Fills the page 0 fields for the combo's month. Users are first counted into confirmed,
    ''' provisional and no-data states from the care-manager summary. The month's unit-management
    ''' rows are then walked once, grouped by FK_利用者, to classify each user's check state and
    ''' collect per-office tallies, from which the office report counts follow.
    ''' </summary>
    Private Sub calc統計情報_設定現況ページ()

        ' Cleared first so the list holds only what the builder below adds for this month.
        CareManagerList.Clear()

        Dim cy As FCLib.cComboData = CType(クライアントForm.cmb対象年月.SelectedItem, FCLib.cComboData)

        ' Support mode passes 1 and every other mode 0; the statistics page passes 2 for provision
        ' mode instead.
        Dim sj As FCLib.en.居宅介護支援事業所_指定 = CType(0, FCLib.en.居宅介護支援事業所_指定)
        If FCLib.fc.Is居宅支援モード Then
            sj = CType(1, FCLib.en.居宅介護支援事業所_指定)
        ElseIf FCLib.fc.Isサービス提供モード Then
            sj = CType(0, FCLib.en.居宅介護支援事業所_指定)
        End If
        ' Called with False here and with True on the statistics page; it is handed 全利用者数 and
        ' CareManagerList, and Sum合計_ケアマネごと reads the list next.
        c統計情報.Makeスケジュール実績作成状況リスト(sj, FCLib.DateJp.CDate(cy.内部キー), False, 全利用者数, CareManagerList)
        Dim 五 As Integer = 0
        Dim 五_解除分 As Integer = 0

        Dim 四 As Integer = 0
        Dim 四_解除分 As Integer = 0

        Dim 無 As Integer = 0
        Dim 無_解除分 As Integer = 0
        ' Each state count is its plain count plus its 解除分 count, e.g. 12 confirmed and 3 解除分 give
        ' 実績確定利用者数 = 15.
        Call c統計情報.Sum合計_ケアマネごと(CareManagerList, 五, 五_解除分, 四, 四_解除分, 無, 無_解除分)
        実績確定利用者数 = 五 + 五_解除分
        実績暫定利用者数 = 四 + 四_解除分
        実績データなし利用者数 = 無 + 無_解除分


        ' A fresh list on each run, so office tallies never carry over from an earlier month.
        m事業所集計リスト = New List(Of c統計情報.cJigyosyo_Data)

        全チェック利用者数 = 0
        一部チェック利用者数 = 0
        チェックなし利用者数 = 0
        チェック状況データなし利用者数 = 実績データなし利用者数

        ' Users with no 実績 data also fill the check-status no-data slice, and the loop below
        ' rebuilds the other three check counts from zero. isSiteiServiceOK has indexes 0 to 99;
        ' in provision mode each row that passes the own-office check indexes it by its サービス種類, so
        ' a type outside that range raises an index exception.
        Dim isSiteiServiceOK(99) As Boolean
        m認証.Get新認証番号(isSiteiServiceOK)

        Dim ado As FCLib.cAdo = FCLib.fc.AdoObj_Seq
        Dim sql As String = ""

        With ado '/////////////////////////////////////////////////////////////////////
            ' Only rows whose 対象年月 equals the integer year-month of the chosen month are read,
            ' with [FK_利用者] as the third argument; the grouping below needs each user's rows to
            ' arrive one after another.
            sql = String.Format("[対象年月] = '{0}'", FCLib.fc.d日付関係.西暦YM_Int(FCLib.DateJp.CDate(cy.内部キー)))
            ado.GetRs_SelectAll("T_実績管理_単位数管理", sql, "[FK_利用者]")

            ' Per-user state while walking rows: isYoboFlag turns True once any row with units has
            ' its flag set, all全チェックUser turns False once any such row lacks it, and 前のUserNo with
            ' m前の保険者情報 names the user still pending.
            Dim isYoboFlag As Boolean = False
            Dim all全チェックUser As Boolean = True
            Dim 前のUserNo As String = ""
            Dim m前の保険者情報 As cCashHokensyo = Nothing
            Do Until ado.EOF
                ' In provision mode, a row is skipped without touching the pending user when its
                ' service is not provided by this company from that office, or when its service
                ' type is not allowed in isSiteiServiceOK.
                If FCLib.fc.Isサービス提供モード Then
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(FCLib.fc.ToInt(ado.GetString("サービス種類"), False), ado.GetString("FK_事業所")) = False _
                    OrElse isSiteiServiceOK(FCLib.fc.ToInt(ado.GetString("サービス種類"), False)) = False Then
                        ado.MoveNext()
                        Continue Do
                    End If
                End If

                Dim cr As cCashRiyosya = mCashManager.Get利用者情報(ado.GetString("FK_利用者"))
                Dim 保険者情報 As cCashHokensyo = cr.GetHokensyoInf(FCLib.DateJp.CDate(cy.内部キー), False, "")

                ' In support mode, rows of users whose insurer info has IsTajigyosyo set are
                ' skipped the same way.
                If FCLib.fc.Is居宅支援モード Then
                    If 保険者情報.IsTajigyosyo = True Then
                        ado.MoveNext()
                        Continue Do
                    End If
                End If

                ' Rows with an empty HihoNo are ignored entirely; they neither close the pending
                ' user nor start a new one.
                If "" = 保険者情報.HihoNo Then
                    '適正な保険者では無い
                Else

                    ' A change of FK_利用者 closes the previous user. Example: rows with units that
                    ' are flagged, flagged, unflagged leave isYoboFlag True and all全チェックUser
                    ' False, so the user counts as 一部チェック. A user with no flagged row counts as
                    ' チェックなし, including one whose rows all have zero units.
                    If "" <> 前のUserNo _
                           AndAlso 前のUserNo <> ado.GetString("FK_利用者") Then
                        '前のユーザーを次のユーザにかわったので、一つ前のユーザーにおいての所感を反映する
                        If isYoboFlag = True Then
                            If all全チェックUser = True Then
                                全チェック利用者数 += 1
                            Else
                                '一部
                                一部チェック利用者数 += 1
                            End If
                        Else
                            'チェックなし
                            チェックなし利用者数 += 1
                        End If
                        'm全チェック個への反映処理
                        If FCLib.fc.Isサービス提供モード Then
                            'Tリスト作成
                            Dim Tサービス種類 As Integer = 43
                            ' In provision mode each closed user is also credited to an office,
                            ' looked up from SiteiJigyosyoNo43_Jno with service type 43, or 46
                            ' when the insurer info has IsYobo; a lookup that yields no number
                            ' credits no office.
                            If m前の保険者情報.IsYobo = True Then
                                Tサービス種類 = 46
                            End If
                            Dim Tサービス事業所番号 As String = ""
                            Dim Tサービス事業所名 As String = ""
                            Call mCashManager.Get_サービス事業所情報_JigyosyoNo(Tサービス種類, m前の保険者情報.SiteiJigyosyoNo43_Jno, Tサービス事業所番号, Tサービス事業所名, False, "", "")
                            '考え方：事業所ごとに見てチェックが全部入っていれば事業所を「全チェック」とする
                            If "" = Tサービス事業所番号 Then
                                '事業所登録してないからスルー
                            Else
                                ' The counters are updated on the entry CreateJigyosyoData returns
                                ' for this number and list: Total grows once per user, one
                                ' not-fully-checked user clears the all-checked flag, and one user
                                ' with any check sets the at-least-one flag.
                                Dim th As c統計情報.cJigyosyo_Data = c統計情報.cJigyosyo_Data.CreateJigyosyoData(Tサービス事業所番号, m事業所集計リスト)
                                th.Total += 1
                                If Not all全チェックUser Then
                                    th.Is提供モード_事業所単位で全チェックあり = False
                                End If
                                If isYoboFlag Then
                                    th.Is提供モード_事業所単位で最低一つ以上のチェックあり = True
                                End If
                            End If
                        End If
                        ' Resets the pending state so the next user starts fully checked with no
                        ' check seen.
                        isYoboFlag = False
                        all全チェックUser = True
                    End If
                    前のUserNo = ado.GetString("FK_利用者")
                    m前の保険者情報 = 保険者情報
                    ' Only rows with positive 当月利用 or 自費 units affect the check state; a row with
                    ' zero in both still makes its user pending but changes neither flag.
                    If 0 < FCLib.mAdo.Null2Int(ado.GetInt("単位数_当月利用分")) OrElse 0 < FCLib.mAdo.Null2Int(ado.GetInt("単位数_自費分")) Then
                        Dim tCareManagerJigyosyo As c統計情報.cJigyosyo_Data = Nothing
                        If FCLib.fc.Is居宅支援モード Then
                            '居宅支援モードなら事業所ごとの一覧を作成する
                            tCareManagerJigyosyo = c統計情報.cJigyosyo_Data.CreateJigyosyoData(ado.GetString("FK_事業所"), m事業所集計リスト)
                            ' Support mode tallies per row, not per user: each row with units adds
                            ' one to its FK_事業所 office's Total, and a set 実績回収フラグ also adds one to
                            ' Ari.
                            tCareManagerJigyosyo.Total += 1
                            If ado.GetBoolean("実績回収フラグ") Then
                                isYoboFlag = True
                                tCareManagerJigyosyo.Ari += 1
                            Else
                                all全チェックUser = False
                            End If
                        Else
                            ' Provision mode reads 提供実施フラグ instead and keeps no per-row office
                            ' tally; offices are credited only when the user closes.
                            If ado.GetBoolean("提供実施フラグ") Then
                                isYoboFlag = True
                            Else
                                all全チェックUser = False
                            End If
                        End If
                    End If
                End If
                ado.MoveNext()
                ' DoEvents on each row keeps the form responsive during a long loop.
                FCLib.fc._DoEvents()
            Loop

            ' Provision mode zeroes its office counts here, before the final classification;
            ' support mode zeroes and classifies after the loop instead.
            If FCLib.fc.Isサービス提供モード Then
                'サービス提供事業所の認証数を計算
                未報告件数 = 0
                一部報告件数 = 0
                報告完了件数 = 0
            End If
            ' The last user is never closed inside the loop, since no later row changes FK_利用者, so
            ' it is closed here in the same way. If no row passed the filters, nothing is counted
            ' and the provision-mode office counts stay zero.
            If "" <> 前のUserNo Then
                If isYoboFlag = True Then
                    If all全チェックUser = True Then
                        全チェック利用者数 += 1
                    Else
                        '一部
                        一部チェック利用者数 += 1
                    End If
                Else
                    'チェックなし
                    チェックなし利用者数 += 1
                End If
                'm全チェック個への反映処理
                If FCLib.fc.Isサービス提供モード Then
                    Dim Tサービス種類 As Integer = 43
                    If m前の保険者情報.IsYobo = True Then
                        Tサービス種類 = 46
                    End If
                    Dim Tサービス事業所番号 As String = ""
                    Dim Tサービス事業所名 As String = ""
                    Call mCashManager.Get_サービス事業所情報_JigyosyoNo(Tサービス種類, m前の保険者情報.SiteiJigyosyoNo43_Jno, Tサービス事業所番号, Tサービス事業所名, False, "", "")
                    '考え方：事業所ごとに見てチェックが全部入っていれば事業所を「全チェック」とする
                    If "" = Tサービス事業所番号 Then
                        '事業所登録してないからスルー
                    Else
                        Dim th As c統計情報.cJigyosyo_Data = c統計情報.cJigyosyo_Data.CreateJigyosyoData(Tサービス事業所番号, m事業所集計リスト)
                        th.Total += 1
                        If Not all全チェックUser Then
                            th.Is提供モード_事業所単位で全チェックあり = False
                        End If
                        If isYoboFlag Then
                            th.Is提供モード_事業所単位で最低一つ以上のチェックあり = True
                        End If
                    End If

                    ' An office is 報告完了 when every credited user was fully checked and at least
                    ' one had a check, 一部報告 when some user had a check but not all were fully
                    ' checked, and 未報告 when no user had any check.
                    For Each th In m事業所集計リスト
                        If th.Is提供モード_事業所単位で全チェックあり AndAlso th.Is提供モード_事業所単位で最低一つ以上のチェックあり Then
                            報告完了件数 += 1
                        ElseIf th.Is提供モード_事業所単位で最低一つ以上のチェックあり Then
                            一部報告件数 += 1
                        Else
                            未報告件数 += 1
                        End If
                    Next
                End If
            End If
        End With
        全事業所数 = m事業所集計リスト.Count
        ' Support-mode office status compares Ari with Total; with Total 3, Ari 0 is 未報告, Ari 2 is
        ' 一部報告 and Ari 3 is 報告完了.
        If FCLib.fc.Is居宅支援モード Then
            '居宅支援モードの場合の事業所認証数を計算
            未報告件数 = 0
            一部報告件数 = 0
            報告完了件数 = 0

            For Each th In m事業所集計リスト
                If 0 = th.Ari Then
                    未報告件数 += 1
                ElseIf th.Ari <> th.Total Then
                    一部報告件数 += 1
                Else
                    '全事業所にチェックが入っている
                    報告完了件数 += 1
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Fills the page 1 fields. It builds the care-manager list for the chosen month and again for
    ''' the same month a year earlier, and sums each into the sex and care-level fields; household,
    ''' workload and case figures are kept only for the chosen month.
    ''' </summary>
    Private Sub calc統計情報_統計情報ページ()
        Dim cy As FCLib.cComboData = CType(クライアントForm.cmb対象年月.SelectedItem, FCLib.cComboData)

        Dim sj As FCLib.en.居宅介護支援事業所_指定
        Dim 基準年月 As Date = FCLib.DateJp.CDate(cy.内部キー)
        ' Day 1 of the same month in the previous year; the day part of the chosen month is
        ' dropped.
        Dim 前年同月 As Date = DateSerial((Year(基準年月) - 1), Month(基準年月), 1)

        sj = CType(0, FCLib.en.居宅介護支援事業所_指定)
        If FCLib.fc.Is居宅支援モード Then
            sj = CType(1, FCLib.en.居宅介護支援事業所_指定)
        ElseIf FCLib.fc.Isサービス提供モード Then
            sj = CType(2, FCLib.en.居宅介護支援事業所_指定)
        End If
        Dim srv As String = クライアントForm.zBaseサービス種類._選択済み_サービス種類
        Dim hd As Integer
        ' In provision mode on the 施設実績管理 tab, the list comes from the provision variant filtered
        ' by the selector's service type; otherwise it comes from the general builder, called with
        ' True.
        If FCLib.fc.Isサービス提供モード AndAlso
            (Run.MajorNo = en.タブボタン_番号.施設実績管理) Then

            c統計情報.Makeスケジュール実績作成状況リスト_提供モードの実績画面(基準年月, srv, hd, CareManagerList)

        Else
            Call c統計情報.Makeスケジュール実績作成状況リスト(sj, 基準年月, True, hd, CareManagerList) '←この集計は閲覧モードの時でも「スケジュール実績の状況を見る」にすればできるように思う。
        End If

        ' Writes the 基準年月 sex and care-level fields, the four household counts and 勤務延べ時間数 for
        ' showPage; 基準年月_全利用者数 is then the sum of the household counts, so users without a
        ' household type still count through 人数_未設定.
        Call c統計情報.Sum合計_ケアマネごと(CareManagerList, "",
                                 基準年月_男性人数_要支援1,
                                 基準年月_男性人数_要支援2,
                                 基準年月_男性人数_経過介護,
                                 基準年月_男性人数_要介護1,
                                 基準年月_男性人数_要介護2,
                                 基準年月_男性人数_要介護3,
                                 基準年月_男性人数_要介護4,
                                 基準年月_男性人数_要介護5,
                                 基準年月_女性人数_要支援1,
                                 基準年月_女性人数_要支援2,
                                 基準年月_女性人数_経過介護,
                                 基準年月_女性人数_要介護1,
                                 基準年月_女性人数_要介護2,
                                 基準年月_女性人数_要介護3,
                                 基準年月_女性人数_要介護4,
                                 基準年月_女性人数_要介護5,
                                 人数_ひとり暮らし, 人数_夫婦のみ世帯, 人数_その他家族と同居など, 人数_未設定,
                                 勤務延べ時間数)
        基準年月_全利用者数 = 人数_ひとり暮らし + 人数_夫婦のみ世帯 + 人数_その他家族と同居など + 人数_未設定

        ' Visit and day-service counts and times from Sum合計_申請区分ごと; the times count at half weight
        ' in 給付管理延べ件数, e.g. 10 visits, 5 day visits and times 3 and 4 give 10 + 5 + 7 / 2 = 18.5.
        Dim 都度請求_訪問件数 As Integer
        Dim 都度請求_通所件数 As Integer
        Dim 都度請求_訪問時間 As Integer
        Dim 都度請求_通所時間 As Integer

        Dim 短期_宿泊件数 As Integer
        Dim 短期_訪問看護件数 As Integer
        ' Also receives 勤務延べ時間数 and 常勤換算算定員数; 勤務延べ時間数 as left after this call is what
        ' Calc支援費_取り扱い件数 gets below.
        Call c統計情報.Sum合計_申請区分ごと(CareManagerList, 都度請求_訪問件数, 都度請求_通所件数, 都度請求_訪問時間, 都度請求_通所時間,
                           短期_宿泊件数, 短期_訪問看護件数, 勤務延べ時間数, 常勤換算算定員数)
        給付管理延べ件数 = 都度請求_訪問件数 + 都度請求_通所件数 + (都度請求_訪問時間 + 都度請求_通所時間) / 2
        平均給付管理件数 = c統計情報.Calc支援費_取り扱い件数(給付管理延べ件数, 勤務延べ時間数)

        ' For the previous year only the sex and care-level counts reach fields; the household
        ' counts and working hours stay in locals that end with the method.
        Dim 前年同月_hd As Integer = 0
        Dim 前年同月_勤務延べ時間数 As Double = 0
        If FCLib.fc.Isサービス提供モード AndAlso
            (Run.MajorNo = en.タブボタン_番号.施設実績管理) Then

            c統計情報.Makeスケジュール実績作成状況リスト_提供モードの実績画面(前年同月, srv, hd, CareManagerList)

        Else
            Call c統計情報.Makeスケジュール実績作成状況リスト(sj, 前年同月, True, 前年同月_hd, CareManagerList)
        End If

        Dim 前年同月_人数_ひとり暮らし As Integer = 0
        Dim 前年同月_人数_夫婦のみ世帯 As Integer = 0
        Dim 前年同月_人数_その他家族と同居など As Integer = 0
        Dim 前年同月_人数_未設定 As Integer = 0
        ' Fills the 前年同月 fields that showPage uses as the base of the year-on-year rates.
        Call c統計情報.Sum合計_ケアマネごと(CareManagerList, "",
                        前年同月_男性人数_要支援1,
                        前年同月_男性人数_要支援2,
                        前年同月_男性人数_経過介護,
                        前年同月_男性人数_要介護1,
                        前年同月_男性人数_要介護2,
                        前年同月_男性人数_要介護3,
                        前年同月_男性人数_要介護4,
                        前年同月_男性人数_要介護5,
                        前年同月_女性人数_要支援1,
                        前年同月_女性人数_要支援2,
                        前年同月_女性人数_経過介護,
                        前年同月_女性人数_要介護1,
                        前年同月_女性人数_要介護2,
                        前年同月_女性人数_要介護3,
                        前年同月_女性人数_要介護4,
                        前年同月_女性人数_要介護5,
                        前年同月_人数_ひとり暮らし, 前年同月_人数_夫婦のみ世帯, 前年同月_人数_その他家族と同居など, 前年同月_人数_未設定, 前年同月_勤務延べ時間数)
        前年同月_全利用者数 = 前年同月_人数_ひとり暮らし + 前年同月_人数_夫婦のみ世帯 + 前年同月_人数_その他家族と同居など + 前年同月_人数_未設定


    End Sub

End Class
