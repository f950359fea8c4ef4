' Lets the user assign extra non-insurance service codes to per-user, per-date rows of a list. One
' combo per column picks a code, and row buttons or popup menus add or remove that code on a row
' through set付帯サービスコード. show一行再表示 then redraws only that row. The service-type buttons and the
' 居宅/予防 buttons rebuild the combos, the user list and the list. The shared mIsIgnoreEvent flag
' silences handlers while the code changes controls itself. Column codes for the current page live
' in m選択済み_付帯サービスList, and choices for every page live in mサービス種類別選択中オプションList, indexed by page
' start plus column.
Option Strict Off
Option Explicit On

Imports FCLib


Partial Public Class cV4_実績管理_付帯サービス設定と表示
    Inherits c一覧表示_基本クラス




    '■表示情報



    Private Sub クライアントForm_btn居宅_予防Click(sender As Object, e As EventArgs)
        ' Returns early while controls are being changed by code, so a programmatic state change
        ' does not rebuild the lists again.
        If mIsIgnoreEvent Then Return
        ' Starts from なし so that a press which leaves the button unselected clears the filter.
        ' Pressing either button clears the other one, so at most one can be selected.
        Option居宅予防 = EN_居宅_予防.なし
        If sender.Equals(クライアントForm.MyBtn居宅) Then
            クライアントForm.MyBtn予防._MyIs選択状態 = False
            クライアントForm.MyBtn予防.Refresh()
            ' Reads the pressed button's state after the click. The option becomes 居宅 only if the
            ' button ended up selected.
            If クライアントForm.MyBtn居宅._MyIs選択状態 Then Option居宅予防 = EN_居宅_予防.居宅
        Else
            クライアントForm.MyBtn居宅._MyIs選択状態 = False
            クライアントForm.MyBtn居宅.Refresh()
            If クライアントForm.MyBtn予防._MyIs選択状態 Then Option居宅予防 = EN_居宅_予防.予防
        End If
        ' Held true only for the duration of createRiyosyaList, so that call can tell it was
        ' triggered from this button.
        mIs居宅と予防ボタンクリック = True
        createRiyosyaList(False)
        mIs居宅と予防ボタンクリック = False
        ' Kept true only while the category refresh runs, then cleared again.
        mIs居宅か予防クリックでは列コンボ情報を更新しない = True
        クライアントForm_cmb分類Click(Nothing, Nothing)
        mIs居宅か予防クリックでは列コンボ情報を更新しない = False

    End Sub

    ''' <summary>
    ''' Rebuilds every column combo from the cached non-insurance services. It keeps services that
    ''' are valid, have a nonzero amount, have a relation field starting with "2", are allowed for
    ''' the selected service type and match the category. It then restores each combo's selection
    ''' from the cross-page list.
    ''' </summary>
    Private Sub setCombo付帯サービス()

        Dim selectedOptionName As String

        '介護保険サービス等種類別連番
        Dim htmp分類 As String

        Dim sList As List(Of String)
        Dim textList As List(Of String)
        Dim コード連番List As List(Of Integer)

        Dim 件数 As Integer
        Dim i As Integer, ic As Integer
        Dim is有効 As Boolean
        Dim s_Code As String, s居宅予防選択値 As String
        Dim iList As List(Of String)

        Dim idx As Integer
        Dim cns As cデータ_登録_保険外サービス
        Dim iIs選択 As Boolean
        Dim iItems As Integer
        Dim jOption As Integer
        Dim cns_cmb As cデータ_登録_保険外サービス
        Dim j As Integer, k As Integer, m As Integer
        Dim isFinding As Boolean
        Dim コード As String
        ' With no category selected there is nothing to filter, so it returns before the ignore
        ' flag is touched.
        If クライアントForm.cmb分類.SelectedItem Is Nothing Then Return
        Dim htmp分類InFinding As Boolean
        ' Saves the caller's flag and restores it at the end, so nested calls do not clear it.
        ' Setting SelectedIndex below then does not fire the change handlers.
        htmp分類InFinding = mIsIgnoreEvent
        mIsIgnoreEvent = True

        create利用者別付帯サービスコンボ_リスト()

        selectedOptionName = selectedサービス種類ボタン番号()

        ' One slot per column on a page. The array is rebuilt on each call, so codes from an
        ' earlier call are dropped.
        ReDim m選択済み_付帯サービスList(m一行当りのボタン数 - 1)
        htmp分類 = DirectCast(クライアントForm.cmb分類.SelectedItem, FCLib.cComboData).内部キー
        For j = 0 To m選択済み_付帯サービスList.Length - 1
            ' An empty category key means all categories. Page 1 takes the slots from getヒストリ and
            ' other pages from the ini items, with "---" marking an empty column. For a specific
            ' category every slot starts as "---" and is filled from the matching codes below.
            If "" = htmp分類 Then
                If mPageNo = 1 Then
                    m選択済み_付帯サービスList(j) = getヒストリ(j)
                Else
                    'サービス毎及び通番は付加なし
                    m選択済み_付帯サービスList(j) = PropIni.Get付帯サービス_コンボ項目(selectedOptionName, j + 1)
                End If
                If "" = m選択済み_付帯サービスList(j) Then
                    m選択済み_付帯サービスList(j) = "---"
                End If
            Else
                ''施聞くんは保険外のサービスをそのもの引用
                m選択済み_付帯サービスList(j) = "---"
            End If
        Next

        sList = New List(Of String)()
        textList = New List(Of String)()
        コード連番List = New List(Of Integer)()

        ' Stays "0" if no service-type button is selected. iIs選択 then stays True, so the type
        ' check passes every service.
        s居宅予防選択値 = "0"
        For Each cns In mCashManager.mHokengaiService
            If cns Is Nothing Then Continue For
            If Not cns.有効フラグ Then Continue For
            If 0 = cns.金額 Then Continue For
            If ("2" <> Mid(cns.介護保険サービス種類との関連, 1, 1)) Then Continue For
            iIs選択 = True 'サービス種類単位で
            ' The first selected type button supplies the type value. That value indexes the
            ' service record to decide if the service is allowed for this type.
            For iItems = 0 To mサービス種類ボタンList.Length - 1
                If mサービス種類ボタンList(iItems)._MyIs選択状態 Then
                    s居宅予防選択値 = m居宅_サービスList(iItems)
                    iIs選択 = cns(s居宅予防選択値)
                    Exit For
                End If
            Next
            If Not iIs選択 Then Continue For

            ' Slots are filled in cache order, before sList is sorted. With a specific category,
            ' the first matching codes, up to the column count, fill the page slots.
            If htmp分類 = cns.分類 OrElse "" = htmp分類 Then
                If "" <> htmp分類 AndAlso sList.Count < m選択済み_付帯サービスList.Length Then
                    m選択済み_付帯サービスList(sList.Count) = cns.課金コード
                End If
                sList.Add(cns.課金コード)
            End If
        Next
        ' Codes are sorted as strings, so "10" comes before "9". textList is filled in this sorted
        ' order, so it lines up with sList by index.
        sList.Sort() 'コード順にセットしたい！

        For Each コード In sList
            cns = mCashManager.Get保険外サービス情報(コード)
            textList.Add(cns.課金名称)
            コード連番List.Add(cns.金額)
        Next

        '==============
        ' まず配列上にセットする。
        idx = 0
        ' The cross-page list is built only when it is empty. A service-type click empties it. Its
        ' size is Math.Max(4, count-1)+1 entries, so there are at least 5: 8 codes give 8 entries
        ' and 2 codes give 5.
        If mサービス種類別選択中オプションList Is Nothing OrElse 0 = mサービス種類別選択中オプションList.Length Then
            ReDim mサービス種類別選択中オプションList(Math.Max(4, sList.Count - 1))
            mページボタン.全個数 = mサービス種類別選択中オプションList.Length

            If mPageNo = 1 Then
                ' Copies only up to the shorter of the two arrays.
                For i = 0 To Math.Min(mサービス種類別選択中オプションList.Length - 1, m選択済み_付帯サービスList.Length - 1)
                    mサービス種類別選択中オプションList(i) = m選択済み_付帯サービスList(i)
                Next
            Else
                ' Non-first pages read ini items keyed by the type value. In 生活介護版 the key is the
                ' selected button's value instead.
                If fc.Is生活介護版 Then s居宅予防選択値 = selectedOptionName
                For i = 0 To mサービス種類別選択中オプションList.Length - 1
                    mサービス種類別選択中オプションList(i) = PropIni.Get付帯サービス_コンボ項目(s居宅予防選択値, i + 1)
                Next
            End If
        End If


        件数 = mページボタン.ページ先頭_Index
        ic = 0
        iList = New List(Of String)()
        For ic = 0 To mCmb付帯サービスList.Length - 1
            ' With no codes, the combo keeps its old items and just selects the first one.
            If sList.Count = 0 AndAlso mCmb付帯サービスList(ic).Items.Count > 0 Then
                mCmb付帯サービスList(ic).SelectedIndex = 0
                Continue For
            End If
            With mCmb付帯サービスList(ic)
                jOption = 0 '現状
                .BeginUpdate()
                With .Items
                    .Clear()
                    ' The blank first item means no selection. Code i therefore sits at combo
                    ' index i+1, which is why jOption is i+1.
                    .Add(New FCLib.cComboData("", ""))
                    For i = 0 To sList.Count - 1
                        .Add(New FCLib.cComboData(textList(i), sList(i)))
                        isFinding = False
                        ' iList stops one code from being preselected in two columns. Once a code
                        ' has matched a column, later columns skip it.
                        For j = 0 To iList.Count - 1
                            If iList(j) = sList(i) Then
                                isFinding = True
                                Exit For
                            End If
                        Next
                        If Not isFinding Then
                            ' For example, with page start 5 and column 1, entry 6 is checked. If
                            ' that entry equals sList(2), jOption becomes 3.
                            If 件数 + ic < mサービス種類別選択中オプションList.Length AndAlso mサービス種類別選択中オプションList(件数 + ic) = sList(i) Then
                                jOption = i + 1
                                iList.Add(sList(i))
                            End If
                        End If
                    Next
                End With
                .EndUpdate()
                ' The selection is set while mIsIgnoreEvent is still true, so the combo change
                ' handler returns at once.
                .SelectedIndex = jOption
                setCmb付帯サービス_ツールチップ(mCmb付帯サービスList(ic))
            End With
        Next

        mIsIgnoreEvent = htmp分類InFinding

    End Sub

    ''' <summary>
    ''' After a page change, the combos are rebuilt for the new page start and the list is then
    ''' redrawn.
    ''' </summary>
    Private Sub クライアントForm_btnページClick()

        setCombo付帯サービス()
        refresh一覧()
    End Sub

    Private Sub クライアントForm_btnサービス種類Clicking(sender As MyButton, ByRef isCancel As Boolean)

        ' Pressing a type button that is already selected is cancelled, so it cannot be switched
        ' off this way.
        If sender._MyIs選択状態 Then
            isCancel = True
            Return
        End If

        ' Stays true during the shared category check and is cleared when this handler finishes
        ' normally.
        mIs直前のサービス種類を返却する = True

        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Return
        ' In forced mode the Click handler matches no button as the sender, so it deselects every
        ' selected button. The normal click is then cancelled.
        If sender._MyIs選択状態 Then
            mIs強制クリックモード = True
            クライアントForm_btnサービス種類Click(sender, Nothing)
            mIs強制クリックモード = False
            isCancel = True
        End If
        mIs直前のサービス種類を返却する = False
    End Sub

    ''' <summary>
    ''' Makes the pressed button the single selected one and stores its type value in the shared
    ''' info. Unless events are ignored, it then empties the cross-page choices and rebuilds the
    ''' category combo, the column combos, the user list and the list.
    ''' </summary>
    Private Sub クライアントForm_btnサービス種類Click(sender As Object, e As EventArgs)

        Dim btn As MyButton
        Dim iOption As Integer
        For iOption = 0 To mサービス種類ボタンList.Length - 1
            btn = mサービス種類ボタンList(iOption)

            If sender.Equals(btn) AndAlso Not mIs強制クリックモード Then
                btn._MyIs選択状態 = True
                btn.Refresh()
                mFirstCare_共通情報.Selected加減算設定_サービス種類 = m居宅_サービスList(iOption)

                If fc_.特定施設版_サービス種類.ToString = m居宅_サービスList(iOption) Then
                    mFirstCare_共通情報.Selected加減算設定_サービス種類 = CStr(fc_.特定施設版_サービス種類)
                ElseIf "28" = m居宅_サービスList(iOption) Then
                    mFirstCare_共通情報.Selected加減算設定_サービス種類 = "28"
                End If

            Else
                If btn._MyIs選択状態 Then
                    btn._MyIs選択状態 = False
                    btn.Refresh()
                End If
            End If


        Next iOption
        ' Recorded before the ignore check, so the current type is tracked even during
        ' programmatic clicks.
        mクリック直前のサービス種類 = selectedサービス種類ボタン番号()

        If mIsIgnoreEvent Then Return
        ' ReDim to -1 leaves an empty array, which makes setCombo付帯サービス rebuild the cross-page
        ' choices for the new type.
        ReDim mサービス種類別選択中オプションList(-1)

        setCombo分類()
        setCombo付帯サービス()
        createRiyosyaList(False)
        クライアントForm_cmb分類Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Tells the base class that the 居宅/予防 buttons act as full toggles.
    ''' </summary>
    Public Overrides Function Is居宅予防ボタン_完全トグル仕様() As Boolean

        Return True
    End Function

    Private Sub クライアントForm_cmb分類Click(sender As Object, e As EventArgs)

        If mIsIgnoreEvent Then Return
        ' A hidden category combo means this mode does not filter by category, so nothing is
        ' refreshed.
        If クライアントForm.cmb分類.Visible = False Then Return
        setCombo保険外名称()

        クライアントForm.My一覧SelectList1.Focus()

        refresh一覧()

        show合計_金額と件数()
    End Sub


    ''' <summary>
    ''' Sets the tooltip to "(code) \amount". In 老健版, 特養版 and 介護医療院版 it also shows an insurance unit
    ''' price, which is the smaller of the matching cap and the amount. For example, with a cap of
    ''' 1,000 and an amount of 1,200 it shows \1,000.
    ''' </summary>
    Private Sub setCmb付帯サービス_ツールチップ(combo As ComboBox)

        Dim tipStr As String
        Dim hokengaiService As cデータ_登録_保険外サービス

        If combo.SelectedItem Is Nothing Then
            クライアントForm.ToolTip1.SetToolTip(combo, "")
            Return
        End If

        tipStr = ""
        hokengaiService = mCashManager.Get保険外サービス情報(DirectCast(combo.SelectedItem, FCLib.cComboData).内部キー)
        ' An empty code leaves the tooltip empty.
        If "" <> hokengaiService.課金コード Then
            tipStr = "(" & hokengaiService.課金コード & ")" & " \" + Format(hokengaiService.金額, "#,##0")

            If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                If hokengaiService._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.対象外 Then
                Else
                    tipStr += " 保険単価 "

                    Dim iTanka As Integer = 0
                    ' Food is tested first. Otherwise the room-type detail picks the cap, and a
                    ' detail matching none of the branches shows \0.
                    If hokengaiService._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.食費 Then
                        iTanka = Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_食費, hokengaiService.金額)
                    ElseIf hokengaiService._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室 Then
                        iTanka = Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_ユニット型個室, hokengaiService.金額)
                    ElseIf hokengaiService._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室 Then
                        iTanka = Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_ユニット型準個室, hokengaiService.金額)
                    ElseIf hokengaiService._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室 Then
                        iTanka = Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_従来型個室, hokengaiService.金額)
                    ElseIf hokengaiService._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 Then
                        iTanka = Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_多床室, hokengaiService.金額)
                    End If
                    tipStr += "\" + Format(iTanka, "#,##0")

                End If
            End If
        End If


        クライアントForm.ToolTip1.SetToolTip(combo, tipStr)
    End Sub

    ''' <summary>
    ''' Handles a change in a column combo. It rejects a code already chosen in another column, then
    ''' records the choice for this page and the cross-page list and redraws the list.
    ''' </summary>
    Private Sub クライアントForm_cmb付帯サービスClick(sender As Object, e As EventArgs)

        If mIsIgnoreEvent Then Return
        If TryCast(sender, Control).Visible = False Then Return '非表示では処理しない

        Dim htmp付帯Keys As String
        Dim 選択コード As String
        Dim iIdx As Integer
        Dim cmb As ComboBox
        Dim iOption As Integer
        Dim hItem As FCLib.cComboData

        Dim BfCode As String

        htmp付帯Keys = ""

        BfCode = ""
        iIdx = 0
        ' Finds the sender's column. BfCode is the code that column held before this change.
        For iIdx = 0 To mCmb付帯サービスList.Length - 1
            If sender.Equals(mCmb付帯サービスList(iIdx)) Then
                BfCode = m選択済み_付帯サービスList(iIdx)
                Exit For
            End If
        Next
        選択コード = ""
        If DirectCast(sender, ComboBox).SelectedItem IsNot Nothing Then
            選択コード = DirectCast(DirectCast(sender, ComboBox).SelectedItem, FCLib.cComboData).内部キー
        End If
        ' If another column already holds the same code, the user is told and the combo reverts to
        ' its previous item. The handler then returns without updating any list.
        If "" <> 選択コード Then
            For iOption = 0 To mCmb付帯サービスList.Length - 1
                cmb = mCmb付帯サービスList(iOption)
                If Not sender.Equals(cmb) Then
                    If cmb.SelectedItem IsNot Nothing Then
                        If 選択コード = DirectCast(cmb.SelectedItem, FCLib.cComboData).内部キー Then
                            MsgBox("すでに、他の場所で選択済みです。")
                            For Each hItem In DirectCast(sender, ComboBox).Items
                                ' "---" is turned into "" so it matches the key of the blank first
                                ' item.
                                If hItem.内部キー = Replace(BfCode, "---", "") Then
                                    mIsIgnoreEvent = True
                                    DirectCast(sender, ComboBox).SelectedItem = hItem
                                    mIsIgnoreEvent = False
                                    クライアントForm.My一覧SelectList1.Focus()
                                    Return
                                End If
                            Next

                        End If
                    End If
                End If
            Next

        End If


        setCmb付帯サービス_ツールチップ(DirectCast(sender, ComboBox))

        クライアントForm.My一覧SelectList1.Focus()

        ' The choice is also stored at page start + column, so setCombo付帯サービス restores it after a
        ' page change.
        m選択済み_付帯サービスList(iIdx) = 選択コード
        If iIdx + mページボタン.ページ先頭_Index < mサービス種類別選択中オプションList.Length Then
            mサービス種類別選択中オプションList(iIdx + mページボタン.ページ先頭_Index) = 選択コード
        End If


        refresh一覧()

    End Sub

    Private Sub クライアントForm_My一覧リスト_MyListClick(Index As Integer, ByRef obj As c一覧ComboData)

        ' Only pages 0, 1 and 3 react to list clicks.
        If Not (mPageNo = 3 OrElse mPageNo = 0 OrElse mPageNo = 1) Then Return

        ' Keys starting with "KY" are user rows and select by key. Other rows take their user from
        ' the date-row data. The user list is unselected only when the user actually changes.
        If "KY" = Mid(obj.内部キー, 1, 2) Then
            If mFirstCare_共通情報.Selected利用者Key <> obj.内部キー Then
                m利用者リスト.UnSelectRiyosyaList()
                mFirstCare_共通情報.Selected利用者Key = obj.内部キー
            End If

        Else
            If m利用者日付別_画面表示用List IsNot Nothing AndAlso Index < m利用者日付別_画面表示用List.Length Then
                If mFirstCare_共通情報.Selected利用者Key <> m利用者日付別_画面表示用List(Index).FK_利用者 Then
                    m利用者リスト.UnSelectRiyosyaList()
                    mFirstCare_共通情報.Selected利用者Key = m利用者日付別_画面表示用List(Index).FK_利用者
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the detail dialog. Page 3 passes the monthly per-user row and pages 0 and 1 pass the
    ''' date row, both at the same index.
    ''' </summary>
    Private Sub クライアントForm_My一覧リスト_MyListDoubleClick(Index As Integer, ByRef obj As c一覧ComboData)

        If Not (mPageNo = 3 OrElse mPageNo = 0 OrElse mPageNo = 1) Then Return
        Dim frm As d加算サービス詳細表示
        frm = New d加算サービス詳細表示
        With frm
            If mPageNo = 3 Then
                .付帯サービス情報_月別利用者毎 = m月別表示_利用者毎_表示用List(Index)

            Else
                .付帯サービス情報_日付別 = m利用者日付別_画面表示用List(Index)
            End If

            If "KY" = Mid(obj.内部キー, 1, 2) Then
                mFirstCare_共通情報.Selected利用者Key = obj.内部キー
            End If

            .ShowDialog(Run.メインフレームForm)
        End With
    End Sub


    ''' <summary>
    ''' Decides a cell button's state. o個数 counts how often the column's chosen code appears in the
    ''' row's code list, and is該当 is set if it appears at all. For example, codes {"A","---","A"}
    ''' with column code "A" give 2.
    ''' </summary>
    Private Sub クライアントForm_My一覧_付帯サービス_キャプション決定(
                        ByVal sender As MyButton,
                        ByVal 行Idx As Integer,
                        ByVal 列Idx As Integer,
                        ByRef is該当 As Boolean,
                        ByRef is無効 As Boolean,
                        ByRef o個数 As Integer,
                        ByRef oキャプション文字列 As String,
                        ByRef oツールチップ文字列 As String)




        is該当 = False
        is無効 = False
        o個数 = 0

        oキャプション文字列 = ""
        oツールチップ文字列 = ""

        ' Rows or columns out of range keep the defaults set above.
        If 行Idx > m利用者日付別_画面表示用List.Length - 1 Then
            Return
        End If
        If 列Idx > m一行当りのボタン数 - 1 Then
            Return
        End If
        If mCmb付帯サービスList(列Idx).SelectedItem Is Nothing Then Return
        Dim s付帯サービスコード As String
        Dim 実施コード As String
        Dim i As Integer

        s付帯サービスコード = DirectCast(mCmb付帯サービスList(列Idx).SelectedItem, FCLib.cComboData).内部キー

        For Each 実施コード In m利用者日付別_画面表示用List(行Idx).付帯_サービスコードList
            If "" <> s付帯サービスコード AndAlso s付帯サービスコード = 実施コード Then
                is該当 = True
                o個数 += 1
            End If
        Next


    End Sub

    ''' <summary>
    ''' Service lines flagged as 居住費 get only なし/該当, and other services get counts up to 3. A "---"
    ''' column returns early and leaves the caller's list unchanged.
    ''' </summary>
    Private Sub クライアントForm_ポップアップメニュー文字列の返却(ByRef oポップアップメニュー文字列List() As String, i列番号 As Integer)

        If "---" = m選択済み_付帯サービスList(i列番号) Then Return
        Dim cs As cデータ_登録_保険外サービス

        cs = mCashManager.Get保険外サービス情報(m選択済み_付帯サービスList(i列番号))
        If cs._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.居住費 Then
            oポップアップメニュー文字列List = {"なし", "該当"}
        Else
            oポップアップメニュー文字列List = {"なし", "1個", "2個", "3個"}
        End If

    End Sub

    Private Sub クライアントForm_My一覧_付帯_MyポップアップメニューClicking(
                                                    sender As MyButton,
                                                    menuText As String,
                                                    itemsIdx As Integer,
                                                    cd As FCLib.cComboData,
                                                    column As Integer,
                                                    ByRef isCancel As Boolean)


        ' A blank key, from the first combo item, counts as no selection, so the menu is
        ' cancelled.
        isCancel = False
        If _
                mCmb付帯サービスList(column).SelectedItem Is Nothing OrElse
                "" = DirectCast(mCmb付帯サービスList(column).SelectedItem, FCLib.cComboData).内部キー Then
            MsgBox("「付帯サービス" + CStr(column + 1) + "」を選択してください")
            isCancel = True
        End If
    End Sub
    ''' <summary>
    ''' なし removes the code from the row, passing 10 as the count. Otherwise the menu text is parsed
    ''' as a number, and 該当 is treated as 1. Only column is range-checked here.
    ''' </summary>
    Private Sub クライアントForm_My一覧_付帯_MyポップアップメニューClick(
                                            sender As MyButton,
                                            menuText As String,
                                            itemsIdx As Integer,
                                            cd As FCLib.cComboData,
                                            column As Integer)




        Dim s付帯サービスコード As String
        Dim サービス回数 As Integer

        If 0 <= column AndAlso column <= mCmb付帯サービスList.Length - 1 Then
            s付帯サービスコード = DirectCast(mCmb付帯サービスList(column).SelectedItem, FCLib.cComboData).内部キー
            If "なし" = menuText Then
                クライアントForm.My一覧SelectList1.Set付帯サービスボタン_未設定(sender)
                set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), s付帯サービスコード, False, 10)
            Else
                サービス回数 = menuText.ToInt(False)
                If "該当" = menuText Then
                    サービス回数 = 1
                End If
                クライアントForm.My一覧SelectList1.Set付帯サービスボタン_該当(sender, サービス回数)
                set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), s付帯サービスコード, True, サービス回数)
            End If

            IsUpdate = True
            ' Redraws just the edited row instead of the whole list.
            show一行再表示(itemsIdx)


        End If
    End Sub


    Private Sub showサービス名称再表示(itemsIdx As Integer, cd As FCLib.cComboData)

        ' Both parameters are ignored; the method only resets the selected row number to -1.
        m選択中利用者_行番号 = -1

    End Sub
    ''' <summary>
    ''' Works only on pages 0 and 1. It recounts the row's codes that are not "---", copies the
    ''' count into the display data and redraws that single row.
    ''' </summary>
    Private Sub show一行再表示(itemsIdx As Integer)

        If 0 = mPageNo OrElse 1 = mPageNo Then
            ' An index past the displayed list returns without redrawing.
            If itemsIdx >= クライアントForm.My一覧SelectList1.My一覧SelectList1.List.Count Then Return
            Dim 付帯情報 As c一覧_日常業務_日付別
            Dim 表示情報 As c一覧表示_データクラス
            Dim sListItems As c一覧ComboData
            Dim cb As cSqlString
            Dim i As Integer

            sListItems = クライアントForm.My一覧SelectList1.My一覧SelectList1.List.Item(itemsIdx)
            表示情報 = Me.表示データリスト.Item(itemsIdx)

            付帯情報 = m利用者日付別_画面表示用List(itemsIdx)
            If 付帯情報.付帯_サービスコードList Is Nothing Then Return

            cb = New cSqlString()
            付帯情報.サービス種類数 = 0
            For i = 0 To 付帯情報.付帯_サービスコードList.Length - 1
                If "---" <> 付帯情報.付帯_サービスコードList(i) Then
                    cb.Add(付帯情報.付帯_サービスコードList(i), True, "'", ",", "")
                    付帯情報.サービス種類数 += 1
                End If
            Next

            付帯情報.サービス種類数 = cb.List.Length
            表示情報.表示用_サービス種類数 = 付帯情報.サービス種類数

            Me.Display1行分(sListItems, 表示情報)

            クライアントForm.My一覧SelectList1.My一覧SelectList1.ListUpd(sListItems, itemsIdx)
            クライアントForm.My一覧SelectList1.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Toggles a cell button. A "---" caption means the code is not set, so it is set with count 1,
    ''' and the button reverts if set付帯サービスコード returns False. Otherwise the code is removed.
    ''' </summary>
    Private Sub クライアントForm_My一覧_付帯_ButtonClick(sender As MyButton, itemsIdx As Integer, cd As FCLib.cComboData, column As Integer)

        Dim s付帯サービスコード As String

        If 0 <= column AndAlso column <= mCmb付帯サービスList.Length - 1 Then
            If _
                mCmb付帯サービスList(column).SelectedItem Is Nothing OrElse
                "" = DirectCast(mCmb付帯サービスList(column).SelectedItem, FCLib.cComboData).内部キー Then
                MsgBox("「付帯サービス" + CStr(column + 1) + "」を選択してください")
                Return
            End If
            s付帯サービスコード = DirectCast(mCmb付帯サービスList(column).SelectedItem, FCLib.cComboData).内部キー

            If "---" = sender._My文字列 Then
                クライアントForm.My一覧SelectList1.Set付帯サービスボタン_該当(sender, 1)
                If Not set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), s付帯サービスコード, True, 1) Then
                    クライアントForm.My一覧SelectList1.Set付帯サービスボタン_未設定(sender)
                End If
            Else
                クライアントForm.My一覧SelectList1.Set付帯サービスボタン_未設定(sender)
                set付帯サービスコード(m利用者日付別_画面表示用List(itemsIdx), s付帯サービスコード, False, 10)
            End If




            IsUpdate = True

            show一行再表示(itemsIdx)


        End If

    End Sub


    ''' <summary>
    ''' Applies the chosen column's code to many rows at once. The column is found from the pressed
    ''' button, index 0 (blank) is rejected, and the user confirms. Then, per the radio buttons, the
    ''' code is set or cleared with count 1.
    ''' </summary>
    Private Sub クライアントForm_btn一括設定Click(sender As Object, e As EventArgs)

        Dim btn付帯サービスIdx As Integer
        Dim 表示分利用者IDX As Integer
        Dim s表示分pKey As String
        Dim sMsgTitle As String

        Dim is該当 As Boolean
        Dim iサービス日 As Integer

        For btn付帯サービスIdx = 0 To m一括設定ボタンList.Length - 1
            If Not m一括設定ボタンList(btn付帯サービスIdx).Equals(sender) Then Continue For

            If mCmb付帯サービスList(btn付帯サービスIdx).SelectedItem Is Nothing OrElse 0 = mCmb付帯サービスList(btn付帯サービスIdx).SelectedIndex Then
                MsgBox("「付帯サービスオプション" & CStr(btn付帯サービスIdx + 1) & "」を選択してください")
                Return

            End If
            sMsgTitle = "設定"
            If クライアントForm.radio一括解除.Checked Then
                sMsgTitle = "解除"
            End If
            If MsgBox("「" & DirectCast(mCmb付帯サービスList(btn付帯サービスIdx).SelectedItem, FCLib.cComboData).表示テキスト情報(0).表示テキスト & "」の一括" & sMsgTitle & "を行いますか？",
                        MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return
            End If

            '===============================================================

            For 表示分利用者IDX = 0 To m利用者日付別_画面表示用List.Length - 1
                ' Page 0 affects only rows on the target date and page 1 only the selected user's
                ' rows. Other pages affect every row.
                If 0 = mPageNo Then
                    If Not クライアントForm.date対象年月日._My日付 = m利用者日付別_画面表示用List(表示分利用者IDX).サービス日 Then
                        Continue For
                    End If
                ElseIf 1 = mPageNo Then
                    If mFirstCare_共通情報.Selected利用者Key <> m利用者日付別_画面表示用List(表示分利用者IDX).FK_利用者 Then
                        Continue For
                    End If
                End If

                iサービス日 = fc.d日付関係.日付D_Int(m利用者日付別_画面表示用List(表示分利用者IDX).サービス日)

                is該当 = クライアントForm.radio一括設定.Checked
                set付帯サービスコード(
                    m利用者日付別_画面表示用List(表示分利用者IDX),
                    DirectCast(mCmb付帯サービスList(btn付帯サービスIdx).SelectedItem, FCLib.cComboData).内部キー, is該当, 1)
                IsUpdate = True

                show一行再表示(表示分利用者IDX)
            Next

            ' Clears mIsIgnoreRenew before the full refresh after the bulk change.
            mIsIgnoreRenew = False
            refresh一覧()
        Next

    End Sub

End Class
