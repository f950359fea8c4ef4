' Builds and maintains the staff picker: make職員リスト turns the cached staff records into
' SyokuinList, an array of kana-row heading entries and staff entries filtered by the valid flag,
' an occupation field and a reading row. RenewSyokuinList copies that array into the form's name
' list, and Disp行情報 paints each row by reading SyokuinList at the row's index, so both must keep
' the same order. The public option variables, compared with their old* copies, decide whether a
' rebuild is needed. Form events change an option and call RenewSyokuinList, while the chosen
' staff is shared through mFirstCare_共通情報.Selected職員Key and the client class may veto a click
' first.
Imports FCLib

Module m職員リスト
    ''' <summary>
    ''' Ordered staff entries plus heading entries whose SyokuinCode starts with a tab; in the
    ''' non-priority layout the last slot stays Nothing, so readers skip Nothing entries.
    ''' </summary>
    Public SyokuinList() As cデータ_ログイン
    Private YOMI_KANA As String = ChrW(12288) & "あかさたなはまやらわ"

    ''' <summary>
    ''' Reading-row filter: 1 or less shows every row with headings, and a larger value N keeps only
    ''' staff whose row index is N - 1, e.g. 3 keeps the か row.
    ''' </summary>
    Public SyokuinListOptionYomi As Integer = 1
    ''' <summary>
    ''' The old* copies hold the option values used by the last rebuild and are updated by
    ''' isNeedRenew to detect changes.
    ''' </summary>
    Private oldSyokuinListOptionYomi As Integer = -1
    Public SyokuinListOptionNengetu As Date = Date.MinValue
    Private oldSyokuinListOptionNengetu As Date = Date.MinValue
    ''' <summary>
    ''' True lists staff whose IsYuko is True; the invalid checkbox sets this to the opposite of its
    ''' checked state.
    ''' </summary>
    Public SyokuinListOptionYuko As Boolean = True
    Private oldSyokuinListOptionYuko As Boolean = True
    ''' <summary>
    ''' Above 0 it picks the entry of 優先SyokuinList whose staff are placed before the kana-grouped
    ''' list.
    ''' </summary>
    Public SyokuinListOptionSyurui As Integer = 0
    Private oldSyokuinListOptionSyurui As Integer = 0
    ''' <summary>
    ''' Staff matching only the valid filter, counted before the occupation and reading filters;
    ''' shown in the footer.
    ''' </summary>
    Public SyokuinList全職員数 As Integer
    Public 優先SyokuinList() As List(Of cデータ_ログイン)

    ''' <summary>
    ''' Name of a Boolean field of cデータ_ログイン used as the occupation filter; empty or Nothing means
    ''' no filter.
    ''' </summary>
    Private 選択職種FiedName As String
    ''' <summary>
    ''' Last accepted month item, restored when the client class vetoes a month change.
    ''' </summary>
    Private m選択済_基準年月データ As cComboData

#Region "この機能を外に提供するもの"
    ''' <summary>
    ''' Creates the form only once, wires its events and registers it with the shared list-form
    ''' collections; the combos are filled only when a combo is passed or the occupation combo has
    ''' no data source yet.
    ''' </summary>
    Public Sub 職員リスト_Init(ByVal cmb基準年月 As ComboBox)
        If 職員リストForm Is Nothing Then
            職員リストForm = New f職員リスト
            職員リストForm.Icon = fc_.iアイコン関係.Getアイコン()
            職員リストForm.Tag = en.XXリスト表示.職員情報リスト.ToString
            AddHandlerSub_職員リストForm()
            XXリストForm_リスト.Add(職員リストForm)
            XXリストForm_Show_リスト.Add(AddressOf Show職員リスト)
        End If

        If cmb基準年月 IsNot Nothing Then
            m利用者リスト.利用者リスト_make基準年月コンボ(cmb基準年月, #12:00:00 AM#, False)
        End If

        If 職員リストForm.cmb職種.DataSource Is Nothing Then
            職員リスト_make職種コンボ(職員リストForm.cmb職種)
        End If
    End Sub
    ''' <summary>
    ''' Hides the list controls while visibility changes and shows them again afterwards; the month
    ''' label and combo stay hidden in both passes.
    ''' </summary>
    Public Sub Show職員リスト(ByVal isVisible As Boolean)
        If 職員リストForm Is Nothing Then
            Exit Sub
        End If
        With 職員リストForm
            .MyBtnLeft.Visible = False
            .MyBtnRight.Visible = False
            .chk無効.Visible = False
            .cmb基準年月.Visible = False
            .lbl基準年月.Visible = False
            .MyNameList1.Visible = False

            .Visible = isVisible
            If isVisible = False Then
                .TopMost = False
            Else
                ' On first display the form sits just right of the main frame but is pulled left
                ' to stay inside the working area: with main frame Left 100, Width 800, border 4
                ' and list width 250, X = min(1154, screen right) - 250, i.e. 904 on a wide screen
                ' or 774 on a 1024-wide one.
                If Is職員リスト座標初期化済み = False Then
                    Is職員リスト座標初期化済み = True
                    職員リストForm.ClientSize = New System.Drawing.Size(240, 631)
                    Dim pos As Point
                    With メインフレームForm
                        pos.X = Math.Min(.Left + .Width + SystemInformation.FrameBorderSize.Width + 職員リストForm.Width,
                                         My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width) - 職員リストForm.Width
                        pos.Y = .Top + 70 - My.Computer.Screen.WorkingArea.Top
                    End With
                    .Location = pos
                End If
            End If
            .chk無効.Visible = True
            .cmb基準年月.Visible = False
            .lbl基準年月.Visible = False
            .chk無効.Visible = True
            .MyNameList1.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Row painter for the name list; isNoDisp is set True before any drawing.
    ''' </summary>
    Public Sub Disp行情報(ByVal sender As MyButton _
                                    , ByVal Index As Integer _
                                    , ByVal g As System.Drawing.Graphics _
                                    , ByVal Status As FCLib.en.ボタン_表示状態 _
                                    , ByRef cd As cComboData _
                                    , ByRef isNoDisp As Boolean _
                                    )
        isNoDisp = True
        With cd
            ' Keys starting with a tab are the kana headings made by make職員リスト, e.g. tab + "か行 3名"
            ' is drawn as "か行 " in bold at x 10 and " 3名" at x 60.
            If "" & vbTab = Mid(.内部キー, 1, 1) Then
                isNoDisp = True
                Dim tmp As String = Mid(.内部キー, 2)
                ' The catch-all row has no kana (Mid past the ten-character string is empty), so
                ' its key starts with 行 and is shown as その他.
                If "行" = Mid(tmp, 1, 1) Then
                    tmp = "その他" & Mid(tmp, 2)
                End If
                Dim tmp2 As String = ""
                If InStr(tmp, " ") > 0 Then
                    tmp2 = Mid(tmp, InStr(tmp, " "))
                    tmp = Mid(tmp, 1, InStr(tmp, " "))
                End If
                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)
                fc.gグラフィック関係.draw文字列(g, 10, 2, tmp, Color.Black, "ＭＳ ゴシック", 9, True)
                fc.gグラフィック関係.draw文字列(g, 60, 2, tmp2, Color.Black, "ＭＳ ゴシック", 9, False)
                Exit Sub
            End If
        End With

        ' Index is used directly as a position in SyokuinList, relying on RenewSyokuinList having
        ' added list items in the same order.
        Dim b As cデータ_ログイン = SyokuinList(Index + 0)
        With b
            Dim Stat As FCLib.en.ボタン_表示状態 = Status
            ' The row matching Click職員_内部キー is always painted as clicked, whatever state the
            ' button reports.
            If Click職員_内部キー = cd.内部キー Then
                Stat = FCLib.en.ボタン_表示状態.クリック
            End If

            Dim ColorMain As Color = Color.FromArgb(247, 250, 254)
            Dim ColorFront As Color = Color.Black

            Select Case Stat
                Case FCLib.en.ボタン_表示状態.通常
                Case FCLib.en.ボタン_表示状態.クリック
                    ColorMain = Color.FromArgb(192, 192, 192)
                    ColorFront = Color.White
                Case FCLib.en.ボタン_表示状態.ホバー
                    ColorMain = Color.FromArgb(225, 241, 253)
            End Select
            fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, ColorMain, ColorMain, 1)

            Dim ColorName As Color = Color.Black
            ' In these tabs staff without a user login are shown greyed out.
            If MajorNo = en.タブボタン_番号.施設日常業務 OrElse MinorNo = en.タブシート_番号.各種登録情報_その他情報 Then
                If .Isユーザログイン設定済み = False Then
                    ColorName = Color.Gray
                End If
            End If
            Dim y As Integer = 2
            fc.gグラフィック関係.draw文字列(g, 2, y, .SyokuinCode, ColorName, "ＭＳ ゴシック", 9, False)
            Dim name As String = .Sei & " " & .Mei
            fc.gグラフィック関係.draw文字列(g, 52, y, name, ColorName, "ＭＳ ゴシック", 9, False)

            Dim px As Integer = 0
            Dim str As String = ""

            px = 110
            ' Only the maintenance tab shows the login marker, further right at x 160.
            If MajorNo = en.タブボタン_番号.維持管理 Then
                px = 160
                ColorFront = Color.Black
                str = ""
                If .Isユーザログイン設定済み = True Then
                    str = "登録"
                    fc.gグラフィック関係.draw文字列(g, px, y, str, ColorFront, "ＭＳ ゴシック", 9, False)
                End If
            End If
            職員リスト_Extra表示処理(b, g, sender.Width, sender.Height, Status)
        End With
    End Sub
    ''' <summary>
    ''' Call once per form instance; 職員リスト_Init does so right after creating the form.
    ''' </summary>
    Public Sub AddHandlerSub_職員リストForm()
        AddHandler 職員リストForm.MyNameList1._MyClicking, AddressOf 職員リストForm_MyClicking
        AddHandler 職員リストForm.MyNameList1._MyClick, AddressOf 職員リストForm_MyClick
        AddHandler 職員リストForm.MyNameList1._MySelectYomi, AddressOf 職員リストForm_MySelectYomi
        AddHandler 職員リストForm.chk無効.Click, AddressOf 職員リストForm_無効_Click
        AddHandler 職員リストForm.cmb職種.SelectedIndexChanged, AddressOf 職員リストForm_職種_SelectedIndexChanged
        AddHandler 職員リストForm.cmb基準年月.SelectedIndexChanged, AddressOf 職員リストForm_基準年月_Click
    End Sub
    Private mmClick職員_内部キー As String
    Public Property Click職員_内部キー As String
        Get
            Return mmClick職員_内部キー
        End Get
        Set(ByVal value As String)
            mmClick職員_内部キー = value
        End Set
    End Property
    Private mClick直前の職員Key As String
    ''' <summary>
    ''' Runs before a click takes effect: heading rows are refused, the client class may cancel, and
    ''' otherwise the target key is stored for RenewSyokuinList to restore.
    ''' </summary>
    Private Sub 職員リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean _
                                                    , ByRef obj As cComboData _
                                                    , ByRef クリック直前のObj As cComboData _
                                                    , ByRef クリックされようとしているObj As cComboData)

        If クライアントClass Is Nothing Then Exit Sub

        ' Heading keys contain 行, so this blocks selecting a heading row.
        If InStr(クリックされようとしているObj.内部キー, "行") > 0 Then
            isCancel = True
            Exit Sub
        End If

        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)

        If isCancel = False Then
            If クリックされようとしているObj IsNot Nothing Then
                mClick直前の職員Key = クリックされようとしているObj.内部キー
            End If
        End If
    End Sub

    ''' <summary>
    ''' Guards against the client's click handler re-entering this handler through a selection
    ''' change.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False
    Private Sub 職員リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        If クライアントClass Is Nothing Then Exit Sub
        If mIs再帰呼び出し回避 Then Exit Sub
        mIs再帰呼び出し回避 = True

        ' Clicking the already selected staff member does nothing, but the guard must still be
        ' released.
        If mFirstCare_共通情報.Selected職員Key = obj.内部キー Then
            mIs再帰呼び出し回避 = False
            Exit Sub
        End If

        mFirstCare_共通情報.Selected職員Key = obj.内部キー
        クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)

        mIs再帰呼び出し回避 = False
    End Sub
    ''' <summary>
    ''' Changing the reading row forces a full rebuild of the list.
    ''' </summary>
    Private Sub 職員リストForm_MySelectYomi(ByVal Index As Integer)
        SyokuinListOptionYomi = Index

        RenewSyokuinList(isRenew:=True)
    End Sub
    Private Sub 職員リストForm_職種_SelectedIndexChanged(sender As Object, e As EventArgs)
        With DirectCast(sender, ComboBox)
            ' Ignores changes while the combo is hidden or cleared, and repeated selection of the
            ' same field.
            If .Visible = False Or .SelectedIndex < 0 Then
                Exit Sub
            End If
            Dim newValue As String = DirectCast(.SelectedValue, String)
            If newValue = 選択職種FiedName Then
                Exit Sub
            End If
            選択職種FiedName = newValue
            RenewSyokuinList(isRenew:=True)
        End With
        Exit Sub
    End Sub
    Private Sub 職員リストForm_基準年月_Click(sender As Object, e As EventArgs)
        With DirectCast(sender, ComboBox)
            If .Visible = False Or .SelectedIndex < 0 Then
                Exit Sub
            End If

            ' The client may refuse the change; restoring the previous item keeps the combo
            ' consistent with the list shown.
            Dim cancel As Boolean = False
            クライアントClass.カテゴリ別共通リスト_Clicking(cancel)
            If cancel Then
                .SelectedItem = m選択済_基準年月データ
                Exit Sub
            End If

            m選択済_基準年月データ = DirectCast(.SelectedItem, cComboData)
            ' The item's internal key holds the month as text that DateJp.CDate parses.
            Dim newValue As Date = DateJp.CDate(m選択済_基準年月データ.内部キー)

            If newValue = SyokuinListOptionNengetu Then
                Exit Sub
            End If
            SyokuinListOptionNengetu = newValue

            RenewSyokuinList(isRenew:=True)
        End With
        Exit Sub
    End Sub
    Private Sub 職員リストForm_無効_Click(sender As Object, e As EventArgs)
        With DirectCast(sender, CheckBox)
            If .Visible = False Then
                Exit Sub
            End If
            ' The checkbox means show invalid staff, so the valid filter is its inverse.
            Dim newValue As Boolean = (Not .Checked)
            If newValue = SyokuinListOptionYuko Then
                Exit Sub
            End If
            SyokuinListOptionYuko = newValue
            RenewSyokuinList(isRenew:=True)
        End With
        Exit Sub
    End Sub

