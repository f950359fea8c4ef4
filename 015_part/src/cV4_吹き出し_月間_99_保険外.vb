' Runs the edit dialog for one monthly 保険外 schedule entry and keeps its controls and the schedule
' data in step. The constructor creates the form, registers change handlers and wraps the schedule
' in mData. 初期表示処理 then loads the stored values into the controls. Each later user change goes
' through a handler into InvokeScreen2Data, which writes the control values back into the data,
' reprices the entry through setコードと名称コントロール and rebuilds the schedule. The flag
' mIsScreen2Dataの処理中 is shared by all of these and stops changes made by code from starting the
' same recomputation again. Shared helpers compute fees and set calendar days for other screens.
Option Explicit On
Option Strict Off
Imports System.DateTime
Imports FCLib
Imports FCLib.fc.d日付関係
Imports System.Math
Imports System.Windows.Forms

Public Class cV4_吹き出し_月間_99_保険外
 Inherits cV4_吹き出し_画面_共通

 '=======================================================================================
 '    定形処理（ここから）
 '=======================================================================================
#Region "定形処理"
    ''' <summary>
    ''' Created in the constructor. All control access in this class goes through it, including the
    ''' controls that the 画面_ properties hand to the base class.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_99_保険外
    Public mData As cV4_吹き出し_データ_共通
    ''' <summary>
    ''' Holds 32 slots with index 0 unused. The constructor fills days 1 to 31, and
    ''' Createサービス種類別スケジュール looks up the entry for the day of month of a service start.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' The constructor ReDims this to 32 slots. It stays all False when no list is passed in, and
    ''' it is given to 初期表示_共通 as it stands.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' The currently chosen service code. 初期表示処理 sets it from the data and a list click sets it
    ''' from the clicked item. Pricing lookups and calendar rules read it, and InvokeScreen2Data
    ''' copies it back into the data.
    ''' </summary>
    Private m選択済み_保険外サービスコード As String
    ''' <summary>
    ''' Re-entrancy guard. While it is True, the value handlers, the list click handler and
    ''' InvokeScreen2Data return at once, so control writes made by code do not start a nested
    ''' recomputation.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = False

    ''' <summary>
    ''' The order of steps matters: the form must exist before AddHandler_Sub wires its controls and
    ''' before CreateControlList runs inside the mData construction.
    ''' </summary>
    Sub New(ByRef iプランまたは実績 As FCLib.en.プランまたは実績,
            ByRef iスケジュールデータ As cV4_月間スケジュール99_保険外,
            ByRef riyosyaInf As cV4_請求_利用者情報,
            ByRef i提供票_日付リスト() As Boolean)

        プランまたは実績 = iプランまたは実績
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_99_保険外
        ' Keeps the form that Run held until now, then makes this dialog the current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub() 'デリゲート

        mData = New cV4_吹き出し_データ_共通(CreateControlList(), riyosyaInf, iスケジュールデータ)

        '----------------------------------------------------------------
        ReDim m提供票日付リスト(31)

        ' With no list passed in, the calendar's Enabled state is not touched. Only indices 1 to
        ' 31 are copied, so a passed array needs at least 32 elements.
        If i提供票_日付リスト Is Nothing = False Then
            クライアントForm.dateカレンダー.Enabled = True
            For day As Integer = 1 To 31
                m提供票日付リスト(day) = i提供票_日付リスト(day)
            Next
        End If

        '----------------------------------------------------------------
        For day As Integer = 1 To 31
            ' Copies one entry per day, 1 to 31, from the insurance card's list.
            m要介護度リスト(day) = riyosyaInf.保険証情報.要介護リスト(day)
        Next
    End Sub
