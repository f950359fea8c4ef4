' Partial form class for a database maintenance dialog. The constructor sets starting member
' values and splits one long comma-separated string into a list of service-facility field names,
' then builds the designer controls. The Load handler sizes the window and reads an instance name
' from an ini file. It then wires validation, row-enter and click handlers and context menus onto
' the search and result grids. Finally it fills the database combo with a count header, then the
' login database, then the rest, and copies those items into the detach combo. Shared fields keep
' their values across every instance of the dialog in the process.
Partial Public Class dlgDBメンテナンス
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so entries added to this string-to-list map remain after the dialog is closed and
    ''' opened again.
    ''' </summary>
    Private Shared mDic検索条件_フィールド対応表 As New Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' Starts as a single tab character rather than an empty string; being Shared, any later value
    ''' carries over to the next dialog instance.
    ''' </summary>
    Private Shared m選択済_テーブル名 As String = ControlChars.Tab

    ''' <summary>
    ''' Read by the Load handler: while False, the login database is listed but not selected, the
    ''' combo stays on its header row, and the table combo is disabled.
    ''' </summary>
    Public Shared Is初回起動済み As Boolean = False

    Public Sub New()

        ' Both values are set before InitializeComponent, so they already hold these values while
        ' the designer controls are being created.
        Me.エラー番号_ExecCommand = -10000
        Me.mIs最初のダミーView初期化済み = False

        ' Split on "," yields one element per field name; the string must not end with a comma, or
        ' an empty name would be added as a final element.
        M_サービス事業所情報_読込み不要フィールド名List = Split( _
                    "種類11_訪問介護,種類12_訪問入浴,種類13_訪問看護,種類14_訪問リハ,種類15_通所介護,種類16_通所リハ,種類17_用具貸与,種類23_短期医療,種類31_療養指導," & _
                     "種類61_介護予防訪問介護,種類62_介護予防訪問入浴,種類63_介護予防訪問看護,種類64_介護予防訪問リハ,種類65_介護予防通所介護,種類66_介護予防通所リハ,種類67_介護予防用具貸与,種類34_介護予防療養指導," & _
                     "種類71_夜間対応型訪問介護,種類72_地域密着通所介護,種類73_小規模多機能,種類74_地域密着通所介護,種類75_介護予防小規模多機能," & _
                     "種類11_名称,種類12_名称,種類13_名称,種類14_名称,種類15_名称,種類16_名称,種類17_名称,種類23_名称,種類31_名称," & _
                     "種類32_名称,種類33_名称,種類34_名称,種類43_名称,種類46_介護予防支援_名称," & _
                     "種類61_介護予防訪問介護_名称,種類62_介護予防訪問入浴_名称,種類63_介護予防訪問看護_名称,種類64_介護予防訪問リハ_名称,種類65_介護予防通所介護_名称,種類66_介護予防通所リハ_名称,種類67_介護予防用具貸与_名称,種類26_介護予防短期医療_名称,種類34_介護予防療養指導_名称," & _
                     "種類71_夜間対応型訪問介護_名称,種類72_地域密着通所介護_名称,種類73_小規模多機能_名称,種類74_介護予防地域密着通所介護_名称,種類75_介護予防小規模多機能_名称," & _
                     "詳細_介護予防短期医療_施設区分,詳細_介護予防短期医療_人員区分,詳細_介護予防短期医療_夜間勤務条件,詳細_介護予防短期医療_職員欠員,詳細_介護予防短期医療_療養環境,詳細_介護予防短期医療_医師の配置,詳細_介護予防短期医療_送迎体制,詳細_介護予防短期医療_特定診療費項目,詳細_介護予防短期医療_リハビリ体制,詳細_介護予防短期医療_ユニットケア体制,詳細_介護予防短期医療_療養食加算,詳細_介護予防短期医療_若年性認知症利用者受入加算,詳細_介護予防短期医療_サービス提供体制強化加算," & _
                     "詳細_夜間対応型訪問介護_施設区分,詳細_夜間対応型訪問介護_２４時間通報対応加算,詳細_夜間対応型訪問介護_３級ヘルパー体制,詳細_夜間対応型訪問介護_市町村独自加算,詳細_夜間対応型訪問介護_サービス提供体制強化加算," & _
                     "詳細_地域密着通所介護_施設区分,詳細_地域密着通所介護_開始時間,詳細_地域密着通所介護_終了時間,詳細_地域密着通所介護_機能訓練体制,詳細_地域密着通所介護_入浴介助,詳細_地域密着通所介護_時間延長,詳細_地域密着通所介護_職員欠員,詳細_地域密着通所介護_栄養改善体制,詳細_地域密着通所介護_口腔機能,詳細_地域密着通所介護_若年性認知症利用者受入加算,詳細_地域密着通所介護_サービス提供体制強化加算," & _
                     "詳細_介護予防地域密着通所介護_施設区分,詳細_介護予防地域密着通所介護_開始時間,詳細_介護予防地域密着通所介護_終了時間,詳細_介護予防地域密着通所介護_機能訓練体制,詳細_介護予防地域密着通所介護_入浴介助,詳細_介護予防地域密着通所介護_時間延長,詳細_介護予防地域密着通所介護_職員欠員,詳細_介護予防地域密着通所介護_栄養改善体制,詳細_介護予防地域密着通所介護_口腔機能,詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算,詳細_介護予防地域密着通所介護_サービス提供体制強化加算," & _
                     "詳細_小規模多機能_職員欠員,詳細_小規模多機能_独自報酬基準,詳細_小規模多機能_看護職員配置加算,詳細_小規模多機能_市町村独自加算,詳細_小規模多機能_事業開始日,詳細_小規模多機能_サービス提供体制強化加算,詳細_介護予防小規模多機能_職員欠員,詳細_介護予防小規模多機能_サービス提供体制強化加算,詳細_介護予防小規模多機能_事業開始日," & _
                     "詳細_通所介護_開始時間,詳細_通所介護_終了時間,詳細_通所リハ_開始時間,詳細_通所リハ_終了時間,詳細_通所介護_単位1_開始時間,詳細_通所介護_単位1_終了時間,詳細_通所介護_単位2_開始時間,詳細_通所介護_単位2_終了時間,詳細_通所介護_単位3_開始時間,詳細_通所介護_単位3_終了時間,詳細_介護予防通所介護_単位1_開始時間,詳細_介護予防通所介護_単位1_終了時間,詳細_介護予防通所介護_単位2_開始時間,詳細_介護予防通所介護_単位2_終了時間,詳細_介護予防通所介護_単位3_開始時間,詳細_介護予防通所介護_単位3_終了時間,詳細_通所リハ_単位1_開始時間,詳細_通所リハ_単位1_終了時間,詳細_通所リハ_単位2_開始時間,詳細_通所リハ_単位2_終了時間,詳細_通所リハ_単位3_開始時間,詳細_通所リハ_単位3_終了時間,詳細_介護予防通所リハ_単位1_開始時間,詳細_介護予防通所リハ_単位1_終了時間,詳細_介護予防通所リハ_単位2_開始時間,詳細_介護予防通所リハ_単位2_終了時間,詳細_介護予防通所リハ_単位3_開始時間,詳細_介護予防通所リハ_単位3_終了時間," & _
                     "詳細_介護予防訪問介護_特別地域,詳細_介護予防訪問介護_訪問介護費,詳細_介護予防訪問介護_３級ヘルパー体制,詳細_介護予防訪問介護_中山間地域加算_地域,詳細_介護予防訪問介護_中山間地域加算_規模,詳細_介護予防訪問入浴_特別地域,詳細_介護予防訪問入浴_中山間地域加算_地域,詳細_介護予防訪問入浴_中山間地域加算_規模,詳細_介護予防訪問入浴_サービス提供体制強化加算,詳細_介護予防訪問看護_特別地域,詳細_介護予防訪問看護_施設区分,詳細_介護予防訪問看護_緊急時訪問看護加算,詳細_介護予防訪問看護_特別管理,詳細_介護予防訪問看護_中山間地域加算_地域,詳細_介護予防訪問看護_中山間地域加算_規模,詳細_介護予防訪問看護_サービス提供体制強化加算,詳細_介護予防訪問リハ_施設区分,詳細_介護予防訪問リハ_サービス提供体制強化加算,詳細_介護予防通所介護_施設区分,詳細_介護予防通所介護_開始時間,詳細_介護予防通所介護_終了時間,詳細_介護予防通所介護_職員欠員,詳細_介護予防通所介護_運動器機能,詳細_介護予防通所介護_栄養改善体制,詳細_介護予防通所介護_口腔機能,詳細_介護予防通所介護_事業所評価,詳細_介護予防通所介護_若年性認知症利用者受入加算,詳細_介護予防通所介護_サービス提供体制強化加算,詳細_介護予防通所リハ_施設区分,詳細_介護予防通所リハ_開始時間,詳細_介護予防通所リハ_終了時間,詳細_介護予防通所リハ_職員欠員,詳細_介護予防通所リハ_運動器機能,詳細_介護予防通所リハ_栄養改善体制,詳細_介護予防通所リハ_口腔機能,詳細_介護予防通所リハ_事業所評価,詳細_介護予防通所リハ_若年性認知症利用者受入加算,詳細_介護予防通所リハ_サービス提供体制強化加算,詳細_介護予防福祉用具_特別地域,詳細_介護予防福祉用具_中山間地域加算_地域,詳細_介護予防福祉用具_中山間地域加算_規模,詳細_短期医療_施設区分,詳細_短期医療_人員区分,詳細_短期医療_夜間勤務条件,詳細_短期医療_療養環境,詳細_短期医療_医師の配置,詳細_短期医療_送迎体制,詳細_短期医療_緊急受入体制,詳細_短期医療_リハビリ体制,詳細_短期医療_ユニットケア体制,詳細_短期医療_療養食加算,詳細_短期医療_若年性認知症利用者受入加算,詳細_短期医療_サービス提供体制強化加算,詳細_ｻｰﾋﾞｽ計画_特別地域,詳細_ｻｰﾋﾞｽ計画_特定事業所加算,詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域,詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模," & _
                     "詳細_H15_訪問介護_身体介護,詳細_H15_訪問介護_生活援助,詳細_H15_訪問介護_通院等乗降介助,詳細_H15_訪問リハ_施設区分,詳細_H15_通所介護_時間延長,詳細_H15_通所介護_職員欠員,詳細_H15_通所リハ_時間延長,詳細_H15_通所リハ_職員欠員,詳細_訪問介護_３級ヘルパー体制,詳細_訪問介護_特別地域,詳細_訪問介護_事業所加算,詳細_訪問介護_中山間地域加算_地域,詳細_訪問介護_中山間地域加算_規模,詳細_訪問入浴_特別地域,詳細_訪問入浴_中山間地域加算_地域,詳細_訪問入浴_中山間地域加算_規模,詳細_訪問入浴_サービス提供体制強化加算,詳細_訪問看護_特別地域,詳細_訪問看護_施設区分,詳細_訪問看護_緊急時訪問看護加算,詳細_訪問看護_特別管理体制,詳細_訪問看護_ターミナルケア体制,詳細_訪問看護_中山間地域加算_地域,詳細_訪問看護_中山間地域加算_規模,詳細_訪問看護_サービス提供体制強化加算,詳細_訪問リハ_サービス提供体制強化加算,詳細_通所介護_施設区分,詳細_通所介護_施設区分_優先_療養型通所介護,詳細_通所介護_平成18年度_施設区分,詳細_通所介護_平成19年度_施設区分,詳細_通所介護_平成20年度_施設区分,詳細_通所介護_平成21年度_施設区分,詳細_通所介護_平成22年度_施設区分,詳細_通所介護_平成23年度_施設区分,詳細_通所介護_平成18年度_大規模事業所,詳細_通所介護_平成19年度_大規模事業所,詳細_通所介護_平成20年度_大規模事業所,詳細_通所介護_機能訓練体制,詳細_通所介護_入浴介助,詳細_通所介護_栄養マネジメント体制,詳細_通所介護_口腔機能,詳細_通所介護_若年性認知症利用者受入加算,詳細_通所介護_大規模事業所,詳細_通所介護_サービス提供体制強化加算,詳細_通所リハ_施設区分,詳細_通所リハ_平成21年度_施設区分,詳細_通所リハ_平成22年度_施設区分,詳細_通所リハ_平成23年度_施設区分,詳細_通所リハ_時間延長,詳細_通所リハ_入浴介助,詳細_通所リハ_栄養マネジメント体制,詳細_通所リハ_口腔機能,詳細_通所リハ_認知症短期集中リハビリテーション加算,詳細_通所リハ_大規模事業所,詳細_通所リハ_若年性認知症利用者受入加算,詳細_通所リハ_サービス提供体制強化加算,詳細_福祉用具_特別地域,詳細_福祉用具_中山間地域加算_地域,詳細_福祉用具_中山間地域加算_規模," & _
                     "種類11_割引_訪問介護,種類12_割引_訪問入浴,種類13_割引_訪問看護,種類14_割引_訪問リハ,種類15_割引_通所介護,種類16_割引_通所リハ,種類17_割引_用具貸与,種類23_割引_短期医療,種類31_割引_療養指導,種類46_割引_介護予防支援," & _
                     "種類61_割引_介護予防訪問介護,種類62_割引_介護予防訪問入浴,種類63_割引_介護予防訪問看護,種類65_割引_介護予防通所介護,種類71_割引_夜間対応型訪問介護,種類72_割引_地域密着通所介護,種類73_割引_小規模多機能,種類74_割引_介護予防地域密着通所介護,種類75_割引_介護予防小規模多機能," & _
                     "種類11_コメント_訪問介護,種類12_コメント_訪問入浴,種類13_コメント_訪問看護,種類14_コメント_訪問リハ,種類15_コメント_通所介護,種類16_コメント_通所リハ,種類17_コメント_用具貸与,種類31_コメント_療養指導,種類46_コメント_介護予防支援," & _
                     "種類61_コメント_介護予防訪問介護,種類62_コメント_介護予防訪問入浴,種類63_コメント_介護予防訪問看護,種類65_コメント_介護予防通所介護,種類71_コメント_夜間対応型訪問介護,種類72_コメント_地域密着通所介護,種類73_コメント_小規模多機能,種類74_コメント_介護予防地域密着通所介護,種類75_コメント_介護予防小規模多機能," & _
                     "詳細_老人福祉施設_施設区分,詳細_老人福祉施設_人員区分,詳細_老人福祉施設_機能訓練体制,詳細_老人福祉施設_常勤専従医師配置,詳細_老人福祉施設_精神科医師定期診療,詳細_老人福祉施設_夜間勤務条件,詳細_老人福祉施設_障害者生活支援体制,詳細_老人福祉施設_栄養管理の評価,詳細_老人福祉施設_食事提供の状況,詳細_老人福祉施設_ユニットケア体制,詳細_老人福祉施設_重度化対応体制,詳細_老人福祉施設_準ユニットケア体制,詳細_老人福祉施設_身体拘束廃止取組の有無,詳細_老人福祉施設_看取り介護体制,詳細_老人福祉施設_在宅_入所相互利用体制", _
                    ",")

        ' この呼び出しは、デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Setting DialogResult before Close makes a ShowDialog caller receive Cancel.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgDBメンテナンス_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Left = 50
        Me.Top = 50
        ' The window is at least 1010 wide, otherwise screen width minus 200: a 1920 screen gives
        ' 1720, a 1024 screen gives 1010. Height works the same way: 1080 gives 880, 768 gives
        ' 750.
        Me.Width = Math.Max(1010, My.Computer.Screen.Bounds.Width - 200)
        Me.Height = Math.Max(750, My.Computer.Screen.Bounds.Height - 200)
        lblコンピュータ名.Text = ログイン_コンピュータ名 & "の一覧："
        ' Looks up key "instance" in section "MSEE" of firstCare.ini and keeps it in the instance
        ' member.
        instance = FCLib.PropIni.GetString("MSEE", "instance", "firstCare.ini")
        ' Default row limit shown in the text box.
        txtLimitレコード数.Text = "500"

        ' These handlers are attached here, in addition to any Handles clauses, and Load runs once
        ' per form instance.
        AddHandler view検索条件.CellValidating, AddressOf DataGridView1_CellValidating
        AddHandler view結果表示.CellValidating, AddressOf DataGridView2_CellValidating

        AddHandler view結果表示.RowEnter, AddressOf dataGridView2_RowEnter
        AddHandler view結果表示.CellClick, AddressOf DataGridView2_CellClick

        ' The delete button and GroupBox1 start disabled.
        Me.btn削除.Enabled = False
        Me.GroupBox1.Enabled = False

        view検索条件.AllowUserToAddRows = False
        view検索条件.ContextMenuStrip = Me.menu検索Viewでの右クリックメニュー
        AddHandler Me.menu検索Viewでの右クリックメニュー.Click, AddressOf 検索View_右クリック

        view結果表示.Visible = False
        view結果表示.AllowUserToAddRows = False
        ' Cells holding database nulls are displayed as the text NULL instead of blank.
        view結果表示.DefaultCellStyle.NullValue = "NULL"

        view結果表示.ContextMenuStrip = menu結果Viewでの右クリックメニュー
        AddHandler Me.menu結果Viewでの右クリックメニュー.Click, AddressOf 結果View_右クリック

        Me.lblMsg.Text = ""

        ' Removes any columns so the result grid starts empty before it is shown.
        view結果表示.Columns.Clear()
        view結果表示.Visible = True

        Dim lst As New List(Of String)

        lst = Me.fDB_GetDatabaseList

        Dim sel_DB As String = ""

        ' The header counts every returned name, including empty ones that the loop skips, so the
        ' number can exceed the entries listed. With three names the header reads
        ' "(3件のデータベースが存在します)". Math.Max(0, lst.Count - 0) equals lst.Count.
        Me.cmbデータベース名.Items.Add("(" & Math.Max(0, lst.Count - 0) & "件のデータベースが存在します)")
        For Each db As String In lst
            ' Empty names are not added.
            If "" = db Then
                'skip
            ElseIf UCase(db) = UCase(ログイン_データベース名) Then
                ' UCase on both sides makes the match case-insensitive. The login database is
                ' selected only after Is初回起動済み is True.
                If Is初回起動済み Then
                    sel_DB = db
                End If
                ' Insert at index 1 puts the login database directly under the header, which
                ' always exists at index 0. A second case-variant match would be inserted above
                ' the first.
                Me.cmbデータベース名.Items.Insert(1, db)
            Else
                Me.cmbデータベース名.Items.Add(db)
            End If
        Next

        ' With no login database chosen, index 0 (the header) is selected and table selection is
        ' blocked.
        If sel_DB <> "" Then
            Me.cmbデータベース名.SelectedItem = sel_DB
        Else
            Me.cmbデータベース名.SelectedIndex = 0
            Me.cmbテーブル名.Enabled = False
        End If

        ' Every item is copied, header included, so the detach list has the same order with the
        ' header at index 0.
        For Each obj As Object In Me.cmbデータベース名.Items
            Me.cmbデタッチ専用データベース一覧.Items.Add(obj)
        Next
        ' Index 0 always exists here because the header item is added unconditionally.
        Me.cmbデタッチ専用データベース一覧.SelectedIndex = 0

    End Sub

End Class
