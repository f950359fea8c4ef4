' Edits one month of preventive day-rehabilitation service in a pop-up form and turns the form's
' state into a rebuilt schedule with a unit count. The overridden 画面_ properties hand the shared
' base class the controls on this form. Defaults come from the cached facility record, and the
' four add-on checkboxes are copied into public flags that later build per-service schedules and
' per-day add-on counts. mIsScreen2Dataの処理中 starts True, so control events do nothing while the
' form is filled. The constructor wires handlers and builds mData; クライアントForm_Myプログラム開始 then fills
' the form, clears the flag and runs the first InvokeScreen2Data.
Option Strict Off
Option Explicit On

Imports FCLib.Pub

''' <summary>
''' 月間版：予防通所リハビリテーション
''' </summary>
Public Class cV4_吹き出し_月間_66_予防通所リハ
    Inherits cV4_吹き出し_画面_共通

    ''' <summary>
    ''' クライアント（表示)フォーム
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_66_予防通所リハ

    ''' <summary>
    ''' Holds the control list, user info and schedule being edited; InvokeScreen2Data replaces its
    ''' スケジュールデータ with a freshly rebuilt schedule on every recalculation.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通
    '-------------------------------------------------------
    Public 対象_運動器機能向上加算 As Boolean
    ''' <summary>
    ''' These flags and 対象_運動器機能向上加算 above are copied from the form's checkboxes in
    ''' InvokeScreen2Data. Createサービス種類別スケジュール and クライアントForm_Setオプション日付 read them, so they only
    ''' match the form after a recalculation has run.
    ''' </summary>
    Public 対象_栄養改善加算 As Boolean
    Public 対象_予防口腔機能向上加算 As Boolean
    Public 対象_事業所評価加算 As Boolean

    ''' <summary>
    ''' Care level per day of month, indexed 1 to 31 by day number and filled in the constructor;
    ''' index 0 is never written.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Per-day flags for the provision sheet, sized to 0..31 in the constructor so a day number is
    ''' used directly as the index.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True so the events raised while 初期表示処理 fills the controls are ignored. It is also the
    ''' re-entrancy guard for InvokeScreen2Data, which sets it for the length of a recalculation.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    '事業所情報からの初期値（デフォルト値)
    '-------------------------------------------------------
    Private m開始時間_デフォルト値 As DateTime
    ''' <summary>
    ''' Start and end time defaults from the facility record; set事業所情報からの初期値 writes them to the time
    ''' boxes only when they are not null dates.
    ''' </summary>
    Private m終了時間_デフォルト値 As DateTime
    ''' <summary>
    ''' Start/end pairs for provision units 1 to 3, applied to the time boxes when the matching unit
    ''' radio button changes.
    ''' </summary>
    Private m単位1_提供時間_開始_デフォルト値 As DateTime
    Private m単位1_提供時間_終了_デフォルト値 As DateTime
    Private m単位2_提供時間_開始_デフォルト値 As DateTime
    Private m単位2_提供時間_終了_デフォルト値 As DateTime
    Private m単位3_提供時間_開始_デフォルト値 As DateTime
    Private m単位3_提供時間_終了_デフォルト値 As DateTime

    ''' <summary>
    ''' Facility reduction setting. Its text and first character choose the reduction radio in
    ''' set事業所情報からの初期値, and a first character other than "1" makes a warning appear when なし is
    ''' chosen.
    ''' </summary>
    Private m減算区分_デフォルト値 As String
    ''' <summary>
    ''' Add-on defaults from the facility record; a first character of "2" means the checkbox is
    ''' expected to be on, both for initial values and for the mismatch warnings in
    ''' クライアントForm_Value_Changed.
    ''' </summary>
    Private m運動器機能向上_デフォルト値 As String
    Private m栄養改善加算_デフォルト値 As String
    Private m口腔機能向上加算_デフォルト値 As String
    Private m事業所評価加算_デフォルト値 As String


    '-------------------------------------------------------

    Public Sub New(ByRef iプランまたは実績 As en.プランまたは実績, ByRef iスケジュールデータ As cV4_月間スケジュール66_予防通所リハ, _
        ByRef riyosyaInf As cV4_請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)

        ' The new form is created and its handlers are attached before mData exists. This is
        ' harmless because mIsScreen2Dataの処理中 is still True, so any event fired during setup
        ' returns early.
        Me.プランまたは実績 = iプランまたは実績
        '2019.8.29 夏季調査対応
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_66_予防通所リハ

        ' The form currently held in Run.クライアントForm is kept in Run.SaveクライアントForm before this form
        ' takes its place.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()

        ' The base class builds the control list from the 画面_ properties below, so those
        ' properties must return this form's controls by this point.
        Dim list = MyBase.CreateControlList()
        mData = New cV4_吹き出し_データ_共通(list, riyosyaInf, iスケジュールデータ)

        ' Index 0 is left False; days 1 to 31 map to indices 1 to 31.
        ReDim m提供票日付リスト(31)
        ' A caller-supplied list enables the calendar and is copied as is, so it needs at least 32
        ' elements. Without one, a day is marked only when the schedule holds a positive count for
        ' it under the current plan-or-actual mode.
        If i提供票_日付リスト Is Nothing = False Then
            クライアントForm.dateカレンダー.Enabled = True
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        Else
            For i As Integer = 1 To 31
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, i, "") Then
                    m提供票日付リスト(i) = True
                End If
            Next
        End If
        ' Copies the insurance card's care level for each day, so that one service can be priced
        ' at the level in force on its own day.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next
        Return
    End Sub
    ''' <summary>
    ''' Each 画面_ override below returns the matching control on クライアントForm, which is how the shared
    ''' base code reaches this particular form.
    ''' </summary>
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
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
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
    ''' <summary>
    ''' This screen supplies no start-date or end-date panel; both properties return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property

    ''' <summary>
    ''' 画面の事業所名称ラベル
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As Label
        Get
            Return クライアントForm.lbl事業所名称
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
    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月 As RadioButton
        Get
            Return クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_日割り As RadioButton
        Get
            Return クライアントForm.radio給付単位_日割り
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_開始日 As ComboBox
        Get
            Return クライアントForm.cmb日割_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_終了日 As ComboBox
        Get
            Return クライアントForm.cmb日割_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl日割_期間 As Label
        Get
            Return クライアントForm.lbl日割り期間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算 As CheckBox
        Get
            Return (クライアントForm.chk若年性認知症ケア加算)
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_なし As RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    ''' <summary>
    ''' The service-provision-strengthening options map to generically named controls: なし is
    ''' RadioButton395, Ⅰ is RadioButton394 and Ⅱ is RadioButton393. Keep this mapping if the form
    ''' is redesigned.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property

    ''' <summary>
    ''' The facility service-area panel and the mountainous-area user checkbox are the form's Panel5
    ''' and CheckBox4.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域利用者 As CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property

#Region "週間データを使うメソッド達"

    ''' <summary>
    ''' This is the monthly screen, so no weekday is supplied.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

#End Region


    ''' <summary>
    ''' スケジュールの移し替え（フォームからスケジュールデータにセットされたものを更に移し替え）
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As DateTime _
                                                               , ByVal サービス終了日時 As DateTime _
                                                               , ByVal jjV2 As cCashJigyosyo _
                                                               ) As cV4_請求_基本
        ' Builds a new schedule object for a single service occurrence. It copies keys, month,
        ' public-funding list and per-diem period from the current schedule, and takes the times
        ' from the given start and end.
        Dim sク As cV4_月間スケジュール66_予防通所リハ = Nothing
        Dim s As cV4_月間スケジュール66_予防通所リハ
        Dim 要介護状態区分 As String

        s = CType(mData.スケジュールデータ, cV4_月間スケジュール66_予防通所リハ)

        要介護状態区分 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
        ' The four public add-on flags and the current strengthening setting are passed through.
        ' The last argument is True only when 加算_若年性認知症利用者受入加算, as returned by fc.ToInt, equals 2.
        sク = New cV4_月間スケジュール66_予防通所リハ(プランまたは実績, fc.ToInt(s.サービス種類, False), True, s.更新キー, s.FK_メイン, s.FK_利用者, s.対象年月, jjV2, _
                                                mData.請求_利用者情報.公費リスト, s.対象_月単位_日割期間_開始, s.対象_月単位_日割期間_終了, _
                                                fc.d日付関係.日付D_Int(サービス開始日時), fc.d日付関係.時間HM(サービス開始日時, False), fc.d日付関係.時間HM(サービス終了日時, False), _
                                                要介護状態区分, _
                                                s.対象_XX_減算指定, _
                                                対象_運動器機能向上加算, 対象_栄養改善加算, 対象_予防口腔機能向上加算, 対象_事業所評価加算, False _
                                                , 体制加減算_サービス提供体制強化 _
                                                , 2 = fc.ToInt(加算_若年性認知症利用者受入加算, False) _
                                                )
        Return sク
    End Function


    ''' <summary>
    ''' Order matters: InitContorols prepares the controls before 初期表示処理 loads the values and runs
    ''' the first recalculation.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()

            .dateカレンダー.Visible = True
        End With
        初期表示処理()
        Return
    End Sub

    ''' <summary>
    ''' Drops this object's reference to the form.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
        Return
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Returns True whatever isNew is.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        '2007/09/13
        '入力済み確認は事業所情報が設定されているか、で確認している
        Return True
    End Function

    ''' <summary>
    ''' Checks each of the four add-ons against the facility record. When the record's setting
    ''' starts with "1" and the box is checked, a message is added and the result becomes False. The
    ''' checks keep running after a failure, so all conflicts are collected. errItems is always
    ''' replaced with a new list.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ Is Nothing = False, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim retOK As Boolean = True

        Dim ctrl_flg As String
        ctrl_flg = "減算指定"

        With CType(mData.スケジュールデータ, cV4_月間スケジュール66_予防通所リハ)
            With iキャッシュ_データ
                If "1" = Mid(.詳細_介護予防通所リハ_運動器機能, 1, 1) Then
                    If クライアントForm.chk運動器機能向上加算.Checked Then
                        errItems.Add(Me.Edit事業所プロパティMsg("運動器機能向上加算", "なし"))
                        retOK = False
                    End If
                End If
                If "1" = Mid(.詳細_介護予防通所リハ_栄養改善体制, 1, 1) Then
                    If クライアントForm.chk栄養改善加算.Checked Then
                        errItems.Add(Me.Edit事業所プロパティMsg("栄養改善体制加算", "なし"))
                        retOK = False
                    End If
                End If
                If "1" = Mid(.詳細_介護予防通所リハ_口腔機能, 1, 1) Then
                    If クライアントForm.chk口腔機能向上加算.Checked Then
                        errItems.Add(Me.Edit事業所プロパティMsg("口腔機能向上加算", "なし"))
                        retOK = False
                    End If
                End If
                If "1" = Mid(.詳細_介護予防通所リハ_事業所評価, 1, 1) Then
                    If クライアントForm.chk事業所評価加算.Checked Then
                        errItems.Add(Me.Edit事業所プロパティMsg("事業所評価加算", "なし"))
                        retOK = False
                    End If
                End If

            End With
        End With

        Return retOK
    End Function

#Region " 初期値表示 "


    ''' <summary>
    ''' データはFormへDisplayMessage設定済み
    ''' </summary>
    Public Sub 初期表示処理()
        ' Loads the saved schedule onto the form. When a facility is set, its defaults are read
        ' and the matching unit-time radio is chosen from the schedule's times. The flag is still
        ' True at this point, so the facility defaults do not overwrite the saved checkbox values.
        Dim i As Integer

        With クライアントForm

            Dim s As cV4_月間スケジュール66_予防通所リハ = CType(mData.スケジュールデータ, cV4_月間スケジュール66_予防通所リハ)

            If "" <> s.FK_事業所 Then
                Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(s.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
                cV4_吹き出し_月間_16_通所リハ.Set単位別提供時間( _
                    .radio単位1_提供時間, .radio単位2_提供時間, .radio単位3_提供時間, _
                    m単位1_提供時間_開始_デフォルト値, m単位1_提供時間_終了_デフォルト値, _
                    m単位2_提供時間_開始_デフォルト値, m単位2_提供時間_終了_デフォルト値, _
                    m単位3_提供時間_開始_デフォルト値, m単位3_提供時間_終了_デフォルト値, _
                    s.開始時間, s.終了時間)
            End If

            'ここで、基本データ（Form上の全てのコントロールの初期値）をセットする。
            .radio給付単位_１ヶ月.Checked = True

            .radio減算_職員欠員.Checked = s.Is加減算M_職員欠員
            .radio減算_定員超過.Checked = s.Is加減算M_定員超過
            ' なし is checked only when a facility is set and neither reduction applies. With no
            ' facility, all three reduction radios can end up unchecked.
            .radio減算_なし.Checked = ("" <> s.FK_事業所 AndAlso (s.Is加減算M_職員欠員 = False AndAlso s.Is加減算M_定員超過 = False))

            ' Finds the first day marked on the provision sheet. If none is marked, the loop
            ' leaves i at 32.
            i = 0
            For i = 1 To 31
                If Me.m提供票日付リスト(i) = True Then Exit For
            Next

            ' The add-on boxes are read from the schedule for that first day. For example, if day
            ' 5 is the first marked day, day 5's flags are used. When no day is marked (i = 32),
            ' the boxes are then overwritten with facility defaults.
            .chk運動器機能向上加算.Checked = s.Is加減算_運動器機能向上加算(プランまたは実績, i)
            .chk栄養改善加算.Checked = s.Is加減算_栄養改善加算(プランまたは実績, i)
            .chk口腔機能向上加算.Checked = s.Is加減算_予防口腔機能向上加算(プランまたは実績, i)
            .chk事業所評価加算.Checked = s.Is加減算_事業所評価加算(プランまたは実績, i)
            If (31 < i) Then
                set事業所情報からの初期値()
            End If

            'スケジュール表関連
            初期表示_共通(Me.m提供票日付リスト)

            ' The flag is cleared only after every control is set, so the change events raised
            ' above were ignored. One explicit recalculation then builds the schedule from the
            ' completed form.
            mIsScreen2Dataの処理中 = False

            Call InvokeScreen2Data()

        End With
        m事業所リスト.RefreshJigyosyoList()
        Return
    End Sub

    ''' <summary>
    ''' 画面からデータを取得
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Re-entrancy guard. Control changes made during a recalculation raise events that call
        ' back here, and those calls return True at once.
        If mIsScreen2Dataの処理中 Then
            Return True
        Else
            mIsScreen2Dataの処理中 = True
        End If

        MyBase.InvokeScreen2Data()


        Dim sv_開始時間 As String = ""
        Dim sv_終了時間 As String = ""
        Dim ok As Boolean = False
        Dim day_st As Integer = 0
        Dim day_end As Integer = 0
        Dim ctrlTxt As String = ""
        Dim sv_FK_事業所 As String = ""

        Dim サービスコード As String = ""

        With CType(mData.スケジュールデータ, cV4_月間スケジュール66_予防通所リハ)
            Dim chk運動器機能向上加算 As Boolean = False
            Dim chk栄養改善加算 As Boolean = False
            Dim chk口腔機能向上加算 As Boolean = False
            Dim chk事業所評価加算 As Boolean = False

            sv_FK_事業所 = .FK_事業所

            With クライアントForm
                ' The OK button is disabled at the start of each recalculation.
                .btnOK.Enabled = False

                '確認する
                If .radio給付単位_１ヶ月.Checked Then '1回の時、日割する日は０
                    ok = False
                End If
                If .radio給付単位_日割り.Checked Then '日策する日付が１つでも設定されていればその期間
                    ok = True
                    day_st = .cmb日割_開始日.SelectedIndex
                    day_end = .cmb日割_終了日.SelectedIndex
                End If
                chk運動器機能向上加算 = .chk運動器機能向上加算.Checked
                chk栄養改善加算 = .chk栄養改善加算.Checked
                chk口腔機能向上加算 = .chk口腔機能向上加算.Checked
                chk事業所評価加算 = .chk事業所評価加算.Checked

                If DateJpModule.IsDate(.time開始時間.Text) Then
                    sv_開始時間 = 画面_text開始時間.Text
                End If
                If DateJpModule.IsDate(.time終了時間.Text) Then
                    sv_終了時間 = 画面_text終了時間.Text
                End If
            End With

            ' The per-diem period is written back to the schedule before it is rebuilt, so the
            ' rebuild sees the current selection.
            .対象_月単位_日割期間_開始 = day_st
            .対象_月単位_日割期間_終了 = day_end

            'フィールドに設定
            対象_運動器機能向上加算 = chk運動器機能向上加算
            対象_栄養改善加算 = chk栄養改善加算
            対象_予防口腔機能向上加算 = chk口腔機能向上加算
            対象_事業所評価加算 = chk事業所評価加算

            ' The service code on the schedule is reset to an empty string before the rebuild.
            .サービスコード = サービスコード

            '余剰チェック 
            Dim errMsg As String = ""
            ' errMsg is still empty at this test, so control reaches the rebuild in the Else
            ' branch. The other branch would show the message, clear the unit count and repaint
            ' the title.
            If errMsg <> "" Then
                .ErrMsg = errMsg
                With クライアントForm
                    .lblMsg.Text = errMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' The rebuilt schedule replaces the one in mData, so later casts of
                ' mData.スケジュールデータ see the new object.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If

        End With

        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    ''' <summary>
    ''' 時間、単位数
    ''' </summary>
    Public Overrides Sub クライアントForm_Setオプション日付(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, _
                                                            ByVal i回数 As Integer, ByVal ioスケジュール_データ As cV4_請求_基本)
        ' The base class sets the day first. Each add-on code then gets a count of 1 for that day
        ' when i回数 is positive and the flag is set, and 0 otherwise. With i回数 = 2 and 対象_栄養改善加算
        ' True, the nutrition code gets 1, not 2; with i回数 = 0, all four codes are cleared to 0.
        MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)

        Dim s As cV4_請求_基本 = ioスケジュール_データ

        Dim num As Integer
        num = 0
        If 0 < i回数 Then num = IIf(対象_運動器機能向上加算 = True, 1, 0)
        s.Set日付(iプランまたは実績, i日付, num, cV4_月間スケジュール66_予防通所リハ.Code運動器機能向上加算)

        num = 0
        If 0 < i回数 Then num = IIf(対象_栄養改善加算 = True, 1, 0)
        s.Set日付(iプランまたは実績, i日付, num, cV4_月間スケジュール66_予防通所リハ.Code栄養改善加算)

        num = 0
        If 0 < i回数 Then num = IIf(対象_予防口腔機能向上加算 = True, 1, 0)
        s.Set日付(iプランまたは実績, i日付, num, cV4_月間スケジュール66_予防通所リハ.Code予防口腔機能向上加算)

        num = 0
        If 0 < i回数 Then num = IIf(対象_事業所評価加算 = True, 1, 0)
        s.Set日付(iプランまたは実績, i日付, num, cV4_月間スケジュール66_予防通所リハ.Code事業所評価加算)

        Return
    End Sub

#End Region

    ''' <summary>
    ''' 事業所選択後、デフォルト値を設定する
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        Dim s As cV4_月間スケジュール66_予防通所リハ

        ' Copies the facility's default times for the whole visit and for provision units 1 to 3.
        m開始時間_デフォルト値 = jjV2.詳細_介護予防通所リハ_開始時間
        m終了時間_デフォルト値 = jjV2.詳細_介護予防通所リハ_終了時間
        m単位1_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位1_開始時間
        m単位1_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位1_終了時間
        m単位2_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位2_開始時間
        m単位2_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位2_終了時間
        m単位3_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位3_開始時間
        m単位3_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所リハ_単位3_終了時間

        ' The facility's own reduction setting is the first default; the own-facility lookup below
        ' may replace it.
        m減算区分_デフォルト値 = jjV2.詳細_介護予防通所リハ_職員欠員

        With クライアントForm
            ' The reduction radios are re-enabled on every facility selection, so a lock from a
            ' previous facility does not carry over.
            .radio減算_なし.Enabled = True
            .radio減算_職員欠員.Enabled = True
            .radio減算_定員超過.Enabled = True
            s = CType(mData.スケジュールデータ, cV4_月間スケジュール66_予防通所リハ)
            ' Applies only when this service type has an own-facility key and it matches the
            ' selected facility. For weekly mode or a null start or end, the lookup uses the
            ' billing month's first day with is月間 True; otherwise it uses the schedule's start.
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(s.intサービス種類) Then
                If jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(s.intサービス種類) Then
                    Dim 日時 As DateTime = s.サービス開始_日時
                    Dim is月間 As Boolean = False

                    If データ_週間or月間 = en.吹き出し_週間or月間.週間版 OrElse mAdo.isNull_YMD_WeekYMD(s.サービス開始_日時) _
                        OrElse mAdo.isNull_YMD_WeekYMD(s.サービス終了_日時) Then
                        is月間 = True
                        日時 = mData.請求_利用者情報.請求年月_月初
                    End If

                    ' A looked-up value whose first character is not "1" becomes the reduction
                    ' default, and the three radios are disabled. For example, a value starting
                    ' with "2" locks the form, and set事業所情報からの初期値 then checks 職員欠員.
                    If "1" <> Mid(mCashManager.GetJissekiJisyo_Inf_15_16_72(s.intサービス種類, is月間, 日時, Nothing), 1, 1) Then
                        m減算区分_デフォルト値 = mCashManager.GetJissekiJisyo_Inf_15_16_72(s.intサービス種類, is月間, 日時, Nothing)
                        .radio減算_なし.Enabled = False
                        .radio減算_職員欠員.Enabled = False
                        .radio減算_定員超過.Enabled = False
                    End If
                End If
            End If

            m運動器機能向上_デフォルト値 = jjV2.詳細_介護予防通所リハ_運動器機能
            m栄養改善加算_デフォルト値 = jjV2.詳細_介護予防通所リハ_栄養改善体制
            m口腔機能向上加算_デフォルト値 = jjV2.詳細_介護予防通所リハ_口腔機能
            m事業所評価加算_デフォルト値 = jjV2.詳細_介護予防通所リハ_事業所評価


            ' Defaults are pushed to the controls only after initial display. During 初期表示処理 the
            ' flag is True, so the schedule's saved values are kept.
            If mIsScreen2Dataの処理中 Then
            Else
                set事業所情報からの初期値()
            End If
        End With

    End Sub

    Private Sub set事業所情報からの初期値()
        Dim s As cV4_月間スケジュール66_予防通所リハ
        With クライアントForm
            s = CType(mData.スケジュールデータ, cV4_月間スケジュール66_予防通所リハ)

            ' "超過" in the text takes precedence. Otherwise "欠員", or a first character from 2 to 7,
            ' selects 職員欠員; anything else, including an empty string or "1", selects なし.
            If InStr(m減算区分_デフォルト値, "超過") > 0 Then
                .radio減算_定員超過.Checked = True
            ElseIf InStr(m減算区分_デフォルト値, "欠員") > 0 _
                OrElse "2" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "3" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "4" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "5" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "6" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "7" = Mid(m減算区分_デフォルト値, 1, 1) Then
                .radio減算_職員欠員.Checked = True
            Else
                .radio減算_なし.Checked = True
            End If
            ' For the own facility, a box is checked only when the cached initial-value switch for
            ' that add-on is on and the facility setting, as returned by fc.ToInt, is 2. Any other
            ' facility uses the first character of the stored default.
            If "" <> s.FK_事業所 AndAlso s.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(s.intサービス種類) Then
                Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(s.FK_事業所)
                '運動器機能向上加算
                .chk運動器機能向上加算.Checked = (mCashManager.m初期値情報.通所_66_運動器機能向上 AndAlso fc.ToInt(jjV2.詳細_介護予防通所リハ_運動器機能, False) = 2)
                .chk栄養改善加算.Checked = (mCashManager.m初期値情報.通所_66_栄養改善 AndAlso fc.ToInt(jjV2.詳細_介護予防通所リハ_栄養改善体制, False) = 2)
                .chk口腔機能向上加算.Checked = (mCashManager.m初期値情報.通所_66_口腔機能向上 AndAlso fc.ToInt(jjV2.詳細_介護予防通所リハ_口腔機能, False) = 2)
                .chk事業所評価加算.Checked = (mCashManager.m初期値情報.通所_66_事業所評価 AndAlso fc.ToInt(jjV2.詳細_介護予防通所リハ_事業所評価, False) = 2)
            Else
                .chk運動器機能向上加算.Checked = ("2" = Mid(m運動器機能向上_デフォルト値, 1, 1))
                .chk栄養改善加算.Checked = ("2" = Mid(m栄養改善加算_デフォルト値, 1, 1))
                .chk口腔機能向上加算.Checked = ("2" = Mid(m口腔機能向上加算_デフォルト値, 1, 1))
                .chk事業所評価加算.Checked = ("2" = Mid(m事業所評価加算_デフォルト値, 1, 1))
            End If
            ' Null default times leave the typed times unchanged.
            If (mAdo.isNullDate(m開始時間_デフォルト値) = False) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m開始時間_デフォルト値, False)
            End If
            If (mAdo.isNullDate(m終了時間_デフォルト値) = False) Then
                .time終了時間.Text = fc.d日付関係.時間HM(m終了時間_デフォルト値, False)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs for the per-diem combos and the four add-on boxes. It does nothing while the form is
    ''' being filled or recalculated. Choosing なし against a non-"1" reduction default, or checking
    ''' an add-on whose default does not start with "2", shows a warning only when a facility is
    ''' set. The user's choice is kept, and the schedule is then recalculated.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 = True Then
            Exit Sub
        End If
        With クライアントForm
            If sender.Equals(.radio減算_なし) OrElse sender.Equals(.radio減算_職員欠員) Then
                If sender.Equals(.radio減算_なし) AndAlso .radio減算_なし.Checked Then
                    If "1" <> Mid(m減算区分_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「職員の欠員による減算状況(" & m減算区分_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk運動器機能向上加算) Then
                If .chk運動器機能向上加算.Checked Then
                    If "2" <> Mid(m運動器機能向上_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「運動器機能向上(" & m運動器機能向上_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk栄養改善加算) Then
                If .chk栄養改善加算.Checked Then
                    If "2" <> Mid(m栄養改善加算_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「栄養改善加算(" & m栄養改善加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            'chk口腔機能向上加算
            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked Then
                    If "2" <> Mid(m口腔機能向上加算_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「口腔機能向上加算(" & m口腔機能向上加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            'chk事業所評価加算
            If sender.Equals(.chk事業所評価加算) Then
                If .chk事業所評価加算.Checked Then
                    If "2" <> Mid(m事業所評価加算_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「事業所評価加算体制(" & m事業所評価加算_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
        End With

        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub


    ''' <summary>
    ''' Copies the chosen unit's default start and end into the time boxes. The handler does not
    ''' test Checked, so it also runs for a radio that is being cleared.
    ''' </summary>
    Private Sub クライアントForm_単位別サービス提供時間Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If sender.Equals(.radio単位1_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_終了_デフォルト値, False)
            End If
            If sender.Equals(.radio単位2_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_終了_デフォルト値, False)
            End If
            If sender.Equals(.radio単位3_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_開始_デフォルト値, False)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_終了_デフォルト値, False)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The base class handles the time text first; recalculation is skipped while the form is being
    ''' filled or a recalculation is already running.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 = False Then
            Call InvokeScreen2Data()
        End If
    End Sub

    ''' <summary>
    ''' The base class records the clicked day first, then the schedule is recalculated under the
    ''' same guard.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As System.DateTime, ByVal dayList As Boolean())
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 = False Then
            Call InvokeScreen2Data()
        End If
    End Sub

    ''' <summary>
    ''' The billing-unit radios get a handler that ignores unchecking. The per-diem combos and
    ''' add-on boxes share クライアントForm_Value_Changed, and the unit-time radios set the time boxes.
    ''' </summary>
    Private Sub AddHandler_Sub()

        AddHandler クライアントForm.radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
        AddHandler クライアントForm.cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk運動器機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk栄養改善加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk事業所評価加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.radio単位1_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位2_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位3_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        Return
    End Sub

    ''' <summary>
    ''' Switching between 1ヶ月 and 日割り raises CheckedChanged on both radios. Returning early for the
    ''' one being cleared means the change is recalculated once, and the facility list is then
    ''' refreshed.
    ''' </summary>
    Private Sub クライアントForm_RadioButton_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim r As RadioButton = CType(sender, RadioButton)
        If r.Checked = False Then
            Exit Sub
        End If
        If mIsScreen2Dataの処理中 = False Then
            Call InvokeScreen2Data()
            m事業所リスト.RefreshJigyosyoList()
        End If
    End Sub


End Class