#End Region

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
 Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
  Get
   ' This property and 画面_lbl終了日 and 週間データ用_曜日 return Nothing, so base code that reads them gets
   ' no control or value from this screen.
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
 Public Overrides ReadOnly Property 週間データ用_曜日 As String
  Get
   Return Nothing
  End Get
 End Property
 ''' <summary>
 ''' Builds a new schedule object for one start and end pair. It takes keys, month, price and public
 ''' subsidy list from the current data, the day of month and HM times from the two arguments, and
 ''' the selected code from the field. The two flags are True only when fc.ToInt of the stored 区分
 ''' value gives 2.
 ''' </summary>
 Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As DateTime, ByVal サービス終了日時 As DateTime, ByVal jjV2 As cCashJigyosyo) As cV4_請求_基本
  Dim sv As cV4_月間スケジュール99_保険外 = Nothing
  Dim bikou As String
  Dim data As cV4_月間スケジュール99_保険外 = mData.スケジュールデータ
  ' The day index comes from the day of month of the start time, so it falls in 1..31 and matches
  ' how m要介護度リスト was filled.
  bikou = m要介護度リスト(日付D_Int(サービス開始日時))
  sv = New cV4_月間スケジュール99_保険外(プランまたは実績, fc.ToInt(data.サービス種類, False), True, data.更新キー, data.FK_メイン, data.FK_利用者, data.対象年月, jjV2, mData.請求_利用者情報.公費リスト, 日付D_Int(サービス開始日時), 時間HM(サービス開始日時, False), 時間HM(サービス終了日時, False), m選択済み_保険外サービスコード, 2 = fc.ToInt(data.対象99_時間指定区分, False), 2 = fc.ToInt(data.対象99_時間重複チェック, False), data.対象99_単価)
  Return sv
 End Function

    ''' <summary>
    ''' Resets all price labels and hides the unit price box before 初期表示処理 loads data.
    ''' setコードと名称コントロール later shows that box again, but only for 料金計算単位 "3".
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        Dim m As f吹き出し_99_保険外 = クライアントForm

        InitContorols()

        m.dateカレンダー.Visible = True
        m.lblMsg.Text = "保険外サービスを指定してください"
        m.lbl単価._My文字列 = ""
        m.lbl分類.Text = ""
        m.lbl提供者.Text = ""
        m.lbl料金計算式.Text = ""
        m.lbl料金._My文字列 = ""

        m.num単価.Visible = False

        m = Nothing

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
        Return True
    End Function

    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        Dim ret As Boolean

        fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        ret = True
        Return ret
    End Function

#Region "初期表示処理1"
    ''' <summary>
    ''' Keeps the guard True while it fills the controls, so that no handler recomputes halfway. It
    ''' then clears the guard and calls InvokeScreen2Data exactly once to sync the data and rebuild
    ''' the schedule.
    ''' </summary>
    Public Sub 初期表示処理()
        Dim m As f吹き出し_99_保険外 = クライアントForm
        Dim data As cV4_月間スケジュール99_保険外

        data = mData.スケジュールデータ

        mIsScreen2Dataの処理中 = True

        m選択済み_保険外サービスコード = data.サービスコード

        s_setカレンダー有効日_Byサービス種類()

        '-------------------------------------------------
        m.chk時間重複.Checked = ("2" = Mid(data.対象99_時間重複チェック, 1, 1))
        m.radio指定なし.Checked = Not "2" = Mid(data.対象99_時間指定区分, 1, 1)
        m.radio指定あり.Checked = "2" = Mid(data.対象99_時間指定区分, 1, 1)

        If m.radio指定あり.Checked Then
            m.time開始時間.Text = data.開始時間
            m.time終了時間.Text = data.終了時間
        Else
            m.time開始時間.Text = ""
            m.time終了時間.Text = ""
        End If

        Dim tanka As String = data.対象99_単価
        ' The stored unit price is loaded only for service unit 3, which is the case where the
        ' user types the price in.
        If 3 = fc.ToInt(data.対象99_サービス単位, False) Then
            m.num単価.TextBox1.Text = tanka
            m.num単価.Refresh()
        End If
        '-------------------------------------------------

        setコードと名称コントロール()

        初期表示_共通(m提供票日付リスト)

        mIsScreen2Dataの処理中 = False
        InvokeScreen2Data()

        ' These enable states are set after InvokeScreen2Data because setコードと名称コントロール, which it
        ' calls, may force 指定あり on for unit "2".
        m.time開始時間.Enabled = m.radio指定あり.Checked
        m.time終了時間.Enabled = m.radio指定あり.Checked
        m.chk時間重複.Enabled = m.radio指定あり.Checked

        m = Nothing

        m保険外サービスリスト.RefreshHokengaiList()
    End Sub

    ''' <summary>
    ''' Brings the time controls in line with the stored 区分 and turns an all-day range into no time.
    ''' It then looks up the selected service and fills its labels. Controls are switched by 料金計算単位:
    ''' "2" priced by time, "3" priced by the user's input, other values priced per day. Last, it
    ''' computes the fee text.
    ''' </summary>
    Private Sub setコードと名称コントロール()

        Dim m As f吹き出し_99_保険外 = クライアントForm
        Dim 時間_開始 As String
        Dim 時間_終了 As String
        Dim data As cV4_月間スケジュール99_保険外
        Dim 項目数 As Integer
        Dim kin As Integer
        Dim 保険外サービス情報 As cデータ_登録_保険外サービス
        Dim 事業者情報 As cCashJigyosyo
        Dim i As Integer
        Dim 単価 As String
        Dim dt時間_開始 As DateTime
        Dim dt時間_終了 As DateTime
        Dim 回数 As Integer
        Dim 保険外単価 As Integer

        ' The guard is set to False on exit rather than restored to its old value. This is why
        ' InvokeScreen2Data sets it again after calling this method.
        mIsScreen2Dataの処理中 = True

        data = mData.スケジュールデータ

        If "2" <> Mid(data.対象99_時間指定区分, 1, 1) Then
            m.radio指定なし.Checked = True
            m.time開始時間.Text = ""
            m.time終了時間.Text = ""
        Else
            m.chk時間重複.Checked = ("2" = Mid(data.対象99_時間重複チェック, 1, 1))
            m.radio指定あり.Checked = True
            時間_開始 = m.time開始時間.Text
            data.開始時間 = 時間_開始
            時間_終了 = m.time終了時間.Text
            data.終了時間 = 時間_終了
            ' Both "00:00"–"23:59" and "00:00"–"00:00" count as no specific time: the stored times
            ' are cleared and both boxes are emptied.
            If "00:00" = 時間_開始 AndAlso "23:59" = 時間_終了 Then
                data.開始時間 = ""
                data.終了時間 = ""
            End If
            If "00:00" = 時間_開始 AndAlso "00:00" = 時間_終了 Then
                data.開始時間 = ""
                data.終了時間 = ""
            End If
            If "" = data.開始時間 Then
                時間_開始 = ""
            End If
            If "" = data.終了時間 Then
                時間_終了 = ""
            End If
            m.time開始時間.Text = 時間_開始
            m.time終了時間.Text = 時間_終了
        End If

        保険外サービス情報 = mCashManager.Get保険外サービス情報(m選択済み_保険外サービスコード)

        ' An empty 課金コード from the lookup, as when no service is selected, skips everything below.
        ' All labels then keep their previous text.
        If "" <> 保険外サービス情報.課金コード Then
            m.lbl事業所名称.Text = 保険外サービス情報.課金名称
            m.lbl分類.Text = "分類：" & 保険外サービス情報.分類
            事業者情報 = mCashManager.Get_サービス事業所情報_PK_Key(保険外サービス情報.FK_サービス事業者)
            ' When the provider is found, its name is shown and its key is copied into
            ' data.FK_事業所. When it is not found, FK_事業所 keeps its old value.
            If "" <> 事業者情報.PK_サービス事業者 Then
                m.lbl提供者.Text = "提供者：" & 事業者情報.名称
                data.FK_事業所 = 保険外サービス情報.FK_サービス事業者
                m.lbl事業所名称.ForeColor = Color.Blue
            Else
                m.lbl提供者.Text = ""
            End If

            ' Right-aligned to width 11 with thousands separators; for example, 1500 becomes six
            ' spaces followed by "1,500".
            m.lbl単価._My文字列 = "" & String.Format("{0,11:###,###,##0}", 保険外サービス情報.金額)
            If 3 = fc.ToInt(保険外サービス情報.料金計算単位, False) Then
                m.lbl単価._My文字列 = "(指定)"
            End If

            m.lbl単価.Refresh()

            ' Time-based pricing. A 刻み単位 of 0 or 60 shows "時間・回", and 15 shows "15分・回". 指定なし is
            ' disabled and 指定あり is forced on, because the fee needs a start and an end time.
            If "2" = Mid(保険外サービス情報.料金計算単位, 1, 1) Then
                If 0 = fc.ToInt(保険外サービス情報.刻み単位, False) OrElse 60 = fc.ToInt(保険外サービス情報.刻み単位, False) Then
                    m.lbl単価単位.Text = "時間・回"
                Else
                    m.lbl単価単位.Text = 保険外サービス情報.刻み単位 & "分・回"

                End If
                m.radio指定なし.Enabled = False
                m.radio指定あり.Checked = True
                m.radio指定あり.Enabled = True
                m.time開始時間.Enabled = True
                m.time終了時間.Enabled = True
                m.chk時間重複.Enabled = True

            Else
                m.lbl単価単位.Text = "時間・回"
                m.radio指定なし.Enabled = True
            End If

            If "2" = Mid(保険外サービス情報.料金計算単位, 1, 1) Then
                m.radio指定なし.Enabled = False
                m.radio指定なし.Checked = False
            End If

            If "3" = Mid(保険外サービス情報.料金計算単位, 1, 1) Then
                m.num単価.Visible = True
            Else
                m.num単価.Visible = False
            End If

            With m.dateカレンダー

                項目数 = 0
                ' Counts the days selected on the calendar. That count is the number of
                ' occurrences in the per-day and typed-price formulas below.
                For i = 1 To 31
                    If ._My選択日リスト(i) = True Then
                        項目数 = 項目数 + 1
                    End If
                Next

                ' With no time given, the fee is the unit price times the number of days; for
                ' example, 1,500 over 4 days shows "(料金単価：1,500円×4回 = 6,000円)". The lbl料金 label
                ' itself shows the unit-price text, not the total.
                If m.radio指定なし.Checked Then

                    単価 = m.lbl単価._My文字列
                    m.lbl料金._My文字列 = 単価

                    ' For unit "3" the formula uses the typed price, with commas removed and then
                    ' reformatted, in place of the "(指定)" label text.
                    If "3" = Mid(保険外サービス情報.料金計算単位, 1, 1) Then
                        単価 = Format(fc.ToInt(Replace(m.num単価.TextBox1.Text, ",", ""), True), "##,##0")
                    End If

                    m.lbl料金.Refresh()

                    m.lbl料金計算式.Text = "(料金単価：" & 単価 & "円×" & 項目数 & "回 = " & Format(fc.ToInt(Replace(単価, ",", ""), True) * 項目数, "##,##0") & "円)"

                    ' The stored service dates are taken before the time boxes are cleared and
                    ' written back afterward, so they keep the same values after the clearing.
                    dt時間_開始 = data.サービス開始_日時
                    dt時間_終了 = data.サービス終了_日時

                    m.time開始時間.Text = ""
                    m.time終了時間.Text = ""

                    data.サービス開始_日時 = dt時間_開始
                    data.サービス終了_日時 = dt時間_終了

                Else
                    m.lbl料金._My文字列 = ""
                    m.lbl料金.Refresh()
                    m.lbl料金計算式.Text = ""

                    dt時間_開始 = Nothing
                    dt時間_終了 = Nothing
                    ' With a time given, the fee is computed only when at least one day is
                    ' selected. Otherwise the fee labels stay blank.
                    If 項目数 > 0 Then
                        If "" <> m.time開始時間.Text Then
                            If Not IsDate(m.time開始時間.Text) Then
                                If "00:00" = m.time終了時間.Text Then
                                    m.time終了時間.Text = ""
                                End If
                            End If
                        End If
                        If "" <> m.time開始時間.Text Then
                            If IsDate(m.time開始時間.Text) Then
                                ' Times are parsed onto the fixed date 2099-01-01 so that only the
                                ' clock time counts. If the end is earlier than the start, the end
                                ' moves to the next day: 22:00–01:00 becomes a span of 180
                                ' minutes.
                                dt時間_開始 = DateJp.CDate("2099-01-01" & " " & m.time開始時間.Text)
                            End If
                        End If
                        If "" <> m.time終了時間.Text Then
                            If IsDate(m.time終了時間.Text) Then
                                dt時間_終了 = DateJp.CDate("2099-01-01" & " " & m.time終了時間.Text)
                            End If
                        End If
                        If Not mAdo.isNullDate(dt時間_開始) AndAlso Not mAdo.isNullDate(dt時間_終了) Then
                            If dt時間_終了 < dt時間_開始 Then
                                '翌日の時間に改変する
                                dt時間_開始 = DateJp.CDate("2099-01-01" & " " & m.time開始時間.Text)
                                dt時間_終了 = DateJp.CDate(翌日または前日(DateJp.CDate("2099-01-01"), 1) & " " & m.time終了時間.Text)
                            Else
                                dt時間_開始 = DateJp.CDate("2099-01-01" & " " & m.time開始時間.Text)
                                dt時間_終了 = DateJp.CDate("2099-01-01" & " " & m.time終了時間.Text)
                            End If
                        End If

                        ' Calc金額 leaves kin at Integer.MinValue when it has no result, for example
                        ' a time-based service with a time missing. The display block below runs
                        ' only when mAdo.isNullInt(kin) is False.
                        kin = 0 : 回数 = 0
                        Calc金額(dt時間_開始, dt時間_終了, 保険外サービス情報.金額, 保険外サービス情報.料金計算単位, 保険外サービス情報.刻み単位, kin, 回数)

                        保険外単価 = 0
                        ' For a typed price, the count is the number of selected days and the
                        ' total is price times count; for example, 2,000 × 3 = 6,000.
                        If "3" = Mid(保険外サービス情報.料金計算単位, 1, 1) Then
                            回数 = 項目数
                            保険外単価 = fc.ToInt(Replace(m.num単価.TextBox1.Text, ",", ""), True)
                            m.lbl単価._My文字列 = Format(保険外単価, "#,###,##0")
                            kin = 保険外単価 * 回数
                        End If

                        If Not mAdo.isNullInt(kin) Then
                            m.lbl料金._My文字列 = String.Format("{0,11:###,###,##0}", kin)
                            m.lbl料金.Refresh()
                            m.lbl料金計算式.Text = "(料金単価：" & m.lbl単価._My文字列 & "円×" & 回数 & " = " & String.Format("{0,11:###,###,##0}", kin) & "円)"

                            ' What is stored depends on the unit: the total for "3", the master
                            ' amount for "2", and for other units 保険外単価, which is still 0 at this
                            ' point.
                            If "3" = Mid(保険外サービス情報.料金計算単位, 1, 1) Then
                                data.保険外_単価 = kin
                            ElseIf "2" = Mid(保険外サービス情報.料金計算単位, 1, 1) Then
                                data.保険外_単価 = 保険外サービス情報.金額
                            Else
                                data.保険外_単価 = 保険外単価
                            End If

                        End If
                    End If
                End If
            End With
        End If

        mIsScreen2Dataの処理中 = False

        m = Nothing
    End Sub

    ''' <summary>
    ''' Looks up the service master by code and then hands its amount, unit and step to the full
    ''' overload.
    ''' </summary>
    Public Shared Sub Calc金額(ByVal stTime As DateTime, ByVal edTime As DateTime, ByVal i保険外サービスコード As String, ByRef o金額 As Integer, ByRef o回数 As Integer)
        Dim sv As cデータ_登録_保険外サービス

        sv = mCashManager.Get保険外サービス情報(i保険外サービスコード)
        Calc金額(stTime, edTime, sv.金額, sv.料金計算単位, sv.刻み単位, o金額, o回数)
    End Sub

    ''' <summary>
    ''' Sets o金額 to Integer.MinValue as "no amount" and o回数 to 1 first. Unit "2" needs both times.
    ''' The minutes between them are divided by a 刻み単位 of 10, 15, 30 or 60, dropping the fraction,
    ''' and any other step leaves raw minutes. For example, 09:00–10:40 with step 30 gives 100
    ''' minutes, then 3 counts, then 単価×3. Units "1" and "3" return 単価 with a count of 1.
    ''' </summary>
    Public Shared Sub Calc金額(ByVal stTime As DateTime, ByVal edTime As DateTime, ByVal i単価 As Integer, ByVal i料金計算単位 As String, ByVal i刻み単位 As String, ByRef o金額 As Integer, ByRef o回数 As Integer)

        Dim 分計 As Long

        o金額 = Integer.MinValue
        o回数 = 1

        If "2" = Mid(i料金計算単位, 1, 1) Then

            If mAdo.isNullDate(stTime) OrElse mAdo.isNullDate(edTime) Then
                Exit Sub
            End If

            If edTime < stTime Then
                ' An end earlier than the start is read as crossing midnight: both are moved onto
                ' the fixed date and the end is moved one day ahead.
                stTime = DateJp.CDate("2099-01-01" & " " & 時間HM(stTime, False))
                edTime = 翌日または前日(DateJp.CDate("2099-01-01" & " " & 時間HM(edTime, False)), 1)
            End If

            分計 = DateDiff(DateInterval.Minute, stTime, edTime)

            If 10 = fc.ToInt(i刻み単位, False) Then
                分計 = Fix(分計 / 10)
            ElseIf 15 = fc.ToInt(i刻み単位, False) Then
                分計 = Fix(分計 / 15)
            ElseIf 30 = fc.ToInt(i刻み単位, False) Then
                分計 = Fix(分計 / 30)
            ElseIf 60 = fc.ToInt(i刻み単位, False) Then
                分計 = Fix(分計 / 60)
            End If

            o回数 = 分計
            o金額 = i単価 * o回数

        ElseIf "1" = Mid(i料金計算単位, 1, 1) Then

            o金額 = i単価

        ElseIf "3" = Mid(i料金計算単位, 1, 1) Then

            o金額 = i単価

        End If

    End Sub

