' Backs a popup dialog that edits one weekly care-plan entry and copies it to every weekday the
' user selects. The data class holds the working list of per-weekday records and a template
' record. The controller class maps the form's controls onto its base class, fills the form from
' the first record, and revalidates the input after every change. Once the input is valid, it
' writes the values into the list and the template, then adds or removes records to match the
' weekday buttons. The initialization flag keeps the early control events from running validation
' before the screen has been set up.
Imports FCLib

''' <summary>
''' Holds the working state for one dialog session: the list of per-weekday records and the
''' template, plus the user billing info passed to the constructor.
''' </summary>
Public Class c吹き出し_データ_計画書_共通
    Inherits cデータ_基本
    ''' <summary>
    ''' One record per selected weekday. Records are added and removed as weekday buttons are
    ''' toggled, so the order and count change during the session.
    ''' </summary>
    Private mスケジュールデータ As List(Of c週間DB_計画書)
    ''' <summary>
    ''' The template that new weekday records are built from. It starts as the same object as the
    ''' list's first entry, and it keeps receiving edits even if that entry is later removed from
    ''' the list.
    ''' </summary>
    Public mOrg週間スケジュール As c週間DB_計画書

    Private m請求_利用者情報 As c請求_利用者情報
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Property スケジュールデータ As List(Of c週間DB_計画書)
        Get
            Return mスケジュールデータ
        End Get
        Set(value As List(Of c週間DB_計画書))
            mスケジュールデータ = value
        End Set
    End Property

    Public ReadOnly Property 請求_利用者情報 As c請求_利用者情報
        Get
            Return m請求_利用者情報
        End Get
    End Property

    ''' <summary>
    ''' The list starts with the single record passed in, and that same reference becomes the
    ''' template, so early edits through either one are shared.
    ''' </summary>
    Sub New(ByVal itemList As List(Of cItemData), ByRef i請求_利用者情報 As c請求_利用者情報,
            ByRef iスケジュールデータ As c週間DB_計画書)
        MyBase.New(itemList, "")
        mスケジュールデータ = New List(Of c週間DB_計画書)
        スケジュールデータ.Add(iスケジュールデータ)
        mOrg週間スケジュール = iスケジュールデータ

        m請求_利用者情報 = i請求_利用者情報

    End Sub
End Class

''' <summary>
''' 利用票　利用者別　サービス事業所メニュー
''' </summary>
''' <remarks></remarks>
Public Class c吹き出し_画面_計画書_クライアント
    Inherits c吹き出し_画面_計画書_共通

    Public WithEvents クライアントForm As f吹き出し_計画書_共通
    Public mData As c吹き出し_データ_計画書_共通
    Private mIs初期化中 As Boolean

    ''' <summary>
    ''' The order matters here: the form must exist before handlers are attached and before the base
    ''' class builds its control list, and the data object needs that list.
    ''' </summary>
    Sub New(ByRef iスケジュールデータ As c週間DB_計画書,
            ByRef riyosyaInf As c請求_利用者情報)
        ' Stays True until the end of 初期表示処理, so the events raised while controls are being filled
        ' are ignored.
        mIs初期化中 = True
        Dim debugInf As String = ""
        ' The log text is built only when a record is given. Mid(...,1,2) takes the type code and
        ' Mid(...,4) takes the text after it, e.g. "99.xyz" gives "99" and "xyz".
        If iスケジュールデータ IsNot Nothing Then
            debugInf = String.Format("種類={0} 曜日={1} {2} - {3} 名称={4}",
                                     Mid(iスケジュールデータ.対象_サービス種類, 1, 2),
                                     iスケジュールデータ.対象_曜日,
                                     fc.d日付関係.H時M分(iスケジュールデータ.サービス開始日時, False),
                                     fc.d日付関係.H時M分(iスケジュールデータ.サービス終了日時, False),
                                     Mid(iスケジュールデータ.対象_サービス種類, 4))
        End If
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ Enter　▽▽▽▽▽▽▽▽▽▽▽" & debugInf)
        クライアントForm = New f吹き出し_計画書_共通
        ' Keeps the previously active client form in Run.SaveクライアントForm before this dialog
        ' replaces it as the current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
        mData = New c吹き出し_データ_計画書_共通(itemList, riyosyaInf, iスケジュールデータ)
    End Sub

#Region "Formコントール取得(オーバライド)"
    Public Overrides ReadOnly Property 画面_base背景 As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_radioサービス区分_身体 As RadioButton
        Get
            Return クライアントForm.radioサービス区分_身体
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_radioサービス区分_乗降 As RadioButton
        Get
            Return クライアントForm.radioサービス区分_乗降
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_hist保険外サービス_名称 As MyHistoryCombo
        Get
            Return クライアントForm.hist保険外サービス_名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl保険外サービス_名称 As Label
        Get
            Return クライアントForm.Label1
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The index selects a position in the record list, not a weekday number, so valid values run
    ''' from 0 to the list count minus 1.
    ''' </summary>
    Default Public Overrides ReadOnly Property 週間データ用_曜日(ByVal n曜日 As Integer) As String
        Get
            Return mData.スケジュールデータ(n曜日).対象_曜日
        End Get
    End Property

    ''' <summary>
    ''' 吹き出し起動時の表示と
    ''' 吹き出し起動後のサービス種類変更での表示前に呼ばれる.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As List(Of c週間DB_計画書)

        ' The dates and the office cache are ignored. The caller always gets the dialog's own live
        ' list, not a new schedule.
        Return mData.スケジュールデータ
    End Function

    ''' <summary>
    ''' The controls are initialized before 初期表示処理 runs, and that method is what finally clears the
    ''' initialization flag.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            Me.InitControls_週間()
            .lblMsg.Text = "保険外サービスを指定してください"
        End With
        Me.初期表示処理()
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Always accepts. The real gating is done by enabling or disabling btnOK in InvokeScreen2Data.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Fills the form from the first list record according to its service type. Type 11 shows the
    ''' visit-care category radios, and type 99 shows the free-text non-insured service name. It
    ''' then runs the first validation pass.
    ''' </summary>
    Public Sub 初期表示処理()
        With クライアントForm
            PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (初期表示処理) Enter　▽▽▽▽▽▽▽▽▽▽▽")

            Me.初期表示_共通()

            '----------------------------------------------
            'ここからサービス種類別の初期表示
            '----------------------------------------------
            Dim iスケジュール As c週間DB_計画書 = mData.スケジュールデータ(0)
            ' The numeric service type drives every branch below; 11 and 99 are the only values
            ' treated specially.
            Dim サービス種類 As Integer = fc.ToInt(iスケジュール.対象_サービス種類, False)
            .lblサービス種類タイトル.Text = "週間計画項目"

            .picタイトル.BackColor = PropIni_.SS_FaceColor(サービス種類, en.定義_透明度.不透明)

            If サービス種類 <> 11 Then

                .grp訪問介護.Visible = False
            Else
                ' The first character of the stored category chooses the radio, so "1..." checks
                ' 身体 and "2..." checks 乗降. Any other value leaves both unchecked, and validation
                ' then asks for a choice.
                .radioサービス区分_身体.Checked = ("1" = Mid(iスケジュール.対象_11_介護内容区分, 1, 1))
                .radioサービス区分_乗降.Checked = ("2" = Mid(iスケジュール.対象_11_介護内容区分, 1, 1))
            End If
            PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期表示　Step 04")

            ' For insured types, the name combo is shown only when the debug setting is on, and it
            ' then edits the office name rather than a service name.
            If サービス種類 <> 99 Then
                If PropIni.IsDebug_週間プランから週間計画 Then
                    'デバッグ中は表示します.
                    .grp保険外サービス.Visible = True
                    With .hist保険外サービス_名称
                        ._Myデータ読込み("週間サービス計画書_サービス事業所名")
                        ._MyMax漢字文字数 = 50
                        ._Myデータ取得または設定 = iスケジュール.対象_サービス事業所名
                    End With
                    .Label1.Text = "サービス事業所名"
                Else
                    'デバッグ中は露出させません.
                    .grp保険外サービス.Visible = False
                End If
            Else

                .grp保険外サービス.Visible = True

                ' For type 99, the name is stored after the "99." prefix in the type string, so
                ' Mid(...,4) recovers it; "99.掃除" shows "掃除".
                .hist保険外サービス_名称._Myデータ取得または設定 = Mid(iスケジュール.対象_サービス種類, 4)
            End If

            'サービス事業所名 を作る.
            Me.make種類別サービス事業所List(サービス種類)


            ' The flag is cleared before the first validation call; otherwise InvokeScreen2Data
            ' would return at once and leave OK in its initial state.
            mIs初期化中 = False
            InvokeScreen2Data()

        End With
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (初期表示処理) Exit　△△△△△△△△△△△" & Make週間計画書ログInf())
    End Sub

    ''' <summary>
    ''' サービス事業所をサービス種類毎にコンボボックスにセット
    ''' </summary>
    ''' <param name="syurui"></param>
    ''' <remarks></remarks>
    Private Sub make種類別サービス事業所List(ByVal syurui As Integer)

        If syurui = 99 Then
            Exit Sub
        End If

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (make種類別サービス事業所)　Enter")

        Dim strList() As String = New String() {}
        Dim jjV2 As cCashJigyosyo

        For Each jjV2 In mCashManager.mJigyosyoJoho_V2
            If jjV2 Is Nothing Then Continue For
            If jjV2.GetTantoService(syurui) = True Then
                ' The array starts empty with UBound -1, so the first match resizes it to one
                ' element at index 0, and each later match adds one slot.
                ReDim Preserve strList(UBound(strList) + 1)
                strList(UBound(strList)) = jjV2.GetKobetuMeisyo(syurui)
            End If
        Next


        クライアントForm.hist保険外サービス_名称._Myデータリスト作成(strList)

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (make種類別サービス事業所)　Exit")

    End Sub

#Region "Screen2Data"

    ''' <summary>
    ''' Reads the form, validates it, and sets btnOK and lblMsg to match. Only when OK is enabled
    ''' does it write the input back into the records and sync the list with the weekday buttons.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIs初期化中 = True Then Return True
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (Screen2Data)　Enter")
        MyBase.InvokeScreen2Data()

        With クライアントForm
            Dim 介護内容区分 As String = ""
            If .radioサービス区分_身体.Checked = True Then
                介護内容区分 = "1.身体・生活"
            End If
            If .radioサービス区分_乗降.Checked = True Then
                介護内容区分 = "2.通院乗降"
            End If
            Dim 保険外サービス名称 As String = .hist保険外サービス_名称._Myデータ取得または設定
            Dim サービス開始日時 As Date
            Dim サービス終了日時 As Date
            サービス開始日時 = Nothing
            サービス終了日時 = Nothing
            ' Times are placed on a fixed date so that only the hour and minute matter when they
            ' are compared and stored.
            If DateJpModule.IsDate(.time開始時間.Text) Then
                サービス開始日時 = DateJp.CDate("2099-01-01 " & fc.d日付関係.時間HM(DateJp.CDate(.time開始時間.Text), False))
            End If
            ' The end time is read only while its control is visible; otherwise it stays a null
            ' date unless the type-11 rule below supplies it.
            If .time終了時間.Visible = True AndAlso DateJpModule.IsDate(.time終了時間.Text) Then
                サービス終了日時 = DateJp.CDate("2099-01-01 " & fc.d日付関係.時間HM(DateJp.CDate(.time終了時間.Text), False))
                ' An end time earlier than the start time is taken as crossing midnight. For
                ' example, a start of 22:00 and an end of 01:00 give an end of 2099-01-02 01:00.
                If .time終了時間.Text < .time開始時間.Text Then
                    サービス終了日時 = DateAdd(DateInterval.Hour, 24, サービス終了日時)
                End If
            End If

            Dim ifirstスケジュール As c週間DB_計画書 = mData.mOrg週間スケジュール

            Dim サービス種類 As Integer = fc.ToInt(ifirstスケジュール.対象_サービス種類, False)

            ' For a visit-care 乗降 entry the end is always start plus 30 minutes, replacing any
            ' typed end: a start of 09:15 gives an end of 09:45.
            If (サービス種類 = 11 AndAlso .radioサービス区分_乗降.Checked = True) Then
                If mAdo.isNullDate(サービス開始日時) = False Then
                    サービス終了日時 = DateAdd(DateInterval.Minute, 30, サービス開始日時)
                End If
            End If

            .lblMsg.Text = ""
            ' OK starts disabled and is turned on only by a branch that passes every check.
            .btnOK.Enabled = False

            If mAdo.isNullDate(サービス開始日時) OrElse mAdo.isNullDate(サービス終了日時) Then
                If mAdo.isNullDate(サービス開始日時) Then
                    .lblMsg.Text = "開始時間を入力してください"
                Else
                    .lblMsg.Text = "終了時間を入力してください"
                End If

            Else
                If サービス種類 = 99 Then
                    If ("" = 保険外サービス名称) Then
                        .lblMsg.Text = "保険外サービス名称を入力してください"

                    Else
                        .btnOK.Enabled = True
                    End If
                Else
                    If サービス種類 = 11 AndAlso ("" = 介護内容区分) Then
                        .lblMsg.Text = "訪問介護の区分を選択してください"

                    Else
                        .btnOK.Enabled = True
                    End If
                End If
            End If

            '曜日選択のチェック
            Dim is曜日選択あり As Boolean = False
            Dim wbtn As Integer
            For wbtn = 1 To 7
                If Me.画面_曜日ボタン(wbtn)._MyIs選択状態 Then
                    is曜日選択あり = True
                    Exit For
                End If
            Next
            ' The weekday check runs last, so its message replaces any earlier one, and it can
            ' disable an OK that the time and name checks had allowed.
            If is曜日選択あり = False Then
                .lblMsg.Text = "曜日を選択してください"
                .btnOK.Enabled = False
            End If

            If .btnOK.Enabled = False Then
                '何もしない.
            Else
                '吹き出し入力をデータに反映する.
                Dim スケジュールdat As c週間DB_計画書
                ' Every record in the list gets the same times, category and name; records differ
                ' only in weekday.
                For Each スケジュールdat In mData.スケジュールデータ
                    Dim スケジュール As c週間DB_計画書 = スケジュールdat
                    スケジュール.対象_11_介護内容区分 = 介護内容区分
                    スケジュール.サービス開始日時 = サービス開始日時
                    スケジュール.サービス終了日時 = サービス終了日時

                    If (サービス種類 = 99) Then
                        If "" <> 保険外サービス名称 Then
                            スケジュール.対象_サービス種類 = "99." & 保険外サービス名称
                        End If
                    ElseIf PropIni.IsDebug_週間プランから週間計画 Then
                        スケジュール.対象_サービス事業所名 = 保険外サービス名称
                    End If
                Next
                ' The template gets the same values, even after its own weekday has been removed.
                With mData.mOrg週間スケジュール
                    .対象_11_介護内容区分 = 介護内容区分
                    .サービス開始日時 = サービス開始日時
                    .サービス終了日時 = サービス終了日時
                    If (サービス種類 = 99) Then
                        If "" <> 保険外サービス名称 Then .対象_サービス種類 = "99." & 保険外サービス名称
                    ElseIf PropIni.IsDebug_週間プランから週間計画 Then
                        .対象_サービス事業所名 = 保険外サービス名称
                    End If
                End With
                ' ここからは 曜日選択属性だけ変える.
                Dim ibtn As Integer
                ' Syncs the list with the seven buttons. A selected day missing from the list is
                ' added; an unselected day that is in the list is removed. Weekdays are matched on
                ' the first character of 対象_曜日 against the button text.
                For ibtn = 1 To 7


                    Dim new週間DB_訪問介護_利用票 As c週間DB_計画書 = Nothing
                    If 画面_曜日ボタン(ibtn)._MyIs選択状態 = True Then
                        '選択状態にあるものが選択リストになかったら
                        '追加.
                        Dim iスケジュール As c週間DB_計画書
                        ' A record with an empty weekday is reused as the slot for a new day
                        ' before any new record is created.
                        For Each iスケジュール In mData.スケジュールデータ
                            If "" = iスケジュール.対象_曜日 Then
                                new週間DB_訪問介護_利用票 = iスケジュール
                                Exit For
                            End If
                        Next

                        Dim isWeekLock As Boolean = False
                        For Each iスケジュール In mData.スケジュールデータ
                            If 画面_曜日ボタン(ibtn)._My文字列 = Mid(iスケジュール.対象_曜日, 1, 1) Then
                                isWeekLock = True
                                Exit For
                            End If
                        Next

                        If isWeekLock = True Then
                            '既にあるものなので何もしない.
                        Else

                            ' The new record is filled by passing the template to Clone and then
                            ' given the button's weekday, e.g. "月" becomes "月曜日".
                            If new週間DB_訪問介護_利用票 IsNot Nothing Then
                                new週間DB_訪問介護_利用票.Clone(mData.mOrg週間スケジュール)
                                new週間DB_訪問介護_利用票.対象_曜日 = 画面_曜日ボタン(ibtn)._My文字列 & "曜日"
                            Else
                                new週間DB_訪問介護_利用票 = New c週間DB_計画書
                                new週間DB_訪問介護_利用票.Clone(mData.mOrg週間スケジュール)
                                new週間DB_訪問介護_利用票.対象_曜日 = 画面_曜日ボタン(ibtn)._My文字列 & "曜日"
                                mData.スケジュールデータ.Add(new週間DB_訪問介護_利用票)
                            End If

                        End If

                    Else
                        'iNoにあたるものを削除.
                        Dim iスケジュール As c週間DB_計画書
                        For Each iスケジュール In mData.スケジュールデータ
                            If 画面_曜日ボタン(ibtn)._My文字列 = Mid(iスケジュール.対象_曜日, 1, 1) Then
                                ' Exit For must follow Remove, because continuing a For Each over
                                ' a list that has just changed would throw.
                                mData.スケジュールデータ.Remove(iスケジュール)
                                Exit For
                            End If
                        Next

                    End If

                Next
            End If

        End With

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (Screen2Data)　Exit OK:" & 画面_OK_ボタン.Enabled.ToString)
        Return True
    End Function

