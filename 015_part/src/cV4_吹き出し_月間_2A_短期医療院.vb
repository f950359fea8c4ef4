' Drives the monthly pop-up screen for a short-term stay in a care medical facility, mapping the
' shared base class's screen accessors onto the controls of its own form. The constructor
' snapshots which days of the month are booked and the care level for each day, with the recompute
' flag held on so no recalculation runs during setup. 初期表示処理 clears that flag, runs the first
' InvokeScreen2Data and only then attaches the change handlers. From then on, each control, time
' or calendar change reruns InvokeScreen2Data, which checks the inputs and either shows an error
' or rebuilds the schedule through Createサービス種類別スケジュール. f_IsOK_30日超スケジュール算定日 asks the user to
' confirm before the 30-day-over option is kept on actual records.
Imports FCLib

Public Class cV4_吹き出し_月間_2A_短期医療院
    Inherits cV4_吹き出し_画面_共通

    ''' <summary>
    ''' クライアントフォーム
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_2A_短期医療院
    ''' <summary>
    ''' Built in the constructor from the control list, the user info and the incoming schedule; its
    ''' スケジュールデータ is replaced each time InvokeScreen2Data recomputes without an input error.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通


    ''' <summary>
    ''' Copied from the emergency-admission checkbox by InvokeScreen2Data and read back by
    ''' クライアントForm_Setオプション日付 to decide the per-day emergency count.
    ''' </summary>
    Public 対象_Is緊急短期入所受入 As Boolean

    ''' <summary>
    ''' Stays Nothing unless the edition check in the constructor matches, so every reader tests it
    ''' before use.
    ''' </summary>
    Private mCmb摘要理由 As ComboBox

    ''' <summary>
    ''' Re-entrancy guard: while True, InvokeScreen2Data returns at once and the change handlers do
    ''' nothing, so control changes made by the code itself cause no nested recompute.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean


    ''' <summary>
    ''' Care level per day, indexed by day of month 1 to 31; index 0 is never filled.
    ''' </summary>
    Private m要介護度リスト(31) As String

    ''' <summary>
    ''' Booked-day flags indexed 1 to 31 (index 0 unused), passed to 初期表示_共通 and extended by
    ''' Createサービス種類別スケジュール.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    Sub New(ByRef iプランまたは実績 As FCLib.en.プランまたは実績, ByRef iスケジュールデータ As cV4_月間スケジュール2A_短期医療院, ByRef riyosyaInf As cV4_請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        ' Held True until 初期表示処理 so events raised while the form is built do not trigger a
        ' recompute.
        mIsScreen2Dataの処理中 = True

        Me.プランまたは実績 = iプランまたは実績
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        Me.クライアントForm = New f吹き出し_2A_短期医療院
        ' The previous client form is kept in Run.SaveクライアントForm before this form becomes the
        ' current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm

        ' Select Case True takes the first Case whose expression is True; the combo is built only
        ' for the 老健, 特養 or 介護医療院 editions.
        Select Case True
            Case fc.Is老健版 OrElse fc.Is特養版, fc.Is介護医療院版
                mCmb摘要理由 = MakeCombo摘要理由(クライアントForm.cmb居住の種類, iスケジュールデータ.摘要)

        End Select

        mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ)

        'Screen2Dataへ送るデータ作成
        '------------------------------------
        ReDim m提供票日付リスト(31)
        ' With a day list from the caller, its days 1 to 31 are copied and the calendar is
        ' enabled, so the array passed in needs an index of at least 31; otherwise a day counts as
        ' booked when the schedule holds a count above 0 for it under the current plan or actual
        ' mode.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For i日付 = 1 To 31
                m提供票日付リスト(i日付) = i提供票_日付リスト(i日付)
            Next
        Else
            For i日付 = 1 To 31
                If 0 < iスケジュールデータ.Get日付(Me.プランまたは実績, i日付, "") Then
                    m提供票日付リスト(i日付) = True
                End If
            Next
        End If

        'サポート体制の設定
        For i日付 = 1 To 31
            ' The per-day care level is copied now so Createサービス種類別スケジュール can pick the level for
            ' the start day without going back to the insurance data.
            m要介護度リスト(i日付) = riyosyaInf.保険証情報.要介護リスト(i日付)
        Next

    End Sub

    Public Overrides ReadOnly Property 画面_base背景 As System.Windows.Forms.PictureBox
        Get
            Return Me.クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return Me.クライアントForm.picタイトル

        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As Label
        Get
            Return Me.クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return Me.クライアントForm.dateカレンダー
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing because this screen has no start or end time inputs.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Label
        Get
            Return Me.クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return Me.クライアントForm.lbl期間_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return Me.クライアントForm.lbl期間_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return Me.クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As Label
        Get
            Return Me.クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As Label
        Get
            Return Me.クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return Me.クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return Me.クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property

    '--------
    '送迎加算
    '--------
    Public Overrides ReadOnly Property 画面_送迎加算_送迎 As RadioButton
        Get
            Return Me.クライアントForm.radio送迎_送迎
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ As RadioButton
        Get
            Return Me.クライアントForm.radio送迎_迎えのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_送りのみ As RadioButton
        Get
            Return Me.クライアントForm.radio送迎_送りのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_なし As RadioButton
        Get
            Return Me.クライアントForm.radio送迎_なし
        End Get
    End Property

    '----------
    '短期入所関連
    '----------
    Public Overrides ReadOnly Property 画面_短期_療養食加算 As CheckBox
        Get
            Return Me.クライアントForm.chk療養食加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_緊急短期入所受入加算 As CheckBox
        Get
            Return Me.クライアントForm.chk緊急短期入所受入加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認知症緊急対応加算 As CheckBox
        Get
            Return Me.クライアントForm.Chk認知症緊急対応加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算 As CheckBox
        Get
            Return Me.クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property

    '減算指定
    '------------
    Public Overrides ReadOnly Property 画面_減算指定_なし As RadioButton
        Get
            Return Me.クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As RadioButton
        Get
            Return Me.クライアントForm.radio減算_定員超過
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
        Get
            Return Me.クライアントForm.radio減算_職員欠員
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_居住の種類 As ComboBox
        Get
            Return Me.クライアントForm.cmb居住の種類
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制 As CheckBox
        Get
            Return Me.クライアントForm.chkユニットケア体制未整備
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As RadioButton
        Get
            Return Me.クライアントForm.RadioButton5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As RadioButton
        Get
            Return Me.クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員配置加算 As CheckBox
        Get
            Return Me.クライアントForm.CheckBox2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return Me.クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return Me.クライアントForm.Panel5
        End Get
    End Property

    Dim m施設区分 As String

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
        Get
            Return Me.クライアントForm.RadioButton395
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
        Get
            Return Me.クライアントForm.RadioButton394
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
        Get
            Return Me.クライアントForm.RadioButton393
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As RadioButton
        Get
            Return Me.クライアントForm.RadioButton91
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰りショート As CheckBox
        Get
            Return Me.クライアントForm.chk日帰りショート
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_4H未満 As RadioButton
        Get
            Return Me.クライアントForm.RadioButton4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_6H未満 As RadioButton
        Get
            Return Me.クライアントForm.RadioButton3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_日帰り_8H未満 As RadioButton
        Get
            Return Me.クライアントForm.RadioButton1
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing because this monthly screen has no weekday value.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh schedule object from the keys of the current schedule plus the current screen
    ''' and provider settings; the caller's provider cache jjV2 supplies the environment and
    ''' night-shift values.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As cV4_請求_基本

        Dim sc主 As cV4_月間スケジュール2A_短期医療院 = Nothing
        Dim iサポート体制 As String

        Dim sc As cV4_月間スケジュール2A_短期医療院 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール2A_短期医療院)
        ' The care level is taken for the day of the month of the start date, e.g. a start on the
        ' 12th reads entry 12.
        iサポート体制 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        Dim iDate As Integer = fc.d日付関係.日付D_Int(サービス開始日時)

        ' A non-null start date marks its day as booked, so later screen refreshes keep that day.
        If mAdo.isNullDate(サービス開始日時) = False Then
            If 0 < iDate Then
                m提供票日付リスト(iDate) = True
            End If
        End If

        ' Most flags are True when the setting's leading number equals 2, e.g. a value read as 2
        ' becomes True and 1 becomes False; the unit-care flag instead tests for 1, and the
        ' night-shift condition goes through 夜間勤務条件.Is減算型.
        sc主 = New cV4_月間スケジュール2A_短期医療院(
            Me.プランまたは実績,
            sc.strサービス種類,
            True,
            sc.更新キー,
            sc.FK_メイン,
            sc.FK_利用者,
            sc.対象年月,
            jjV2,
            mData.請求_利用者情報.公費リスト,
            Me.カレンダ_日付List,
            iサポート体制,
            Me.加算_短期_居住の種類,
            Me.加算_短期_日帰りショート,
            2 = fc.ToInt(Me.加算_短期_療養食, False),
            Me.加算_短期_送迎,
            2 = fc.ToInt(Me.加算_短期_30日超, False),
            Me.体制加減算_減算指定,
            夜間勤務条件.Is減算型(Me.体制加減算_短期_夜勤職員の勤務条件),
            1 = fc.ToInt(Me.体制加減算_短期_ユニットケア未整備, False),
            Me.体制加減算_サービス提供体制強化,
            2 = fc.ToInt(Me.加算_若年性認知症利用者受入加算, False),
            Me.加算_短期_摘要理由,
            2 = fc.ToInt(Me.加算_短期_緊急短期入所受入加算, False),
            2 = fc.ToInt(jjV2.詳細_短期医療院_療養環境基準_廊下, False),
            2 = fc.ToInt(jjV2.詳細_短期医療院_療養環境基準_療養室, False),
            jjV2.詳細_短期医療院_夜間勤務条件,
            Me.加算_Is認知症緊急対応,
            jjV2.詳細_短期医療院_重度認知症疾患療養体制加算,
            Me.体制加減算_短期_認知症専門ケア加算
        )

        Return sc主
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()

        Dim f施設療養 As f吹き出し_2A_短期医療院 = Me.クライアントForm

        ' Controls are initialised before 初期表示処理 because that routine fills them and then runs the
        ' first recompute.
        Me.InitContorols()

        f施設療養.dateカレンダー.Visible = True

        f施設療養 = Nothing

        Me.初期表示処理()

    End Sub


    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function


    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' 事業所情報_プロパティ_確認
    ''' </summary>
    ''' <param name="iキャッシュ_データ"></param>
    ''' <param name="errItems"></param>
    ''' <returns></returns>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As System.Collections.Generic.List(Of String)) As Boolean
        ' Rebuilds errItems on every call, so the caller always gets a list holding only this
        ' check's messages.
        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim isOk = True
        Dim s項目名 = "減算指定"

        Dim sc As cV4_月間スケジュール2A_短期医療院 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール2A_短期医療院)
        With iキャッシュ_データ

            '送迎
            '-----
            If "1" = Mid(.詳細_短期医療院_送迎体制, 1, 1) Then
                If Me.クライアントForm.radio送迎_迎えのみ.Checked OrElse
                   Me.クライアントForm.radio送迎_送りのみ.Checked OrElse
                   Me.クライアントForm.radio送迎_送迎.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("送迎体制", "対応不可"))
                    isOk = False
                End If
            End If

        End With

        Return isOk
    End Function


    Public Sub 初期表示処理()

        Dim is表示前に事業所クリアー実施 As Boolean
        Dim f施設療養 As f吹き出し_2A_短期医療院 = Me.クライアントForm
        Dim sc As cV4_月間スケジュール2A_短期医療院 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール2A_短期医療院)

        ' Provider defaults such as m施設区分 are applied only when the schedule already names a
        ' provider.
        If sc.FK_事業所 <> "" Then
            Dim jj As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(sc.FK_事業所)
            Me.クライアントForm_事業所選択後のデフォルト値を設定(jj)
        End If

        ' The calendar is limited to the days valid for short stays, with the non-insurance
        ' screen's shared routine deciding which days those are.
        cV4_吹き出し_月間_99_保険外.s_Setショートステイ専用のカレンダー有効日(Me.プランまたは実績, Me.請求_利用者情報, Me.クライアントForm.dateカレンダー)

        ' The emergency checkbox is set from the stored value before the first recompute reads it
        ' back.
        f施設療養.chk緊急短期入所受入加算.Checked = Me.加算_Is緊急短期入所受入加算

        is表示前に事業所クリアー実施 = (4 <= fc.ToInt(sc.Get加減算M_短期系_日帰りショート(), False))

        '-------------------------------------
        '画面に表示開始（表示処理実行）
        '-------------------------------------
        Me.初期表示_共通(Me.m提供票日付リスト)

        ' The flag is cleared only after the common display has run, so this InvokeScreen2Data is
        ' the first real recompute.
        Me.mIsScreen2Dataの処理中 = False
        Me.InvokeScreen2Data() '平成23年1月追加

        ' Handlers are attached last, after the initial values are in place, so setting those
        ' values raised no change events.
        Me.AddHandler_Sub()

        f施設療養 = Nothing

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Deletion needs the base check to pass and then the non-insurance check, which guards
    ''' short-stay days that carry non-insurance charges; if the base check fails the result is
    ''' False.
    ''' </summary>
    Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean

        Dim ret As Boolean
        ret = MyBase.IsOK_削除ボタンによるスケジュール可能()
        If MyBase.IsOK_削除ボタンによるスケジュール可能() Then 'OKなら保険外チェック
            '保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック
            ret = cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(Me.プランまたは実績, Me.請求_利用者情報, Me.画面_dateカレンダー)
            Return ret
        End If
        Return False
    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean 'スケジュール再作成は、事業所変更でも実行の必要あり。　サポート体制　などに影響する


        ' A call made while a recompute or setup is running returns True without doing anything.
        If Me.mIsScreen2Dataの処理中 Then
            Return True
        End If
        Me.mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()


        Dim i施設区分 As String = ""
        Dim i居住の種類 As String = ""
        Dim i日帰りショート As String = ""
        Dim i摘要理由 As String = ""

        Dim is緊急短期入所受入加算 As Boolean

        Dim sc As cV4_月間スケジュール2A_短期医療院 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール2A_短期医療院)

        Dim is看取りターミナルケア As Boolean = False

        'Screen2Dataへ送るデータ作成
        '------------------------------------

        Dim f施設療養 As f吹き出し_2A_短期医療院 = Me.クライアントForm

        ' OK is disabled at the start of each recompute; the error branch below leaves it that
        ' way.
        f施設療養.btnOK.Enabled = False

        ' The reason code is the internal key of the selected combo item, and stays empty when the
        ' combo is absent or has nothing selected.
        If mCmb摘要理由 IsNot Nothing AndAlso mCmb摘要理由.SelectedItem IsNot Nothing Then
            i摘要理由 = CType(mCmb摘要理由.SelectedItem, FCLib.cComboData).内部キー
        End If

        is緊急短期入所受入加算 = f施設療養.chk緊急短期入所受入加算.Checked

        f施設療養 = Nothing

        加算_短期_日帰りショート = "1.非該当"
        ' Day-return short stay and the 30-day-over schedule exclude each other: checking
        ' day-return clears and disables 30-day-over and enables the duration radios; the
        ' 30-day-over handler ignores that change because the flag is set.
        If Me.クライアントForm.chk日帰りショート.Checked Then


            Me.クライアントForm.chk30日超過スケジュール.Enabled = False
            Me.クライアントForm.chk30日超過スケジュール.Checked = False
            Me.クライアントForm.RadioButton4.Enabled = True
            Me.クライアントForm.RadioButton3.Enabled = True
            Me.クライアントForm.RadioButton1.Enabled = True

            ' The code is the hour band followed by the radio's text, e.g. "4." plus the 4-hour
            ' radio's text; with no radio checked it stays "1.非該当".
            If Me.クライアントForm.RadioButton4.Checked = True Then
                加算_短期_日帰りショート = "4." & Me.クライアントForm.RadioButton4.Text
            End If
            If Me.クライアントForm.RadioButton3.Checked = True Then
                加算_短期_日帰りショート = "6." & Me.クライアントForm.RadioButton3.Text
            End If
            If Me.クライアントForm.RadioButton1.Checked = True Then
                加算_短期_日帰りショート = "8." & Me.クライアントForm.RadioButton1.Text
            End If

        Else
            Me.クライアントForm.chk30日超過スケジュール.Enabled = True
            Me.クライアントForm.RadioButton4.Enabled = False
            Me.クライアントForm.RadioButton3.Enabled = False
            Me.クライアントForm.RadioButton1.Enabled = False
        End If

        ' When 30-day-over is checked, day-return is cleared and locked along with its duration
        ' radios.
        If Me.クライアントForm.chk30日超過スケジュール.Checked = True Then
            Me.クライアントForm.chk日帰りショート.Checked = False
            Me.クライアントForm.chk日帰りショート.Enabled = False
            Me.クライアントForm.RadioButton4.Enabled = False
            Me.クライアントForm.RadioButton3.Enabled = False
            Me.クライアントForm.RadioButton1.Enabled = False
        Else
            Me.クライアントForm.chk日帰りショート.Enabled = True
        End If

        '緊急短期入所受入加算
        Me.対象_Is緊急短期入所受入 = is緊急短期入所受入加算
        Me.加算_短期_摘要理由 = i摘要理由

        Dim iコード As String = ""  'ショート期系以外の場合は、空（臨時的に対応ロックをはずしたまま作った場合にエラーになるため）

        ' The service code is reset to empty on every recompute.
        sc.サービスコード = iコード


        '-----------------------------
        'エラーの場合
        '-----------------------------
        Dim エラーMsg As String = ""

        ' An empty reason is an error only when the residence type's leading number is 2.
        If 2 = fc.ToInt(Me.加算_短期_居住の種類, False) AndAlso "" = Me.加算_短期_摘要理由 Then
            エラーMsg = "摘要理由を選択してください　　　　　　　　　　"
        End If

        If Me.クライアントForm.chk日帰りショート.Checked = True Then

            ' With day-return checked but no duration chosen, the code is still "1.非該当", its
            ' number 1 is below 4, and the error is set.
            If 4 <= fc.ToInt(Me.加算_短期_日帰りショート, False) Then
            Else
                エラーMsg = "「特定介護医療院療養病床の場合」を選択してください。"
            End If
        End If

        ' On an error the message is stored on the schedule and shown, the unit count is blanked
        ' and the schedule is not rebuilt.
        If エラーMsg <> "" Then
            sc.ErrMsg = エラーMsg
            With Me.クライアントForm
                .lblMsg.Text = エラーMsg
                .lbl単位数.Text = ""
                .picタイトル.Refresh()
            End With

        Else
            mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
        End If

        sc = Nothing

        ' The flag is cleared on the normal path so later user changes can recompute again.
        Me.mIsScreen2Dataの処理中 = False


        Return True
    End Function

    ''' <summary>
    ''' オプション項目の日付を設定する
    ''' </summary>
    ''' <param name="iプランまたは実績"></param>
    ''' <param name="i日付"></param>
    ''' <param name="i回数"></param>
    ''' <param name="ioスケジュール_データ"></param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Setオプション日付(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal i日付 As System.Int32, ByVal i回数 As Integer, ByVal ioスケジュール_データ As cV4_請求_基本)
        MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)

        With ioスケジュール_データ
            Dim i緊急 As Integer

            i緊急 = 0

            i緊急 = 0

            ' The emergency count is 1 only when the day has a count above 0 and the emergency
            ' flag from the last recompute is on; otherwise 0 is written, which clears any earlier
            ' mark for that day.
            If 0 < i回数 Then i緊急 = CInt(IIf(Me.対象_Is緊急短期入所受入, 1, 0))


            .Set日付(iプランまたは実績, i日付, i緊急, cV4_月間スケジュール2A_短期医療院.Code緊急短期入所受入加算)

        End With

    End Sub


    ''' <summary>
    ''' クライアント画面でのデフォルト設定
    ''' </summary>
    ''' <param name="jjV2">[In]</param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        Me.m施設区分 = jjV2.詳細_短期医療院_施設区分

        ' When the facility category reads as 0, the unit-type category replaces it; otherwise the
        ' unit-type value is appended to it.
        If 0 = fc.ToInt(Me.m施設区分, False) Then
            Me.m施設区分 = jjV2.詳細_短期医療院_施設区分_ユニット型
        Else
            Me.m施設区分 &= jjV2.詳細_短期医療院_施設区分_ユニット型
        End If


        If Me.mIsScreen2Dataの処理中 Then
            Exit Sub
        End If


    End Sub


    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)

        Dim f施設療養 As f吹き出し_2A_短期医療院 = Me.クライアントForm

        ' Changes raised while a recompute or the 30-day check is running are ignored.
        If Me.mIsScreen2Dataの処理中 Then
            Exit Sub
        ElseIf sender.Equals(f施設療養.chk30日超過スケジュール) Then '2020/4追加

            ' Checking 30-day-over sets the flag during the check so that the uncheck on refusal
            ' does not re-enter this handler; the check treats the screen as actual records only
            ' when the current major tab is facility actual management.
            If f施設療養.chk30日超過スケジュール.Checked = True Then
                Me.mIsScreen2Dataの処理中 = True
                If f_IsOK_30日超スケジュール算定日(Run.MajorNo = en.タブボタン_番号.施設実績管理, f施設療養.dateカレンダー._My選択日リスト, Me.請求_利用者情報) = False Then
                    f施設療養.chk30日超過スケジュール.Checked = False
                End If
                Me.mIsScreen2Dataの処理中 = False
            End If

        End If


        f施設療養 = Nothing

        ' After any handled change the schedule is recomputed and the provider list refreshed.
        Me.InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    Private Sub AddHandler_Sub()

        If Me.mCmb摘要理由 IsNot Nothing Then AddHandler Me.mCmb摘要理由.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.chk30日超過スケジュール.CheckedChanged, AddressOf クライアントForm_Value_Changed

    End Sub

    ''' <summary>
    ''' The base handling always runs; the recompute is skipped while the flag is set.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        Me.InvokeScreen2Data()

    End Sub
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        Me.InvokeScreen2Data()

    End Sub


    Private Class Setオプション日付_定義

        Public is回数設定 As Boolean
        Public コード As String

        Sub New(ByVal is設定_有無 As Boolean, ByVal iコード As String)
            is回数設定 = is設定_有無
            コード = iコード
        End Sub

    End Class

    ''' <summary>
    ''' Returns False as soon as the user answers No to any prompt and True otherwise; plan mode
    ''' always returns True without prompting.
    ''' </summary>
    Public Shared Function f_IsOK_30日超スケジュール算定日(ByVal is実績 As Boolean, ByVal i日付List() As Boolean, ByVal i利用者情報 As cV4_請求_利用者情報) As Boolean

        Dim sメッセージ As String

        If is実績 = False Then Return True

        Dim iPXFlag() As Boolean = New Boolean(31) {}

        For Each d月間 As cV4_提供票_月間DB_データ In i利用者情報.DB提供票_月間_リスト
            If d月間.Is短期系 AndAlso d月間.Is加減算M_短期系_30日超え = False Then

                For i日付 = 1 To 31
                    If 0 < d月間.Get日付(FCLib.en.プランまたは実績.実績, i日付, "") Then
                        iPXFlag(i日付) = True
                    End If
                Next

            End If
        Next

        ' {0} is filled with the day number and {1} with the name of the charge that becomes fully
        ' self-paid.
        sメッセージ = "{0}日は「30日超スケジュール」のため{1}が全額自費分となります。" & vbCr & vbCr & "続行しますか？"

        For i日付 = 1 To 31
            ' i日付List must hold indexes up to 31, and each selected day is checked against three
            ' kinds of records, so one day can raise several prompts.
            If i日付List(i日付) Then
                Dim i月末 As Integer = fc.d日付関係.日付D_Int(i利用者情報.請求年月_月末)

                For Each 所定 As cデータ_所定疾患と緊急時_施設療養費 In i利用者情報.DB所定疾患と緊急時_施設療養費_リスト

                    If 0 < 所定.緊急時治療管理_算定開始日 Then
                        ' The emergency-treatment period runs from its start day for its number of
                        ' days, capped at the end of the month, e.g. start 28, 5 days, month end
                        ' 30 gives days 28 to 30.
                        If 所定.緊急時治療管理_算定開始日 <= i日付 AndAlso i日付 <= Math.Min(i月末, 所定.緊急時治療管理_算定開始日 + 所定.緊急時治療管理_算定日数 - 1) Then

                            If MsgBox(String.Format(sメッセージ, i日付, "緊急時治療管理"), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    End If

                Next

                ' Specific-treatment and special-care records match only on their exact charge
                ' day.
                For Each ss As cデータ_特定治療 In i利用者情報.DB特定治療_リスト
                    If ss.算定日 = i日付 Then
                        If MsgBox(String.Format(sメッセージ, i日付, "特定治療"), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.No Then
                            Return False
                        End If
                    End If
                Next
                For Each sr As cデータ_特別療養費 In i利用者情報.DB特別療養費_リスト
                    If sr.算定日 = i日付 Then
                        If MsgBox(String.Format(sメッセージ, i日付, "特別診療費"), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.No Then
                            Return False
                        End If
                    End If
                Next

            End If
        Next

        Return True

    End Function

End Class