#End Region
    ''' <summary>
    ''' Returns at once while guarded, and otherwise takes the guard. It copies the radio and check
    ''' state into the data as "1.なし" or "2.あり", along with times that parse, the selected code and,
    ''' for unit 3, the typed price. It then sets the service date-times, reprices and stores the
    ''' rebuilt schedule. btnOK is disabled at the start, and the method returns True whenever it
    ''' returns.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then
            Return True
        End If

        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        '-------------------------------------------------------------------------
        Dim 開始時間 As String = ""
        Dim 終了時間 As String = ""
        Dim エラーメッセージ As String = ""
        Dim ws As String = ""
        Dim dayNo As Integer = 0
        Dim 項目数 As Integer = 0

        Dim 時間指定区分 As String
        Dim 時間重複 As String
        時間重複 = "1.なし"
        時間指定区分 = "1.なし"

        Dim data As cV4_月間スケジュール99_保険外 = mData.スケジュールデータ
        Dim cx As cV4_月間スケジュール99_保険外 = data
        Dim 表示時間_開始 As String
        Dim 表示時間_終了 As String
        表示時間_開始 = ""
        表示時間_終了 = ""

        Dim m As f吹き出し_99_保険外 = クライアントForm
        m.btnOK.Enabled = False

        If m.radio指定あり.Checked Then
            時間指定区分 = "2.あり"
        End If
        If m.chk時間重複.Checked Then
            時間重複 = "2.あり"
        End If

        ' A time goes into the data only when its text parses and time specification is on.
        ' Otherwise the data keeps its earlier time.
        If IsDate(m.time開始時間.Text) Then
            If "2" = Mid(時間指定区分, 1, 1) Then
                開始時間 = Trim(画面_text開始時間.Text)
                data.開始時間 = 開始時間
            End If
        End If
        If IsDate(m.time終了時間.Text) Then
            If "2" = Mid(時間指定区分, 1, 1) Then
                終了時間 = 画面_text終了時間.Text
                data.終了時間 = 終了時間
            End If
        End If

        data.サービスコード = m選択済み_保険外サービスコード
        ' For unit 3 the typed price, with commas removed, becomes the stored 対象99_単価.
        If 3 = fc.ToInt(data.対象99_サービス単位, False) Then
            Dim tanka As Integer = 0
            tanka = fc.ToInt(Replace(m.num単価.TextBox1.Text, ",", ""), True)
            data.対象99_単価 = tanka
        End If

        m = Nothing

        cx.対象99_時間指定区分 = 時間指定区分

        cx.対象99_時間重複チェック = 時間重複

        '時間がブランクだと、日付だけの文字列を元に戻してしまうため
        If Not 開始時間 = "" Then
            ' The date part comes from the calendar's default year, month and day, and the typed
            ' clock time is joined to it.
            cx.サービス開始_日時 = DateJp.CDate(CStr(DateSerial(クライアントForm.dateカレンダー._Myデフォルト年月.Year, クライアントForm.dateカレンダー._Myデフォルト年月.Month, クライアントForm.dateカレンダー._Myデフォルト日付)) & " " & 開始時間)
        End If

        If Not 終了時間 = "" Then
            cx.サービス終了_日時 = DateJp.CDate(CStr(DateSerial(クライアントForm.dateカレンダー._Myデフォルト年月.Year, クライアントForm.dateカレンダー._Myデフォルト年月.Month, クライアントForm.dateカレンダー._Myデフォルト日付)) & " " & 終了時間)
        End If

        ' Run after the data is updated so that the labels and the fee reflect the new values.
        ' Because this method clears the guard, the next line sets it again for the rebuild.
        setコードと名称コントロール()

        mIsScreen2Dataの処理中 = True
        If エラーメッセージ <> "" Then
            cx.ErrMsg = エラーメッセージ
            With クライアントForm
                .lblMsg.Text = エラーメッセージ
                .lbl単位数.Text = ""
                .picタイトル.Refresh()
            End With
        Else
            ' Replaces the schedule object held by mData with the rebuilt one. data and cx still
            ' point to the object that was replaced.
            mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()

        End If
        cx = Nothing
        mIsScreen2Dataの処理中 = False
        Return True

    End Function

    ''' <summary>
    ''' Ignored while guarded. For service unit "2" it forces 指定あり on. Choosing 指定なし disables and
    ''' empties both time boxes and disables the overlap check. It then recomputes.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        Dim data As cV4_月間スケジュール99_保険外
        Dim m As f吹き出し_99_保険外 = クライアントForm

        data = mData.スケジュールデータ

        If "2" = Mid(data.対象99_サービス単位, 1, 1) Then
            m.radio指定なし.Enabled = False
            m.radio指定あり.Checked = True
        Else
            m.radio指定なし.Enabled = True
        End If
        If m.radio指定なし.Checked Then
            m.time開始時間.Enabled = False
            m.time開始時間.Text = ""
            m.time終了時間.Enabled = False
            m.time終了時間.Text = ""
            m.chk時間重複.Enabled = False
        Else
            m.time開始時間.Enabled = True
            m.time終了時間.Enabled = True
            m.chk時間重複.Enabled = True
        End If

        m = Nothing
        InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Called once from the constructor. Changes to the typed price also go through the shared
    ''' value handler.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.chk時間重複.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio指定あり.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio指定なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.time開始時間.TextBox1.TextChanged, AddressOf クライアントForm_開始時間_TextChanged
        AddHandler クライアントForm.time終了時間.TextBox1.TextChanged, AddressOf クライアントForm_終了時間_TextChanged
        AddHandler クライアントForm.num単価.TextBox1.TextChanged, AddressOf クライアントForm_Value_Changed

    End Sub

    ''' <summary>
    ''' A parsable start time starts a recomputation. An unparsable or empty one clears the end time
    ''' with the guard forced on and then restores the guard's old value. The end-time handler still
    ''' runs, and since "" does not parse it only disables OK.
    ''' </summary>
    Private Sub クライアントForm_開始時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsDate(クライアントForm.time開始時間.Text) Then

            InvokeScreen2Data()

        Else
            With クライアントForm
                Dim tmp As Boolean
                tmp = mIsScreen2Dataの処理中
                mIsScreen2Dataの処理中 = True

                .time終了時間.Text = ""

                mIsScreen2Dataの処理中 = tmp
                .btnOK.Enabled = False
            End With
        End If
    End Sub

    ''' <summary>
    ''' Only a parsable end time starts a recomputation. Any other text just disables OK.
    ''' </summary>
    Private Sub クライアントForm_終了時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsDate(クライアントForm.time終了時間.Text) Then

            InvokeScreen2Data()

        Else

            クライアントForm.btnOK.Enabled = False
        End If
    End Sub

  ''' <summary>
  ''' The base class updates the day selection first, so the recomputation that follows counts the
  ''' newly selected days.
  ''' </summary>
  Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As DateTime, ByVal dayList() As Boolean)
    MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
    If mIsScreen2Dataの処理中 = False Then
      InvokeScreen2Data()
    End If
  End Sub

    ''' <summary>
    ''' Builds the day list given to the calendar's _My無効日付リスト. By default the days of the billing
    ''' month are True and everything outside it is False. For a selected service with a nonzero
    ''' exclusive kind, the calendar selection is cleared and only days on which a monthly row of
    ''' that same kind has a count stay True. Facility builds also keep days that have 外泊 fees or
    ''' the three other conditions.
    ''' </summary>
    Private Sub s_setカレンダー有効日_Byサービス種類()
        Dim i As Integer
        Dim kaishi As Integer
        Dim owari As Integer
        Dim cx As cデータ_登録_保険外サービス
        Dim j As Integer
        Dim dateList(31) As Boolean

        ' 日付D_Int gives a day of month. For a 30-day month, indices 1..30 become True and index 31
        ' stays False.
        kaishi = 日付D_Int(請求_利用者情報.請求年月_月初)
        owari = 日付D_Int(請求_利用者情報.請求年月_月末)
        For i = kaishi To owari
            dateList(i) = True
        Next i

        If "" = m選択済み_保険外サービスコード Then
            '選択している「介護保険外サービス」に対して保険内でスケジュールされている日を抽出です。（全部保険内で予定されていれば、全部保険内予定日であり、カレンダーは不能になります。）
        Else
            cx = mCashManager.Get保険外サービス情報(m選択済み_保険外サービスコード)

            If 0 = fc.ToInt(cx.保険外単独専用_サービス種類, False) Then
                'ここでは、保険外単独専用では無い「介護保険外サービス」を抽出するプログラムは用いない。
            Else
                kaishi = 日付D_Int(請求_利用者情報.請求年月_月初)
                owari = 日付D_Int(請求_利用者情報.請求年月_月末)
                For i = kaishi To owari
                    dateList(i) = False
                Next i

                クライアントForm.dateカレンダー._MyClear選択日付()

                For Each tmpDB As cV4_提供票_月間DB_データ In 請求_利用者情報.DB提供票_月間_リスト
                    If cx.保険外単独専用_サービス種類 <> c請求_基本.Get予防To居宅_サービス種類(tmpDB.strサービス種類) Then
                        Continue For
                    End If

                    For j = 1 To 31
                        If 0 < tmpDB.Get日付(Me.プランまたは実績, j, "") Then
                            dateList(j) = True
                            ' This Continue For moves on to the next day j, skipping the facility
                            ' checks for a day that is already marked.
                            Continue For
                        End If

                        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                            If 0 < tmpDB.Get日付(Me.プランまたは実績, j, cV4_月間スケジュール52_保健施設.Code外泊時費用) OrElse
                    tmpDB.is外泊時在宅サービス利用費用_対象日に算定(Me.プランまたは実績, j) OrElse
                    tmpDB.Is試行的退所サービス費_対象日に算定(Me.プランまたは実績, j) OrElse
                    tmpDB.Is他科受診時費用_対象日に算定(Me.プランまたは実績, j) _
                            Then
                                dateList(j) = True
                                Continue For
                            End If
                        End If

                    Next j
                Next tmpDB
            End If
        End If

        クライアントForm.dateカレンダー._My無効日付リスト = dateList
    End Sub

    ''' <summary>
    ''' Runs before a list item is accepted. A short-stay-kind service needs at least one short-stay
    ''' row with a positive 予定_実回数 (plan) or 実績_実回数 (actual), matching the current mode. An
    ''' entry-kind service needs the same of an entry or residence row. If no such row exists, a
    ''' message is shown and isCancel is set. Services of other kinds are not checked.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        Dim sv As cデータ_登録_保険外サービス
        Dim isOK As Boolean
        Dim svName As String

        sv = mCashManager.Get保険外サービス情報(m保険外サービスリスト.Clickされようとしている保険外サービス_課金コード)

        If cV4_請求_基本.Is短期系サービス種類(sv.保険外単独専用_サービス種類) Then
            'この保険外サービスの国保連のサービス種類

            isOK = False
            For Each pDB As cV4_提供票_月間DB_データ In 請求_利用者情報.DB提供票_月間_リスト
                If Not pDB.Is短期系 Then
                    Continue For
                End If
                If FCLib.en.プランまたは実績.予定 = プランまたは実績 Then
                    If pDB.予定_実回数 <= 0 Then
                        Continue For
                    End If
                ElseIf プランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                    If pDB.実績_実回数 <= 0 Then
                        Continue For
                    End If
                Else
                    ' When the mode is neither plan nor actual, no row qualifies, so the click is
                    ' cancelled.
                    Continue For
                End If
                isOK = True
                Exit For
            Next pDB

            If isOK Then
            Else
                MsgBox("ショートステイの介護保険サービスが存在しないのでクリックできません。")
                isCancel = True
                Exit Sub
            End If

        ElseIf cV4_請求_基本.Is入所系サービス種類(sv.保険外単独専用_サービス種類) Then
            'この保険外サービスの国保連のサービス種類

            isOK = False
            For Each pDB As cV4_提供票_月間DB_データ In 請求_利用者情報.DB提供票_月間_リスト
                If Not pDB.Is入所または入居系 Then
                    Continue For
                End If
                If FCLib.en.プランまたは実績.予定 = プランまたは実績 Then
                    If pDB.予定_実回数 <= 0 Then
                        Continue For
                    End If
                ElseIf プランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                    If pDB.実績_実回数 <= 0 Then
                        Continue For
                    End If
                Else
                    Continue For
                End If
                isOK = True
                Exit For
            Next pDB

            If isOK Then
            Else
                svName = "入所"
                If FCLib.fc.Is生活介護版 Then
                    svName = "入居"
                End If
                MsgBox(svName & "の介護保険サービスが存在しないのでクリックできません。")
                isCancel = True
                Exit Sub
            End If

        Else
            '今のところ認知対応事業所都合のサービスがあるのみで、保険外は存在しない


        End If

    End Sub

    ''' <summary>
    ''' Ignored while guarded. It maps the clicked key to a service code and stores the code in the
    ''' data and in the field. Calendar days are reset before repricing, because the reset may clear
    ''' the selection that the day count is based on.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)

        If mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        Dim data As cV4_月間スケジュール99_保険外
        Dim sv As cV4_請求_基本

        sv = スケジュール_請求_基本()

        data = mData.スケジュールデータ
        data.サービスコード = mCashManager.Get保険外サービスコード_From更新キー(PK_Key)

        m選択済み_保険外サービスコード = data.サービスコード

        s_setカレンダー有効日_Byサービス種類()

        setコードと名称コントロール()

        InvokeScreen2Data()

        画面_base背景.Focus()

        sv = Nothing
    End Sub

  ''' <summary>
  ''' Starts with the days of the billing month True. It then sets to False every day with a count
  ''' on an entry-type row, or on a 保険外 row whose service's exclusive kind is neither a 保険外 kind nor
  ''' a short-stay kind. The result is assigned to the given calendar.
  ''' </summary>
  Public Shared Sub s_Setショートステイ専用のカレンダー有効日(ByVal i予定または実績 As FCLib.en.プランまたは実績, ByVal i請求_利用者情報 As cV4_請求_利用者情報, ByVal oカレンダーコントロール As MyCalendar)
    Dim i As Integer
    Dim kaishi As Integer
    Dim owari As Integer
    Dim j As Integer
    Dim cx As cデータ_登録_保険外サービス
    Dim dateList(31) As Boolean

    kaishi = 日付D_Int(i請求_利用者情報.請求年月_月初)
    owari = 日付D_Int(i請求_利用者情報.請求年月_月末)
    For i = kaishi To owari
      dateList(i) = True
    Next i

    For Each tmpDB As cV4_提供票_月間DB_データ In i請求_利用者情報.DB提供票_月間_リスト

      If tmpDB.Is保険外_スケジュール Then
        cx = mCashManager.Get保険外サービス情報(tmpDB.サービスコード)

        If cV4_請求_基本.Is保険外サービス種類(cx.保険外単独専用_サービス種類) Then
          Continue For
        End If

        If cV4_請求_基本.Is短期系サービス種類(cx.保険外単独専用_サービス種類) Then
          Continue For
        End If

        For j = 1 To 31
          If 0 < tmpDB.Get日付(i予定または実績, j, "") Then
            dateList(j) = False
          End If
        Next j

      ElseIf tmpDB.Is入所系 Then

        For j = 1 To 31
          If 0 < tmpDB.Get日付(i予定または実績, j, "") Then
            dateList(j) = False
          End If
        Next j

      End If
    Next tmpDB

    oカレンダーコントロール._My無効日付リスト = dateList

  End Sub
  ''' <summary>
  ''' Looks at each 保険外 row whose service has a short-stay exclusive kind. If any day with a count
  ''' there is also selected on the calendar, it shows a warning naming the day and the service and
  ''' returns False at that first match. Otherwise it returns True.
  ''' </summary>
  Public Shared Function IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(ByVal i予定または実績 As FCLib.en.プランまたは実績, ByVal i請求_利用者情報 As cV4_請求_利用者情報, ByVal iカレンダーコントロール As MyCalendar) As Boolean
    Dim cx As cデータ_登録_保険外サービス
    Dim j As Integer
    For Each tmpDB As cV4_提供票_月間DB_データ In i請求_利用者情報.DB提供票_月間_リスト
      If tmpDB.Is保険外_スケジュール Then
        cx = mCashManager.Get保険外サービス情報(tmpDB.サービスコード)

        If cV4_請求_基本.Is短期系サービス種類(cx.保険外単独専用_サービス種類) = False Then
          Continue For
        End If

        For j = 1 To 31
          If 0 < tmpDB.Get日付(i予定または実績, j, "") Then
            If iカレンダーコントロール._My選択日リスト(j) Then
              MsgBox(String.Format("{0}日は、保険外サービス「{1}」を算定" & vbCr & "しているので削除できません。", j, cx.課金名称), MsgBoxStyle.Exclamation)
              Return False
            End If
          End If
        Next j

      End If
    Next tmpDB

    Return True
  End Function
End Class
