''' <summary>
''' Drives the improvement-report list screen. The constructor refreshes four caches in m改善報告 and
''' ticks every category box. Program start wires the events, then loads and draws. LoadData reads
''' every report newest first into mViewList with its sorted follow entries, and RenewList draws
''' only reports passing Is条件一致. Checkbox clicks only redraw, while the dialogs trigger a reload and
''' redraw when they report an update.
''' </summary>
Public Class c改善報告_メイン
    Inherits c画面_基本_XXリストなし

    Public WithEvents クライアントForm As fV4_改善報告
    Public mData As cデータ_改善報告

    Public Const DB_TBL_NAME As String = "T_日常業務_改善報告"
    Public mViewList As List(Of cデータ_改善報告)
    ''' <summary>
    ''' Index among the displayed, filtered rows, not within mViewList.
    ''' </summary>
    Private SelectedIndex As Integer

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Always accepts, and resets the shared dialog return value to cancel.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = FCLib.en.吹き出し_戻り値.cancel
        Return True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Sub New()
        ' Caches are refreshed first, since follow sorting and list drawing read settings and
        ' statuses from m改善報告.
        Call m改善報告.改善報告_フォロー設定ReloadCashData()
        Call m改善報告.改善報告_統計ReloadCashData()
        Call m改善報告.改善報告_処理状態ReloadCashData()
        Call m改善報告.改善報告_発生場所ReloadCashData()

        クライアントForm = My.Forms.fV4_改善報告
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim lst As List(Of cItemData) = MyBase.CreateControlList()

        カテゴリ別共通リスト_非表示()


        ' All categories start ticked, so the first draw shows every report.
        For Each chk As CheckBox In {クライアントForm.chk事故, クライアントForm.chkヒヤリハット, クライアントForm.chk予防, クライアントForm.chk苦情, クライアントForm.chk提案}
            chk.Checked = True
        Next

    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        クライアントForm.btn新規.Enabled = True

        クライアントForm.警告List.Enabled = True

        AddHandler クライアントForm.警告List._MyListDoubleClick, AddressOf クライアントForm_lst一覧Double_Click
        AddHandler クライアントForm.警告List._MyListClick, AddressOf クライアントForm_lst一覧_Click


        AddHandler クライアントForm.btn設定.Click, AddressOf クライアントForm_設定ボタン_Click

        AddHandler クライアントForm.chk事故.Click, AddressOf 検索
        AddHandler クライアントForm.chkヒヤリハット.Click, AddressOf 検索
        AddHandler クライアントForm.chk苦情.Click, AddressOf 検索
        AddHandler クライアントForm.chk提案.Click, AddressOf 検索
        AddHandler クライアントForm.chk予防.Click, AddressOf 検索

        Call LoadData()

        Call RenewList()

    End Sub

    ''' <summary>
    ''' A new report starts with one follow entry per setting, each with a new GUID key, the login
    ''' user as writer and the setting's initial content.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
        Dim dlg As New d改善報告登録
        dlg.Listコメント = New List(Of cデータ_改善報告_フォロー)
        dlg.mData = New cデータ_改善報告

        For Each item As cデータ_改善報告_フォロー設定 In m改善報告.m改善報告_フォロー設定


            Dim post As New cデータ_改善報告_フォロー
            post.更新キー = Guid.NewGuid.ToString
            post.FK_フォロー設定Key = item.PK_フォロー設定Key
            post.記入者 = FCLib.PropRes.LoginUserId
            post.内容 = item.内容初期値

            dlg.Listコメント.Add(post)
        Next

        dlg.ShowDialog(クライアントForm)
        If dlg.IsUpdate = True Then
            Call LoadData()
            Call RenewList()
        End If
    End Sub
    Private Sub クライアントForm_lst一覧Double_Click(Index As Integer, ByRef obj As FCLib.cComboData)
        Dim dlg As New d改善報告登録
        クライアントForm.Cursor = Cursors.WaitCursor
        ' The dialog receives the same follow list object the matched report holds.
        For Each item As cデータ_改善報告 In mViewList
            If item.更新キー = obj.内部キー Then
                dlg.mData = item
                dlg.Listコメント = item.Listコメント
                Exit For
            End If
        Next
        dlg.ShowDialog(クライアントForm)
        If dlg.IsUpdate = True Then
            Call LoadData()
            Call RenewList()
        End If

        クライアントForm.Cursor = Cursors.Default
    End Sub
    Private Sub LoadData()
        mViewList = New List(Of cデータ_改善報告)

        Dim ado As FCLib.cAdo = FCLib.fc.AdoObj_Upd

        ' The shared update connection serves both queries.
        For Each ado_改善報告 As FCLib.cAdo In New FCLib.SelectAll(DB_TBL_NAME, "", "[レコード更新情報] desc", ado)
            Dim data_改善報告 As New cデータ_改善報告
            data_改善報告.LoadData(ado_改善報告)
            mViewList.Add(data_改善報告)
        Next

        For Each data_改善 As cデータ_改善報告 In mViewList
            ' One query per report, with its key embedded as text in the filter.
            For Each ado_フォロー As FCLib.cAdo In New FCLib.SelectAll("T_日常業務_改善報告_フォロー", String.Format("[FK_改善報告Key] ='{0}'", data_改善.PK_改善報告Key), "", ado)
                Dim data As New cデータ_改善報告_フォロー
                data.LoadData(ado_フォロー)
                data_改善.Listコメント.Add(data)
            Next
            ' Sorting uses the follow entry's CompareTo, which reads setting sort numbers from the
            ' caches.
            data_改善.Listコメント.Sort()
        Next
    End Sub
    ''' <summary>
    ''' Each column's x position is a running total: 5, 20, 160, 440, 575, 675, 780 and 885 for
    ''' square, status, title, category, finder, date, time and follow count.
    ''' </summary>
    Private Sub RenewList()

        With クライアントForm

            Dim Obj As FCLib.cComboData = Nothing

            .警告List.ListClear()

            For Each item As cデータ_改善報告 In mViewList

                If Is条件一致(item) Then

                    Dim Left As Integer = 0
                    Obj = New FCLib.cComboData("", item.更新キー)


                    Left = Left + 5
                    Dim mValderia As cデータ_改善報告_処理状態 = m改善報告.Get改善報告_処理状態(item.処理状態Key)
                    ' A status missing from the cache drops the square and the name, but later
                    ' columns keep their positions.
                    If mValderia IsNot Nothing Then
                        Obj._MyAddItem("■", True, mValderia._色情報Col, Left)
                    End If


                    Left = Left + 15
                    If mValderia IsNot Nothing Then
                        Obj._MyAddItem(mValderia.状態名称, True, Drawing.Color.Black, Left)
                    End If

                    Left = Left + 140
                    Dim 件名 As String = ""
                    ' A 25-character title shows its first 20 characters plus three dots.
                    If item.件名.Length > 20 Then
                        件名 = Mid(item.件名, 1, 20) & "..."

                    Else
                        件名 = item.件名
                    End If
                    Obj._MyAddItem(件名, True, Drawing.Color.Black, Left)

                    Left = Left + 280
                    Obj._MyAddItem(item._分類文字列, True, Drawing.Color.Black, Left)

                    Left = Left + 135
                    Obj._MyAddItem(mCashManager.Get職員情報(item.発見者報告者名).氏名, True, Drawing.Color.Black, Left)


                    Left = Left + 100
                    Obj._MyAddItem(FCLib.fc.d日付関係.和暦YMD(item.発見日, False), True, Drawing.Color.Black, Left)

                    Left = Left + 105
                    Obj._MyAddItem(FCLib.fc.d日付関係.時間HM(item.発見時間, False), True, Drawing.Color.Black, Left)
                    Left = Left + 105
                    Obj._MyAddItem(CStr(item._フォロー数), True, Drawing.Color.Black, Left)

                    .警告List.ListAdd(Obj)

                End If
            Next

            .警告List.Refresh()
        End With

    End Sub

    ''' <summary>
    ''' A report with no category set always passes. Otherwise one ticked box matching a non-empty
    ''' category is enough, so a report with only 苦情 set is hidden when that box is unticked.
    ''' </summary>
    Private Function Is条件一致(item As cデータ_改善報告) As Boolean

        Dim r As Boolean = False
        With クライアントForm

            If "" = item.区分1_事故 & item.区分2_ヒヤリハット & item.区分4_予防 & item.区分3_苦情 & item.区分5_提案 Then
                r = True
            Else
                If .chk事故.Checked = True And item.区分1_事故 <> "" Then r = True

                If .chkヒヤリハット.Checked = True And item.区分2_ヒヤリハット <> "" Then r = True

                If .chk予防.Checked = True And item.区分4_予防 <> "" Then r = True
                If .chk苦情.Checked = True And item.区分3_苦情 <> "" Then r = True

                If .chk提案.Checked = True And item.区分5_提案 <> "" Then r = True

            End If

        End With

        Return r
    End Function


    Private Sub クライアントForm_設定ボタン_Click(sender As System.Object, e As EventArgs)
        Call OpenForm1()
    End Sub
    ''' <summary>
    ''' Each dialog's Dlg設定 picks the next dialog, and any other value ends the chain. Each hop is a
    ''' nested call.
    ''' </summary>
    Private Sub OpenForm(Dlg設定 As Integer)
        Select Case Dlg設定
            Case 1
                Call OpenForm1()
            Case 2
                Call OpenForm2()
            Case 3
                Call OpenForm3()
            Case 4
                Call OpenForm4()
        End Select
    End Sub
    Private Sub OpenForm1()
        Dim dlg As New d改善報告_フォロー項目設定
        dlg.ShowDialog(クライアントForm)
        OpenForm(dlg.Dlg設定)

    End Sub
    Private Sub OpenForm2()
        Dim dlg As New d改善報告_統計項目設定
        dlg.ShowDialog(クライアントForm)
        OpenForm(dlg.Dlg設定)
    End Sub
    Private Sub OpenForm3()
        Dim dlg As New d改善報告_処理状態設定
        dlg.ShowDialog(クライアントForm)
        OpenForm(dlg.Dlg設定)
    End Sub
    Private Sub OpenForm4()
        Dim dlg As New d改善報告_発生場所設定
        dlg.ShowDialog(クライアントForm)
        OpenForm(dlg.Dlg設定)
    End Sub
    ''' <summary>
    ''' Refilters the loaded list without reading the database.
    ''' </summary>
    Private Sub 検索(sender As Object, e As EventArgs)
        Call RenewList()
    End Sub

    Private Sub クライアントForm_lst一覧_Click(Index As Integer, ByRef obj As FCLib.cComboData)
        SelectedIndex = Index
        クライアントForm.btn印刷.Enabled = True

    End Sub

    Public Overrides Sub Click_印刷ボタン(sender As Object, e As EventArgs)
        ' The filtered list is rebuilt with RenewList's predicate, so the index selects the
        ' clicked report only while the boxes and mViewList are unchanged.
        mViewList.FindAll(AddressOf Is条件一致)(SelectedIndex).Print改善報告()
    End Sub

End Class
