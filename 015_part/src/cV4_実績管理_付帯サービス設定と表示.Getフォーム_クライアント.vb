' Runs one screen for setting and viewing attached (付帯) services, laid out four ways by the page
' number taken from Run.PageNo. The constructor creates the form and wires its events. It rewrites
' slot 6 and the last slot of the two service-code lists for the active edition, hides and
' repositions the service-type buttons, builds the paging buttons and gathers five
' combo/label/button columns into lists. クライアントForm_Myプログラム開始 then sets per-page visibility and
' text. selectedサービス種類ボタン番号 turns the selected button's index into a code from the 居宅 list, and
' カテゴリ別共通リスト_Clicking stores the current combo selections under that code.
Imports FCLib
Imports FCReports

Partial Public Class cV4_実績管理_付帯サービス設定と表示
    Inherits c一覧表示_基本クラス



    ''' <summary>
    ''' The initial 6 is overwritten with 5 in the constructor before it reaches cV4_ページボタン, so 5 is
    ''' the value the page buttons get.
    ''' </summary>
    Private m一行当りのボタン数 As Integer = 6

    ''' <summary>
    ''' Parallel to mサービス種類ボタンList: entry i is the code for button i, and the eleven entries match
    ''' the eleven buttons gathered in the constructor. The constructor rewrites index 6 and the
    ''' last index per edition; in this file only this list is read by selectedサービス種類ボタン番号.
    ''' </summary>
    Private m居宅_サービスList() As String = {"11", "12", "13", "14", "15", "16", "17", "31", "72", "71", "99"}
    ''' <summary>
    ''' Same index order as the 居宅 list; slot 6 and the last slot are rewritten alongside it,
    ''' sometimes to a different code.
    ''' </summary>
    Private m予防_サービスList() As String = {"61", "62", "63", "64", "65", "66", "67", "34", "74", "71", "99"}
    ''' <summary>
    ''' Upper bound 5 gives six slots, 0 through 5.
    ''' </summary>
    Private m選択済み_付帯サービスList(5) As String
    ''' <summary>
    ''' Filled in the constructor with five labels after Label1 is removed; each is shifted 50 left,
    ''' and pages 2 and 3 move it another 10 left and set width 70.
    ''' </summary>
    Private m合計件数List() As Label
    ''' <summary>
    ''' Five labels gathered after Label23 is removed; index i lines up with combo i in
    ''' mCmb付帯サービスList.
    ''' </summary>
    Private m合計金額List() As Label

    Private m付帯サービス単価List() As Integer
    Private m付帯サービス件数List() As Integer
    Private mIsIgnoreRenew As Boolean
    Private mIs強制クリックモード As Boolean
    ''' <summary>
    ''' When True, selectedサービス種類ボタン番号 returns mクリック直前のサービス種類 without looking at the buttons.
    ''' </summary>
    Private mIs直前のサービス種類を返却する As Boolean
    Private a表示_付帯サービスリスト As New List(Of c付帯サービスリスト)
    Private Is施設系サービス As Boolean = False
    Private m対象日数合計金額 As Integer = 0
    Private m対象日数合計件数 As Integer = 0
    Private m対象月合計金額 As Integer = 0
    Private m対象月合計件数 As Integer = 0

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub


    Public Overrides ReadOnly Property 画面_lbl表示件数 As Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    ''' <summary>
    ''' Hands the base class the list nested inside the form's My一覧SelectList1 control, not the
    ''' outer control.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1.My一覧SelectList1
        End Get
    End Property

    ''' <summary>
    ''' This and the other control properties that return Nothing expose no form control to the base
    ''' class for that role.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_よみSelect As MySelectYomi
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_基準年月combo As ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_居宅ボタン As MyButton
        Get
            ' Pages 1 and 2 expose no 居宅 button; only the other page numbers get the form's
            ' button. The 予防 property below follows the same rule.
            If 1 = mPageNo Then
                Return Nothing
            ElseIf 2 = mPageNo Then
                Return Nothing
            Else
                Return クライアントForm.MyBtn居宅
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所情報combo As ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_担当者combo As ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_無効Check As CheckBox
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_予防ボタン As MyButton
        Get
            If 1 = mPageNo Then
                Return Nothing
            ElseIf 2 = mPageNo Then
                Return Nothing
            Else
                Return クライアントForm.MyBtn予防
            End If
        End Get
    End Property

    Public Overrides Property 画面_基準年月 As Date

        Get
            Return Option基準年月
        End Get
        Set(value As Date)
            ' A null date per mAdo.isNullDate is ignored, so Option基準年月 keeps its previous value.
            If FCLib.mAdo.isNullDate(value) = False Then
                Option基準年月 = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Created in the constructor with a fresh GUID as 更新キー and returned as the base data by
    ''' Getデータ_基本.
    ''' </summary>
    Private mData As cデータ_加減算_ダミー
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function


    Public Sub New()
        MyBase.New()

        クライアントForm = New fV4_実績管理_付帯サービス設定と表示
        ' Set before cV4_ページボタン is built, which receives this value.
        m一行当りのボタン数 = 5
        mData = New cデータ_加減算_ダミー
        mData.更新キー = System.Guid.NewGuid.ToString

        ' Run gets the form and the load-completed flag before any handler is attached.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The wait cursor covers all setup, and Using releases it even if setup throws.
        Using mCur As cWaitカーソル = New cWaitカーソル(クライアントForm, True)

            With クライアントForm
                ' Events are suppressed while wiring and filling; the flag is cleared only after
                ' createRiyosyaList has run.
                mIsIgnoreEvent = True

                ' The page number read here selects the button properties above and the layout in
                ' クライアントForm_Myプログラム開始.
                mPageNo = Run.PageNo

                AddHandler .btn保存.Click, AddressOf Click_保存ボタン
                AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン

                AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
                AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                AddHandler .btn日付別設定_全利用者._MyClick, AddressOf クライアントForm_btn画面遷移Click
                AddHandler .btn利用者別設定_基準年月._MyClick, AddressOf クライアントForm_btn画面遷移Click
                AddHandler .btn月別表示_日付毎._MyClick, AddressOf クライアントForm_btn画面遷移Click
                AddHandler .btn月別表示_利用者毎._MyClick, AddressOf クライアントForm_btn画面遷移Click

                AddHandler .My一覧SelectList1._MyポップアップメニューClicking, AddressOf クライアントForm_My一覧_付帯_MyポップアップメニューClicking
                AddHandler .My一覧SelectList1._MyポップアップメニューClick, AddressOf クライアントForm_My一覧_付帯_MyポップアップメニューClick
                AddHandler .My一覧SelectList1._MyButtonClick, AddressOf クライアントForm_My一覧_付帯_ButtonClick
                AddHandler .My一覧SelectList1._MyPost付帯サービスボタン_該当情報, AddressOf クライアントForm_My一覧_付帯サービス_キャプション決定
                AddHandler .My一覧SelectList1._My呼び出し元からポップアップメニュー文字列の取得, AddressOf クライアントForm_ポップアップメニュー文字列の返却

                With .My一覧SelectList1.My一覧SelectList1
                    AddHandler ._MyListDoubleClick, AddressOf クライアントForm_My一覧リスト_MyListDoubleClick
                    AddHandler ._MyListClick, AddressOf クライアントForm_My一覧リスト_MyListClick
                End With

                ' Default colours for the last type button; the 生活介護版 branch replaces them.
                With .btn種類_99
                    ._My通常_表面色 = PropIni_.SS_FaceColor(52, FCLib.en.定義_透明度.ボタン)
                    ._My通常_左上枠色 = PropIni_.SS_BrightShadowColor(52, FCLib.en.定義_透明度.ボタン)
                    ._My通常_右下枠色 = PropIni_.SS_DarkShadowColor(52, FCLib.en.定義_透明度.ボタン)
                End With

                ' The first edition flag that matches decides the last button's caption and the
                ' last code slot. If none matches, the button is hidden and both lists keep "99".
                If FCLib.fc.Is生活介護版 Then
                    With .btn種類_99
                        ._My通常_表面色 = PropIni_.SS_FaceColor(32, FCLib.en.定義_透明度.ボタン)
                        ._My通常_左上枠色 = PropIni_.SS_BrightShadowColor(32, FCLib.en.定義_透明度.ボタン)
                        ._My通常_右下枠色 = PropIni_.SS_DarkShadowColor(32, FCLib.en.定義_透明度.ボタン)
                        ._My文字列 = "認知症GH"
                        ' Defaults for 生活介護版; the 特定施設 check below may overwrite them.
                        m居宅_サービスList(m居宅_サービスList.Length - 1) = "32"
                        m予防_サービスList(m予防_サービスList.Length - 1) = "37"

                        ' A non-empty 事業所 list for the 特定施設 service type switches the caption. The
                        ' 予防 slot becomes "35" unless the type is 36. Example: type 36 gives "36"
                        ' in both lists, and type v other than 36 gives v and "35".
                        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc_.特定施設版_サービス種類) Then
                            ._My文字列 = "特定施設"
                            m居宅_サービスList(m居宅_サービスList.Length - 1) = fc_.特定施設版_サービス種類.ToString
                            m予防_サービスList(m予防_サービスList.Length - 1) = "35"
                            If 36 = fc_.特定施設版_サービス種類 Then
                                m予防_サービスList(m予防_サービスList.Length - 1) = fc_.特定施設版_サービス種類.ToString
                            End If
                        End If
                    End With
                ElseIf FCLib.fc.Is老健版 Then
                    With .btn種類_99
                        ._My文字列 = "保健施設"
                        m居宅_サービスList(m居宅_サービスList.Length - 1) = "52"
                        m予防_サービスList(m予防_サービスList.Length - 1) = "52"
                    End With

                ElseIf FCLib.fc.Is特養版 Then
                    With .btn種類_99
                        ._My文字列 = "福祉施設"
                        m居宅_サービスList(m居宅_サービスList.Length - 1) = FCLib.fc.特養版_サービス種類.ToString
                        m予防_サービスList(m予防_サービスList.Length - 1) = FCLib.fc.特養版_サービス種類.ToString
                    End With
                ElseIf FCLib.fc.Is介護医療院版 Then

                    With .btn種類_99
                        ._My文字列 = "医療院"
                        m居宅_サービスList(m居宅_サービスList.Length - 1) = "55"    'サービス種類　介護医療院　55
                        m予防_サービスList(m予防_サービスList.Length - 1) = "55"    'サービス種類　介護医療院　55
                    End With
                Else
                    .btn種類_99.Visible = False
                End If

                ' Slot 6 of both lists follows the edition. With no matching branch the caption is
                ' left as it is and the codes stay "17" and "67".
                With .btn福祉用具17
                    ._My通常_表面色 = Color.FromArgb(&HA4, &HCB, &HF7)
                    ._My通常_左上枠色 = Color.FromArgb(&HCD, &HFD, &HFF)
                    ._My通常_右下枠色 = Color.FromArgb(&H7B, &H98, &HB9)

                    If FCLib.fc.Is老健版 Then
                        ._My文字列 = "短期老健"
                        m居宅_サービスList(6) = "22"
                        m予防_サービスList(6) = "25"

                    ElseIf FCLib.fc.Is特養版 Then
                        ._My文字列 = "短期生活"
                        m居宅_サービスList(6) = "21"
                        m予防_サービスList(6) = "24"

                    ElseIf m認証.Is認証_生活介護版_GH Then
                        ._My文字列 = "短期GH"
                        m居宅_サービスList(6) = "38"
                        m予防_サービスList(6) = "39"

                    ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
                        ._My文字列 = "短期特定"
                        m居宅_サービスList(6) = "28"
                        m予防_サービスList(6) = "28"

                    ElseIf m認証.Is認証_生活介護版_特定施設 Then
                        ._My文字列 = "短期特定"
                        m居宅_サービスList(6) = "27"
                        m予防_サービスList(6) = "27"

                    ElseIf FCLib.fc.Is介護医療院版 Then
                        ._My文字列 = "短期医療"
                        m居宅_サービスList(6) = "2A"
                        m予防_サービスList(6) = "2B"
                    End If
                End With

                ' The order of this array must match the code lists, because the button at index i
                ' maps to m居宅_サービスList(i).
                Dim mControl() As MyButton = {.btn訪問介護11, .btn訪問入浴12, .btn訪問看護13, .btn訪問リハ14, .btn通所介護15, .btn通所リハ16, .btn福祉用具17, .btn療養管理31, .btn認知通所72, .btn夜間訪問71, .btn種類_99}
                ReDim mサービス種類ボタンList(mControl.Length - 1)
                For i As Integer = 0 To mControl.Length - 1
                    mサービス種類ボタンList(i) = mControl(i)

                    ' A button is hidden unless it is 福祉用具17 or 種類_99, 通所介護15 under 特養版, or 通所リハ16
                    ' under 老健版.
                    If Not mControl(i).Equals(.btn通所介護15) OrElse Not FCLib.fc.Is特養版 Then
                        If Not mControl(i).Equals(.btn通所リハ16) OrElse Not FCLib.fc.Is老健版 Then
                            If Not mControl(i).Equals(.btn福祉用具17) AndAlso Not mControl(i).Equals(.btn種類_99) Then
                                mControl(i).Visible = False
                            End If
                        End If
                    End If

                    ' Clicking and Click handlers are attached to all eleven buttons, visible or
                    ' hidden.
                    AddHandler mサービス種類ボタンList(i)._MyClicking, AddressOf クライアントForm_btnサービス種類Clicking
                    AddHandler mサービス種類ボタンList(i)._MyClick, AddressOf クライアントForm_btnサービス種類Click

                Next

                ' 15 and 16 sit on 11's position, 17 moves to 12's and 99 to 13's, so the buttons
                ' that remain visible start at the first slot.
                With クライアントForm.btn通所介護15
                    .Left = クライアントForm.btn訪問介護11.Left
                    .Top = クライアントForm.btn訪問介護11.Top
                End With
                With クライアントForm.btn通所リハ16
                    .Left = クライアントForm.btn訪問介護11.Left
                    .Top = クライアントForm.btn訪問介護11.Top
                End With
                ' Both are hidden whatever the edition, so at most 17 and 99 are left visible from
                ' the type row.
                .btn通所介護15.Visible = False
                .btn通所リハ16.Visible = False

                With クライアントForm.btn福祉用具17
                    .Left = クライアントForm.btn訪問入浴12.Left
                    .Top = クライアントForm.btn訪問入浴12.Top
                End With
                With クライアントForm.btn種類_99
                    .Left = クライアントForm.btn訪問看護13.Left
                    .Top = クライアントForm.btn訪問看護13.Top
                End With


                ' Three page buttons start at Left1 and three at Left2, spaced w + 3 = 23: lefts
                ' 317, 340, 363 and 906, 929, 952, all at top 144 and 20 by 16.
                Dim top As Integer = 144
                Dim Left1 As Integer = 317
                Dim Left2 As Integer = 906
                Dim w As Integer = 20
                Dim h As Integer = 16

                mページボタン = New cV4_ページボタン(クライアントForm, _
                                                      Left1, top, w, h, _
                                                      Left1 + w + 3, top, w, h, _
                                                      Left1 + (w + 3) * 2, top, w, h, _
                                                      Left2, top, w, h, _
                                                      Left2 + w + 3, top, w, h, _
                                                      Left2 + (w + 3) * 2, top, w, h, _
                                                      m一行当りのボタン数, 0, _
                                                      AddressOf クライアントForm_btnページClick)


                AddHandler .cmb分類.SelectedIndexChanged, AddressOf クライアントForm_cmb分類Click


                ' Each of the five remaining columns (combo, count label, total label, 一括 button)
                ' moves left by this amount once its first-column control is removed.
                Dim w_cmb付帯サービス As Integer = 50

                ' With cmb付帯サービス1 removed, index 0 of mCmb付帯サービスList is cmb付帯サービス2.
                .cmb付帯サービス1.Parent.Controls.Remove(.cmb付帯サービス1)
                Dim a() As ComboBox = {.cmb付帯サービス2, .cmb付帯サービス3, .cmb付帯サービス4, .cmb付帯サービス5, .cmb付帯サービス6}
                ReDim mCmb付帯サービスList(a.Length - 1)
                For i As Integer = 0 To a.Length - 1
                    mCmb付帯サービスList(i) = a(i)
                    ' The drop-down opens 200 wide whatever the combo's own width.
                    mCmb付帯サービスList(i).DropDownWidth = 200
                    AddHandler mCmb付帯サービスList(i).SelectedIndexChanged, AddressOf クライアントForm_cmb付帯サービスClick
                    mCmb付帯サービスList(i).Left -= w_cmb付帯サービス
                Next

                .Label1.Parent.Controls.Remove(.Label1)

                ' The index order pairs each count label with the combo at the same index.
                Dim b() As Label = {.Label3, .Label6, .Label10, .Label11, .Label14}
                ReDim m合計件数List(b.Length - 1)
                For i As Integer = 0 To b.Length - 1
                    m合計件数List(i) = b(i)
                    m合計件数List(i).Left -= w_cmb付帯サービス
                Next


                .Label23.Parent.Controls.Remove(.Label23)
                Dim c() As Label = {.Label22, .Label21, .Label18, .Label16, .Label15}
                ReDim m合計金額List(c.Length - 1)
                For i As Integer = 0 To c.Length - 1
                    m合計金額List(i) = c(i)
                    m合計金額List(i).Left -= w_cmb付帯サービス
                Next


                ' The first 一括設定 button is removed, and the other five share one click handler.
                .btn一括設定1.Parent.Controls.Remove(.btn一括設定1)
                Dim dd() As Button = {.btn一括設定2, .btn一括設定3, .btn一括設定4, .btn一括設定5, .btn一括設定6}
                ReDim m一括設定ボタンList(dd.Length - 1)
                For i As Integer = 0 To dd.Length - 1
                    m一括設定ボタンList(i) = dd(i)
                    AddHandler m一括設定ボタンList(i).Click, AddressOf クライアントForm_btn一括設定Click
                    m一括設定ボタンList(i).Left -= w_cmb付帯サービス
                Next

                ' Both radios share one handler, and WinForms raises CheckedChanged on the radio
                ' that clears as well as the one that sets.
                AddHandler .radio一括設定.CheckedChanged, AddressOf クライアントForm_radio一括関連Click
                AddHandler .radio一括解除.CheckedChanged, AddressOf クライアントForm_radio一括関連Click


                ' The Clicking events go to the list-form handler, while Click and UnClick from
                ' both buttons go to one client handler.
                AddHandler .MyBtn居宅._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking
                AddHandler .MyBtn予防._MyClicking, AddressOf 利用者リストForm_居宅予防ボタン_Clicking

                AddHandler .MyBtn居宅._MyClick, AddressOf クライアントForm_btn居宅_予防Click
                AddHandler .MyBtn予防._MyClick, AddressOf クライアントForm_btn居宅_予防Click
                AddHandler .MyBtn居宅._MyUnClick, AddressOf クライアントForm_btn居宅_予防Click
                AddHandler .MyBtn予防._MyUnClick, AddressOf クライアントForm_btn居宅_予防Click


                ' Controls are initialised before the user list is built.
                initControls()

                If FCLib.fc.Is生活介護版 Then
                    .lbl開始時間.Visible = False
                End If


                '画面に項目を表示したあとのイベントも無視する
                mIsIgnoreRenew = True


                '文字列, リスト　生成
                createRiyosyaList(True)

                ' Both guards are cleared only after the list exists, so later changes raise
                ' handlers normally.
                mIsIgnoreRenew = False
                mIsIgnoreEvent = False

                mサービス種類別選択中オプションList = Nothing
                setCombo付帯サービス()

            End With

        End Using

    End Sub


    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        With クライアントForm

            ' By the button order above, index 6 is 福祉用具17, 9 is 夜間訪問71 and 10 is 種類_99. 6 and 9
            ' are disabled first, and then 施設系 re-enables 6 while other editions also disable 10.
            mサービス種類ボタンList(6).Enabled = False
            mサービス種類ボタンList(9).Enabled = False
            If FCLib.fc.Is施設系 Then
                mサービス種類ボタンList(6).Enabled = True
            Else
                mサービス種類ボタンList(10).Enabled = False
            End If

            ' Page 0 is day-based: it shows the date picker and day labels, hides the name and
            ' 基準年月 controls, and then selects the row for the current user.
            If 0 = mPageNo Then
                .lbl姓.Visible = False
                .lbl姓_かな.Visible = False
                .lbl名.Visible = False
                .lbl名_かな.Visible = False
                .lbl年月_年.Visible = True

                .lbl年月_月.Visible = True
                .lbl年月_日.Visible = True
                .lbl年月_タイトル_年号.Visible = True
                .lbl年月_タイトル_年.Visible = True

                .lbl年月_タイトル_月.Visible = True
                .lbl年月_タイトル_日.Visible = True
                .lbl年月_曜日.Visible = True

                .date対象年月日.Visible = True
                .lbl対象日.Visible = True

                .cmb基準年月.Visible = False
                .lbl基準年月.Visible = False

                .lbl開始時間.Visible = False

                .lbl介護保険サービス名称.Left = 132


                s_select行_FK_利用者より()

            ElseIf 1 = mPageNo Then
                .lbl姓.Visible = True
                .lbl姓_かな.Visible = True
                .lbl名.Visible = True
                .lbl名_かな.Visible = True

                .lbl年月_年.Visible = False

                .lbl年月_月.Visible = False
                .lbl年月_日.Visible = False
                .lbl年月_タイトル_年号.Visible = False
                .lbl年月_タイトル_年.Visible = False

                .lbl年月_タイトル_月.Visible = False
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_曜日.Visible = False
                .date対象年月日.Visible = False

                .lbl対象日.Visible = False

                .cmb基準年月.Visible = True
                .lbl基準年月.Visible = True

                .lbl開始時間.Visible = False

                .lbl介護保険サービス名称.Left = 132

                .lbl利用者名_月日.Text = "月日"

                show氏名()

            ElseIf 2 = mPageNo Then
                .lbl姓.Visible = False
                .lbl姓_かな.Visible = False
                .lbl名.Visible = False
                .lbl名_かな.Visible = False

                .lbl年月_年.Visible = True

                .lbl年月_月.Visible = True
                .lbl年月_日.Visible = False
                .lbl年月_タイトル_年号.Visible = True
                .lbl年月_タイトル_年.Visible = True

                .lbl年月_タイトル_月.Visible = True
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_曜日.Visible = False
                .date対象年月日.Visible = False

                .lbl対象日.Visible = False

                .cmb基準年月.Visible = True
                .lbl基準年月.Visible = True

                .My一覧SelectList1._MyIs付帯_ボタン_表示 = False
                .zBase一括設定.Visible = False
                .zBase合計.Location = .zBase一括設定.Location


                .lbl利用者名_月日.Text = "月日"
                .lbl開始時間.Text = "利用者数"

                ' The shift is relative, so it adds 10 to wherever the label stands at this point.
                .lbl開始時間.Left = .lbl開始時間.Left + 10

                .lbl介護保険サービス名称.Left = 170
                .lbl介護保険サービス名称.Text = "件数　　　　　　　 "

                ' These labels already sit 50 left of their designed place, so they end 60 left at
                ' width 70.
                For Each l As Label In m合計件数List
                    l.Left = l.Left - 10
                    l.Width = 70
                Next

            ElseIf 3 = mPageNo Then
                .lbl姓.Visible = False
                .lbl姓_かな.Visible = False
                .lbl名.Visible = False
                .lbl名_かな.Visible = False

                .lbl年月_年.Visible = True

                .lbl年月_月.Visible = True
                .lbl年月_日.Visible = False
                .lbl年月_タイトル_年号.Visible = True
                .lbl年月_タイトル_年.Visible = True

                .lbl年月_タイトル_月.Visible = True
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_曜日.Visible = False
                .date対象年月日.Visible = False

                .lbl対象日.Visible = False

                .cmb基準年月.Visible = True
                .lbl基準年月.Visible = True

                .My一覧SelectList1._MyIs付帯_ボタン_表示 = False

                .lbl対象日.Visible = False
                .date対象年月日.Visible = False
                .zBase一括設定.Visible = False
                .zBase合計.Location = .zBase一括設定.Location

                .lbl利用者名_月日.Text = "利用者名"
                .lbl年月_タイトル_日.Visible = False
                .lbl年月_日.Visible = False
                .lbl年月_曜日.Visible = False

                .lbl開始時間.Text = "利用回数　　　件数　　　　　　　 "
                .lbl開始時間.Left = .lbl開始時間.Left + 10

                .lbl介護保険サービス名称.Text = ""

                For Each l As Label In m合計件数List
                    l.Left = l.Left - 10
                    l.Width = 70
                Next

            End If


        End With

        ' IsUpdate is cleared after all start-up layout changes.
        IsUpdate = False

    End Sub

    Private m選択中利用者_行番号 As Integer = -1

    Private m月別表示_利用者毎_全利用者分List() As c一覧_日常業務_月別表示_利用者毎用
    Private m月別表示_利用者毎_表示用List() As c一覧_日常業務_月別表示_利用者毎用

    ''' <summary>
    ''' Bounds 0 To 31 give 32 slots.
    ''' </summary>
    Private m月別表示_日付毎用List(0 To 31) As c一覧_日常業務_月別表示_日付毎用

    Private m利用者日付別_画面表示用List() As c一覧_日常業務_日付別

    ''' <summary>
    ''' Returns a code string despite the name. The lowest selected index wins, for example index 6
    ''' under 老健版 gives "22", and "0" means no button is selected.
    ''' </summary>
    Private Function selectedサービス種類ボタン番号() As String

        If True = mIs直前のサービス種類を返却する Then
            Return mクリック直前のサービス種類
        End If

        Dim bb As Boolean = True
        For i As Integer = 0 To mサービス種類ボタンList.Length - 1

            ' Only the 居宅 list is consulted, even when the 予防 list holds a different code at this
            ' index.
            If True = mサービス種類ボタンList(i)._MyIs選択状態 Then
                Return m居宅_サービスList(i)
            End If

        Next
        Return "0"
    End Function

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

        ' Read before the option list is reset, so the code matches the selections being saved.
        Dim サービス種類NO As String = selectedサービス種類ボタン番号()

        '利用しているリストをコンボボックスに表示する
        Dim ary選択中 As String() = Nothing
        ' mサービス種類別選択中オプションList must be an array here, because UBound of Nothing throws.
        ReDim ary選択中(UBound(mサービス種類別選択中オプションList))

        ' A repeat of an earlier entry becomes "". Example: {"A","B","A"} gives {"A","B",""}.
        ' Slots not yet filled are Nothing, so a non-empty value never matches them.
        For i1 As Integer = 0 To UBound(mサービス種類別選択中オプションList)
            Dim str As String = mサービス種類別選択中オプションList(i1)

            Dim b As Boolean = False
            For Each s As String In ary選択中
                If str = s Then
                    b = True
                    Exit For
                End If
            Next
            If True = b Then
                str = ""
            End If

            ary選択中(i1) = str
        Next


        ' After a 居宅/予防 click the list is kept; otherwise it is emptied to zero length after being
        ' copied.
        If True = mIs居宅と予防ボタンクリック Then
            '同じリストを取得するため
        Else
            ReDim mサービス種類別選択中オプションList(-1)
        End If


        ' Page 1 saves a per-user history only when the copy has entries, keyed by the user
        ' selected before the click and the service code. Other pages write each slot to PropIni.
        If 1 = mPageNo Then
            If 0 < ary選択中.Length Then
                Save利用者別ヒストリ("付帯サービス", mクリック直前_FK_利用者, サービス種類NO, ary選択中)
            End If

        Else
            For i2 As Integer = 0 To UBound(ary選択中)
                ' Slot numbers are 1-based, so ary選択中(0) is stored as item 1; an empty copy gives
                ' UBound -1 and writes nothing.
                FCLib.PropIni.Set付帯サービス_コンボ項目(サービス種類NO, i2 + 1, ary選択中(i2))
            Next

        End If

    End Sub
End Class
