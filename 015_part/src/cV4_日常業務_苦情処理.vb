' Runs the complaint-handling screen: it builds the client form, adapts the service-type input to
' the edition in use, and lists records received on or after a chosen month start. InvokeMakeList
' fills mViewList and List2MySelectList renders it through editLine, skipping hidden records
' unless 全表示 is checked; clicking a row loads that record into mData with InvokeLoadData and shows
' it with InvokeData2Screen. After a save, bc保存成功 either copies mData into the selected mViewList
' slot and its list line, or rebuilds the whole screen through クライアントForm_Myプログラム開始. mIs画面切替え直前 is
' raised around the base Clicking calls so that bc保存成功 leaves the list alone during a screen
' switch. Picking a patient in the shared list copies their personal, insurance and address data
' onto the form.
Imports FCLib

''' <summary>
''' (新)苦情処理
''' </summary>
Public Class cV4_日常業務_苦情処理
    Inherits c画面_基本_XXリストなし

    ''' <summary>
    ''' The form this class owns: it is created in New, every handler works through it, and
    ''' クライアントForm_Nothing releases it.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常生活_苦情処理

    ''' <summary>
    ''' Table name, passed to mData's constructor and to the context menu of 問合せ内容.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "Z_日常業務_苦情処理"
    ''' <summary>
    ''' Where-clause template whose {0} receives key1. InvokeMakeList resets it to this date filter
    ''' on every call, while InvokeLoadData replaces it with whatever non-empty findStr it is given,
    ''' such as the 更新キー filter.
    ''' </summary>
    Private mFindStr As String = "[受付_日付] >= '{0}'"
    ''' <summary>
    ''' mKey1 to mKey4 keep the last non-empty keys; an empty argument leaves the stored value
    ''' unchanged.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    ''' <summary>
    ''' Newest first: by receipt date, then receipt time within a day.
    ''' </summary>
    Private mOrderStr As String = "Order By [受付_日付] desc, [受付_時刻] desc"

    ''' <summary>
    ''' First day of the month selected in cmb表示開始月; the list shows records received on or after
    ''' this day.
    ''' </summary>
    Private m選択中_対象年月1日 As Date  'WS_過去1ヶ月分データ再表示時に使用

    Private mData As cデータ_苦情処理
    ''' <summary>
    ''' Filled by MakeList in query order, hidden records included; callers index it with
    ''' lst問合せ.ListIndex.
    ''' </summary>
    Private mViewList() As cデータ_苦情処理 'mVewList には、「要回答(True && False)」又は「処理済(True && False)」の場合、List用 Dataを設定
    Private m表示用List() As cデータ_苦情処理

    ''' <summary>
    ''' Their Converted events append the kana reading of the typed name to the matching フリガナ text
    ''' box.
    ''' </summary>
    Private WithEvents m相談者ふりがな As IMEComp.Furigana
    Private WithEvents m本人氏名ふりがな As IMEComp.Furigana

    ''' <summary>
    ''' When True, cmb表示開始月Click returns without reloading.
    ''' </summary>
    Private mIsEventIgnore As Boolean
    ''' <summary>
    ''' True only while the base カテゴリ別共通リスト_Clicking runs; bc保存成功 checks it and skips all list
    ''' updates while it is set.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    Private mOld_PK_Riyosya As String = ""


    ''' <summary>
    ''' Builds the form and hides its controls until startup, registers it with Run, settles the
    ''' service-type input for the edition, then creates mData from the form's control list and
    ''' fills the fixed combos.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        クライアントForm = New fV4_日常生活_苦情処理
        初期処理前_コントロール非表示()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        With クライアントForm
            .btn印刷.Visible = True
            ' 生活介護 edition: the service-type panel and both of its labels are removed outright.
            If fc.Is生活介護版 Then
                .Panel1.Parent.Controls.Remove(.Panel1)
                .lblサービス種類.Parent.Controls.Remove(.lblサービス種類)
                .lbl見出し_サービス種類.Parent.Controls.Remove(.lbl見出し_サービス種類)
            ElseIf fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                ' 特養 edition: RadioButton5's tag is rebuilt so it stores fc.特養版_サービス種類 in column
                ' 苦情対象サービス種類.
                If fc.Is特養版 Then .RadioButton5.Tag = "苦情対象サービス種類,varchar,2," & fc.特養版_サービス種類
            Else
                ' Other editions swap the radio panel for a combo. The tag is cut at its last
                ' comma, so "a,b,c,d" becomes "a,b,c": the per-button value is dropped and the
                ' rest describes the column for the combo.
                Dim tag As String = CStr(.RadioButton1.Tag)
                tag = Mid(tag, 1, InStrRev(tag, ",") - 1)
                Dim panelLeft As Integer = .Panel1.Left
                Dim panelTop As Integer = .Panel1.Top
                Dim panelWidth As Integer = .Panel1.Width
                Dim ctrls As Control.ControlCollection = .Panel1.Parent.Controls
                ' The panel is removed and the combo takes its left, top and width.
                ctrls.Remove(.Panel1)
                Dim cmb As New ComboBox
                With cmb
                    .DropDownStyle = ComboBoxStyle.DropDownList
                    .Tag = tag
                    .Left = panelLeft
                    .Top = panelTop
                    .Width = panelWidth
                    ' Blank first item stands for no service type.
                    .Items.Add(New cComboData("", ""))
                    Dim svcList() As String = {"11.訪問介護", "12.訪問入浴", "13.訪問看護", "14.訪問リハビリ",
                                               "15.通所介護", "16.通所リハビリ", "17.福祉用具貸与", "31.居宅療養管理指導",
                                               "71.夜間対応型訪問介護", "72.認知症対応型通所介護", "73.小規模多機能", "99.保険外サービス"}
                    For Each svc As String In svcList
                        ' The shown text is the full label; the stored key is fc.ToInt of that
                        ' label converted back to a string.
                        .Items.Add(New cComboData(svc, CStr(fc.ToInt(svc, False))))
                    Next
                End With
                ctrls.Add(cmb)
            End If
        End With

        Dim cIL As List(Of cItemData)

        cIL = MyBase.CreateControlList()
        Dim DB_TB = Me.DB_TBL_NAME
        ' mData is bound to the control list returned by CreateControlList and to this table.
        mData = New cデータ_苦情処理(cIL, DB_TB)

        With クライアントForm
            m相談者ふりがな = New IMEComp.Furigana(.txt相談者氏名)
            m本人氏名ふりがな = New IMEComp.Furigana(.txt本人氏名)


            ' The menu gets the table name and the part of the text box's Tag before its first
            ' comma.
            .txt問合せ_内容.ContextMenuStrip = New cMyContextMenu(DB_TB, fc.s文字関係.Mid_指定文字直前まで(CStr(.txt問合せ_内容.Tag), ","), "", "", Nothing, Nothing)

            .MyTime2.TextBox1.BackColor = Color.FromArgb(232, 255, 232)

            ' Initial selection is the first day of the previous month.
            m選択中_対象年月1日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日(False)), -1) '初期表示は、前月初
            Me.showタイトル年月()   '暦年月の「年月」の表示。
            ' Starts from a fixed month start, not from today; each pass adds one month, capped at
            ' 36 entries.
            Dim today = #4/1/2018#
            .cmb表示開始月.Items.Clear()
            For i As Integer = 0 To 35 '36回ループ
                ' Shows the Japanese-era year and month; the key is a Western Y/M/D string that
                ' cmb表示開始月Click converts back with DateJp.CDate.
                .cmb表示開始月.Items.Add(New cComboData(fc.d日付関係.和暦YM(today, False), fc.d日付関係.西暦YMD(today)))
                ' Both values are first days of months, so equality selects the entry for the
                ' initial month whenever that month falls inside the generated range.
                If (m選択中_対象年月1日 = today) Then
                    '選択中項目なら、選択中とする。
                    .cmb表示開始月.SelectedIndex = i
                End If
                today = fc.d日付関係.翌月または前月(today, 1)
                ' Once the next month start is later than today the loop stops, so the current
                ' month is the last entry; for example, mid-month, the next month's first day
                ' already exceeds today.
                If fc.d日付関係.当日(False) < today Then Exit For  '当日以降ならループ脱出
            Next
            ' Keys here are matched in cmb利用者基本情報から取得Click; the blank-key first item only clears
            ' the consultant fields.
            With .cmb利用者基本情報から取得
                .Items.Clear()
                .Items.Add(New cComboData("(利用者基本情報から取得)", ""))
                .Items.Add(New cComboData("連絡先１", "連絡先1"))
                .Items.Add(New cComboData("連絡先２", "連絡先2"))
                .Items.Add(New cComboData("主治医１", "主治医1"))
                .Items.Add(New cComboData("主治医２", "主治医2"))
                .Items.Add(New cComboData("主治医３", "主治医3"))
                .Items.Add(New cComboData("薬局", "薬局"))
            End With

            ' Handlers are attached last, so setting cmb表示開始月.SelectedIndex above does not trigger
            ' a reload during construction.
            Call AddHandler_Sub()
        End With

    End Sub

    ''' <summary>
    ''' Resets the screen to its idle state: no record loaded, no row or patient selected, list
    ''' reloaded from the selected month, and only the month and navigation controls enabled. It
    ''' runs at startup, after a month change, after a delete and after some saves.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm

            MyBase.InvokeClearData()    '新規ボタンが全て処理し(データー取得処理を実行せずに済ませる)、リスト行の選択解除する。
            .lst問合せ.ListIndex = -1

            m利用者リスト.UnSelectRiyosyaList()
            .cmb利用者基本情報から取得.SelectedIndex = 0
            .cmb利用者基本情報から取得.Enabled = False
            ' key1 is the month start for the date filter; the empty findStr has no effect because
            ' InvokeMakeList resets mFindStr itself.
            Call InvokeMakeList("", fc.d日付関係.西暦YMD(m選択中_対象年月1日), "", "", "", mOrderStr)

            Call 初期処理前_コントロール全表示(Nothing)

            ' Every input is disabled first; the header labels, month combo, page buttons and list
            ' are then re-enabled one by one below.
            Call 初期状態_コントロール全有効化(False)

            .lbl年月_元号.Enabled = True
            .Label16.Enabled = True
            .Label14.Enabled = True
            .lbl年月_月.Enabled = True
            .lbl年月_年.Enabled = True
            .Label20.Enabled = True

            .cmb表示開始月.Enabled = True

            .My日常業務_報告連絡PageButton1.Visible = True
            .My日常業務_報告連絡PageButton1.Enabled = True

            .lst問合せ.Parent.Enabled = True
            .lst問合せ.Enabled = (クライアントForm.lst問合せ.List.Count > 0) '有効・無効状態 変更（クリア）

            Call bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

            Call Notifyカテゴリ別共通リスト_Refresh()
            ' Clears the unsaved-edit flag so the reset itself does not count as a change.
            IsUpdate = False
        End With
    End Sub

    ''' <summary>
    ''' A new record starts empty instead of copying the previous one.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Bound to VisibleChanged: while the form is visible the shared category list is shown
    ''' normally, and while it is hidden the list is hidden too.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            'タストトレイから戻る
            カテゴリ別共通リスト_通常表示()

        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub


    ''' <summary>
    ''' Checks the required fields in a fixed order and stops at the first failure, naming that
    ''' field in message 6201 or 6202.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        With mData

            If mAdo.isNullDate(.受付_日付) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "受付日付")
                Return False
            End If

            If mAdo.isNullDate(.受付_時刻) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "受付時刻")
                Return False
            End If
            If "" = .受付_担当者ID Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "担当者")
                Return False
            End If

            If "" = .連絡区分 Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "連絡区分")
                Return False
            End If

            ' At least one of the two flags must be set.
            If Not (.要回答 OrElse .処理済) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "「要回答」または「処理済」")
                Return False
            End If

            If "" = .問合せ_区分 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "問合せ区分")
                Return False
            End If

            If "" = .問合せ_内容 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "問合せ内容")
                Return False
            End If

        End With
        Return True
    End Function


    ''' <summary>
    ''' Raised before the selected row changes. The base Clicking may save the current record; the
    ''' flag keeps bc保存成功 from touching the list meanwhile, and this handler then writes mData into
    ''' the current slot and redraws its line when the save status is normal.
    ''' </summary>
    Private Sub クライアントForm_My問合せリストClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        With クライアントForm '処理済
            mIs画面切替え直前 = True
            Call MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False
            If mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.通常 Then
                If .lst問合せ.ListIndex >= 0 Then
                    mViewList(.lst問合せ.ListIndex) = mData
                    .lst問合せ.List(.lst問合せ.ListIndex) = editLine(mData)
                End If
            End If
            .lst問合せ.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Loads the clicked record by its 更新キー, which editLine stored as the item's key, shows it, and
    ''' enables the inputs.
    ''' </summary>
    Private Sub クライアントForm_My問合せリストClick(Index As Integer, ByRef obj As cComboData)
        With クライアントForm
            ' This findStr replaces mFindStr; the next InvokeMakeList puts the date filter back.
            Call InvokeLoadData("[更新キー] = '{0}'", obj.内部キー)
            Call InvokeData2Screen()
            Call bcShow利用者パネル("")
            Call 初期状態_コントロール全有効化(True)
        End With
    End Sub

    ''' <summary>
    ''' Every event hookup is made here, once, from New.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .My日常業務_報告連絡PageButton1._MyButtonsClicking, AddressOf クライアントForm_Page遷移ボタンClicking

            AddHandler .PictureBox5.Paint, AddressOf クライアントForm_見出し背景_Paint        'セクション見出し
            AddHandler .zip住所.Searched, AddressOf クライアントForm_SearchedMyYubin
            AddHandler .MyYubin1.Searched, AddressOf クライアントForm_SearchedMyYubin

            AddHandler .lst問合せ._MyListClicking, AddressOf クライアントForm_My問合せリストClicking                    'Form MyObjのEvent接続
            AddHandler .lst問合せ._MyListClick, AddressOf クライアントForm_My問合せリストClick                    'Form MyObjのEvent接続
            AddHandler .chk全表示.CheckedChanged, AddressOf クライアントForm_全表示Click
            AddHandler .cmb利用者基本情報から取得.SelectedIndexChanged, AddressOf クライアントForm_cmb利用者基本情報から取得Click

            AddHandler .cmb表示開始月.SelectedIndexChanged, AddressOf クライアントForm_cmb表示開始月Click
            AddHandler .chk処理済み.CheckedChanged, AddressOf クライアントForm_chk処理済Click

        End With
    End Sub

    ''' <summary>
    ''' 「印刷ボタン」を押し下げる
    ''' </summary>
    Public Overrides Sub Click_印刷ボタン(sender As Object, e As EventArgs)
        ' With unsaved edits the user chooses: Cancel aborts the print, Yes saves first, and No
        ' prints without saving. bak_更新処理中 makes IsUpdate after printing match its value before,
        ' unless the save succeeded.
        Dim bak_更新処理中 = IsUpdate
        If IsUpdate Then
            Dim ans = MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel)
            Select Case ans
                Case MsgBoxResult.Cancel
                    Exit Sub
                Case MsgBoxResult.Yes
                    ' Each save step that fails restores IsUpdate and aborts the print.
                    If InvokeScreen2Data() = False Then
                        IsUpdate = bak_更新処理中
                        Exit Sub '解除
                    End If
                    ' An empty 更新キー marks a record that has never been saved, so it is validated
                    ' and saved as new.
                    If IsDataOK(IIf(mData.更新キー = "", True, False)) = False Then
                        IsUpdate = bak_更新処理中
                        Exit Sub
                    End If
                    If InvokeSaveData(IIf(mData.更新キー = "", True, False)) = False Then
                        IsUpdate = bak_更新処理中
                        Exit Sub
                    End If
                    ' After a successful save the screen no longer counts as edited once printing
                    ' ends.
                    bak_更新処理中 = False
            End Select
            ' Reached after both Yes and No; refreshes the selected row from mData.
            Dim copyData As cデータ_苦情処理
            With クライアントForm.lst問合せ
                If 0 <= .ListIndex Then
                    copyData = New cデータ_苦情処理
                    ' A copy is stored, so the list entry and mData are separate objects.
                    cデータ_基本.CopyTo(mData, copyData)
                    mViewList(.ListIndex) = copyData
                    .List(.ListIndex) = editLine(mViewList(.ListIndex))
                End If
                .Refresh()
            End With
        End If
        Call MyBase.Click_印刷ボタン(sender, e)
        IsUpdate = bak_更新処理中
    End Sub

    ''' <summary>
    ''' Fills a combo according to a keyword in its Tag, checked in this order: 担当者 gets staff
    ''' names, 性別 gets genders, 要介護 gets care levels. Other tags leave the combo unchanged, and
    ''' every filled combo starts with a blank item.
    ''' </summary>
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim CsvItemData() As String
        Dim tag_key As String = CStr(combo.Tag)
        CsvItemData = Nothing

        With combo
            If 0 < InStr(tag_key, "担当者") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For Each info As cデータ_ログイン In mCashManager.mSyokuinJoho
                    If info Is Nothing Then Continue For
                    Dim name = info.氏名
                    ' Inactive staff remain selectable but are prefixed with "*無効*".
                    If Not info.IsYuko Then
                        name = "*無効* " & name
                    End If
                    .Items.Add(New cComboData(name, info.SyokuinCode))
                Next

            ElseIf 0 < InStr(tag_key, "性別") Then

                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("男性", "男性"))
                .Items.Add(New cComboData("女性", "女性"))
            ElseIf 0 < InStr(tag_key, "要介護") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

        End With

    End Sub

    ''' <summary>
    ''' Paints the section heading as a gradient from c2 to c1, then draws a 1-pixel blue line on
    ''' the bottom row; Height - 1 keeps that line inside the box.
    ''' </summary>
    Private Sub クライアントForm_見出し背景_Paint(sender As Object, e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim c1 As Color = Color.FromArgb(228, 230, 233)
        Dim c2 As Color = Color.FromArgb(212, 216, 220)
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, pb.Width, pb.Height, c2, c1)
        With pb
            Call fc.gグラフィック関係.draw直線(g, 0, .Height - 1, .Width, .Height - 1,
                                                 Color.FromArgb(0, 153, 255), 1)
        End With
    End Sub


    ''' <summary>
    ''' Toggling 全表示 clears the selection and rebuilds the list for the same month;
    ''' List2MySelectList reads the checkbox to decide whether hidden records appear.
    ''' </summary>
    Private Sub クライアントForm_全表示Click(sender As Object, e As EventArgs)

        クライアントForm.lst問合せ.ListIndex = -1
        Call InvokeMakeList("", fc.d日付関係.西暦YMD(m選択中_対象年月1日), "", "", "", mOrderStr)

    End Sub


    ''' <summary>
    ''' Reads the month start from the chosen item's key, redraws the title, then resets the whole
    ''' screen, which also reloads the list.
    ''' </summary>
    Private Sub クライアントForm_cmb表示開始月Click(sender As Object, e As EventArgs)
        If mIsEventIgnore Then Exit Sub
        m選択中_対象年月1日 = DateJp.CDate(CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー)
        Me.showタイトル年月()

        クライアントForm_Myプログラム開始()

    End Sub

    ''' <summary>
    ''' Writes the era name, the era year and the month number of the selected month start into the
    ''' three title labels.
    ''' </summary>
    Private Sub showタイトル年月()
        With クライアントForm
            .lbl年月_年.Text = ""
            .lbl年月_月.Text = ""
            .lbl年月_元号.Text = fc.d日付関係.Get元号(m選択中_対象年月1日)
            .lbl年月_年.Text = fc.d日付関係.和暦Y_YearAsNumber(m選択中_対象年月1日, False)
            .lbl年月_月.Text = fc.d日付関係.西暦M_Int(m選択中_対象年月1日)
        End With
    End Sub


    ''' <summary>
    ''' Checking 処理済 fills MyDate1 with today only when it is empty; unchecking leaves the date as
    ''' it is.
    ''' </summary>
    Private Sub クライアントForm_chk処理済Click(sender As Object, e As EventArgs)
        If CType(sender, CheckBox).Checked Then
            If mAdo.isNullDate(クライアントForm.MyDate1._My日付) Then
                クライアントForm.MyDate1._My日付 = fc.d日付関係.当日(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears all nine consultant fields first, so the blank choice just empties them; otherwise
    ''' they are filled from the patient of the open record (mData.FK_利用者).
    ''' </summary>
    Private Sub クライアントForm_cmb利用者基本情報から取得Click(sender As Object, e As EventArgs)
        Dim riyosya As cCashRiyosya
        Dim source As String = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
        With クライアントForm
            .txt相談者フリガナ.Text = ""
            .txt相談者氏名.Text = ""
            .txt相談者TEL.TextBox1.Text = ""
            .MyTel2.TextBox1.Text = ""
            .MyHistoryCombo2._Myデータ取得または設定 = ""
            .zip住所.TextBox1.Text = ""
            .hist都道府県._Myデータ取得または設定 = ""
            .hist市区町村._Myデータ取得または設定 = ""
            .txt住所１.Text = ""
            If "" = source Then Exit Sub
            riyosya = mCashManager.Get利用者情報(mData.FK_利用者)
            ' Only the two contact entries supply a mobile number and a relationship; the doctor
            ' and pharmacy entries leave those two fields blank.
            If source = "連絡先1" Then
                .txt相談者氏名.Text = riyosya.Renraku1_Simei
                .txt相談者TEL.TextBox1.Text = riyosya.Renraku1_TEL
                .MyTel2.TextBox1.Text = riyosya.Renraku1_TEL_Keitai
                .MyHistoryCombo2._Myデータ取得または設定 = riyosya.Renraku1_Kankei
                .zip住所.TextBox1.Text = riyosya.Renraku1_YubinNo
                .hist都道府県._Myデータ取得または設定 = riyosya.Renraku1_JusyoKen
                .hist市区町村._Myデータ取得または設定 = riyosya.Renraku1_JusyoSiku
                ' The two address parts are joined with no separator.
                .txt住所１.Text = riyosya.Renraku1_JusyoSonota1 & riyosya.Renraku1_JusyoSonota2
            ElseIf source = "連絡先2" Then
                .txt相談者氏名.Text = riyosya.Renraku2_Simei
                .txt相談者TEL.TextBox1.Text = riyosya.Renraku2_TEL
                .MyTel2.TextBox1.Text = riyosya.Renraku2_TEL_Keitai
                .MyHistoryCombo2._Myデータ取得または設定 = riyosya.Renraku2_Kankei
                .zip住所.TextBox1.Text = riyosya.Renraku2_YubinNo
                .hist都道府県._Myデータ取得または設定 = riyosya.Renraku2_JusyoKen
                .hist市区町村._Myデータ取得または設定 = riyosya.Renraku2_JusyoSiku
                .txt住所１.Text = riyosya.Renraku2_JusyoSonota1 & riyosya.Renraku2_JusyoSonota2
            ElseIf source = "主治医1" Then
                .txt相談者氏名.Text = riyosya.Syujii_Simei
                .txt相談者TEL.TextBox1.Text = riyosya.Syujii_TEL
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = riyosya.Syujii_YubinNo
                .hist都道府県._Myデータ取得または設定 = riyosya.Syujii_JusyoKen
                .hist市区町村._Myデータ取得または設定 = riyosya.Syujii_JusyoSiku
                .txt住所１.Text = riyosya.Syujii_JusyoSonota1 & riyosya.Syujii_JusyoSonota2
            ElseIf source = "主治医2" Then
                .txt相談者氏名.Text = riyosya.歯科医_氏名
                .txt相談者TEL.TextBox1.Text = riyosya.歯科医_TEL
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = riyosya.歯科医_郵便番号
                .hist都道府県._Myデータ取得または設定 = riyosya.歯科医_住所_都道府県
                .hist市区町村._Myデータ取得または設定 = riyosya.歯科医_住所_市区町村
                .txt住所１.Text = riyosya.歯科医_住所_その他1
            ElseIf source = "主治医3" Then
                .txt相談者氏名.Text = riyosya.医療情報3_氏名
                .txt相談者TEL.TextBox1.Text = riyosya.医療情報3_TEL
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = riyosya.医療情報3_郵便番号
                .hist都道府県._Myデータ取得または設定 = riyosya.医療情報3_住所_都道府県
                .hist市区町村._Myデータ取得または設定 = riyosya.医療情報3_住所_市区町村
                .txt住所１.Text = riyosya.医療情報3_住所_その他1
            ElseIf source = "薬局" Then
                .txt相談者氏名.Text = riyosya.薬局_担当者名
                .txt相談者TEL.TextBox1.Text = riyosya.薬局_TEL
                .MyTel2.TextBox1.Text = ""
                .MyHistoryCombo2._Myデータ取得または設定 = ""
                .zip住所.TextBox1.Text = riyosya.薬局_郵便番号
                .hist都道府県._Myデータ取得または設定 = riyosya.薬局_住所_都道府県
                .hist市区町村._Myデータ取得または設定 = riyosya.薬局_住所_市区町村
                .txt住所１.Text = riyosya.薬局_住所_その他1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Appends rather than replaces, so successive conversions build up the whole reading.
    ''' </summary>
    Private Sub 相談者ふりがな_Converted(sender As Object, e As IMEComp.ConvertedEventArgs) Handles m相談者ふりがな.Converted
        With クライアントForm
            .txt相談者フリガナ.Text &= e.FuriganaString
        End With
    End Sub
    Private Sub 本人氏名ふりがな_Converted(sender As Object, e As IMEComp.ConvertedEventArgs) Handles m本人氏名ふりがな.Converted
        With クライアントForm
            .txt本人氏名フリガナ.Text &= e.FuriganaString
        End With
    End Sub

    ''' <summary>
    ''' Postal-code lookup result. It is ignored while a record is being drawn, so loaded addresses
    ''' are not overwritten. zip住所 fills the consultant address fields, and any other sender
    ''' (MyYubin1) fills the patient address fields.
    ''' </summary>
    Private Sub クライアントForm_SearchedMyYubin(sender As MyYubin, addr As MyYubin.Yubin_Address)
        If IsData2Screen処理中 Then Exit Sub

        With クライアントForm
            If sender.Equals(.zip住所) Then
                .hist都道府県._Myデータ取得または設定 = addr.PrefectureKanji
                .hist市区町村._Myデータ取得または設定 = addr.CityKanji
                .txt住所１.Text = addr.AreaKanji

            Else
                .MyHistoryCombo4._Myデータ取得または設定 = addr.PrefectureKanji
                .MyHistoryCombo1._Myデータ取得または設定 = addr.CityKanji
                .TextBox1.Text = addr.AreaKanji
                '住所（方書関連）

            End If
        End With
    End Sub

    ''' <summary>
    ''' Always filters by receipt date from key1, whatever findStr is passed. Non-empty keys are
    ''' stored for later calls, and single quotes are doubled for SQL, so "a'b" becomes "a''b".
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        mFindStr = "[受付_日付] >= '{0}'"

        If "" <> key1 Then mKey1 = key1
        If "" <> key2 Then mKey2 = key2
        If "" <> key3 Then mKey3 = key3
        If "" <> key4 Then mKey4 = key4
        If "" <> orderStr Then mOrderStr = orderStr

        Dim disp_str = "", ListIndex_Key = "", Flag_Saisyo2 = "", where As String = ""

        ' Ordering comes from the orderStr argument; every caller shown passes mOrderStr.
        mViewList = cデータ_基本.MakeList(Of cデータ_苦情処理)(mData.SQL_TblName,
                        String.Format(mFindStr, Replace(mKey1, "'", "''"), Replace(mKey2, "'", "''"), Replace(mKey3, "'", "''"), Replace(mKey4, "'", "''")),
                        orderStr, where)
        Call List2MySelectList()
    End Sub

    ''' <summary>
    ''' Builds one list row of nine columns, each added with its text, a color and the ponit entry
    ''' at the same index. The item key is 更新キー, which the row-click handler uses to load the
    ''' record.
    ''' </summary>
    Private Function editLine(data As cデータ_苦情処理) As cComboData

        Dim key As String = "", csv() As String
        Dim txt受付, 区分, 担当者, 相談者, 本人, サービス, 問合せ, 要処理, 処理済 As String
        Dim ponit() As Integer
        txt受付 = "" : 区分 = "" : 担当者 = "" : 相談者 = "" : 本人 = "" : サービス = ""
        問合せ = "" : 要処理 = "" : 処理済 = ""
        With data
            '#1          1         2         3         4
            '1234567890123456789012345678901234567890123456789
            txt受付 = " " & fc.d日付関係.和暦YMD(.受付_日付, False) &
                 "(" & Mid(fc.d日付関係.曜日_String(.受付_日付), 1, 1) & ")" &
                 fc.d日付関係.時間HM(.受付_時刻, False)
            区分 = .連絡区分
            ' The staff name is looked up from 受付_担当者ID; names are then limited to 13 characters
            ' after trimming by Mid_半角文字数指定.
            Dim info = mCashManager.Get職員情報(.受付_担当者ID)
            担当者 = Mid(fc.s文字関係.Mid_半角文字数指定(info.氏名, 13, False), 1, 13)
            相談者 = Mid(fc.s文字関係.Mid_半角文字数指定(.相談者_氏名, 13, False), 1, 13)
            本人 = Mid(fc.s文字関係.Mid_半角文字数指定(.本人_氏名, 13, False), 1, 13)

            サービス = cV4_請求_基本.Getサービス種類名称(fc.ToInt(.苦情対象サービス種類, False), en.Getサービス種類名称_オプション.短縮名)
            サービス = Replace(サービス, "サービス", "", 1)
            問合せ = fc.s文字関係.Mid_半角文字数指定(.問合せ_区分, 18, True)
            If .要回答 Then
                要処理 = "要回答"
            Else
                要処理 = "　　　"
            End If
            要処理 &= "・"
            If .処理済 Then
                要処理 &= "処理済み"
            Else
                要処理 &= "　　　"
            End If
            ' The processed date appears only when it is set.
            If Not mAdo.isNullDate(.処理済_年月日) Then
                処理済 = fc.d日付関係.和暦YMD(.処理済_年月日, False)
            End If
            key = .更新キー
        End With

        csv = {txt受付, 区分, 担当者, 相談者, 本人, サービス, 問合せ, 要処理, 処理済}

        ' One entry per csv column, in the same order.
        ponit = {4, 172, 225, 316, 408, 507, 588, 695, 797}

        editLine = New cComboData("", key)
        Dim fore As Color
        For i As Integer = 0 To csv.Length - 1

            fore = Color.Black
            ' The color is the same for every column: grey for hidden records, blue for records
            ' that need an answer and are not yet processed, otherwise black.
            If data.非表示 Then
                fore = Color.FromArgb(160, 160, 160)
            ElseIf (data.要回答 AndAlso Not data.処理済) Then
                fore = Color.Blue
            End If
            editLine._MyAddItem(csv(i), True, fore, ponit(i))
        Next
    End Function

    ''' <summary>
    ''' Redraws the list from mViewList, skipping hidden records unless 全表示 is checked, scrolls back
    ''' to the top, and enables the list only when it has rows.
    ''' </summary>
    Private Sub List2MySelectList()
        Dim isVisibleCount As Boolean = False
        If クライアントForm.chk全表示.Checked Then isVisibleCount = True
        Dim i As Integer
        With クライアントForm.lst問合せ
            .ListClear()
            For i = 0 To mViewList.Length - 1
                If Not isVisibleCount Then
                    If mViewList(i).非表示 Then Continue For
                End If
                .ListAdd(editLine(mViewList(i)))
            Next
            ._My行頭Index = 0
            .Refresh()
            .Enabled = クライアントForm.lst問合せ.List.Count > 0
        End With
    End Sub

    ''' <summary>
    ''' Stores any non-empty arguments, then formats mFindStr with the keys passed in this call,
    ''' with quotes doubled, and loads the single matching record into mData.
    ''' </summary>
    Public Sub InvokeLoadData(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "",
                              Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        If "" <> findStr Then mFindStr = findStr
        If "" <> key1 Then mKey1 = key1
        If "" <> key2 Then mKey2 = key2
        If "" <> key3 Then mKey3 = key3
        If "" <> key4 Then mKey4 = key4
        If "" <> orderStr Then mOrderStr = orderStr

        With mData
            Call .LoadData("", String.Format(mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), "")
        End With
    End Sub

    ''' <summary>
    ''' After the base drawing, the data-source combo is enabled only when the record has a patient.
    ''' A new record (empty 更新キー) gets defaults: now as receipt date and time, phone as the contact
    ''' type, and the logged-in user as receiver.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        Call MyBase.InvokeData2Screen()
        With クライアントForm

            If "" <> mData.FK_利用者 Then
                .cmb利用者基本情報から取得.SelectedIndex = 0
                .cmb利用者基本情報から取得.Enabled = True
            Else
                .cmb利用者基本情報から取得.Enabled = False
            End If


            If "" = mData.更新キー Then
                .lst問合せ.ListIndex = -1
                .MyDate2._My日付 = fc.d日付関係.当日(False)
                .MyTime2.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(False), False)
                .radio連絡区分_電話.Checked = True
                For Each cmbdata As cComboData In .cmb受付担当.Items
                    ' Without a login ID no receiver is preselected.
                    If "" = PropRes.LoginUserId Then Exit For
                    If PropRes.LoginUserId = cmbdata.内部キー Then
                        .cmb受付担当.SelectedItem = cmbdata
                        Exit For
                    End If
                Next
                ' The defaults just set do not count as user edits.
                IsUpdate = False
            End If

        End With


    End Sub

    ''' <summary>
    ''' No patient panel is drawn for this screen.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(PK_Key As String)
        With クライアントForm
        End With
    End Sub

    '''<Summary>
    '''InvokeSaveDataメソッドで呼ばれる。
    '''</Summary>
    Public Overrides Sub bc保存成功()
        ' Skipped while the screen is switching. A saved record that is hidden while 全表示 is off
        ' triggers a full reset so it leaves the list; otherwise, with a valid row selected, a
        ' copy of mData replaces that slot and its line.
        With mData
            If Not mIs画面切替え直前 Then
                If mData.非表示 AndAlso クライアントForm.chk全表示.Checked = False Then
                    クライアントForm_Myプログラム開始()
                Else
                    If 0 <= クライアントForm.lst問合せ.ListIndex AndAlso
                        クライアントForm.lst問合せ.ListIndex < mViewList.Length Then
                        Dim _mData As New cデータ_苦情処理
                        Call cデータ_基本.CopyTo(mData, _mData)

                        mViewList(クライアントForm.lst問合せ.ListIndex) = _mData
                        クライアントForm.lst問合せ.List(クライアントForm.lst問合せ.ListIndex) = editLine(_mData)
                        クライアントForm.lst問合せ.Refresh()
                    Else
                        ' A save with no valid row selected, such as a new record, rebuilds the
                        ' screen so the record appears in the list.
                        Call クライアントForm_Myプログラム開始()
                    End If

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' After a successful delete the screen is reset and the list reloaded; the base result is
    ''' returned either way.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim retBool As Boolean = MyBase.InvokeDeleteData()
        If retBool Then Call クライアントForm_Myプログラム開始()
        Return retBool
    End Function
    ''' <summary>
    ''' Page buttons go through the same check as a click in the shared list.
    ''' </summary>
    Private Sub クライアントForm_Page遷移ボタンClicking(sender As MyButton, ByRef isCancel As Boolean)

        カテゴリ別共通リスト_Clicking(isCancel)

    End Sub

    ''' <summary>
    '''「報告・連絡・其他」の利用者リストが更新された時のイベント
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        ' Runs the base refresh, then notifies the listeners of the shared list.
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub


    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        ' A click on a patient is refused while no record is open, which is detected by 本人氏名 being
        ' disabled; every other click goes to the base handler with the screen-switch flag raised.
        If m利用者リスト.Is利用者リストの実クリック直前 Then
            'カテゴリ別共通リストの利用者非表示状態
            If False = クライアントForm.txt本人氏名.Enabled Then

                MsgBox("新規ボタンを押すか、データを選択した後、利用者を選択できます")
                isCancel = True
            End If
        Else
            'それ以外は正常動作
            mIs画面切替え直前 = True
            Call MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen patient onto the open record and the form; an unknown key (empty PK_Key)
    ''' changes nothing.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
        Dim Riyosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Riyosya)
        Dim hokenData As cCashHokensyo

        If "" = Riyosya.PK_Key Then Exit Sub
        With クライアントForm
            mData.FK_利用者 = Riyosya.PK_Key
            .txt本人氏名フリガナ.Text = Riyosya.simeiKana
            .txt本人氏名.Text = Riyosya.simei
            ' Gender is reset to the first item, then set to the entry whose key matches the
            ' patient's gender.
            .ComboBox1.SelectedIndex = 0
            For Each cmbdata As cComboData In .ComboBox1.Items
                If Riyosya.seibetu = cmbdata.内部キー Then
                    .ComboBox1.SelectedItem = cmbdata
                    Exit For
                End If
            Next
            ' Insurance valid at the end of the current month is used; when it has no insurer
            ' number, a far-future date is tried instead.
            hokenData = Riyosya.GetHokensyoInf(fc.d日付関係.月末(fc.d日付関係.当日(False)), False, "")
            If "" = hokenData.HokensyaNo Then
                hokenData = Riyosya.GetHokensyoInf(#12/31/2099#, False, "")
            End If

            ' Cleared first, so a care level with no matching item leaves nothing selected.
            .cmb要介護度.SelectedIndex = -1
            If "" <> hokenData.Yokaigodo Then
                For Each cmbdata As cComboData In .cmb要介護度.Items
                    If hokenData.Yokaigodo = cmbdata.内部キー Then
                        .cmb要介護度.SelectedItem = cmbdata
                        Exit For
                    End If
                Next
            End If

            .date生年月日._My日付 = Riyosya.birth
            .MyTel1.TextBox1.Text = Riyosya.TEL
            .MyTel3.TextBox1.Text = Riyosya.TEL_keitai
            ' A patient is now set, so the data-source combo is reset to its blank item and
            ' enabled.
            .cmb利用者基本情報から取得.SelectedIndex = 0
            .cmb利用者基本情報から取得.Enabled = True

            '住所
            .MyYubin1.TextBox1.Text = Riyosya.yubinNo
            .MyHistoryCombo4._Myデータ取得または設定 = Riyosya.JusyoKen
            .MyHistoryCombo1._Myデータ取得または設定 = Riyosya.JusyoSiku
            ' The two address parts are joined with no separator.
            .TextBox1.Text = Riyosya.JusyoSonota1 & Riyosya.JusyoSonota2
        End With
    End Sub


End Class
