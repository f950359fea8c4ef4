<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常生活_食事摂取
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MyBtn予防 As MyButton
    Friend WithEvents MyBtn居宅 As MyButton
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents lbl介護保険サービス名称 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl年月_タイトル_年号 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_年 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_曜日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_年 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents date対象年月日 As MyDate
    Friend WithEvents cmb加減算1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算6 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定6 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定5 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定4 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定3 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定2 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents zBase一括設定 As System.Windows.Forms.Panel
    Friend WithEvents btn月別表示_利用者毎 As MyButton
    Friend WithEvents btn月別表示_日付毎 As MyButton
    Friend WithEvents btn日付別設定_全利用者 As MyButton
    Friend WithEvents btn利用者別設定_基準年月 As MyButton
    Friend WithEvents btn夜間訪問71 As MyButton
    Friend WithEvents btn療養管理31 As MyButton
    Friend WithEvents btn認知通所72 As MyButton
    Friend WithEvents btn福祉用具17 As MyButton
    Friend WithEvents btn通所リハ16 As MyButton
    Friend WithEvents btn通所介護15 As MyButton
    Friend WithEvents btn訪問リハ14 As MyButton
    Friend WithEvents btn訪問看護13 As MyButton
    Friend WithEvents btn訪問入浴12 As MyButton
    Friend WithEvents btn訪問介護11 As MyButton
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents My一覧SelectList_日常業務_付帯1 As My一覧SelectList_日常業務_付帯
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
    Friend WithEvents zBase表示パネル As System.Windows.Forms.Panel
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents radio一括設定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括解除 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl画面別_対象XX件数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn種類_99 As MyButton
    Friend WithEvents dateその他日付 As MyDate
    Friend WithEvents lblその他日付 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MyButton1 As MyButton
    Friend WithEvents MyButton2 As MyButton
    Friend WithEvents MyButton3 As MyButton
    Friend WithEvents MyButton4 As MyButton
    Friend WithEvents MyButton5 As MyButton
    Friend WithEvents MyButton6 As MyButton
    Friend WithEvents MyButton7 As MyButton
    Friend WithEvents MyButton8 As MyButton
    Friend WithEvents MyButton9 As MyButton
    Friend WithEvents MyButton10 As MyButton
    Friend WithEvents MyButton11 As MyButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents grp検索条件 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb建物区分 As System.Windows.Forms.ComboBox
    Friend WithEvents zBase担当者指定 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者_支援事業者 As System.Windows.Forms.Label
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents MyButton12 As MyButton
    Friend WithEvents MyButton13 As MyButton
    Friend WithEvents MyButton14 As MyButton
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents MyButton15 As MyButton
    Friend WithEvents MyButton16 As MyButton
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents MyButton18 As MyButton
    Friend WithEvents MyButton19 As MyButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
End Class
