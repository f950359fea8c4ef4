Partial Public Class rpt栄養S_A_M
    Inherits FcReports.レポート_base

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'TextBox54
        '
        Me.TextBox54.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox54.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox54.CanGrow = False
        Me.TextBox54.Height = 0.8661417!
        Me.TextBox54.Left = 0.0393701!
        Me.TextBox54.LineSpacing = 5.0!
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 3, 0, 3)
        Me.TextBox54.Style = "font-size: 6.4pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.TextBox54.Text = "①褥瘡 ②口腔及び摂食・嚥下" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③嘔気・嘔吐 ④下痢 ⑤便秘 ⑥浮腫" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑦脱水" &
    " ⑧感染・発熱 ⑨経腸・静脈栄養" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑩生活機能低下 ⑪閉じこもり ⑫うつ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "⑬認知機能 ⑭医薬品" & Global.Microsoft.VisualBasic.ChrW(32) & "⑮その他"
        Me.TextBox54.Top = 6.98937!
        Me.TextBox54.Width = 1.653543!
        '
        'TextBox55
        '
        Me.TextBox55.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox55.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox55.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox55.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox55.CanGrow = False
        Me.TextBox55.Height = 0.472441!
        Me.TextBox55.Left = 0.03937008!
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox55.Text = " 特記事項"
        Me.TextBox55.Top = 7.855512!
        Me.TextBox55.Width = 1.653543!
        '
        'TextBox56
        '
        Me.TextBox56.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox56.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox56.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox56.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox56.CanGrow = False
        Me.TextBox56.Height = 1.377953!
        Me.TextBox56.Left = 0.03937011!
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1; ddo-f" &
    "ont-vertical: true"
        Me.TextBox56.Text = "評価・判定"
        Me.TextBox56.Top = 8.327953!
        Me.TextBox56.Width = 0.165748!
        '
        'TextBox57
        '
        Me.TextBox57.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox57.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox57.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox57.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox57.CanGrow = False
        Me.TextBox57.Height = 1.377953!
        Me.TextBox57.Left = 0.2086614!
        Me.TextBox57.LineSpacing = 5.0!
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Style = "font-size: 6.4pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.TextBox57.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①食事摂取・栄養補給の状況" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（補助食品、経腸・静脈栄養な" &
    "ど）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②身体機能・臨床症状（体重、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "摂食・嚥下機能、検査ﾃﾞｰﾀなど）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③習" &
    "慣・周辺環境（食・生活習慣" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "意欲、購買など）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④その他"
        Me.TextBox57.Top = 8.327953!
        Me.TextBox57.Width = 1.484252!
        '
        'Label10
        '
        Me.Label10.Height = 0.1377953!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.2086614!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9pt; ddo-char-set: 1"
        Me.Label10.Text = "問題点"
        Me.Label10.Top = 8.327953!
        Me.Label10.Width = 1.015748!
        '
        'TextBox58
        '
        Me.TextBox58.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox58.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox58.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox58.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox58.CanGrow = False
        Me.TextBox58.Height = 0.1968504!
        Me.TextBox58.Left = 0.03937008!
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox58.Text = " 総合評価"
        Me.TextBox58.Top = 9.705906!
        Me.TextBox58.Width = 1.653543!
        '
        'txt身長1
        '
        Me.txt身長1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長1.CanGrow = False
        Me.txt身長1.DataField = "身長1"
        Me.txt身長1.Height = 0.1968503!
        Me.txt身長1.Left = 1.692914!
        Me.txt身長1.Name = "txt身長1"
        Me.txt身長1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt身長1.Text = Nothing
        Me.txt身長1.Top = 2.599607!
        Me.txt身長1.Width = 1.338583!
        '
        'txt体重1
        '
        Me.txt体重1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重1.CanGrow = False
        Me.txt体重1.DataField = "体重1"
        Me.txt体重1.Height = 0.1968506!
        Me.txt体重1.Left = 1.692914!
        Me.txt体重1.Name = "txt体重1"
        Me.txt体重1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt体重1.Text = Nothing
        Me.txt体重1.Top = 2.796456!
        Me.txt体重1.Width = 1.338583!
        '
        'txtBMI1
        '
        Me.txtBMI1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI1.CanGrow = False
        Me.txtBMI1.DataField = "BMI1"
        Me.txtBMI1.Height = 0.1968506!
        Me.txtBMI1.Left = 1.692914!
        Me.txtBMI1.Name = "txtBMI1"
        Me.txtBMI1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txtBMI1.Text = Nothing
        Me.txtBMI1.Top = 2.993307!
        Me.txtBMI1.Width = 1.338583!
        '
        'txt体重減少1
        '
        Me.txt体重減少1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少1.CanGrow = False
        Me.txt体重減少1.DataField = "体重減少1"
        Me.txt体重減少1.Height = 0.1968506!
        Me.txt体重減少1.Left = 1.86378!
        Me.txt体重減少1.Name = "txt体重減少1"
        Me.txt体重減少1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.txt体重減少1.Text = Nothing
        Me.txt体重減少1.Top = 3.190158!
        Me.txt体重減少1.Width = 1.167717!
        '
        'txt血清アルブミン値1
        '
        Me.txt血清アルブミン値1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値1.CanGrow = False
        Me.txt血清アルブミン値1.DataField = "血清アルブミン値1"
        Me.txt血清アルブミン値1.Height = 0.1968506!
        Me.txt血清アルブミン値1.Left = 1.692914!
        Me.txt血清アルブミン値1.Name = "txt血清アルブミン値1"
        Me.txt血清アルブミン値1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt血清アルブミン値1.Text = Nothing
        Me.txt血清アルブミン値1.Top = 3.387008!
        Me.txt血清アルブミン値1.Width = 1.338583!
        '
        'txt褥瘡1
        '
        Me.txt褥瘡1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡1.CanGrow = False
        Me.txt褥瘡1.DataField = "褥瘡1"
        Me.txt褥瘡1.Height = 0.1968506!
        Me.txt褥瘡1.Left = 1.692914!
        Me.txt褥瘡1.Name = "txt褥瘡1"
        Me.txt褥瘡1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt褥瘡1.Text = Nothing
        Me.txt褥瘡1.Top = 3.583858!
        Me.txt褥瘡1.Width = 1.338583!
        '
        'txt栄養補給法1
        '
        Me.txt栄養補給法1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法1.CanGrow = False
        Me.txt栄養補給法1.DataField = "栄養補給法1"
        Me.txt栄養補給法1.Height = 0.1968506!
        Me.txt栄養補給法1.Left = 1.692914!
        Me.txt栄養補給法1.Name = "txt栄養補給法1"
        Me.txt栄養補給法1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt栄養補給法1.Text = Nothing
        Me.txt栄養補給法1.Top = 3.780708!
        Me.txt栄養補給法1.Width = 1.338583!
        '
        'txt低栄養状態のリスク_その他1
        '
        Me.txt低栄養状態のリスク_その他1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他1.CanGrow = False
        Me.txt低栄養状態のリスク_その他1.DataField = "低栄養状態のリスク_その他1"
        Me.txt低栄養状態のリスク_その他1.Height = 0.2755902!
        Me.txt低栄養状態のリスク_その他1.Left = 1.692914!
        Me.txt低栄養状態のリスク_その他1.Name = "txt低栄養状態のリスク_その他1"
        Me.txt低栄養状態のリスク_その他1.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt低栄養状態のリスク_その他1.Text = Nothing
        Me.txt低栄養状態のリスク_その他1.Top = 3.97756!
        Me.txt低栄養状態のリスク_その他1.Width = 1.338583!
        '
        'txt栄養補給の状況1
        '
        Me.txt栄養補給の状況1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況1.CanGrow = False
        Me.txt栄養補給の状況1.DataField = "栄養補給の状況1"
        Me.txt栄養補給の状況1.Height = 0.8070866!
        Me.txt栄養補給の状況1.Left = 1.692914!
        Me.txt栄養補給の状況1.LineSpacing = 2.0!
        Me.txt栄養補給の状況1.Name = "txt栄養補給の状況1"
        Me.txt栄養補給の状況1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 1, 0, 1)
        Me.txt栄養補給の状況1.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt栄養補給の状況1.Text = Nothing
        Me.txt栄養補給の状況1.Top = 4.25315!
        Me.txt栄養補給の状況1.Width = 1.338583!
        '
        'txt必要栄養量1
        '
        Me.txt必要栄養量1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量1.CanGrow = False
        Me.txt必要栄養量1.DataField = "必要栄養量1"
        Me.txt必要栄養量1.Height = 0.3149603!
        Me.txt必要栄養量1.Left = 1.692914!
        Me.txt必要栄養量1.LineSpacing = 2.0!
        Me.txt必要栄養量1.Name = "txt必要栄養量1"
        Me.txt必要栄養量1.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt必要栄養量1.Text = Nothing
        Me.txt必要栄養量1.Top = 5.060236!
        Me.txt必要栄養量1.Width = 1.338583!
        '
        'txt食事の留意事項1
        '
        Me.txt食事の留意事項1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項1.CanGrow = False
        Me.txt食事の留意事項1.DataField = "食事の留意事項1"
        Me.txt食事の留意事項1.Height = 0.472441!
        Me.txt食事の留意事項1.Left = 1.692914!
        Me.txt食事の留意事項1.LineSpacing = 2.0!
        Me.txt食事の留意事項1.Name = "txt食事の留意事項1"
        Me.txt食事の留意事項1.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt食事の留意事項1.Text = Nothing
        Me.txt食事の留意事項1.Top = 5.375196!
        Me.txt食事の留意事項1.Width = 1.338583!
        '
        'txt食事時の摂食嚥下状況1
        '
        Me.txt食事時の摂食嚥下状況1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況1.CanGrow = False
        Me.txt食事時の摂食嚥下状況1.DataField = "食事時の摂食嚥下状況1"
        Me.txt食事時の摂食嚥下状況1.Height = 0.3149603!
        Me.txt食事時の摂食嚥下状況1.Left = 1.692914!
        Me.txt食事時の摂食嚥下状況1.LineSpacing = 2.0!
        Me.txt食事時の摂食嚥下状況1.Name = "txt食事時の摂食嚥下状況1"
        Me.txt食事時の摂食嚥下状況1.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt食事時の摂食嚥下状況1.Text = Nothing
        Me.txt食事時の摂食嚥下状況1.Top = 5.847639!
        Me.txt食事時の摂食嚥下状況1.Width = 1.338583!
        '
        'txt食欲食事の満足感_食事に対する意識1
        '
        Me.txt食欲食事の満足感_食事に対する意識1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食欲食事の満足感_食事に対する意識1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食欲食事の満足感_食事に対する意識1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食欲食事の満足感_食事に対する意識1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食欲食事の満足感_食事に対する意識1.CanGrow = False
        Me.txt食欲食事の満足感_食事に対する意識1.DataField = "食欲食事の満足感_食事に対する意識1"
        Me.txt食欲食事の満足感_食事に対する意識1.Height = 0.3149604!
        Me.txt食欲食事の満足感_食事に対する意識1.Left = 1.692914!
        Me.txt食欲食事の満足感_食事に対する意識1.LineSpacing = 2.0!
        Me.txt食欲食事の満足感_食事に対する意識1.Name = "txt食欲食事の満足感_食事に対する意識1"
        Me.txt食欲食事の満足感_食事に対する意識1.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt食欲食事の満足感_食事に対する意識1.Text = Nothing
        Me.txt食欲食事の満足感_食事に対する意識1.Top = 6.162599!
        Me.txt食欲食事の満足感_食事に対する意識1.Width = 1.338583!
        '
        'txt身長2
        '
        Me.txt身長2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長2.CanGrow = False
        Me.txt身長2.DataField = "身長2"
        Me.txt身長2.Height = 0.1968504!
        Me.txt身長2.Left = 3.031496!
        Me.txt身長2.Name = "txt身長2"
        Me.txt身長2.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt身長2.Text = Nothing
        Me.txt身長2.Top = 2.599606!
        Me.txt身長2.Width = 1.338583!
        '
        'txt体重2
        '
        Me.txt体重2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重2.CanGrow = False
        Me.txt体重2.DataField = "体重2"
        Me.txt体重2.Height = 0.1968506!
        Me.txt体重2.Left = 3.031496!
        Me.txt体重2.Name = "txt体重2"
        Me.txt体重2.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt体重2.Text = Nothing
        Me.txt体重2.Top = 2.796455!
        Me.txt体重2.Width = 1.338583!
        '
        'txtBMI2
        '
        Me.txtBMI2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI2.CanGrow = False
        Me.txtBMI2.DataField = "BMI2"
        Me.txtBMI2.Height = 0.1968506!
        Me.txtBMI2.Left = 3.031496!
        Me.txtBMI2.Name = "txtBMI2"
        Me.txtBMI2.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txtBMI2.Text = Nothing
        Me.txtBMI2.Top = 2.993307!
        Me.txtBMI2.Width = 1.338583!
        '
        'txt体重減少2
        '
        Me.txt体重減少2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少2.CanGrow = False
        Me.txt体重減少2.DataField = "体重減少2"
        Me.txt体重減少2.Height = 0.1968506!
        Me.txt体重減少2.Left = 3.202363!
        Me.txt体重減少2.Name = "txt体重減少2"
        Me.txt体重減少2.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.txt体重減少2.Text = Nothing
        Me.txt体重減少2.Top = 3.190158!
        Me.txt体重減少2.Width = 1.167717!
        '
        'txt血清アルブミン値2
        '
        Me.txt血清アルブミン値2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値2.CanGrow = False
        Me.txt血清アルブミン値2.DataField = "血清アルブミン値2"
        Me.txt血清アルブミン値2.Height = 0.1968506!
        Me.txt血清アルブミン値2.Left = 3.031496!
        Me.txt血清アルブミン値2.Name = "txt血清アルブミン値2"
        Me.txt血清アルブミン値2.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt血清アルブミン値2.Text = Nothing
        Me.txt血清アルブミン値2.Top = 3.387008!
        Me.txt血清アルブミン値2.Width = 1.338583!
        '
        'txt褥瘡2
        '
        Me.txt褥瘡2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡2.CanGrow = False
        Me.txt褥瘡2.DataField = "褥瘡2"
        Me.txt褥瘡2.Height = 0.1968506!
        Me.txt褥瘡2.Left = 3.031496!
        Me.txt褥瘡2.Name = "txt褥瘡2"
        Me.txt褥瘡2.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt褥瘡2.Text = Nothing
        Me.txt褥瘡2.Top = 3.583858!
        Me.txt褥瘡2.Width = 1.338583!
        '
        'txt栄養補給法2
        '
        Me.txt栄養補給法2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法2.CanGrow = False
        Me.txt栄養補給法2.DataField = "栄養補給法2"
        Me.txt栄養補給法2.Height = 0.1968506!
        Me.txt栄養補給法2.Left = 3.031496!
        Me.txt栄養補給法2.Name = "txt栄養補給法2"
        Me.txt栄養補給法2.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt栄養補給法2.Text = Nothing
        Me.txt栄養補給法2.Top = 3.780708!
        Me.txt栄養補給法2.Width = 1.338583!
        '
        'txt低栄養状態のリスク_その他2
        '
        Me.txt低栄養状態のリスク_その他2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他2.CanGrow = False
        Me.txt低栄養状態のリスク_その他2.DataField = "低栄養状態のリスク_その他2"
        Me.txt低栄養状態のリスク_その他2.Height = 0.2755902!
        Me.txt低栄養状態のリスク_その他2.Left = 3.031496!
        Me.txt低栄養状態のリスク_その他2.Name = "txt低栄養状態のリスク_その他2"
        Me.txt低栄養状態のリスク_その他2.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt低栄養状態のリスク_その他2.Text = Nothing
        Me.txt低栄養状態のリスク_その他2.Top = 3.97756!
        Me.txt低栄養状態のリスク_その他2.Width = 1.338583!
        '
        'txt栄養補給の状況2
        '
        Me.txt栄養補給の状況2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況2.CanGrow = False
        Me.txt栄養補給の状況2.DataField = "栄養補給の状況2"
        Me.txt栄養補給の状況2.Height = 0.8070866!
        Me.txt栄養補給の状況2.Left = 3.031496!
        Me.txt栄養補給の状況2.LineSpacing = 2.0!
        Me.txt栄養補給の状況2.Name = "txt栄養補給の状況2"
        Me.txt栄養補給の状況2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 1, 0, 1)
        Me.txt栄養補給の状況2.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt栄養補給の状況2.Text = Nothing
        Me.txt栄養補給の状況2.Top = 4.25315!
        Me.txt栄養補給の状況2.Width = 1.338583!
        '
        'txt必要栄養量2
        '
        Me.txt必要栄養量2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt必要栄養量2.CanGrow = False
        Me.txt必要栄養量2.DataField = "必要栄養量2"
        Me.txt必要栄養量2.Height = 0.3149603!
        Me.txt必要栄養量2.Left = 3.031496!
        Me.txt必要栄養量2.LineSpacing = 2.0!
        Me.txt必要栄養量2.Name = "txt必要栄養量2"
        Me.txt必要栄養量2.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt必要栄養量2.Text = Nothing
        Me.txt必要栄養量2.Top = 5.060236!
        Me.txt必要栄養量2.Width = 1.338583!
        '
        'txt食事の留意事項2
        '
        Me.txt食事の留意事項2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事の留意事項2.CanGrow = False
        Me.txt食事の留意事項2.DataField = "食事の留意事項2"
        Me.txt食事の留意事項2.Height = 0.472441!
        Me.txt食事の留意事項2.Left = 3.031496!
        Me.txt食事の留意事項2.LineSpacing = 2.0!
        Me.txt食事の留意事項2.Name = "txt食事の留意事項2"
        Me.txt食事の留意事項2.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt食事の留意事項2.Text = Nothing
        Me.txt食事の留意事項2.Top = 5.375196!
        Me.txt食事の留意事項2.Width = 1.338583!
        '
        'txt食事時の摂食嚥下状況2
        '
        Me.txt食事時の摂食嚥下状況2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食事時の摂食嚥下状況2.CanGrow = False
        Me.txt食事時の摂食嚥下状況2.DataField = "食事時の摂食嚥下状況2"
        Me.txt食事時の摂食嚥下状況2.Height = 0.3149603!
        Me.txt食事時の摂食嚥下状況2.Left = 3.031496!
        Me.txt食事時の摂食嚥下状況2.LineSpacing = 2.0!
        Me.txt食事時の摂食嚥下状況2.Name = "txt食事時の摂食嚥下状況2"
        Me.txt食事時の摂食嚥下状況2.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt食事時の摂食嚥下状況2.Text = Nothing
        Me.txt食事時の摂食嚥下状況2.Top = 5.847638!
        Me.txt食事時の摂食嚥下状況2.Width = 1.338583!
        '
        'txt食生活状況等_その他2
        '
        Me.txt食生活状況等_その他2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食生活状況等_その他2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食生活状況等_その他2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食生活状況等_その他2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt食生活状況等_その他2.CanGrow = False
        Me.txt食生活状況等_その他2.DataField = "食生活状況等_その他2"
        Me.txt食生活状況等_その他2.Height = 0.3149604!
        Me.txt食生活状況等_その他2.Left = 3.031496!
        Me.txt食生活状況等_その他2.LineSpacing = 2.0!
        Me.txt食生活状況等_その他2.Name = "txt食生活状況等_その他2"
        Me.txt食生活状況等_その他2.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt食生活状況等_その他2.Text = Nothing
        Me.txt食生活状況等_その他2.Top = 6.477559!
        Me.txt食生活状況等_その他2.Width = 1.338583!
        '
        'txt身長3
        '
        Me.txt身長3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt身長3.CanGrow = False
        Me.txt身長3.DataField = "身長3"
        Me.txt身長3.Height = 0.1968504!
        Me.txt身長3.Left = 4.370079!
        Me.txt身長3.Name = "txt身長3"
        Me.txt身長3.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt身長3.Text = Nothing
        Me.txt身長3.Top = 2.599606!
        Me.txt身長3.Width = 1.338583!
        '
        'txt体重3
        '
        Me.txt体重3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重3.CanGrow = False
        Me.txt体重3.DataField = "体重3"
        Me.txt体重3.Height = 0.1968506!
        Me.txt体重3.Left = 4.370079!
        Me.txt体重3.Name = "txt体重3"
        Me.txt体重3.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt体重3.Text = Nothing
        Me.txt体重3.Top = 2.796456!
        Me.txt体重3.Width = 1.338583!
        '
        'txtBMI3
        '
        Me.txtBMI3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtBMI3.CanGrow = False
        Me.txtBMI3.DataField = "BMI3"
        Me.txtBMI3.Height = 0.1968506!
        Me.txtBMI3.Left = 4.370079!
        Me.txtBMI3.Name = "txtBMI3"
        Me.txtBMI3.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txtBMI3.Text = Nothing
        Me.txtBMI3.Top = 2.993308!
        Me.txtBMI3.Width = 1.338583!
        '
        'txt体重減少3
        '
        Me.txt体重減少3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt体重減少3.CanGrow = False
        Me.txt体重減少3.DataField = "体重減少3"
        Me.txt体重減少3.Height = 0.1968506!
        Me.txt体重減少3.Left = 4.540945!
        Me.txt体重減少3.Name = "txt体重減少3"
        Me.txt体重減少3.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 128"
        Me.txt体重減少3.Text = Nothing
        Me.txt体重減少3.Top = 3.190158!
        Me.txt体重減少3.Width = 1.167717!
        '
        'txt血清アルブミン値3
        '
        Me.txt血清アルブミン値3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt血清アルブミン値3.CanGrow = False
        Me.txt血清アルブミン値3.DataField = "血清アルブミン値3"
        Me.txt血清アルブミン値3.Height = 0.1968506!
        Me.txt血清アルブミン値3.Left = 4.370079!
        Me.txt血清アルブミン値3.Name = "txt血清アルブミン値3"
        Me.txt血清アルブミン値3.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt血清アルブミン値3.Text = Nothing
        Me.txt血清アルブミン値3.Top = 3.387008!
        Me.txt血清アルブミン値3.Width = 1.338583!
        '
        'txt褥瘡3
        '
        Me.txt褥瘡3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt褥瘡3.CanGrow = False
        Me.txt褥瘡3.DataField = "褥瘡3"
        Me.txt褥瘡3.Height = 0.1968506!
        Me.txt褥瘡3.Left = 4.370079!
        Me.txt褥瘡3.Name = "txt褥瘡3"
        Me.txt褥瘡3.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt褥瘡3.Text = Nothing
        Me.txt褥瘡3.Top = 3.583858!
        Me.txt褥瘡3.Width = 1.338583!
        '
        'txt栄養補給法3
        '
        Me.txt栄養補給法3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給法3.CanGrow = False
        Me.txt栄養補給法3.DataField = "栄養補給法3"
        Me.txt栄養補給法3.Height = 0.1968506!
        Me.txt栄養補給法3.Left = 4.370079!
        Me.txt栄養補給法3.Name = "txt栄養補給法3"
        Me.txt栄養補給法3.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt栄養補給法3.Text = Nothing
        Me.txt栄養補給法3.Top = 3.780708!
        Me.txt栄養補給法3.Width = 1.338583!
        '
        'txt低栄養状態のリスク_その他3
        '
        Me.txt低栄養状態のリスク_その他3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt低栄養状態のリスク_その他3.CanGrow = False
        Me.txt低栄養状態のリスク_その他3.DataField = "低栄養状態のリスク_その他3"
        Me.txt低栄養状態のリスク_その他3.Height = 0.2755902!
        Me.txt低栄養状態のリスク_その他3.Left = 4.370079!
        Me.txt低栄養状態のリスク_その他3.Name = "txt低栄養状態のリスク_その他3"
        Me.txt低栄養状態のリスク_その他3.Style = "font-size: 9pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.txt低栄養状態のリスク_その他3.Text = Nothing
        Me.txt低栄養状態のリスク_その他3.Top = 3.97756!
        Me.txt低栄養状態のリスク_その他3.Width = 1.338583!
        '
        'txt栄養補給の状況3
        '
        Me.txt栄養補給の状況3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養補給の状況3.CanGrow = False
        Me.txt栄養補給の状況3.DataField = "栄養補給の状況3"
        Me.txt栄養補給の状況3.Height = 0.8070866!
        Me.txt栄養補給の状況3.Left = 4.370079!
        Me.txt栄養補給の状況3.LineSpacing = 2.0!
        Me.txt栄養補給の状況3.Name = "txt栄養補給の状況3"
        Me.txt栄養補給の状況3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 1, 0, 1)

    End Sub

End Class
