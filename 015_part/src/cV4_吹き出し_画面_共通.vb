' Holds the shared logic of a schedule bubble form for one service kind: derived classes supply
' the controls through the abstract and overridable properties and build the kind-specific
' schedule, while this class wires events, shows the stored schedule's values, reads the add-on
' and staffing controls back into public string fields, and recounts units. InitContorols hooks
' the controls, 初期表示_共通 fills them, and every add-on change runs through 値ChangedSub into
' InvokeScreen2Data and a provider-list refresh. クライアントForm_スケジュール再作成と単位数計算 builds a new schedule
' from the times and calendar days and enables OK only when that schedule has no error. OK and
' Delete put a result code and the stored schedule into Run's fields, then close through the
' Cancel handler. Controls a kind lacks stay Nothing, so most steps test for Nothing first.
Imports FCLib
Imports FCLib.fc

''' <summary>
''' 月間スケジュールの吹き出し画面（サービス種類別）の共通部分。派生クラスがコントロールと
''' サービス種類別スケジュールの作成を受け持つ。
''' </summary>
Public MustInherit Class cV4_吹き出し_画面_共通 : Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Chooses whether the plan or the actual day counts are written and read by Set日付 and Get日付
    ''' during the recount.
    ''' </summary>
    Public プランまたは実績 As en.プランまたは実績
    Public データ_週間or月間 As en.吹き出し_週間or月間 = en.吹き出し_週間or月間.月間
    ''' <summary>
    ''' Format template whose {0} takes the name of the provider item that the chosen value differs
    ''' from.
    ''' </summary>
    Public Const msg加算Check体制と異なる時 As String = "事業所情報の「{0}」と異なる値を設定しました"

    ' 画面から読む値（"N.名称" 形式、2=あり）
    Public 加算_短期_30日超 As String = cVal._1なし
    Public 加算_若年性認知症利用者受入加算 As String = cVal._1なし
    Public 加算_短期_日帰りショート As String = "1.非該当"
    Public 加算_短期_摘要理由 As String = ""
    Public 加算_短期_居住の種類 As String = ""
    Public 加算_短期_療養食 As String = cVal._1なし
    Public 加算_短期_送迎 As String = "なし"
    Public 加算_短期_緊急短期入所受入加算 As String = cVal._1なし
    ''' <summary>
    ''' Derived in InvokeScreen2Data from the string field above: true only when that string
    ''' converts to 2, which means あり under the N.名称 convention.
    ''' </summary>
    Public 加算_Is緊急短期入所受入加算 As Boolean
    Public 加算_Is認知症緊急対応 As Boolean
    Public 加算_Is短期24_個別機能訓練加算 As Boolean
    Public 体制加減算_減算指定 As String = ""
    Public 体制加減算_サービス提供体制強化 As String = cVal._1なし
    ''' <summary>
    ''' Stays 基準型 unless the bubble has the 減算型 radio button, in which case InvokeScreen2Data sets
    ''' it on every read.
    ''' </summary>
    Public 体制加減算_短期_夜勤職員の勤務条件 As String = 夜間勤務条件.条件.基準型
    ''' <summary>
    ''' Changes only when the bubble has the unit-care checkbox; InvokeScreen2Data then writes
    ''' "1.未整備" or "2.整備".
    ''' </summary>
    Public 体制加減算_短期_ユニットケア未整備 As String = cVal._1なし
    Public 体制加減算_短期_夜勤職員配置 As String = cVal._1なし
    ' 事業所の体制（画面にないもの）
    Public 体制加減算_短期_認知症専門ケア加算 As String = cVal._1なし
    Public 体制加減算_短期_在宅復帰在宅療養支援加算 As String = cVal._1なし
    Public 体制加減算_GH_夜間支援体制加算 As String = cVal._1なし
    Public 体制加減算_医療機関連携加算 As String = cVal._1なし
    Public 体制加減算_老健_Is療養体制維持特別加算 As Boolean
    Public 体制加減算_老健_Is療養体制維持特別加算Ⅱ As Boolean
    Public 体制加減算_短期_機能訓練体制加算 As String = cVal._1なし
    Public 体制加減算_短期21_個別機能訓練加算 As String = cVal._1なし
    Public 体制加減算_短期2124_生活相談員配置等加算 As String = cVal._1なし

    ''' <summary>
    ''' Diameter in pixels of each rounded corner of the bubble outline, and also the extra height
    ''' that make吹き出し輪郭 adds before placing the bottom corners.
    ''' </summary>
    Private mArcSize As Integer = 10
    ''' <summary>
    ''' Set by mouse-down on the title picture and cleared by mouse-up; while it is set, each mouse
    ''' move shifts the form.
    ''' </summary>
    Private mIsタイトル_ドラッグ As Boolean
    ''' <summary>
    ''' Grab point in title-picture coordinates, so every move shifts the form by the pointer's
    ''' offset from where the drag began.
    ''' </summary>
    Private mタイトルXY As Point

    ''' <summary>
    ''' Every derived bubble must supply these; the shown code uses them without Nothing checks,
    ''' except the two time boxes.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_base背景 As PictureBox
    Public MustOverride ReadOnly Property 画面_picタイトル As PictureBox
    Public MustOverride ReadOnly Property 画面_lblサービス種類タイトル As Label
    Public MustOverride ReadOnly Property 画面_dateカレンダー As MyCalendar
    Public MustOverride ReadOnly Property 画面_text開始時間 As MyTime
    Public MustOverride ReadOnly Property 画面_text終了時間 As MyTime
    Public MustOverride ReadOnly Property 画面_lbl時間間隔 As Label
    Public MustOverride ReadOnly Property 画面_lbl開始日 As My3Dパネル
    Public MustOverride ReadOnly Property 画面_lbl終了日 As My3Dパネル
    Public MustOverride ReadOnly Property 画面_lblMsg As Label
    Public MustOverride ReadOnly Property 画面_lbl単位数 As Label
    Public MustOverride ReadOnly Property 画面_lbl事業所名称 As Label
    Public MustOverride ReadOnly Property 画面_OK_ボタン As Button
    Public MustOverride ReadOnly Property 画面_Cancel_ボタン As Button
    Public MustOverride ReadOnly Property 画面_削除_ボタン As Button
    Public MustOverride ReadOnly Property 画面_ツールチップ As ToolTip
    Public MustOverride ReadOnly Property 週間データ用_曜日 As String
    ''' <summary>
    ''' Called by the recount with the first picked day joined to the start and end times; returning
    ''' Nothing makes the recount give back the stored schedule unchanged.
    ''' </summary>
    Public MustOverride Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As cV4_請求_基本

    ' サービス種類により画面にないコントロールは Nothing のまま
    Public Overridable ReadOnly Property 画面_減算指定_なし As RadioButton
    Public Overridable ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
    Public Overridable ReadOnly Property 画面_減算指定_定員超過 As RadioButton
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
    Public Overridable ReadOnly Property 画面_サービス提供強化加算_Ⅲ As RadioButton
    Public Overridable ReadOnly Property 画面_若年性認知症利用者受入加算 As CheckBox
    Public Overridable ReadOnly Property 画面_認知症緊急対応加算 As CheckBox
    Public Overridable ReadOnly Property 画面_事業所提供地域 As Panel
    Public Overridable ReadOnly Property 画面_中山間地域利用者 As CheckBox
    Public Overridable ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As RadioButton
    Public Overridable ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As RadioButton
    Public Overridable ReadOnly Property 画面_短期_ユニットケア未体制 As CheckBox
    Public Overridable ReadOnly Property 画面_短期_夜勤職員配置加算 As CheckBox
    Public Overridable ReadOnly Property 画面_短期_居住の種類 As ComboBox
    Public Overridable ReadOnly Property 画面_短期_療養食加算 As CheckBox
    Public Overridable ReadOnly Property 画面_短期_緊急短期入所受入加算 As CheckBox
    Public Overridable ReadOnly Property 画面_短期_日帰りショート As CheckBox
    Public Overridable ReadOnly Property 画面_短期_日帰り_4H未満 As RadioButton
    Public Overridable ReadOnly Property 画面_短期_日帰り_6H未満 As RadioButton
    Public Overridable ReadOnly Property 画面_短期_日帰り_8H未満 As RadioButton
    Public Overridable ReadOnly Property 画面_送迎加算_なし As RadioButton
    Public Overridable ReadOnly Property 画面_送迎加算_迎えのみ As RadioButton
    Public Overridable ReadOnly Property 画面_送迎加算_送りのみ As RadioButton
    Public Overridable ReadOnly Property 画面_送迎加算_送迎 As RadioButton
    Public Overridable ReadOnly Property 画面_給付単位_日割り As RadioButton
    Public Overridable ReadOnly Property 画面_給付単位_１ヶ月 As RadioButton
    Public Overridable ReadOnly Property 画面_cmb日割_開始日 As ComboBox
    Public Overridable ReadOnly Property 画面_cmb日割_終了日 As ComboBox
    Public Overridable ReadOnly Property 画面_lbl日割_期間 As Label

    ''' <summary>
    ''' Casts the data object from Getデータ_基本, so it assumes that object is a cV4_吹き出し_データ_共通.
    ''' </summary>
    Public ReadOnly Property 請求_利用者情報 As cV4_請求_利用者情報
        Get
            Return CType(Getデータ_基本(), cV4_吹き出し_データ_共通).請求_利用者情報
        End Get
    End Property

    ''' <summary>
    ''' The stored schedule that OK and Delete hand to Run; the recount returns its newly built
    ''' schedule to the caller instead of assigning it here.
    ''' </summary>
    Public Function スケジュール_請求_基本() As cV4_請求_基本
        Return CType(Getデータ_基本(), cV4_吹き出し_データ_共通).スケジュールデータ
    End Function

    ''' <summary>カレンダーで選択中の日（1～31）</summary>
    Public ReadOnly Property カレンダ_日付List As Boolean()
        Get
            ' Indexed by day number; 初期表示_共通 writes indexes 1 through 31.
            Return 画面_dateカレンダー._My選択日リスト
        End Get
    End Property

    ''' <summary>
    ''' Adds event handlers with AddHandler, so a second call would run each handler twice per
    ''' event.
    ''' </summary>
    Public Sub InitContorols()
        Me.画面_lblサービス種類タイトル.Visible = False
        Me.画面_lblMsg.Text = ""
        AddHandler Me.画面_OK_ボタン.Click, AddressOf btnOK_Click
        AddHandler Me.画面_Cancel_ボタン.Click, AddressOf btnCancel_Click
        AddHandler Me.画面_削除_ボタン.Click, AddressOf btn削除_Click
        AddHandler Me.画面_base背景.Paint, AddressOf base背景_Paint
        AddHandler Me.画面_picタイトル.Paint, AddressOf picタイトル_Paint
        AddHandler Me.画面_picタイトル.MouseDown, AddressOf picタイトル_MouseDown
        AddHandler Me.画面_picタイトル.MouseMove, AddressOf picタイトル_MouseMove
        AddHandler Me.画面_picタイトル.MouseUp, AddressOf picタイトル_MouseUp
        AddHandler Me.画面_dateカレンダー._MyClick, AddressOf クライアントForm_Clickカレンダー日付
        If Me.画面_text開始時間 IsNot Nothing Then ' the short-stay bubbles have no times
            AddHandler Me.画面_text開始時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
            AddHandler Me.画面_text終了時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
        End If
        ' 画面の加算・体制のコントロールは変更で再計算する
        For Each c As Control In New Control() {画面_減算指定_なし, 画面_減算指定_職員欠員, 画面_減算指定_定員超過,
                画面_サービス提供強化加算_なし, 画面_サービス提供強化加算_Ⅰ, 画面_サービス提供強化加算_Ⅱ, 画面_サービス提供強化加算_Ⅲ,
                画面_若年性認知症利用者受入加算, 画面_認知症緊急対応加算, 画面_中山間地域利用者, 画面_短期_30日超スケジュール,
                画面_短期_夜勤職員の勤務条件_基準型, 画面_短期_夜勤職員の勤務条件_減算型, 画面_短期_ユニットケア未体制, 画面_短期_夜勤職員配置加算,
                画面_短期_療養食加算, 画面_短期_緊急短期入所受入加算, 画面_短期_日帰りショート, 画面_短期_日帰り_4H未満, 画面_短期_日帰り_6H未満, 画面_短期_日帰り_8H未満,
                画面_送迎加算_なし, 画面_送迎加算_迎えのみ, 画面_送迎加算_送りのみ, 画面_送迎加算_送迎, 画面_給付単位_日割り, 画面_給付単位_１ヶ月}
            ' A Nothing entry fails both TypeOf tests, so the controls a bubble lacks are skipped
            ' without error.
            If TypeOf c Is CheckBox Then AddHandler CType(c, CheckBox).CheckedChanged, AddressOf 値ChangedSub
            If TypeOf c Is RadioButton Then AddHandler CType(c, RadioButton).CheckedChanged, AddressOf 値ChangedSub
        Next
        For Each c As ComboBox In New ComboBox() {画面_短期_居住の種類, 画面_cmb日割_開始日, 画面_cmb日割_終了日}
            If c IsNot Nothing Then AddHandler c.SelectedIndexChanged, AddressOf 値ChangedSub
        Next

        Dim frm As Form = Me.Getフォーム_クライアント()
        ' The outline is sized to the whole form; for a 300×200 form the bottom corners end at y
        ' 200, the form's bottom edge.
        Dim path As Drawing2D.GraphicsPath = make吹き出し輪郭(0, 0, frm.Width, frm.Height)
        Dim rgn As New Region(path)
        frm.Region = rgn
        ' Only the path is disposed after the region has been built from it.
        path.Dispose()
        ' The region is not disposed: Mono keeps the one given and clips each paint with it.
    End Sub

    ''' <summary>
    ''' スケジュールの内容を画面に表示する。日付リストはカレンダーの選択日になる。
    ''' </summary>
    Public Sub 初期表示_共通(ByRef i提供票用_日付リスト() As Boolean)
        ' Set to cancel first, so any close other than OK or Delete reports cancel.
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.キャンセル
        ' OK stays disabled until a recount finds no error.
        Me.画面_OK_ボタン.Enabled = False
        Me.画面_lblMsg.Text = ""
        Dim s As cV4_請求_基本 = スケジュール_請求_基本()
        Dim jjV2 As cCashJigyosyo = Nothing
        ' An empty FK means no provider has been chosen yet, and the name label is cleared.
        If "" <> s.FK_事業所 Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(s.FK_事業所)
        Me.画面_lbl事業所名称.Text = If(jjV2 Is Nothing, "", jjV2.事業所番号 & " " & jjV2.GetKobetuMeisyo(s.strサービス種類))
        With Me.画面_dateカレンダー
            .Visible = True
            .Enabled = True
            ._MyIs日付複数選択可 = True
            ._Myデフォルト年月 = 請求_利用者情報.請求年月_月初 ' the sheet's month (a schedule read from its row has no start date)
            ' A Nothing list leaves the calendar's selection unchanged; otherwise days 1 to 31 are
            ' copied over.
            For i As Integer = 1 To 31
                If i提供票用_日付リスト IsNot Nothing Then ._My選択日リスト(i) = i提供票用_日付リスト(i)
            Next
            .Refresh()
        End With
        ' 派生クラスが既定の時間を入れていなければスケジュールの時間を表示する
        If Me.画面_text開始時間 IsNot Nothing AndAlso "" = Me.画面_text開始時間.Text AndAlso Not mAdo.isNullDate(s.サービス開始_日時) Then
            Me.画面_text開始時間.Text = fc.d日付関係.時間HM(s.サービス開始_日時, False)
            Me.画面_text終了時間.Text = fc.d日付関係.時間HM(s.サービス終了_日時, False)
        End If
        ' 画面にある体制・加算はスケジュールの値を表示する (a bubble without them, as 99's, leaves them out)
        If 画面_減算指定_なし IsNot Nothing Then cVal.ToRadioButton_なし_定超_人欠(画面_減算指定_なし, 画面_減算指定_定員超過, 画面_減算指定_職員欠員, s.対象_XX_減算指定)
        If 画面_サービス提供強化加算_Ⅰ IsNot Nothing Then cVal.ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(画面_サービス提供強化加算_なし, 画面_サービス提供強化加算_Ⅰ, 画面_サービス提供強化加算_Ⅱ, 画面_サービス提供強化加算_Ⅲ, s.対象_XX_サービス提供体制強化)
        cVal.ToCheckBox_あり(画面_若年性認知症利用者受入加算, s.Is若年性認知症利用者受入加算)
        cVal.ToCheckBox_あり(画面_中山間地域利用者, s.Is中山間地域_利用者加算)
        cVal.ToCheckBox_あり(画面_短期_30日超スケジュール, s.Is30日超スケジュール)
        ' The provider-area panel is shown only when the schedule's provider qualifies for the
        ' mountain-area add-on.
        If 画面_事業所提供地域 IsNot Nothing Then 画面_事業所提供地域.Visible = s.Is中山間地域_事業所加算
        If 画面_短期_居住の種類 IsNot Nothing Then ' the room kinds of the 25 bubble's designer; the row's own chosen
            画面_短期_居住の種類.Items.AddRange({"1.従来型個室", "2.多床室", "3.ユニット型個室", "4.ユニット型準個室"}.Select(Function(k) New cComboData(k, k)).ToArray)
            cVal.ToComboBox_選択値(画面_短期_居住の種類, s.Get加減算M_短期系_居住の種類)
        End If
    End Sub

    ''' <summary>画面の加算・体制を項目に読み込む。スケジュールの再作成は派生クラスが行う。</summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Every call copies the current control states into the public fields and returns True.
        Me.画面_lblMsg.Text = ""
        体制加減算_減算指定 = cVal.FromRadioButton_なし_定超_人欠(画面_減算指定_なし, 画面_減算指定_定員超過, 画面_減算指定_職員欠員)
        体制加減算_サービス提供体制強化 = cVal.FromRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(画面_サービス提供強化加算_なし, 画面_サービス提供強化加算_Ⅰ, 画面_サービス提供強化加算_Ⅱ, 画面_サービス提供強化加算_Ⅲ)
        加算_若年性認知症利用者受入加算 = cVal.FromCheckBox_あり(画面_若年性認知症利用者受入加算)
        加算_短期_30日超 = cVal.FromCheckBox_あり(画面_短期_30日超スケジュール)
        加算_短期_療養食 = cVal.FromCheckBox_あり(画面_短期_療養食加算)
        加算_短期_緊急短期入所受入加算 = cVal.FromCheckBox_あり(画面_短期_緊急短期入所受入加算)
        加算_Is緊急短期入所受入加算 = 2 = ToInt(加算_短期_緊急短期入所受入加算, False)
        体制加減算_短期_夜勤職員配置 = cVal.FromCheckBox_あり(画面_短期_夜勤職員配置加算)
        ' A bubble without this checkbox keeps the field's previous value.
        If 画面_認知症緊急対応加算 IsNot Nothing Then 加算_Is認知症緊急対応 = 画面_認知症緊急対応加算.Checked
        ' ユニットケア未整備は 1 で該当
        If 画面_短期_ユニットケア未体制 IsNot Nothing Then 体制加減算_短期_ユニットケア未整備 = If(画面_短期_ユニットケア未体制.Checked, "1.未整備", "2.整備")
        If 画面_短期_夜勤職員の勤務条件_減算型 IsNot Nothing Then
            体制加減算_短期_夜勤職員の勤務条件 = If(画面_短期_夜勤職員の勤務条件_減算型.Checked, 夜間勤務条件.条件.減算型, 夜間勤務条件.条件.基準型)
        End If
        If 画面_短期_居住の種類 IsNot Nothing Then 加算_短期_居住の種類 = cVal.FromComboBox_選択値(画面_短期_居住の種類)
        加算_短期_送迎 = "なし"
        If 画面_送迎加算_送迎 IsNot Nothing AndAlso 画面_送迎加算_送迎.Checked Then 加算_短期_送迎 = "送迎"
        If 画面_送迎加算_迎えのみ IsNot Nothing AndAlso 画面_送迎加算_迎えのみ.Checked Then 加算_短期_送迎 = "迎えのみ"
        If 画面_送迎加算_送りのみ IsNot Nothing AndAlso 画面_送迎加算_送りのみ.Checked Then 加算_短期_送迎 = "送りのみ"
        Return True
    End Function

    ''' <summary>
    ''' 時間とカレンダーの日から派生クラスのスケジュールを作り、日ごとのオプションを付けて単位数を表示する。
    ''' エラーがあれば OK は押せない。
    ''' </summary>
    Public Function クライアントForm_スケジュール再作成と単位数計算() As cV4_請求_基本
        ' Each early return hands back the stored schedule with OK disabled and a message shown.
        Dim s As cV4_請求_基本 = スケジュール_請求_基本()
        Me.画面_OK_ボタン.Enabled = False
        If "" = s.FK_事業所 Then
            Me.画面_lblMsg.Text = "事業所を選択してください"
            Return s
        End If
        Dim t As Func(Of MyTime, String) = Function(c) If(c Is Nothing, "", c.Text) ' the short-stay bubbles have no times
        ' A time begun must be whole; none is asked for (99's 指定なし, whose boxes it disables only after its first count).
        If t(画面_text開始時間) & t(画面_text終了時間) <> "" AndAlso Not (IsDate(t(画面_text開始時間)) AndAlso IsDate(t(画面_text終了時間))) Then
            Me.画面_lblMsg.Text = "時間を入力してください"
            Return s
        End If
        Dim days As New List(Of Integer)
        ' Fills days with every picked day and returns the first; zero or less means no day is
        ' picked.
        Dim day As Integer = 画面_dateカレンダー.f_Get選択日Listまたは選択されている最初の日付(days)
        If day <= 0 Then
            Me.画面_lblMsg.Text = "日付を選択してください"
            Return s
        End If
        ' Year and month come from the stored schedule's start, so picking day 15 gives the 15th
        ' of that schedule's month.
        Dim ym As Date = s.サービス開始_日時
        Dim d As Date = DateSerial(ym.Year, ym.Month, day)
        Dim sc As cV4_請求_基本 = Createサービス種類別スケジュール(DateJp.CDate(d.ToShortDateString & " " & t(画面_text開始時間)),
            DateJp.CDate(d.ToShortDateString & " " & t(画面_text終了時間)), mCashManager.Get_サービス事業所情報_PK_Key(s.FK_事業所))
        If sc Is Nothing Then Return s
        ' 99's schedule is built for one day: it takes the other days picked too.
        If sc.Is保険外_スケジュール Then days.ForEach(Sub(dd) sc.Set日付(プランまたは実績, dd, 1))
        ' Each day's count, 1 to 31, goes to the overridable hook; the base hook does nothing.
        For i As Integer = 1 To 31
            クライアントForm_Setオプション日付(プランまたは実績, i, sc.Get日付(プランまたは実績, i, ""), sc)
        Next
        ' Appending "" turns a Nothing ErrMsg into an empty string, so OK is enabled exactly when
        ' no message is shown.
        Me.画面_lblMsg.Text = sc.ErrMsg & ""
        Me.画面_lbl単位数.Text = sc.割引考慮後のサービス単位数 & "単位"
        Me.画面_OK_ボタン.Enabled = ("" = sc.ErrMsg & "")
        Me.画面_picタイトル.Refresh()
        Return sc
    End Function

    ''' <summary>日ごとのオプション（加算）の回数設定。派生クラスが加算コードを付ける。</summary>
    Public Overridable Sub クライアントForm_Setオプション日付(iプランまたは実績 As en.プランまたは実績, i日付 As Integer, i回数 As Integer, ioスケジュール_データ As cV4_請求_基本)
    End Sub

    ''' <summary>
    ''' Hook run after a provider is picked and before the fields are reread; the base version does
    ''' nothing.
    ''' </summary>
    Public Overridable Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
    End Sub

    Public Overridable Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        Me.画面_lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Only hooked when the time boxes exist, so it reads them without Nothing checks.
    ''' </summary>
    Public Overridable Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        If IsDate(Me.画面_text開始時間.Text) AndAlso IsDate(Me.画面_text終了時間.Text) Then
            ' 終了が開始より前なら日をまたぐ
            Dim min As Long = DateDiff(DateInterval.Minute, DateJp.CDate(Me.画面_text開始時間.Text), DateJp.CDate(Me.画面_text終了時間.Text))
            ' An end before the start crosses midnight; 22:00 to 06:00 gives -960 minutes, and
            ' adding 1440 shows 480.
            If min < 0 Then min += 60 * 24
            画面_lbl時間間隔.Text = String.Format("【{0}分】", min)
        Else
            画面_lbl時間間隔.Text = ""
        End If
    End Sub

    ''' <summary>加算のコントロールの変更：再計算し、事業所の体制と異なれば知らせる。</summary>
    Public Sub 値ChangedSub(sender As Object, e As EventArgs)
        ' Changes are ignored while IsData2Screen処理中 is set; otherwise the provider check runs
        ' first because it needs the sender, then the fields are reread, then the list is
        ' refreshed.
        If IsData2Screen処理中 Then Exit Sub
        Check事業所情報_サービス提供体制や中山間地域関連(sender)
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' The base version only copies the mountain-area user checkbox into the stored schedule, and
    ''' only when that checkbox raised the event.
    ''' </summary>
    Public Overridable Sub Check事業所情報_サービス提供体制や中山間地域関連(sender As Object)
        If 画面_中山間地域利用者 IsNot Nothing AndAlso sender Is 画面_中山間地域利用者 Then
            CType(Getデータ_基本(), cV4_吹き出し_データ_共通).スケジュールデータ.対象_XX_中山間地域利用者 = cVal.FromCheckBox_あり(画面_中山間地域利用者)
        End If
    End Sub

    ''' <summary>事業所リストで選んだ事業所をスケジュールに設定する。</summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        Dim s As cV4_請求_基本 = スケジュール_請求_基本()
        ' An unknown key leaves the schedule and the label untouched.
        Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(PK_Key)
        If jjV2 Is Nothing Then Exit Sub
        s.FK_事業所 = PK_Key
        Me.画面_lbl事業所名称.Text = jjV2.事業所番号 & " " & jjV2.GetKobetuMeisyo(s.strサービス種類)
        Dim errItems As List(Of String) = Nothing
        ' Mismatches with the provider's settings are shown, but the selection is kept and the
        ' defaults hook still runs.
        If Not 事業所情報_プロパティ_確認(jjV2, errItems) Then ShowMsg(Join(errItems.ToArray, vbCr))
        クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
        InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Never sets isCancel, so no list click is refused.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Function Edit事業所プロパティMsg(i項目 As String, i値 As String) As String
        ' For example, ("送迎", "なし") gives 事業所情報の「送迎」が「なし」です.
        Return String.Format("事業所情報の「{0}」が「{1}」です", i項目, i値)
    End Function

    ''' <summary>居住の種類の横に摘要理由（多床室）の選択肢を置く。</summary>
    Public Function MakeCombo摘要理由(cmb居住の種類 As ComboBox, i摘要 As String) As ComboBox
        ' The new combo sits 4 pixels right of the room-kind combo at the same top, in the same
        ' parent, brought to the front, and preselects i摘要, with Nothing treated as "".
        Dim combo As New ComboBox
        cV4_請求_基本.MakeCombo摘要理由_多床室(combo)
        combo.Left = cmb居住の種類.Right + 4
        combo.Top = cmb居住の種類.Top
        cmb居住の種類.Parent.Controls.Add(combo)
        combo.BringToFront()
        cVal.ToComboBox_選択値(combo, i摘要 & "")
        Return combo
    End Function

    ''' <summary>
    ''' Hook that can block Delete; the base version always allows it.
    ''' </summary>
    Public Overridable Function IsOK_削除ボタンによるスケジュール可能() As Boolean
        Return True
    End Function

#Region " ボタン "
    Private Sub btnOK_Click(sender As Object, e As EventArgs)
        ' IsDataOK(False) must pass; the Cancel handler used afterward only closes, so the OK code
        ' set here is what Run sees.
        If IsDataOK(False) = False Then Exit Sub
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK
        Run.サービス種類吹き出し_スケジュールデータ_V4 = スケジュール_請求_基本()
        btnCancel_Click(sender, e)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        ' The form is closed before Run is notified that the bubble has closed.
        Run.クライアントForm.Close()
        Run.Closedサービス種類吹き出し()
    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs)
        If IsOK_削除ボタンによるスケジュール可能() = False Then Exit Sub
        ' Answering No exits with nothing changed; Yes records 削除 and the stored schedule.
        If ShowMsg("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除
        Run.サービス種類吹き出し_スケジュールデータ_V4 = スケジュール_請求_基本()
        btnCancel_Click(sender, e)
    End Sub
#End Region

#Region " 吹き出し "
    Private Function make吹き出し輪郭(left As Integer, top As Integer, width As Integer, height As Integer) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath()
        ' Stretching the height by one corner lets the bottom arcs, placed two corners up, end at
        ' the original bottom edge.
        height += mArcSize
        path.StartFigure()
        path.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
        path.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
        path.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 0, 90)
        path.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)
        path.CloseFigure()
        Return path
    End Function

    Private Sub base背景_Paint(sender As Object, e As PaintEventArgs)
        ' Inset by one pixel on each side so the one-pixel black line stays inside the control.
        Dim path As Drawing2D.GraphicsPath = make吹き出し輪郭(1, 1, 画面_base背景.Width - 2, 画面_base背景.Height - 2)
        e.Graphics.DrawPath(Pens.Black, path)
        path.Dispose()
    End Sub

    Private Sub picタイトル_Paint(sender As Object, e As PaintEventArgs)
        ' Skipped in design mode; otherwise draws the hidden title label's text onto the picture.
        If Not fc._Isデザインモード Then fc.gグラフィック関係.draw文字列(e.Graphics, 3, 3, 画面_lblサービス種類タイトル.Text, Color.Black, "ＭＳ ゴシック", 10, True)
    End Sub

    Private Sub picタイトル_MouseDown(sender As Object, e As MouseEventArgs)
        mIsタイトル_ドラッグ = True
        mタイトルXY = e.Location
    End Sub

    Private Sub picタイトル_MouseMove(sender As Object, e As MouseEventArgs)
        If Not mIsタイトル_ドラッグ Then Exit Sub
        With Me.Getフォーム_クライアント()
            .Left += e.Location.X - mタイトルXY.X
            .Top += e.Location.Y - mタイトルXY.Y
            ' Saves the form's new position under the provider list's current option kind.
            mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
            mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top
        End With
    End Sub

    Private Sub picタイトル_MouseUp(sender As Object, e As MouseEventArgs)
        mIsタイトル_ドラッグ = False
    End Sub
#End Region

    Public Function ShowMsg(msg As String, Optional button As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult
        Select Case button
            Case MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, MsgBoxStyle.YesNo, MsgBoxStyle.YesNoCancel
                ' Adds SystemModal only for these four button styles; any other style is passed
                ' through unchanged.
                button = button Or MsgBoxStyle.SystemModal
        End Select
        Return MsgBox(msg, button)
    End Function

    ''' <summary>
    ''' Returns False, so the user list is not refreshed when a new item is made.
    ''' </summary>
    Public Overrides Function IsNew時RefreshRiyosyaListが必要() As Boolean
        Return False
    End Function
End Class
