Partial Public Class rpt栄養S_A_M
    Inherits FcReports.レポート_base

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt栄養S_A_M))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtフリガナ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Lbl利用者_男 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label71 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl利用者_女 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt年齢 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt要介護度_病名_特記事項 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt身体状況_栄養_食事に関する意向 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt家族構成とキーパーソン = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt実施日1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt実施日2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt実施日3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt実施日4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt記入者名1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスクレベル1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt記入者名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスクレベル2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt記入者名3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスクレベル3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt記入者名4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスクレベル4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt本人の意欲1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox33 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt本人の意欲2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt本人の意欲3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt本人の意欲4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox37 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox38 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox39 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox40 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox42 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox43 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox44 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox45 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox46 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox47 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox48 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox49 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox50 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox51 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox52 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox53 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox54 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox55 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox56 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox57 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox58 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt身長1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBMI1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重減少1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt血清アルブミン値1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt褥瘡1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給法1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスク_その他1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給の状況1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt必要栄養量1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事の留意事項1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事時の摂食嚥下状況1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食欲食事の満足感_食事に対する意識1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt身長2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBMI2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重減少2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt血清アルブミン値2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt褥瘡2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給法2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスク_その他2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給の状況2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt必要栄養量2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事の留意事項2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事時の摂食嚥下状況2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食生活状況等_その他2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt身長3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBMI3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重減少3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt血清アルブミン値3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt褥瘡3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給法3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスク_その他3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給の状況3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt必要栄養量3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事の留意事項3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事時の摂食嚥下状況3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食生活状況等_その他3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt身長4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBMI4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt体重減少4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt血清アルブミン値4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt褥瘡4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給法4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスク_その他4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt栄養補給の状況4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt必要栄養量4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事の留意事項4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食事時の摂食嚥下状況4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食生活状況等_その他4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt多職種による栄養ケアの課題1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt特記事項1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt評価判定_問題点1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt総合評価1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt多職種による栄養ケアの課題2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt特記事項2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt評価判定_問題点2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt総合評価2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt多職種による栄養ケアの課題3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt特記事項3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt評価判定_問題点3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt総合評価3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt多職種による栄養ケアの課題4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt特記事項4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt評価判定_問題点4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt総合評価4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt食生活状況等_その他1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食欲食事の満足感_食事に対する意識2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食欲食事の満足感_食事に対する意識3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt食欲食事の満足感_食事に対する意識4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lbl低中高2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl低中高3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl低中高4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl作成年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl記入者 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl生年月日_暦 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl生年月日_年 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl生年月日_月 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl生年月日_日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl低中高1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl様 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtプロセス1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtプロセス2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtプロセス3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtプロセス4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtフリガナ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl利用者_男, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl利用者_女, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt年齢, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt要介護度_病名_特記事項, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身体状況_栄養_食事に関する意向, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt家族構成とキーパーソン, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt実施日1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt実施日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt実施日3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt実施日4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt記入者名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスクレベル1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt記入者名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスクレベル2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt記入者名3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスクレベル3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt記入者名4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスクレベル4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt本人の意欲1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt本人の意欲2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt本人の意欲3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt本人の意欲4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身長1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBMI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重減少1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt血清アルブミン値1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt褥瘡1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給法1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスク_その他1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給の状況1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt必要栄養量1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事の留意事項1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事時の摂食嚥下状況1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身長2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBMI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重減少2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt血清アルブミン値2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt褥瘡2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給法2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスク_その他2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給の状況2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt必要栄養量2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事の留意事項2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事時の摂食嚥下状況2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食生活状況等_その他2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身長3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBMI3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重減少3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt血清アルブミン値3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt褥瘡3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給法3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスク_その他3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給の状況3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt必要栄養量3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事の留意事項3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事時の摂食嚥下状況3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食生活状況等_その他3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身長4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBMI4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt体重減少4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt血清アルブミン値4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt褥瘡4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給法4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスク_その他4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt栄養補給の状況4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt必要栄養量4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事の留意事項4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食事時の摂食嚥下状況4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食生活状況等_その他4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt多職種による栄養ケアの課題1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt特記事項1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt評価判定_問題点1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt総合評価1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt多職種による栄養ケアの課題2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt特記事項2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt評価判定_問題点2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt総合評価2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt多職種による栄養ケアの課題3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt特記事項3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt評価判定_問題点3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt総合評価3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt多職種による栄養ケアの課題4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt特記事項4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt評価判定_問題点4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt総合評価4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食生活状況等_その他1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl低中高2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl低中高3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl低中高4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl作成年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl記入者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl生年月日_暦, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl生年月日_年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl生年月日_月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl生年月日_日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl低中高1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl様, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtプロセス1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtプロセス2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtプロセス3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtプロセス4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox1, Me.txtフリガナ, Me.TextBox2, Me.Lbl利用者_男, Me.Label71, Me.lbl利用者_女, Me.Label2, Me.TextBox3, Me.txt年齢, Me.TextBox5, Me.txt氏名, Me.TextBox7, Me.txt要介護度_病名_特記事項, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.txt身体状況_栄養_食事に関する意向, Me.TextBox13, Me.txt家族構成とキーパーソン, Me.TextBox15, Me.Label1, Me.TextBox16, Me.txt実施日1, Me.txt実施日2, Me.txt実施日3, Me.txt実施日4, Me.TextBox21, Me.TextBox22, Me.txt記入者名1, Me.txt低栄養状態のリスクレベル1, Me.txt記入者名2, Me.txt低栄養状態のリスクレベル2, Me.txt記入者名3, Me.txt低栄養状態のリスクレベル3, Me.txt記入者名4, Me.txt低栄養状態のリスクレベル4, Me.TextBox31, Me.txt本人の意欲1, Me.TextBox33, Me.txt本人の意欲2, Me.txt本人の意欲3, Me.txt本人の意欲4, Me.TextBox37, Me.TextBox38, Me.TextBox39, Me.TextBox40, Me.TextBox41, Me.TextBox42, Me.TextBox43, Me.TextBox44, Me.TextBox45, Me.TextBox46, Me.TextBox47, Me.TextBox48, Me.TextBox49, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.TextBox50, Me.Label7, Me.TextBox51, Me.TextBox52, Me.Label8, Me.Label9, Me.TextBox53, Me.TextBox54, Me.TextBox55, Me.TextBox56, Me.TextBox57, Me.Label10, Me.TextBox58, Me.txt身長1, Me.txt体重1, Me.txtBMI1, Me.txt体重減少1, Me.txt血清アルブミン値1, Me.txt褥瘡1, Me.txt栄養補給法1, Me.txt低栄養状態のリスク_その他1, Me.txt栄養補給の状況1, Me.txt必要栄養量1, Me.txt食事の留意事項1, Me.txt食事時の摂食嚥下状況1, Me.txt食欲食事の満足感_食事に対する意識1, Me.txt身長2, Me.txt体重2, Me.txtBMI2, Me.txt体重減少2, Me.txt血清アルブミン値2, Me.txt褥瘡2, Me.txt栄養補給法2, Me.txt低栄養状態のリスク_その他2, Me.txt栄養補給の状況2, Me.txt必要栄養量2, Me.txt食事の留意事項2, Me.txt食事時の摂食嚥下状況2, Me.txt食生活状況等_その他2, Me.txt身長3, Me.txt体重3, Me.txtBMI3, Me.txt体重減少3, Me.txt血清アルブミン値3, Me.txt褥瘡3, Me.txt栄養補給法3, Me.txt低栄養状態のリスク_その他3, Me.txt栄養補給の状況3, Me.txt必要栄養量3, Me.txt食事の留意事項3, Me.txt食事時の摂食嚥下状況3, Me.txt食生活状況等_その他3, Me.txt身長4, Me.txt体重4, Me.txtBMI4, Me.txt体重減少4, Me.txt血清アルブミン値4, Me.txt褥瘡4, Me.txt栄養補給法4, Me.txt低栄養状態のリスク_その他4, Me.txt栄養補給の状況4, Me.txt必要栄養量4, Me.txt食事の留意事項4, Me.txt食事時の摂食嚥下状況4, Me.txt食生活状況等_その他4, Me.txt多職種による栄養ケアの課題1, Me.txt特記事項1, Me.txt評価判定_問題点1, Me.txt総合評価1, Me.txt多職種による栄養ケアの課題2, Me.txt特記事項2, Me.txt評価判定_問題点2, Me.txt総合評価2, Me.txt多職種による栄養ケアの課題3, Me.txt特記事項3, Me.txt評価判定_問題点3, Me.txt総合評価3, Me.txt多職種による栄養ケアの課題4, Me.txt特記事項4, Me.txt評価判定_問題点4, Me.txt総合評価4, Me.Label11, Me.txt食生活状況等_その他1, Me.txt食欲食事の満足感_食事に対する意識2, Me.txt食欲食事の満足感_食事に対する意識3, Me.txt食欲食事の満足感_食事に対する意識4, Me.lbl低中高2, Me.lbl低中高3, Me.lbl低中高4, Me.lbl作成年月日, Me.lbl記入者, Me.lbl生年月日_暦, Me.lbl生年月日_年, Me.lbl生年月日_月, Me.lbl生年月日_日, Me.lbl低中高1, Me.Label12, Me.lbl様, Me.txtプロセス1, Me.txtプロセス2, Me.txtプロセス3, Me.txtプロセス4, Me.TextBox4, Me.TextBox6, Me.TextBox8, Me.TextBox12})
        Me.Detail.Height = 9.960629!
        Me.Detail.Name = "Detail"
        '
        'TextBox1
        '
        Me.TextBox1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.CanGrow = False
        Me.TextBox1.Height = 0.1968504!
        Me.TextBox1.Left = 0.03937008!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 8pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox1.Text = "フリガナ"
        Me.TextBox1.Top = 0.003149509!
        Me.TextBox1.Width = 0.823622!
        '
        'txtフリガナ
        '
        Me.txtフリガナ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtフリガナ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtフリガナ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtフリガナ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtフリガナ.CanGrow = False
        Me.txtフリガナ.Height = 0.1968504!
        Me.txtフリガナ.Left = 0.8665355!
        Me.txtフリガナ.Name = "txtフリガナ"
        Me.txtフリガナ.Style = "font-size: 8pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txtフリガナ.Text = Nothing
        Me.txtフリガナ.Top = 0.003149509!
        Me.txtフリガナ.Width = 1.800787!
        '
        'TextBox2
        '
        Me.TextBox2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.CanGrow = False
        Me.TextBox2.Height = 0.1968504!
        Me.TextBox2.Left = 2.667323!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-size: 8pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox2.Text = Nothing
        Me.TextBox2.Top = 0.003149509!
        Me.TextBox2.Width = 1.052362!
        '
        'Lbl利用者_男
        '
        Me.Lbl利用者_男.Height = 0.1968504!
        Me.Lbl利用者_男.HyperLink = Nothing
        Me.Lbl利用者_男.Left = 2.802756!
        Me.Lbl利用者_男.Name = "Lbl利用者_男"
        Me.Lbl利用者_男.Style = "vertical-align: middle"
        Me.Lbl利用者_男.Tag = "男性"
        Me.Lbl利用者_男.Text = "□"
        Me.Lbl利用者_男.Top = 0.003149509!
        Me.Lbl利用者_男.Width = 0.1456693!
        '
        'Label71
        '
        Me.Label71.Height = 0.1968504!
        Me.Label71.HyperLink = Nothing
        Me.Label71.Left = 2.948425!
        Me.Label71.Name = "Label71"
        Me.Label71.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label71.Text = "男"
        Me.Label71.Top = 0.003149509!
        Me.Label71.Width = 0.2291339!
        '
        'lbl利用者_女
        '
        Me.lbl利用者_女.Height = 0.1968504!
        Me.lbl利用者_女.HyperLink = Nothing
        Me.lbl利用者_女.Left = 3.240158!
        Me.lbl利用者_女.Name = "lbl利用者_女"
        Me.lbl利用者_女.Style = "vertical-align: middle"
        Me.lbl利用者_女.Tag = "女性"
        Me.lbl利用者_女.Text = "□"
        Me.lbl利用者_女.Top = 0.003149509!
        Me.lbl利用者_女.Width = 0.1456693!
        '
        'Label2
        '
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 3.385828!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label2.Text = "女"
        Me.Label2.Top = 0.003149509!
        Me.Label2.Width = 0.2291339!
        '
        'TextBox3
        '
        Me.TextBox3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.CanGrow = False
        Me.TextBox3.Height = 0.1968504!
        Me.TextBox3.Left = 3.719685!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox3.Text = "年　　月　　日　生まれ"
        Me.TextBox3.Top = 0.003149509!
        Me.TextBox3.Width = 2.342126!
        '
        'txt年齢
        '
        Me.txt年齢.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt年齢.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt年齢.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt年齢.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt年齢.CanGrow = False
        Me.txt年齢.Height = 0.1968504!
        Me.txt年齢.Left = 6.061811!
        Me.txt年齢.Name = "txt年齢"
        Me.txt年齢.Style = "font-size: 9pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.txt年齢.Text = Nothing
        Me.txt年齢.Top = 0.003149509!
        Me.txt年齢.Width = 0.9854331!
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.CanGrow = False
        Me.TextBox5.Height = 0.4!
        Me.TextBox5.Left = 0.03937008!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-size: 12pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox5.Text = "氏　名"
        Me.TextBox5.Top = 0.2!
        Me.TextBox5.Width = 0.8236221!
        '
        'txt氏名
        '
        Me.txt氏名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.CanGrow = False
        Me.txt氏名.Height = 0.4!
        Me.txt氏名.Left = 0.8665355!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.txt氏名.Text = Nothing
        Me.txt氏名.Top = 0.2!
        Me.txt氏名.Width = 1.800787!
        '
        'TextBox7
        '
        Me.TextBox7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.CanGrow = False
        Me.TextBox7.Height = 0.4!
        Me.TextBox7.Left = 2.667323!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox7.Text = "要介護度・病名・特記事項等"
        Me.TextBox7.Top = 0.2!
        Me.TextBox7.Width = 1.052362!
        '
        'txt要介護度_病名_特記事項
        '
        Me.txt要介護度_病名_特記事項.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt要介護度_病名_特記事項.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt要介護度_病名_特記事項.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt要介護度_病名_特記事項.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt要介護度_病名_特記事項.CanGrow = False
        Me.txt要介護度_病名_特記事項.Height = 0.4!
        Me.txt要介護度_病名_特記事項.Left = 3.719685!
        Me.txt要介護度_病名_特記事項.Name = "txt要介護度_病名_特記事項"
        Me.txt要介護度_病名_特記事項.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt要介護度_病名_特記事項.Text = Nothing
        Me.txt要介護度_病名_特記事項.Top = 0.2!
        Me.txt要介護度_病名_特記事項.Width = 1.571654!
        '
        'TextBox9
        '
        Me.TextBox9.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Height = 0.2!
        Me.TextBox9.Left = 5.291339!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox9.Text = "記入者名："
        Me.TextBox9.Top = 0.2!
        Me.TextBox9.Width = 1.755906!
        '
        'TextBox10
        '
        Me.TextBox10.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.CanGrow = False
        Me.TextBox10.Height = 0.2!
        Me.TextBox10.Left = 5.291339!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox10.Text = "作成年月日："
        Me.TextBox10.Top = 0.4!
        Me.TextBox10.Width = 1.755906!
        '
        'TextBox11
        '
        Me.TextBox11.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.CanGrow = False
        Me.TextBox11.Height = 0.6299213!
        Me.TextBox11.Left = 0.03937008!
        Me.TextBox11.LineSpacing = 2.0!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox11.Text = "身体状況、栄" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "養・食事に関する意向"
        Me.TextBox11.Top = 0.6!
        Me.TextBox11.Width = 0.823622!
        '
        'txt身体状況_栄養_食事に関する意向
        '
        Me.txt身体状況_栄養_食事に関する意向.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身体状況_栄養_食事に関する意向.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身体状況_栄養_食事に関する意向.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身体状況_栄養_食事に関する意向.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身体状況_栄養_食事に関する意向.CanGrow = False
        Me.txt身体状況_栄養_食事に関する意向.Height = 0.6299213!
        Me.txt身体状況_栄養_食事に関する意向.Left = 0.8665355!
        Me.txt身体状況_栄養_食事に関する意向.LineSpacing = 2.0!
        Me.txt身体状況_栄養_食事に関する意向.Name = "txt身体状況_栄養_食事に関する意向"
        Me.txt身体状況_栄養_食事に関する意向.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt身体状況_栄養_食事に関する意向.Text = Nothing
        Me.txt身体状況_栄養_食事に関する意向.Top = 0.6!
        Me.txt身体状況_栄養_食事に関する意向.Width = 4.424803!
        '
        'TextBox13
        '
        Me.TextBox13.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.CanGrow = False
        Me.TextBox13.Height = 0.6299213!
        Me.TextBox13.Left = 5.291339!
        Me.TextBox13.LineSpacing = 2.0!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox13.Text = "家族構成とキーパーソン (支援者)"
        Me.TextBox13.Top = 0.6!
        Me.TextBox13.Width = 0.7704725!
        '
        'txt家族構成とキーパーソン
        '
        Me.txt家族構成とキーパーソン.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族構成とキーパーソン.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族構成とキーパーソン.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族構成とキーパーソン.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族構成とキーパーソン.CanGrow = False
        Me.txt家族構成とキーパーソン.Height = 0.6299213!
        Me.txt家族構成とキーパーソン.Left = 6.061811!
        Me.txt家族構成とキーパーソン.LineSpacing = 2.0!
        Me.txt家族構成とキーパーソン.Name = "txt家族構成とキーパーソン"
        Me.txt家族構成とキーパーソン.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt家族構成とキーパーソン.Text = Nothing
        Me.txt家族構成とキーパーソン.Top = 0.6!
        Me.txt家族構成とキーパーソン.Width = 0.9854331!
        '
        'TextBox15
        '
        Me.TextBox15.Height = 0.2!
        Me.TextBox15.Left = 7.047245!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Text = Nothing
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