#End Region


    ''' <summary>
    ''' Handles changes to the inputs wired in AddHandler_Sub. OK is disabled first so that a stale
    ''' enabled state cannot remain while InvokeScreen2Data recomputes it.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        If mIs初期化中 = True Then Exit Sub
        With クライアントForm
            .btnOK.Enabled = False
        End With
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ ValueChanged " & ctlInf(sender))
        InvokeScreen2Data()
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ ValueChanged <Exit> " & Make週間計画書ログInf())
    End Sub
    ''' <summary>
    ''' Builds a log description of the control that raised an event. The DirectCast requires sender
    ''' to be a Control.
    ''' </summary>
    Private ReadOnly Property ctlInf(ByVal sender As Object) As String
        Get
            Dim ctl As Control = DirectCast(sender, Control)
            Dim rtn As String
            Dim rtnObject As Object = ctl
            If TypeOf (rtnObject) Is MyTime Then
                rtn = ctl.Name & " <MyTime> 値[" & DirectCast(rtnObject, MyTime).Text & "]"
            ElseIf TypeOf (rtnObject) Is RadioButton Then
                rtn = ctl.Name & " <RadioButton> 値[" & DirectCast(ctl, RadioButton).Checked.ToString & "]"
            ElseIf TypeOf (rtnObject) Is ComboBox Then
                ' A combo whose selected item is Nothing is logged as "NS"; otherwise its 内部キー is
                ' logged.
                Dim comboData As cComboData = DirectCast(DirectCast(ctl, ComboBox).SelectedItem, cComboData)
                Dim valStr As String = " <MyHistCombo> 値["
                If comboData Is Nothing Then
                    valStr &= "NS"
                Else
                    valStr &= comboData.内部キー
                End If
                rtn = ctl.Name & valStr & "]"

            Else
                rtn = ctl.Name & "?不明なコントロール " & sender.ToString
            End If
            Return rtn
        End Get
    End Property

    ''' <summary>
    ''' All five inputs share one handler, so any edit triggers a full revalidation. Shown is used
    ''' only for logging.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.time開始時間.TextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.time終了時間.TextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radioサービス区分_身体.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radioサービス区分_乗降.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.hist保険外サービス_名称._MyTextChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.Shown, AddressOf クライアントForm_Form表示完了
    End Sub
    Private Sub クライアントForm_Form表示完了(sender As Object, e As EventArgs)
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ フォーム表示完了<FormShown)")
    End Sub

    ''' <summary>
    ''' The base handler runs first, and revalidation is skipped while the initialization flag is
    ''' set.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 時間Text Changed 値[" & DirectCast(sender, TextBox).Text & "]")
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If mIs初期化中 = True Then Exit Sub
        InvokeScreen2Data()
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 時間Text <Exit> " & Make週間計画書ログInf())
    End Sub

    ''' <summary>
    ''' Left empty, so isCancel is never changed here and neither category-list event has any effect
    ''' in this dialog.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)

    End Sub

End Class
