' Partial Windows Forms dialog class holding the form's constructor, its disposal logic, its
' control fields, and the private state the rest of the class works with. The constructor builds
' the controls through InitializeComponent. Dispose frees the component container before handing
' off to the base form. Beyond the controls, the class keeps name and birth-date fields, data
' objects for staff, insurer, provider, rooms and extra services, Boolean status flags, a list of
' 37 service-type item names, and a 14-entry table of cトータルテスト年月更新 objects that each pair a table
' with its date columns. Every field starts at its language default unless it has an initializer
' here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so the control fields are set once it
    ''' returns, while every other non-initialized field keeps its default (Nothing, False or
    ''' Date.MinValue) until some other member assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the form's own handle and resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and the managed container
            ' must not be touched. The Nothing check covers a form whose container was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods of this class bind to their events with
    ''' Handles clauses. Assigning a new control to one of these fields moves those handlers to the
    ''' new instance.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents grp特定条件の利用者作成 As GroupBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt公費本人負担額 As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents radioショート As RadioButton
    Friend WithEvents radio入所 As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents radioユニット型準個室 As RadioButton
    Friend WithEvents radioユニット型個室 As RadioButton
    Friend WithEvents radio多床室 As RadioButton
    Friend WithEvents radio個室 As RadioButton
    Friend WithEvents Label5 As Label
    ''' <summary>
    ''' Both date fields use the MyDate type instead of a standard Windows Forms control.
    ''' </summary>
    Friend WithEvents date終了日 As MyDate
    Friend WithEvents date開始日 As MyDate
    Friend WithEvents chk認知症専門棟 As CheckBox
    Friend WithEvents GroupBox7 As GroupBox
    ''' <summary>
    ''' In Windows Forms, radio buttons that share a parent control exclude each other. Which of
    ''' these buttons exclude which therefore depends on the Parent each one gets when the form is
    ''' built, not on the order of these declarations.
    ''' </summary>
    Friend WithEvents radio朝昼夕の3食 As RadioButton
    Friend WithEvents radio食事一日分 As RadioButton
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CheckBox25 As CheckBox

    ''' <summary>
    ''' The name and gender strings start as Nothing, and birth starts as Date.MinValue
    ''' (0001-01-01), until code in the class assigns them.
    ''' </summary>
    Private sei As String
    Private seiKana As String
    Private mei As String
    Private meiKana As String
    Private seibetu As String
    Private birth As Date

    ''' <summary>
    ''' These data objects start as Nothing. Any member that dereferences one must run after it has
    ''' been assigned.
    ''' </summary>
    Private mデータ_職員 As cデータ_ログイン
    Private mデータ_保険者 As cデータ_保険者
    Private mデータ_事業者 As cCashJigyosyo
    ''' <summary>
    ''' New String(100) {} gives an upper bound of 100, so the array holds 101 slots, indices 0 to
    ''' 100, and each slot starts as Nothing.
    ''' </summary>
    Private mサービス種類_FK_事業所() As String = New String(100) {}
    Private mデータ_部屋情報 As cデータ_NewType_登録_部屋情報
    Private mデータ_予約_部屋情報 As cデータ_予約情報

    ''' <summary>
    ''' One cデータ_登録_保険外サービス field per meal or room kind. Each starts as Nothing, so code that reads
    ''' one must first check it or assign it.
    ''' </summary>
    Private mデータ_付帯サービス_食費一日分 As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_朝食 As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_昼食 As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_pmおやつ As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_夕食 As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_個室 As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_多床室 As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_ユニット個室 As cデータ_登録_保険外サービス
    Private mデータ_付帯サービス_準個室 As cデータ_登録_保険外サービス

    ''' <summary>
    ''' Two cデータ_登録_有料サービス fields, one for the monthly case and one for the daily case. Like the
    ''' other data fields, they are Nothing until set.
    ''' </summary>
    Private mデータ_居住サービス_月単位 As cデータ_登録_有料サービス
    Private mデータ_居住サービス_日単位 As cデータ_登録_有料サービス

    ''' <summary>
    ''' The list holds 37 item names. Each begins with 種類 followed by a two-digit code, and the
    ''' codes are not in numeric order (11 to 73, then the 6x group, then 24 to 26, and so on,
    ''' ending with 99). Any code that matches these entries by position depends on this exact
    ''' order.
    ''' </summary>
    Private m事業所情報_サービス種類_項目名List() As String = {"種類11_訪問介護",
                                                                 "種類12_訪問入浴",
                                                                 "種類13_訪問看護",
                                                                 "種類14_訪問リハ",
                                                                 "種類15_通所介護",
                                                                 "種類16_通所リハ",
                                                                 "種類17_用具貸与",
                                                                 "種類21_短期生活",
                                                                 "種類22_短期老健",
                                                                 "種類23_短期医療",
                                                                 "種類31_療養指導",
                                                                 "種類32_痴呆共同",
                                                                 "種類33_特定施設",
                                                                 "種類38_短期痴呆共同",
                                                                 "種類43_サービス計画",
                                                                 "種類51_老人福祉施設",
                                                                 "種類71_夜間対応型訪問介護",
                                                                 "種類72_地域密着通所介護",
                                                                 "種類73_小規模多機能",
                                                                 "種類61_介護予防訪問介護",
                                                                 "種類62_介護予防訪問入浴",
                                                                 "種類63_介護予防訪問看護",
                                                                 "種類64_介護予防訪問リハ",
                                                                 "種類65_介護予防通所介護",
                                                                 "種類66_介護予防通所リハ",
                                                                 "種類67_介護予防用具貸与",
                                                                 "種類24_介護予防短期生活",
                                                                 "種類25_介護予防短期老健",
                                                                 "種類26_介護予防短期医療",
                                                                 "種類34_介護予防療養指導",
                                                                 "種類37_介護予防痴呆共同",
                                                                 "種類35_介護予防特定施設",
                                                                 "種類39_介護予防短期痴呆共同",
                                                                 "種類46_介護予防支援",
                                                                 "種類74_地域密着通所介護",
                                                                 "種類75_介護予防小規模多機能",
                                                                 "種類99_保険外サービス"}
    ''' <summary>
    ''' A class-level Dim is Private. This string starts as Nothing until code in the class assigns
    ''' it.
    ''' </summary>
    Dim mFK_利用者_新規追加後 As String

    ''' <summary>
    ''' The Boolean flags all start as False. Each one stays False until some member of the class
    ''' sets it.
    ''' </summary>
    Dim mIs職員情報_登録済み As Boolean
    Dim mIs自社情報_登録済み As Boolean
    Dim mIs保険者情報_登録済み As Boolean
    Dim mIs事業所情報_登録済み As Boolean
    Dim mIs課金情報_登録済み As Boolean
    Dim mIs初期値情報_登録済み As Boolean
    Dim mIs保険外単独サービス未登録 As Boolean

    ''' <summary>
    ''' Both 未登録 and 登録済み flags exist for the room master, and each starts False. The two are
    ''' separate fields, so setting one does not change the other.
    ''' </summary>
    Dim mIs部屋マスター未登録 As Boolean
    Dim mIs部屋予約情報未登録 As Boolean
    Dim mIs部屋マスター登録済み As Boolean

    Dim mIs居住サービス登録済み As Boolean

    ''' <summary>
    ''' These two IMEComp.Furigana objects are WithEvents, so their events can reach this class
    ''' through Handles clauses once an instance is assigned. While either field is Nothing, no
    ''' handler bound to it fires.
    ''' </summary>
    Dim WithEvents m姓ふりがな As IMEComp.Furigana
    Dim WithEvents m名ふりがな As IMEComp.Furigana

    ''' <summary>
    ''' This private flag starts as False and is changed only by code in this class.
    ''' </summary>
    Private isIgnoreTextChanged As Boolean

    ''' <summary>
    ''' The table has 14 entries. Each entry passes a label, a table name, an array of date columns
    ''' (or Nothing), an array of year-month columns (or Nothing), and a key column name (or
    ''' Nothing). For example, the 提供票 entry passes Nothing for dates, {"対象年月"} for year-month and
    ''' "FK_メイン" as the key. Some table names come from a shared _TBL名 member of a data class rather
    ''' than a literal string.
    ''' </summary>
    Private mトータルテスト年月更新データ() As cトータルテスト年月更新 = {
        New cトータルテスト年月更新("利用者基本情報", "M_利用者_個人",
                                    {"施設入所_年月日", "施設退所_年月日"}, Nothing, Nothing),
        New cトータルテスト年月更新("入退所履歴情報", cデータ_入退所情報._TBL名,
                                    {"入所日", "退所日"}, Nothing, Nothing),
        New cトータルテスト年月更新("被保険者証情報", "M_利用者情報_被保険者証",
                                    {"認定の有効期間_開始",
                                     "認定の有効期間_終了",
                                     "表示_有効期間_開始",
                                     "表示_有効期間_終了",
                                     "支援事業者_名称1_届出年月日",
                                     "支援事業者_名称2_届出年月日",
                                     "支援事業者_名称3_届出年月日",
                                     "給付制限_内容1開始日付",
                                     "給付制限_内容1終了日付",
                                     "給付制限_内容2開始日付",
                                     "給付制限_内容2終了日付",
                                     "給付制限_内容3開始日付",
                                     "給付制限_内容3終了日付"}, Nothing, Nothing),
        New cトータルテスト年月更新("利用者公費情報", "M_利用者情報_公費",
                                    {"有効期間_開始", "有効期間_終了"}, Nothing, Nothing),
        New cトータルテスト年月更新("利用者負担額減額", "T_利用者情報_負担額",
                                    {"有効期間_開始", "有効期間_終了"}, Nothing, Nothing),
        New cトータルテスト年月更新("(予定)月単位情報", "T_予定管理_月間個人予定_月単位",
                                    {"緊急時治療管理用_開始年月日1",
                                     "緊急時治療管理用_開始年月日2",
                                     "緊急時治療管理用_開始年月日3",
                                     "緊急時治療管理用_開始年月日4",
                                     "緊急時治療管理用_開始年月日5",
                                     "緊急時治療管理用_開始年月日6",
                                     "所定疾患療養費用_算定開始年月日",
                                     "所定疾患療養費用_算定終了年月日",
                                     "所定疾患療養費用_開始年月日1",
                                     "所定疾患療養費用_開始年月日2",
                                     "所定疾患療養費用_開始年月日3",
                                     "所定疾患療養費用_開始年月日4",
                                     "所定疾患療養費用_開始年月日5",
                                     "所定疾患療養費用_開始年月日6",
                                     "退所前後訪問相談援助加算_訪問日1",
                                     "退所前後訪問相談援助加算_訪問日2",
                                     "退所前後訪問相談援助加算_訪問日3",
                                     "ターミナルケア加算_死亡日",
                                     "ターミナルケア加算_開始日",
                                     "ターミナルケア加算_終了日",
                                     "短期集中リハビリ加算用_入所日",
                                     "地域連携診療計画加算用_退院日",
                                     "入所前後訪問指導加算_訪問日"}, {"対象年月"}, "PK_メイン"),
        New cトータルテスト年月更新("(実績)月単位情報", "T_実績管理_月間個人実績_月単位",
                                    {"緊急時治療管理用_開始年月日1",
                                     "緊急時治療管理用_開始年月日2",
                                     "緊急時治療管理用_開始年月日3",
                                     "緊急時治療管理用_開始年月日4",
                                     "緊急時治療管理用_開始年月日5",
                                     "緊急時治療管理用_開始年月日6",
                                     "所定疾患療養費用_算定開始年月日",
                                     "所定疾患療養費用_算定終了年月日",
                                     "所定疾患療養費用_開始年月日1",
                                     "所定疾患療養費用_開始年月日2",
                                     "所定疾患療養費用_開始年月日3",
                                     "所定疾患療養費用_開始年月日4",
                                     "所定疾患療養費用_開始年月日5",
                                     "所定疾患療養費用_開始年月日6",
                                     "退所前後訪問相談援助加算_訪問日1",
                                     "退所前後訪問相談援助加算_訪問日2",
                                     "退所前後訪問相談援助加算_訪問日3",
                                     "ターミナルケア加算_死亡日",
                                     "ターミナルケア加算_開始日",
                                     "ターミナルケア加算_終了日",
                                     "短期集中リハビリ加算用_入所日",
                                     "地域連携診療計画加算用_退院日",
                                     "入所前後訪問指導加算_訪問日"}, {"対象年月"}, "PK_メイン"),
        New cトータルテスト年月更新("提供票形式月間スケジュール", "T_予定管理_提供票_月間",
                                    Nothing, {"対象年月"}, "FK_メイン"),
        New cトータルテスト年月更新("外出・外泊情報", "T_日常業務_外出外泊",
                                    {"開始日時", "終了日時"}, Nothing, Nothing),
        New cトータルテスト年月更新("(老健版)緊急時管理情報", cデータ_所定疾患と緊急時_施設療養費._TBL名,
                                    {"緊急時治療管理_開始年月日1",
                                     "緊急時治療管理_開始年月日2",
                                     "緊急時治療管理_開始年月日3",
                                     "所定疾患療養費_開始年月日1",
                                     "所定疾患療養費_開始年月日2",
                                     "所定疾患療養費_開始年月日3"}, {"対象年月"}, Nothing),
        New cトータルテスト年月更新("(老健版)特別療養費", cデータ_特別療養費._TBL名,
                                    Nothing, {"対象年月"}, Nothing),
        New cトータルテスト年月更新("(老健版)特定治療", cデータ_特定治療._TBL名,
                                    Nothing, {"対象年月"}, Nothing),
        New cトータルテスト年月更新("居住サービス", "T_実績管理_居住サービス割当",
                                    Nothing, {"対象年月"}, Nothing),
        New cトータルテスト年月更新("部屋予約情報", "T_施設利用管理_部屋予約",
                                    {"開始日", "終了日", "初期加算_開始日", "短期集中リハビリ_開始日"}, Nothing, Nothing)
    }
    ''' <summary>
    ''' This progress dialog field has no initializer, so it is Nothing until the class assigns it.
    ''' </summary>
    Private dlg進行状況 As d請求計算_進行状況
End Class
