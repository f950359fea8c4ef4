' Builds a list screen of meal registrations (食事箋 and 連絡票 records) per resident for one base date,
' and exports a meal-by-meal CSV over a date range. The constructor creates the form, fills the
' combos and attaches handlers. It then calls set日付情報, which runs クライアントForm_検索コントロールChange with
' the date control as sender; that copies the date into m検索条件_基準年月日 and calls make利用者リスト.
' make利用者リスト reads the meal table once into m全利用者分_食事管理情報データリスト and turns it into rows for
' Make初期データリスト. Later filter changes only update the m検索条件_ fields that Is条件_一致 reads. The CSV
' button reuses the same cached per-resident lists and the 約束食事箋 master.
Option Strict On
Imports FCLib

Public Class c予定管理_食事登録状況一覧
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' The form instance is created in initControls. Every overridden property below reads its
    ''' controls through this field, so it must not be used after クライアントForm_Nothing clears it.
    ''' </summary>
    Private WithEvents クライアントForm As fv4_予定管理_食事登録状況一覧
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Hands the form's list control and count label to the base class, which works only through
    ''' these overrides.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数 As Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

#Region "データ定義&その初期処理"
    ''' <summary>
    ''' Holds the same date control as .date基準年月日 (assigned in initControls). The change handler
    ''' reads the chosen date from here.
    ''' </summary>
    Dim mDate対象年月日 As MyDate

    Dim mLabel利用者別_基準年月_利用日数 As Label
    Dim mLabel朝昼夕別月計(17) As Label

    Private mクリック直前_Date日付 As Date
    ''' <summary>
    ''' Never set in the code shown, so it stays False. When True, set日付情報 would update the date
    ''' panel without re-running the search.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean

    ''' <summary>
    ''' Order matters: initControls creates the form and already builds the first list before the
    ''' form is registered with Run. The wait cursor set here is reset to the default in
    ''' クライアントForm_Myプログラム開始.
    ''' </summary>
    Sub New()
        initControls()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        Me.クライアントForm.Cursor = Cursors.WaitCursor
    End Sub
    ''' <summary>
    ''' Wires the form. Combos are filled before any handler is attached, so filling them and
    ''' setting SelectedIndex do not trigger a search.
    ''' </summary>
    Private Sub initControls()

        クライアントForm = New fv4_予定管理_食事登録状況一覧

        ' makeCombo also seeds m検索条件_職種 directly, because the 職種 combo's change handler is not
        ' attached yet.
        makeCombo()

        With クライアントForm
            '一覧表示欄
            '   一覧Listの、クリック時処理の設定
            AddHandler .My一覧SelectList1._MyListClick, AddressOf クライアントForm_lst一覧Click
            ' From here on, mDate対象年月日 and .date基準年月日 refer to the same control. The change
            ' handler compares the sender against the latter and reads the value from the former.
            mDate対象年月日 = .date基準年月日

            '検索条件欄
            '日付コントロールの処理を設定
            AddHandler .date基準年月日._MyTextChanged, AddressOf クライアントForm_検索コントロールChange
            .date基準年月日._My日付 = DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(FCLib.fc.d日付関係.当日()))    'クライアントFormの日付初期化処理前に、先行初期化

            '検索初期設定
            Dim ctl As Control() = New Control() {
                .chk未確認, .cmb職種, .cmb約束食事箋, .chk食事箋, .chk連絡票,
                .cmb建物区分, .chk非表示も対象
                }
            ' Runs the first search and list build with the date control as sender. The checkbox
            ' and combo handlers are attached only afterwards, so only the date path fires at
            ' startup.
            set日付情報()
            ' Every control in ctl gets the same handler. Only ComboBox and CheckBox are hooked;
            ' any other control type placed in the array would be silently skipped.
            For Each c As Control In ctl
                If TypeOf c Is ComboBox Then
                    AddHandler CType(c, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_検索コントロールChange
                ElseIf TypeOf c Is CheckBox Then
                    AddHandler CType(c, CheckBox).CheckedChanged, AddressOf クライアントForm_検索コントロールChange
                End If
            Next

            ' Header labels are placed close to the X positions that 行データ作成 uses for its cells: 2,
            ' 203, 285, 384, 461, then 505 for the first role column.
            .Label9.Left = 78
            .Label11.Left = 204
            .Label41.Left = 289
            .Label16.Left = 385

            .Label6.Left = 461
            .Label3.Left = 519
            ' The full-width spaces spread the five role headers across columns that 行データ作成 places
            ' 87 pixels apart (505, 592, 679, 766, 853).
            .Label3.Text = _
                "【 医　師 】　　　　【 看護師 】　　　　【介護職員】　　　 【 栄養士 】　　　 【 相談員 】"

            'ボタン登録

            AddHandler .btn食事一覧CSV出力.Click, AddressOf evBtn食事一覧CSV出力Click
        End With
    End Sub

    ''' <summary>
    ''' Fills the three search combos. The role combo starts with a blank item meaning no role
    ''' filter. The 約束食事箋 combo starts with "(全て)" keyed "", which Is条件_一致 treats as no filter.
    ''' </summary>
    Private Sub makeCombo()
        '職種
        Dim 該当職種combo As cComboData = Nothing

        Dim TempLogin As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)
        ' ある is parallel to 職種名, so index i pairs a role name with the login user's matching flag.
        Dim ある As Boolean()
        Dim 職種名 As String() = New String() {"医師", "看護師", "介護職員", "栄養士", "相談員"}
        ある = New Boolean() {TempLogin.職種_医師, TempLogin.職種_看護師, TempLogin.職種_介護員, TempLogin.職種_管理栄養士, TempLogin.職種_支援相談員}
        With クライアントForm.cmb職種.Items
            .Clear()
            .Add(New cComboData("", ""))
            For i職種 As Integer = 0 To 職種名.Length - 1
                Dim t As String = 職種名(i職種)
                Dim cmb As New cComboData(t, t)
                .Add(cmb)
                ' When the user has several role flags, the last true one in the loop wins. For
                ' example, a user flagged as both 看護師 and 栄養士 starts with 栄養士 selected.
                If ある(i職種) Then
                    該当職種combo = cmb
                    m検索条件_職種 = t
                End If
            Next
        End With
        ' With no role flag, the blank item is selected and m検索条件_職種 stays unset. Is条件_一致 then
        ' skips the unconfirmed-only test, since an unset string compares equal to "" in VB.
        If (該当職種combo Is Nothing) Then
            クライアントForm.cmb職種.SelectedIndex = 0
        Else
            クライアントForm.cmb職種.SelectedItem = 該当職種combo
        End If

        '職種

        '約束食事箋
        mDic約束食事箋マスター = cデータ_約束食事箋.f_MakeDic約束食事箋(Nothing, False)
        With クライアントForm.cmb約束食事箋.Items
            .Clear()
            .Add(New cComboData("(全て)", ""))
            ' Only rows with 有効フラグ set are offered. The key stored is CStr of the 約束食事箋番号, so
            ' Is条件_一致 compares it against CStr of each record's number.
            For Each it As KeyValuePair(Of Integer, cデータ_約束食事箋) In mDic約束食事箋マスター
                Dim row As cデータ_約束食事箋 = it.Value
                If row.有効フラグ = False Then Continue For
                .Add(New cComboData(row._p約束食事箋_表示短縮名, CStr(row.約束食事箋番号)))
            Next
        End With
        クライアントForm.cmb約束食事箋.SelectedIndex = 0
        '約束食事箋


        '建物区分
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom, クライアントForm.cmb建物区分)
        クライアントForm.cmb建物区分.SelectedIndex = 0
        '建物区分
    End Sub
#End Region

#Region "初期表示処理"

    ''' <summary>
    ''' Restores the cursor that the constructor switched to the wait cursor.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        クライアントForm.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mirrors the chosen date into the date display panel, then triggers a full search as if the
    ''' date control had changed.
    ''' </summary>
    Private Sub set日付情報()
        With クライアントForm
            Dim dat As Date = .date基準年月日._My日付
            .My日付表示パネル1._My日付 = dat
            If Not mIsIgnoreEvent Then クライアントForm_検索コントロールChange(.date基準年月日, Nothing)
        End With
    End Sub
#End Region   '初期表示処理

#Region "再表示処理"

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)

    End Sub
    ''' <summary>
    ''' Identifies which control fired by reference equality and copies its value into the matching
    ''' m検索条件_ field. Only a date change rebuilds the resident rows through make利用者リスト. Every
    ''' change, including the date change, ends with Reload画面上のリスト(True).
    ''' </summary>
    Private Sub クライアントForm_検索コントロールChange(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            Dim 対象年月日変更あり As Boolean = False

            If sender.Equals(.date基準年月日) Then
                m検索条件_基準年月日 = mDate対象年月日._My日付
                対象年月日変更あり = True

            ElseIf sender.Equals(.chk未確認) Then
                m検索条件_未確認のみ = CType(sender, CheckBox).Checked

            ElseIf sender.Equals(.cmb職種) Then
                ' Each combo holds cComboData items, so SelectedItem can be cast directly. The
                ' blank first item yields "", which turns the role filter off.
                m検索条件_職種 = CType(.cmb職種.SelectedItem, cComboData).内部キー

            ElseIf sender.Equals(.cmb約束食事箋) Then
                m検索条件_約束食事箋 = CType(.cmb約束食事箋.SelectedItem, cComboData).内部キー

            ElseIf sender.Equals(.chk食事箋) Then
                m検索条件_食事箋 = CType(sender, CheckBox).Checked

            ElseIf sender.Equals(.chk連絡票) Then
                m検索条件_食事連絡票 = CType(sender, CheckBox).Checked

            ElseIf sender.Equals(.cmb建物区分) Then
                m検索条件_建物区分 = CType(.cmb建物区分.SelectedItem, cComboData).内部キー

            ElseIf sender.Equals(.chk非表示も対象) Then
                m検索条件_非表示も対象 = CType(sender, CheckBox).Checked
            End If

            ' The other filters only narrow rows that already exist. Rows depend on the date,
            ' because make利用者リスト builds them from records whose period covers that day.
            If 対象年月日変更あり Then
                make利用者リスト()
            End If

            Reload画面上のリスト(True)
        End With
    End Sub

    Private Sub クライアントForm_lst一覧Click(Index As Integer, ByRef obj As c一覧ComboData)

    End Sub

#End Region   '再表示処理

#Region "一覧表示"

    ''' <summary>
    ''' Shared by makeCombo, the list and the CSV export, which passes it to the dialog and uses it
    ''' to look up each record's 約束食事箋 master row.
    ''' </summary>
    Private mDic約束食事箋マスター As Dictionary(Of Integer, cデータ_約束食事箋)
    Private m検索条件_未確認のみ As Boolean
    Private m検索条件_職種 As String
    Private m検索条件_基準年月日 As Date
    Private m検索条件_建物区分 As String
    Private m検索条件_約束食事箋 As String
    Private m検索条件_食事箋 As Boolean
    Private m検索条件_食事連絡票 As Boolean
    Private m検索条件_非表示も対象 As Boolean

    ''' <summary>
    ''' Outer list has one entry per resident. Each inner list holds all that resident's meal
    ''' records, and its first element's FK_利用者 identifies the group. Inner lists are created with
    ''' one row, so they are never empty.
    ''' </summary>
    Dim m全利用者分_食事管理情報データリスト As List(Of List(Of cデータ_食事管理情報))

    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)
        If id.利用者キャッシュデータ IsNot Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' Starts from the base-class result. Each check below can only turn buf to False, never back
    ''' to True, so a row must pass every active filter.
    ''' </summary>
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Dim buf As Boolean = MyBase.Is条件_一致(id)
        If buf Then
            With id
                '未確認のみ
                If m検索条件_未確認のみ AndAlso m検索条件_職種 <> "" Then
                    Dim 未確認あり As Boolean = False
                    If m検索条件_職種 = "医師" AndAlso isNullDate(id.食事管理情報_登録状況一覧用_データ.確認_医師_年月日) Then 未確認あり = True
                    If m検索条件_職種 = "看護師" AndAlso isNullDate(id.食事管理情報_登録状況一覧用_データ.確認_看護師_年月日) Then 未確認あり = True
                    If m検索条件_職種 = "介護職員" AndAlso isNullDate(id.食事管理情報_登録状況一覧用_データ.確認_介護員_年月日) Then 未確認あり = True
                    If m検索条件_職種 = "栄養士" AndAlso isNullDate(id.食事管理情報_登録状況一覧用_データ.確認_管理栄養士_年月日) Then 未確認あり = True
                    If m検索条件_職種 = "相談員" AndAlso isNullDate(id.食事管理情報_登録状況一覧用_データ.確認_相談員_年月日) Then 未確認あり = True
                    If Not 未確認あり Then buf = False
                End If

                '基準年月日
                If Not isNullDate(m検索条件_基準年月日) AndAlso m検索条件_基準年月日 > .食事管理情報_対象年月日 Then buf = False

                '約束食事箋
                If m検索条件_約束食事箋 <> "" AndAlso m検索条件_約束食事箋 <> CStr(.食事管理情報_登録状況一覧用_データ.約束食事箋番号) Then buf = False

                '食事箋・連絡票
                If m検索条件_食事箋 OrElse m検索条件_食事連絡票 Then
                    Dim 該当 As Boolean = False
                    If m検索条件_食事箋 AndAlso .食事管理情報_登録状況一覧用_データ.食事管理ID = "1" Then 該当 = True
                    If m検索条件_食事連絡票 AndAlso .食事管理情報_登録状況一覧用_データ.食事管理ID = "2" Then 該当 = True
                    If Not 該当 Then buf = False
                End If

                '建物区分
                If m検索条件_建物区分 <> "" AndAlso m検索条件_建物区分 <> .食事管理情報_建物区分 Then buf = False

                '非表示
                If Not m検索条件_非表示も対象 AndAlso .食事管理情報_登録状況一覧用_データ.非表示フラグ Then buf = False
            End With
        End If
        Return buf
    End Function

    ''' <summary>
    ''' Builds the display cells of one row at fixed X positions with font size 9. The cd passed by
    ''' reference is replaced with a new item keyed by the record's FK_利用者.
    ''' </summary>
    Private Sub 行データ作成(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Dim 文字色_標準 As Color = Color.Black
        Dim 文字色_介護予防 As Color = PropIni.Get介護予防_文字色()
        Dim 文字色 As Color = 文字色_標準
        ' Resident-name colour: red when there is no insured number, otherwise the configured 介護予防
        ' colour when IsYobo is set, else black.
        If id.被保険者証データ.HihoNo = "" Then
            文字色 = Color.Red
        ElseIf id.被保険者証データ.IsYobo Then
            文字色 = 文字色_介護予防
        End If
        Dim 文字色_利用者 As Color = 文字色

        Dim 表示位置 As Integer = 2
        Dim 表示文字 As String
        Dim 職員 As cデータ_ログイン

        With id.食事管理情報_登録状況一覧用_データ
            cd = New c一覧ComboData(False, "", "", .FK_利用者)

            '期間
            文字色 = Color.Black
            Dim 開始年月日 As Date = .期間_開始_年月日
            ' The period cell turns gray when the registration starts after the row's date, i.e.
            ' it is not yet in effect.
            If .期間_開始_年月日 > id.食事管理情報_対象年月日 Then 文字色 = Color.Gray

            ' Shortens meal names for the narrow column: 午前→am, 午後→pm, おやつ→お. If the text ends in
            ' 食, every 食 in it is removed. For example, "午前おやつ" becomes "amお" and "朝食" becomes
            ' "朝".
            Dim 開始食事 As String = Replace(Replace(.期間_開始_食事, "午前", "am"), "午後", "pm")
            Dim 終了食事 As String = Replace(Replace(.期間_終了_食事, "午前", "am"), "午後", "pm")
            If 0 < InStr(開始食事, "おやつ") Then 開始食事 = Replace(開始食事, "おやつ", "お")
            If 0 < InStr(終了食事, "おやつ") Then 終了食事 = Replace(終了食事, "おやつ", "お")
            If 開始食事 <> "" AndAlso Mid(開始食事, Len(開始食事)) = "食" Then 開始食事 = Replace(開始食事, "食", "")
            If 終了食事 <> "" AndAlso Mid(終了食事, Len(終了食事)) = "食" Then 終了食事 = Replace(終了食事, "食", "")

            表示文字 = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(開始年月日) & " " & 開始食事
            ' An open-ended period (null end date) shows "start ～" with nothing after the tilde.
            If isNullDate(.期間_終了_年月日) Then
                表示文字 &= " ～ "
            Else
                表示文字 = 表示文字 & " ～ " & Mid(fc.d日付関係.__和暦HYYdotMMdotDD_内部用(.期間_終了_年月日), 1) & " " & 終了食事
            End If
            Create表示項目(cd, 表示文字, 表示位置, 文字色, False, False, 9)

            '区分
            表示文字 = .区分 & " " & .区分_理由
            ' The reason shown depends on 区分: 変更 and 中止 use their own reason field, passed with a
            ' width of 8, instead of 区分_理由.
            If .区分 = "変更" Then
                表示文字 = .区分 & " " & fc.s文字関係.Mid_半角文字数指定(.区分_変更_理由, 8, False)
            ElseIf .区分 = "中止" Then
                表示文字 = .区分 & " " & fc.s文字関係.Mid_半角文字数指定(.区分_中止_理由, 8, False)
            End If
            表示位置 = 203
            Create表示項目(cd, 表示文字, 表示位置, 文字色_標準, False, False, 9)

            '利用者名
            表示位置 = 285
            Create表示項目(cd, fc.s文字関係.Mid_半角文字数指定(id.Dis利用者名, 15, False), 表示位置, 文字色_利用者, False, False, 9)

            '約束食事箋
            表示位置 = 384
            ' Finds the record's master entry by number. The name is padded to 12 and shown in
            ' green when 療養食算定有無 converts to 2, the same value the CSV export maps to "療養食".
            Dim mst約束食事箋 As cデータ_約束食事箋 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, .約束食事箋番号)
            表示文字 = fc.s文字関係.To文字列_半角文字数桁固定(mst約束食事箋._p約束食事箋_表示短縮名, 12, True)
            文字色 = Color.Black
            If fc.ToInt(mst約束食事箋.療養食算定有無, False) = 2 Then 文字色 = Color.Green
            Create表示項目(cd, 表示文字, 表示位置, 文字色, False, False, 9)

            '食事箋・連絡票
            Dim 種別色 As Color = 文字色_標準
            表示文字 = "食事箋"
            ' Any ID other than "1" is labelled 連絡票 in blue.
            If .食事管理ID <> "1" Then
                種別色 = Color.Blue
                表示文字 = "連絡票"
            End If
            表示位置 = 461
            Create表示項目(cd, 表示文字, 表示位置, 種別色, False, False, 9)

            '医師
            職員 = mCashManager.Get職員情報(.確認_医師_担当者コード)
            ' The doctor column applies only to 食事箋. A 連絡票 shows dashes, a 食事箋 with a confirming
            ' staff code shows that person's name and date, otherwise "---未確認---".
            If .食事管理ID <> "1" Then
                表示文字 = "------------"
            ElseIf 職員.SyokuinCode <> "" Then
                表示文字 = Mid(職員.Sei & "　　　", 1, 3) & " " & fc.d日付関係.__西暦MMDD_内部用_スラッシュ付き(.確認_医師_年月日)
            Else
                表示文字 = "---未確認---"
            End If
            表示位置 = 505
            Create表示項目(cd, 表示文字, 表示位置, 文字色_標準, False, False, 9)

            '看護師
            職員 = mCashManager.Get職員情報(.確認_看護師_担当者コード)
            ' The nurse, care worker, dietitian and counsellor columns follow the same name/date
            ' or 未確認 pattern, without the 連絡票 check the doctor column has.
            If 職員.SyokuinCode <> "" Then
                表示文字 = Mid(職員.Sei & "　　　", 1, 3) & " " & fc.d日付関係.__西暦MMDD_内部用_スラッシュ付き(.確認_看護師_年月日)
            Else
                表示文字 = "---未確認---"
            End If
            表示位置 += 87
            Create表示項目(cd, 表示文字, 表示位置, 文字色_標準, False, False, 9)

            '介護職員
            職員 = mCashManager.Get職員情報(.確認_介護員_担当者コード)
            If 職員.SyokuinCode <> "" Then
                表示文字 = Mid(職員.Sei & "　　　", 1, 3) & " " & fc.d日付関係.__西暦MMDD_内部用_スラッシュ付き(.確認_介護員_年月日)
            Else
                表示文字 = "---未確認---"
            End If
            表示位置 += 87
            Create表示項目(cd, 表示文字, 表示位置, 文字色_標準, False, False, 9)

            '栄養士
            職員 = mCashManager.Get職員情報(.確認_管理栄養士_担当者コード)
            If 職員.SyokuinCode <> "" Then
                表示文字 = Mid(職員.Sei & "　　　", 1, 3) & " " & fc.d日付関係.__西暦MMDD_内部用_スラッシュ付き(.確認_管理栄養士_年月日)
            Else
                表示文字 = "---未確認---"
            End If
            表示位置 += 87
            Create表示項目(cd, 表示文字, 表示位置, 文字色_標準, False, False, 9)

            '相談員
            職員 = mCashManager.Get職員情報(.確認_相談員_担当者コード)
            If 職員.SyokuinCode <> "" Then
                表示文字 = Mid(職員.Sei & "　　　", 1, 3) & " " & fc.d日付関係.__西暦MMDD_内部用_スラッシュ付き(.確認_相談員_年月日)
            Else
                表示文字 = "---未確認---"
            End If
            表示位置 += 87
            Create表示項目(cd, 表示文字, 表示位置, 文字色_標準, False, False, 9)
        End With
    End Sub

    ''' <summary>
    ''' Starts with a blank placeholder item. Only rows with cached resident data get a real key, a
    ''' fresh text-item list and the full cell layout from 行データ作成.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        cd = New c一覧ComboData(False, "", "  ", " ")

        If id.利用者キャッシュデータ IsNot Nothing Then
            cd = New c一覧ComboData(False, "", "  ", id.利用者キャッシュデータ.PK_Key)
            cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
            行データ作成(cd, id)
        End If
    End Sub

    Dim m項目_並び順 As List(Of String)
    ''' <summary>
    ''' One CSV output row: one resident, one date and one meal slot, with the fields copied from
    ''' the meal record and its 約束食事箋 master entry.
    ''' </summary>
    Private Class c食事箋一覧CSV

        Public FK_利用者 As String
        Public 利用者氏名_フリガナ As String
        Public 利用者氏名 As String

        Public 対象年月日 As Date

        Public 利用サービス As String
        Public 区分 As String
        Public 理由 As String

        ''' <summary>
        ''' Holds 1, 2, 4, 8 or 16 for breakfast through dinner, assigned from the slot position in
        ''' the export. It is used to keep meals in time order when sorting.
        ''' </summary>
        Public 食事区分_Index As Integer
        Public 食事区分 As String
        Public フロア As String
        Public 約束食事箋番号 As Integer
        Public 約束食事箋名称 As String
        Public 約束食事箋療養食有無 As Boolean
        Public 摂食方法 As String
        Public 主食区分 As String
        Public 主食区分_主食量 As String
        Public 主食区分_備考 As String
        Public 主食区分_パン食時 As String
        Public 主食区分_パン食時_備考 As String
        Public 副食形態 As String
        Public 副食形態_備考 As String
        Public 使用道具 As String
        Public 病名 As String
        Public 備考 As String
        Public 注意事項 As String

        ''' <summary>
        ''' Shared so the nested comparer, which has no outer instance, can read the sort keys. The
        ''' CSV click handler must fill it before calling Sort.
        ''' </summary>
        Public Shared Property 項目_並び順 As List(Of String)

        ''' <summary>
        ''' Builds one composite string key per row and compares the two keys as strings. Nothing
        ''' sorts before any row. The user-chosen keys come first, in the order chosen, followed by
        ''' a fixed tail of tie-breakers.
        ''' </summary>
        Public Class cソート_食事箋一覧CSV
            Implements IComparer(Of c予定管理_食事登録状況一覧.c食事箋一覧CSV)

            Public Function Compare(x As c予定管理_食事登録状況一覧.c食事箋一覧CSV, y As c予定管理_食事登録状況一覧.c食事箋一覧CSV) As Integer Implements IComparer(Of c予定管理_食事登録状況一覧.c食事箋一覧CSV).Compare
                If x Is Nothing AndAlso y Is Nothing Then Return 0
                If x Is Nothing AndAlso y IsNot Nothing Then Return -1
                If x IsNot Nothing AndAlso y Is Nothing Then Return 1

                Dim L As String = ""
                Dim R As String = ""

                ' Recognised key names are 期間, 食事区分, 約束食事箋, フロア and 利用者; any other entry adds
                ' nothing to the key.
                For Each it As String In 項目_並び順
                    If it = "期間" Then
                        L &= "_" & fc.d日付関係.西暦YMD(x.対象年月日)
                        R &= "_" & fc.d日付関係.西暦YMD(y.対象年月日)
                    ElseIf it = "食事区分" Then
                        ' Zero padding makes string order match numeric order. For example,
                        ' indexes 4 and 16 become "004" < "016", whereas "4" and "16" would
                        ' compare the other way.
                        L &= "_" & Format(x.食事区分_Index, "000")
                        R &= "_" & Format(y.食事区分_Index, "000")
                    ElseIf it = "約束食事箋" Then
                        L &= "_" & Format(x.約束食事箋番号, "0000")
                        R &= "_" & Format(y.約束食事箋番号, "0000")
                    ElseIf it = "フロア" Then
                        L &= "_" & x.フロア
                        R &= "_" & y.フロア
                    ElseIf it = "利用者" Then
                        L &= "_" & x.利用者氏名_フリガナ
                        R &= "_" & y.利用者氏名_フリガナ
                    End If
                Next

                ' Fixed tail applied after the chosen keys: date, then 約束食事箋 number with 摂食方法,
                ' floor, kana name, and finally meal slot. Rows that tie on every chosen key still
                ' come out in a stable, meaningful order.
                L &= "_" & fc.d日付関係.西暦YMD(x.対象年月日)
                R &= "_" & fc.d日付関係.西暦YMD(y.対象年月日)

                L &= "_" & Format(x.約束食事箋番号, "0000") & x.摂食方法
                R &= "_" & Format(y.約束食事箋番号, "0000") & y.摂食方法
                L &= "_" & x.フロア
                R &= "_" & y.フロア
                L &= "_" & x.利用者氏名_フリガナ
                R &= "_" & y.利用者氏名_フリガナ

                L &= "_" & Format(x.食事区分_Index, "000")
                R &= "_" & Format(y.食事区分_Index, "000")

                ' A row whose key is a prefix of the other's (e.g. an empty floor) sorts first.
                If L < R Then Return -1
                If L > R Then Return 1
                Return 0
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Rebuilds the list rows for the base date. The meal table is read only on the first call and
    ''' kept in m全利用者分_食事管理情報データリスト. Later date changes reuse that cache, and so does the CSV
    ''' export.
    ''' </summary>
    Private Sub make利用者リスト()
        Using wc As New cWaitカーソル(Run.メインフレームForm)
            If m全利用者分_食事管理情報データリスト Is Nothing Then
                m全利用者分_食事管理情報データリスト = New List(Of List(Of cデータ_食事管理情報))

                Dim msg As String = ""

                For Each cad As cAdo In New SelectAll("T_予定管理_食事箋_連絡票", msg, "", Nothing)
                    Dim row As New cデータ_食事管理情報
                    cad.Load_1レコード(row, cデータ_食事管理情報.MyPublicFieldList)
                    ' The creation timestamp comes from the "レコード作成情報" column, separately from the
                    ' field-list load above it.
                    row.作成日時 = cad.GetDate("レコード作成情報")

                    Dim riyo As cCashRiyosya = mCashManager.Get利用者情報(row.FK_利用者)
                    ' Records are skipped when the resident is not in the cache (blank PK_Key) or
                    ' is not 有効, so those residents never appear in the list or the CSV.
                    If riyo.PK_Key = "" Then
                        Continue For
                    End If
                    If riyo.IsYuko = False Then Continue For

                    ' Groups records by resident by scanning the existing groups and matching each
                    ' group's first FK_利用者. A resident not seen yet gets a new one-element group.
                    Dim t As Boolean = False
                    For Each ls As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト
                        If 0 < ls.Count Then
                            If ls(0).FK_利用者 = row.FK_利用者 Then
                                ls.Add(row)
                                t = True
                                Exit For
                            End If
                        End If
                    Next
                    If t = False Then
                        Dim work As New List(Of cデータ_食事管理情報)
                        work.Add(row)
                        m全利用者分_食事管理情報データリスト.Add(work)
                    End If
                Next
            End If

            ' Start and end are the same day, so the reservation query and the day loop below
            ' cover exactly the base date.
            Dim d基準年月日 As Date = Me.m検索条件_基準年月日
            Dim d終了年月日 As Date = d基準年月日
            Dim list予約情報 As New List(Of cデータ_予約情報)
            ' Selects reservations overlapping the range in any way: the range start falls inside
            ' the booking, the range end falls inside it, or the booking starts within the range.
            Dim 終了日 As String = String.Format("(('{0}' Between [開始日] And [終了日]) Or " _
                    & "('{1}' Between [開始日] And [終了日]) Or " _
                    & "([開始日] Between '{0}' And '{1}'))", d基準年月日, d終了年月日)
            For Each cad As cAdo In New SelectAll("T_施設利用管理_部屋予約", 終了日, "", Nothing)
                Dim 予約Row As New cデータ_予約情報
                cad.Load_1レコード(予約Row, cデータ_予約情報.MyPublicFieldList)
                list予約情報.Add(予約Row)
            Next

            Dim listOf利用者 As New List(Of c一覧表示_データクラス)
            Dim i As Integer = 0

            For d基準年月日_Int As Integer = fc.d日付関係.日付D_Int(d基準年月日) To fc.d日付関係.日付D_Int(d終了年月日)
                ' Builds the date from the base date's year and month plus the day number from the
                ' loop variable.
                Dim d As Date = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(d基準年月日), d基準年月日_Int)

                For Each ls1利用者分 As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト

                    ' Each slot lookup returns the record whose period covers day d for that meal,
                    ' or Nothing. The same record can be returned for several slots.
                    Dim row_朝 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d, cデータ_食事管理情報.enum食事.朝食.ToString)
                    Dim row_午前おやつ As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d, cデータ_食事管理情報.enum食事.午前おやつ.ToString)
                    Dim row_昼食 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d, cデータ_食事管理情報.enum食事.昼食.ToString)
                    Dim row_午後おやつ As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d, cデータ_食事管理情報.enum食事.午後おやつ.ToString)
                    Dim row_夕食 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d, cデータ_食事管理情報.enum食事.夕食.ToString)

                    Dim list日付1レコード分 As New List(Of cデータ_食事管理情報)

                    For Each row As cデータ_食事管理情報 In New cデータ_食事管理情報() {row_朝, row_午前おやつ, row_昼食, row_午後おやつ, row_夕食}
                        If row Is Nothing Then Continue For


                        ' Removes duplicates by 更新キー. A 食事箋 covering all five meals of the day
                        ' yields one list row, not five.
                        Dim t As Boolean = False
                        For Each it1 As cデータ_食事管理情報 In list日付1レコード分
                            If it1.更新キー = row.更新キー Then
                                t = True
                                Exit For
                            End If
                        Next
                        If t = False Then
                            list日付1レコード分.Add(row)
                        End If
                    Next

                    For Each rowcd As cデータ_食事管理情報 In list日付1レコード分
                        '一覧表示項目データに移行
                        Dim cd As New c一覧表示_データクラス

                        With cd
                            .内部キー_FK_利用者 = rowcd.FK_利用者

                            Dim riyo As cCashRiyosya = mCashManager.Get利用者情報(rowcd.FK_利用者)
                            .Dis利用者名 = riyo.simei
                            .利用者キャッシュデータ = riyo
                            .食事管理情報_対象年月日 = d
                            .食事管理情報_利用サービス = rowcd.利用サービス
                            .食事管理情報_建物区分 = ""
                            .食事管理情報_登録状況一覧用_データ = rowcd

                            ' Defaults to 通所. The first reservation covering the date replaces it
                            ' with ショート when 利用形態 contains "ショート", otherwise 入所, and sets 建物区分 to
                            ' the building name plus floor.
                            .食事管理情報_施設入所区分 = "通所"
                            For Each row予約 As cデータ_予約情報 In list予約情報
                                If row予約.FK_利用者 <> .内部キー_FK_利用者 Then Continue For
                                If (row予約.開始日 <= .食事管理情報_対象年月日 AndAlso .食事管理情報_対象年月日 <= row予約.終了日) = False Then Continue For

                                Dim a部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(row予約.FK_部屋コード)
                                ' The building name is looked up from the third character of the
                                ' room code.
                                .食事管理情報_建物区分 = c登録_NewType_部屋情報画面.Get建物名称(Mid(a部屋情報.コード, 3, 1)) & " " & a部屋情報.フロア情報
                                For Each row日常 As cデータ_食事管理情報 In ls1利用者分
                                    ' Also writes the floor text into every cached record of this
                                    ' resident, so the cached lists shared with the CSV dialog are
                                    ' changed as a side effect.
                                    If row日常 IsNot Nothing Then row日常.日常業務_フロア情報 = .食事管理情報_建物区分
                                Next
                                If 0 < InStr(row予約.利用形態, "ショート") Then
                                    .食事管理情報_施設入所区分 = "ショート"
                                Else
                                    .食事管理情報_施設入所区分 = "入所"
                                End If
                                Exit For
                            Next

                            .食事管理情報_開始年月日 = rowcd.期間_開始_年月日
                        End With

                        listOf利用者.Add(cd)
                        i += 1
                    Next
                Next
            Next

            ' Orders rows by kana name, then registration start date. When nothing matched, the
            ' array is declared with upper bound -1, giving an empty array rather than an error.
            listOf利用者.Sort(New cソート_一覧利用者データ_あかさたな順)
            Dim lst一覧_利用者_CSV作成用(listOf利用者.Count - 1) As c一覧表示_データクラス
            ' Reuses the counter i only as the copy index.
            For i = 0 To listOf利用者.Count - 1
                lst一覧_利用者_CSV作成用(i) = listOf利用者(i)
            Next
            Make初期データリスト(lst一覧_利用者_CSV作成用)

        End Using
    End Sub
