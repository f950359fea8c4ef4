' Draws a scrollable grid of 14 visible rows from 利用提供票_予定と実績マージ済み_リスト, each row built from four
' PictureBox cells: heading, units, a 31-day button strip and a count. The Load handler creates
' the cells and wires their mouse and Paint handlers. Every handler maps a cell to a list row as
' scrl提供票.Value plus the cell's position in its array, so scrolling only has to repaint every
' cell. Mouse handlers keep focus and selection state that the Paint handlers read back, and the
' day strip stores its button rectangles in mボタン座標 while painting so later mouse moves can
' hit-test them. User actions leave the control as the _MyClick, _MyDayClicking/_MyDayClick,
' _MyFocus and _MyDelTeikyohyo events.
Imports FCLib
Public Class Myビュー_提供票_1行表示
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Pixel width of one day column in the day strip. Day d starts at x = (d - 1) * _MyDayWidth,
    ''' so with the default 21, day 31 starts at 630, still inside the 652-pixel day cell.
    ''' </summary>
    Public _MyDayWidth As Integer = 21
    ''' <summary>
    ''' Height of the weekday gradient bands and the offset of the horizontal border drawn in each
    ''' day cell.
    ''' </summary>
    Public _MyTimeHeight As Integer = 18
    ''' <summary>
    ''' Month being shown. Only its year and month are used: to build each day's date with
    ''' DateSerial, to find the last day of the month and to print the month watermark.
    ''' </summary>
    Public _My当月 As Date = Nothing

    Private m利用提供票_予定と実績マージ済み_リスト As List(Of cV4_提供票_画面や印刷など) = Nothing
    ''' <summary>
    ''' Rows to show, with plan and actual merged into each row. Every handler indexes the list with
    ''' scrl提供票.Value plus the cell position and checks the bounds first. Assigning it does not
    ''' repaint; a Refresh or a scroll change is needed before new rows appear.
    ''' </summary>
    Public Property 利用提供票_予定と実績マージ済み_リスト As List(Of cV4_提供票_画面や印刷など)
        Get
            Return m利用提供票_予定と実績マージ済み_リスト
        End Get
        Set(value As List(Of cV4_提供票_画面や印刷など))
            m利用提供票_予定と実績マージ済み_リスト = value
            If value Is Nothing Then
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mono's Refresh invalidates the direct children only; the slot boxes sit in base提供票, so they are invalidated too.
    ''' </summary>
    Public Overrides Sub Refresh()
        MyBase.Refresh()
        For Each c As Control In base提供票.Controls
            c.Invalidate()
        Next
    End Sub

    ''' <summary>
    ''' When True, the large month watermark on the last two day cells is drawn in translucent red
    ''' instead of translucent black.
    ''' </summary>
    Public _Myエラー月表示 As Boolean
    ''' <summary>
    ''' Most handlers test for 実績 and otherwise use plan values; pic回数1_MouseMove instead tests for
    ''' 予定 and otherwise uses actual values.
    ''' </summary>
    Public _My提供票_ボタン表示 As FCLib.en.提供票_ボタン表示 = Nothing 'これを当初指定しておかないと未定義のため「False」「本実績_予定と実績」がデザイナーに入る、デザイナーでは未定義値は表せない

    ''' <summary>
    ''' Hit rectangles of the day buttons, indexed by visible cell (0 to m行数 - 1) and by day (1 to
    ''' 31; column 0 is unused). pic日付1_Paint resets a cell's entries to -1 and disp日付_背景 fills in
    ''' the days that get a button, so pic日付1_MouseMove can only hit what was last painted.
    ''' </summary>
    Private mボタン座標(,) As Rectangle

    ''' <summary>
    ''' Visible cell index and day (1 to 31) of the day button under the mouse; a day of 0 means
    ''' none. disp日付_ボタン表示 draws that button grey and pic日付1_MouseUp acts on it.
    ''' </summary>
    Private mPicNameNo_フォーカス As Integer
    Private mDay_フォーカスボタン As Integer
    Private mTopOfIndex As Integer = 0
    Public ReadOnly Property _MyTopOfIndex As Integer
        Get
            Return mTopOfIndex
        End Get
    End Property


    ''' <summary>
    ''' Parallel arrays of cells: the same index in each array is the same screen row, so getIndex
    ''' on any of them gives the row position used for scroll-offset lookups.
    ''' </summary>
    Private ctls見出し() As PictureBox
    Private ctls単位数() As PictureBox
    Private ctls日付() As PictureBox
    Private ctls回数() As PictureBox

    ''' <summary>
    ''' Colours for the raised-panel look, handed to the drawing helpers through g3D_Data in each
    ''' Paint handler.
    ''' </summary>
    Private m表面色 As Color = Color.FromArgb(234, 238, 240)
    Private m明影色 As Color = Color.FromArgb(244, 248, 251)
    Private m暗影色 As Color = Color.FromArgb(203, 203, 203)
    Private mサービス名称_文字色 As Color = Color.Black
    Private m事業所_文字色 As Color = Color.FromArgb(0, 128, 0)
    Private mオプション行_文字色 As Color = Color.Gray
    Private mフォーカス色 As Color = Color.FromArgb(240, 248, 255)
    Private m選択色 As Color = Color.FromArgb(230, 243, 255)
    Private mグラデーション_明るい色 As Color = Color.FromArgb(246, 248, 251)
    Private mグラデーション_暗い色 As Color = Color.FromArgb(233, 237, 241)
    Private m予定と実績_境界色 As Color = Color.FromArgb(203, 203, 203)
    ''' <summary>
    ''' Number of visible rows and of cells built per column. It also serves as the scroll bar
    ''' LargeChange and as the row count above which scrolling is enabled.
    ''' </summary>
    Private m行数 As Integer = 14
    ''' <summary>
    ''' Row height in pixels. Each cell is one pixel taller (19), so the rows stack at y = 0, 19, 38
    ''' and so on.
    ''' </summary>
    Private m予定と実績_高さ As Integer = 18

    ''' <summary>
    ''' Cells of the row under the mouse in the heading column, set by notifyFocus; pic見出し_Paint
    ''' tints the heading whose PictureBox equals mFocus見出し.
    ''' </summary>
    Private mFocus見出し As PictureBox
    Private mFocus単位数 As PictureBox
    Private mFocus日付 As PictureBox
    Private mFocus回数 As PictureBox

    ''' <summary>
    ''' Linear search by Equals; returns -1 when the control is not in the array.
    ''' </summary>
    Private Function getIndex(ctlList() As Control, ctl As Control) As Integer
        Dim i As Integer
        For i = 0 To ctlList.Length - 1
            If ctlList(i).Equals(ctl) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Builds the grid. Cell 0 of each column reuses the designer PictureBox; the other 13 are
    ''' created, placed and wired here. Every other handler depends on the arrays filled here.
    ''' </summary>
    Private Sub Myビュー_提供票_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Color.Silver
        c表示用スケジュール_共通.IsInDrag = FCLib.en.Mouseドラッグ状態.通常

        '必ず初期化
        If fc._Isデザインモード = False Then
            If 利用提供票_予定と実績マージ済み_リスト Is Nothing Then
                利用提供票_予定と実績マージ済み_リスト = New List(Of cV4_提供票_画面や印刷など)
            End If
        End If


        ReDim ctls見出し(m行数 - 1)
        ReDim ctls単位数(ctls見出し.Length - 1)
        ReDim ctls日付(ctls見出し.Length - 1)
        ReDim ctls回数(ctls見出し.Length - 1)
        ' The second dimension runs 0 to 31 so that days can be used directly as indexes 1 to 31.
        ReDim mボタン座標(m行数 - 1, 31)

        Dim nTop As Integer
        Dim nHeight As Integer
        Dim n見出し幅 As Integer
        Dim n単位数幅 As Integer
        Dim n日付幅 As Integer
        Dim n回数幅 As Integer
        Dim i As Integer
        With Me
            .Width = 930
            .Height = 265
            .BackColor = System.Drawing.Color.AliceBlue

            ' The scroll bar starts empty and disabled; pic見出し_Paint sets its real range on every
            ' paint.
            With .scrl提供票
                .Minimum = 0
                .Maximum = 0
                .Value = 0
                .SmallChange = 1
                .Enabled = 0 'False と同じ
            End With

            nTop = 0
            nHeight = m予定と実績_高さ + 1

            ' Column widths. Left edges follow from them: units at 190, the day strip at 232 and
            ' the count at 885, leaving one pixel after the 652-pixel strip (232 + 652 + 1).
            n見出し幅 = 190
            n単位数幅 = 42
            n日付幅 = 652
            n回数幅 = 30

            For i = 0 To ctls見出し.Length - 1

                ' Row 0 reuses the designer cells. The other rows get new boxes named after the
                ' row number, so row 1 becomes pic見出し2 and so on.
                If 0 = i Then
                    ctls見出し(i) = pic見出し1
                    ctls単位数(i) = pic単位数1
                    ctls日付(i) = pic日付1
                    ctls回数(i) = pic回数1
                Else
                    ctls見出し(i) = New PictureBox
                    ' All new cells go into the parent of pic見出し1, so every cell shares one
                    ' container.
                    ctls見出し(0).Parent.Controls.Add(ctls見出し(i))
                    ctls見出し(i).Name = "pic見出し" & i + 1
                    ctls単位数(i) = New PictureBox
                    ctls見出し(0).Parent.Controls.Add(ctls単位数(i))
                    ctls単位数(i).Name = "pic単位数" & i + 1
                    ctls日付(i) = New PictureBox
                    ctls見出し(0).Parent.Controls.Add(ctls日付(i))
                    ctls日付(i).Name = "pic日付" & i + 1
                    ctls回数(i) = New PictureBox
                    ctls見出し(0).Parent.Controls.Add(ctls回数(i))
                    ctls回数(i).Name = "pic回数" & i + 1
                End If

                Dim i1行表示Left As Integer = 0

                With ctls見出し(i)
                    .Top = nTop
                    .Width = n見出し幅
                    .Left = 0
                    .Height = nHeight
                    .BringToFront()

                    ' All cells in a column share the same handlers; each handler recovers the row
                    ' from the sender through getIndex.
                    AddHandler .MouseDown, AddressOf pic見出し1_MouseDown
                    AddHandler .MouseLeave, AddressOf pic見出し1_MouseLeave
                    AddHandler .MouseMove, AddressOf pic見出し1_MouseMove
                    AddHandler .MouseUp, AddressOf pic見出し1_MouseUp
                    AddHandler .MouseDoubleClick, AddressOf pic見出し_MouseDoubleClick

                    AddHandler .Paint, AddressOf pic見出し_Paint
                End With

                With ctls単位数(i)
                    .Top = nTop
                    .Width = n単位数幅
                    .Left = ctls見出し(i).Left + ctls見出し(i).Width + 0
                    i1行表示Left = .Left
                    .Height = nHeight
                    .BringToFront()
                    AddHandler .MouseLeave, AddressOf pic単位数1_MouseLeave
                    AddHandler .MouseMove, AddressOf pic単位数1_MouseMove
                    AddHandler .Paint, AddressOf pic単位数1_Paint
                End With
                With ctls日付(i)
                    .Top = nTop
                    .Width = n日付幅
                    .Left = 0 + ctls単位数(i).Left + ctls単位数(i).Width - 0
                    .Height = nHeight
                    .BringToFront()
                    AddHandler .MouseDown, AddressOf pic日付1_MouseDown
                    AddHandler .MouseLeave, AddressOf pic日付1_MouseLeave
                    AddHandler .MouseMove, AddressOf pic日付1_MouseMove
                    AddHandler .MouseUp, AddressOf pic日付1_MouseUp
                    AddHandler .MouseWheel, AddressOf pic日付1_MouseWheel
                    AddHandler .Paint, AddressOf pic日付1_Paint
                End With

                With ctls回数(i)
                    .Top = nTop
                    .Width = n回数幅
                    .Left = 1 + ctls日付(i).Left + ctls日付(i).Width + 0
                    .Height = nHeight
                    .BringToFront()
                    AddHandler .MouseLeave, AddressOf pic回数1_MouseLeave
                    AddHandler .MouseMove, AddressOf pic回数1_MouseMove
                    AddHandler .Paint, AddressOf pic回数1_Paint
                End With

                ' Each row moves down by its own height, so there are no gaps between rows.
                nTop = nTop + (nHeight + 0)
            Next
        End With
    End Sub

    ''' <param name="isFocus">フォーカス状態 true:あり v false:なし</param>
    Private Sub notifyFocus(wPic見出し As PictureBox, isFocus As Boolean)
        If (isFocus) Then
            mFocus見出し = wPic見出し
        Else
            mFocus見出し = Nothing
            mFocus単位数 = Nothing
            mFocus日付 = Nothing
            mFocus回数 = Nothing
        End If

        Dim index As Integer
        index = getIndex(ctls見出し, wPic見出し)
        If 0 <= index AndAlso index < ctls見出し.Length Then
            wPic見出し.Refresh()

            If isFocus Then
                mFocus単位数 = ctls単位数(index)
                mFocus日付 = ctls日付(index)
                mFocus回数 = ctls回数(index)
            End If

            ctls単位数(index).Refresh()
            ctls日付(index).Refresh()
            ctls回数(index).Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Selects the row under the click and repaints every cell, so both the old and the new
    ''' selection outlines update. Option rows (Isオプション行) cannot be selected and end the handler
    ''' early, with no context menu and no mMouseDownFlag. A right click opens ContextMenuStrip1
    ''' only when a row is selected; other buttons arm mMouseDownFlag for the double-click handler.
    ''' </summary>
    Private Sub pic見出し1_MouseDown(sender As Object, e As MouseEventArgs)
        Dim pic1 As PictureBox = CType(sender, PictureBox)

        ' Cleared first, so a click below the last data row leaves nothing selected.
        mSelected行 = -1
        Dim index As Integer = scrl提供票.Value + getIndex(ctls見出し, pic1)
        If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then
            If 利用提供票_予定と実績マージ済み_リスト(index).Isオプション行 Then
                Exit Sub '右クリック無効化
            End If
            mSelected行 = index

            Dim i As Integer
            For i = 0 To ctls見出し.Length - 1
                ctls見出し(i).Refresh()
                ctls単位数(i).Refresh()
                ctls日付(i).Refresh()
                ctls回数(i).Refresh()
            Next
        End If

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If 0 <= mSelected行 Then
                ContextMenuStrip1.Show(pic1, e.X, e.Y)
            End If
        Else
            mMouseDownFlag = True
        End If
    End Sub

    Private Sub pic見出し1_MouseLeave(sender As Object, e As System.EventArgs)
        Dim wPic灰 As PictureBox = CType(sender, PictureBox)
        notifyFocus(wPic灰, False)
        mMouseDownFlag = False
    End Sub

    ''' <summary>
    ''' Sets hover focus on the row. For a data row it gathers that row's office, time and service
    ''' details; outside the data rows it hides the tooltip.
    ''' </summary>
    Private Sub pic見出し1_MouseMove(sender As Object, e As MouseEventArgs)
        Dim pic1 As PictureBox = CType(sender, PictureBox)
        notifyFocus(pic1, True)

        Dim index As Integer = scrl提供票.Value + getIndex(ctls見出し, pic1)
        If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then
            Dim it As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(index)
            Dim sc As New c表示用スケジュール_共通

            With sc
                .対象_FK_サービス事業者 = it.FK_事業所
                ' An empty start time gives a bare "12:00 AM". Otherwise the time is appended to
                ' the fixed date 2099-01-01, so only the time of day carries meaning.
                .サービス開始日時 = DateJp.CDate(IIf("" = it.開始時間, "12:00 AM", "2099-01-01 " & it.開始時間))
                .サービス終了日時 = DateJp.CDate(IIf("" = it.開始時間, "12:00 AM", "2099-01-01 " & it.終了時間))
                .対象_サービス種類 = it.サービス種類
                .Is通院乗降 = it.Is通院乗降

                Dim cjg As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.対象_FK_サービス事業者)

                .サービス種類別_サービス事業所名 = cjg.GetKobetuMeisyo(.対象_サービス種類)
                .サービス事業所_Tel = cjg.TEL

                .サービスコード名称 = it.サービス名称
            End With
            ' Focus moves to base提供票, whose MouseWheel handler scrolls the grid.
            base提供票.Focus()
        Else
            ToolTip1.Hide(pic1)
        End If
    End Sub

    ''' <summary>
    ''' Releasing the button disarms mMouseDownFlag; leaving the heading does the same.
    ''' </summary>
    Private Sub pic見出し1_MouseUp(sender As Object, e As MouseEventArgs)
        Dim pic1 As PictureBox = CType(sender, PictureBox)
        Dim index As Integer = scrl提供票.Value + getIndex(ctls見出し, pic1)
        mMouseDownFlag = False
    End Sub
    ''' <summary>
    ''' In WinForms the second press of a double click fires MouseDown before MouseDoubleClick, so
    ''' this flag is still set when pic見出し_MouseDoubleClick checks it.
    ''' </summary>
    Private mMouseDownFlag As Boolean = False
    ''' <summary>
    ''' List index, not screen position, of the selected row, or -1 for none. The heading paint
    ''' outlines it in blue and the context menu deletes it.
    ''' </summary>
    Private mSelected行 As Integer = -1

    ''' <summary>
    ''' Raises _MyClick for the row under the heading. It passes 実績 when the control shows actuals
    ''' and 予定 otherwise, and only while mMouseDownFlag is set.
    ''' </summary>
    Private Sub pic見出し_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        mIs直前にDoubleClickEventあり = True

        Dim pic見出し As PictureBox = CType(sender, PictureBox)
        Dim index As Integer = scrl提供票.Value + getIndex(ctls見出し, pic見出し)
        If Me.mMouseDownFlag Then
            If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then
                If Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 Then
                    Dim Isプランまたは実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績
                    Dim clickObj As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(index)
                    RaiseEvent _MyClick(pic見出し, clickObj, Isプランまたは実績)
                Else
                    Dim Isプランまたは実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.予定
                    Dim clickObj As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(index)
                    RaiseEvent _MyClick(pic見出し, clickObj, Isプランまたは実績)

                End If
            End If
        End If
    End Sub
    Private mIs直前にDoubleClickEventあり As Boolean = False

    ''' <summary>
    ''' Paints a heading: the raised background, then for a data row the service name and, except on
    ''' option rows, the start and end times. It also resets the scroll bar range from the list
    ''' count on every paint, which is how the scroll bar follows new data.
    ''' </summary>
    Private Sub pic見出し_Paint(sender As Object, e As PaintEventArgs)
        If (fc._Isデザインモード) Then
            Exit Sub
        End If

        Dim g As System.Drawing.Graphics = e.Graphics
        Dim sld As g3D_Data
        Dim index As Integer

        With CType(sender, PictureBox)
            index = scrl提供票.Value + getIndex(ctls見出し, CType(sender, PictureBox))

            'グラフィック対象吟味
            sld = New g3D_Data
            sld.表面色 = m表面色
            sld.明影色 = m明影色
            sld.暗影色 = m暗影色

            fc.gグラフィック関係.draw3D矩形(g, 0, 0, .Width - 1, .Height - 1, sld)
            fc.gグラフィック関係.draw直線(g, .Width - 1, 0, .Width - 1, .Height - 1, Color.FromArgb(168, 168, 168), 1)

            If fc._Isデザインモード Then
                fc.gグラフィック関係.draw文字列(g, 3, 2, CType(sender, PictureBox).Name, mサービス名称_文字色)
                Exit Sub
            End If
            If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then

                Dim it As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(index)

                Dim s開始時刻 As String = ""
                Dim s終了時刻 As String = ""


                Dim sサービス名称 As String
                Dim cサービス名称 As Color


                Dim tmpCalca_Data As cデータ_登録_保険外サービス
                With it
                    sサービス名称 = .サービス名称
                    ' For service type 99 the name comes from the cached 保険外サービス record; if that
                    ' record has an empty 課金コード, "*削除済み*" is shown instead.
                    If 99 = fc.ToInt(.サービス種類, False) Then
                        tmpCalca_Data = mCashManager.Get保険外サービス情報(.サービスコード)
                        sサービス名称 = tmpCalca_Data.課金名称

                        If "" = tmpCalca_Data.課金コード Then
                            sサービス名称 = "*削除済み*"
                        End If
                    End If

                    cサービス名称 = mサービス名称_文字色
                    ' Option rows get a bluish surface (greenish for 特別療養費 or 特定治療費) and grey
                    ' text, are redrawn over the first background, and never show focus or
                    ' selection.
                    If .Isオプション行 Then
                        sld.表面色 = Color.FromArgb(230, 232, 240)

                        If (it.Is特別療養費 OrElse it.Is特定治療費) Then
                            sld.表面色 = Color.FromArgb(236, 255, 236)
                        End If

                        sld.暗影色 = m暗影色
                        sld.明影色 = Color.FromArgb(240, 240, 240)

                        fc.gグラフィック関係.draw3D矩形(g, 0, 0, CType(sender, PictureBox).Width - 1, CType(sender, PictureBox).Height - 1, sld)
                        fc.gグラフィック関係.draw直線(g, CType(sender, PictureBox).Width - 1, 0, CType(sender, PictureBox).Width - 1, CType(sender, PictureBox).Height - 1, Color.FromArgb(168, 168, 168), 1)

                        cサービス名称 = mオプション行_文字色
                    Else
                        If mFocus見出し IsNot Nothing Then 'カーソルバー
                            If mFocus見出し.Equals(CType(sender, PictureBox)) Then
                                sld.表面色 = mフォーカス色
                            End If
                        End If

                        fc.gグラフィック関係.draw3D矩形(g, 0, 0, CType(sender, PictureBox).Width - 1, CType(sender, PictureBox).Height - 1, sld)
                        fc.gグラフィック関係.draw直線(g, CType(sender, PictureBox).Width - 1, 0, CType(sender, PictureBox).Width - 1, CType(sender, PictureBox).Height - 1, Color.FromArgb(168, 168, 168), 1)

                        If mSelected行 = index Then '強調表示
                            fc.gグラフィック関係.draw四角形(g, 0, 0, CType(sender, PictureBox).Width - 1 - 1, CType(sender, PictureBox).Height - 1 - 1, Color.Blue, 1)
                        End If
                    End If

                    ' In this branch fixed words are stripped from the name of 処遇改善加算 rows and
                    ' option rows. Option rows then start at x 16 instead of 0.
                    If fc.Is生活介護版 Then
                        Dim nStartX As Integer = 0
                        Dim s = sサービス名称
                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.strサービス種類, .サービスコード) Then
                            s = Replace(s, "介護職員", "")
                            s = Replace(s, "共同生活", "")
                            s = Replace(s, "地域", "")
                        ElseIf .Isオプション行 Then
                            s = Replace(s, "予短期共同", "")
                            s = Replace(s, "短期共同生活", "")
                            s = Replace(s, "短期共同", "")
                            s = Replace(s, "短期特定施設", "")
                            s = Replace(s, "短期地域特定施設", "")
                            s = Replace(Replace(s, "認知症対応型", "認知症対応"), "認知症対応", "認知GH") '2020/08/07 認知症対応型共同生活から認知症対応に字数を１つ減らしたので、処遇改善のオプション行にスペースができている
                            s = Replace(s, "予認知対応サービス", "予認知GHｻｰﾋﾞｽ")
                            s = Replace(s, "予認知GH", "")
                            s = Replace(s, "認知GH", "")
                            s = Replace(s, "予防特定施設", "")
                            s = Replace(s, "特定施設", "")

                            nStartX = 16 'オプション行を1文字表示の代わりに詰める為に文字位置を1文字左に移動
                        End If

                        ' Length limit passed to Mid_半角文字数指定. It is 32 by default. A type 99 row
                        ' whose times are not the whole day (00:00-23:59) first draws its times at
                        ' x 3 and 39, then draws the name from x 76, cut to 18.
                        Dim nPosTerm As Integer = 32
                        If 99 = .intサービス種類 Then
                            If .開始時間 <> "00:00" OrElse .終了時間 <> "23:59" Then
                                s開始時刻 = String.Format("{0}-", .開始時間)
                                If "" <> .終了時間 Then
                                    s終了時刻 = String.Format("{0}", .終了時間)
                                End If

                                fc.gグラフィック関係.draw文字列(g, 3, 2, s開始時刻, mサービス名称_文字色)
                                fc.gグラフィック関係.draw文字列(g, 39, 2, s終了時刻, mサービス名称_文字色)
                                nStartX = 76
                                nPosTerm = 18 '起算18文字
                            End If
                        End If
                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.strサービス種類, .サービスコード) Then
                            cサービス名称 = Color.Maroon
                        End If
                        fc.gグラフィック関係.draw文字列(g, nStartX, 2, fc.s文字関係.Mid_半角文字数指定(s, nPosTerm, False), cサービス名称, "ＭＳ Ｐゴシック", 9, False)
                    Else
                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.strサービス種類, .サービスコード) Then
                            cサービス名称 = Color.Maroon
                        End If

                        ' Here the name is shortened by ServiceCodeManager instead. nStartX is 76
                        ' to leave room for the times, 4 for 処遇改善加算 rows and the listed service
                        ' types, and 26 (76 - 50) for option rows.
                        Dim s短縮名称 As String = ServiceCodeManager.generate短縮名称For提供票1行表示(sサービス名称, it)

                        Dim nStartX As Integer = 76
                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.strサービス種類, .サービスコード) Then

                            nStartX = 4
                        ElseIf .Isオプション行 Then
                            nStartX = nStartX - 50
                        ElseIf fc.特養版_サービス種類 = .intサービス種類 OrElse (52 = .intサービス種類) _
                            OrElse (21 = .intサービス種類) OrElse (24 = .intサービス種類) _
                            OrElse (22 = .intサービス種類) OrElse (25 = .intサービス種類) _
                            OrElse ("2A" = .strサービス種類) OrElse ("2B" = .strサービス種類) OrElse ("55" = .strサービス種類) Then

                            nStartX = 4
                        End If

                        fc.gグラフィック関係.draw文字列(g, nStartX, 2, s短縮名称, cサービス名称)

                        If .Isオプション行 Then
                            'はなにもない
                        Else
                            ' Times are built only for rows that have a start time and are not
                            ' 福祉用具 or 特地加算. A type 99 row spanning 00:00-23:59 shows no time. The
                            ' two draw calls run either way, with empty strings when nothing was
                            ' built.
                            If .Is福祉用具 OrElse .Is特地加算 Then
                            ElseIf "" <> .開始時間 Then

                                '訪問介護 という行があるので、それはMEMOになるようにする

                                If 99 = .intサービス種類 AndAlso .開始時間 = "00:00" AndAlso .終了時間 = "23:59" Then
                                Else
                                    s開始時刻 = String.Format("{0}-", .開始時間)
                                    If "" <> .終了時間 Then
                                        s終了時刻 = String.Format("{0}", .終了時間)
                                    End If
                                End If

                            End If

                            fc.gグラフィック関係.draw文字列(g, 3, 2, s開始時刻, mサービス名称_文字色)
                            fc.gグラフィック関係.draw文字列(g, 39, 2, s終了時刻, mサービス名称_文字色)

                        End If
                    End If
                End With
            End If

            ' Example with 20 rows: Maximum 19, LargeChange 14, enabled. The top index a user can
            ' reach then runs 0 to 6 (Maximum - LargeChange + 1). With 14 or fewer rows the bar is
            ' disabled.
            Dim データ数 As Integer = 利用提供票_予定と実績マージ済み_リスト.Count
            scrl提供票.Maximum = Math.Max(0, データ数 - 1)
            scrl提供票.LargeChange = m行数
            scrl提供票.SmallChange = 1
            scrl提供票.Enabled = (データ数 > m行数)
        End With
    End Sub

    Private Sub pic単位数1_MouseLeave(sender As Object, e As System.EventArgs)
        Dim pic単位数 As PictureBox = CType(sender, PictureBox)
        ToolTip1.Hide(pic単位数)
        mToolTipText = ""
    End Sub
    Private mToolTipText As String = ""   'MouseMoveメソッドの実行中にマウスが動いた場合、一旦消したツールチップを再度呼び出してはち合わせになる
    Private Sub pic単位数1_MouseMove(sender As Object, e As MouseEventArgs)
        Dim pic単位数 As PictureBox = CType(sender, PictureBox)

        Dim index As Integer = scrl提供票.Value + getIndex(ctls単位数, pic単位数)
        If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then

            Dim Item1 As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(index)

            If "A" = Mid(Item1.サービスコード, 1, 1) Then
                ToolTip1.Hide(pic単位数)

                mToolTipText = ""
            Else
                ' Monthly rows (処遇改善加算 or 共生型) use 月 as the unit and show "(1月)", or "* 0" when
                ' the count is 0, instead of a per-day count.
                Dim s算定単位 As String = "回(日)"
                If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(Item1.strサービス種類, Item1.サービスコード) _
                    OrElse c請求_共生型.Is共生型サービス(Item1.intサービス種類, Item1.サービスコード) Then
                    s算定単位 = "月"
                End If
                Dim i単位数 As Integer = Item1.請求_割引率後_単位数
                Dim s単位数欄 As String
                Dim s回数 As String
                Dim s計 As String

                s単位数欄 = fc.s文字関係.To文字列_半角文字数桁固定(Format(i単位数, "##,##0"), 6, False)
                s回数 = Item1.予定_請求回数

                'A:サービスは福祉用具の計算
                If Item1.Is福祉用具 Then s回数 = "1"

                ' Total = unit after discount × count. For example, 1,234 × 3 = 3,702, formatted
                ' as "3,702" and padded to 6 half-width characters.
                s計 = fc.s文字関係.To文字列_半角文字数桁固定(Format(Item1.請求_割引率後_単位数 * fc.ToInt(s回数, False), "##,##0"), 6, False)
                ' On the 施設実績管理 monthly page, the plan line of a 処遇改善加算 row uses the computed
                ' addition total instead, shown as both unit and total with a count of 1.
                If en.タブシート_番号.施設実績管理_月間個人予定 = Run.MinorNo _
                    AndAlso c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(Item1.strサービス種類, Item1.サービスコード) Then
                    Dim ii As Integer = c介護職員処遇改善_加算率.f_Calc提供票画面表示用_処遇改善加算_単位数(FCLib.en.プランまたは実績.予定, Item1, 利用提供票_予定と実績マージ済み_リスト)
                    s計 = fc.s文字関係.To文字列_半角文字数桁固定(Format(ii, "##,##0"), 6, False)
                    s単位数欄 = s計
                    s回数 = "1"
                End If

                If InStr(s計, ",") = 0 Then s計 = "  " & s計

                Dim sToolTip12 As String = "予定：" & Trim(s計) & "単位 = @" & Trim(s単位数欄) & IIf("月" = s算定単位, IIf(0 = fc.ToInt(s回数, False), " * 0", " (1月)"), " * " & Trim(s回数) & s算定単位)

                i単位数 = Item1.請求_割引率後_単位数

                s単位数欄 = fc.s文字関係.To文字列_半角文字数桁固定(Format(i単位数, "##,##0"), 6, False)
                s回数 = Item1.実績_請求回数
                'A:サービスは福祉用具の計算
                If Item1.Is福祉用具 Then s回数 = "1"
                s計 = fc.s文字関係.To文字列_半角文字数桁固定(Format(Item1.請求_割引率後_単位数 * fc.ToInt(s回数, False), "##,##0"), 6, False)
                ' The actual line likewise uses the computed 実績 total for a 処遇改善加算 row, but only
                ' on the 施設予定管理 monthly page.
                If en.タブシート_番号.施設予定管理_月間個人予定 = Run.MinorNo _
                    AndAlso c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(Item1.strサービス種類, Item1.サービスコード) Then
                    Dim ip As Integer = c介護職員処遇改善_加算率.f_Calc提供票画面表示用_処遇改善加算_単位数(FCLib.en.プランまたは実績.実績, Item1, 利用提供票_予定と実績マージ済み_リスト)
                    s計 = fc.s文字関係.To文字列_半角文字数桁固定(Format(ip, "##,##0"), 6, False)
                    s単位数欄 = s計
                    s回数 = "1"
                End If

                If InStr(s計, ",") = 0 Then s計 = "  " & s計
                sToolTip12 = sToolTip12 & vbCr & "実績：" & Trim(s計) & "単位 = @" & Trim(s単位数欄) & IIf("月" = s算定単位, IIf(0 = fc.ToInt(s回数, False), " * 0", " (1月)"), " * " & Trim(s回数) & s算定単位)


                If mToolTipText <> sToolTip12 Then
                    ToolTip1.Show(sToolTip12, CType(sender, PictureBox), e.X + 5, e.Y + 10, 10000) '10秒間有効ツールチップ表示
                    mToolTipText = sToolTip12
                End If
            End If
        Else
            ToolTip1.Hide(pic単位数)
            mToolTipText = ""
        End If
    End Sub

    ''' <summary>
    ''' Paints the units cell. It shows the plan total on the 施設予定管理 page and the actual total
    ''' elsewhere. The number is red when actual exceeds plan, blue when it is below, and black for
    ''' type 99. Rows with "A" codes draw only the background.
    ''' </summary>
    Private Sub pic単位数1_Paint(sender As Object, e As PaintEventArgs)
        If (fc._Isデザインモード) Then
            Exit Sub
        End If

        Dim g As System.Drawing.Graphics = e.Graphics
        Dim sld As g3D_Data
        Dim index As Integer

        With CType(sender, PictureBox)
            index = scrl提供票.Value + getIndex(ctls単位数, CType(sender, PictureBox))

            'グラフィック対象吟味
            sld = New g3D_Data()
            sld.表面色 = m表面色
            sld.明影色 = m明影色
            sld.暗影色 = m暗影色

            ' Sizes come from pic単位数1; every units cell is created with the same 42 by 19 size.
            fc.gグラフィック関係.draw3D矩形(g, 0, 0, pic単位数1.Width - 2, pic単位数1.Height - 1, sld)
            fc.gグラフィック関係.draw直線(g, pic単位数1.Width - 1, 0, pic単位数1.Width - 1, pic単位数1.Height - 1, Color.FromArgb(168, 168, 168), 1)

            If fc._Isデザインモード Then
                Exit Sub
            End If

            If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then
                Dim it As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(index)

                If "A" = Mid(it.サービスコード, 1, 1) Then Exit Sub

                Dim sTemp1 As String
                Dim c単位数 As Color

                c単位数 = mサービス名称_文字色
                Dim n予定 As Integer = (it.サービス単位数 * it.予定_請求回数)
                Dim n実績 As Integer = (it.サービス単位数 * it.実績_請求回数)

                ' For 処遇改善加算 rows, one side is replaced by the computed addition total: the actual
                ' side on the 施設予定管理 page, the plan side elsewhere. The colour test below then
                ' compares it with the other side's plain unit × count.
                If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(it.strサービス種類, it.サービスコード) Then

                    Dim is予定or実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.予定

                    If en.タブシート_番号.施設予定管理_月間個人予定 = Run.MinorNo Then
                        is予定or実績 = FCLib.en.プランまたは実績.実績
                    End If

                    Dim ix As Integer = c介護職員処遇改善_加算率.f_Calc提供票画面表示用_処遇改善加算_単位数(is予定or実績, it, 利用提供票_予定と実績マージ済み_リスト)
                    If is予定or実績 = FCLib.en.プランまたは実績.実績 Then
                        n実績 = ix
                    Else
                        n予定 = ix
                    End If
                End If

                ' Right-aligns in 6 characters. For example, 1500 becomes " 1,500".
                sTemp1 = String.Format("{0,6:##,##0}", CInt(IIf(en.タブシート_番号.施設予定管理_月間個人予定 = Run.MinorNo, n予定, n実績)))

                c単位数 = mサービス名称_文字色
                ' Example: plan 2 × 500 = 1,000 and actual 3 × 500 = 1,500 gives the red text.
                If n実績 > n予定 Then
                    c単位数 = Color.FromArgb(192, 0, 0)
                ElseIf n実績 < n予定 Then
                    c単位数 = Color.FromArgb(0, 0, 192)
                End If
                If 99 = it.intサービス種類 Then
                    c単位数 = mサービス名称_文字色
                End If

                fc.gグラフィック関係.draw文字列(g, 0, 3, sTemp1, c単位数)
            End If
        End With
    End Sub

    Private Sub pic回数1_MouseLeave(sender As Object, e As System.EventArgs)
        Dim pic位置変更 As PictureBox = CType(sender, PictureBox)
        ToolTip1.Hide(pic位置変更)
        mToolTipText = ""
    End Sub

    ''' <summary>
    ''' Tooltip "実回数(n)", where n is the plan or actual real count of the row, kept for 30 seconds
    ''' and re-shown only when the text changes.
    ''' </summary>
    Private Sub pic回数1_MouseMove(sender As Object, e As MouseEventArgs)
        Dim pic回数 As PictureBox = CType(sender, PictureBox)

        Dim index As Integer = scrl提供票.Value + getIndex(ctls回数, pic回数)
        If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then
            Dim ToolTip14 As String = "実回数("
            If Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.予定 Then
                ToolTip14 = ToolTip14 & 利用提供票_予定と実績マージ済み_リスト(index).予定_実回数
            Else
                ToolTip14 = ToolTip14 & 利用提供票_予定と実績マージ済み_リスト(index).実績_実回数
            End If
            ToolTip14 = ToolTip14 & ")"
            If mToolTipText <> ToolTip14 Then
                ToolTip1.Show(ToolTip14, CType(sender, PictureBox), e.X + 5, e.Y + 10, 30000) '30秒間有効ツールチップ表示
                mToolTipText = ToolTip14
            End If
        Else
            ToolTip1.Hide(pic回数)
            mToolTipText = ""
        End If
    End Sub

    ''' <summary>
    ''' Draws the billed count of the shown side, right-aligned in 3 characters. 福祉用具 and 夜間訪問_基本
    ''' rows show at most 1, because any positive count becomes 1.
    ''' </summary>
    Private Sub pic回数1_Paint(sender As Object, e As PaintEventArgs)
        If (fc._Isデザインモード) Then
            Exit Sub
        End If

        Dim g As System.Drawing.Graphics = e.Graphics
        Dim sld As g3D_Data
        Dim index As Integer
        Const intMarginLeft As Integer = 6
        Const intMarginTop As Integer = 3
        With CType(sender, PictureBox)
            index = scrl提供票.Value + getIndex(ctls回数, CType(sender, PictureBox))
            'グラフィック対象吟味
            sld = New g3D_Data()
            sld.Isグラデーション = True
            sld.開始_暗影色 = mグラデーション_暗い色
            sld.終了_明影色 = mグラデーション_明るい色
            fc.gグラフィック関係.draw3D矩形(g, 0, 0, pic回数1.Width - 1, m予定と実績_高さ, sld)

            If fc._Isデザインモード Then
                Exit Sub
            End If

            If 0 <= index AndAlso index < 利用提供票_予定と実績マージ済み_リスト.Count Then
                Dim it As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(index)
                Dim s回数 As String
                Dim c回数 As Color

                With it
                    Dim i回数 As Integer = .予定_請求回数
                    If Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 Then i回数 = .実績_請求回数
                    If .Is福祉用具 OrElse .Is夜間訪問_基本 Then If i回数 > 0 Then i回数 = 1
                    s回数 = String.Format("{0,3:##0}", i回数)
                    c回数 = mサービス名称_文字色
                    fc.gグラフィック関係.draw文字列(g, intMarginLeft, intMarginTop, s回数, c回数)
                End With
            End If
        End With
    End Sub

    Private Sub pic日付1_MouseDown(sender As Object, e As MouseEventArgs)
    End Sub
    ''' <summary>
    ''' Leaving a day cell raises _MyFocus with Nothing, hides the tooltip and clears the hovered
    ''' button, then repaints so the grey highlight goes away.
    ''' </summary>
    Private Sub pic日付1_MouseLeave(sender As Object, e As System.EventArgs)
        RaiseEvent _MyFocus(sender, Nothing)
        Dim pic日付 As PictureBox = CType(sender, PictureBox)
        Dim index As Integer = getIndex(ctls日付, pic日付)
        ToolTip1.Hide(pic日付)
        mToolTipText = ""
        mPicNameNo_フォーカス = 0
        mDay_フォーカスボタン = 0
        pic日付.Refresh()
    End Sub
    ''' <summary>
    ''' Hit-tests days 1 to 31 against the rectangles stored by the last paint of this cell. A hit
    ''' raises _MyFocus with a schedule that starts on that day of _My当月, records the hovered
    ''' button, repaints and shows that day's tooltip from the row. A miss clears everything as
    ''' MouseLeave does. Both paths focus base提供票 so the wheel keeps scrolling.
    ''' </summary>
    Private Sub pic日付1_MouseMove(sender As Object, e As MouseEventArgs)
        Dim pic = CType(sender, PictureBox)
        Dim indexBtn As Integer = getIndex(ctls日付, pic)
        Dim indexRow As Integer = scrl提供票.Value + indexBtn
        Dim i As Integer = 1

        Do
            If mボタン座標(indexBtn, i).Width > 0 Then
                ' Edges are inclusive. Day 5, for example, has its button at btnX = 4 × 21 + 3 =
                ' 87 with width 16, so it is hit for x 87 to 103, and btnY 2 with height 14 gives
                ' y 2 to 16.
                If mボタン座標(indexBtn, i).X <= e.X And e.X <= mボタン座標(indexBtn, i).X + mボタン座標(indexBtn, i).Width AndAlso mボタン座標(indexBtn, i).Y <= e.Y And e.Y <= mボタン座標(indexBtn, i).Y + mボタン座標(indexBtn, i).Height Then
                    Dim scl As New c表示用スケジュール_共通
                    scl.サービス開始日時 = DateSerial(Year(_My当月), Month(_My当月), i)

                    RaiseEvent _MyFocus(sender, scl)
                    mPicNameNo_フォーカス = indexBtn
                    mDay_フォーカスボタン = i
                    pic.Refresh()
                    Dim sTemp13 As String = ""
                    If Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.予定 Then
                        sTemp13 = sTemp13 & 利用提供票_予定と実績マージ済み_リスト(indexRow).日付色違い表示_ツールチップリスト_予定(i)
                    Else
                        sTemp13 = sTemp13 & 利用提供票_予定と実績マージ済み_リスト(indexRow).日付色違い表示_ツールチップリスト_実績(i)
                    End If
                    If mToolTipText <> sTemp13 Then
                        ToolTip1.Show(sTemp13, CType(sender, PictureBox), e.X + 5, e.Y + 10, 30000) '30秒間有効ツールチップ表示
                        mToolTipText = sTemp13
                    End If
                    base提供票.Focus()
                    Exit Sub
                End If
            End If
            i = i + 1
        Loop While i < 31 + 1

        RaiseEvent _MyFocus(sender, Nothing)
        ToolTip1.Hide(pic)
        mToolTipText = ""
        mPicNameNo_フォーカス = 0
        mDay_フォーカスボタン = 0
        pic.Refresh()

        base提供票.Focus()
    End Sub

    ''' <summary>
    ''' ボタンは常に日付pic上でなのでpic見出しほどの細分化はなくグラフィック発生時にすべてが済む
    ''' </summary>
    Private Sub pic日付1_MouseUp(sender As Object, e As MouseEventArgs)
        ' Acts on the day recorded by the last MouseMove. A left click means add (新規), or delete
        ' (削除) when the shown side already has a value for that day; a right click means 吹き出し表示.
        ' _MyDayClicking can cancel through its ByRef flag before _MyDayClick is raised, and the
        ' grid is repainted either way. Rows with Is期間あり_スケジュール ignore the click.
        Dim pic = CType(sender, PictureBox)
        Dim indexBtn As Integer = getIndex(ctls日付, pic)
        Dim indexRow As Integer = scrl提供票.Value + indexBtn
        ' A day below 1 means the release was not over a button.
        If mDay_フォーカスボタン < 1 Then Debug.Print("Myビュー_施設系_提供票:pic日付1_MouseUp() mDay_フォーカスボタン 範囲外をクリック") : Exit Sub
        If 0 <= indexRow And indexRow < 利用提供票_予定と実績マージ済み_リスト.Count Then
            Dim action As en.提供票_日付ボタン = en.提供票_日付ボタン.新規
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                action = en.提供票_日付ボタン.吹き出し表示
            End If
            Dim it As cV4_提供票_画面や印刷など = 利用提供票_予定と実績マージ済み_リスト(indexRow)
            With it
                If .Is期間あり_スケジュール Then
                    Exit Sub
                End If
                Dim iTgt As Integer = .予定_日付List(mDay_フォーカスボタン)
                If Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 Then
                    iTgt = .実績_日付List(mDay_フォーカスボタン)
                End If

                ' For example, with 予定_日付List(5) = 1 in plan view, a left click on day 5 becomes
                ' 削除.
                If action = en.提供票_日付ボタン.新規 AndAlso iTgt > 0 Then action = en.提供票_日付ボタン.削除

                Dim iBtn = mDay_フォーカスボタン
                Dim Isキャンセルする As Boolean = False
                RaiseEvent _MyDayClicking(sender, it, iBtn, action, Isキャンセルする)
                If Isキャンセルする = False Then
                    RaiseEvent _MyDayClick(sender, it, iBtn, action)
                End If

                ' Called directly only to repaint every cell after the listeners may have changed
                ' the row.
                scrl提供票_ValueChanged(Nothing, Nothing)
            End With
        End If
    End Sub

    Private Sub pic日付1_MouseWheel(sender As Object, e As MouseEventArgs)
    End Sub


    ''' <summary>
    ''' Paints a day cell in stages. It clears this cell's hit rectangles, decides whether buttons
    ''' are clickable (iNow), marks the days that get no button in is居室変更日, draws the background and
    ''' the buttons, and on the last two cells draws the month watermark.
    ''' </summary>
    Private Sub pic日付1_Paint(sender As Object, e As PaintEventArgs)
        If (fc._Isデザインモード) Then
            Exit Sub
        End If

        Dim g As System.Drawing.Graphics = e.Graphics
        Dim indexBtn As Integer = getIndex(ctls日付, CType(sender, PictureBox))
        Dim indexRow As Integer = scrl提供票.Value + indexBtn
        Dim sld As g3D_Data = New g3D_Data
        sld.表面色 = m表面色
        sld.明影色 = m明影色
        sld.暗影色 = m暗影色

        ' Reset first, so days that get no button in this paint can no longer be hit.
        Dim i As Integer = 1
        Do
            With mボタン座標(indexBtn, i)
                .X = -1
                .Y = -1
                .Width = -1
                .Height = -1
            End With
            i = i + 1
        Loop While i <= 31

        Dim Is地域単位型利用者 As Boolean = False
        Dim is居室変更 As Boolean = False

        ' iNow starts as the cell index. It becomes -1 for monthly (一月につき) rows, 福祉用具 and 夜間訪問_基本
        ' rows, rows with Is緊急時や特別療養費など_日付クリックなし, and cells with no data row. At -1 no hit
        ' rectangles are stored and any numbers are drawn grey.
        Dim iNow As Integer = indexBtn
        If 0 <= indexRow AndAlso indexRow < 利用提供票_予定と実績マージ済み_リスト.Count Then
            If 0 = indexRow Then
                indexRow = indexRow
            End If

            If en.スケジュール_算定単位.一月につき = cV4_請求_基本.算定単位(利用提供票_予定と実績マージ済み_リスト(indexRow).strサービス種類, 利用提供票_予定と実績マージ済み_リスト(indexRow).サービスコード, False) Then
                iNow = -1
            End If

            Is地域単位型利用者 = 利用提供票_予定と実績マージ済み_リスト(indexRow).Is福祉用具
            is居室変更 = 利用提供票_予定と実績マージ済み_リスト(indexRow).Is夜間訪問_基本

            If Is地域単位型利用者 OrElse is居室変更 Then
                iNow = -1 '日付クリックをさせない
            End If

            If 利用提供票_予定と実績マージ済み_リスト(indexRow).Is緊急時や特別療養費など_日付クリックなし Then
                iNow = -1
            End If
        Else
            iNow = -1
        End If

        If 0 <= iNow Then
            indexRow = indexRow

            If cV4_月間スケジュール32_認知GH.Code退居時相談援助加算 = 利用提供票_予定と実績マージ済み_リスト(indexRow).サービスコード Then
                indexRow = indexRow
            End If
        End If

        ' Days set to True get neither a button face nor a number; index 0 is unused.
        Dim is居室変更日 As Boolean()
        ReDim is居室変更日(31)
        Dim sBtn As String
        If 0 <= indexRow AndAlso indexRow < 利用提供票_予定と実績マージ済み_リスト.Count Then
            If 利用提供票_予定と実績マージ済み_リスト(indexRow).Isオプション行 Then
                '要介護度変更日なし
            Else
                indexRow = indexRow

                ' For non-option rows whose name yields a care level, each day of the target month
                ' is checked against that day's insurance record. A day is marked, so it gets no
                ' button, when the record has an insured number and a different care level. Names
                ' containing 旧 are never marked.
                sBtn = 利用提供票_予定と実績マージ済み_リスト(indexRow).要介護度fromサービス名称 'サービス名称から抽出する文字列
                If "" <> sBtn Then 'サービス名称からサービス文字列が抽出できない場合、要介護度変更日付け表示なし
                    '基礎情報
                    Dim tmpCalc_Data As cCashRiyosya = mCashManager.Get利用者情報(利用提供票_予定と実績マージ済み_リスト(indexRow).FK_利用者)
                    '基礎情報の要介護度と保険証情報要介護度が不一致がある場合、真

                    Dim ih As Integer
                    For ih = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(利用提供票_予定と実績マージ済み_リスト(indexRow).対象年月))
                        Dim cHokensyo As cCashHokensyo = tmpCalc_Data.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date日指定(利用提供票_予定と実績マージ済み_リスト(indexRow).対象年月, ih), True, "")

                        If 0 < InStr(利用提供票_予定と実績マージ済み_リスト(indexRow).サービス名称, "旧") Then
                            sBtn = 利用提供票_予定と実績マージ済み_リスト(indexRow).要介護度fromサービス名称

                            If "要介護２" = cHokensyo.Yokaigodo OrElse "要介護３" = cHokensyo.Yokaigodo Then
                                If "要介護２" = sBtn Then
                                    sBtn = cHokensyo.Yokaigodo
                                End If
                            ElseIf "要介護４" = cHokensyo.Yokaigodo OrElse "要介護５" = cHokensyo.Yokaigodo Then
                                If "要介護３" = sBtn Then
                                    sBtn = cHokensyo.Yokaigodo
                                End If
                            End If
                        End If

                        '新データ以前のデータと要介護度が同じなのか違うのか判定
                        '月間の通常スケジュールで旧データと要介護度が異なる場合設定されているが、施設版の月間スケジュールは日付というより要介護度の変化を表すボタンなのでスケジュールデータと要介護度の関係は関係はない
                        '                   保険証番号がある人のみ
                        If 0 = InStr(利用提供票_予定と実績マージ済み_リスト(indexRow).サービス名称, "旧") AndAlso "" <> sBtn AndAlso "" <> cHokensyo.HihoNo AndAlso sBtn <> cHokensyo.Yokaigodo Then
                            is居室変更日(ih) = True
                        End If
                    Next
                End If
            End If
        End If

        ' Option rows follow their parent. Unless Isオプション行_親と連動 returns False, the nearest
        ' non-option row above with the same service type and office is found, and each day where
        ' its shown date list holds 0 is marked. If that parent has only days 3 and 4 set, only
        ' days 3 and 4 keep buttons on the option row.
        Dim bIsAllow日付表示開始日学校日表示 As Boolean = True
        Dim bIsAllow日付表示終了日行事日表示 As Boolean = True
        If 0 <= iNow AndAlso 利用提供票_予定と実績マージ済み_リスト(indexRow).Isオプション行 Then
            bIsAllow日付表示開始日学校日表示 = 利用提供票_予定と実績マージ済み_リスト(indexRow).Isオプション行_親と連動(利用提供票_予定と実績マージ済み_リスト(indexRow).サービスコード)
            If fc.Is介護医療院版 Then
                '介護医療院の「他科受診時費用」は日付が1日ON.OFFであるがすべてが排他的であり、外泊では日付のONもOFFも無効とおなじ動作になっている
                bIsAllow日付表示終了日行事日表示 = 利用提供票_予定と実績マージ済み_リスト(indexRow).Isオプション行_他科受診時費用と連動(利用提供票_予定と実績マージ済み_リスト(indexRow).サービスコード)
            End If
        End If
        If 0 <= iNow AndAlso 利用提供票_予定と実績マージ済み_リスト(indexRow).Isオプション行 Then
            If bIsAllow日付表示開始日学校日表示 Then '通常の動作
                Dim indexZ As Integer

                indexZ = indexRow - 1
                Do While indexZ >= 0
                    If 利用提供票_予定と実績マージ済み_リスト(indexRow).strサービス種類 = 利用提供票_予定と実績マージ済み_リスト(indexZ).strサービス種類 Then
                        If 利用提供票_予定と実績マージ済み_リスト(indexZ).Isオプション行 = False AndAlso 利用提供票_予定と実績マージ済み_リスト(indexRow).FK_事業所 = 利用提供票_予定と実績マージ済み_リスト(indexZ).FK_事業所 Then
                            Dim mit() As Integer '日付指定データ
                            mit = 利用提供票_予定と実績マージ済み_リスト(indexZ).予定_日付List
                            If _My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 Then
                                mit = 利用提供票_予定と実績マージ済み_リスト(indexZ).実績_日付List
                            End If

                            Dim ip As Integer
                            For ip = 1 To 31
                                If 0 = mit(ip) Then
                                    is居室変更日(ip) = True
                                End If
                            Next
                            Exit Do
                        ElseIf fc.Is介護医療院版 AndAlso 利用提供票_予定と実績マージ済み_リスト(indexRow).strサービス種類 = 利用提供票_予定と実績マージ済み_リスト(indexZ).strサービス種類 _
                            AndAlso 利用提供票_予定と実績マージ済み_リスト(indexZ).Isオプション行 _
                            AndAlso cV4_月間スケジュール55_介護医療院.Code他科受診時費用 = 利用提供票_予定と実績マージ済み_リスト(indexZ).サービスコード _
                            AndAlso 利用提供票_予定と実績マージ済み_リスト(indexRow).FK_事業所 = 利用提供票_予定と実績マージ済み_リスト(indexZ).FK_事業所 Then
                            'pass; 対象はない
                        End If
                    End If
                    indexZ -= 1
                Loop
            End If
        End If


        ' In 介護医療院 mode an option row also looks upward for the nearest 他科受診時費用 row of the same
        ' type and office. For each day where that row holds 1, it marks the day, or unmarks it
        ' when Isオプション行_他科受診時費用と連動 returned False. This runs after the parent pass, so it wins on
        ' those days.
        If fc.Is介護医療院版 AndAlso 0 <= iNow AndAlso 利用提供票_予定と実績マージ済み_リスト(indexRow).Isオプション行 Then
            Dim indexZ As Integer

            indexZ = indexRow - 1
            Do While indexZ >= 0
                If 利用提供票_予定と実績マージ済み_リスト(indexRow).strサービス種類 = 利用提供票_予定と実績マージ済み_リスト(indexZ).strサービス種類 _
                    AndAlso 利用提供票_予定と実績マージ済み_リスト(indexZ).Isオプション行 _
                    AndAlso cV4_月間スケジュール55_介護医療院.Code他科受診時費用 = 利用提供票_予定と実績マージ済み_リスト(indexZ).サービスコード _
                    AndAlso 利用提供票_予定と実績マージ済み_リスト(indexRow).FK_事業所 = 利用提供票_予定と実績マージ済み_リスト(indexZ).FK_事業所 Then
                    Dim mit() As Integer '日付指定データ
                    mit = 利用提供票_予定と実績マージ済み_リスト(indexZ).予定_日付List
                    If _My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 Then
                        mit = 利用提供票_予定と実績マージ済み_リスト(indexZ).実績_日付List
                    End If

                    Dim ip As Integer
                    For ip = 1 To 31
                        If 1 = mit(ip) Then
                            If bIsAllow日付表示終了日行事日表示 Then '通常の動作
                                is居室変更日(ip) = True
                            Else
                                is居室変更日(ip) = False
                            End If
                        End If
                    Next
                    Exit Do
                End If
                indexZ -= 1
            Loop
        End If

        ' The background stores hit rectangles only when iNow is 0 or more; the buttons are still
        ' drawn for any data row and get grey numbers when iNow is -1.
        disp日付_背景(g, 0, 0, pic日付1.Width, pic日付1.Height, iNow, is居室変更日)
        If 0 <= indexBtn Then
            If 0 <= indexRow And indexRow < 利用提供票_予定と実績マージ済み_リスト.Count Then
                disp日付_ボタン表示(g, indexBtn, 利用提供票_予定と実績マージ済み_リスト(indexRow), iNow < 0, is居室変更日)
            End If
        End If

        ' Only the last two visible cells get the large "月" and month-number watermark. On the
        ' last cell it is raised by m予定と実績_高さ + 2 (20 pixels), so the text appears to continue
        ' across both cells.
        If CType(sender, PictureBox).Equals(ctls日付(ctls日付.Length - 2)) OrElse CType(sender, PictureBox).Equals(ctls日付(ctls日付.Length - 1)) Then
            Dim font As New Font("ＭＳ ゴシック", 30, FontStyle.Regular)
            Dim sTemp3Day文字列 As String = "月"
            Dim sz As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, sTemp3Day文字列, font)
            ' Translucent black (alpha 64) normally, translucent red (alpha 128) when _Myエラー月表示 is
            ' set.
            Dim c色 As Color = Color.FromArgb(64, 0, 0, 0)
            If _Myエラー月表示 Then c色 = Color.FromArgb(128, 255, 0, 0)
            Dim nify予定_y As Integer = 0

            If CType(sender, PictureBox).Equals(ctls日付(ctls日付.Length - 1)) Then
                nify予定_y = -m予定と実績_高さ - 2
            End If
            fc.gグラフィック関係.draw文字列(g, pic日付1.Width - sz.Width - 4, nify予定_y, sTemp3Day文字列, c色, font)
            font.Dispose()
            font = New Font("Times New Roman", 40, FontStyle.Bold)
            sTemp3Day文字列 = CStr(_My当月.Month)
            Dim size2 As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, sTemp3Day文字列, font)
            ' The month number is placed to the left of "月", using both measured widths plus 8
            ' pixels of spacing.
            fc.gグラフィック関係.draw文字列(g, pic日付1.Width - sz.Width - size2.Width - 4 - 4, nify予定_y - 14 + 2, sTemp3Day文字列, c色, font)
            font.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Draws the day-strip background: a white left edge, a header gradient, weekday bands, a
    ''' raised button face for each day up to month end that i無効日付List does not mark, and vertical
    ''' marker lines for days held by Myビュー_施設系_提供票. With btnNo of 0 or more, each face's rectangle
    ''' is also stored in mボタン座標 for that cell.
    ''' </summary>
    Private Sub disp日付_背景(g As Graphics, left As Integer, top As Integer, width As Integer, height As Integer, btnNo As Integer, i無効日付List() As Boolean)
        Dim i1 As Integer
        Dim btnX As Integer
        Dim btnY As Integer

        fc.gグラフィック関係.draw直線(g, left, top, left, top + height - 1, Color.White, 1)
        left = left + 1

        fc.gグラフィック関係.draw四角形_グラデーション(g, left, top, left + width - 1, top + m予定と実績_高さ, mグラデーション_暗い色, mグラデーション_明るい色)

        top = -1
        Dim cBorder As Color = m予定と実績_境界色
        Dim y1 As Integer = 0
        Dim y2 As Integer = 0
        Dim cOdd0 As Color = Color.FromArgb(241, 243, 246)
        Dim cOdd1 As Color = Color.FromArgb(231, 234, 238)
        Dim cEven0 As Color = Color.FromArgb(236, 238, 240)
        Dim cEven1 As Color = Color.FromArgb(226, 230, 233)
        ' Days past the month end, such as 29 to 31 in a 28-day month, get no band and no button.
        Dim iLastDay As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(_My当月)) '月末までの日付がある
        Dim i日付 As Integer
        Dim cBg0 As Color
        Dim cBg1 As Color
        Dim xLeft As Integer
        Dim isColored As Boolean

        '当月すべてのデータを表示
        For i日付 = 1 To iLastDay

            Dim s曜日 As String = fc.d日付関係.曜日_String(DateSerial(Year(_My当月), Month(_My当月), i日付))
            cBg0 = Nothing
            cBg1 = Nothing
            isColored = False
            ' Saturday and Sunday use the darker pair and Tuesday and Thursday the lighter pair;
            ' Monday, Wednesday and Friday stay plain.
            If "日" = Mid(s曜日, 1, 1) Or "土" = Mid(s曜日, 1, 1) Then
                cBg0 = cEven0
                cBg1 = cEven1
                isColored = True
            ElseIf "火" = Mid(s曜日, 1, 1) Or "木" = Mid(s曜日, 1, 1) Then
                cBg0 = cOdd0
                cBg1 = cOdd1
                isColored = True
            End If

            ' With the default width, day 10 starts at x 189 (9 × 21).
            xLeft = (i日付 - 1) * _MyDayWidth
            y1 = top + 0
            If isColored Then
                fc.gグラフィック関係.draw四角形_グラデーション(g, xLeft, y1,
                                                      xLeft + _MyDayWidth - 0, y1 + _MyTimeHeight + 1, cBg1, cBg0)
            End If

            If i無効日付List(i日付) Then
                Continue For
            End If


            ' With top at -1 the face spans btnX to btnX + 15 and 2 to 15 vertically, a 16 by 14
            ' rectangle.
            btnX = xLeft + 3
            btnY = top + 3
            Dim m底 As Integer = btnY + 13
            Dim m右 As Integer = btnX + 15
            Dim sld As New g3D_Data()
            sld.表面色 = Color.White
            sld.暗影色 = Color.White
            sld.明影色 = Color.Gray

            If btnNo >= 0 Then
                fc.gグラフィック関係.draw3D矩形(g, btnX, btnY, m右, m底, sld)
                'ボタン座標
                With mボタン座標(btnNo, i日付)
                    .X = btnX
                    .Y = btnY
                    .Width = m右 - btnX + 1
                    .Height = m底 - btnY + 1
                End With
            End If
        Next

        ' With 0, the loop draws a single border at y = top + _MyTimeHeight + 1, which is 18 with
        ' the defaults.
        Const iline行数 As Integer = 0

        For i1 = 0 To iline行数 - 0
            y2 = top + (i1 * _MyTimeHeight) + _MyTimeHeight + 1
            fc.gグラフィック関係.draw直線(g, left, y2, width, y2, cBorder, 1)

        Next


        '順番はかえるな！！！
        fc.gグラフィック関係.draw直線(g, left + width - 2, top, left + width - 2, top + height, cBorder, 1)


        Dim indexBtn As Integer
        ' For each stored value above 0, a vertical line is drawn at x = 1 + value × _MyDayWidth
        ' (value 10 gives 211, the start of day 11's column), starting 20 pixels above the cell
        ' and running the control's height.
        For indexBtn = 0 To Myビュー_施設系_提供票._My単位数超過の翌日List.Keys.Count - 1
            Dim sTempDay_翌日 As String = Myビュー_施設系_提供票._My単位数超過の翌日List.Keys(indexBtn)
            If 0 < Myビュー_施設系_提供票.get__My単位数超過の翌日(sTempDay_翌日) Then
                Dim x単位数超過日_Left As Integer = 1 + (Myビュー_施設系_提供票.get__My単位数超過の翌日(sTempDay_翌日) - 0) * _MyDayWidth
                Dim y単位数超過日_Top As Integer = top - 20
                fc.gグラフィック関係.draw直線(g, x単位数超過日_Left, y単位数超過日_Top, x単位数超過日_Left, y単位数超過日_Top + Me.Height, Myビュー_施設系_提供票._My単位数超過日_色, 1)

            End If
        Next

        ' This marker uses day - 1, so it sits at the left edge of that day's own column: day 10
        ' gives 190.
        If 0 < Myビュー_施設系_提供票._My要介護度変更日 Then
            Dim x要介護度変更日_Left As Integer = 1 + (Myビュー_施設系_提供票._My要介護度変更日 - 1) * _MyDayWidth
            Dim y要介護度変更日_Top As Integer = top - 20
            fc.gグラフィック関係.draw直線(g, x要介護度変更日_Left, y要介護度変更日_Top, x要介護度変更日_Left, y要介護度変更日_Top + Me.Height, Myビュー_施設系_提供票._My要介護度変更日_色, 1)
        End If
    End Sub

    ''' <summary>
    ''' Draws each day's button fill and number for one row. When _My提供票_ボタン表示 is 実績, plan and
    ''' actual swap roles, so i予定 always holds the shown side and i実績 the other. Monthly rows draw
    ''' nothing, and marked days are skipped.
    ''' </summary>
    Private Sub disp日付_ボタン表示(g As Graphics, btnNo As Integer, ByRef i行データ As cV4_提供票_画面や印刷など, is期間なのでグレー色 As Boolean, i無効日付List() As Boolean)
        If btnNo < 0 Then Exit Sub

        Dim it As cV4_提供票_画面や印刷など = i行データ

        If en.スケジュール_算定単位.一月につき = cV4_請求_基本.算定単位(it.strサービス種類, it.サービスコード, False) Then
            Exit Sub '月単位の場合、ボタンの表示なし
        End If

        Dim isPlan As Boolean = True
        If _My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 Then
            isPlan = False
        End If

        If it.Isオプション行 Then
            btnNo = btnNo
        End If


        Dim gtY As Integer = 0


        Dim i予定 As Integer

        Dim i実績 As Integer
        Dim i色指定 As Integer
        Dim i As Integer
        For i = 1 To 31
            Dim x As Integer = (i - 1) * _MyDayWidth
            If i無効日付List(i) Then
                Continue For
            End If
            i予定 = it.予定_日付List(i)
            i実績 = it.実績_日付List(i)


            If isPlan = False Then
                i予定 = it.実績_日付List(i)
                i実績 = it.予定_日付List(i)
            End If


            i色指定 = -1
            '色指定は、予定優先表示のときは実績を色で表示し、実績優先表示のときは予定を色表示する
            i色指定 = IIf(it.日付色違い表示_日付リスト_予定(i), 99, i予定)
            ' i色指定 is 99 when the row flags that day as differing and is the shown value
            ' otherwise, so the first fill below fires only for flagged days, unless the shown
            ' value is itself 99.
            If isPlan = False Then
                i色指定 = IIf(it.日付色違い表示_日付リスト_実績(i), 99, i予定)
            End If

            gtY = 1

            Dim gl, gt, gr, gb As Integer

            gl = x + 4
            gt = gtY + 2
            gr = x + 4 + 14
            gb = gtY + 2 + 12

            ' Order of precedence: the hovered button is grey, then a flagged day gets the PropIni
            ' mismatch colour, then a day where the two sides differ gets the tab colour.
            If mPicNameNo_フォーカス = btnNo AndAlso mDay_フォーカスボタン = i Then
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, gl, gt, gr, gb, Color.FromArgb(240, 240, 240), Color.FromArgb(240, 240, 240), 1)
            Else
                Dim c日付ボタン色 As Color = PropIni.スケジュール食事や外泊情報不一致表示色
                If 0 <= i色指定 AndAlso i予定 <> i色指定 Then
                    '日付列グラデーション色に対して相違を強調
                    fc.gグラフィック関係.draw四角形_塗りつぶし(g, gl, gt, gr, gb, c日付ボタン色, c日付ボタン色, 1)
                ElseIf i予定 <> i実績 Then '更に実績副次色で日付ボタン背景色表示
                    ' Uses the current tab's colour. On the 月間スケジュール or スケジュール実績 tab, a day whose
                    ' shown side is 0 uses the other tab's colour instead.
                    Dim c日付スケジュール色 As Color = Run.Get背景色と枠色(Run.MajorNo)

                    If Run.MajorNo = en.タブボタン_番号.月間スケジュール AndAlso 0 = i予定 Then
                        c日付スケジュール色 = Run.Get背景色と枠色(en.タブボタン_番号.スケジュール実績)
                    ElseIf Run.MajorNo = en.タブボタン_番号.スケジュール実績 AndAlso 0 = i予定 Then
                        c日付スケジュール色 = Run.Get背景色と枠色(en.タブボタン_番号.月間スケジュール)
                    End If
                    fc.gグラフィック関係.draw四角形_塗りつぶし(g, gl, gt, gr, gb, c日付スケジュール色, c日付スケジュール色, 1)
                End If
            End If

            ' Only nonzero values are printed; two-digit values start at x + 3 instead of x + 6 to
            ' stay centred in the button.
            If 0 < i予定 Then
                Dim c日付文字色 As Color = Color.Black
                If is期間なのでグレー色 Then c日付文字色 = Color.FromArgb(168, 168, 168)

                Dim iLeft As Integer = x + 6
                If i予定 > 9 Then iLeft = x + 3

                fc.gグラフィック関係.draw文字列(g, iLeft, gtY + 3, i予定, c日付文字色)

            End If
        Next

    End Sub
    ''' <summary>
    ''' Repaints all four cells of every visible row (56 cells with 14 rows). Because each Paint
    ''' handler derives its list row from scrl提供票.Value, this is all that scrolling needs.
    ''' </summary>
    Private Sub scrl提供票_ValueChanged(sender As Object, e As EventArgs) Handles scrl提供票.ValueChanged
        With Me
            Dim i As Integer
            For i = 0 To ctls見出し.Length - 1
                ctls見出し(i).Refresh()
                ctls単位数(i).Refresh()
                ctls日付(i).Refresh()
                ctls回数(i).Refresh()
            Next
        End With
    End Sub

    Public Event _MyClick(sender As Object, clickObj As cV4_提供票_画面や印刷など, Isプランまたは実績 As FCLib.en.プランまたは実績)
    Public Event _MyDelTeikyohyo(sender As Object, clickObj As cV4_提供票_画面や印刷など)
    ''' <summary>
    ''' isCancel is ByRef, so a handler can set it to True to stop pic日付1_MouseUp from raising
    ''' _MyDayClick.
    ''' </summary>
    Public Event _MyDayClicking(sender As Object, clickObj As cV4_提供票_画面や印刷など, click日付 As Integer, action As en.提供票_日付ボタン, ByRef isCancel As Boolean)
    Public Event _MyDayClick(sender As Object, clickObj As cV4_提供票_画面や印刷など, click日付 As Integer, action As en.提供票_日付ボタン)
    Public Event _MyFocus(sender As Object, clickObj As c表示用スケジュール_共通)
    Public Event _MyChanged(sender As Object)
    Public Event _MyWheel(e As MouseEventArgs)

    ''' <summary>
    ''' Finds the selected menu item. For one whose text contains 削除, the selected row is offered
    ''' for deletion only when its billed count on the shown side is above 0; after a Yes,
    ''' _MyDelTeikyohyo is raised. Otherwise a message reports that no 月間スケジュール or スケジュール実績 exists.
    ''' The menu is closed before either message box.
    ''' </summary>
    Private Sub ContextMenuStrip1_Click(sender As Object, e As EventArgs) Handles ContextMenuStrip1.Click
        For Each mItem As System.Windows.Forms.ToolStripItem In ContextMenuStrip1.Items
            If mItem.Selected Then
                If 0 < InStr(mItem.Text, "削除") Then
                    Dim p As Integer = 0
                    Dim s As String = "月間スケジュール"

                    Dim 選択提供票 As cV4_提供票_画面や印刷など

                    選択提供票 = m利用提供票_予定と実績マージ済み_リスト(mSelected行)

                    If Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 Then
                        s = "スケジュール実績"
                    End If
                    If Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.実績 AndAlso 0 < 選択提供票.実績_請求回数 Then
                        'pass
                    ElseIf Me._My提供票_ボタン表示 = FCLib.en.提供票_ボタン表示.予定 AndAlso 0 < 選択提供票.予定_請求回数 Then
                        'pass
                    Else
                        GoTo noPlan2
                    End If

                    ContextMenuStrip1.Close()
                    If MsgBox("スケジュールを削除しますか？", vbYesNo) = vbNo Then Exit Sub

                    RaiseEvent _MyDelTeikyohyo(sender, 選択提供票)
                    Continue For
noPlan2:
                    ContextMenuStrip1.Close()
                    MsgBox("削除する「" & s & "」が存在しません")
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Scrolls one row per wheel notch within the scroll bar range. When the pointer lies outside
    ''' the control's bounds, focus passes to the parent instead.
    ''' </summary>
    Private Sub base提供票_MouseWheel(sender As Object, e As MouseEventArgs) Handles base提供票.MouseWheel
        If e.X >= 0 AndAlso e.X <= Me.Width Then
        Else
            GoTo outOfArea
        End If
        If e.Y >= 0 AndAlso e.Y <= Me.Height Then
        Else
            GoTo outOfArea
        End If

        ' Each notch is a Delta of 120 and the sign is flipped: Delta -120 moves down one row and
        ' Delta 240 moves up two rows.
        Dim iValue As Integer = CInt(e.Delta * 1 / 120) * -1 + scrl提供票.Value
        If iValue < scrl提供票.Minimum Then
            iValue = scrl提供票.Minimum
        End If
        ' Keeps the last page full. With 20 rows the top index is capped at 19 - 14 + 1 = 6.
        If iValue + scrl提供票.LargeChange > scrl提供票.Maximum + 1 Then
            iValue = scrl提供票.Maximum - scrl提供票.LargeChange + 1
        End If
        scrl提供票.Value = iValue
        Exit Sub

outOfArea:
        Me.Parent.Focus()
    End Sub
End Class
