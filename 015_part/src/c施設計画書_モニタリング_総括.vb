' Drives the screen for one user's overall monitoring summaries of a facility care plan, filling
' the hooks that the base screen pattern class calls. The constructor gathers the form's controls
' into mData, and program start loads the user's plan-1 records so that a new entry can be refused
' when none exist. When a record is loaded, InvokeData2Screen builds one goal row control per
' plan-2 row, sorts them by plan-2 number and stacks them in Pnl行. InvokeScreen2Data and printing
' read those row controls back in panel order. mData_計画書1 is set only in InvokeData2Screen and is
' read later by printing and by the new-entry defaults.
Imports System.Windows.Forms
Imports FCLib.cBrivariaComboItemUtil
Imports System.Collections.Generic
Imports FCLib

Public Class c施設計画書_モニタリング_総括
    Inherits c島村_画面_基本_パターン01

    ''' <summary>
    ''' Set in New from the default form instance and released by クライアントForm_Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As f施設計画書_モニタリング_総括
    ''' <summary>
    ''' The same table name drives the context menu, the data object, the record list query and the
    ''' user-list update.
    ''' </summary>
    Public DB_TBL_NAME As String = "T_サービス計画_施設サービス計画_モニタリング総括_01メイン"

    ''' <summary>
    ''' Holds the selected user's plan-1 records, highest plan number first; Click_新規ボタン checks only
    ''' how many there are.
    ''' </summary>
    Private 関連計画書1データリスト() As cデータ_施設計画書_計画書1

    Private mData As cデータ_施設計画書_モニタリング総括_01メイン
    Private mData_計画書1 As cデータ_施設計画書_計画書1 '表示用
    ''' <summary>
    ''' Running top offset used by Set行位置; each row adds its height plus a 5 pixel gap.
    ''' </summary>
    Private m行追加位置 As Integer = 0  '表示行追加時の位置

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    '----------------------------------------
    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm

        End Get
    End Property
    '----------------------------------------
    '----------------------------------------
    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1

        End Get
    End Property
    '----------------------------------------
    '----------------------------------------
    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日

        End Get
    End Property
    '----------------------------------------
    '----------------------------------------
    Public Overrides ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
        Get
            Return クライアントForm.My施設_計画書PageButton1

        End Get
    End Property
    '----------------------------------------
    '-------------------------------------------------------------------
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    ''' <summary>
    ''' The form must be assigned first, because AddHandler_Sub and CreateControlList both read its
    ''' controls.
    ''' </summary>
    Public Sub New()

        クライアントForm = My.Forms.f施設計画書_モニタリング_総括
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My施設_計画書PageButton1

        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' One control list is passed to both the context menu and the data object, so both work on
        ' the same items.
        Dim listdata As List(Of cItemData) = MyBase.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, listdata)
        ' 操作用のデータクラス、コレクションの作成
        mData = New cデータ_施設計画書_モニタリング総括_01メイン(listdata, DB_TBL_NAME)

        'ソート用ラジオボタンの初期値
        クライアントForm.rb検索_昇順.Checked = True

        クライアントForm.lbl計画書1作成日.Text = ""

    End Sub

    '-------------------------------------------------------------------
    Public Overrides Sub クライアントForm_Myプログラム開始()

        関連計画書1データリスト = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(mAdo.TBL_KEIKAKUSYO_1, _
                                    String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc", "")
        クライアントForm.lbl検索件数.Text = "件数 0件"

        ' The count label is reset to zero here; InvokeData2Screen sets the real total when a
        ' record is shown.
        MyBase.クライアントForm_Myプログラム開始()
    End Sub

    '-------------------------------------------------------------------
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As EventArgs)
        ' After the base selection handling runs, focus moves to the row panel.
        Call MyBase.クライアントForm_DataListSelected(sender, e)
        クライアントForm.Pnl行.Select()
    End Sub
    '-------------------------------------------------------------------




    '-------------------------------------------------------------------
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    '----------------------------------------
    '----------------------------------------
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.btn複写.Click, New EventHandler(AddressOf クライアントForm_btn複写Click)
        AddHandler クライアントForm.rb検索_昇順.CheckedChanged, New EventHandler(AddressOf Event_ソート)
        ' The click handler is attached only to the print-target tab page, while the tab-change
        ' handler also covers switching by keyboard; both return focus to Pnl行.
        AddHandler クライアントForm.tc総括.TabPages("tp印刷対象").MouseClick, New MouseEventHandler(AddressOf Event_タブクリック)
        AddHandler クライアントForm.tc総括.SelectedIndexChanged, New EventHandler(AddressOf Event_タブチェンジ)
    End Sub
    '----------------------------------------
    Public Overridable Sub Event_タブクリック(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.Pnl行.Select()
    End Sub
    '----------------------------------------
    Public Overridable Sub Event_タブチェンジ(ByVal sender As Object, ByVal e As EventArgs)
        ' The page is matched by name, so it must keep the name tp印刷対象.
        If クライアントForm.tc総括.SelectedTab.Name = "tp印刷対象" Then
            クライアントForm.Pnl行.Select()
        End If
    End Sub
    '----------------------------------------
    Public Overridable Sub Event_ソート(ByVal sender As Object, ByVal e As EventArgs)
        ' Pnl行 is expected to hold only row controls, as InvokeData2Screen adds them. Each row
        ' redraws itself, and each was given rb検索_降順 when created. CheckedChanged fires both when
        ' the button becomes checked and when it becomes unchecked, so this one handler covers
        ' both directions.
        For Each gb As My施設計画書_モニタリング_総括_目標 In クライアントForm.Pnl行.Controls
            gb.disp行()
        Next
        クライアントForm.Pnl行.Select()
    End Sub
    '-------------------------------------------------------------------
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        MyBase.bcInitCombo(combo)

        ' Base setup always runs; a combo without a Tag gets no items from here.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim strtag As String = CStr(combo.Tag)
        Dim strname As String = combo.Name
        Dim item() As String = Nothing

        With combo
            ' Tags are matched by substring, so a tag containing both words ends with the staff
            ' list, because the second block clears the items again.
            If InStr(strtag, "要介護度") > 0 Then
                .Items.Clear()
                ' A blank first item allows no selection.
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

            If InStr(strtag, "作成者") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim cd As cデータ_ログイン
                ' Skips null and non-valid staff; each item shows the family and given name and is
                ' keyed by SyokuinCode.
                For Each cd In mCashManager.mSyokuinJoho
                    If Not cd Is Nothing AndAlso cd.IsYuko Then
                        .Items.Add(New cComboData(cd.Sei & " " & cd.Mei, cd.SyokuinCode))
                    End If
                Next
            End If

            'モニタリング評価は共通ルーチンにて生成
            With クライアントForm
                ' Both satisfaction combos are rebuilt on every call, whichever combo was passed
                ' in.
                c施設計画書_モニタリング_評価_登録.makeモニタリングCombo(.cmb本人満足度)
                c施設計画書_モニタリング_評価_登録.makeモニタリングCombo(.cmb家族満足度)
            End With
        End With

    End Sub
    '----------------------------------------
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_New時利用者情報取得(False)
        クライアントForm.Date作成日._My日付 = Now
        ' A new record starts editable, with the save button enabled and IsUpdate set.
        MyBase.SetForm保存ボタン(True)
        IsUpdate = True
    End Sub
    '----------------------------------------
    Private Sub クライアントForm_btn複写Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm_New時利用者情報取得(True)
    End Sub
    ''' <summary>
    ''' Selects the plan-creator item whose internal key matches the user's TantosyaId. When
    ''' copying, validity dates and care level come from the user's insurance card; otherwise they
    ''' come from mData_計画書1, so InvokeData2Screen must have run before.
    ''' </summary>
    Private Sub クライアントForm_New時利用者情報取得(ByVal is複写 As Boolean)
        Dim rDB利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        Dim rDB保険証 As cCashHokensyo = rDB利用者.GetHokensyoInf(#12/31/2099#, False, "")
        ' cmb_I counts the position alongside the For Each, since the loop gives no index.
        Dim cmb_I As Integer = 0
        Dim cmb_取得できた As Boolean = False
        Dim cbd As FCLib.cComboData
        With クライアントForm
            '施設, C_利用者_保険証_情報, データ_利用者
            '   担当者ID,   計画作成者
            For Each cbd In .cmb計画作成者.Items
                With cbd
                    If .内部キー = rDB利用者.TantosyaId Then
                        クライアントForm.cmb計画作成者.SelectedIndex = cmb_I
                        cmb_取得できた = True
                        Exit For
                    End If
                End With
                cmb_I = cmb_I + 1
            Next
            ' With no match, the selection is cleared to -1.
            If cmb_取得できた = False Then .cmb計画作成者.SelectedIndex = -1

            If is複写 Then
                .Date有効FROM._My日付 = rDB保険証(False)
                .Date有効TO._My日付 = rDB保険証.syuryoBi(False)
                .Cmb要介護度.Text = rDB保険証.Yokaigodo
            Else
                .Date有効FROM._My日付 = mData_計画書1.有効FROM
                .Date有効TO._My日付 = mData_計画書1.有効TO
                .Cmb要介護度.Text = mData_計画書1.介護区分
            End If


        End With

    End Sub
    '----------------------------------------
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub

    '----------------------------------------
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' The arguments are ignored. The query always lists the selected user's summaries, plan
        ' basis descending and then summary number descending, and the base receives empty
        ' strings.
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_モニタリング総括_01メイン)( _
            DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), _
            "[FK_計画_基準] desc, [総括番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub


    ''' <summary>
    ''' Builds the list text. Example: a short-stay plan-1 numbered 3 with summary 12 gives "短:03-12
    ''' " followed by the era date. "0#" pads to at least two digits, so 123 stays "123". Other
    ''' plans get a blank prefix of the same width. A summary with no linked plan-1 yields an item
    ''' with empty text and key.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As FCLib.cComboData
        Dim sHyouji As String
        Dim strDate As String

        Dim dt As cデータ_施設計画書_モニタリング総括_01メイン = d
        Dim FW As String = ""
        Dim k計画書1番号 As Integer
        Dim k計画書2番号 As Integer
        Dim v計画書1 As cデータ_施設計画書_計画書1 = dt.Get計画書1
        If v計画書1 IsNot Nothing Then
            k計画書1番号 = 0
            k計画書1番号 = v計画書1.計画書番号
            If v計画書1.Is短期入所療養介護計画 Then FW = "短:" Else FW = "　 "
        Else
            Return New cComboData("", "")
        End If
        ' A null creation date shows a placeholder with blank year, month and day.
        If mAdo.isNullDate(dt.作成年月日) Then
            strDate = "　　  年  月  日"
        Else
            strDate = fc.d日付関係.和暦YMD(dt.作成年月日, False)
        End If
        sHyouji = FW & Format(mAdo.Null2Int(k計画書1番号), "0#") & "-" & Format(mAdo.Null2Int(dt.総括番号), "0#") & " " & strDate

        ' The item is keyed by 更新キー, so a selection maps back to the record.
        InvokeMakeListData = New cComboData(sHyouji, dt.更新キー)
    End Function

    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            ' Scrolls the panel back to its first row before the rows are removed, so that the
            ' later Top values set from 0 are not offset by an old scroll position.
            If .Pnl行.Controls.Count > 0 Then .Pnl行.ScrollControlIntoView(.Pnl行.Controls(0))
            .Pnl行.Controls.Clear()
        End With

        クライアントForm.Pnl行.Controls.Clear()
        クライアントForm.lbl計画書1作成日.Text = ""

        InvokeClearData = MyBase.InvokeClearData()
    End Function

    Public Overrides Sub InvokeData2Screen()
        Dim 件数 As Integer = 0

        ' Resets the offset; Set行位置 recomputes it after the rows are added.
        m行追加位置 = 0
        クライアントForm.Pnl行.Controls.Clear()
        '行情報の作成（計画書2の数だけ生成）
        Dim l行 As List(Of cデータ_施設計画書_計画書2_行) = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_計画書2_行)( _
         mAdo.TBL_KEIKAKUSYO_2, String.Format( _
         " [FK_計画_基準] = {0} AND [FK_利用者] = '{1}' ", _
         mData.FK_計画_基準, mData.FK_利用者), _
           "", "")

        'モニタリング評価は、メニュー側で作成されていない項目についても存在する場合があるため、ループ
        'モニタリングで評価を確認
        Dim lMon As List(Of cデータ_施設計画書_モニタリング評価) = _
            cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング評価)( _
         "T_サービス計画_施設サービス計画_モニタリング評価", _
         String.Format( _
            "[FK_計画_基準] = {0} AND [FK_利用者] = '{1}' AND NOT EXISTS(SELECT * FROM {2} WHERE {2}.PK_計画書2 = {3}.FK_計画書2 AND [FK_利用者] = '{1}' AND [レコード削除情報] IS NULL )", _
            mData.FK_計画_基準, _
         mData.FK_利用者, mAdo.TBL_KEIKAKUSYO_2, "T_サービス計画_施設サービス計画_モニタリング評価") _
           , "", "")
        ' lMon holds only evaluations whose plan-2 has no live record, so each needs a placeholder
        ' row. The sentinel is assumed not to equal any real FK_計画書2.
        Dim key_計画書2 As Integer = Integer.MinValue
        Dim isrecord行_Found As Boolean
        Dim dmon As cデータ_施設計画書_モニタリング評価
        Dim d2行 As cデータ_施設計画書_計画書2_行
        Dim newd2行 As cデータ_施設計画書_計画書2_行

        ' Adjacent repeats of one FK_計画書2 are skipped by the key check. Non-adjacent repeats are
        ' caught by the search below, because placeholders are appended to l行. Example: FKs 7, 7,
        ' 9, 7 add rows for 7 and 9 only.
        For Each dmon In lMon
            If dmon.FK_計画書2 = key_計画書2 Then
                Continue For
                '1次キー（計画書2）が一致すればOK
            Else
                key_計画書2 = dmon.FK_計画書2
                '上位に検索ヒットの計画書2データがあるか確認
                isrecord行_Found = False
                For Each d2行 In l行
                    If dmon.FK_計画書2 = d2行.PK_計画書2 Then
                        isrecord行_Found = True
                        Exit For
                    End If
                Next
                If isrecord行_Found Then
                    Continue For
                Else
                    'なければ計画書2の行を作成
                    newd2行 = New cデータ_施設計画書_計画書2_行
                    ' A placeholder carries only the number and keys taken from the evaluation.
                    newd2行.計画書2番号 = dmon.計画書2番号
                    newd2行.PK_計画書2 = dmon.FK_計画書2
                    newd2行.FK_計画_基準 = dmon.FK_計画_基準
                    newd2行.FK_利用者 = dmon.FK_利用者
                    l行.Add(newd2行)
                End If
            End If
        Next

        '並べ替え
        l行.Sort(New compare計画書2)

        ' Rows are shown in ascending 計画書2番号 order; the displayed total is the sum of each row's
        ' get件数.
        Dim gb As My施設計画書_モニタリング_総括_目標

        For Each d1行 As cデータ_施設計画書_計画書2_行 In l行
            ' Each row receives the descending radio button and this summary's primary key.
            gb = New My施設計画書_モニタリング_総括_目標(クライアントForm.rb検索_降順, mData.PK_モニタリング総括_メイン)
            AddHandle行Ctl(gb)
            gb.mData = d1行
            gb.Data2Screen()
            件数 = 件数 + gb.get件数
            クライアントForm.Pnl行.Controls.Add(gb)
        Next

        ' Positions are set once, after all rows are added.
        Set行位置()

        ' Refreshes the plan-1 data used by printing and the new-entry defaults; the change-date
        ' label is filled only when that date is not null.
        mData_計画書1 = mData.Get計画書1()
        クライアントForm.lbl検索件数.Text = 件数.ToString("件数 #0件")
        ' Example: a total of 15 shows as "件数 15件", and 0 shows as "件数 0件".
        If Not mAdo.isNullDate(mData_計画書1.S計画変更日) Then _
            クライアントForm.lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(mData_計画書1.S計画変更日, False)

        MyBase.InvokeData2Screen()
    End Sub
    '-------------------------------------------------------------------
    Private Sub AddHandle行Ctl(ByRef gc As My施設計画書_モニタリング_総括_目標)
        ' A checkbox change in any row goes through the same value-change path as the screen's own
        ' controls.
        AddHandler gc.EventCheckBoxCheckedChanged, New My施設計画書_モニタリング_総括_目標.EventCheckBoxCheckedChangedEventHandler(AddressOf Event_値変更)

    End Sub
    Public Overrides Sub Event_値変更(sender As Object, e As EventArgs)
        MyBase.Event_値変更(sender, e)
        ' After the base change handling, tab stops are adjusted for the control that raised the
        ' event.
        RadioButtonTabStopSet(sender)
    End Sub


    ''' <summary>
    ''' Compares only 計画書2番号, ascending; equal numbers return 0, and because List.Sort is not
    ''' stable, such rows may appear in either order.
    ''' </summary>
    Public Class compare計画書2
        Implements System.Collections.Generic.IComparer(Of cデータ_施設計画書_計画書2_行)

        '計画書2番号でソート（昇順）
        Public Function Compare(ByVal x As cデータ_施設計画書_計画書2_行, ByVal y As cデータ_施設計画書_計画書2_行) As Integer _
                                                            Implements System.Collections.Generic.IComparer(Of cデータ_施設計画書_計画書2_行).Compare
            Dim ix As Integer = x.計画書2番号
            Dim iy As Integer = y.計画書2番号
            If ix < iy Then
                Return (-1)
            ElseIf ix > iy Then
                Return 1
            Else
                Return 0
            End If
        End Function


    End Class
    ''' <summary>
    ''' Stacks rows in panel control order. Example: rows 100 and 80 pixels high get tops 0 and 105,
    ''' leaving the offset at 190.
    ''' </summary>
    Private Sub Set行位置()

        m行追加位置 = 0  '構築開始位置
        Dim i行 As Integer = 1
        For Each gb As My施設計画書_モニタリング_総括_目標 In クライアントForm.Pnl行.Controls
            '位置設定
            gb.Top = m行追加位置
            m行追加位置 = gb.Top + gb.Height + 5   '全体の表示位置
            i行 = i行 + 1
        Next
    End Sub

    '----------------------------------------

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本, ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)
        ' A new record takes its plan basis from the chosen facility plan-1, and each satisfaction
        ' field defaults to the key of the combo item at index 2, so each combo needs at least
        ' three items.
        mData.FK_計画_基準 = NewSisetuK1Data.FK_計画_基準
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mData.本人満足度 = CType(クライアントForm.cmb本人満足度.Items(2), FCLib.cComboData).内部キー
        mData.家族満足度 = CType(クライアントForm.cmb家族満足度.Items(2), FCLib.cComboData).内部キー
        クライアントForm.lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(NewSisetuK1Data.S計画変更日, False)
    End Sub
    '---------------------------------------------
    Public Overrides Sub 利用者リスト更新()
        'TBL_利用者.サービス計画書_モニタリング_総括_最新作成日を更新
        mBrivariaModule.利用者個人_計画書作成日_update( _
            DB_TBL_NAME, "総括番号", _
            "サービス計画書_モニタリング_総括_回数", _
            "作成年月日", "サービス計画書_モニタリング_総括_最新作成日", True, "", Nothing)
        ' Updates the user list's count and latest-date fields from this table's 総括番号 and 作成年月日
        ' before the base refresh.
        MyBase.利用者リスト更新()
    End Sub
    '----------------------------------------
    Public Overrides Function InvokeScreen2Data() As Boolean
        '行情報取得

        mData.Clear総括_詳細()
        '行は生成順・降順とする
        Dim gb As My施設計画書_モニタリング_総括_目標
        ' The details are cleared first so that repeated saves do not duplicate rows; details are
        ' added in panel order.
        For Each gb In クライアントForm.Pnl行.Controls
            mData.add総括_詳細(gb.get総括_詳細())
        Next
        Return MyBase.InvokeScreen2Data()
    End Function

    '-------------------------------------------------------------------
    '新規作成
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' New entry is blocked only when a user is selected and has no plan-1 record.
        If mFirstCare_共通情報.Selected利用者Key <> "" AndAlso 関連計画書1データリスト.Length = 0 Then
            MsgBox("計画書(1)が一件も作成されていません。")
            Exit Sub
        End If
        '認証
        If Is更新権限あり() Then
        Else
            ' Without update permission, the method exits with no message.
            Exit Sub
        End If

        '------------------------------------------------------------------
        '以下共通
        MyBase.Click_新規ボタン(sender, e)


    End Sub
    Public Overrides Sub Invoke新規ボタンクリック後の処理()

        クライアントForm.cmb本人満足度.SelectedIndex = クライアントForm.cmb本人満足度.Items.Count - 1
        クライアントForm.cmb家族満足度.SelectedIndex = クライアントForm.cmb家族満足度.Items.Count - 1

    End Sub

    '-------------------------------------------------------------------
    Public Overrides Function InvokeDeleteData() As Boolean
        ' Deletion is left entirely to the base class.
        InvokeDeleteData = MyBase.InvokeDeleteData
    End Function
    '-------------------------------------------------------------------


    '-------------------------------------------------------------------
    Private 印刷用_メインデータ As cデータ_施設計画書_モニタリング総括_印刷用_1

    Private m印刷処理クラス As c印刷_施設計画書_モニタリング総括

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class captures the current 印刷用_メインデータ, so Click_印刷ボタン must set it before the
        ' base print flow reaches InvokePrintData.
        m印刷処理クラス = New c印刷_施設計画書_モニタリング総括(クライアントForm, 印刷用_メインデータ)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    '-------------------------------------------------------------------
    Public Overrides Sub Click_印刷ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        '----------------------------------------------------
        '印刷前：入力フォームの整合チェック
        If MyBase.InvokeScreen2Data = False Then Exit Sub

        ' Rows with no detail entries are left out of the printed data.
        Dim 行印刷データ As List(Of cデータ_施設計画書_モニタリング総括_印刷用_2) = New List(Of cデータ_施設計画書_モニタリング総括_印刷用_2)

        For Each gb As My施設計画書_モニタリング_総括_目標 In クライアントForm.Pnl行.Controls
            Dim 印刷行 As cデータ_施設計画書_モニタリング総括_印刷用_2 = gb.get総括_詳細_印刷()
            If 印刷行.getlistOf詳細.Count = 0 Then
                'この行はスキップ
            Else
                行印刷データ.Add(印刷行)
            End If

        Next
        印刷用_メインデータ = New cデータ_施設計画書_モニタリング総括_印刷用_1(mData_計画書1, mData, 行印刷データ)


        ' The base print flow runs only after the print data has been rebuilt from the current
        ' rows.
        MyBase.Click_印刷ボタン(sender, e)

    End Sub
    '----------------------------------------
    Public Overrides Function InvokePrintData() As Boolean
        ' Any print failure is shown with its message and stack trace, and False is returned.
        Try
            Create印刷処理クラスインスタンス()
            CType(印刷処理クラス, c印刷_施設計画書_モニタリング総括).DoPrint()
            Return True     '処理終了
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
            Return False
        End Try

    End Function


    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        '認証
        If Is削除権限あり() Then
            ' Deletion proceeds only with delete permission; otherwise nothing happens.
            MyBase.Click_削除ボタン(sender, e)
        End If
    End Sub
    '----------------------------------------

End Class
