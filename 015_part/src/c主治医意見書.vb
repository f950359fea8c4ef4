' Drives an input screen whose records live in table T_サービス計画_主治医意見書. The constructor builds the
' form and moves it into a facility layout when needed. It then wires handlers, builds one control
' list that the context menu and the data object share, fills the hospital combo and opens the
' basic-info page. Six switch buttons share one Clicking/Click pair of handlers: Clicking stores
' the base list check result in 保存確認, and Click reads it to decide whether to swap panels. Height
' and weight are edited in masked boxes, which are copied to and from the data object around the
' base load, save and clear steps. Unchecking a body-condition box clears that box's radio buttons
' and its degree field in mData.
Imports FCLib

Public Class c主治医意見書
    Inherits c島村_画面_基本_パターン01

    ''' <summary>
    ''' The form instance created in New; every property and handler below reads controls through
    ''' it, so they need it to be non-Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As f主治医意見書

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' クライアントフォームプロパティ
    ''' </summary>
    ''' <returns></returns>
    Public Overrides ReadOnly Property 画面_クライアントForm() As Form
        Get
            Return クライアントForm
        End Get
    End Property

    ''' <summary>
    ''' 利用者パネルプロパティ
    ''' </summary>
    ''' <returns></returns>
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            ' The patient panel that the base class uses comes from the form's My利用者パネル1.
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    ''' <summary>
    ''' データセレクトリストプロパティ
    ''' </summary>
    ''' <returns></returns>
    Public Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            ' The 計画作成日 combo is the list through which the base class picks which saved record to
            ' show.
            Return クライアントForm.cmb計画作成日
        End Get
    End Property


    ''' <summary>
    ''' The same table name drives the list query, the context menu, the data object and the
    ''' latest-number update in 利用者リスト更新.
    ''' </summary>
    Public Const DB_TBL_NAME = "T_サービス計画_主治医意見書"

    ''' <summary>
    ''' Built once in New from the control list; PropData hands it to the base class.
    ''' </summary>
    Private mData As cデータ_主治医意見書
    ''' <summary>
    ''' Set by the Clicking handler and read by the Click handler; while True, a switch-button click
    ''' leaves the current page in place.
    ''' </summary>
    Private 保存確認 As Boolean

    ''' <summary>
    ''' The position at which PanelSet places the visible page; in facility mode New recomputes the
    ''' top from the switch group's new position.
    ''' </summary>
    Private PnlTop As Integer = 203
    Private PnlLeft As Integer = 18

    Public Sub New()
        クライアントForm = New f主治医意見書

        ' ReDim gives the base array two slots (indices 0 and 1), filled with the page button and
        ' the switch-button group box.
        ReDim m無視するコントロール(1)
        m無視するコントロール(0) = クライアントForm.My療養管理_医師向け_計画書PageButton1
        m無視するコントロール(1) = クライアントForm.gb切り替えボタン


        ' In facility mode the page button is hidden and the switch group takes its place, so the
        ' pages move up under the group. For example, a group at Top 150 with Height 40 gives
        ' PnlTop 220, and all six panels move there.
        If fc.Is施設系 Then
            With クライアントForm
                .My療養管理_医師向け_計画書PageButton1.Visible = False
                .gb切り替えボタン.Top = .My療養管理_医師向け_計画書PageButton1.Top
                PnlTop = .gb切り替えボタン.Top + .gb切り替えボタン.Height + 30
                Dim Pnls() As Panel = New Panel() {.Pnl_基本情報, .Pnl1, .Panel2, .Panel3, .Panel4, .Panel5}
                For Each Pnl As Panel In Pnls
                    Pnl.Top = PnlTop
                Next
            End With

        End If

        ' Handlers are wired before the control list and data object exist; the initial page
        ' switch at the end runs only after mData, the hospital list and PnlTop are all set.
        AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' One list is shared by SetContextMenu and the data object, so both see the same set of
        ' bound controls.
        Dim Il As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, Il)

        mData = New cデータ_主治医意見書(Il, DB_TBL_NAME)

        ' The hospital combo is filled once, when the screen is built, not each time the patient
        ' changes.
        make病院名or薬局名リスト(クライアントForm.cmb主治医_病院名)

        クライアントForm_切り替えボタン_Click(クライアントForm.btn基本情報, Nothing)

    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' 他のハンドラ設定
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        ' The base handlers are attached first; the ones below add to them and do not replace
        ' them.
        MyBase.AddHandler_Sub()

        '------------------追加ハンドラここから----------------------

        AddHandler クライアントForm.btn基本情報._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        ' All six switch buttons share a single handler, which tells them apart by the button's
        ' Name.
        AddHandler クライアントForm.btn1._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btn2._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btn3._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btn4._MyClick, AddressOf クライアントForm_切り替えボタン_Click
        AddHandler クライアントForm.btn5._MyClick, AddressOf クライアントForm_切り替えボタン_Click

        AddHandler クライアントForm.btn基本情報._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btn1._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btn2._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btn3._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btn4._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking
        AddHandler クライアントForm.btn5._MyClicking, AddressOf クライアントForm_切り替えボタン_Clicking

        AddHandler クライアントForm.btn複写.Click, AddressOf クライアントForm_btn複写Click
        AddHandler クライアントForm.btn主治医.Click, AddressOf クライアントForm_btn主治医Click
        AddHandler クライアントForm.btn歯科医.Click, AddressOf クライアントForm_btn歯科医Click


        ' Height and weight are typed into masked boxes, so their edits are routed to Event_値変更
        ' here.
        AddHandler クライアントForm.mtb身長.TextChanged, AddressOf Event_値変更
        AddHandler クライアントForm.mtb体重.TextChanged, AddressOf Event_値変更

        With クライアントForm
            ' Each body-condition checkbox in this array triggers the radio-clearing handler when
            ' its state changes; that handler acts only when the box is unchecked.
            For Each chk As CheckBox In {.chkその他の皮膚疾患,
            .chk右下肢, .chk右上肢, .chk関節拘縮, .chk関節痛, .chk筋力低下,
            .chk筋力低下, .chk左下肢, .chk左上肢, .chk麻痺_その他, .chk褥瘡}
                AddHandler chk.CheckedChanged, AddressOf クライアントForm_RadioButtonクリア
            Next

        End With


        '------------------追加ハンドラここまで----------------------
    End Sub

    ''' <summary>
    ''' コンボボックス初期設定
    ''' </summary>
    ''' <param name="combo"></param>
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        MyBase.bcInitCombo(combo)

        ' A combo without a Tag gets only the base initialisation.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim strTag As String = combo.Tag
        Dim ComboName As String = combo.Name
        Dim Splits() As String = Nothing

        With combo
            ' The tags are tested one after another, and any match clears the items first. The
            ' 前回認定結果 combo gets a blank entry followed by eight fixed levels, nine items in all,
            ' with display text equal to value.
            If InStr(strTag, "P11_前回認定結果") > 0 Then
                .Items.Clear()
                .Items.Add(New FCLib.cComboData("", ""))
                .Items.Add(New FCLib.cComboData("要支援１", "要支援１"))
                .Items.Add(New FCLib.cComboData("要支援２", "要支援２"))
                .Items.Add(New FCLib.cComboData("経過介護", "経過介護"))
                .Items.Add(New FCLib.cComboData("要介護１", "要介護１"))
                .Items.Add(New FCLib.cComboData("要介護２", "要介護２"))
                .Items.Add(New FCLib.cComboData("要介護３", "要介護３"))
                .Items.Add(New FCLib.cComboData("要介護４", "要介護４"))
                .Items.Add(New FCLib.cComboData("要介護５", "要介護５"))
            End If
            ' An office is listed only when it is non-Nothing, has a non-empty key,
            ' GetTantoService(43) is True and 有効フラグ is non-empty. It shows GetKobetuMeisyo(43) and
            ' stores 事業所番号.
            If InStr(strTag, "支援事業所_番号") > 0 Then
                .Items.Clear()

                For Each Jigyos As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    If Jigyos IsNot Nothing AndAlso
                        Jigyos.PK_サービス事業者 <> "" AndAlso
                        Jigyos.GetTantoService(43) AndAlso Jigyos.有効フラグ <> "" Then
                        .Items.Add(New FCLib.cComboData(Jigyos.GetKobetuMeisyo(43), Jigyos.事業所番号))
                    End If
                Next
            End If


            ' Staff whose IsYuko is true are listed as "Sei Mei", with a space between, and store
            ' SyokuinCode as the value.
            If InStr(strTag, "P11_記入者") > 0 Then
                .Items.Clear()
                For Each 職員 As cデータ_ログイン In mCashManager.mSyokuinJoho
                    If 職員 IsNot Nothing AndAlso 職員.IsYuko Then
                        .Items.Add(New FCLib.cComboData(職員.Sei & " " & 職員.Mei, 職員.SyokuinCode))
                    End If
                Next
            End If
        End With
    End Sub

    Public Overrides Function InvokePrintData() As Boolean
        ' The screen is copied into mData first, so the printout reflects unsaved edits; the
        ' result is True whatever PrintData does.
        mData.Screen2Data()

        mData.PrintData()
        Return True

    End Function


    ''' <summary>
    ''' 件数１のとき
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        ' Beyond the base controls, the print button and the whole switch group follow isEnabled.
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            .btn印刷.Enabled = isEnabled

            .gb切り替えボタン.Enabled = isEnabled

        End With
    End Sub


    ''' <summary>
    ''' リストデータ作成処理
    ''' </summary>
    ''' <param name="findStr"></param>
    ''' <param name="key1"></param>
    ''' <param name="key2"></param>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "",
    Optional key1 As String = "", Optional key2 As String = "",
    Optional key3 As String = "", Optional key4 As String = "",
    Optional orderStr As String = "")

        ' Lists every record of the selected patient with the highest 作成番号 first. Single quotes in
        ' the key are doubled for the SQL literal, so a key A'1 becomes A''1.
        mViewList = cデータ_基本.MakeList(Of cデータ_主治医意見書)(DB_TBL_NAME, $"[FK_利用者] = '{Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")}'",
                                        "[作成番号] desc")

        MyBase.InvokeMakeList()
    End Sub

    ''' <summary>
    ''' リストエントリデータ作成
    ''' </summary>
    ''' <param name="d"></param>
    ''' <returns></returns>
    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As FCLib.cComboData
        Dim d2 As cデータ_主治医意見書 = d
        ' Entry text is the number padded to two digits, then a full-width space, then the
        ' Japanese-era date; for example 3 gives "03" and 12 gives "12". The value is 更新キー, which
        ' the base uses to find the record.
        Return New FCLib.cComboData($"{Format(d2.作成番号, "0#")}　{fc.d日付関係.和暦YMD(d2.記入年月日)}", d2.更新キー)
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)

        ' Of all the parameters, only the new date is used; it becomes the record's 記入年月日.
        mData.記入年月日 = NewDate

    End Sub


    Public Overrides Sub 利用者リスト更新()
        '個人の計画作成日を更新
        利用者個人_計画書作成日_update(DB_TBL_NAME,
                                "作成番号", "主治医意見書_最新作成番号", "記入年月日", "主治医意見書_最新作成日")
        ' Writes this table's latest 作成番号 and 記入年月日 into the patient's summary columns before the
        ' base refreshes the list.
        MyBase.利用者リスト更新()
    End Sub

    Public Overrides Sub 新規作成時の処理()
        クライアントForm_btn複写Click(Nothing, Nothing)

    End Sub

    Private Sub クライアントForm_切り替えボタン_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        ' isCancel is never set here, so the click always goes ahead; the list check result
        ' reaches the Click handler only through 保存確認.
        Dim isListCancel As Boolean
        カテゴリ別共通リスト_Clicking(isListCancel)
        保存確認 = isListCancel

    End Sub

    Private Sub クライアントForm_切り替えボタン_Click(sender As Object, e As EventArgs)
        ' When the list check asked to stop, the page and button states stay as they were.
        If 保存確認 Then Exit Sub
        Dim btn As MyButton = TryCast(sender, MyButton)

        With クライアントForm
            ' For Each casts every child of the group box to MyButton. The pressed button is
            ' disabled to mark the current page, and every other button is deselected and
            ' re-enabled.
            For Each Mbtn As MyButton In .gb切り替えボタン.Controls
                If Mbtn.Name = btn.Name Then
                    Mbtn.Enabled = False
                Else
                    Mbtn._MyIs選択状態 = False
                    Mbtn.Enabled = True
                End If
            Next


            Dim Pnls() As Panel = New Panel() {.Pnl_基本情報, .Pnl1, .Panel2, .Panel3, .Panel4, .Panel5}

            ' New and Delete are shown only on the basic-info page; every other page hides them.
            Select Case btn.Name
                Case "btn基本情報"
                    .btn新規.Visible = True
                    .btn削除.Visible = True
                    PanelSet(Pnls, "Pnl_基本情報")
                Case "btn1"
                    .btn新規.Visible = False
                    .btn削除.Visible = False
                    PanelSet(Pnls, .Pnl1.Name)

                Case "btn2"
                    .btn新規.Visible = False
                    .btn削除.Visible = False
                    PanelSet(Pnls, .Panel2.Name)

                Case "btn3"
                    .btn新規.Visible = False
                    .btn削除.Visible = False
                    PanelSet(Pnls, .Panel3.Name)

                Case "btn4"
                    .btn新規.Visible = False
                    .btn削除.Visible = False
                    PanelSet(Pnls, .Panel4.Name)

                Case "btn5"
                    .btn新規.Visible = False
                    .btn削除.Visible = False
                    PanelSet(Pnls, .Panel5.Name)

            End Select

        End With

        クライアントForm_Myプログラム開始()

    End Sub

    Private Sub PanelSet(ByRef Pnls() As Panel, PnlName As String)
        ' Only the panel whose name matches is shown, at PnlTop/PnlLeft with height 440; every
        ' other panel is hidden, and a name with no match hides them all.
        For Each Pnl As Panel In Pnls
            If Pnl.Name = PnlName Then
                Pnl.Visible = True
                Pnl.Top = PnlTop
                Pnl.Left = PnlLeft
                Pnl.Height = 440
            Else
                Pnl.Visible = False
            End If
        Next


    End Sub


    Private Sub クライアントForm_btn複写Click(sender As Object, e As EventArgs)
        Dim InfR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        ' The insurance record is looked up as of a fixed far-future date, with False and an empty
        ' string as the other arguments.
        Dim Hoken As cCashHokensyo = InfR.GetHokensyoInf(New DateTime(2099, 12, 31), False, "")

        Dim cCashJigyosyo As cCashJigyosyo = Nothing
        mCashManager.Get_サービス事業所情報_PK_Key(Hoken.JigyosyoNo43_Jno_1 & "_0", cCashJigyosyo)

        With クライアントForm

            ' Overwrites whatever was typed with the patient's cached address, phone and
            ' attending-physician details.
            .zip本人._My郵便番号 = InfR.yubinNo
            .hist都道府県_本人._Myデータ取得または設定 = InfR.JusyoKen
            .hist市区町村_本人._Myデータ取得または設定 = InfR.JusyoSiku
            .txt本人_住所_その他1.Text = InfR.JusyoSonota1
            .txt本人_住所_その他2.Text = InfR.JusyoSonota2
            .tel本人._My電話番号 = InfR.TEL

            .cmb主治医_病院名.Text = InfR.Syujii_ByoinMei

            .txt医師名.Text = InfR.Syujii_Simei

            .zip主治医._My郵便番号 = InfR.Syujii_YubinNo
            .hist都道府県_主治医._Myデータ取得または設定 = InfR.Syujii_JusyoKen
            .hist市区町村_主治医._Myデータ取得または設定 = InfR.Syujii_JusyoSiku
            .txt住所１_主治医.Text = InfR.Syujii_JusyoSonota1
            .tel主治医._My電話番号 = InfR.Syujii_TEL
            .fax主治医._My電話番号 = InfR.Syujii_FAX

        End With

    End Sub

    Private Sub クライアントForm_btn主治医Click(sender As Object, e As EventArgs)
        ' Sets the same physician fields as the copy handler but leaves the patient's address
        ' untouched.
        Dim InfR As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

        With クライアントForm
            '主治医（主治医に複写ボタン）
            .cmb主治医_病院名.Text = InfR.Syujii_ByoinMei
            .txt医師名.Text = InfR.Syujii_Simei
            .zip主治医._My郵便番号 = InfR.Syujii_YubinNo
            .hist都道府県_主治医._Myデータ取得または設定 = InfR.Syujii_JusyoKen
            .hist市区町村_主治医._Myデータ取得または設定 = InfR.Syujii_JusyoSiku
            .txt住所１_主治医.Text = InfR.Syujii_JusyoSonota1
            .tel主治医._My電話番号 = InfR.Syujii_TEL
            .fax主治医._My電話番号 = InfR.Syujii_FAX

        End With
    End Sub

    Private Sub クライアントForm_btn歯科医Click(sender As Object, e As EventArgs)
        Dim 歯科医 As New cデータ_利用者_基本
        歯科医.LoadData("M_利用者_個人", $"[PK_利用者] = '{Replace(mData.FK_利用者, "'", "''")}'")

        With クライアントForm
            .cmb主治医_病院名.Text = 歯科医.歯科医_病院名
            .txt医師名.Text = 歯科医.歯科医_氏名
            .zip主治医._My郵便番号 = 歯科医.歯科医_郵便番号
            .hist都道府県_主治医._Myデータ取得または設定 = 歯科医.歯科医_都道府県
            .hist市区町村_主治医._Myデータ取得または設定 = 歯科医.歯科医_市区町村
            .txt住所１_主治医.Text = 歯科医.歯科医_住所
            .tel主治医._My電話番号 = 歯科医.歯科医_TEL
            .fax主治医._My電話番号 = 歯科医.歯科医_FAX
        End With

    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            ' The masked boxes are cleared here because the base clear step is given only the
            ' bound control list.
            .mtb身長.Clear()
            .mtb体重.Clear()
        End With
        Return MyBase.InvokeClearData()
    End Function

    Public Overrides Sub InvokeData2Screen()
        With クライアントForm
            ' An empty stored value leaves the box as it is, so it keeps whatever InvokeClearData
            ' left in it.
            If mData.身長 <> "" Then
                .mtb身長.Text = mData.身長
            End If
            If mData.体重 <> "" Then
                .mtb体重.Text = mData.体重
            End If

        End With
        MyBase.InvokeData2Screen()
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        With クライアントForm

            ' Copied back into the text boxes before the base save, so the stored height and
            ' weight come from the masked boxes.
            .txt身長.Text = .mtb身長.Text
            .txt体重.Text = .mtb体重.Text

        End With

        Return MyBase.InvokeScreen2Data

    End Function

    Private Sub クライアントForm_RadioButtonクリア(sender As Object, e As EventArgs)
        ' Checking a box does nothing; only unchecking clears its degree.
        If DirectCast(sender, CheckBox).Checked Then Exit Sub

        With クライアントForm
            ' Starts as an empty new Panel, so a name that matches no case clears no radio buttons
            ' on the form.
            Dim Pnl As New Panel
            Select Case DirectCast(sender, CheckBox).Name
                Case .chkその他の皮膚疾患.Name
                    Pnl = .pnl_rbその他の皮膚疾患
                    mData.身体状態_皮膚疾患_程度 = ""
                Case .chk右下肢.Name
                    Pnl = .pnl_rb右下肢
                    mData.身体状態_麻痺_右下肢_程度 = ""
                Case .chk右上肢.Name
                    Pnl = .pnl_rb右上肢
                    mData.身体状態_麻痺_右上肢_程度 = ""
                Case .chk関節拘縮.Name
                    Pnl = .pnl_rb関節拘縮
                    mData.身体状態_関節拘縮_程度 = ""
                Case .chk関節痛.Name
                    Pnl = .pnl_rb関節の痛み
                    mData.身体状態_関節痛み_程度 = ""
                Case .chk筋力低下.Name
                    Pnl = .pnl_rb筋力低下
                    mData.身体状態_筋力低下_程度 = ""
                Case .chk左下肢.Name
                    Pnl = .pnl_rb左下肢
                    mData.身体状態_麻痺_左下肢_程度 = ""
                Case .chk左上肢.Name
                    Pnl = .pnl_rb左上肢
                    mData.身体状態_麻痺_左上肢_程度 = ""
                Case .chk麻痺_その他.Name
                    Pnl = .pnl_rb麻痺その他
                    mData.身体状態_麻痺_その他_程度 = ""
                Case .chk褥瘡.Name
                    Pnl = .pnl_rb褥瘡
                    mData.身体状態_褥瘡_程度 = ""

            End Select

            ' Only the RadioButton children of the chosen panel are unchecked; the matching degree
            ' field in mData was already set to "" above.
            For Each rb As Control In Pnl.Controls
                If TypeOf rb Is RadioButton Then
                    DirectCast(rb, RadioButton).Checked = False
                End If
            Next

        End With

    End Sub

    ''' <summary>Fills iCombo with the hospital names the residents' records hold, once each, sorted.</summary>
    Private Sub make病院名or薬局名リスト(ByVal iCombo As ComboBox)
        ' Each cached patient supplies three hospital names and empty names are skipped; AddRange
        ' appends to the combo without clearing items already in it.
        Dim names As New SortedSet(Of String)
        For Each r As cCashRiyosya In mCashManager.mRiyosya
            If r Is Nothing Then Continue For
            For Each s As String In {r.Syujii_ByoinMei, r.歯科医_病院名, r.医療情報3_病院名}
                If s <> "" Then names.Add(s)
            Next
        Next
        iCombo.Items.AddRange(names.ToArray)
    End Sub

End Class
