' Builds a schedule-status top screen with two pages stacked on the same area. The statistics page
' counts how many users' monthly schedules are confirmed, provisional or not yet created, each
' split into 要介護 and 要支援; the other page shows a function description. Choosing a target month
' runs the combo handler, which (outside docking builds) calls クライアントForm_Myプログラム開始. That call
' runs calc統計情報 to reload the per-care-manager figures and rebuild one PictureBox row per entry,
' then dispPage and showPage to fill the labels, pie chart and progress rate. Run.PageNo records
' which page is current.
Imports FCLib

Public Class c予定管理_TOP画面
    Inherits c画面_基本_XXリストなし
    ''' <summary>
    ''' Screen-wide totals: calc統計情報 fills them and showPage and show進捗率 read them, so they only
    ''' hold meaningful values after a calculation.
    ''' </summary>
    Public 全利用者数 As Integer
    Public 人数_確定_要介護 As Integer
    Public 人数_確定_要支援 As Integer
    Public 人数_暫定_要介護 As Integer
    Public 人数_暫定_要支援 As Integer
    Public 人数_未作成_要介護 As Integer
    Public 人数_未作成_要支援 As Integer
    ''' <summary>
    ''' Overall progress as a percentage, set by show進捗率 and read by the overall bar's paint handler
    ''' to size its filled part.
    ''' </summary>
    Public 全体進捗率 As Double
    ''' <summary>
    ''' Coefficients are the ini percentages divided by 100, so an ini value of 50 becomes 0.5.
    ''' </summary>
    Public 係数_全要支援 As Double
    Public 係数_暫定要介護 As Double
    Public 係数_暫定要支援 As Double
    ''' <summary>
    ''' Filled by calc統計情報; entry i is drawn by row PictureBox i in mケアマネ行_コントロールリスト.
    ''' </summary>
    Public CareManagerList As New List(Of c統計情報.cCareManager)
    ''' <summary>
    ''' 0 in normal mode and 50 in service-provision mode; it shifts the row's count columns and bar
    ''' to the right and switches the bar scale from people to percent.
    ''' </summary>
    Private m提供モードグラフ調整_幅 As Integer = 0

    Public Sub New()
        クライアントForm = New f予定管理_TOP画面

        初期処理前_コントロール非表示()
        With クライアントForm
            ' Both pages are given the same bounds, so which one is visible depends only on
            ' dispPage sending the other to the back.
            .zBase設定現況.Width = 1020
            .zBase設定現況.Height = 667
            .zBase設定現況.Top = 0
            .zBase設定現況.Left = 0
            Call c統計情報.Clear数値項目_デザイン値(.zBase設定現況)

            .zBase機能説明.Width = .zBase設定現況.Width
            .zBase機能説明.Height = .zBase設定現況.Height
            .zBase機能説明.Top = .zBase設定現況.Top
            .zBase機能説明.Left = .zBase設定現況.Left

            With .btn表示内容_機能説明
                ' The disabled colours are copied from the selected colours, so when dispPage
                ' disables the current page's button it still looks selected.
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With

            With .btn表示内容_設定現況
                ' Users without the 設定現況 permission get the button disabled and start on the
                ' description page (PageNo 1).
                If PropRes.IsUser設定現況_月間スケジュール Then
                    ._My無効_文字色 = ._My選択中_文字色
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_右下枠色 = ._My選択中_右下枠色

                    Run.PageNo = 0

                Else
                    .Enabled = False
                    Run.PageNo = 1
                End If
            End With

            .zサンプル_ケアマネ行.Width += 5

            If fc.Isサービス提供モード Then
                .grpケアマネ進捗状況.Text = "【支援事業所進捗状況】"
                .lblケアマネ_支援事業所名.Text = "支援事業所名"
                m提供モードグラフ調整_幅 = 50
                .lbl見出し_確定_暫定_未作成.Left += m提供モードグラフ調整_幅
                ' The gauge becomes a 0–100 scale, matching the row bars, which show percentages
                ' in this mode.
                .lblゲージ.Text = "0----1----2----3----4----5----6----7----8----9----100"
                .lblゲージ.Left += m提供モードグラフ調整_幅
                .lblゲージ.Width -= m提供モードグラフ調整_幅
            End If

        End With

        ' Handlers are attached before the month combo is filled, so selecting an item below
        ' raises SelectedIndexChanged and runs the combo handler.
        Call AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim l As List(Of cItemData) = MyBase.CreateControlList()

        Call c統計情報.MakeCombo基準年月_月間スケジュールTOP画面(クライアントForm.cmb対象年月, 0)

        For Each cd As cComboData In クライアントForm.cmb対象年月.Items
            ' Selects the item whose year-month equals the month that 翌月または前月 returns for today
            ' with 1; if none matches, no item is selected here.
            If fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.当日(False), 1)) = fc.d日付関係.西暦YM_Int(DateJp.CDate(cd.内部キー)) Then
                クライアントForm.cmb対象年月.SelectedItem = cd
                Exit For
            End If
        Next
    End Sub


    ''' <summary>
    ''' Row pictures for the care-manager bars, kept in the same order as CareManagerList because
    ''' the paint handler matches them by index.
    ''' </summary>
    Dim mケアマネ行_コントロールリスト As New List(Of PictureBox)
    ''' <summary>
    ''' Finds the sender's index in the row list and draws that care manager's name, counts and a
    ''' stacked bar; it assumes the two lists are the same length and order.
    ''' </summary>
    Private Sub クライアントForm_ケアマネ行_Paint(sender As Object, e As PaintEventArgs)
        Dim g As Graphics = e.Graphics

        For cnt As Integer = 0 To mケアマネ行_コントロールリスト.Count - 1
            Dim pic As PictureBox = mケアマネ行_コントロールリスト(cnt)
            If sender.Equals(pic) Then
                With CareManagerList(cnt)
                    Dim ケアマネ名 As String = .氏名
                    Dim 件数_確定_要介護 As Integer = .人数_確定_要介護
                    Dim 件数_確定_要支援 As Integer = .人数_確定_要支援
                    Dim 件数_暫定_要介護 As Integer = .人数_暫定_要介護
                    Dim 件数_暫定_要支援 As Integer = .人数_暫定_要支援
                    Dim 件数_未作成_要介護 As Integer = .人数_未作成_要介護
                    Dim 件数_未作成_要支援 As Integer = .人数_未作成_要支援
                    Dim 件数_合計_総件数 As Integer = 件数_確定_要介護 + 件数_確定_要支援 + 件数_暫定_要介護 + 件数_暫定_要支援 + 件数_未作成_要介護 + 件数_未作成_要支援

                    Dim 件数_確定 As String = fc.s文字関係.To文字列_半角文字数桁固定(件数_確定_要介護 + 件数_確定_要支援, 3, False) + "件"
                    Dim 件数_暫定 As String = fc.s文字関係.To文字列_半角文字数桁固定(件数_暫定_要介護 + 件数_暫定_要支援, 3, False) + "件"
                    Dim 件数_未作成 As String = fc.s文字関係.To文字列_半角文字数桁固定(件数_未作成_要介護 + 件数_未作成_要支援, 3, False) + "件"
                    ' Total count followed by "(要介護/要支援)名", with the total padded to 3 characters
                    ' and each part to 2.
                    Dim 件数_全件数 As String = fc.s文字関係.To文字列_半角文字数桁固定(件数_合計_総件数, 3, False) + "(" + fc.s文字関係.To文字列_半角文字数桁固定(件数_確定_要介護 + 件数_暫定_要介護 + 件数_未作成_要介護, 2, False) + "/" + fc.s文字関係.To文字列_半角文字数桁固定(件数_確定_要支援 + 件数_暫定_要支援 + 件数_未作成_要支援, 2, False) + ")名"

                    With pic
                        ' 枠組み
                        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, pic.Width - 1, pic.Height, Color.FromArgb(240, 240, 240), Color.FromArgb(240, 240, 240), 1)

                        Call fc.gグラフィック関係.draw文字列(g, 1, 1, ケアマネ名)
                        Call fc.gグラフィック関係.draw文字列(g, m提供モードグラフ調整_幅 + 88, 1, 件数_確定, Color.Maroon)
                        Call fc.gグラフィック関係.draw文字列(g, m提供モードグラフ調整_幅 + 117, 1, 件数_暫定, Color.Maroon)
                        Call fc.gグラフィック関係.draw文字列(g, m提供モードグラフ調整_幅 + 150, 1, 件数_未作成, Color.Maroon)

                        Call fc.gグラフィック関係.draw文字列(g, .Width - 66 - 10, 1, 件数_全件数, Color.Maroon)

                        Dim 左 As Integer = m提供モードグラフ調整_幅 + 158 + 38
                        ' The bar runs from 左 to 左 + 幅. For a 600-pixel row in normal mode, 左 =
                        ' 196 and 幅 = 600 − 77 − 196 = 327.
                        Dim 幅 As Integer = .Width - 45 - 32 - 左
                        Dim 高さ As Integer = .Height - 2
                        Dim 色 As Color = Color.Gray

                        ' Normal mode fits 60 people across the bar, so 327 pixels gives 5.45
                        ' pixels per person. Service mode fits 100 percent, so 277 pixels gives
                        ' 2.77 pixels per percent.
                        Dim 単位 As Double = 幅 / 60   ' 1人何ドットか？
                        If 0 < m提供モードグラフ調整_幅 Then
                            単位 = 幅 / 100   ' 1人何ドットか？
                        End If

                        Dim curx As Integer = 幅 + 左

                        Dim 左上 As Integer = 左

                        ' Widths are truncated: 10 people × 5.45 = 54.5 gives 54 pixels. Segments
                        ' are laid left to right, each starting where the previous one ended.
                        Dim 人 As Integer = CInt(Fix(件数_確定_要介護 * 単位))   ' 内グラフの人数部分の幅
                        If 0 < m提供モードグラフ調整_幅 Then
                            人 = CInt(Fix(件数_確定_要介護 / 件数_合計_総件数 * 100) * 単位)    ' "%"
                        End If

                        ' The segment's end is capped at curx, so counts beyond the scale stop at
                        ' the bar's right edge.
                        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, 左上, 1, Math.Min(左上 + 人, curx), 高さ, 色, Me.クライアントForm.panel色確定_要介護.BackColor, 1)

                        左上 += 人
                        人 = CInt(Fix(件数_確定_要支援 * 単位))
                        If 0 < m提供モードグラフ調整_幅 Then
                            人 = CInt(Fix(件数_確定_要支援 / 件数_合計_総件数 * 100) * 単位)    ' "%"
                        End If
                        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, 左上, 1, Math.Min(左上 + 人, curx), 高さ, 色, Me.クライアントForm.panel色確定_要支援.BackColor, 1)

                        左上 += 人
                        人 = CInt(Fix(件数_暫定_要介護 * 単位))
                        If 0 < m提供モードグラフ調整_幅 Then
                            人 = CInt(Fix(件数_暫定_要介護 / 件数_合計_総件数 * 100) * 単位)    ' "%"
                        End If
                        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, 左上, 1, Math.Min(左上 + 人, curx), 高さ, 色, Me.クライアントForm.panel色暫定_要介護.BackColor, 1)

                        左上 += 人
                        人 = CInt(Fix(件数_暫定_要支援 * 単位))
                        If 0 < m提供モードグラフ調整_幅 Then
                            人 = CInt(Fix(件数_暫定_要支援 / 件数_合計_総件数 * 100) * 単位)    ' "%"
                        End If
                        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, 左上, 1, Math.Min(左上 + 人, curx), 高さ, 色, Me.クライアントForm.panel色暫定_要支援.BackColor, 1)

                        左上 += 人
                        人 = CInt(Fix(件数_未作成_要介護 * 単位))
                        ' In service-provision mode the not-yet-created segments are skipped, so
                        ' only the confirmed and provisional shares are drawn out of 100 percent.
                        If 0 < m提供モードグラフ調整_幅 Then
                            GoTo SUPPLY
                        End If
                        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, 左上, 1, Math.Min(左上 + 人, curx), 高さ, 色, Me.クライアントForm.panel色未作成_要介護.BackColor, 1)
