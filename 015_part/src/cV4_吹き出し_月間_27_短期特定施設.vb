' Two nearly identical controllers connect a popup schedule form to the shared popup base class,
' cV4_吹き出し_画面_共通. Each one rebuilds a monthly schedule object from the calendar selection, the
' per-day care levels and the office's night nursing setting. The constructor registers the form
' with Run, wraps the incoming schedule in mData, and takes a copy of the selected days and care
' levels. クライアントForm_Myプログラム開始 then runs 初期表示処理, which opens the mIsScreen2Dataの処理中 guard. After
' that, each calendar click or time edit calls InvokeScreen2Data, which stores a freshly rebuilt
' schedule back into mData.
Option Strict On
Option Explicit On

Imports FCLib

'--------------------------------------------------------------------------------
'短期入所　短期特定施設
Public Class cV4_吹き出し_月間_27_短期特定施設
    Inherits cV4_吹き出し_画面_共通

    Public WithEvents クライアントForm As f吹き出し_27_短期特定施設

    ''' <summary>
    ''' Holds the control list, the user's billing info and the current schedule. InvokeScreen2Data
    ''' replaces its スケジュールデータ on every rebuild, and the DirectCast calls in this class need that
    ''' value to stay a cV4_月間スケジュール27_短期特定施設.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通

    '対象
    Public 対象_夜間看護体制 As String

    ''' <summary>
    ''' Indexed by day of month, 1 to 31, and filled in the constructor; element 0 is not used.
    ''' </summary>
    Private m要介護度リスト(31) As String 'スケジュール作成時にスケジュール・請求情報から設定される要介護度を保管

    ''' <summary>
    ''' One flag per day, 1 to 31, sized 0 to 31 by ReDim; True marks a day on the provision slip.
    ''' The constructor seeds it, and Createサービス種類別スケジュール overwrites it from the calendar.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True, so events raised while the form is built and filled do nothing. 初期表示処理 clears
    ''' it, and InvokeScreen2Data sets it while it runs to block re-entrant calls.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    ''' <summary>
    ''' When i提供票_日付リスト is given, it must have at least 32 elements because days 1 to 31 are read.
    ''' When it is Nothing, the days come from the schedule itself, and the calendar is not enabled
    ''' here.
    ''' </summary>
    Public Sub New(ByRef iプランまたは実績 As en.プランまたは実績, ByRef iスケジュールデータ As cV4_月間スケジュール27_短期特定施設, ByRef riyosyaInf As cV4_請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        プランまたは実績 = iプランまたは実績
        ' Converts the schedule's service type to an integer so the office list filters by that
        ' type.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_27_短期特定施設()
        ' Keeps the previously registered client form in Run.SaveクライアントForm before making this
        ' popup's form the current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()

        ' The schedule is passed as its base type, cV4_請求_基本, and later code casts it back to the
        ' concrete schedule class.
        mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, DirectCast(iスケジュールデータ, cV4_請求_基本))

        ' New elements start False, so any day the else branch does not mark stays unselected.
        ReDim m提供票日付リスト(31)
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True


            '吹き出し入力中（スケジュール中）
            Dim d As Integer
            For d = 1 To 31
                ' Copies each value rather than keeping the caller's array, so later writes in
                ' Createサービス種類別スケジュール leave the caller's list unchanged.
                m提供票日付リスト(d) = i提供票_日付リスト(d)
            Next
        Else
            'スケジュール印刷 テスト中
            Dim d As Integer
            For d = 1 To 31
                Dim isSC As Boolean = True
                ' Any positive result from Get日付 for the current plan-or-actual marks the day. A
                ' result of 0 or less leaves it False.
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, d, "") Then

                    m提供票日付リスト(d) = isSC
                End If
            Next
        End If

        Dim f As Integer
        For f = 1 To 31
            ' Copies each day's care level from the user's insurance card info.
            m要介護度リスト(f) = riyosyaInf.保険証情報.要介護リスト(f)
        Next f
    End Sub

    '画面項目定義 基本機能で使用する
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
            Return (クライアントForm.lblサービス種類タイトル)
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            ' Returns Nothing, so the base class gets no start or end time control from this
            ' popup.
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
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return (クライアントForm.lbl期間_開始日)
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return (クライアントForm.lbl期間_終了日)
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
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

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a new schedule from the current screen state and keeps the existing schedule's update
    ''' key, main and user keys, target month and public fund list.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As cV4_請求_基本
        Dim impl As cV4_月間スケジュール27_短期特定施設 = Nothing
        Dim sData As cV4_月間スケジュール27_短期特定施設 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール27_短期特定施設)

        Dim yobi As String
        ' The day number that fc.d日付関係.日付D_Int returns for the start date selects the care level.
        ' For example, a start on the 5th reads m要介護度リスト(5).
        yobi = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        Dim i As Integer
        For i = 1 To 31
            ' Overwrites the copy with the calendar's current selection, so the list follows the
            ' last built schedule rather than the constructor's input.
            m提供票日付リスト(i) = クライアントForm.dateカレンダー._My選択日リスト(i)
        Next

        ' The 30-day-over flag is True only when 加算_短期_30日超 converts to 2. Night nursing is True
        ' only when 対象_夜間看護体制 starts with "2": a value like "1.なし" gives False, and any text
        ' beginning "2" gives True.
        impl = New cV4_月間スケジュール27_短期特定施設(プランまたは実績, fc.ToInt(sData.サービス種類, False), True, sData.更新キー, sData.FK_メイン, sData.FK_利用者, sData.対象年月, jjV2, mData.請求_利用者情報.公費リスト, m提供票日付リスト, yobi, (2 = fc.ToInt(加算_短期_30日超, False)), 体制加減算_減算指定, ("2" = Mid(対象_夜間看護体制, 1, 1)), 体制加減算_サービス提供体制強化)
        Return impl
    End Function


    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' 操作カレンダーの設定＞＞＞
        With クライアントForm
            ' Controls are initialised and the calendar shown before 初期表示処理 turns on
            ' recalculation.
            InitContorols()
            .dateカレンダー.Visible = True
        End With

        初期表示処理()
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        ' Accepts every entry without checking it.
        Return True 'チェックしない
    End Function

    '事業所選択時に事業所情報をロックし、プロパティ選択状況によって制御する
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        ' Stops on a missing office object, then returns a new empty errItems list and True.
        fc._Assert((iキャッシュ_データ IsNot Nothing), "プロパティ確認：事業所情報がNothing")


        errItems = New List(Of String)
        Dim result As Boolean = True
        Dim msg As String = "減算指定"
        Dim sData As cV4_月間スケジュール27_短期特定施設 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール27_短期特定施設)

        With iキャッシュ_データ
        End With
        Return result

    End Function

    Public Sub 初期表示処理()
        ' 初期表示(スケジュールをループして表示条件でまとめ)
        With クライアントForm

            Dim イチスケ As cV4_月間スケジュール27_短期特定施設 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール27_短期特定施設)

            ' Looks up the cached office by the schedule's office key. The result is used only
            ' when that key is non-empty.
            Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(イチスケ.FK_事業所)

            ' The guard is still True here, so this call stores the night nursing setting and
            ' returns early.
            If "" <> イチスケ.FK_事業所 Then
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2) '事業所があればデフォルト値を設定
            End If

            'すでにスケジュールがある（日付が設定されている）場合は、スケジュール情報から初期値を設定
            Dim i As Integer = 0
            ' Looks for the first selected day. If none is set, the loop ends with i = 32, and the
            ' check 31 < i uses that to detect an empty month.
            For i = 1 To 31
                If m提供票日付リスト(i) Then
                    Exit For
                End If
            Next
            If 31 < i Then
                'スケジュールがない場合は、事業所情報の初期値をセット
                set事業所情報からの初期値()
            End If

            初期表示_共通(m提供票日付リスト)

            ' Must be cleared before InvokeScreen2Data, which otherwise returns at once without
            ' building a schedule.
            mIsScreen2Dataの処理中 = False

            InvokeScreen2Data()

            m事業所リスト.RefreshJigyosyoList()
        End With
    End Sub


    Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean
        Dim sc As Boolean = MyBase.IsOK_削除ボタンによるスケジュール可能()
        ' Deletion is allowed only when the base allows it. In that case, the result of the
        ' short-stay check in cV4_吹き出し_月間_99_保険外 decides the answer.
        If MyBase.IsOK_削除ボタンによるスケジュール可能() Then
            'ショートステイの場合、算定日の場合は削除不可
            sc = cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(プランまたは実績, 請求_利用者情報, 画面_dateカレンダー)
        Else
            sc = False
        End If
        Return sc

    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Skipped during setup or while a previous call is still running. It still reports True as
        ' if the work were done.
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        ' The base handling runs before this class clears the service code and rebuilds.
        MyBase.InvokeScreen2Data()

        Dim errMsg As String = ""
        With DirectCast(mData.スケジュールデータ, cV4_月間スケジュール27_短期特定施設)

            Dim msg As String = "1.対応不可"
            Dim str減算指定 As String = "1.なし"
            Dim str夜間看護 As String = "1.なし"
            Dim tmpGENplanSC As String = ""

            With クライアントForm
                .btnOK.Enabled = False
            End With

            ' Clears the service code before the rebuild, so the previous selection's code is not
            ' kept.
            .サービスコード = tmpGENplanSC

            ' A non-empty errMsg is recorded on the schedule for the list view and shown in place
            ' of a unit count. Otherwise the rebuilt schedule replaces the one in mData.
            If errMsg <> "" Then

                .ErrMsg = errMsg 'エラーメッセージを記録（一覧表での表示用）
                With クライアントForm
                    .lblMsg.Text = errMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

        mIsScreen2Dataの処理中 = False

        Return True
    End Function


    Public Overrides Sub クライアントForm_Setオプション日付(iプランまたは実績 As en.プランまたは実績, i日付 As Integer, i回数 As Integer, ByVal ioスケジュール_データ As cV4_請求_基本)
        MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)

        With ioスケジュール_データ
        End With

    End Sub


    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        ' Stored before the guard check, so the setting is kept even during the initial load, when
        ' the method exits early.
        Me.対象_夜間看護体制 = jjV2.詳細_短期特定施設_夜間看護体制

        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        With クライアントForm

        End With
    End Sub


    Private Sub set事業所情報からの初期値()
        With クライアントForm

            With DirectCast(mData.スケジュールデータ, cV4_月間スケジュール27_短期特定施設)
                ' Matches only when the office key is non-empty and equals the own-company office
                ' key for the schedule's service type.
                If "" <> .FK_事業所 _
                AndAlso .FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(.intサービス種類) Then
                    ' 事業所が自社であれば、事業所情報のオプション設定をデフォルトで反映
                    ' ただし初期表示のプログラムも含まれることに注意。

                End If
            End With
        End With
    End Sub

    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        ' Does nothing while the guard is set. Otherwise it rebuilds the schedule and refreshes
        ' the office list.
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        With クライアントForm
        End With
        InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()
    End Sub


    Private Sub AddHandler_Sub()
    End Sub
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        ' The base handler runs first, even during setup; the rebuild follows only once the guard
        ' is clear.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        InvokeScreen2Data()
    End Sub
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As DateTime, dayList() As Boolean)
        ' The base records the click before any rebuild, so the rebuild reads the updated
        ' calendar.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        InvokeScreen2Data()
    End Sub

End Class
''' <summary>
''' Works the same way as cV4_吹き出し_月間_27_短期特定施設 for its own form and schedule types. The only
''' difference is that the night nursing setting is read from 詳細_短期地域密着型特定施設_夜間看護体制.
''' </summary>
Public Class cV4_吹き出し_月間_28_短期地域特定施設
    Inherits cV4_吹き出し_画面_共通

    Public WithEvents クライアントForm As f吹き出し_28_短期地域特定施設

    ''' <summary>
    ''' The DirectCast calls in this class need スケジュールデータ to remain a cV4_月間スケジュール28_短期地域特定施設.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通

    '対象
    Public 対象_夜間看護体制 As String

    Private m要介護度リスト(31) As String 'スケジュール作成時にスケジュール・請求情報から設定される要介護度を保管

    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True so that setup events are ignored until 初期表示処理 clears it.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    Public Sub New(ByRef iプランまたは実績 As en.プランまたは実績, ByRef iスケジュールデータ As cV4_月間スケジュール28_短期地域特定施設, ByRef riyosyaInf As cV4_請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)
        プランまたは実績 = iプランまたは実績
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_28_短期地域特定施設()
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()

        mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, DirectCast(iスケジュールデータ, cV4_請求_基本))

        ReDim m提供票日付リスト(31)
        ' A non-Nothing list must cover indexes 1 to 31. A Nothing list makes the days come from
        ' the schedule's own date counts.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True


            '吹き出し入力中（スケジュール中）
            Dim d As Integer
            For d = 1 To 31
                m提供票日付リスト(d) = i提供票_日付リスト(d)
            Next
        Else
            'スケジュール印刷 テスト中
            Dim d As Integer
            For d = 1 To 31
                Dim isSC As Boolean = True
                ' A positive date count for the day marks it as selected; zero leaves it False.
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, d, "") Then

                    m提供票日付リスト(d) = isSC
                End If
            Next
        End If

        Dim f As Integer
        For f = 1 To 31
            ' Fills the care levels for days 1 to 31 that Createサービス種類別スケジュール reads later.
            m要介護度リスト(f) = riyosyaInf.保険証情報.要介護リスト(f)
        Next f
    End Sub

    '画面項目定義 基本機能で使用する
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
            Return (クライアントForm.lblサービス種類タイトル)
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property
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
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return (クライアントForm.lbl期間_開始日)
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return (クライアントForm.lbl期間_終了日)
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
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

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As cV4_請求_基本
        Dim impl As cV4_月間スケジュール28_短期地域特定施設 = Nothing
        Dim sData As cV4_月間スケジュール28_短期地域特定施設 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール28_短期地域特定施設)

        Dim yobi As String
        ' A start on the 12th, for example, reads m要介護度リスト(12).
        yobi = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))

        Dim i As Integer
        For i = 1 To 31
            m提供票日付リスト(i) = クライアントForm.dateカレンダー._My選択日リスト(i)
        Next

        ' The night nursing flag depends on the first character of 対象_夜間看護体制 being "2". The
        ' 30-day-over flag depends on 加算_短期_30日超 converting to 2.
        impl = New cV4_月間スケジュール28_短期地域特定施設(プランまたは実績, fc.ToInt(sData.サービス種類, False), True, sData.更新キー, sData.FK_メイン, sData.FK_利用者, sData.対象年月, jjV2, mData.請求_利用者情報.公費リスト, m提供票日付リスト, yobi, (2 = fc.ToInt(加算_短期_30日超, False)), 体制加減算_減算指定, ("2" = Mid(対象_夜間看護体制, 1, 1)), 体制加減算_サービス提供体制強化)
        Return impl
    End Function


    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' 操作カレンダーの設定＞＞＞
        With クライアントForm
            InitContorols()
            .dateカレンダー.Visible = True
        End With

        初期表示処理()
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True 'チェックしない
    End Function

    '事業所選択時に事業所情報をロックし、プロパティ選択状況によって制御する
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert((iキャッシュ_データ IsNot Nothing), "プロパティ確認：事業所情報がNothing")


        errItems = New List(Of String)
        Dim result As Boolean = True
        Dim msg As String = "減算指定"
        Dim sData As cV4_月間スケジュール28_短期地域特定施設 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール28_短期地域特定施設)

        With iキャッシュ_データ
        End With
        Return result

    End Function

    Public Sub 初期表示処理()
        ' 初期表示(スケジュールをループして表示条件でまとめ)
        With クライアントForm

            Dim イチスケ As cV4_月間スケジュール28_短期地域特定施設 = DirectCast(mData.スケジュールデータ, cV4_月間スケジュール28_短期地域特定施設)

            Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(イチスケ.FK_事業所)

            ' With the guard still set, this only records the office's night nursing setting.
            If "" <> イチスケ.FK_事業所 Then
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2) '事業所があればデフォルト値を設定
            End If

            'すでにスケジュールがある（日付が設定されている）場合は、スケジュール情報から初期値を設定
            Dim i As Integer = 0
            For i = 1 To 31
                If m提供票日付リスト(i) Then
                    Exit For
                End If
            Next
            ' A month with no selected day leaves i at 32, and only then are the office defaults
            ' applied.
            If 31 < i Then
                'スケジュールがない場合は、事業所情報の初期値をセット
                set事業所情報からの初期値()
            End If

            初期表示_共通(m提供票日付リスト)

            ' Opens the guard so that the following InvokeScreen2Data call actually builds the
            ' schedule.
            mIsScreen2Dataの処理中 = False

            InvokeScreen2Data()

            m事業所リスト.RefreshJigyosyoList()
        End With
    End Sub


    Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean
        Dim sc As Boolean = MyBase.IsOK_削除ボタンによるスケジュール可能()
        ' Returns False whenever the base refuses deletion; otherwise the short-stay check gives
        ' the result.
        If MyBase.IsOK_削除ボタンによるスケジュール可能() Then
            'ショートステイの場合、算定日の場合は削除不可
            sc = cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(プランまたは実績, 請求_利用者情報, 画面_dateカレンダー)
        Else
            sc = False
        End If
        Return sc

    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Returns True without work while setup or another rebuild is in progress.
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim errMsg As String = ""
        With DirectCast(mData.スケジュールデータ, cV4_月間スケジュール28_短期地域特定施設)

            Dim msg As String = "1.対応不可"
            Dim str減算指定 As String = "1.なし"
            Dim str夜間看護 As String = "1.なし"
            Dim tmpGENplanSC As String = ""

            With クライアントForm
                .btnOK.Enabled = False
            End With

            .サービスコード = tmpGENplanSC

            ' A non-empty message is shown and recorded on the schedule instead of a rebuilt
            ' schedule being stored.
            If errMsg <> "" Then

                .ErrMsg = errMsg 'エラーメッセージを記録（一覧表での表示用）
                With クライアントForm
                    .lblMsg.Text = errMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

        ' Reopens the guard so the next calendar or time change can rebuild again.
        mIsScreen2Dataの処理中 = False

        Return True
    End Function


    Public Overrides Sub クライアントForm_Setオプション日付(iプランまたは実績 As en.プランまたは実績, i日付 As Integer, i回数 As Integer, ByVal ioスケジュール_データ As cV4_請求_基本)
        MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)

        With ioスケジュール_データ
        End With

    End Sub


    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        ' Stored before the guard check, so the value is present for Createサービス種類別スケジュール after the
        ' initial load.
        Me.対象_夜間看護体制 = jjV2.詳細_短期地域密着型特定施設_夜間看護体制

        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        With クライアントForm

        End With
    End Sub


    Private Sub set事業所情報からの初期値()
        With クライアントForm

            With DirectCast(mData.スケジュールデータ, cV4_月間スケジュール28_短期地域特定施設)
                ' Office defaults apply only when the schedule's office is the own-company office
                ' for its service type.
                If "" <> .FK_事業所 _
                AndAlso .FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(.intサービス種類) Then
                    ' 事業所が自社であれば、事業所情報のオプション設定をデフォルトで反映
                    ' ただし初期表示のプログラムも含まれることに注意。

                End If
            End With
        End With
    End Sub

    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        ' Ignored during setup and during a rebuild.
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        With クライアントForm
        End With
        InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()
    End Sub


    Private Sub AddHandler_Sub()
    End Sub
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        ' The base handler sees every time change; the rebuild happens only when the guard is
        ' clear.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        InvokeScreen2Data()
    End Sub
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As DateTime, dayList() As Boolean)
        ' The base records the clicked date before the rebuild reads the calendar selection.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If
        InvokeScreen2Data()
    End Sub

End Class