#End Region
    ''' <summary>
    ''' Selects the item whose key matches and publishes it as the shared selected staff; with no
    ''' match the selection is cleared everywhere.
    ''' </summary>
    Public Sub SelectSyokuinList(ByVal 職員情報_更新キー As String)
        For ii As Integer = 0 To 職員リストForm.MyNameList1.MySelectList1.List.Count - 1
            Dim item As cComboData = 職員リストForm.MyNameList1.MySelectList1.List.Item(ii)
            If item.内部キー = 職員情報_更新キー Then
                職員リストForm.MyNameList1.MySelectList1.ListIndex = ii
                mFirstCare_共通情報.Selected職員Key = 職員情報_更新キー
                Exit Sub
            End If
        Next
        UnSelectSyokuinList()
    End Sub
    Public Sub UnSelectSyokuinList()
        Click職員_内部キー = ""
        職員リストForm.MyNameList1.MySelectList1.ListIndex = -1
        mFirstCare_共通情報.Selected職員Key = ""
    End Sub
    ''' <summary>
    ''' Swaps each entry for the current cached record by code and repaints, without changing list
    ''' order or count.
    ''' </summary>
    Public Sub RefreshSyokuinList()
        For ii As Integer = 0 To SyokuinList.Length - 1
            If SyokuinList(ii) Is Nothing Then Continue For
            SyokuinList(ii) = mCashManager.Get職員情報(SyokuinList(ii).SyokuinCode)
        Next

        職員リストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>
    ''' Reads and clears the cache-changed flag; returns True when the flag showed a change. With
    ''' isNoUpdate True the flag is only consumed.
    ''' </summary>
    Public Function キャッシュ自動更新(isNoUpdate As Boolean) As Boolean
        キャッシュ自動更新 = False
        Dim 更新状態 As FCLib.en.キャッシュ更新状態 = mCashManager.IsCash更新あり_職員情報
        mCashManager.IsCash更新あり_職員情報 = FCLib.en.キャッシュ更新状態.更新なし
        Select Case 更新状態
            Case FCLib.en.キャッシュ更新状態.更新値は非同期
                Dim schgd As Boolean = False
                Dim iTgt As Integer = -1
                If isNoUpdate = False Then
                    Dim numSyokuinList As Integer = SyokuinList.Length
                    ' The array is rebuilt first; if its length changed the list is rebuilt,
                    ' otherwise codes are compared item by item with the list to choose between a
                    ' rebuild and a repaint.
                    make職員リスト()
                    If numSyokuinList <> SyokuinList.Length Then
                        '全員チェックしないと、getできてないリストが混ざっている可能性はある。（のでschgdは使わない
                        Call RenewSyokuinList(isRenew:=True)
                    Else
                        For i As Integer = 0 To SyokuinList.Length - 1
                            If SyokuinList(i) Is Nothing Then Continue For
                            iTgt += 1
                            If 職員リストForm IsNot Nothing Then
                                ' Only Nothing entries are skipped, so iTgt walks list items in
                                ' the same order RenewSyokuinList added them.
                                If (iTgt < 職員リストForm.MyNameList1.MySelectList1.List.Count) _
                                    AndAlso (SyokuinList(i).SyokuinCode <> 職員リストForm.MyNameList1.MySelectList1.List(iTgt).内部キー) Then
                                    schgd = True
                                    Exit For
                                End If
                            End If
                        Next i
                        If schgd Then
                            Call RenewSyokuinList(isRenew:=True)
                        Else
                            RefreshSyokuinList()
                        End If
                    End If
                End If
                キャッシュ自動更新 = True

            Case FCLib.en.キャッシュ更新状態.更新値は最新
                If isNoUpdate = False Then
                    Call RenewSyokuinList(isRenew:=True)
                End If
                キャッシュ自動更新 = True
        End Select
    End Function
    ''' <summary>
    ''' isRenew doubles as isNoUpdate, so a forced renew skips the partial cache refresh and
    ''' rebuilds once.
    ''' </summary>
    Public Sub RenewCashAndSyokuinList(Optional isRenew As Boolean = False)
        Call キャッシュ自動更新(isRenew)
        If isRenew Then
            Call RenewSyokuinList(isRenew:=isRenew)
        End If
    End Sub
    Public Sub RenewSyokuinList(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化 _
                              , Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化 _
                              , Optional ByVal iPageNo As Integer = -1 _
                              , Optional ByVal isRenew As Boolean = False _
                              )
        職員リスト_Init(Nothing)
        ' A key remembered by the clicking handler overrides the shared selection so the rebuilt
        ' list reselects it.
        If mClick直前の職員Key <> "" Then
            mFirstCare_共通情報.Selected職員Key = mClick直前の職員Key 'RenewSyokuinList() によって行順が変わったときに正常なclick前の行を選択しない。<--?
            mClick直前の職員Key = ""
        End If

        If 職員リストForm Is Nothing Then Exit Sub
        ' Rebuilds only when forced or when reading row, kind or month changed since the last
        ' rebuild.
        If isNeedRenew(isRenew) = False Then Exit Sub

        With 職員リストForm.MyNameList1
            If 職員リストForm.MyNameList1 Is Nothing Then
                MsgBox("MyNameListのインスタンスがNothing")
                If fc._IsDebug() Then Stop
            End If
            ' Tab and page numbers are overwritten only by non-negative arguments.
            If iMajorNo >= 0 Then MajorNo = iMajorNo
            If iMinorNo >= 0 Then MinorNo = iMinorNo
            If iPageNo >= 0 Then PageNo = iPageNo

            Dim cd1 As cComboData
            Dim idx As Integer = 0
            Dim idxSelected As Integer = -1
            Dim idxUBound As Integer

            Call make職員リスト()
            With 職員リストForm.MyNameList1
                ' An empty list or a forced renew clears and re-adds every item; otherwise items
                ' are updated in place by index and extras appended.
                If .ListCount = 0 Or isRenew Then
                    isRenew = True
                    .ListClear()
                End If
                .BeginUpdate()
                idxUBound = .ListCount

                For Each b As cデータ_ログイン In SyokuinList
                    If b Is Nothing Then Continue For

                    Dim NameStr As String = b.Sei & " " & b.Mei
                    Dim ColorName As Color = Color.Black
                    Dim ColorFront As Color = Get背景色と枠色(MajorNo)
                    cd1 = New cComboData(" ", b.SyokuinCode)

                    Dim ct As cComboData.ComboTextItem = New cComboData.ComboTextItem
                    cd1.表示テキスト情報 = New List(Of cComboData.ComboTextItem)

                    ct.表示位置 = 2
                    ct.表示色 = ColorName
                    ' Format yields a leading space followed by the first 8 characters of the
                    ' surname-space-given-name text.
                    ct.表示テキスト = String.Format("{0} {1}", "", Mid(NameStr, 1, 8))
                    cd1.表示テキスト情報.Add(ct)

                    If isRenew Or idx >= idxUBound Then
                        .ListAdd(cd1)
                    Else
                        .ListUpd(idx, cd1)
                    End If
                    If b.SyokuinCode = mFirstCare_共通情報.Selected職員Key Then
                        idxSelected = idx
                    End If
                    idx += 1

                Next
                ' Items beyond the last filled index are deleted from the end backwards so indexes
                ' stay valid while deleting.
                If UBound(SyokuinList) - 1 < .ListCount Then
                    For ii As Integer = .ListCount - 1 To idx Step -1
                        .ListDel(ii)
                    Next
                End If

                .EndUpdate()

                ' The selection is reapplied only after a full rebuild.
                If isRenew Then
                    If idxSelected >= 0 Then
                        .ListIndex = idxSelected
                    End If
                End If
            End With

        End With 'MyNameList1
    End Sub
    ''' <summary>
    ''' Records the current options as the old values on every call, so a change is reported only
    ''' once.
    ''' </summary>
    Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
        isNeedRenew = False
        If isRenew Then isNeedRenew = True
        If (SyokuinListOptionYomi <> oldSyokuinListOptionYomi) _
            Or (SyokuinListOptionSyurui <> oldSyokuinListOptionSyurui) _
            Or (SyokuinListOptionNengetu <> oldSyokuinListOptionNengetu) Then
            isNeedRenew = True
        End If

        oldSyokuinListOptionYomi = SyokuinListOptionYomi
        oldSyokuinListOptionSyurui = SyokuinListOptionSyurui
        oldSyokuinListOptionNengetu = SyokuinListOptionNengetu
        oldSyokuinListOptionYuko = SyokuinListOptionYuko
    End Function
    ''' <summary>
    ''' Builds SyokuinList from the staff cache: groups staff into kana rows, inserts heading
    ''' entries with counts, applies filters, prepends priority staff and recounts each staff
    ''' member's assigned users.
    ''' </summary>
    Private Sub make職員リスト()
        Dim cntKey As Integer
        Dim yIdx As Integer
        ' Sized for all staff plus two slots, or plus eleven headings when every row is shown.
        Dim sLst(UBound(mCashManager.mSyokuinJoho) + 2) As cデータ_ログイン
        If SyokuinListOptionYomi = 1 Then
            ReDim sLst(UBound(mCashManager.mSyokuinJoho) + 11)
        End If

        cntKey = -1
        Dim hit(11) As Boolean

        Dim KanaList() As String = {"", "あいうえお", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", _
                                     "たちつてとだぢづでど", "なにぬねの", "はひふへほばびぶべぼぱぴぷぺぽ", _
                                     "まみむめも", "やゆよ", "らりるれろ", "わ"}

        SyokuinList全職員数 = 0
        For i1 As Integer = 0 To mCashManager.mSyokuinJoho.Length - 1
            Dim b1 As cデータ_ログイン = mCashManager.mSyokuinJoho(i1)
            If b1 Is Nothing Then Continue For
            ' The reading row is found by scanning rows 10 down to 1 for the hiragana form of the
            ' first furigana character; an empty furigana or no match ends at 0 and becomes 11,
            ' the catch-all row.
            yIdx = 10
            Do
                If "" <> Mid(b1.SeiFurigana, 1, 1) AndAlso InStr(KanaList(yIdx), fc.s文字関係.To全角ひらがな(Mid(b1.SeiFurigana, 1, 1))) > 0 Then
                    Exit Do
                End If
                yIdx += -1
            Loop While yIdx >= 1
            If yIdx = 0 Then yIdx = 11

            Dim isAdd As Boolean = True
            If b1.IsYuko <> SyokuinListOptionYuko Then isAdd = False
            If isAdd Then SyokuinList全職員数 += 1
            ' The occupation filter reads the named Boolean field by reflection and drops staff
            ' where it is False.
            If isAdd AndAlso Not String.IsNullOrEmpty(選択職種FiedName) Then
                Dim fieldInfo As Reflection.FieldInfo = GetType(cデータ_ログイン).GetField(選択職種FiedName)
                If Not CBool(fieldInfo.GetValue(b1)) Then isAdd = False
            End If

            If 1 < SyokuinListOptionYomi Then
                If (yIdx > 0) _
                    AndAlso (SyokuinListOptionYomi = 1 Or yIdx = SyokuinListOptionYomi - 1) Then

                Else
                    isAdd = False
                End If
            End If
            If isAdd = False Then
                Continue For
            End If

            ' When every row is shown, the first staff of a row also adds headings for all earlier
            ' rows not yet seen; with a single row only that row's heading is added.
            If hit(yIdx) = False Then
                Dim cKnaX As cデータ_ログイン = New cデータ_ログイン
                Dim iBgn As Integer = 1
                If SyokuinListOptionYomi = 1 Then
                    iBgn = 1
                Else
                    iBgn = yIdx
                End If

                For ii As Integer = iBgn To yIdx
                    If hit(ii) Then Continue For
                    hit(ii) = True
                    cntKey += 1
                    cKnaX = New cデータ_ログイン
                    With cKnaX
                        .SyokuinCode = vbTab & Mid("あかさたなはまやらわ", ii, 1) & "行"

                    End With
                    sLst(cntKey) = cKnaX
                Next
            End If

            ' Each kept staff entry follows its heading, which the count pass below relies on.
            cntKey += 1
            b1.YomiIndex = yIdx
            sLst(cntKey) = b1
        Next
        ' With every row shown, any row with no staff still gets a heading at the end.
        If 1 = SyokuinListOptionYomi Then
            For ii As Integer = 1 To hit.Length - 1
                If hit(ii) Then Continue For
                cntKey += 1
                Dim cKnaX As cデータ_ログイン = New cデータ_ログイン
                With cKnaX
                    .SyokuinCode = vbTab & Mid("あかさたなはまやらわ", ii, 1) & "行"

                End With
                sLst(cntKey) = cKnaX
            Next
        End If
        ' Trims to the filled entries; with none, cntKey is -1 and the array becomes empty.
        ReDim Preserve sLst(cntKey)

        cntKey = 0
        ' Walking backwards counts staff until a heading is reached, then appends the count to it:
        ' for [あ行, A, B, か行] か行 gets 0名 and あ行 gets 2名.
        For ii As Integer = UBound(sLst) To 0 Step -1
            If vbTab = Mid(sLst(ii).SyokuinCode, 1, 1) Then
                With sLst(ii)
                    .SyokuinCode = .SyokuinCode & " " & cntKey & "名"
                End With
                cntKey = 0
            Else
                cntKey += 1

            End If
        Next

        Dim idx As Integer
        idx = 0

        ' Priority staff are placed first only when every row is shown, the valid filter is on, a
        ' kind is chosen and its list has entries.
        If 1 >= SyokuinListOptionYomi AndAlso
            (SyokuinListOptionYuko AndAlso SyokuinListOptionSyurui > 0) AndAlso
            (優先SyokuinList(SyokuinListOptionSyurui) IsNot Nothing AndAlso
            優先SyokuinList(SyokuinListOptionSyurui).Count > 0) Then

            Dim cOrde As List(Of cデータ_ログイン) = 優先SyokuinList(SyokuinListOptionSyurui)
            ReDim SyokuinList(-1)
            Dim isAdd As Boolean = True
            ' Priority entries are de-duplicated by SyokuinCode; a staff member listed here still
            ' appears again under its kana heading.
            For jj As Integer = 0 To cOrde.Count - 1
                isAdd = True
                If SyokuinList IsNot Nothing Then
                    For Each cx As cデータ_ログイン In SyokuinList
                        If cx IsNot Nothing AndAlso cx.SyokuinCode = "" Then Exit For
                        If cx.SyokuinCode = cOrde(jj).SyokuinCode Then
                            isAdd = False
                            Exit For
                        End If
                    Next
                End If
                If isAdd Then
                    ReDim Preserve SyokuinList(UBound(SyokuinList) + 1)
                    SyokuinList(UBound(SyokuinList)) = cOrde(jj)
                End If
            Next
            idx = SyokuinList.Length
            ReDim Preserve SyokuinList(UBound(SyokuinList) + sLst.Length)
        Else
            ' This layout has one more slot than sLst, left as Nothing at the end.
            ReDim SyokuinList(sLst.Length)
            idx = 0
        End If
        For ii As Integer = 0 To sLst.Length - 1
            SyokuinList(idx + ii) = sLst(ii)
        Next
        ' Assignment counts are reset and recalculated on every build from valid users in the
        ' cache.
        For Each b As cデータ_ログイン In SyokuinList
            If b Is Nothing Then Continue For
            With b
                .居宅_担当人数 = 0
                .予防_担当人数 = 0
            End With
        Next
        For Each rs As cCashRiyosya In mCashManager.mRiyosya
            If rs Is Nothing OrElse rs.PK_Key = "" Then Continue For
            With rs
                If .IsYuko = False Then Continue For
            End With

            For Each bm As cデータ_ログイン In SyokuinList
                If bm Is Nothing Then Continue For
                With bm
                    If .SyokuinCode = rs.TantosyaId Then
                        ' Each valid user adds to the first staff entry matching its TantosyaId:
                        ' with an insured number the user's prevention flag picks the prevention
                        ' or home-care count, and without one it counts as home care.
                        Dim hs As cCashHokensyo = rs.GetHokensyoInf(#12/31/2099#, False, "")
                        If "" <> hs.HihoNo Then
                            If (hs.IsYobo) Then
                                .予防_担当人数 += 1
                            Else
                                .居宅_担当人数 += 1
                            End If
                        Else
                            '居宅のみの運用
                            .居宅_担当人数 += 1
                        End If
                        Exit For
                    End If
                End With
            Next bm
        Next
    End Sub
#Region "この機能を外に提供するもの"
    ''' <summary>
    ''' Header draws a gradient band with a bottom line in the panel surface colour, then lets
    ''' 職員リスト_ヘッダ表示処理 add its extra columns.
    ''' </summary>
    Public Sub 職員リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, i表面色 As Color)
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        fc.gグラフィック関係.draw文字列(g, 50, 4, "職員名", Color.Black, "ＭＳ ゴシック", 9, True)
        職員リスト_ヘッダ表示処理(g, sender.Width, sender.Height, i表面色)
    End Sub
    Public Sub 職員リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, i表面色 As Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        Dim strY As String = ""
        Dim fontX As Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim sz As SizeF = New SizeF
        ' The total is right-aligned by measuring the text, e.g. 1234 staff gives 全職員数：1,234名 with
        ' 8 pixels of margin.
        strY = "全職員数：" & Format(SyokuinList全職員数, "##,##0") & "名"
        sz = g.MeasureString(strY, fontX)
        fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(sz.Width) - 8, 4, strY, Color.Black, fontX)
        fontX.Dispose()
    End Sub

    ''' <summary>
    ''' Tries the field name as given, then with the 職種_ prefix; if neither exists the stored filter
    ''' becomes Nothing, which means no occupation filter.
    ''' </summary>
    Public Sub Select職種(fieldName As String, skipIfHidden As Boolean)
        If 職員リストForm Is Nothing Then Exit Sub
        With 職員リストForm.cmb職種
            If skipIfHidden AndAlso .Visible = False Then
                Exit Sub
            End If
            .SelectedValue = fieldName
            If .SelectedValue Is Nothing Then
                .SelectedValue = "職種_" & fieldName
            End If
            選択職種FiedName = TryCast(.SelectedValue, String)
            RenewSyokuinList(isRenew:=True)
        End With
    End Sub
    ''' <summary>
    ''' Values are field names of cデータ_ログイン and labels are the display texts; the empty value stands
    ''' for all staff.
    ''' </summary>
    Private Sub 職員リスト_make職種コンボ(cmb職種 As ComboBox)
        Dim source As New System.ComponentModel.BindingList(Of KeyValuePair(Of String, String))()
        source.Add(New KeyValuePair(Of String, String)("", "（すべて）"))

        ' For these editions every Boolean field named 職種_X becomes an entry labelled X, so new
        ' occupation flags appear without changing this code.
        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
            Dim rg As New System.Text.RegularExpressions.Regex("^(職種_)(.+)$")
            Dim fieldInfos() As Reflection.FieldInfo = GetType(cデータ_ログイン).GetFields()
            For Each fieldInfo As Reflection.FieldInfo In fieldInfos
                If fieldInfo.FieldType IsNot GetType(Boolean) Then
                    Continue For
                End If
                Dim m As System.Text.RegularExpressions.Match = rg.Match(fieldInfo.Name)
                If m.Success Then
                    source.Add(New KeyValuePair(Of String, String)(fieldInfo.Name, m.Groups(2).Value))
                End If
            Next
        End If
        source.Add(New KeyValuePair(Of String, String)("運転手", "運転手"))

        cmb職種.ValueMember = "Key"
        cmb職種.DisplayMember = "Value"
        cmb職種.DataSource = source
    End Sub

#End Region

End Module