SUPPLY:

                        左上 += 人
                        人 = CInt(Fix(件数_未作成_要支援 * 単位))
                        If 0 < m提供モードグラフ調整_幅 Then
                            GoTo SUPPLY2
                        End If
                        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, 左上, 1, Math.Min(左上 + 人, curx), 高さ, 色, Me.クライアントForm.panel色未作成_要支援.BackColor, 1)
SUPPLY2:
                    End With
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recalculates under a wait cursor, then redraws the page recorded in Run.PageNo.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Using New cWaitカーソル(Run.メインフレームForm, True)
            Call calc統計情報()
            Call dispPage(Run.PageNo)
        End Using

#If fclib_DockingClient Then
#Else
        With クライアントForm
            初期処理前_コントロール全表示(.cmb対象年月, .zBase全体進捗率, .btn表示内容_設定現況)

            ' Facility-type editions hide the statistics button and switch straight to the
            ' description page.
            If fc.Is施設系 Then
                .btn表示内容_設定現況.Visible = False
                Call クライアントForm_btn機能説明Click(Nothing, Nothing)
            End If
        End With
#End If

    End Sub

    ''' <summary>
    ''' Disposes the previous row pictures, reloads the per-care-manager figures for the selected
    ''' month, sums them into the screen totals and builds one fresh row picture per entry.
    ''' </summary>
    Private Sub calc統計情報()
        Me.CareManagerList.Clear()

        ' Detaching the paint handler and disposing each old row stops stale rows from painting
        ' with indexes that no longer match the new list.
        For Each pic In mケアマネ行_コントロールリスト
            RemoveHandler pic.Paint, AddressOf クライアントForm_ケアマネ行_Paint
            クライアントForm.zBase棒グラフ.Controls.Remove(pic)
            pic.Dispose()
        Next
        Me.mケアマネ行_コントロールリスト.Clear()

        Dim 対象年月 As DateTime = Nothing
        Dim item As cComboData = CType(Me.クライアントForm.cmb対象年月.SelectedItem, cComboData)
        ' With no month selected, a fixed date is used as the target month.
        If item Is Nothing Then
            対象年月 = #4/1/2018#
        Else
            対象年月 = DateJp.CDate(item.内部キー)
        End If


        ' If neither mode flag is set, mode keeps its default value.
        Dim mode As en.居宅介護支援事業所_指定 = Nothing
        If fc.Is居宅支援モード Then
            mode = en.居宅介護支援事業所_指定.居宅介護支援事業所
        ElseIf fc.Isサービス提供モード Then
            mode = en.居宅介護支援事業所_指定.サービス提供事業所
        End If


        Call c統計情報.Make月間スケジュール作成状況リスト(mode, 対象年月, 全利用者数, CareManagerList)
        Call c統計情報.Sum合計_ケアマネごと(CareManagerList, 人数_確定_要介護, 人数_確定_要支援, 人数_暫定_要介護, 人数_暫定_要支援, 人数_未作成_要介護, 人数_未作成_要支援)

        With クライアントForm
            ' The container is sized to hold exactly one sample-row height per care manager; rows
            ' are then stacked top to bottom in list order.
            .zBase棒グラフ.Height = .zサンプル_ケアマネ行.Height * CareManagerList.Count
            Dim curx As Integer = 0
            Dim cury As Integer = 0

            Dim nn As Integer = .zサンプル_ケアマネ行.Height
            Dim ww As Integer = .zサンプル_ケアマネ行.Width
            For Each c As c統計情報.cCareManager In CareManagerList
                Dim pic As New PictureBox
                With pic
                    .Left = curx
                    .Top = cury
                    .Width = ww
                    .Height = nn

                    AddHandler pic.Paint, AddressOf クライアントForm_ケアマネ行_Paint
                    クライアントForm.zBase棒グラフ.Controls.Add(pic)
                    mケアマネ行_コントロールリスト.Add(pic)
                End With
                cury += nn
            Next
        End With

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Attached to VisibleChanged: showing the form shows the category list and hiding it hides the
    ''' list.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
        If (クライアントForm Is Nothing) Then Exit Sub
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化              ' 下部でxx非表示()等使っているため
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn機能説明Click
            AddHandler .btn表示内容_設定現況._MyClick, AddressOf クライアントForm_btn統計情報Click

            AddHandler .cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月Click

            AddHandler .pic棒グラフ_全体進捗率.Paint, AddressOf クライアントForm_棒グラフ全体進捗率Paint
        End With
    End Sub

    ''' <summary>
    ''' Paints a white background, then fills from the left edge in proportion to 全体進捗率. For a
    ''' 300-pixel bar at 62.5 percent, tail is 187.5 and CInt rounds it to 188.
    ''' </summary>
    Private Sub クライアントForm_棒グラフ全体進捗率Paint(sender As Object, e As PaintEventArgs)
        Dim pic As PictureBox = CType(sender, PictureBox)
        Dim tail As Double = pic.Width * (全体進捗率 / 100)
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, pic.Width - 1, pic.Height - 1, Color.White, Color.White, 1)
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, CInt(tail), pic.Height - 1, Color.FromArgb(192, 192, 255), Color.FromArgb(192, 192, 255), 1)
    End Sub

    ''' <summary>
    ''' Copies the chosen month's display text into the label and hides the label; outside docking
    ''' builds it then recalculates and redraws everything.
    ''' </summary>
    Private Sub クライアントForm_cmb対象年月Click(sender As Object, e As EventArgs)
        Me.クライアントForm.lbl表示対象年月.Text = CType(Me.クライアントForm.cmb対象年月.SelectedItem, cComboData).表示テキスト情報(0).表示テキスト

        Me.クライアントForm.lbl表示対象年月.Visible = False
#If fclib_DockingClient Then
#Else
        Call クライアントForm_Myプログラム開始()
#End If
    End Sub

    Private Sub クライアントForm_btn機能説明Click(sender As Object, e As EventArgs)
        Run.PageNo = 1
        Call dispPage(Run.PageNo)
    End Sub

    Private Sub クライアントForm_btn統計情報Click(sender As Object, e As EventArgs)
        Run.PageNo = 0
        Call dispPage(Run.PageNo)
    End Sub

    ''' <summary>
    ''' Page 0 marks the 設定現況 button selected and disabled and sends the description panel back.
    ''' Page 1 does the reverse, re-enabling 設定現況 only with the user permission and choosing a
    ''' background image by edition. Both then call showPage.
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
                        .Enabled = PropRes.IsUser設定現況_月間スケジュール
                        .Refresh()
                    End With

                    With .btn表示内容_機能説明
                        ._MyIs選択状態 = True
                        .Enabled = False
                        .Refresh()
                    End With

                    .zBase設定現況.SendToBack()
                    .pic背景_機能説明.Visible = True
                    ' Under the debug ini switch the image is chosen by edition flags; otherwise
                    ' only the wide 生活介護 edition replaces the image.
                    If PropIni.IsDebug_TOP画面_新パターン Then
                        If fc.Is老健版 OrElse fc.Is介護医療院版 Then
                            .pic背景_機能説明.Image = My.Resources.BK_施設_R4_予定管理_機能説明
                        ElseIf fc.Is特養版 Then
                            .pic背景_機能説明.Image = My.Resources.BK_施設_R4_予定管理_機能説明
                        ElseIf fc.Is生活介護版 Then
                            If fc.Is生活介護_ワイド版 Then
                                .pic背景_機能説明.Image = My.Resources.S3_生活介護ワイド版用_予定管理
                            Else
                                .pic背景_機能説明.Image = My.Resources.BK_施設_R4_予定管理_機能説明
                            End If
                        End If

                    Else
                        If fc.Is生活介護_ワイド版 Then
                            .pic背景_機能説明.Image = My.Resources.S3_生活介護ワイド版用_予定管理
                        End If
                    End If
            End Select

            Call showPage(pNo)
        End With

    End Sub

    Private Sub showPage(ByVal pNo As Integer)
        With クライアントForm
            .cmb対象年月.Visible = True

            If pNo = 0 Then
                ' The six totals, labels, colours and percentage labels given to the pie chart
                ' must stay in the same order: confirmed, provisional and not-yet-created, each
                ' 要介護 then 要支援.
                .lbl要介護計.Text = c統計情報.EditNum(人数_確定_要介護 + 人数_暫定_要介護 + 人数_未作成_要介護, "##0", "")
                .lbl要支援計.Text = c統計情報.EditNum(人数_確定_要支援 + 人数_暫定_要支援 + 人数_未作成_要支援, "##0", "")
                .lbl全利用者数.Text = c統計情報.EditNum(全利用者数, "#,##0", "")

                Call c統計情報.Draw円グラフと統計情報(.My円グラフ1,
                                          New Integer() {人数_確定_要介護, 人数_確定_要支援, 人数_暫定_要介護, 人数_暫定_要支援, 人数_未作成_要介護, 人数_未作成_要支援},
                                          New Label() {.lbl人数確定_要介護, .lbl人数確定_要支援, .lbl人数暫定_要介護, .lbl人数暫定_要支援, .lbl人数未作成_要介護, .lbl人数未作成_要支援},
                                          New Color() {.panel色確定_要介護.BackColor, .panel色確定_要支援.BackColor, .panel色暫定_要介護.BackColor, .panel色暫定_要支援.BackColor, .panel色未作成_要介護.BackColor, .panel色未作成_要支援.BackColor},
                                          New Label() {.lbl割合確定_要介護, .lbl割合確定_要支援, .lbl割合暫定_要介護, .lbl割合暫定_要支援, .lbl割合未作成_要介護, .lbl割合未作成_要支援},
                                          "", ""
                                          )

                Call show進捗率()

            End If
        End With
    End Sub

    ''' <summary>
    ''' The progress rate weights every 要支援 user by 係数_全要支援 in the denominator. Confirmed 要支援 also
    ''' uses that weight in the numerator, while provisional users use their own coefficients.
    ''' Example, with coefficients 0.5, 0.5 and 0.25 and counts 20/10/10 要介護 and 8/4/8 要支援
    ''' (confirmed/provisional/not created): the denominator is 40 + 20×0.5 = 50 and the numerator
    ''' is 20 + 8×0.5 + 10×0.5 + 4×0.25 = 30, giving 60 percent.
    ''' </summary>
    Private Sub show進捗率()
        係数_全要支援 = PropIni_.係数_全要支援 / 100
        係数_暫定要介護 = PropIni_.係数_暫定_要介護 / 100
        係数_暫定要支援 = PropIni_.係数_暫定_要支援 / 100

        Dim 確定 As Double
        Dim その他 As Double
        Dim 進捗率計算用分母 As Double

        With クライアントForm
            .lbl係数_全要支援.Text = c統計情報.EditNum(PropIni_.係数_全要支援, "#0", "") + "%"
            .lbl係数_全要支援2.Text = .lbl係数_全要支援.Text
            .lbl係数_暫定_要介護.Text = c統計情報.EditNum(PropIni_.係数_暫定_要介護, "#0", "") + "%"
            .lbl係数_暫定_要支援.Text = c統計情報.EditNum(PropIni_.係数_暫定_要支援, "#0", "") + "%"

            進捗率計算用分母 = 人数_確定_要介護 + 人数_暫定_要介護 + 人数_未作成_要介護 + (人数_確定_要支援 + 人数_暫定_要支援 + 人数_未作成_要支援) * 係数_全要支援
            確定 = 人数_確定_要介護 + 人数_確定_要支援 * 係数_全要支援
            その他 = 人数_暫定_要介護 * 係数_暫定要介護 + 人数_暫定_要支援 * 係数_暫定要支援
            ' With no users counted the rate is shown as 0.0 rather than dividing by zero.
            If 0.0R = 進捗率計算用分母 Then
                全体進捗率 = 0
                .lbl全体進捗率.Text = "0.0"
            Else
                全体進捗率 = (確定 + その他) / 進捗率計算用分母 * 100
                .lbl全体進捗率.Text = c統計情報.EditPercent(全体進捗率, 1)
            End If

            クライアントForm.pic棒グラフ_全体進捗率.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' This screen has no category list behaviour, so the category overrides do nothing.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String) ' カテゴリが選択された時
    End Sub

    ''' <summary>
    ''' The form created in the constructor; every handler and page method reads it, and
    ''' クライアントForm_Nothing clears it.
    ''' </summary>
    Private WithEvents クライアントForm As f予定管理_TOP画面
End Class
