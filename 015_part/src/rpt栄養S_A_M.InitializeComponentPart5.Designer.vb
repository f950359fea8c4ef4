Partial Public Class rpt栄養S_A_M
    Inherits FcReports.レポート_base

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'lbl低中高4
        '
        Me.lbl低中高4.Left = 5.708662!
        Me.lbl低中高4.Name = "lbl低中高4"
        Me.lbl低中高4.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.lbl低中高4.Text = "　　　低・中・高"
        Me.lbl低中高4.Top = 1.930315!
        Me.lbl低中高4.Width = 1.338583!
        '
        'lbl作成年月日
        '
        Me.lbl作成年月日.Height = 0.1968504!
        Me.lbl作成年月日.HyperLink = Nothing
        Me.lbl作成年月日.Left = 5.979528!
        Me.lbl作成年月日.Name = "lbl作成年月日"
        Me.lbl作成年月日.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl作成年月日.Text = ""
        Me.lbl作成年月日.Top = 0.4031496!
        Me.lbl作成年月日.Width = 1.067717!
        '
        'lbl記入者
        '
        Me.lbl記入者.Height = 0.1968504!
        Me.lbl記入者.HyperLink = Nothing
        Me.lbl記入者.Left = 5.885827!
        Me.lbl記入者.Name = "lbl記入者"
        Me.lbl記入者.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.lbl記入者.Text = ""
        Me.lbl記入者.Top = 0.2062992!
        Me.lbl記入者.Width = 1.161417!
        '
        'lbl生年月日_暦
        '
        Me.lbl生年月日_暦.Height = 0.1968504!
        Me.lbl生年月日_暦.HyperLink = Nothing
        Me.lbl生年月日_暦.Left = 3.719685!
        Me.lbl生年月日_暦.Name = "lbl生年月日_暦"
        Me.lbl生年月日_暦.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl生年月日_暦.Text = ""
        Me.lbl生年月日_暦.Top = 0!
        Me.lbl生年月日_暦.Width = 0.5574803!
        '
        'lbl生年月日_年
        '
        Me.lbl生年月日_年.Height = 0.1968504!
        Me.lbl生年月日_年.HyperLink = Nothing
        Me.lbl生年月日_年.Left = 4.329134!
        Me.lbl生年月日_年.Name = "lbl生年月日_年"
        Me.lbl生年月日_年.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl生年月日_年.Text = ""
        Me.lbl生年月日_年.Top = 0!
        Me.lbl生年月日_年.Width = 0.2657481!
        '
        'lbl生年月日_月
        '
        Me.lbl生年月日_月.Height = 0.1968504!
        Me.lbl生年月日_月.HyperLink = Nothing
        Me.lbl生年月日_月.Left = 4.735827!
        Me.lbl生年月日_月.Name = "lbl生年月日_月"
        Me.lbl生年月日_月.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl生年月日_月.Text = ""
        Me.lbl生年月日_月.Top = 0!
        Me.lbl生年月日_月.Width = 0.2657481!
        '
        'lbl生年月日_日
        '
        Me.lbl生年月日_日.Height = 0.1968504!
        Me.lbl生年月日_日.HyperLink = Nothing
        Me.lbl生年月日_日.Left = 5.142127!
        Me.lbl生年月日_日.Name = "lbl生年月日_日"
        Me.lbl生年月日_日.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl生年月日_日.Text = ""
        Me.lbl生年月日_日.Top = 0!
        Me.lbl生年月日_日.Width = 0.2657481!
        '
        'lbl低中高1
        '
        Me.lbl低中高1.Height = 0.1968504!
        Me.lbl低中高1.HyperLink = Nothing
        Me.lbl低中高1.Left = 1.692914!
        Me.lbl低中高1.Name = "lbl低中高1"
        Me.lbl低中高1.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.lbl低中高1.Text = "　　　低・中・高"
        Me.lbl低中高1.Top = 1.930315!
        Me.lbl低中高1.Width = 1.338583!
        '
        'Label12
        '
        Me.Label12.Height = 0.1377953!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0.03936961!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label12.Text = "（健康感、生活機能、身体機能など）"
        Me.Label12.Top = 2.368504!
        Me.Label12.Width = 1.68504!
        '
        'lbl様
        '
        Me.lbl様.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.lbl様.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.lbl様.Height = 0.4!
        Me.lbl様.HyperLink = Nothing
        Me.lbl様.Left = 2.498031!
        Me.lbl様.Name = "lbl様"
        Me.lbl様.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: middle; " &
    "ddo-char-set: 128"
        Me.lbl様.Text = "様"
        Me.lbl様.Top = 0.2!
        Me.lbl様.Width = 0.1692913!
        '
        'txtプロセス1
        '
        Me.txtプロセス1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス1.CanGrow = False
        Me.txtプロセス1.DataField = "プロセス1"
        Me.txtプロセス1.Height = 0.1673228!
        Me.txtプロセス1.Left = 1.692914!
        Me.txtプロセス1.LineSpacing = 2.0!
        Me.txtプロセス1.Name = "txtプロセス1"
        Me.txtプロセス1.Style = "font-size: 9pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.txtプロセス1.Text = Nothing
        Me.txtプロセス1.Top = 1.566142!
        Me.txtプロセス1.Width = 1.338583!
        '
        'txtプロセス2
        '
        Me.txtプロセス2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス2.CanGrow = False
        Me.txtプロセス2.DataField = "プロセス2"
        Me.txtプロセス2.Height = 0.1673228!
        Me.txtプロセス2.Left = 3.031496!
        Me.txtプロセス2.LineSpacing = 2.0!
        Me.txtプロセス2.Name = "txtプロセス2"
        Me.txtプロセス2.Style = "font-size: 9pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.txtプロセス2.Text = Nothing
        Me.txtプロセス2.Top = 1.566142!
        Me.txtプロセス2.Width = 1.338583!
        '
        'txtプロセス3
        '
        Me.txtプロセス3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス3.CanGrow = False
        Me.txtプロセス3.DataField = "プロセス3"
        Me.txtプロセス3.Height = 0.1673228!
        Me.txtプロセス3.Left = 4.370079!
        Me.txtプロセス3.LineSpacing = 2.0!
        Me.txtプロセス3.Name = "txtプロセス3"
        Me.txtプロセス3.Style = "font-size: 9pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.txtプロセス3.Text = Nothing
        Me.txtプロセス3.Top = 1.566142!
        Me.txtプロセス3.Width = 1.338583!
        '
        'txtプロセス4
        '
        Me.txtプロセス4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtプロセス4.CanGrow = False
        Me.txtプロセス4.DataField = "プロセス4"
        Me.txtプロセス4.Height = 0.1673228!
        Me.txtプロセス4.Left = 5.708662!
        Me.txtプロセス4.LineSpacing = 2.0!
        Me.txtプロセス4.Name = "txtプロセス4"
        Me.txtプロセス4.Style = "font-size: 9pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.txtプロセス4.Text = Nothing
        Me.txtプロセス4.Top = 1.566142!
        Me.txtプロセス4.Width = 1.338583!
        '
        'TextBox4
        '
        Me.TextBox4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.CanGrow = False
        Me.TextBox4.DataField = "体重減少_有無1"
        Me.TextBox4.Height = 0.1968506!
        Me.TextBox4.Left = 1.692914!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.TextBox4.Tag = ""
        Me.TextBox4.Text = "有"
        Me.TextBox4.Top = 3.190158!
        Me.TextBox4.Width = 0.1708663!
        '
        'TextBox6
        '
        Me.TextBox6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.CanGrow = False
        Me.TextBox6.DataField = "体重減少_有無2"
        Me.TextBox6.Height = 0.1968506!
        Me.TextBox6.Left = 3.031496!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.TextBox6.Tag = ""
        Me.TextBox6.Text = "有"
        Me.TextBox6.Top = 3.190158!
        Me.TextBox6.Width = 0.1708663!
        '
        'TextBox8
        '
        Me.TextBox8.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.CanGrow = False
        Me.TextBox8.DataField = "体重減少_有無3"
        Me.TextBox8.Height = 0.1968506!
        Me.TextBox8.Left = 4.370079!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.TextBox8.Tag = ""
        Me.TextBox8.Text = "有"
        Me.TextBox8.Top = 3.190158!
        Me.TextBox8.Width = 0.1708663!
        '
        'TextBox12
        '
        Me.TextBox12.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.CanGrow = False
        Me.TextBox12.DataField = "体重減少_有無4"
        Me.TextBox12.Height = 0.1968506!
        Me.TextBox12.Left = 5.708662!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.TextBox12.Tag = ""
        Me.TextBox12.Text = "有"
        Me.TextBox12.Top = 3.190158!
        Me.TextBox12.Width = 0.1708663!
        '
        'rpt栄養S_A_M
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1968504!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-s" &
            "ize: 10pt; color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 162", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtフリガナ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl利用者_男, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl利用者_女, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt年齢, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt要介護度_病名_特記事項, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身体状況_栄養_食事に関する意向, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt家族構成とキーパーソン, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt実施日1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt実施日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt実施日3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt実施日4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt記入者名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスクレベル1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt記入者名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスクレベル2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt記入者名3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスクレベル3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt記入者名4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスクレベル4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt本人の意欲1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt本人の意欲2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt本人の意欲3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt本人の意欲4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身長1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBMI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重減少1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt血清アルブミン値1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt褥瘡1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給法1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスク_その他1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給の状況1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt必要栄養量1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事の留意事項1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事時の摂食嚥下状況1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身長2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBMI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重減少2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt血清アルブミン値2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt褥瘡2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給法2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスク_その他2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給の状況2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt必要栄養量2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事の留意事項2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事時の摂食嚥下状況2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食生活状況等_その他2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身長3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBMI3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重減少3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt血清アルブミン値3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt褥瘡3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給法3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスク_その他3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給の状況3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt必要栄養量3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事の留意事項3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事時の摂食嚥下状況3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食生活状況等_その他3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身長4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBMI4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt体重減少4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt血清アルブミン値4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt褥瘡4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給法4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスク_その他4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt栄養補給の状況4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt必要栄養量4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事の留意事項4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食事時の摂食嚥下状況4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食生活状況等_その他4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt多職種による栄養ケアの課題1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特記事項1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt評価判定_問題点1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt総合評価1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt多職種による栄養ケアの課題2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特記事項2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt評価判定_問題点2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt総合評価2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt多職種による栄養ケアの課題3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特記事項3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt評価判定_問題点3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt総合評価3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt多職種による栄養ケアの課題4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特記事項4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt評価判定_問題点4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt総合評価4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食生活状況等_その他1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt食欲食事の満足感_食事に対する意識4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl低中高2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl低中高3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl低中高4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl作成年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl記入者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl生年月日_暦, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl生年月日_年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl生年月日_月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl生年月日_日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl低中高1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl様, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtプロセス1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtプロセス2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtプロセス3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtプロセス4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
