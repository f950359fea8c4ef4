' Runs a paged care-record list for the selected user. The constructor builds a fixed set of row
' controls once. LoadData then fetches records through a data object tied to the search-settings
' controller and computes the page count. It also finds the page that holds a remembered row key.
' Setページ遷移ボタン表示 sets the page links, and Data2Screen fills, sizes and highlights the rows on the
' current page. Entry and edit dialogs go through ShowDlgケア記録 or ShowDlgモニタリング. An OK result
' stores the record's update key and reruns the start sequence so that row is reloaded, paged to
' and selected. LoadData must run before the other two because both read the page count and
' selection state it sets.
Imports System.Collections.Generic
Imports System.Drawing
Imports FCLib

Public Class cケア記録
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Client form whose row panel, page links and buttons this class fills. Its events are wired
    ''' by AddHandler in AddHandler_Sub and new新食事箋.
    ''' </summary>
    Dim WithEvents クライアントForm As fケア記録

    ''' <summary>
    ''' Search-condition dialog. It is recreated by Init検索条件画面 when found disposed, and it is closed
    ''' whenever the client form closes.
    ''' </summary>
    Dim WithEvents 検索条件指定Form As fケア記録_検索条件指定
    ''' <summary>
    ''' Search-settings controller. It holds the conditions that cケア記録_データ_取得 reads both in LoadData
    ''' and when printing.
    ''' </summary>
    Dim kensaku_subform As cケア記録_画面制御_検索設定

    ''' <summary>
    ''' Raised only for the duration of the base class's clicking handler for the user list.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' Last user key handled by カテゴリ別共通リスト_Click. A repeat click on the same user leaves the list
    ''' unchanged.
    ''' </summary>
    Private Old_Selected利用者Key As String

    ''' <summary>
    ''' Sets both the number of row controls created in the constructor and the page size used by
    ''' all paging arithmetic.
    ''' </summary>
    Private m表示行数 As Integer '.ページ当たりの表示行数をセットします。
    '---------------------- 検索条件 ------------------------
    Private m検索_職種 As String
    '--------------------------------------------------------
    Private mページ内相対位置 As Integer '0 start
    ''' <summary>
    ''' Update key of the record to reselect after a dialog returns OK. It is compared with ""
    ''' before use and cleared once the row has been selected.
    ''' </summary>
    Private m選択行_更新キー As String

    ''' <summary>
    ''' Rebuilt on each print, separately from the on-screen list.
    ''' </summary>
    Private List印刷用Impケア記録 As New List(Of Iデータ_ケア記録)

    ''' <summary>
    ''' Keywords passed to the data fetch and highlighted in row text. Only the first ten get a
    ''' color.
    ''' </summary>
    Private m検索_キーワードリスト As New List(Of String)
    ''' <summary>
    ''' Full result list. Data2Screen shows only the slice for m現在表示ページ.
    ''' </summary>
    Private ListImpケア記録 As New List(Of Iデータ_ケア記録)
    ''' <summary>
    ''' Current page, starting at 1.
    ''' </summary>
    Private m現在表示ページ As Integer = 1
    ''' <summary>
    ''' Holds the total page count computed in Adjustページボタン. It bounds the numbered links and the
    ''' next and last links.
    ''' </summary>
    Private mページボタン数 As Integer = 4
    ''' <summary>
    ''' True sorts newest first. It is flipped by the record date header link and passed to every
    ''' fetch and comparer.
    ''' </summary>
    Private mIs降順 As Boolean = True
    Private m分類_経口移行加算_名称 As String = "食事箋/経口移行加算"
    Private m分類_経口維持加算_名称 As String = "食事箋/経口維持加算"

    ''' <summary>
    ''' The screen hands no single record to the base class.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' With an empty body the function returns False.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

    End Function

    ''' <summary>
    ''' Shared so record dialogs can be given this screen's setting ID without an instance.
    ''' </summary>
    Public Shared Function ケア記録_画面設定ID() As en.設定画面ID
        Return en.設定画面ID.ケア記録
    End Function

    ''' <summary>
    ''' The base refresh runs first, then the notification.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' The flag is raised only while the base handler runs, so code called during it can tell a
    ''' screen switch is pending.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    ''' <summary>
    ''' An empty key, or the same user as last time, leaves the screen as it is. A new user resets
    ''' to page 1 and reruns the start sequence.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then
            Exit Sub
        End If
        If Old_Selected利用者Key = PK_Riyosya Then
            Exit Sub
        End If
        Old_Selected利用者Key = PK_Riyosya

        m現在表示ページ = 1 'リスト画面で選択が切り替わった場合は、初期化を行う
        クライアントForm_Myプログラム開始()

    End Sub
    ''' <summary>
    ''' Closes the search dialog and drops the form reference.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        検索条件指定Form.Close()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' Creates the form and registers it with Run. It then builds the reusable row controls, hides
    ''' buttons that do not apply to the edition, and wires the oral-intake buttons.
    ''' </summary>
    Public Sub New()

        クライアントForm = New fケア記録
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        m表示行数 = 30


        ' Init検索条件画面 must run before the controller is built, because the controller is given the
        ' dialog it creates.
        AddHandler_Sub()
        Init検索条件画面()

        kensaku_subform = New cケア記録_画面制御_検索設定(検索条件指定Form)
        ' Rows are stacked top to bottom here only as a start. Data2Screen re-stacks them on every
        ' draw because row heights vary with content.
        Dim mTop As Integer = 0
        For i As Integer = 1 To m表示行数
            Dim lineCtl As New ケア記録行表示Ctl
            lineCtl.Top = mTop
            ' Both row events are wired. Clicking clears the highlight on every row, and Click
            ' opens the record's dialog.
            AddHandler lineCtl._MyClick, AddressOf ケア記録業表示Ctl_Click
            AddHandler lineCtl._MyClicking, AddressOf ケア記録行表示Ctl_MyClicking
            クライアントForm.pnl表示部_内.Controls.Add(lineCtl)
            mTop = lineCtl.Top + lineCtl.Height
        Next

        With クライアントForm
            .lbl表示件数.Text = ""
            .btn外出外泊.Visible = False

            ' In the life-care edition the two oral-intake buttons are hidden. They are still
            ' wired later by new新食事箋.
            If fc.Is生活介護版 Then
                .btn経口移行.Visible = False
                .btn経口維持.Visible = False

            End If

            If Not fc.Is老健版 Then
                .btnリハビリ.Visible = False
            End If
            Clear条件txt()
        End With

        m現在表示ページ = 1
        ' Wires the oral-intake buttons after the form exists.
        new新食事箋()
    End Sub

    ''' <summary>
    ''' itemList is ignored. The entry panel and the clear, search, print and CSV buttons follow
    ''' isEnabled together.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        With クライアントForm
            .Pnl登録ボタン.Enabled = isEnabled
            .btnクリア.Enabled = isEnabled
            .btn検索条件設定.Enabled = isEnabled
            .btn印刷.Enabled = isEnabled
            .btnCsv.Enabled = isEnabled

        End With
    End Sub

    ''' <summary>
    ''' All five numbered page links share one handler, which reads the target page from the clicked
    ''' label's text.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン
            AddHandler .btn経過記録.Click, AddressOf クライアントForm_btn経過記録_Click
            AddHandler .btn食事水分.Click, AddressOf クライアントForm_btn食事水分_Click
            AddHandler .btn排泄.Click, AddressOf クライアントForm_btn排泄_Click
            AddHandler .btnバイタル.Click, AddressOf クライアントForm_btnバイタル_Click
            AddHandler .btn入浴.Click, AddressOf クライアントForm_btn入浴_Click
            AddHandler クライアントForm.btnリハビリ.Click, AddressOf クライアントForm_btnリハビリ加算_Click
            AddHandler .btnモニタリング.Click, AddressOf クライアントForm_btnモニタリング_Click

            AddHandler .btn検索条件設定.Click, AddressOf クライアントForm_btn検索条件設定_Click
            AddHandler .btnクリア.Click, AddressOf クライアントForm_btnクリア_Click

            AddHandler .LinkLblページ遷移1.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移2.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移3.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移4.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移5.Click, AddressOf クライアントForm_btnページ遷移_Click

            AddHandler .LinkLbl前へ.Click, AddressOf クライアントForm_LinkLbl前へ_Clcik
            AddHandler .LinkLbl次へ.Click, AddressOf クライアントForm_LinkLbl次へ_Clcik
            AddHandler .LinkLbl最初へ.Click, AddressOf クライアントForm_LinkLbl最初へ_Clcik
            AddHandler .LinkLbl最後へ.Click, AddressOf クライアントForm_LinkLbl最後へ_Clcik
            AddHandler .LinkLbl記録日時.Click, AddressOf クライアントForm_LinkLbl記録日時_Click


            AddHandler クライアントForm.FormClosed, AddressOf クライアント_FormClosed
            AddHandler .btnCsv.Click, AddressOf クライアントForm_btnCsv_Click
        End With

    End Sub

    ''' <summary>
    ''' Builds a fresh dialog and wires its buttons. It is also used to replace a disposed dialog.
    ''' </summary>
    Private Sub Init検索条件画面()
        検索条件指定Form = New fケア記録_検索条件指定

        AddHandler 検索条件指定Form.btn検索.Click, AddressOf 検索条件指定_Click_btn検索
        AddHandler 検索条件指定Form.btnキャンセル.Click, AddressOf 検索条件指定_Click_btnキャンセル
    End Sub

    ''' <summary>
    ''' When the controller returns False, nothing else happens. On success the list is reloaded,
    ''' the page is forced to 1, links and rows are redrawn, and the view scrolls to the top.
    ''' </summary>
    Private Sub 検索条件指定_Click_btn検索(sender As Object, e As EventArgs)
        Dim isRet As Boolean
        isRet = kensaku_subform.Click_btn検索()
        If Not isRet Then
            Exit Sub
        Else
            Disp条件txt()
            LoadData()
            m現在表示ページ = 1
            ' Must follow LoadData because it reads the page count that LoadData recomputed.
            Setページ遷移ボタン表示()
            Data2Screen()
            クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
            ShowクライアントForm()
        End If
    End Sub

    Private Sub 検索条件指定_Click_btnキャンセル(sender As Object, e As EventArgs)
        kensaku_subform.Click_btnキャンセル()
        ShowクライアントForm()
    End Sub

    ''' <summary>
    ''' Closing the client form also closes the search dialog if one exists.
    ''' </summary>
    Private Sub クライアント_FormClosed(sender As Object, e As FormClosedEventArgs)
        If (検索条件指定Form Is Nothing) = False Then
            検索条件指定Form.Close()
        End If
    End Sub

    Private Sub ShowクライアントForm()
        Run.メインフレームForm.Visible = False
        Run.メインフレームForm.Show()
    End Sub

    ''' <summary>
    ''' The entry controls are enabled only when a user is selected. Loading must precede the links
    ''' and drawing because both depend on the page count and selection state set during loading.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeEnabledControls(Nothing, "" <> mFirstCare_共通情報.Selected利用者Key)
        LoadData()
        Setページ遷移ボタン表示()

        Data2Screen()

        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
    End Sub

    ''' <summary>
    ''' Does nothing when the form has no user panel. Otherwise it fills the panel from the cached
    ''' user data, passing Date.MinValue as the date.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        If クライアントForm.My利用者パネル1 Is Nothing Then
            Exit Sub
        End If
        Dim rechRiy As cCashRiyosya
        rechRiy = mCashManager.Get利用者情報(PK_Key)

        m利用者パネル情報.Set利用者パネル情報(クライアントForm.My利用者パネル1, rechRiy, Date.MinValue, True)
    End Sub

    ''' <summary>
    ''' Fetches a separate list with the same sort order and keywords, then drops progress records
    ''' not marked for printing. If nothing remains, it shows a message instead of opening the print
    ''' settings.
    ''' </summary>
    Private Shadows Sub Click_印刷ボタン(sender As Object, e As EventArgs)
        Dim useForm As Form
        With クライアントForm


            Dim chDat As New cケア記録_データ_取得(kensaku_subform) '.（kensaku_subform.FormKensaku.Control該当利用者名一覧）
            List印刷用Impケア記録 = chDat.CreateListImpケア記録(mIs降順, m検索_キーワードリスト)

            印刷用ケア記録リスト_経過記録印刷対象外は除外(List印刷用Impケア記録)

            If List印刷用Impケア記録.Count = 0 Then
                MessageBox.Show("印刷対象のデータが存在しません。")
                Exit Sub
            End If

            useForm = クライアントForm
            Dim dt印刷 As New cケア記録_画面制御_印刷設定(kensaku_subform.get検索条件セット, List印刷用Impケア記録, useForm)
            dt印刷.OpenForm()

        End With
    End Sub

    ''' <summary>
    ''' Walks the list from the end so RemoveAt does not shift items not yet visited. Only progress
    ''' records whose 印刷オプション is not "1" are removed, and every other record type is kept.
    ''' </summary>
    Private Sub 印刷用ケア記録リスト_経過記録印刷対象外は除外(
argTargetList As List(Of Iデータ_ケア記録))
        Dim mRec As cデータ_ケア記録用_経過記録
        For i As Integer = argTargetList.Count - 1 To 0 Step -1
            If TypeOf (argTargetList.Item(i)) Is cデータ_ケア記録用_経過記録 Then
                mRec = argTargetList.Item(i)
                If mRec.印刷オプション <> "1" Then
                    argTargetList.RemoveAt(i)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Turns a keyword into a regex in which each character becomes a character class of its
    ''' variants. The variants are narrow and wide forms, hiragana and katakana, half-width
    ''' katakana, and lower and upper case. So "a" yields a class holding a, ａ, A and Ａ (with
    ''' repeats), matching regardless of width, kana type or case.
    ''' </summary>
    Public Shared Function Make正規表現_RichText_検索文字列(ByVal mojiStr As String) As String
        Dim strRet As String = ""
        Dim mKigoRyaku As String

        For i As Integer = 1 To Len(mojiStr)
            mKigoRyaku = StrConv(Mid(mojiStr, i, 1), VbStrConv.Narrow)
            ' Regex-special symbols are escaped and paired only with their wide form. A backslash
            ' is paired with ￥ and an apostrophe with ’. For example "." becomes "[\.．]".
            If 0 < InStr("[]<>()\?!*+-=/#^$,|:.'", mKigoRyaku) Then
                strRet = strRet + "[\" + mKigoRyaku +
                    IIf(mKigoRyaku = "\", "￥",
                    IIf(mKigoRyaku = "'", "’", StrConv(mKigoRyaku, VbStrConv.Wide))) + "]"

            Else
                strRet = strRet + "[" +
                    mKigoRyaku +
                    StrConv(mKigoRyaku, VbStrConv.Wide) +
                    StrConv(StrConv(mKigoRyaku, VbStrConv.Wide), VbStrConv.Hiragana) +
                    StrConv(StrConv(mKigoRyaku, VbStrConv.Wide), VbStrConv.Katakana) +
                    StrConv(StrConv(mKigoRyaku, VbStrConv.Katakana), VbStrConv.Narrow) +
                    LCase(mKigoRyaku) +
                    StrConv(LCase(mKigoRyaku), VbStrConv.Wide) +
                    UCase(mKigoRyaku) +
                    StrConv(UCase(mKigoRyaku), VbStrConv.Wide) +
                    "]"

            End If
        Next

        Return strRet
    End Function

    ''' <summary>
    ''' Refetches through the controller's current conditions, so any change to them takes effect
    ''' here.
    ''' </summary>
    Private Sub LoadData()
        クライアントForm.Cursor = Cursors.WaitCursor

        Dim chDat As New cケア記録_データ_取得(kensaku_subform) '.（kensaku_subform.FormKensaku.Control該当利用者名一覧）
        ListImpケア記録 = chDat.CreateListImpケア記録(mIs降順, m検索_キーワードリスト)

        Adjustページボタン()

        クライアントForm.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The page count is the ceiling of records over page size: 61 records at 30 per page gives 3,
    ''' and zero records gives 0. If a remembered key is found at index 45, the page becomes
    ''' Fix(45/30)+1 = 2 and the in-page position 45-30 = 15.
    ''' </summary>
    Private Sub Adjustページボタン()
        mページボタン数 = Math.Ceiling(ListImpケア記録.Count / m表示行数)

        mページ内相対位置 = -1
        If "" <> m選択行_更新キー Then
            For i As Integer = 0 To ListImpケア記録.Count - 1
                If CType(ListImpケア記録(i), cデータ_基本).更新キー = m選択行_更新キー Then
                    m現在表示ページ = Fix(i / m表示行数) + 1
                    mページ内相対位置 = i - (m現在表示ページ - 1) * m表示行数
                    Exit For
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' The count label is reset first, so an empty result always reads zero.
    ''' </summary>
    Private Sub Data2Screen()
        クライアントForm.lbl表示件数.Text = "全 0 件"

        ' With no records, every row is hidden, all navigation links are disabled, and a message
        ' appears only when a user is selected.
        If ListImpケア記録.Count = 0 Then
            For Each rowObj As Object In クライアントForm.pnl表示部_内.Controls
                Dim rowCtl As ケア記録行表示Ctl = rowObj
                rowCtl.Visible = False
            Next

            With クライアントForm
                .LinkLbl前へ.Enabled = False
                .LinkLbl最初へ.Enabled = False
                .LinkLbl最後へ.Enabled = False
                .LinkLbl次へ.Enabled = False
                .LinkLbl記録日時.Enabled = False
            End With

            If "" <> mFirstCare_共通情報.Selected利用者Key Then
                MsgBox("検索結果は0件でした。")
            End If
        Else
            クライアントForm.LinkLbl記録日時.Enabled = True

            Dim maxY As Integer = 0

            ' For page 2 at 30 rows, list indices 30 to 59 are drawn into panel rows 0 to 29.
            Dim accordMax As Integer = m現在表示ページ * (m表示行数)
            Dim accordMin As Integer = (m現在表示ページ - 1) * (m表示行数)

            Dim sel_ctl As ケア記録行表示Ctl = Nothing

            Dim mPage列番号 As Integer = 0

            For i As Integer = accordMin To accordMax - 1
                ' Row controls are addressed by their panel position. i indexes the record list,
                ' while mPage列番号 counts the panel rows.
                Dim lineCtl As ケア記録行表示Ctl = CType(クライアントForm.pnl表示部_内.Controls(mPage列番号), ケア記録行表示Ctl)
                lineCtl.BackColor = Color.White

                mPage列番号 += 1

                With lineCtl
                    ' Every row is blanked and its image reset before reuse, so content from the
                    ' previous page cannot linger.
                    .lbl記録日時.Text = ""
                    .lbl分類.Text = ""
                    .rtxt内容.Text = ""
                    .lbl職種.Text = ""
                    .lbl報告者.Text = ""

                    .MyImage1._Clear()
                    .MyImage1.Visible = False
                    .MyImage1.Width = 150
                    .MyImage1.Height = 100
                    .MyImage1._IsOrg拡大率 = True
                End With

                ' Rows past the end of the list are hidden. With 61 records, page 3 shows only
                ' index 60, in the first row.
                If ListImpケア記録.Count <= i Then
                    lineCtl.Visible = False
                Else
                    ' mPage列番号 has already been incremented for this row, which is why it is
                    ' compared with the in-page position plus one.
                    If mPage列番号 = mページ内相対位置 + 1 Then
                        sel_ctl = lineCtl
                    End If

                    lineCtl.Visible = True
                    ' The content box's position and width are reset before the record draws
                    ' itself into the row.
                    lineCtl.rtxt内容.Location = New Point(290, 1)
                    lineCtl.rtxt内容.Width = 464
                    Dim ImpKeep As Iデータ_ケア記録
                    ImpKeep = ListImpケア記録(i)

                    lineCtl.mデータ = ImpKeep

                    ListImpケア記録(i).Showデータtoケア記録行Ctl(lineCtl, "")
                End If


                With lineCtl
                    .Top = maxY

                    .rtxt内容.BackColor = Color.White
                    .rtxt内容.ForeColor = Color.Black

                    ' The height comes from the index of the last text line plus two, times the
                    ' font height. Text on three lines (last index 2) gets four font heights.
                    .rtxt内容.Height = (.rtxt内容.GetLineFromCharIndex(.rtxt内容.TextLength) + 2) * .Font.Height
                    .rtxt内容.Height = Math.Max(.rtxt内容.Height, .lbl記録日時.PreferredHeight) ' a snack's date takes two lines, which Mono lays out taller than two of the font's Height

                    ' If a non-empty image is taller than the text, the text box grows to the
                    ' image height. Otherwise the image takes the text height. Every label and the
                    ' row then share that height.
                    If .MyImage1._IsEmpty = False And .rtxt内容.Height < .MyImage1.Height Then
                        .rtxt内容.Height = .MyImage1.Height
                    Else
                        .MyImage1.Height = .rtxt内容.Height
                    End If
                    .lbl記録日時.Height = .rtxt内容.Height
                    .lbl分類.Height = .rtxt内容.Height
                    .lbl職種.Height = .rtxt内容.Height
                    .lbl報告者.Height = .rtxt内容.Height

                    ' In the life-care edition the reporter label takes over the job-type column.
                    If fc.Is生活介護版 Then
                        .lbl報告者.Left = .lbl職種.Left
                        .lbl報告者.Width += .lbl職種.Width
                        .lbl職種.Visible = False
                    End If

                    .Height = .rtxt内容.Height

                    ' Keyword highlighting applies to visible rows only, with one color per
                    ' keyword.
                    If lineCtl.Visible Then
                        Dim Color色リスト() As Color = {Color.Pink, Color.Yellow, Color.LightSkyBlue, Color.RosyBrown, Color.LightGreen,
                                    Color.LightSteelBlue, Color.HotPink, Color.Plum, Color.DarkViolet, Color.Gray}
                        For k As Integer = 0 To Math.Min(9, m検索_キーワードリスト.Count) - 1
                            RichTextSetColor(lineCtl.rtxt内容, Make正規表現_RichText_検索文字列(m検索_キーワードリスト.Item(k)), Color色リスト(k))
                        Next
                    End If


                    ' The next row starts where this one ends, so rows of different heights stay
                    ' stacked without gaps.
                    maxY = .Top + .Height
                End With
            Next

            With クライアントForm
                Dim mEndPage, mStartPage As Integer
                ' Page 2 of a 45-record list reads "31 件 ～ 45 件 ／ 全 45 件", because the end value
                ' is capped by the record count.
                mStartPage = m表示行数 * ((m現在表示ページ) - 1) + 1
                mEndPage = System.Math.Min(m表示行数 * m現在表示ページ, ListImpケア記録.Count)
                .lbl表示件数.Text = Format(mStartPage, "#,##0") + " 件 ～ " + Format(mEndPage, "#,##0") + " 件 ／ " + "全 " + Format(ListImpケア記録.Count, "#,##0") + " 件"
            End With

            '.自動カーソル移動
            Dim obj As Object
            ' Clicking flags are cleared on all rows before the single selected row is marked.
            For Each obj In クライアントForm.pnl表示部_内.Controls
                If TypeOf obj Is ケア記録行表示Ctl Then

                    Dim objケア記録行表示Ctl As ケア記録行表示Ctl
                    objケア記録行表示Ctl = obj

                    objケア記録行表示Ctl.IsClicking = False
                End If
            Next obj

            ' The remembered row is scrolled into view, colored and focused. Then the key and
            ' position are cleared, so later redraws do not reselect it.
            If sel_ctl Is Nothing = False Then
                クライアントForm.pnl表示部_外.ScrollControlIntoView(sel_ctl)
                sel_ctl.IsClicking = True
                sel_ctl.BackColor = sel_ctl._p選択行_色
                sel_ctl.Focus()

                mページ内相対位置 = -1
                m選択行_更新キー = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The link text is converted to a page number. The current page's link shows "[n]" but is
    ''' disabled, so it is never the sender.
    ''' </summary>
    Private Sub クライアントForm_btnページ遷移_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        m現在表示ページ = CType(sender, LinkLabel).Text

        Setページ遷移ボタン表示()
        Data2Screen()

    End Sub

    ''' <summary>
    ''' Shows a window of five page links. Pages 1 and 2 show links 1 to 5, hiding those past the
    ''' page count. From page 3 on, the links run from current-2 to current+2, and links 4 and 5 are
    ''' hidden past the last page. On page 4 of 5 the links read 2, 3, [4], 5, with the sixth
    ''' hidden.
    ''' </summary>
    Private Sub Setページ遷移ボタン表示()
        '.（全てDisp）３件カレントfin 1-2-3 → 1-2-(3)-4-5
        '.                       12±2で(3)のみ→さらにｍオーバーの場合非表示

        Dim ary遷移ボタンList() As LinkLabel

        With クライアントForm
            ary遷移ボタンList = {.LinkLblページ遷移1, .LinkLblページ遷移2, .LinkLblページ遷移3, .LinkLblページ遷移4, .LinkLblページ遷移5}
        End With


        If m現在表示ページ < 3 Then
            For i As Integer = 0 To 4
                If (i + 1) > mページボタン数 Then
                    ary遷移ボタンList(i).Visible = False
                Else
                    ary遷移ボタンList(i).Visible = True
                End If
                ary遷移ボタンList(i).Text = (i + 1)
            Next
        Else
            クライアントForm.LinkLblページ遷移1.Text = (m現在表示ページ - 2)
            クライアントForm.LinkLblページ遷移2.Text = (m現在表示ページ - 1)
            クライアントForm.LinkLblページ遷移3.Text = (m現在表示ページ)
            クライアントForm.LinkLblページ遷移4.Text = (m現在表示ページ + 1)
            クライアントForm.LinkLblページ遷移5.Text = (m現在表示ページ + 2)

            If (m現在表示ページ + 1) > mページボタン数 Then
                クライアントForm.LinkLblページ遷移4.Visible = False
            Else
                クライアントForm.LinkLblページ遷移4.Visible = True
            End If
            If (m現在表示ページ + 2) > mページボタン数 Then
                クライアントForm.LinkLblページ遷移5.Visible = False
            Else
                クライアントForm.LinkLblページ遷移5.Visible = True
            End If

        End If

        '.遷移ボタンの色や装飾設定
        For i As Integer = 0 To 4

            ' The current page's link is bracketed, black, not underlined and disabled. All other
            ' links are blue, underlined and enabled.
            If ary遷移ボタンList(i).Text = m現在表示ページ Then
                ary遷移ボタンList(i).Text = String.Format("[{0}]", ary遷移ボタンList(i).Text)
                ary遷移ボタンList(i).LinkBehavior = LinkBehavior.NeverUnderline
                ary遷移ボタンList(i).LinkColor = Color.Black
                ary遷移ボタンList(i).Enabled = False
            Else
                ary遷移ボタンList(i).LinkBehavior = LinkBehavior.AlwaysUnderline
                ary遷移ボタンList(i).LinkColor = Color.Blue
                ary遷移ボタンList(i).Enabled = True
            End If
        Next

        '＜遷移ボタンの利用可能・不能設定_前へかつ　最初へ,次へかつ最後へボタン＞
        With クライアントForm
            ' The first page disables previous and first, and the last page disables next and
            ' last. A single page hits both. With zero records, Data2Screen runs afterwards and
            ' disables them all.
            If m現在表示ページ = 1 Then
                .LinkLbl前へ.Enabled = False
                .LinkLbl最初へ.Enabled = False
                .LinkLbl最後へ.Enabled = True
            Else
                .LinkLbl前へ.Enabled = True
                .LinkLbl最初へ.Enabled = True
            End If
            If m現在表示ページ = mページボタン数 Then
                .LinkLbl次へ.Enabled = False
                .LinkLbl最後へ.Enabled = False

            Else
                .LinkLbl次へ.Enabled = True
                .LinkLbl最後へ.Enabled = True
            End If
        End With


    End Sub


    ''' <summary>
    ''' Unlike the other navigation links, this one refetches the list before drawing. It then
    ''' scrolls to the last row control.
    ''' </summary>
    Private Sub クライアントForm_LinkLbl前へ_Clcik(ByVal sender As Object, ByVal e As System.EventArgs)
        m現在表示ページ -= 1

        Setページ遷移ボタン表示()
        LoadData()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(クライアントForm.pnl表示部_内.Controls.Count - 1))

    End Sub

    ''' <summary>
    ''' Redraws from the list already loaded, then scrolls to the first row.
    ''' </summary>
    Private Sub クライアントForm_LinkLbl次へ_Clcik(ByVal sender As Object, ByVal e As System.EventArgs)
        m現在表示ページ += 1

        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub
    Private Sub クライアントForm_LinkLbl最初へ_Clcik(ByVal sender As Object, ByVal e As System.EventArgs)
        m現在表示ページ = 1
        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub
    ''' <summary>
    ''' Jumps to the page count held in mページボタン数.
    ''' </summary>
    Private Sub クライアントForm_LinkLbl最後へ_Clcik(ByVal sender As Object, ByVal e As System.EventArgs)
        m現在表示ページ = mページボタン数
        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub

    ''' <summary>
    ''' True scrolls to the last row control, and False scrolls to the first.
    ''' </summary>
    Private Sub SetScrollIntoView(ByVal iIsStrartOrEnd As Boolean)
        '.最終行にスクロールする
        Dim rowNo As Integer = 0
        If iIsStrartOrEnd Then
            rowNo = クライアントForm.pnl表示部_内.Controls.Count - 1
        Else
            rowNo = 0
        End If
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(rowNo))
    End Sub


    ''' <summary>
    ''' An empty string is replaced by the given number of spaces, so ("", 3) returns three spaces.
    ''' Any other string comes back unchanged.
    ''' </summary>
    Private Function fun空文字ならスペース返却(ByVal iStr As String, ByVal iSpaces As Integer) As String
        If iStr.Length = 0 Then
            Return Space(iSpaces)
        Else
            Return iStr
        End If
    End Function


    ''' <summary>
    ''' Flips the order and its arrow image, then sorts the loaded list in place without refetching.
    ''' It returns to page 1.
    ''' </summary>
    Private Sub クライアントForm_LinkLbl記録日時_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIs降順 Then
            クライアントForm.picソート.Image = My.Resources.ケア記録_昇順アロー
            mIs降順 = False
        Else
            クライアントForm.picソート.Image = My.Resources.ケア記録_降順アロー
            mIs降順 = True
        End If

        ListImpケア記録.Sort(New compareケア記録by記録日時(mIs降順))
        m現在表示ページ = 1

        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))

    End Sub

    ''' <summary>
    ''' Orders records by GetDateソート用日付. In descending mode it returns -1 when x is later. Equal
    ''' dates compare as 0, and List.Sort does not keep their existing order.
    ''' </summary>
    Public Class compareケア記録by記録日時
        Implements IComparer(Of Iデータ_ケア記録)
        Private mIs降順 As Boolean

        Public Sub New(ByVal Is降順 As Boolean)
            mIs降順 = Is降順
        End Sub
        Public Function Compare(x As Iデータ_ケア記録, y As Iデータ_ケア記録) As Integer _
        Implements System.Collections.Generic.IComparer(Of Iデータ_ケア記録).Compare
            Dim d As DateTime = x.GetDateソート用日付
            Dim t As DateTime = y.GetDateソート用日付

            If mIs降順 Then
                If DateTime.Compare(d, t) > 0 Then
                    Return -1
                ElseIf DateTime.Compare(d, t) < 0 Then
                    Return 1
                End If
            Else
                If DateTime.Compare(d, t) < 0 Then
                    Return -1
                ElseIf DateTime.Compare(d, t) > 0 Then
                    Return 1
                End If
            End If
            Return 0
        End Function
    End Class


    ''' <summary>
    ''' A dialog closed earlier is disposed. In that case it is rebuilt and rebound to the
    ''' controller before being opened.
    ''' </summary>
    Private Sub クライアントForm_btn検索条件設定_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If 検索条件指定Form.IsDisposed Then
            Init検索条件画面()
            kensaku_subform.RebuildForm(検索条件指定Form)
        End If
        getData(True)
    End Sub

    ''' <summary>
    ''' Resets the search conditions and reloads from page 1.
    ''' </summary>
    Private Sub クライアントForm_btnクリア_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        getDefaultData()
    End Sub

    ''' <summary>
    ''' Creates the controller if it is missing. The dialog opens only when IsOpen is True, so a
    ''' False call just ensures the controller exists.
    ''' </summary>
    Private Sub getData(IsOpen As Boolean)

        If (kensaku_subform Is Nothing) Then
            kensaku_subform = New cケア記録_画面制御_検索設定(検索条件指定Form)

        End If

        If IsOpen Then
            kensaku_subform.OpenForm()

        End If
    End Sub

    ''' <summary>
    ''' Clears the conditions, reloads, forces page 1, redraws and scrolls to the top.
    ''' </summary>
    Private Sub getDefaultData()

        If (kensaku_subform Is Nothing) Then
            kensaku_subform = New cケア記録_画面制御_検索設定(検索条件指定Form)

        End If
        kensaku_subform.ClearForm()

        Disp条件txt()
        LoadData()
        m現在表示ページ = 1

        Setページ遷移ボタン表示()
        Data2Screen()
        クライアントForm.pnl表示部_外.ScrollControlIntoView(クライアントForm.pnl表示部_内.Controls(0))
    End Sub
    Private Sub Disp条件txt()
        With クライアントForm


        End With
    End Sub
    Private Sub Clear条件txt()
        '.Disp条件txtと統合し、条件入力画面では、コントロールの初期化にDisp条件txtを流用しても良い
        Disp条件txt()
    End Sub

    ''' <summary>
    ''' ＜指定された値に一致するテキストの色を変更する＞
    ''' </summary>
    ''' <param name="RichTxtBox">＜色を変更するRichTextBox＞</param>
    ''' <param name="serchText">＜色を変更するテキスト＞</param>
    ''' <param name="foreColor">＜変更する色＞</param>
    ''' <remarks><para>一致する検索文字にlengthが0でないテキストボックスを渡すと例外が出ます。</para>
    ''' <para>テキストが未入力Textか、lengthが0のテキストボックスを渡してください。</para>
    ''' </remarks>
    Public Sub RichTextSetColor(ByVal RichTxtBox As System.Windows.Forms.RichTextBox, ByVal serchText As String, ByVal foreColor As System.Drawing.Color)

        ' Matching runs on the text with CR characters removed. Each match's Index and Length are
        ' then used directly as the selection start and length.
        Dim chkText As String

        chkText = RichTxtBox.Text.Replace(vbCr, "")

        ' Nothing happens when the pattern or the box is empty. serchText is used as a regex
        ' pattern, which is why the caller passes Make正規表現 output.
        If serchText.Length > 0 And RichTxtBox.Text.Length > 0 Then
            '.★正規表現を使用してく
            Dim ms As System.Text.RegularExpressions.MatchCollection
            Dim r As New System.Text.RegularExpressions.Regex(serchText)

            'serchTextと一致する文字列を探す
            ms = r.Matches(chkText)
            ' Hides the selection so the selections used for coloring do not show as a highlighted
            ' selection.
            RichTxtBox.HideSelection = True

            '一致するすべての文字の色を変更する
            ' One bold font serves every match. It is not disposed here: Mono's box keeps the font
            ' it is given and draws the text with it.
            Dim boldFont As New Font(RichTxtBox.Font.FontFamily, RichTxtBox.Font.Size, FontStyle.Bold)
            For Each m As System.Text.RegularExpressions.Match In ms
                RichTxtBox.Select(m.Index, m.Length)
                ' The given color is applied as the background of each match, not its text color.
                RichTxtBox.SelectionBackColor = foreColor

                '.太字にする。
                RichTxtBox.SelectionFont = boldFont
            Next
            ' Collapses the selection to the start so the last match is not left selected.
            RichTxtBox.Select(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Clicking any row clears the highlight color and clicking flag on every row.
    ''' </summary>
    Private Sub ケア記録行表示Ctl_MyClicking(sender As Object, e As EventArgs)

        Dim tmp As Object
        For Each tmp In クライアントForm.pnl表示部_内.Controls
            CType(tmp, ケア記録行表示Ctl).BackColor = Color.White
            CType(tmp, ケア記録行表示Ctl).IsClicking = False
        Next

    End Sub

    ''' <summary>
    ''' A Nothing dialog means the record type cannot be entered on this screen. Link and medication
    ''' records get a message, and the method returns. Otherwise the dialog is modal, and its result
    ''' is read before Dispose. On OK the record's key is remembered and the start sequence reruns,
    ''' so the saved row is reloaded and selected.
    ''' </summary>
    Private Sub ShowDlgケア記録(ByVal dlg As Form, ByVal mdata As cデータ_基本)

        If dlg Is Nothing Then
            If mdata.GetType Is GetType(cデータ_連携情報) Then
                MsgBox("連携記録は、ファーストケアでは入力できません。")
            End If
            If mdata.GetType Is GetType(cデータ_服やっくん服薬情報) Then
                MsgBox("服薬記録は、ファーストケアでは入力できません。")
            End If
            Exit Sub
        End If
        dlg.ShowDialog(クライアントForm)


        Dim dlgResult As DialogResult = dlg.DialogResult
        dlg.Dispose()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            m選択行_更新キー = mdata.更新キー

            クライアントForm_Myプログラム開始()
        End If
    End Sub

    ''' <summary>
    ''' Also ensures the search controller exists, then offers a charge entry if one was requested.
    ''' </summary>
    Private Sub クライアントForm_btn経過記録_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録用_経過記録
        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
        getData(False)

        '.課金記録.
        課金記録表示()
    End Sub

    Private Sub クライアントForm_btn食事水分_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録用_食事摂取記録
        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
        ' The charge dialog receives the category as "number.name".
        dケア記録_課金記録.課金画面用ケア記録分類 = mDat.GetString分類番号 & "." & mDat.GetString分類
        '.課金記録.
        課金記録表示()
    End Sub

    Private Sub クライアントForm_btn排泄_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録用_排泄記録

        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
        dケア記録_課金記録.課金画面用ケア記録分類 = mDat.GetString分類番号 & "." & mDat.GetString分類

        '.課金記録.
        課金記録表示()
    End Sub

    Private Sub クライアントForm_btnバイタル_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録用_バイタル記録
        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
        dケア記録_課金記録.課金画面用ケア記録分類 = mDat.GetString分類番号 & "." & mDat.GetString分類

        '.課金記録.
        課金記録表示()
    End Sub

    Private Sub クライアントForm_btn入浴_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録用_入浴記録
        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
        dケア記録_課金記録.課金画面用ケア記録分類 = mDat.GetString分類番号 & "." & mDat.GetString分類

        '.課金記録.
        課金記録表示()
    End Sub

    ''' <summary>
    ''' Opens a new monitoring evaluation with no existing data.
    ''' </summary>
    Private Sub クライアントForm_btnモニタリング_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowDlgモニタリング(New c施設計画書_モニタリング_評価_登録(Nothing, True, en.設定画面ID.ケア記録, クライアントForm, Nothing, Nothing, True))
    End Sub

    ''' <summary>
    ''' After show returns, an OK result remembers the saved evaluation's key and reloads, just as
    ''' ShowDlgケア記録 does.
    ''' </summary>
    Private Sub ShowDlgモニタリング(ByRef controlForm As c施設計画書_モニタリング_評価_登録)

        controlForm.show()

        If controlForm.dResult = Windows.Forms.DialogResult.OK Then
            m選択行_更新キー = controlForm.mData.更新キー
            クライアントForm_Myプログラム開始()
        End If

    End Sub

    ''' <summary>
    ''' Rehabilitation entry is not followed by a charge entry.
    ''' </summary>
    Private Sub クライアントForm_btnリハビリ加算_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録用_リハビリ
        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
    End Sub

    ''' <summary>
    ''' Opens a charge record dialog only when requested, then clears the request so the next entry
    ''' does not repeat it.
    ''' </summary>
    Private Sub 課金記録表示()
        If dケア記録_課金記録.Is続けて課金を登録 Then
            Dim mDat As New cデータ_ケア記録用_課金記録
            ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
            dケア記録_課金記録.Is続けて課金を登録 = False
        End If
    End Sub

    ''' <summary>
    ''' Monitoring rows open the evaluation editor, and other rows open their own dialog in edit
    ''' mode. Progress records keep the current charge category, while other records set it from
    ''' their own number and name.
    ''' </summary>
    Private Sub ケア記録業表示Ctl_Click(ByVal sender As Object, ByVal e As System.EventArgs, ByVal ctl As ケア記録行表示Ctl)
        If TypeOf ctl.mデータ Is cデータ_施設計画書_モニタリング評価 Then
            ShowDlgモニタリング(New c施設計画書_モニタリング_評価_登録(ctl.mデータ, False, en.設定画面ID.ケア記録, クライアントForm, Nothing, Nothing, True))
        Else
            ShowDlgケア記録(ctl.mデータ.CreateDlgケア記録(False, ケア記録_画面設定ID), ctl.mデータ)
        End If

        If TypeOf ctl.mデータ Is cデータ_ケア記録用_経過記録 Then
            getData(False)
            dケア記録_課金記録.課金画面用ケア記録分類 = dケア記録_課金記録.課金画面用ケア記録分類
        Else
            dケア記録_課金記録.課金画面用ケア記録分類 = ctl.mデータ.GetString分類番号 & "." & ctl.mデータ.GetString分類
        End If

        '.課金記録.
        課金記録表示()
    End Sub

    '＜Dlg_食事_摂取量_コントロール用＞
    Public Shared Function Get食事摂取量From内部キー(ByVal comboList() As cComboData, ByVal i内部キー As String) As String

        If comboList Is Nothing OrElse comboList.Length = 0 Then
            Return ""
        End If

        If i内部キー = "" Then
            Return ""
        End If

        For Each comboItem As cComboData In comboList
            If comboItem.内部キー = i内部キー Then
                Return comboItem.表示テキスト情報(0).表示テキスト
            End If
        Next


        ' When no key matches, the key is joined to the tail of the first entry's text from its
        ' last space onward. A first text of "10 割" with key "7" gives "7 割". With no space, the
        ' key is returned alone.
        Dim tmp As String = comboList(0).表示テキスト情報(0).表示テキスト
        If 0 < InStr(tmp, " ") Then
            tmp = Mid(tmp, InStrRev(tmp, " "))
        Else
            tmp = ""
        End If
        Return i内部キー + tmp

    End Function

    '＜新食事摂取量箋のテストも含む利用者不在の場合警告表示させる。＞

    Public Shared Function Is利用者スケジュール存在チェック(ByVal i記録日時 As DateTime, ByVal i利用者Key As String) As Boolean

        ' Builds the schedule for the month of the record time. It then looks up the currently
        ' selected user from the shared info, not i利用者Key.
        Dim mySub利用者スケジュール As New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(i記録日時), False)
        Dim mySubスケジュール As cデータ_利用者_スケジュール情報.cスケジュール情報
        mySubスケジュール = mySub利用者スケジュール.Find利用者(mFirstCare_共通情報.Selected利用者Key, i記録日時, False, False, True)

        ' A missing schedule or an overnight stay triggers the confirmation.
        If mySubスケジュール Is Nothing OrElse mySubスケジュール.Is外泊 Then
            Dim msgStr As String = ""
            If mySubスケジュール Is Nothing Then
                msgStr = "（スケジュールなし)"
            ElseIf mySubスケジュール.Is外泊 Then
                msgStr = "（外泊中）"
            Else
                '.予期せぬ
            End If
            Dim s As String
            s = "利用者は、" + fc.d日付関係.和暦YMDHM(i記録日時) + " 時点では、" + vbCr + "不在" + msgStr + "ですが、設定を強行しますか？"
            If vbYes = MsgBox(s, vbYesNo) Then
                Return True
            Else
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The dialog is given the controller so it works from the current search conditions, and Using
    ''' disposes it on every exit.
    ''' </summary>
    Private Sub クライアントForm_btnCsv_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using dlg As New Dlg日常業務_ケア記録_CSV出力
            dlg.KensakuSubform = kensaku_subform

            Dim result As DialogResult
            result = dlg.ShowDialog(クライアントForm)

            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End Using
    End Sub

    '＜新食事摂取量箋＞

    Private Sub new新食事箋()

        ' Wired even when the buttons are hidden in the life-care edition.
        AddHandler クライアントForm.btn経口移行.Click, AddressOf クライアントForm_btn経口移行加算_Click
        AddHandler クライアントForm.btn経口維持.Click, AddressOf クライアントForm_btn経口維持加算_Click

    End Sub

    ''' <summary>
    ''' Oral-intake entries are not followed by a charge entry.
    ''' </summary>
    Private Sub クライアントForm_btn経口移行加算_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録_経口移行加算
        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
    End Sub
    Private Sub クライアントForm_btn経口維持加算_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mDat As New cデータ_ケア記録_経口維持加算
        ShowDlgケア記録(mDat.CreateDlgケア記録(True, ケア記録_画面設定ID), mDat)
    End Sub

End Class