#End Region   '一覧表示処理
#Region "CSV"

    '-------------------------------------------------------------------------
    '----------------------------------------
    Private Sub evBtn食事一覧CSV出力Click(sender As Object, e As EventArgs)
        ' CSV export. It passes the date, master and cached meal lists to the dialog and restores
        ' the previous sort keys. On OK it stores the new keys, walks each day in the chosen range
        ' for each resident, applies the dialog's filters per meal slot and writes one row per
        ' surviving slot. The Using block disposes the dialog on every exit path, including the
        ' early Exit Sub lines.
        Using dlg As New dlg食事一覧CSV出力

        With dlg
            .m対象年月日 = クライアントForm.date基準年月日._My日付
            .mDic約束食事箋マスター = mDic約束食事箋マスター
            .m全利用者分_食事管理情報データリスト = Me.m全利用者分_食事管理情報データリスト

            .mKey前回選択リスト = New List(Of String)

            Dim msg As String
            ' Sort keys persist as Key1..KeyN in the ini section, N being the number of entries in
            ' mKey条件List.
            For i As Integer = 1 To .mKey条件List.Length
                msg = PropIni.GetString(.mSectionName, "Key" & i, "firstCare.ini")
                .mKey前回選択リスト.Add(msg)
            Next

            If .ShowDialog(クライアントForm) = DialogResult.Cancel Then Exit Sub

            ' Rebuilt on every export. Blank choices are dropped, so Key1="フロア", Key2="",
            ' Key3="利用者" gives the order フロア, 利用者.
            c予定管理_食事登録状況一覧.c食事箋一覧CSV.項目_並び順 = New List(Of String)
            For i As Integer = 1 To .mKey条件List.Length
                Dim it As String = .mKey前回選択リスト(i - 1)
                PropIni.SetString(.mSectionName, "Key" & i, it, "firstCare.ini")
                If it <> "" Then _
                   c予定管理_食事登録状況一覧.c食事箋一覧CSV.項目_並び順.Add(it)
            Next

            Dim d基準年月日 As Date = .m対象年月日
            Dim d終了年月日 As Date = .m対象年月日_終了
            ' With no end date, the range is the single start day.
            If isNullDate(d終了年月日) Then d終了年月日 = d基準年月日
            Dim list予約情報 As New List(Of cデータ_予約情報)
            Dim 終了日 As String = String.Format("(('{0}' Between [開始日] And [終了日]) Or " _
                    & "('{1}' Between [開始日] And [終了日]) Or " _
                    & "([開始日] Between '{0}' And '{1}'))", d基準年月日, d終了年月日)
            For Each cad As cAdo In New SelectAll("T_施設利用管理_部屋予約", 終了日, "", Nothing)
                Dim 予約Row As New cデータ_予約情報
                cad.Load_1レコード(予約Row, cデータ_予約情報.MyPublicFieldList)
                list予約情報.Add(予約Row)
            Next

            Dim CSVList As New List(Of c食事箋一覧CSV)
            Dim d対象日 As Date = d基準年月日
            ' The range is inclusive of both ends. The date advances by one day at the bottom of
            ' the loop.
            Do While d対象日 <= d終了年月日
                For Each ls1利用者分 As List(Of cデータ_食事管理情報) In Me.m全利用者分_食事管理情報データリスト
                    ' Safe to index 0 because every inner list is created with one record.
                    Dim FK_利用者 As String = ls1利用者分(0).FK_利用者
                    If .mFK_利用者 <> "" AndAlso FK_利用者 <> .mFK_利用者 Then
                        Continue For
                    End If
                    ' Floor stays "" when no reservation covers the day. With a floor filter set,
                    ' such residents are skipped for that day.
                    Dim フロア As String = ""
                    '抽出条件__「フロア 指定」
                    For Each row予約 As cデータ_予約情報 In list予約情報
                        If row予約.FK_利用者 <> FK_利用者 Then Continue For
                        If row予約.開始日 <= d対象日 AndAlso d対象日 <= row予約.終了日 Then
                            Dim a部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(row予約.FK_部屋コード)
                            フロア = c登録_NewType_部屋情報画面.Get建物名称(Mid(a部屋情報.コード, 3, 1)) & " " & a部屋情報.フロア情報
                            Exit For
                        End If
                    Next

                    With dlg
                        If .mフロア <> "" Then
                            If フロア <> .mフロア Then
                                Continue For
                            End If
                        End If
                    End With


                    Dim row_朝 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d対象日, cデータ_食事管理情報.enum食事.朝食.ToString)
                    Dim row_午前おやつ As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d対象日, cデータ_食事管理情報.enum食事.午前おやつ.ToString)
                    Dim row_昼食 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d対象日, cデータ_食事管理情報.enum食事.昼食.ToString)
                    Dim row_午後おやつ As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d対象日, cデータ_食事管理情報.enum食事.午後おやつ.ToString)
                    Dim row_夕食 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(ls1利用者分, d対象日, cデータ_食事管理情報.enum食事.夕食.ToString)

                    ' A hidden record is dropped unless the dialog asks for hidden ones; a 中止
                    ' record is always dropped.
                    If row_朝 IsNot Nothing Then
                        If .mIs非表示も出力 = False AndAlso row_朝.非表示フラグ = True Then
                            row_朝 = Nothing
                        ElseIf row_朝.区分 = "中止" Then
                            row_朝 = Nothing
                        End If
                    End If
                    If row_午前おやつ IsNot Nothing Then
                        If .mIs非表示も出力 = False AndAlso row_午前おやつ.非表示フラグ = True Then
                            row_午前おやつ = Nothing
                        ElseIf row_午前おやつ.区分 = "中止" Then
                            row_午前おやつ = Nothing
                        End If
                    End If
                    If row_昼食 IsNot Nothing Then
                        If .mIs非表示も出力 = False AndAlso row_昼食.非表示フラグ = True Then
                            row_昼食 = Nothing
                        ElseIf row_昼食.区分 = "中止" Then
                            row_昼食 = Nothing
                        End If
                    End If
                    If row_午後おやつ IsNot Nothing Then
                        If .mIs非表示も出力 = False AndAlso row_午後おやつ.非表示フラグ = True Then
                            row_午後おやつ = Nothing
                        ElseIf row_午後おやつ.区分 = "中止" Then
                            row_午後おやつ = Nothing
                        End If
                    End If
                    If row_夕食 IsNot Nothing Then
                        If .mIs非表示も出力 = False AndAlso row_夕食.非表示フラグ = True Then
                            row_夕食 = Nothing
                        ElseIf row_夕食.区分 = "中止" Then
                            row_夕食 = Nothing
                        End If
                    End If

                    ' When a 約束食事箋 is chosen, each slot is kept only if its record uses that
                    ' number.
                    If .m約束食事箋マスター番号 <> "" Then
                        If row_朝 IsNot Nothing Then
                            If row_朝.約束食事箋番号 <> fc.ToInt(.m約束食事箋マスター番号) Then row_朝 = Nothing
                        End If
                        If row_午前おやつ IsNot Nothing Then
                            If row_午前おやつ.約束食事箋番号 <> fc.ToInt(.m約束食事箋マスター番号) Then row_午前おやつ = Nothing
                        End If
                        If row_昼食 IsNot Nothing Then
                            If row_昼食.約束食事箋番号 <> fc.ToInt(.m約束食事箋マスター番号) Then row_昼食 = Nothing
                        End If
                        If row_午後おやつ IsNot Nothing Then
                            If row_午後おやつ.約束食事箋番号 <> fc.ToInt(.m約束食事箋マスター番号) Then row_午後おやつ = Nothing
                        End If
                        If row_夕食 IsNot Nothing Then
                            If row_夕食.約束食事箋番号 <> fc.ToInt(.m約束食事箋マスター番号) Then row_夕食 = Nothing
                        End If
                    End If


                    '約束食事箋-療養食有無
                    Dim 療養食有無 As Integer = 0
                    ' Both boxes checked, or neither, leaves 療養食有無 at 0, which means no filter.
                    ' Only 療養食 requires master value 2; only 療養食以外 requires 1.
                    If .mIs約束食事箋_療養食 AndAlso .mIs約束食事箋_療養食以外 Then
                    ElseIf .mIs約束食事箋_療養食 Then : 療養食有無 = 2
                    ElseIf .mIs約束食事箋_療養食以外 Then : 療養食有無 = 1
                    End If
                    '約束食事箋-療養食有無

                    '摂食方法
                    Dim 摂食方法 As Integer = 0
                    ' A 摂食方法 of 0 means no filter.
                    If .m摂食方法 <> "" Then 摂食方法 = fc.ToInt(.m摂食方法)
                    '摂食方法

                    Dim c0 As cデータ_約束食事箋

                    ' Each slot is checked against its own record's master entry, since different
                    ' meals of one day can use different 約束食事箋.
                    If row_朝 IsNot Nothing Then
                        c0 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, row_朝.約束食事箋番号)
                        '約束食事箋-療養食有無
                        If 0 < 療養食有無 Then
                            If 療養食有無 <> fc.ToInt(c0.療養食算定有無) Then
                                row_朝 = Nothing
                            End If
                        End If
                        '摂食方法
                        If 0 < 摂食方法 Then
                            If 摂食方法 <> fc.ToInt(c0.摂食方法) Then
                                row_朝 = Nothing
                            End If
                        End If
                    End If
                    If row_午前おやつ IsNot Nothing Then
                        c0 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, row_午前おやつ.約束食事箋番号)
                        '約束食事箋-療養食有無
                        If 0 < 療養食有無 Then
                            If 療養食有無 <> fc.ToInt(c0.療養食算定有無) Then
                                row_午前おやつ = Nothing
                            End If
                        End If
                        '摂食方法
                        If 0 < 摂食方法 Then
                            If 摂食方法 <> fc.ToInt(c0.摂食方法) Then
                                row_午前おやつ = Nothing
                            End If
                        End If
                    End If

                    If row_昼食 IsNot Nothing Then
                        c0 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, row_昼食.約束食事箋番号)
                        '約束食事箋-療養食有無
                        If 0 < 療養食有無 Then
                            If 療養食有無 <> fc.ToInt(c0.療養食算定有無) Then
                                row_昼食 = Nothing
                            End If
                        End If
                        '摂食方法

                        If 0 < 摂食方法 Then
                            If 摂食方法 <> fc.ToInt(c0.摂食方法) Then
                                row_昼食 = Nothing
                            End If
                        End If
                    End If
                    If row_午後おやつ IsNot Nothing Then
                        c0 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, row_午後おやつ.約束食事箋番号)
                        '約束食事箋-療養食有無
                        If 0 < 療養食有無 Then
                            If 療養食有無 <> fc.ToInt(c0.療養食算定有無) Then
                                row_午後おやつ = Nothing
                            End If
                        End If
                        '摂食方法
                        If 0 < 摂食方法 Then
                            If 摂食方法 <> fc.ToInt(c0.摂食方法) Then
                                row_午後おやつ = Nothing
                            End If
                        End If
                    End If
                    If row_夕食 IsNot Nothing Then
                        c0 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, row_夕食.約束食事箋番号)
                        '約束食事箋-療養食有無
                        If 0 < 療養食有無 Then
                            If 療養食有無 <> fc.ToInt(c0.療養食算定有無) Then
                                row_夕食 = Nothing
                            End If
                        End If
                        '摂食方法
                        If 0 < 摂食方法 Then
                            If 摂食方法 <> fc.ToInt(c0.摂食方法) Then
                                row_夕食 = Nothing
                            End If
                        End If
                    End If

                    '食事区分
                    If .m朝食 = False Then
                        row_朝 = Nothing
                    End If
                    If .m午前おやつ = False Then
                        row_午前おやつ = Nothing
                    End If
                    If .m昼食 = False Then
                        row_昼食 = Nothing
                    End If
                    If .m午後おやつ = False Then
                        row_午後おやつ = Nothing
                    End If
                    If .m夕食 = False Then
                        row_夕食 = Nothing
                    End If
                    '食事区分

                    If row_朝 Is Nothing AndAlso row_午前おやつ Is Nothing AndAlso row_昼食 Is Nothing AndAlso row_午後おやつ Is Nothing AndAlso row_夕食 Is Nothing Then
                        Continue For
                    End If

                    ' The array keeps a fixed slot order, breakfast to dinner, so the iterator's
                    ' current index tells which meal each row belongs to.
                    Dim lst1日作表処理済分() As cデータ_食事管理情報 = New cデータ_食事管理情報() {row_朝, row_午前おやつ, row_昼食, row_午後おやつ, row_夕食}
                    Dim en As New cFor(Of cデータ_食事管理情報)(lst1日作表処理済分, cFor(Of cデータ_食事管理情報).en処理順.先頭から)

                    ' Unlike the on-screen list, records are not deduplicated by 更新キー here, so one
                    ' record covering several meals produces one CSV row per meal.
                    For Each row As cデータ_食事管理情報 In en
                        If row Is Nothing Then Continue For

                        Dim An食事箋_CSV As New c食事箋一覧CSV
                        With An食事箋_CSV
                            .対象年月日 = d対象日
                            .FK_利用者 = row.FK_利用者

                            Dim riyo As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                            .利用者氏名_フリガナ = riyo.simeiKana
                            .利用者氏名 = riyo.simei

                            .約束食事箋番号 = row.約束食事箋番号
                            Dim mst約束食事箋 As cデータ_約束食事箋 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, row.約束食事箋番号)
                            .約束食事箋名称 = mst約束食事箋.約束食事箋名称
                            .約束食事箋療養食有無 = (fc.ToInt(mst約束食事箋.療養食算定有無, False) = 2)
                            ' 摂食方法 is taken from the third character of the master text onward.
                            .摂食方法 = Mid(mst約束食事箋.摂食方法, 3)

                            .フロア = フロア


                            ' Maps slot position 0..4 to the index values 1, 2, 4, 8 and 16 used
                            ' by the sort.
                            If en._pInt処理中Index = 0 Then
                                .食事区分_Index = 1
                                .食事区分 = cデータ_食事管理情報.enum食事.朝食.ToString
                            ElseIf en._pInt処理中Index = 1 Then
                                .食事区分_Index = 2
                                .食事区分 = cデータ_食事管理情報.enum食事.午前おやつ.ToString
                            ElseIf en._pInt処理中Index = 2 Then
                                .食事区分_Index = 4
                                .食事区分 = cデータ_食事管理情報.enum食事.昼食.ToString
                            ElseIf en._pInt処理中Index = 3 Then
                                .食事区分_Index = 8
                                .食事区分 = cデータ_食事管理情報.enum食事.午後おやつ.ToString
                            ElseIf en._pInt処理中Index = 4 Then
                                .食事区分_Index = 16
                                .食事区分 = cデータ_食事管理情報.enum食事.夕食.ToString
                            End If

                            .主食区分 = row.主食区分
                            .主食区分_主食量 = row.主食区分_主食量
                            .主食区分_備考 = row.主食区分_他_備考

                            .主食区分_パン食時 = row.主食区分_パン食時
                            .主食区分_パン食時_備考 = row.主食区分_パン食時_他_備考

                            .副食形態 = row.副食形態
                            .副食形態_備考 = row.副食形態_他_備考

                            .使用道具 = row.使用道具

                            .利用サービス = row.利用サービス
                            .区分 = row.区分
                            .理由 = row.区分_理由
                            ' Reason priority: a non-empty 中止 reason wins over a non-empty 変更
                            ' reason, which wins over 区分_理由, because later assignments overwrite
                            ' earlier ones.
                            If row.区分_変更_理由 <> "" Then .理由 = row.区分_変更_理由
                            If row.区分_中止_理由 <> "" Then .理由 = row.区分_中止_理由
                            .病名 = row.病名
                            .備考 = row.備考
                            .注意事項 = row.注意事項
                        End With
                        CSVList.Add(An食事箋_CSV)
                    Next

                Next


                d対象日 = fc.d日付関係.翌日または前日(d対象日, 1)
            Loop

            ' With no rows, the user is told and the save dialog never opens.
            If CSVList.Count = 0 Then
                MsgBox("出力データはありません。")
                Exit Sub
            End If

            CSVList.Sort(New c食事箋一覧CSV.cソート_食事箋一覧CSV)

            Dim file名 As String = ""
            ' The default file name is today's wareki date plus " 食事一覧", placed on the desktop.
            ' Cancelling the save dialog ends the export without writing.
            Dim dia As New SaveFileDialog
            With dia
                .Title = "食事一覧CSV出力データを保存するフォルダとファイル名を指定してください。"
                .CheckPathExists = True
                .InitialDirectory = fc.fファイル関係.デスクトップ_フォルダ名取得
                .Filter = "CSVデータ(*.CSV)|*.CSV|すべてのファイル(*.*)|*.*"
                .FileName = fc.d日付関係.和暦YMD(fc.d日付関係.当日, False) & " 食事一覧"
                If .ShowDialog() = DialogResult.OK Then
                    file名 = .FileName
                Else
                    Exit Sub
                End If
            End With

            Dim 行データ As String = ""
            Dim sb As New System.Text.StringBuilder

            ' Header of 24 quoted column names, in the same order as the fields joined in each
            ' data row below; the two must be changed together.
            For Each Col As String In _
        New String() _
        { _
             """" & "年月日" & """" _
            , """" & "FK_利用者" & """" _
            , """" & "フリガナ" & """" _
            , """" & "氏名" & """" _
            , """" & "利用サービス" & """" _
            , """" & "区分" & """" _
            , """" & "理由" & """" _
            , """" & "約束食事箋番号" & """" _
            , """" & "約束食事箋名" & """" _
            , """" & "療養食有無" & """" _
            , """" & "摂食方法" & """" _
            , """" & "主食区分" & """" _
            , """" & "主食区分_主食量" & """" _
            , """" & "主食区分 他 備考" & """" _
            , """" & "パン食時" & """" _
            , """" & "パン食時 他 備考" & """" _
            , """" & "副食形態" & """" _
            , """" & "副食形態 他 備考" & """" _
            , """" & "使用道具" & """" _
            , """" & "フロア" & """" _
            , """" & "食事区分" & """" _
            , """" & "病名" & """" _
            , """" & "備考" & """" _
            , """" & "注意事項" & """" _
        }
                ' Joins columns with commas, skipping the comma before the first.
                If 行データ <> "" Then 行データ &= ","
                行データ &= Col
            Next
            sb.Append(行データ & vbCrLf)


            ' Every field is wrapped in double quotes. Only the free-text fields (理由, the 備考
            ' fields, 病名, 注意事項) pass through CSV項目, which doubles any embedded quotes.
            For Each RowData As c食事箋一覧CSV In CSVList
                行データ = """" & _
                    fc.d日付関係.西暦YMD(RowData.対象年月日) & """,""" & _
                    RowData.FK_利用者 & """,""" & _
                    RowData.利用者氏名_フリガナ & """,""" & _
                    RowData.利用者氏名 & """,""" & _
                    RowData.利用サービス & """,""" & _
                    RowData.区分 & """,""" & _
                    CSV項目(RowData.理由) & """,""" & _
                    RowData.約束食事箋番号 & """,""" & _
                    RowData.約束食事箋名称 & """,""" & _
                    CStr(IIf(RowData.約束食事箋療養食有無, "療養食", "")) & """,""" & _
                    RowData.摂食方法 & """,""" & _
                    RowData.主食区分 & """,""" & _
                    RowData.主食区分_主食量 & """,""" & _
                    CSV項目(RowData.主食区分_備考) & """,""" & _
                    RowData.主食区分_パン食時 & """,""" & _
                    CSV項目(RowData.主食区分_パン食時_備考) & """,""" & _
                    RowData.副食形態 & """,""" & _
                    CSV項目(RowData.副食形態_備考) & """,""" & _
                    RowData.使用道具 & """,""" & _
                    RowData.フロア & """,""" & _
                    RowData.食事区分 & """,""" & _
                    CSV項目(RowData.病名) & """,""" & _
                    CSV項目(RowData.備考) & """,""" & _
                    CSV項目(RowData.注意事項) & """"
                sb.Append(行データ & vbCrLf)
            Next
            ' DecodeChar is applied to the whole text before writing. The file is overwritten
            ' (append False) using Encoding.Default, the system's ANSI code page. Any write error
            ' is reported in a message box instead of being thrown.
            Try
                Dim strBuf As String = sb.ToString
                strBuf = fc.s文字関係.DecodeChar(strBuf, True)
                My.Computer.FileSystem.WriteAllText(file名, strBuf, False, System.Text.Encoding.Default)
                MsgBox("CSVファイルを出力しました")
            Catch ex As System.Exception
                MsgBox("CSVファイルの出力に失敗しました。 - " & ex.Message)
            End Try
        End With
        End Using
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing and doubles each double quote, e.g. 5"x becomes 5""x. The caller adds
    ''' the surrounding quotes.
    ''' </summary>
    Private Function CSV項目(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("""", """""")
    End Function

    ''' <summary>
    ''' Orders list rows by resident kana name, then by registration start date. Nothing sorts
    ''' first.
    ''' </summary>
    Private Class cソート_一覧利用者データ_あかさたな順
        Implements IComparer(Of c一覧表示_データクラス)

        Public Function Compare(x As c一覧表示_データクラス, y As c一覧表示_データクラス) As Integer Implements IComparer(Of c一覧表示_データクラス).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            If x.利用者キャッシュデータ.simeiKana < y.利用者キャッシュデータ.simeiKana Then Return -1
            If x.利用者キャッシュデータ.simeiKana > y.利用者キャッシュデータ.simeiKana Then Return 1

            If x.食事管理情報_開始年月日 < y.食事管理情報_開始年月日 Then Return -1
            If x.食事管理情報_開始年月日 > y.食事管理情報_開始年月日 Then Return 1

            Return 0
        End Function
    End Class
    Private Class cソート_一覧利用者データ_日付順
        Implements IComparer(Of c一覧表示_データクラス)

        Public Function Compare(x As c一覧表示_データクラス, y As c一覧表示_データクラス) As Integer Implements IComparer(Of c一覧表示_データクラス).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            If x.食事管理情報_対象年月日 < y.食事管理情報_対象年月日 Then Return -1
            If x.食事管理情報_対象年月日 > y.食事管理情報_対象年月日 Then Return 1

            If x.利用者キャッシュデータ.simeiKana < y.利用者キャッシュデータ.simeiKana Then Return -1
            If x.利用者キャッシュデータ.simeiKana > y.利用者キャッシュデータ.simeiKana Then Return 1

            Return 0
        End Function
    End Class

#End Region


End Class
