Partial Class fサービス計画_栄養計画管理_S_A_M_GridViewInput
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl合計 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.dgView = New System.Windows.Forms.DataGridView()
        Me.実施日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.プロセス = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.低栄養状態のリスクレベル = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.本人の意欲DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._身長 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.体重DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BMIDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.体重減少 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.血清アルブミン値DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.褥瘡 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.栄養補給法 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.低栄養状態のリスク_その他 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事摂取量パーセンテージDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.主食の摂取量パーセンテージDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.主菜の摂取量_パーセンテージ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.副菜の摂取量_パーセンテージ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.栄養補給の状況その他DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.必要栄養量たんぱく質グラムDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事の留意事項の有無DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事時の摂食嚥下状況 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食欲食事の満足感 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事に対する意識 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食生活状況等その他DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.多職種による栄養ケアの課題DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.評価判定問題点DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.総合評価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cデータ_サービス計画_栄養計画管理_S_A_M_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.txt家族構成とキーパーソン = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt要介護度_病名_特記事項等 = New System.Windows.Forms.TextBox()
        Me.txt身体状況_栄養_食事に関する意向 = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.txt本人の意欲_健康感_生活機能_身体機能 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb本人の意欲 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.p_褥瘡 = New System.Windows.Forms.Panel()
        Me.rb褥瘡_有無_有 = New MyRadioButton()
        Me.rb褥瘡_有無_無 = New MyRadioButton()
        Me.p_血清アルブミン値 = New System.Windows.Forms.Panel()
        Me.cmb血清アルブミン値 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.rd血清アルブミン値_有無_有 = New MyRadioButton()
        Me.rd血清アルブミン値_有無_無 = New MyRadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cmb栄養補給法_リスク = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbl血清アルブミン値_リスク = New System.Windows.Forms.Label()
        Me.cmb栄養補給法 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lbl褥瘡_リスク = New System.Windows.Forms.Label()
        Me.txt低栄養状態のリスク_その他 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblBMI = New System.Windows.Forms.Label()
        Me.pnl体重減少 = New System.Windows.Forms.Panel()
        Me.rb体重減少_月数_6ヶ月 = New MyRadioButton()
        Me.rb体重減少_月数_3ヶ月 = New MyRadioButton()
        Me.cmb体重減少_パーセンテージ_小数 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cmb体重減少_減少数_キロ_小数 = New System.Windows.Forms.ComboBox()
        Me.cmb体重減少_パーセンテージ_整数 = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb体重減少_減少数_キロ_整数 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.rb体重減少_月数_1ヶ月 = New MyRadioButton()
        Me.rb体重減少_有無_無 = New MyRadioButton()
        Me.p_体重 = New System.Windows.Forms.Panel()
        Me.mtxt体重_小数 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.mtxt体重_整数 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.cmbBMI_リスク = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ｐ_身長 = New System.Windows.Forms.Panel()
        Me.mtxt身長_小数 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.mtxt身長_整数 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lbl体重減少率_リスク = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmb食欲食事の満足感 = New System.Windows.Forms.ComboBox()
        Me.pnl食事留意事項有無 = New System.Windows.Forms.Panel()
        Me.txt食事留意事項の有無_内容 = New System.Windows.Forms.TextBox()
        Me.rd食事の留意事項の有無_無 = New MyRadioButton()
        Me.rd食事の留意事項の有無_有 = New MyRadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt食生活状況等_その他 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmb食事に対する意識 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lbl食事時の摂食嚥下状況 = New System.Windows.Forms.Label()
        Me.btn食事時の摂食嚥下状況 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.cmb副菜の摂取量_パーセンテージ = New System.Windows.Forms.ComboBox()
        Me.cmb食事摂取量_リスク = New System.Windows.Forms.ComboBox()
        Me.txt栄養補給の状況_その他 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmb主菜の摂取量_パーセンテージ = New System.Windows.Forms.ComboBox()
        Me.cmb主食の摂取量パーセンテージ = New System.Windows.Forms.ComboBox()
        Me.cmb食事摂取量_パーセンテージ = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt必要栄養量_たんぱく質_グラム = New System.Windows.Forms.TextBox()
        Me.txt必要栄養量_エネルギー_キロカロリー = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnl多職種による栄養ケアの課題 = New System.Windows.Forms.Panel()
        Me.rd多職種による栄養ケアの課題_有無_無 = New MyRadioButton()
        Me.rd多職種による栄養ケアの課題_有無_有 = New MyRadioButton()
        Me.p_多職種による栄養ケアの課題 = New System.Windows.Forms.Panel()
        Me.chk多職種による栄養ケアの課題_07_脱水 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_08_感染発熱 = New System.Windows.Forms.CheckBox()
        Me.cmb多職種による栄養ケアの課題_15_その他_内容 = New MyHistoryCombo()
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容 = New MyHistoryCombo()
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_04_下痢 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_05_便秘 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_06_浮腫 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_01_褥瘡 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_13_認知機能 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_14_医薬品 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_15_その他 = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_11_閉じこもり = New System.Windows.Forms.CheckBox()
        Me.chk多職種による栄養ケアの課題_12_うつ = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt多職種による栄養ケアの課題_特記事項 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmb総合評価 = New System.Windows.Forms.ComboBox()
        Me.pnl評価判定 = New System.Windows.Forms.Panel()
        Me.txt評価判定_問題点_内容 = New System.Windows.Forms.TextBox()
        Me.rd評価判定_問題点_有無_無 = New MyRadioButton()
        Me.rd評価判定_問題点_有無_有 = New MyRadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbプロセス = New System.Windows.Forms.ComboBox()
        Me.cmb低栄養状態のリスクレベル = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.date実施日 = New MyDate()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmb記入者名_職員コード = New MyCombo職員情報()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pnl表示文言 = New System.Windows.Forms.Panel()
        Me.Lbl注意文言２ = New System.Windows.Forms.Label()
        Me.Label注意文言1 = New System.Windows.Forms.Label()
        Me.PnlGrid = New System.Windows.Forms.Panel()
        Me.My栄養ケア計画PageButtonV5 = New 施設版.My栄養ケア計画PageButtonV5()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cデータ_サービス計画_栄養計画管理_S_A_M_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.p_褥瘡.SuspendLayout()
        Me.p_血清アルブミン値.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnl体重減少.SuspendLayout()
        Me.p_体重.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.ｐ_身長.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnl食事留意事項有無.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.pnl多職種による栄養ケアの課題.SuspendLayout()
        Me.p_多職種による栄養ケアの課題.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnl評価判定.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Pnl表示文言.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl合計
        '
        Me.lbl合計.AutoSize = True
        Me.lbl合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計.Location = New System.Drawing.Point(912, 577)
        Me.lbl合計.Name = "lbl合計"
        Me.lbl合計.Size = New System.Drawing.Size(0, 12)
        Me.lbl合計.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.施設版.My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'dgView
        '
        Me.dgView.AllowUserToAddRows = False
        Me.dgView.AllowUserToDeleteRows = False
        Me.dgView.AllowUserToResizeColumns = False
        Me.dgView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgView.AutoGenerateColumns = False
        Me.dgView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.実施日DataGridViewTextBoxColumn, Me.プロセス, Me.低栄養状態のリスクレベル, Me.本人の意欲DataGridViewTextBoxColumn, Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn, Me._身長, Me.体重DataGridViewTextBoxColumn, Me.BMIDataGridViewTextBoxColumn, Me.体重減少, Me.血清アルブミン値DataGridViewTextBoxColumn, Me.褥瘡, Me.栄養補給法, Me.低栄養状態のリスク_その他, Me.食事摂取量パーセンテージDataGridViewTextBoxColumn, Me.主食の摂取量パーセンテージDataGridViewTextBoxColumn, Me.主菜の摂取量_パーセンテージ, Me.副菜の摂取量_パーセンテージ, Me.栄養補給の状況その他DataGridViewTextBoxColumn, Me.必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn, Me.必要栄養量たんぱく質グラムDataGridViewTextBoxColumn, Me.食事の留意事項の有無DataGridViewTextBoxColumn, Me.食事時の摂食嚥下状況, Me.食欲食事の満足感, Me.食事に対する意識, Me.食生活状況等その他DataGridViewTextBoxColumn, Me.多職種による栄養ケアの課題DataGridViewTextBoxColumn, Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn, Me.評価判定問題点DataGridViewTextBoxColumn, Me.総合評価DataGridViewTextBoxColumn})
        Me.dgView.DataSource = Me.Cデータ_サービス計画_栄養計画管理_S_A_M_BindingSource
        Me.dgView.Location = New System.Drawing.Point(0, 0)
        Me.dgView.MultiSelect = False
        Me.dgView.Name = "dgView"
        Me.dgView.ReadOnly = True
        Me.dgView.RowHeadersVisible = False
        Me.dgView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgView.RowTemplate.Height = 21
        Me.dgView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgView.Size = New System.Drawing.Size(958, 160)
        Me.dgView.TabIndex = 1
        Me.dgView.TabStop = False
        '
        '実施日DataGridViewTextBoxColumn
        '
        Me.実施日DataGridViewTextBoxColumn.DataPropertyName = "_実施日"
        Me.実施日DataGridViewTextBoxColumn.Frozen = True
        Me.実施日DataGridViewTextBoxColumn.HeaderText = "実施日"
        Me.実施日DataGridViewTextBoxColumn.Name = "実施日DataGridViewTextBoxColumn"
        Me.実施日DataGridViewTextBoxColumn.ReadOnly = True
        Me.実施日DataGridViewTextBoxColumn.Width = 66
        '
        'プロセス
        '
        Me.プロセス.DataPropertyName = "_プロセス"
        Me.プロセス.HeaderText = "プロセス"
        Me.プロセス.Name = "プロセス"
        Me.プロセス.ReadOnly = True
        Me.プロセス.Width = 78
        '
        '低栄養状態のリスクレベル
        '
        Me.低栄養状態のリスクレベル.DataPropertyName = "_低栄養状態のリスクレベル"
        Me.低栄養状態のリスクレベル.HeaderText = "低栄養状態のリスクレベル"
        Me.低栄養状態のリスクレベル.Name = "低栄養状態のリスクレベル"
        Me.低栄養状態のリスクレベル.ReadOnly = True
        Me.低栄養状態のリスクレベル.Width = 174
        '
        '本人の意欲DataGridViewTextBoxColumn
        '
        Me.本人の意欲DataGridViewTextBoxColumn.DataPropertyName = "_本人の意欲"
        Me.本人の意欲DataGridViewTextBoxColumn.HeaderText = "本人の意欲"
        Me.本人の意欲DataGridViewTextBoxColumn.Name = "本人の意欲DataGridViewTextBoxColumn"
        Me.本人の意欲DataGridViewTextBoxColumn.ReadOnly = True
        Me.本人の意欲DataGridViewTextBoxColumn.Width = 90
        '
        '本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn
        '
        Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn.DataPropertyName = "_本人の意欲_健康感_生活機能_身体機能"
        Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn.HeaderText = "（健康感、生活機能、身体機能など）"
        Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn.Name = "本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn"
        Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn.ReadOnly = True
        Me.本人の意欲健康感生活機能身体機能DataGridViewTextBoxColumn.Width = 234
        '
        '_身長
        '
        Me._身長.DataPropertyName = "_身長"
        Me._身長.HeaderText = "身長"
        Me._身長.Name = "_身長"
        Me._身長.ReadOnly = True
        Me._身長.Width = 54
        '
        '体重DataGridViewTextBoxColumn
        '
        Me.体重DataGridViewTextBoxColumn.DataPropertyName = "_体重"
        Me.体重DataGridViewTextBoxColumn.HeaderText = "体重"
        Me.体重DataGridViewTextBoxColumn.Name = "体重DataGridViewTextBoxColumn"
        Me.体重DataGridViewTextBoxColumn.ReadOnly = True
        Me.体重DataGridViewTextBoxColumn.Width = 54
        '
        'BMIDataGridViewTextBoxColumn
        '
        Me.BMIDataGridViewTextBoxColumn.DataPropertyName = "_BMI"
        Me.BMIDataGridViewTextBoxColumn.HeaderText = "ＢＭＩ"
        Me.BMIDataGridViewTextBoxColumn.Name = "BMIDataGridViewTextBoxColumn"
        Me.BMIDataGridViewTextBoxColumn.ReadOnly = True
        Me.BMIDataGridViewTextBoxColumn.Width = 66
        '
        '体重減少
        '
        Me.体重減少.DataPropertyName = "_３パーセント以上の体重減少"
        Me.体重減少.HeaderText = "３%以上の体重減少"
        Me.体重減少.Name = "体重減少"
        Me.体重減少.ReadOnly = True
        Me.体重減少.Width = 132
        '
        '血清アルブミン値DataGridViewTextBoxColumn
        '
        Me.血清アルブミン値DataGridViewTextBoxColumn.DataPropertyName = "_血清アルブミン値"
        Me.血清アルブミン値DataGridViewTextBoxColumn.HeaderText = "血清アルブミン値"
        Me.血清アルブミン値DataGridViewTextBoxColumn.Name = "血清アルブミン値DataGridViewTextBoxColumn"
        Me.血清アルブミン値DataGridViewTextBoxColumn.ReadOnly = True
        Me.血清アルブミン値DataGridViewTextBoxColumn.Width = 126
        '
        '褥瘡
        '
        Me.褥瘡.DataPropertyName = "_褥瘡"
        Me.褥瘡.HeaderText = "褥瘡"
        Me.褥瘡.Name = "褥瘡"
        Me.褥瘡.ReadOnly = True
        Me.褥瘡.Width = 54
        '
        '栄養補給法
        '
        Me.栄養補給法.DataPropertyName = "_栄養補給法"
        Me.栄養補給法.HeaderText = "栄養補給法"
        Me.栄養補給法.Name = "栄養補給法"
        Me.栄養補給法.ReadOnly = True
        Me.栄養補給法.Width = 90
        '
        '低栄養状態のリスク_その他
        '
        Me.低栄養状態のリスク_その他.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.低栄養状態のリスク_その他.DataPropertyName = "_低栄養状態のリスク_その他"
        Me.低栄養状態のリスク_その他.HeaderText = "低栄養状態のリスク その他"
        Me.低栄養状態のリスク_その他.Name = "低栄養状態のリスク_その他"
        Me.低栄養状態のリスク_その他.ReadOnly = True
        Me.低栄養状態のリスク_その他.Width = 200
        '
        '食事摂取量パーセンテージDataGridViewTextBoxColumn
        '
        Me.食事摂取量パーセンテージDataGridViewTextBoxColumn.DataPropertyName = "_食事摂取量_パーセンテージ"
        Me.食事摂取量パーセンテージDataGridViewTextBoxColumn.HeaderText = "食事摂取量"
        Me.食事摂取量パーセンテージDataGridViewTextBoxColumn.Name = "食事摂取量パーセンテージDataGridViewTextBoxColumn"
        Me.食事摂取量パーセンテージDataGridViewTextBoxColumn.ReadOnly = True
        Me.食事摂取量パーセンテージDataGridViewTextBoxColumn.Width = 90
        '
        '主食の摂取量パーセンテージDataGridViewTextBoxColumn
        '
        Me.主食の摂取量パーセンテージDataGridViewTextBoxColumn.DataPropertyName = "_主食の摂取量_パーセンテージ"
        Me.主食の摂取量パーセンテージDataGridViewTextBoxColumn.HeaderText = "主食の摂取量"
        Me.主食の摂取量パーセンテージDataGridViewTextBoxColumn.Name = "主食の摂取量パーセンテージDataGridViewTextBoxColumn"
        Me.主食の摂取量パーセンテージDataGridViewTextBoxColumn.ReadOnly = True
        Me.主食の摂取量パーセンテージDataGridViewTextBoxColumn.Width = 102
        '
        '主菜の摂取量_パーセンテージ
        '
        Me.主菜の摂取量_パーセンテージ.DataPropertyName = "_主菜の摂取量_パーセンテージ"
        Me.主菜の摂取量_パーセンテージ.HeaderText = "主菜の摂取量"
        Me.主菜の摂取量_パーセンテージ.Name = "主菜の摂取量_パーセンテージ"
        Me.主菜の摂取量_パーセンテージ.ReadOnly = True
        Me.主菜の摂取量_パーセンテージ.Width = 102
        '
        '副菜の摂取量_パーセンテージ
        '
        Me.副菜の摂取量_パーセンテージ.DataPropertyName = "_副菜の摂取量_パーセンテージ"
        Me.副菜の摂取量_パーセンテージ.HeaderText = "副菜の摂取量"
        Me.副菜の摂取量_パーセンテージ.Name = "副菜の摂取量_パーセンテージ"
        Me.副菜の摂取量_パーセンテージ.ReadOnly = True
        Me.副菜の摂取量_パーセンテージ.Width = 102
        '
        '栄養補給の状況その他DataGridViewTextBoxColumn
        '
        Me.栄養補給の状況その他DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.栄養補給の状況その他DataGridViewTextBoxColumn.DataPropertyName = "_栄養補給の状況_その他"
        Me.栄養補給の状況その他DataGridViewTextBoxColumn.HeaderText = "その他（補助食品、経腸・静脈栄養など）"
        Me.栄養補給の状況その他DataGridViewTextBoxColumn.Name = "栄養補給の状況その他DataGridViewTextBoxColumn"
        Me.栄養補給の状況その他DataGridViewTextBoxColumn.ReadOnly = True
        Me.栄養補給の状況その他DataGridViewTextBoxColumn.Width = 258
        '
        '必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn
        '
        Me.必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn.DataPropertyName = "_必要栄養量_カロリー_キロカロリー"
        Me.必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn.HeaderText = "必要栄養量　カロリー"
        Me.必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn.Name = "必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn"
        Me.必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn.ReadOnly = True
        Me.必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn.Width = 150
        '
        '必要栄養量たんぱく質グラムDataGridViewTextBoxColumn
        '
        Me.必要栄養量たんぱく質グラムDataGridViewTextBoxColumn.DataPropertyName = "_必要栄養量_たんぱく質_グラム"
        Me.必要栄養量たんぱく質グラムDataGridViewTextBoxColumn.HeaderText = "必要栄養量　たんぱく質"
        Me.必要栄養量たんぱく質グラムDataGridViewTextBoxColumn.Name = "必要栄養量たんぱく質グラムDataGridViewTextBoxColumn"
        Me.必要栄養量たんぱく質グラムDataGridViewTextBoxColumn.ReadOnly = True
        Me.必要栄養量たんぱく質グラムDataGridViewTextBoxColumn.Width = 162
        '
        '食事の留意事項の有無DataGridViewTextBoxColumn
        '
        Me.食事の留意事項の有無DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.食事の留意事項の有無DataGridViewTextBoxColumn.DataPropertyName = "_食事の留意事項の有無"
        Me.食事の留意事項の有無DataGridViewTextBoxColumn.HeaderText = "食事の留意事項の有無"
        Me.食事の留意事項の有無DataGridViewTextBoxColumn.Name = "食事の留意事項の有無DataGridViewTextBoxColumn"
        Me.食事の留意事項の有無DataGridViewTextBoxColumn.ReadOnly = True
        Me.食事の留意事項の有無DataGridViewTextBoxColumn.Width = 200
        '
        '食事時の摂食嚥下状況
        '
        Me.食事時の摂食嚥下状況.DataPropertyName = "_食事時の摂食嚥下状況"
        Me.食事時の摂食嚥下状況.HeaderText = "食事時の摂食・嚥下状況"
        Me.食事時の摂食嚥下状況.Name = "食事時の摂食嚥下状況"
        Me.食事時の摂食嚥下状況.ReadOnly = True
        Me.食事時の摂食嚥下状況.Width = 162
        '
        '食欲食事の満足感
        '
        Me.食欲食事の満足感.DataPropertyName = "_食欲食事の満足感"
        Me.食欲食事の満足感.HeaderText = "食欲・食事の満足感"
        Me.食欲食事の満足感.Name = "食欲食事の満足感"
        Me.食欲食事の満足感.ReadOnly = True
        Me.食欲食事の満足感.Width = 138
        '
        '食事に対する意識
        '
        Me.食事に対する意識.DataPropertyName = "_食事に対する意識"
        Me.食事に対する意識.HeaderText = "食事に対する意識"
        Me.食事に対する意識.Name = "食事に対する意識"
        Me.食事に対する意識.ReadOnly = True
        Me.食事に対する意識.Width = 126
        '
        '食生活状況等その他DataGridViewTextBoxColumn
        '
        Me.食生活状況等その他DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.食生活状況等その他DataGridViewTextBoxColumn.DataPropertyName = "_食生活状況等_その他"
        Me.食生活状況等その他DataGridViewTextBoxColumn.HeaderText = "その他（食生活、生活習慣、食行動などの留意事項など）"
        Me.食生活状況等その他DataGridViewTextBoxColumn.Name = "食生活状況等その他DataGridViewTextBoxColumn"
        Me.食生活状況等その他DataGridViewTextBoxColumn.ReadOnly = True
        Me.食生活状況等その他DataGridViewTextBoxColumn.Width = 342
        '
        '多職種による栄養ケアの課題DataGridViewTextBoxColumn
        '
        Me.多職種による栄養ケアの課題DataGridViewTextBoxColumn.DataPropertyName = "_多職種による栄養ケアの課題"
        Me.多職種による栄養ケアの課題DataGridViewTextBoxColumn.HeaderText = "多職種による栄養ケアの課題"
        Me.多職種による栄養ケアの課題DataGridViewTextBoxColumn.Name = "多職種による栄養ケアの課題DataGridViewTextBoxColumn"
        Me.多職種による栄養ケアの課題DataGridViewTextBoxColumn.ReadOnly = True
        Me.多職種による栄養ケアの課題DataGridViewTextBoxColumn.Width = 186
        '
        '多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn
        '
        Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn.DataPropertyName = "_多職種による栄養ケアの課題_特記事項"
        Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn.HeaderText = "特記事項"
        Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn.Name = "多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn"
        Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn.ReadOnly = True
        Me.多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn.Width = 200
        '
        '評価判定問題点DataGridViewTextBoxColumn
        '
        Me.評価判定問題点DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.評価判定問題点DataGridViewTextBoxColumn.DataPropertyName = "_評価判定_問題点"
        Me.評価判定問題点DataGridViewTextBoxColumn.HeaderText = "評価・判定　問題点"
        Me.評価判定問題点DataGridViewTextBoxColumn.Name = "評価判定問題点DataGridViewTextBoxColumn"
        Me.評価判定問題点DataGridViewTextBoxColumn.ReadOnly = True
        Me.評価判定問題点DataGridViewTextBoxColumn.Width = 200
        '
        '総合評価DataGridViewTextBoxColumn
        '
        Me.総合評価DataGridViewTextBoxColumn.DataPropertyName = "_総合評価"
        Me.総合評価DataGridViewTextBoxColumn.HeaderText = "総合評価"
        Me.総合評価DataGridViewTextBoxColumn.Name = "総合評価DataGridViewTextBoxColumn"
        Me.総合評価DataGridViewTextBoxColumn.ReadOnly = True
        Me.総合評価DataGridViewTextBoxColumn.Width = 78
        '
        'Cデータ_サービス計画_栄養計画管理_S_A_M_BindingSource
        '
        Me.Cデータ_サービス計画_栄養計画管理_S_A_M_BindingSource.DataSource = GetType(施設版.cデータ_サービス計画_栄養ケア計画_S_A_M)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Location = New System.Drawing.Point(158, 561)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(228, 27)
        Me.Panel4.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(61, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "か月に"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(158, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "％"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(123, -3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "リスク：高"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(18, 393)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(964, 252)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(956, 226)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "要介護度・意向・家族構成等"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 621.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.txt家族構成とキーパーソン, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txt要介護度_病名_特記事項等, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txt身体状況_栄養_食事に関する意向, 1, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(665, 174)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'txt家族構成とキーパーソン
        '
        Me.txt家族構成とキーパーソン.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族構成とキーパーソン.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族構成とキーパーソン.Location = New System.Drawing.Point(208, 115)
        Me.txt家族構成とキーパーソン.Multiline = True
        Me.txt家族構成とキーパーソン.Name = "txt家族構成とキーパーソン"
        Me.txt家族構成とキーパーソン.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt家族構成とキーパーソン.Size = New System.Drawing.Size(117, 54)
        Me.txt家族構成とキーパーソン.TabIndex = 2
        Me.txt家族構成とキーパーソン.Tag = "家族構成とキーパーソン,varchar"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 59)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 12)
        Me.Label6.TabIndex = 477
        Me.Label6.Text = "身体状況、栄養・食事に関する意向"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 120)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(197, 12)
        Me.Label5.TabIndex = 477
        Me.Label5.Text = "家族構成とキーパーソン（支援者）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 12)
        Me.Label4.TabIndex = 476
        Me.Label4.Text = "要介護度・病名・特記事項等"
        '
        'txt要介護度_病名_特記事項等
        '
        Me.txt要介護度_病名_特記事項等.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt要介護度_病名_特記事項等.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt要介護度_病名_特記事項等.Location = New System.Drawing.Point(208, 4)
        Me.txt要介護度_病名_特記事項等.Multiline = True
        Me.txt要介護度_病名_特記事項等.Name = "txt要介護度_病名_特記事項等"
        Me.txt要介護度_病名_特記事項等.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt要介護度_病名_特記事項等.Size = New System.Drawing.Size(171, 43)
        Me.txt要介護度_病名_特記事項等.TabIndex = 0
        Me.txt要介護度_病名_特記事項等.Tag = "要介護度_病名_特記事項等,varchar"
        '
        'txt身体状況_栄養_食事に関する意向
        '
        Me.txt身体状況_栄養_食事に関する意向.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt身体状況_栄養_食事に関する意向.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt身体状況_栄養_食事に関する意向.Location = New System.Drawing.Point(208, 54)
        Me.txt身体状況_栄養_食事に関する意向.Multiline = True
        Me.txt身体状況_栄養_食事に関する意向.Name = "txt身体状況_栄養_食事に関する意向"
        Me.txt身体状況_栄養_食事に関する意向.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt身体状況_栄養_食事に関する意向.Size = New System.Drawing.Size(447, 54)
        Me.txt身体状況_栄養_食事に関する意向.TabIndex = 1
        Me.txt身体状況_栄養_食事に関する意向.Tag = "身体状況_栄養_食事に関する意向,varchar"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(956, 226)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "本人の意欲"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 216.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 364.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.txt本人の意欲_健康感_生活機能_身体機能, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cmb本人の意欲, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(396, 71)
        Me.TableLayoutPanel4.TabIndex = 407
        '
        'txt本人の意欲_健康感_生活機能_身体機能
        '
        Me.txt本人の意欲_健康感_生活機能_身体機能.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人の意欲_健康感_生活機能_身体機能.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt本人の意欲_健康感_生活機能_身体機能.Location = New System.Drawing.Point(221, 35)
        Me.txt本人の意欲_健康感_生活機能_身体機能.Multiline = True
        Me.txt本人の意欲_健康感_生活機能_身体機能.Name = "txt本人の意欲_健康感_生活機能_身体機能"
        Me.txt本人の意欲_健康感_生活機能_身体機能.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt本人の意欲_健康感_生活機能_身体機能.Size = New System.Drawing.Size(148, 32)
        Me.txt本人の意欲_健康感_生活機能_身体機能.TabIndex = 1
        Me.txt本人の意欲_健康感_生活機能_身体機能.Tag = "本人の意欲_健康感_生活機能_身体機能,varchar"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 38)
        Me.Label2.TabIndex = 395
        Me.Label2.Text = "（健康感、生活機能、身体機能など）"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb本人の意欲
        '
        Me.cmb本人の意欲.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmb本人の意欲.DropDownHeight = 100
        Me.cmb本人の意欲.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb本人の意欲.FormattingEnabled = True
        Me.cmb本人の意欲.IntegralHeight = False
        Me.cmb本人の意欲.Location = New System.Drawing.Point(221, 4)
        Me.cmb本人の意欲.Name = "cmb本人の意欲"
        Me.cmb本人の意欲.Size = New System.Drawing.Size(129, 20)
        Me.cmb本人の意欲.TabIndex = 0
        Me.cmb本人の意欲.Tag = "本人の意欲,varchar,100"
        Me.ToolTip1.SetToolTip(Me.cmb本人の意欲, "「低リスク：18.5～29.9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　中リスク：18.5未満」")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(4, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(210, 30)
        Me.Label19.TabIndex = 412
        Me.Label19.Text = "本人の意欲"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(956, 226)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "低栄養状態のリスク"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.Label38, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.p_褥瘡, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.p_血清アルブミン値, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel8, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.lbl血清アルブミン値_リスク, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cmb栄養補給法, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label50, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label52, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label53, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lbl褥瘡_リスク, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.txt低栄養状態のリスク_その他, 1, 3)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(482, 10)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 4
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(454, 189)
        Me.TableLayoutPanel8.TabIndex = 456
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(4, 103)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(125, 34)
        Me.Label38.TabIndex = 470
        Me.Label38.Text = "その他"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_褥瘡
        '
        Me.p_褥瘡.Controls.Add(Me.rb褥瘡_有無_有)
        Me.p_褥瘡.Controls.Add(Me.rb褥瘡_有無_無)
        Me.p_褥瘡.Location = New System.Drawing.Point(134, 36)
        Me.p_褥瘡.Margin = New System.Windows.Forms.Padding(1)
        Me.p_褥瘡.Name = "p_褥瘡"
        Me.p_褥瘡.Size = New System.Drawing.Size(196, 28)
        Me.p_褥瘡.TabIndex = 7
        '
        'rb褥瘡_有無_有
        '
        Me.rb褥瘡_有無_有.AutoSize = True
        Me.rb褥瘡_有無_有.Location = New System.Drawing.Point(59, 6)
        Me.rb褥瘡_有無_有.Name = "rb褥瘡_有無_有"
        Me.rb褥瘡_有無_有.Size = New System.Drawing.Size(35, 16)
        Me.rb褥瘡_有無_有.TabIndex = 1
        Me.rb褥瘡_有無_有.TabStop = True
        Me.rb褥瘡_有無_有.Tag = "褥瘡_有無,varchar,10"
        Me.rb褥瘡_有無_有.Text = "有"
        Me.rb褥瘡_有無_有.UseVisualStyleBackColor = True
        '
        'rb褥瘡_有無_無
        '
        Me.rb褥瘡_有無_無.AutoSize = True
        Me.rb褥瘡_有無_無.Location = New System.Drawing.Point(4, 6)
        Me.rb褥瘡_有無_無.Name = "rb褥瘡_有無_無"
        Me.rb褥瘡_有無_無.Size = New System.Drawing.Size(35, 16)
        Me.rb褥瘡_有無_無.TabIndex = 0
        Me.rb褥瘡_有無_無.TabStop = True
        Me.rb褥瘡_有無_無.Tag = "褥瘡_有無,varchar,10"
        Me.rb褥瘡_有無_無.Text = "無"
        Me.rb褥瘡_有無_無.UseVisualStyleBackColor = True
        '
        'p_血清アルブミン値
        '
        Me.p_血清アルブミン値.Controls.Add(Me.cmb血清アルブミン値)
        Me.p_血清アルブミン値.Controls.Add(Me.Label41)
        Me.p_血清アルブミン値.Controls.Add(Me.rd血清アルブミン値_有無_有)
        Me.p_血清アルブミン値.Controls.Add(Me.rd血清アルブミン値_有無_無)
        Me.p_血清アルブミン値.Location = New System.Drawing.Point(134, 2)
        Me.p_血清アルブミン値.Margin = New System.Windows.Forms.Padding(1)
        Me.p_血清アルブミン値.Name = "p_血清アルブミン値"
        Me.p_血清アルブミン値.Size = New System.Drawing.Size(196, 28)
        Me.p_血清アルブミン値.TabIndex = 6
        '
        'cmb血清アルブミン値
        '
        Me.cmb血清アルブミン値.DropDownHeight = 100
        Me.cmb血清アルブミン値.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb血清アルブミン値.FormattingEnabled = True
        Me.cmb血清アルブミン値.IntegralHeight = False
        Me.cmb血清アルブミン値.Location = New System.Drawing.Point(100, 3)
        Me.cmb血清アルブミン値.Name = "cmb血清アルブミン値"
        Me.cmb血清アルブミン値.Size = New System.Drawing.Size(52, 20)
        Me.cmb血清アルブミン値.TabIndex = 2
        Me.cmb血清アルブミン値.Tag = "血清アルブミン値,varchar,10"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(155, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(35, 12)
        Me.Label41.TabIndex = 73
        Me.Label41.Text = "ｇ/dl"
        '
        'rd血清アルブミン値_有無_有
        '
        Me.rd血清アルブミン値_有無_有.AutoSize = True
        Me.rd血清アルブミン値_有無_有.Location = New System.Drawing.Point(59, 6)
        Me.rd血清アルブミン値_有無_有.Name = "rd血清アルブミン値_有無_有"
        Me.rd血清アルブミン値_有無_有.Size = New System.Drawing.Size(35, 16)
        Me.rd血清アルブミン値_有無_有.TabIndex = 1
        Me.rd血清アルブミン値_有無_有.TabStop = True
        Me.rd血清アルブミン値_有無_有.Tag = "血清アルブミン値_有無,varchar,10"
        Me.rd血清アルブミン値_有無_有.Text = "有"
        Me.rd血清アルブミン値_有無_有.UseVisualStyleBackColor = True
        '
        'rd血清アルブミン値_有無_無
        '
        Me.rd血清アルブミン値_有無_無.AutoSize = True
        Me.rd血清アルブミン値_有無_無.Location = New System.Drawing.Point(4, 6)
        Me.rd血清アルブミン値_有無_無.Name = "rd血清アルブミン値_有無_無"
        Me.rd血清アルブミン値_有無_無.Size = New System.Drawing.Size(35, 16)
        Me.rd血清アルブミン値_有無_無.TabIndex = 0
        Me.rd血清アルブミン値_有無_無.TabStop = True
        Me.rd血清アルブミン値_有無_無.Tag = "血清アルブミン値_有無,varchar,10"
        Me.rd血清アルブミン値_有無_無.Text = "無"
        Me.rd血清アルブミン値_有無_無.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.cmb栄養補給法_リスク)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Location = New System.Drawing.Point(335, 72)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(112, 22)
        Me.Panel8.TabIndex = 9
        '
        'cmb栄養補給法_リスク
        '
        Me.cmb栄養補給法_リスク.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb栄養補給法_リスク.FormattingEnabled = True
        Me.cmb栄養補給法_リスク.Location = New System.Drawing.Point(49, 2)
        Me.cmb栄養補給法_リスク.Name = "cmb栄養補給法_リスク"
        Me.cmb栄養補給法_リスク.Size = New System.Drawing.Size(48, 20)
        Me.cmb栄養補給法_リスク.TabIndex = 9
        Me.cmb栄養補給法_リスク.Tag = "栄養補給法_リスク,varchar,20"
        Me.ToolTip1.SetToolTip(Me.cmb栄養補給法_リスク, "中リスク、高リスク：経腸栄養、静脈栄養")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(0, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 467
        Me.Label28.Text = "リスク："
        '
        'lbl血清アルブミン値_リスク
        '
        Me.lbl血清アルブミン値_リスク.AutoSize = True
        Me.lbl血清アルブミン値_リスク.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl血清アルブミン値_リスク.ForeColor = System.Drawing.Color.Black
        Me.lbl血清アルブミン値_リスク.Location = New System.Drawing.Point(335, 4)
        Me.lbl血清アルブミン値_リスク.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl血清アルブミン値_リスク.Name = "lbl血清アルブミン値_リスク"
        Me.lbl血清アルブミン値_リスク.Size = New System.Drawing.Size(115, 27)
        Me.lbl血清アルブミン値_リスク.TabIndex = 443
        Me.lbl血清アルブミン値_リスク.Text = "リスク：高"
        Me.lbl血清アルブミン値_リスク.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb栄養補給法
        '
        Me.cmb栄養補給法.DropDownHeight = 100
        Me.cmb栄養補給法.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb栄養補給法.FormattingEnabled = True
        Me.cmb栄養補給法.IntegralHeight = False
        Me.cmb栄養補給法.Location = New System.Drawing.Point(136, 72)
        Me.cmb栄養補給法.Name = "cmb栄養補給法"
        Me.cmb栄養補給法.Size = New System.Drawing.Size(124, 20)
        Me.cmb栄養補給法.TabIndex = 8
        Me.cmb栄養補給法.Tag = "栄養補給法,varchar,50"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Location = New System.Drawing.Point(4, 4)
        Me.Label50.Margin = New System.Windows.Forms.Padding(3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(125, 27)
        Me.Label50.TabIndex = 439
        Me.Label50.Text = "血清アルブミン値"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Location = New System.Drawing.Point(4, 72)
        Me.Label52.Margin = New System.Windows.Forms.Padding(3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(125, 27)
        Me.Label52.TabIndex = 442
        Me.Label52.Text = "栄養補給法"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(4, 38)
        Me.Label53.Margin = New System.Windows.Forms.Padding(3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(101, 25)
        Me.Label53.TabIndex = 441
        Me.Label53.Text = "褥瘡"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl褥瘡_リスク
        '
        Me.lbl褥瘡_リスク.AutoSize = True
        Me.lbl褥瘡_リスク.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl褥瘡_リスク.ForeColor = System.Drawing.Color.Black
        Me.lbl褥瘡_リスク.Location = New System.Drawing.Point(335, 38)
        Me.lbl褥瘡_リスク.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl褥瘡_リスク.Name = "lbl褥瘡_リスク"
        Me.lbl褥瘡_リスク.Size = New System.Drawing.Size(115, 27)
        Me.lbl褥瘡_リスク.TabIndex = 446
        Me.lbl褥瘡_リスク.Text = "リスク：高"
        Me.lbl褥瘡_リスク.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt低栄養状態のリスク_その他
        '
        Me.txt低栄養状態のリスク_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt低栄養状態のリスク_その他.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt低栄養状態のリスク_その他.Location = New System.Drawing.Point(136, 106)
        Me.txt低栄養状態のリスク_その他.Multiline = True
        Me.txt低栄養状態のリスク_その他.Name = "txt低栄養状態のリスク_その他"
        Me.txt低栄養状態のリスク_その他.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt低栄養状態のリスク_その他.Size = New System.Drawing.Size(147, 31)
        Me.txt低栄養状態のリスク_その他.TabIndex = 10
        Me.txt低栄養状態のリスク_その他.Tag = "低栄養状態のリスク_その他,varchar"
        Me.txt低栄養状態のリスク_その他.Text = "12345678901234567890"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel9.Controls.Add(Me.Panel6, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.pnl体重減少, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.p_体重, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Panel15, 2, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.ｐ_身長, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label60, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label61, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label62, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label63, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.lbl体重減少率_リスク, 2, 3)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 4
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(445, 189)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label47)
        Me.Panel6.Controls.Add(Me.lblBMI)
        Me.Panel6.Location = New System.Drawing.Point(76, 72)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(252, 27)
        Me.Panel6.TabIndex = 457
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(115, 7)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(47, 12)
        Me.Label47.TabIndex = 71
        Me.Label47.Text = "ｋｇ/㎡"
        '
        'lblBMI
        '
        Me.lblBMI.AutoSize = True
        Me.lblBMI.Location = New System.Drawing.Point(5, 7)
        Me.lblBMI.Margin = New System.Windows.Forms.Padding(3)
        Me.lblBMI.Name = "lblBMI"
        Me.lblBMI.Size = New System.Drawing.Size(0, 12)
        Me.lblBMI.TabIndex = 449
        Me.lblBMI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl体重減少
        '
        Me.pnl体重減少.Controls.Add(Me.rb体重減少_月数_6ヶ月)
        Me.pnl体重減少.Controls.Add(Me.rb体重減少_月数_3ヶ月)
        Me.pnl体重減少.Controls.Add(Me.cmb体重減少_パーセンテージ_小数)
        Me.pnl体重減少.Controls.Add(Me.Label49)
        Me.pnl体重減少.Controls.Add(Me.cmb体重減少_減少数_キロ_小数)
        Me.pnl体重減少.Controls.Add(Me.cmb体重減少_パーセンテージ_整数)
        Me.pnl体重減少.Controls.Add(Me.Label48)
        Me.pnl体重減少.Controls.Add(Me.Label7)
        Me.pnl体重減少.Controls.Add(Me.cmb体重減少_減少数_キロ_整数)
        Me.pnl体重減少.Controls.Add(Me.Label66)
        Me.pnl体重減少.Controls.Add(Me.rb体重減少_月数_1ヶ月)
        Me.pnl体重減少.Controls.Add(Me.rb体重減少_有無_無)
        Me.pnl体重減少.Location = New System.Drawing.Point(74, 104)
        Me.pnl体重減少.Margin = New System.Windows.Forms.Padding(1)
        Me.pnl体重減少.Name = "pnl体重減少"
        Me.pnl体重減少.Size = New System.Drawing.Size(253, 81)
        Me.pnl体重減少.TabIndex = 5
        '
        'rb体重減少_月数_6ヶ月
        '
        Me.rb体重減少_月数_6ヶ月.AutoSize = True
        Me.rb体重減少_月数_6ヶ月.Location = New System.Drawing.Point(185, 4)
        Me.rb体重減少_月数_6ヶ月.Name = "rb体重減少_月数_6ヶ月"
        Me.rb体重減少_月数_6ヶ月.Size = New System.Drawing.Size(53, 16)
        Me.rb体重減少_月数_6ヶ月.TabIndex = 3
        Me.rb体重減少_月数_6ヶ月.TabStop = True
        Me.rb体重減少_月数_6ヶ月.Tag = ""
        Me.rb体重減少_月数_6ヶ月.Text = "6ヶ月"
        Me.rb体重減少_月数_6ヶ月.UseVisualStyleBackColor = True
        '
        'rb体重減少_月数_3ヶ月
        '
        Me.rb体重減少_月数_3ヶ月.AutoSize = True
        Me.rb体重減少_月数_3ヶ月.Location = New System.Drawing.Point(124, 4)
        Me.rb体重減少_月数_3ヶ月.Name = "rb体重減少_月数_3ヶ月"
        Me.rb体重減少_月数_3ヶ月.Size = New System.Drawing.Size(53, 16)
        Me.rb体重減少_月数_3ヶ月.TabIndex = 2
        Me.rb体重減少_月数_3ヶ月.TabStop = True
        Me.rb体重減少_月数_3ヶ月.Tag = ""
        Me.rb体重減少_月数_3ヶ月.Text = "3ヶ月"
        Me.rb体重減少_月数_3ヶ月.UseVisualStyleBackColor = True
        '
        'cmb体重減少_パーセンテージ_小数
        '
        Me.cmb体重減少_パーセンテージ_小数.FormattingEnabled = True
        Me.cmb体重減少_パーセンテージ_小数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重減少_パーセンテージ_小数.Location = New System.Drawing.Point(118, 56)
        Me.cmb体重減少_パーセンテージ_小数.MaxLength = 1
        Me.cmb体重減少_パーセンテージ_小数.Name = "cmb体重減少_パーセンテージ_小数"
        Me.cmb体重減少_パーセンテージ_小数.Size = New System.Drawing.Size(30, 20)
        Me.cmb体重減少_パーセンテージ_小数.TabIndex = 7
        Me.cmb体重減少_パーセンテージ_小数.Text = "9"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(104, 64)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 12)
        Me.Label49.TabIndex = 80
        Me.Label49.Text = "."
        '
        'cmb体重減少_減少数_キロ_小数
        '
        Me.cmb体重減少_減少数_キロ_小数.FormattingEnabled = True
        Me.cmb体重減少_減少数_キロ_小数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重減少_減少数_キロ_小数.Location = New System.Drawing.Point(117, 29)
        Me.cmb体重減少_減少数_キロ_小数.MaxLength = 1
        Me.cmb体重減少_減少数_キロ_小数.Name = "cmb体重減少_減少数_キロ_小数"
        Me.cmb体重減少_減少数_キロ_小数.Size = New System.Drawing.Size(30, 20)
        Me.cmb体重減少_減少数_キロ_小数.TabIndex = 5
        Me.cmb体重減少_減少数_キロ_小数.Text = "9"
        '
        'cmb体重減少_パーセンテージ_整数
        '
        Me.cmb体重減少_パーセンテージ_整数.DropDownHeight = 100
        Me.cmb体重減少_パーセンテージ_整数.FormattingEnabled = True
        Me.cmb体重減少_パーセンテージ_整数.IntegralHeight = False
        Me.cmb体重減少_パーセンテージ_整数.Location = New System.Drawing.Point(63, 56)
        Me.cmb体重減少_パーセンテージ_整数.MaxLength = 2
        Me.cmb体重減少_パーセンテージ_整数.Name = "cmb体重減少_パーセンテージ_整数"
        Me.cmb体重減少_パーセンテージ_整数.Size = New System.Drawing.Size(38, 20)
        Me.cmb体重減少_パーセンテージ_整数.TabIndex = 6
        Me.cmb体重減少_パーセンテージ_整数.Tag = ""
        Me.cmb体重減少_パーセンテージ_整数.Text = "99"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(104, 37)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 12)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(151, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "％"
        '
        'cmb体重減少_減少数_キロ_整数
        '
        Me.cmb体重減少_減少数_キロ_整数.DropDownHeight = 100
        Me.cmb体重減少_減少数_キロ_整数.FormattingEnabled = True
        Me.cmb体重減少_減少数_キロ_整数.IntegralHeight = False
        Me.cmb体重減少_減少数_キロ_整数.Location = New System.Drawing.Point(63, 29)
        Me.cmb体重減少_減少数_キロ_整数.MaxLength = 2
        Me.cmb体重減少_減少数_キロ_整数.Name = "cmb体重減少_減少数_キロ_整数"
        Me.cmb体重減少_減少数_キロ_整数.Size = New System.Drawing.Size(38, 20)
        Me.cmb体重減少_減少数_キロ_整数.TabIndex = 4
        Me.cmb体重減少_減少数_キロ_整数.Tag = ""
        Me.cmb体重減少_減少数_キロ_整数.Text = "99"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(150, 35)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 73
        Me.Label66.Text = "ｋｇ"
        '
        'rb体重減少_月数_1ヶ月
        '
        Me.rb体重減少_月数_1ヶ月.AutoSize = True
        Me.rb体重減少_月数_1ヶ月.Location = New System.Drawing.Point(63, 4)
        Me.rb体重減少_月数_1ヶ月.Name = "rb体重減少_月数_1ヶ月"
        Me.rb体重減少_月数_1ヶ月.Size = New System.Drawing.Size(53, 16)
        Me.rb体重減少_月数_1ヶ月.TabIndex = 1
        Me.rb体重減少_月数_1ヶ月.TabStop = True
        Me.rb体重減少_月数_1ヶ月.Tag = ""
        Me.rb体重減少_月数_1ヶ月.Text = "1ヶ月"
        Me.rb体重減少_月数_1ヶ月.UseVisualStyleBackColor = True
        '
        'rb体重減少_有無_無
        '
        Me.rb体重減少_有無_無.AutoSize = True
        Me.rb体重減少_有無_無.Location = New System.Drawing.Point(4, 4)
        Me.rb体重減少_有無_無.Name = "rb体重減少_有無_無"
        Me.rb体重減少_有無_無.Size = New System.Drawing.Size(35, 16)
        Me.rb体重減少_有無_無.TabIndex = 0
        Me.rb体重減少_有無_無.TabStop = True
        Me.rb体重減少_有無_無.Tag = ""
        Me.rb体重減少_有無_無.Text = "無"
        Me.rb体重減少_有無_無.UseVisualStyleBackColor = True
        '
        'p_体重
        '
        Me.p_体重.Controls.Add(Me.mtxt体重_小数)
        Me.p_体重.Controls.Add(Me.Label21)
        Me.p_体重.Controls.Add(Me.mtxt体重_整数)
        Me.p_体重.Controls.Add(Me.Label24)
        Me.p_体重.Location = New System.Drawing.Point(74, 36)
        Me.p_体重.Margin = New System.Windows.Forms.Padding(1)
        Me.p_体重.Name = "p_体重"
        Me.p_体重.Size = New System.Drawing.Size(115, 31)
        Me.p_体重.TabIndex = 2
        '
        'mtxt体重_小数
        '
        Me.mtxt体重_小数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxt体重_小数.Location = New System.Drawing.Point(43, 6)
        Me.mtxt体重_小数.MaxLength = 2
        Me.mtxt体重_小数.Name = "mtxt体重_小数"
        Me.mtxt体重_小数.Size = New System.Drawing.Size(19, 19)
        Me.mtxt体重_小数.TabIndex = 372
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(33, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "."
        '
        'mtxt体重_整数
        '
        Me.mtxt体重_整数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxt体重_整数.Location = New System.Drawing.Point(7, 6)
        Me.mtxt体重_整数.MaxLength = 3
        Me.mtxt体重_整数.Name = "mtxt体重_整数"
        Me.mtxt体重_整数.Size = New System.Drawing.Size(24, 19)
        Me.mtxt体重_整数.TabIndex = 371
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(72, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "ｋｇ"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.cmbBMI_リスク)
        Me.Panel15.Controls.Add(Me.Label56)
        Me.Panel15.Location = New System.Drawing.Point(335, 72)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(105, 27)
        Me.Panel15.TabIndex = 4
        '
        'cmbBMI_リスク
        '
        Me.cmbBMI_リスク.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBMI_リスク.FormattingEnabled = True
        Me.cmbBMI_リスク.Location = New System.Drawing.Point(50, 3)
        Me.cmbBMI_リスク.Name = "cmbBMI_リスク"
        Me.cmbBMI_リスク.Size = New System.Drawing.Size(48, 20)
        Me.cmbBMI_リスク.TabIndex = 3
        Me.cmbBMI_リスク.Tag = "BMI_リスク,varchar,10"
        Me.ToolTip1.SetToolTip(Me.cmbBMI_リスク, "「低リスク：18.5～29.9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　中リスク：18.5未満」")
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(0, 7)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 12)
        Me.Label56.TabIndex = 467
        Me.Label56.Text = "リスク："
        '
        'ｐ_身長
        '
        Me.ｐ_身長.Controls.Add(Me.mtxt身長_小数)
        Me.ｐ_身長.Controls.Add(Me.Label12)
        Me.ｐ_身長.Controls.Add(Me.mtxt身長_整数)
        Me.ｐ_身長.Controls.Add(Me.Label15)
        Me.ｐ_身長.Location = New System.Drawing.Point(74, 2)
        Me.ｐ_身長.Margin = New System.Windows.Forms.Padding(1)
        Me.ｐ_身長.Name = "ｐ_身長"
        Me.ｐ_身長.Size = New System.Drawing.Size(115, 31)
        Me.ｐ_身長.TabIndex = 1
        '
        'mtxt身長_小数
        '
        Me.mtxt身長_小数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxt身長_小数.Location = New System.Drawing.Point(43, 6)
        Me.mtxt身長_小数.MaxLength = 2
        Me.mtxt身長_小数.Name = "mtxt身長_小数"
        Me.mtxt身長_小数.Size = New System.Drawing.Size(19, 19)
        Me.mtxt身長_小数.TabIndex = 370
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(33, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 12)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "."
        '
        'mtxt身長_整数
        '
        Me.mtxt身長_整数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxt身長_整数.Location = New System.Drawing.Point(7, 6)
        Me.mtxt身長_整数.MaxLength = 3
        Me.mtxt身長_整数.Name = "mtxt身長_整数"
        Me.mtxt身長_整数.Size = New System.Drawing.Size(24, 19)
        Me.mtxt身長_整数.TabIndex = 369
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(72, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "ｃｍ"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.Location = New System.Drawing.Point(4, 4)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(65, 27)
        Me.Label60.TabIndex = 435
        Me.Label60.Text = "身長"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label61.Location = New System.Drawing.Point(4, 38)
        Me.Label61.Margin = New System.Windows.Forms.Padding(3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(65, 27)
        Me.Label61.TabIndex = 436
        Me.Label61.Text = "体重"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label62.Location = New System.Drawing.Point(4, 106)
        Me.Label62.Margin = New System.Windows.Forms.Padding(3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(65, 79)
        Me.Label62.TabIndex = 438
        Me.Label62.Text = "３％以上の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "体重減少"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label63.Location = New System.Drawing.Point(4, 72)
        Me.Label63.Margin = New System.Windows.Forms.Padding(3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(65, 27)
        Me.Label63.TabIndex = 437
        Me.Label63.Text = "ＢＭＩ"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl体重減少率_リスク
        '
        Me.lbl体重減少率_リスク.AutoSize = True
        Me.lbl体重減少率_リスク.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl体重減少率_リスク.ForeColor = System.Drawing.Color.Black
        Me.lbl体重減少率_リスク.Location = New System.Drawing.Point(335, 106)
        Me.lbl体重減少率_リスク.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl体重減少率_リスク.Name = "lbl体重減少率_リスク"
        Me.lbl体重減少率_リスク.Size = New System.Drawing.Size(106, 79)
        Me.lbl体重減少率_リスク.TabIndex = 448
        Me.lbl体重減少率_リスク.Text = "リスク：高"
        Me.lbl体重減少率_リスク.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(956, 226)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "食生活状況等"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.cmb食欲食事の満足感, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.pnl食事留意事項有無, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txt食生活状況等_その他, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmb食事に対する意識, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(430, 7)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(520, 215)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'cmb食欲食事の満足感
        '
        Me.cmb食欲食事の満足感.DropDownHeight = 100
        Me.cmb食欲食事の満足感.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb食欲食事の満足感.FormattingEnabled = True
        Me.cmb食欲食事の満足感.IntegralHeight = False
        Me.cmb食欲食事の満足感.Location = New System.Drawing.Point(196, 127)
        Me.cmb食欲食事の満足感.Name = "cmb食欲食事の満足感"
        Me.cmb食欲食事の満足感.Size = New System.Drawing.Size(171, 20)
        Me.cmb食欲食事の満足感.TabIndex = 5
        Me.cmb食欲食事の満足感.Tag = "食欲食事の満足感,varchar,100"
        '
        'pnl食事留意事項有無
        '
        Me.pnl食事留意事項有無.Controls.Add(Me.txt食事留意事項の有無_内容)
        Me.pnl食事留意事項有無.Controls.Add(Me.rd食事の留意事項の有無_無)
        Me.pnl食事留意事項有無.Controls.Add(Me.rd食事の留意事項の有無_有)
        Me.pnl食事留意事項有無.Location = New System.Drawing.Point(196, 4)
        Me.pnl食事留意事項有無.Name = "pnl食事留意事項有無"
        Me.pnl食事留意事項有無.Size = New System.Drawing.Size(278, 41)
        Me.pnl食事留意事項有無.TabIndex = 1
        '
        'txt食事留意事項の有無_内容
        '
        Me.txt食事留意事項の有無_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt食事留意事項の有無_内容.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt食事留意事項の有無_内容.Location = New System.Drawing.Point(116, 4)
        Me.txt食事留意事項の有無_内容.Multiline = True
        Me.txt食事留意事項の有無_内容.Name = "txt食事留意事項の有無_内容"
        Me.txt食事留意事項の有無_内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt食事留意事項の有無_内容.Size = New System.Drawing.Size(148, 30)
        Me.txt食事留意事項の有無_内容.TabIndex = 2
        Me.txt食事留意事項の有無_内容.Tag = "食事の留意事項の有無_内容,varchar"
        '
        'rd食事の留意事項の有無_無
        '
        Me.rd食事の留意事項の有無_無.AutoSize = True
        Me.rd食事の留意事項の有無_無.Location = New System.Drawing.Point(3, 4)
        Me.rd食事の留意事項の有無_無.Name = "rd食事の留意事項の有無_無"
        Me.rd食事の留意事項の有無_無.Size = New System.Drawing.Size(35, 16)
        Me.rd食事の留意事項の有無_無.TabIndex = 0
        Me.rd食事の留意事項の有無_無.TabStop = True
        Me.rd食事の留意事項の有無_無.Tag = "食事の留意事項の有無,varchar,10"
        Me.rd食事の留意事項の有無_無.Text = "無"
        Me.rd食事の留意事項の有無_無.UseVisualStyleBackColor = True
        '
        'rd食事の留意事項の有無_有
        '
        Me.rd食事の留意事項の有無_有.AutoSize = True
        Me.rd食事の留意事項の有無_有.Location = New System.Drawing.Point(58, 3)
        Me.rd食事の留意事項の有無_有.Name = "rd食事の留意事項の有無_有"
        Me.rd食事の留意事項の有無_有.Size = New System.Drawing.Size(35, 16)
        Me.rd食事の留意事項の有無_有.TabIndex = 1
        Me.rd食事の留意事項の有無_有.TabStop = True
        Me.rd食事の留意事項の有無_有.Tag = "食事の留意事項の有無,varchar,10"
        Me.rd食事の留意事項の有無_有.Text = "有"
        Me.rd食事の留意事項の有無_有.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 57)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(149, 24)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "食事時の摂食・嚥下状況" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（姿勢・食べ方、むせ等）"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(4, 132)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(113, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "食欲・食事の満足感"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 180)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 24)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "その他（食習慣、生活習慣、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "食行動などの留意事項など）"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt食生活状況等_その他
        '
        Me.txt食生活状況等_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt食生活状況等_その他.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt食生活状況等_その他.Location = New System.Drawing.Point(196, 180)
        Me.txt食生活状況等_その他.Multiline = True
        Me.txt食生活状況等_その他.Name = "txt食生活状況等_その他"
        Me.txt食生活状況等_その他.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt食生活状況等_その他.Size = New System.Drawing.Size(148, 31)
        Me.txt食生活状況等_その他.TabIndex = 8
        Me.txt食生活状況等_その他.Tag = "食生活状況等_その他,varchar"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(4, 158)
        Me.Label46.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(101, 12)
        Me.Label46.TabIndex = 5
        Me.Label46.Text = "食事に対する意識"
        '
        'cmb食事に対する意識
        '
        Me.cmb食事に対する意識.DropDownHeight = 100
        Me.cmb食事に対する意識.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb食事に対する意識.FormattingEnabled = True
        Me.cmb食事に対する意識.IntegralHeight = False
        Me.cmb食事に対する意識.Location = New System.Drawing.Point(196, 153)
        Me.cmb食事に対する意識.Name = "cmb食事に対する意識"
        Me.cmb食事に対する意識.Size = New System.Drawing.Size(171, 20)
        Me.cmb食事に対する意識.TabIndex = 6
        Me.cmb食事に対する意識.Tag = "食事に対する意識,varchar,100"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel11)
        Me.Panel3.Controls.Add(Me.btn食事時の摂食嚥下状況)
        Me.Panel3.Location = New System.Drawing.Point(196, 52)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(320, 67)
        Me.Panel3.TabIndex = 4
        '
        'Panel11
        '
        Me.Panel11.AutoScroll = True
        Me.Panel11.Controls.Add(Me.lbl食事時の摂食嚥下状況)
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(270, 66)
        Me.Panel11.TabIndex = 2
        '
        'lbl食事時の摂食嚥下状況
        '
        Me.lbl食事時の摂食嚥下状況.AutoSize = True
        Me.lbl食事時の摂食嚥下状況.Location = New System.Drawing.Point(0, 0)
        Me.lbl食事時の摂食嚥下状況.Name = "lbl食事時の摂食嚥下状況"
        Me.lbl食事時の摂食嚥下状況.Size = New System.Drawing.Size(47, 12)
        Me.lbl食事時の摂食嚥下状況.TabIndex = 0
        Me.lbl食事時の摂食嚥下状況.Tag = "食事時の摂食嚥下状況,varchar,100"
        Me.lbl食事時の摂食嚥下状況.Text = "Label51"
        '
        'btn食事時の摂食嚥下状況
        '
        Me.btn食事時の摂食嚥下状況.Location = New System.Drawing.Point(274, 4)
        Me.btn食事時の摂食嚥下状況.Name = "btn食事時の摂食嚥下状況"
        Me.btn食事時の摂食嚥下状況.Size = New System.Drawing.Size(43, 23)
        Me.btn食事時の摂食嚥下状況.TabIndex = 1
        Me.btn食事時の摂食嚥下状況.Text = "選択"
        Me.btn食事時の摂食嚥下状況.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 9)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(185, 36)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "食事の留意事項の有無" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（療養食の指示、食事形態、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　嗜好、禁忌、アレルギーなど）"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 519.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Panel10, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label20, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(10, 7)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(404, 215)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cmb副菜の摂取量_パーセンテージ)
        Me.Panel10.Controls.Add(Me.cmb食事摂取量_リスク)
        Me.Panel10.Controls.Add(Me.txt栄養補給の状況_その他)
        Me.Panel10.Controls.Add(Me.Label44)
        Me.Panel10.Controls.Add(Me.Label42)
        Me.Panel10.Controls.Add(Me.Label43)
        Me.Panel10.Controls.Add(Me.cmb主菜の摂取量_パーセンテージ)
        Me.Panel10.Controls.Add(Me.cmb主食の摂取量パーセンテージ)
        Me.Panel10.Controls.Add(Me.cmb食事摂取量_パーセンテージ)
        Me.Panel10.Controls.Add(Me.Label30)
        Me.Panel10.Controls.Add(Me.Label29)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Controls.Add(Me.Label16)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.Label18)
        Me.Panel10.Location = New System.Drawing.Point(112, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(282, 158)
        Me.Panel10.TabIndex = 1
        '
        'cmb副菜の摂取量_パーセンテージ
        '
        Me.cmb副菜の摂取量_パーセンテージ.DropDownHeight = 100
        Me.cmb副菜の摂取量_パーセンテージ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb副菜の摂取量_パーセンテージ.FormattingEnabled = True
        Me.cmb副菜の摂取量_パーセンテージ.IntegralHeight = False
        Me.cmb副菜の摂取量_パーセンテージ.Location = New System.Drawing.Point(85, 98)
        Me.cmb副菜の摂取量_パーセンテージ.Name = "cmb副菜の摂取量_パーセンテージ"
        Me.cmb副菜の摂取量_パーセンテージ.Size = New System.Drawing.Size(46, 20)
        Me.cmb副菜の摂取量_パーセンテージ.TabIndex = 12
        Me.cmb副菜の摂取量_パーセンテージ.Tag = "副菜の摂取量_パーセンテージ,varchar,10"
        '
        'cmb食事摂取量_リスク
        '
        Me.cmb食事摂取量_リスク.DropDownHeight = 100
        Me.cmb食事摂取量_リスク.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb食事摂取量_リスク.FormattingEnabled = True
        Me.cmb食事摂取量_リスク.IntegralHeight = False
        Me.cmb食事摂取量_リスク.Location = New System.Drawing.Point(212, 9)
        Me.cmb食事摂取量_リスク.Name = "cmb食事摂取量_リスク"
        Me.cmb食事摂取量_リスク.Size = New System.Drawing.Size(48, 20)
        Me.cmb食事摂取量_リスク.TabIndex = 4
        Me.cmb食事摂取量_リスク.Tag = "食事摂取量_リスク,varchar,20"
        Me.ToolTip1.SetToolTip(Me.cmb食事摂取量_リスク, "低リスク：76～100%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "中リスク：75%以下")
        '
        'txt栄養補給の状況_その他
        '
        Me.txt栄養補給の状況_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt栄養補給の状況_その他.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt栄養補給の状況_その他.Location = New System.Drawing.Point(110, 125)
        Me.txt栄養補給の状況_その他.Multiline = True
        Me.txt栄養補給の状況_その他.Name = "txt栄養補給の状況_その他"
        Me.txt栄養補給の状況_その他.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt栄養補給の状況_その他.Size = New System.Drawing.Size(148, 31)
        Me.txt栄養補給の状況_その他.TabIndex = 15
        Me.txt栄養補給の状況_その他.Tag = "栄養補給の状況_その他,varchar"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(162, 13)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(53, 12)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "リスク："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(135, 102)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 12)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "％"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(8, 100)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(77, 12)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "副菜の摂取量"
        '
        'cmb主菜の摂取量_パーセンテージ
        '
        Me.cmb主菜の摂取量_パーセンテージ.DropDownHeight = 100
        Me.cmb主菜の摂取量_パーセンテージ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb主菜の摂取量_パーセンテージ.FormattingEnabled = True
        Me.cmb主菜の摂取量_パーセンテージ.IntegralHeight = False
        Me.cmb主菜の摂取量_パーセンテージ.Location = New System.Drawing.Point(85, 72)
        Me.cmb主菜の摂取量_パーセンテージ.Name = "cmb主菜の摂取量_パーセンテージ"
        Me.cmb主菜の摂取量_パーセンテージ.Size = New System.Drawing.Size(46, 20)
        Me.cmb主菜の摂取量_パーセンテージ.TabIndex = 9
        Me.cmb主菜の摂取量_パーセンテージ.Tag = "主菜の摂取量_パーセンテージ,varchar,10"
        '
        'cmb主食の摂取量パーセンテージ
        '
        Me.cmb主食の摂取量パーセンテージ.DropDownHeight = 100
        Me.cmb主食の摂取量パーセンテージ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb主食の摂取量パーセンテージ.FormattingEnabled = True
        Me.cmb主食の摂取量パーセンテージ.IntegralHeight = False
        Me.cmb主食の摂取量パーセンテージ.Location = New System.Drawing.Point(85, 48)
        Me.cmb主食の摂取量パーセンテージ.Name = "cmb主食の摂取量パーセンテージ"
        Me.cmb主食の摂取量パーセンテージ.Size = New System.Drawing.Size(46, 20)
        Me.cmb主食の摂取量パーセンテージ.TabIndex = 6
        Me.cmb主食の摂取量パーセンテージ.Tag = "主食の摂取量_パーセンテージ,varchar,10"
        '
        'cmb食事摂取量_パーセンテージ
        '
        Me.cmb食事摂取量_パーセンテージ.DropDownHeight = 100
        Me.cmb食事摂取量_パーセンテージ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb食事摂取量_パーセンテージ.FormattingEnabled = True
        Me.cmb食事摂取量_パーセンテージ.IntegralHeight = False
        Me.cmb食事摂取量_パーセンテージ.Location = New System.Drawing.Point(85, 9)
        Me.cmb食事摂取量_パーセンテージ.Name = "cmb食事摂取量_パーセンテージ"
        Me.cmb食事摂取量_パーセンテージ.Size = New System.Drawing.Size(46, 20)
        Me.cmb食事摂取量_パーセンテージ.TabIndex = 1
        Me.cmb食事摂取量_パーセンテージ.Tag = "食事摂取量_パーセンテージ,varchar,10"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(137, 76)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "％"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(133, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "％"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(133, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "％"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "食事摂取量"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "主食の摂取量"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "主菜の摂取量"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 127)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 24)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "その他" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（補助食品など）"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(4, 166)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 48)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "必要栄養量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（エネルギー、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "たんぱく質など）"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Location = New System.Drawing.Point(4, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 164)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "栄養補給の状況"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.txt必要栄養量_たんぱく質_グラム)
        Me.Panel2.Controls.Add(Me.txt必要栄養量_エネルギー_キロカロリー)
        Me.Panel2.Location = New System.Drawing.Point(112, 169)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 33)
        Me.Panel2.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(129, 10)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "ｇ"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(49, 10)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 12)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "kcal"
        '
        'txt必要栄養量_たんぱく質_グラム
        '
        Me.txt必要栄養量_たんぱく質_グラム.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt必要栄養量_たんぱく質_グラム.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt必要栄養量_たんぱく質_グラム.Location = New System.Drawing.Point(85, 7)
        Me.txt必要栄養量_たんぱく質_グラム.MaxLength = 5
        Me.txt必要栄養量_たんぱく質_グラム.Name = "txt必要栄養量_たんぱく質_グラム"
        Me.txt必要栄養量_たんぱく質_グラム.Size = New System.Drawing.Size(38, 19)
        Me.txt必要栄養量_たんぱく質_グラム.TabIndex = 1
        Me.txt必要栄養量_たんぱく質_グラム.Tag = "必要栄養量_たんぱく質_グラム,varchar"
        '
        'txt必要栄養量_エネルギー_キロカロリー
        '
        Me.txt必要栄養量_エネルギー_キロカロリー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt必要栄養量_エネルギー_キロカロリー.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt必要栄養量_エネルギー_キロカロリー.Location = New System.Drawing.Point(3, 7)
        Me.txt必要栄養量_エネルギー_キロカロリー.MaxLength = 5
        Me.txt必要栄養量_エネルギー_キロカロリー.Name = "txt必要栄養量_エネルギー_キロカロリー"
        Me.txt必要栄養量_エネルギー_キロカロリー.Size = New System.Drawing.Size(38, 19)
        Me.txt必要栄養量_エネルギー_キロカロリー.TabIndex = 0
        Me.txt必要栄養量_エネルギー_キロカロリー.Tag = "必要栄養量_エネルギー_キロカロリー,varchar"
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(956, 226)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "多職種による栄養ケアの課題"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.Controls.Add(Me.pnl多職種による栄養ケアの課題, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label25, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txt多職種による栄養ケアの課題_特記事項, 2, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(763, 199)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'pnl多職種による栄養ケアの課題
        '
        Me.pnl多職種による栄養ケアの課題.Controls.Add(Me.rd多職種による栄養ケアの課題_有無_無)
        Me.pnl多職種による栄養ケアの課題.Controls.Add(Me.rd多職種による栄養ケアの課題_有無_有)
        Me.pnl多職種による栄養ケアの課題.Controls.Add(Me.p_多職種による栄養ケアの課題)
        Me.pnl多職種による栄養ケアの課題.Location = New System.Drawing.Point(4, 4)
        Me.pnl多職種による栄養ケアの課題.Name = "pnl多職種による栄養ケアの課題"
        Me.pnl多職種による栄養ケアの課題.Size = New System.Drawing.Size(481, 191)
        Me.pnl多職種による栄養ケアの課題.TabIndex = 0
        '
        'rd多職種による栄養ケアの課題_有無_無
        '
        Me.rd多職種による栄養ケアの課題_有無_無.AutoSize = True
        Me.rd多職種による栄養ケアの課題_有無_無.Location = New System.Drawing.Point(3, 4)
        Me.rd多職種による栄養ケアの課題_有無_無.Name = "rd多職種による栄養ケアの課題_有無_無"
        Me.rd多職種による栄養ケアの課題_有無_無.Size = New System.Drawing.Size(35, 16)
        Me.rd多職種による栄養ケアの課題_有無_無.TabIndex = 0
        Me.rd多職種による栄養ケアの課題_有無_無.TabStop = True
        Me.rd多職種による栄養ケアの課題_有無_無.Tag = "多職種による栄養ケアの課題_有無,varchar,10"
        Me.rd多職種による栄養ケアの課題_有無_無.Text = "無"
        Me.rd多職種による栄養ケアの課題_有無_無.UseVisualStyleBackColor = True
        '
        'rd多職種による栄養ケアの課題_有無_有
        '
        Me.rd多職種による栄養ケアの課題_有無_有.AutoSize = True
        Me.rd多職種による栄養ケアの課題_有無_有.Location = New System.Drawing.Point(58, 3)
        Me.rd多職種による栄養ケアの課題_有無_有.Name = "rd多職種による栄養ケアの課題_有無_有"
        Me.rd多職種による栄養ケアの課題_有無_有.Size = New System.Drawing.Size(35, 16)
        Me.rd多職種による栄養ケアの課題_有無_有.TabIndex = 1
        Me.rd多職種による栄養ケアの課題_有無_有.TabStop = True
        Me.rd多職種による栄養ケアの課題_有無_有.Tag = "多職種による栄養ケアの課題_有無,varchar,10"
        Me.rd多職種による栄養ケアの課題_有無_有.Text = "有"
        Me.rd多職種による栄養ケアの課題_有無_有.UseVisualStyleBackColor = True
        '
        'p_多職種による栄養ケアの課題
        '
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_07_脱水)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_08_感染発熱)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.cmb多職種による栄養ケアの課題_15_その他_内容)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.cmb多職種による栄養ケアの課題_14_医薬品_内容)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_04_下痢)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_05_便秘)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_06_浮腫)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_01_褥瘡)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_10_生活機能の低下)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_13_認知機能)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_14_医薬品)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_15_その他)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_11_閉じこもり)
        Me.p_多職種による栄養ケアの課題.Controls.Add(Me.chk多職種による栄養ケアの課題_12_うつ)
        Me.p_多職種による栄養ケアの課題.Location = New System.Drawing.Point(99, 0)
        Me.p_多職種による栄養ケアの課題.Name = "p_多職種による栄養ケアの課題"
        Me.p_多職種による栄養ケアの課題.Size = New System.Drawing.Size(379, 191)
        Me.p_多職種による栄養ケアの課題.TabIndex = 2
        '
        'chk多職種による栄養ケアの課題_07_脱水
        '
        Me.chk多職種による栄養ケアの課題_07_脱水.AutoSize = True
        Me.chk多職種による栄養ケアの課題_07_脱水.Location = New System.Drawing.Point(7, 140)
        Me.chk多職種による栄養ケアの課題_07_脱水.Name = "chk多職種による栄養ケアの課題_07_脱水"
        Me.chk多職種による栄養ケアの課題_07_脱水.Size = New System.Drawing.Size(60, 16)
        Me.chk多職種による栄養ケアの課題_07_脱水.TabIndex = 6
        Me.chk多職種による栄養ケアの課題_07_脱水.Tag = "多職種による栄養ケアの課題_07_脱水,varchar,1"
        Me.chk多職種による栄養ケアの課題_07_脱水.Text = "⑦脱水"
        Me.chk多職種による栄養ケアの課題_07_脱水.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_08_感染発熱
        '
        Me.chk多職種による栄養ケアの課題_08_感染発熱.AutoSize = True
        Me.chk多職種による栄養ケアの課題_08_感染発熱.Location = New System.Drawing.Point(7, 162)
        Me.chk多職種による栄養ケアの課題_08_感染発熱.Name = "chk多職種による栄養ケアの課題_08_感染発熱"
        Me.chk多職種による栄養ケアの課題_08_感染発熱.Size = New System.Drawing.Size(96, 16)
        Me.chk多職種による栄養ケアの課題_08_感染発熱.TabIndex = 7
        Me.chk多職種による栄養ケアの課題_08_感染発熱.Tag = "多職種による栄養ケアの課題_08_感染発熱,varchar,1"
        Me.chk多職種による栄養ケアの課題_08_感染発熱.Text = "⑧感染・発熱"
        Me.chk多職種による栄養ケアの課題_08_感染発熱.UseVisualStyleBackColor = True
        '
        'cmb多職種による栄養ケアの課題_15_その他_内容
        '
        Me.cmb多職種による栄養ケアの課題_15_その他_内容._MyMax漢字文字数 = 9
        Me.cmb多職種による栄養ケアの課題_15_その他_内容._Myかな漢字モード = True
        Me.cmb多職種による栄養ケアの課題_15_その他_内容._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb多職種による栄養ケアの課題_15_その他_内容._Myツールチップ = Nothing
        Me.cmb多職種による栄養ケアの課題_15_その他_内容._Myデータ取得または設定 = ""
        Me.cmb多職種による栄養ケアの課題_15_その他_内容._Myヒストリ項目名 = "栄養アセスメント_課題_その他"
        Me.cmb多職種による栄養ケアの課題_15_その他_内容.BackColor = System.Drawing.Color.White
        Me.cmb多職種による栄養ケアの課題_15_その他_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb多職種による栄養ケアの課題_15_その他_内容.Location = New System.Drawing.Point(245, 137)
        Me.cmb多職種による栄養ケアの課題_15_その他_内容.Name = "cmb多職種による栄養ケアの課題_15_その他_内容"
        Me.cmb多職種による栄養ケアの課題_15_その他_内容.Size = New System.Drawing.Size(129, 20)
        Me.cmb多職種による栄養ケアの課題_15_その他_内容.TabIndex = 16
        Me.cmb多職種による栄養ケアの課題_15_その他_内容.Tag = "多職種による栄養ケアの課題_15_その他_内容"
        '
        'cmb多職種による栄養ケアの課題_14_医薬品_内容
        '
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容._MyMax漢字文字数 = 9
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容._Myかな漢字モード = True
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容._Myツールチップ = Nothing
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容._Myデータ取得または設定 = ""
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容._Myヒストリ項目名 = "栄養アセスメント_課題_医薬品"
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容.BackColor = System.Drawing.Color.White
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容.Location = New System.Drawing.Point(245, 112)
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容.Name = "cmb多職種による栄養ケアの課題_14_医薬品_内容"
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容.Size = New System.Drawing.Size(129, 20)
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容.TabIndex = 14
        Me.cmb多職種による栄養ケアの課題_14_医薬品_内容.Tag = "多職種による栄養ケアの課題_14_医薬品_内容"
        '
        'chk多職種による栄養ケアの課題_02_口腔摂食嚥下
        '
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.AutoSize = True
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.Location = New System.Drawing.Point(7, 28)
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.Name = "chk多職種による栄養ケアの課題_02_口腔摂食嚥下"
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.Size = New System.Drawing.Size(144, 16)
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.TabIndex = 1
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.Tag = "多職種による栄養ケアの課題_02_口腔摂食嚥下,varchar,1"
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.Text = "②口腔及び摂食・嚥下"
        Me.chk多職種による栄養ケアの課題_02_口腔摂食嚥下.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_03_嘔気嘔吐
        '
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.AutoSize = True
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.Location = New System.Drawing.Point(7, 50)
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.Name = "chk多職種による栄養ケアの課題_03_嘔気嘔吐"
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.Size = New System.Drawing.Size(96, 16)
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.TabIndex = 2
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.Tag = "多職種による栄養ケアの課題_03_嘔気嘔吐,varchar,1"
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.Text = "③嘔気・嘔吐"
        Me.chk多職種による栄養ケアの課題_03_嘔気嘔吐.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_04_下痢
        '
        Me.chk多職種による栄養ケアの課題_04_下痢.AutoSize = True
        Me.chk多職種による栄養ケアの課題_04_下痢.Location = New System.Drawing.Point(7, 72)
        Me.chk多職種による栄養ケアの課題_04_下痢.Name = "chk多職種による栄養ケアの課題_04_下痢"
        Me.chk多職種による栄養ケアの課題_04_下痢.Size = New System.Drawing.Size(60, 16)
        Me.chk多職種による栄養ケアの課題_04_下痢.TabIndex = 3
        Me.chk多職種による栄養ケアの課題_04_下痢.Tag = "多職種による栄養ケアの課題_04_下痢,varchar,1"
        Me.chk多職種による栄養ケアの課題_04_下痢.Text = "④下痢"
        Me.chk多職種による栄養ケアの課題_04_下痢.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_05_便秘
        '
        Me.chk多職種による栄養ケアの課題_05_便秘.AutoSize = True
        Me.chk多職種による栄養ケアの課題_05_便秘.Location = New System.Drawing.Point(7, 94)
        Me.chk多職種による栄養ケアの課題_05_便秘.Name = "chk多職種による栄養ケアの課題_05_便秘"
        Me.chk多職種による栄養ケアの課題_05_便秘.Size = New System.Drawing.Size(60, 16)
        Me.chk多職種による栄養ケアの課題_05_便秘.TabIndex = 4
        Me.chk多職種による栄養ケアの課題_05_便秘.Tag = "多職種による栄養ケアの課題_05_便秘,varchar,1"
        Me.chk多職種による栄養ケアの課題_05_便秘.Text = "⑤便秘"
        Me.chk多職種による栄養ケアの課題_05_便秘.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_06_浮腫
        '
        Me.chk多職種による栄養ケアの課題_06_浮腫.AutoSize = True
        Me.chk多職種による栄養ケアの課題_06_浮腫.Location = New System.Drawing.Point(7, 116)
        Me.chk多職種による栄養ケアの課題_06_浮腫.Name = "chk多職種による栄養ケアの課題_06_浮腫"
        Me.chk多職種による栄養ケアの課題_06_浮腫.Size = New System.Drawing.Size(60, 16)
        Me.chk多職種による栄養ケアの課題_06_浮腫.TabIndex = 5
        Me.chk多職種による栄養ケアの課題_06_浮腫.Tag = "多職種による栄養ケアの課題_06_浮腫,varchar,1"
        Me.chk多職種による栄養ケアの課題_06_浮腫.Text = "⑥浮腫"
        Me.chk多職種による栄養ケアの課題_06_浮腫.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_01_褥瘡
        '
        Me.chk多職種による栄養ケアの課題_01_褥瘡.AutoSize = True
        Me.chk多職種による栄養ケアの課題_01_褥瘡.Location = New System.Drawing.Point(7, 6)
        Me.chk多職種による栄養ケアの課題_01_褥瘡.Name = "chk多職種による栄養ケアの課題_01_褥瘡"
        Me.chk多職種による栄養ケアの課題_01_褥瘡.Size = New System.Drawing.Size(60, 16)
        Me.chk多職種による栄養ケアの課題_01_褥瘡.TabIndex = 0
        Me.chk多職種による栄養ケアの課題_01_褥瘡.Tag = "多職種による栄養ケアの課題_01_褥瘡,varchar,1"
        Me.chk多職種による栄養ケアの課題_01_褥瘡.Text = "①褥瘡"
        Me.chk多職種による栄養ケアの課題_01_褥瘡.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_09_経腸静脈栄養
        '
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.AutoSize = True
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.Location = New System.Drawing.Point(157, 6)
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.Name = "chk多職種による栄養ケアの課題_09_経腸静脈栄養"
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.Size = New System.Drawing.Size(120, 16)
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.TabIndex = 8
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.Tag = "多職種による栄養ケアの課題_09_経腸静脈栄養,varchar,1"
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.Text = "⑨経腸・静脈栄養"
        Me.chk多職種による栄養ケアの課題_09_経腸静脈栄養.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_10_生活機能の低下
        '
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.AutoSize = True
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.Location = New System.Drawing.Point(157, 28)
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.Name = "chk多職種による栄養ケアの課題_10_生活機能の低下"
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.Size = New System.Drawing.Size(120, 16)
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.TabIndex = 9
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.Tag = "多職種による栄養ケアの課題_10_生活機能の低下,varchar,1"
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.Text = "⑩生活機能の低下"
        Me.chk多職種による栄養ケアの課題_10_生活機能の低下.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_13_認知機能
        '
        Me.chk多職種による栄養ケアの課題_13_認知機能.AutoSize = True
        Me.chk多職種による栄養ケアの課題_13_認知機能.Location = New System.Drawing.Point(157, 94)
        Me.chk多職種による栄養ケアの課題_13_認知機能.Name = "chk多職種による栄養ケアの課題_13_認知機能"
        Me.chk多職種による栄養ケアの課題_13_認知機能.Size = New System.Drawing.Size(84, 16)
        Me.chk多職種による栄養ケアの課題_13_認知機能.TabIndex = 12
        Me.chk多職種による栄養ケアの課題_13_認知機能.Tag = "多職種による栄養ケアの課題_13_認知機能,varchar,1"
        Me.chk多職種による栄養ケアの課題_13_認知機能.Text = "⑬認知機能"
        Me.chk多職種による栄養ケアの課題_13_認知機能.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_14_医薬品
        '
        Me.chk多職種による栄養ケアの課題_14_医薬品.AutoSize = True
        Me.chk多職種による栄養ケアの課題_14_医薬品.Location = New System.Drawing.Point(157, 116)
        Me.chk多職種による栄養ケアの課題_14_医薬品.Name = "chk多職種による栄養ケアの課題_14_医薬品"
        Me.chk多職種による栄養ケアの課題_14_医薬品.Size = New System.Drawing.Size(72, 16)
        Me.chk多職種による栄養ケアの課題_14_医薬品.TabIndex = 13
        Me.chk多職種による栄養ケアの課題_14_医薬品.Tag = "多職種による栄養ケアの課題_14_医薬品,varchar,1"
        Me.chk多職種による栄養ケアの課題_14_医薬品.Text = "⑭医薬品"
        Me.chk多職種による栄養ケアの課題_14_医薬品.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_15_その他
        '
        Me.chk多職種による栄養ケアの課題_15_その他.AutoSize = True
        Me.chk多職種による栄養ケアの課題_15_その他.Location = New System.Drawing.Point(157, 139)
        Me.chk多職種による栄養ケアの課題_15_その他.Name = "chk多職種による栄養ケアの課題_15_その他"
        Me.chk多職種による栄養ケアの課題_15_その他.Size = New System.Drawing.Size(72, 16)
        Me.chk多職種による栄養ケアの課題_15_その他.TabIndex = 15
        Me.chk多職種による栄養ケアの課題_15_その他.Tag = "多職種による栄養ケアの課題_15_その他,varchar,1"
        Me.chk多職種による栄養ケアの課題_15_その他.Text = "⑮その他"
        Me.chk多職種による栄養ケアの課題_15_その他.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_11_閉じこもり
        '
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.AutoSize = True
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.Location = New System.Drawing.Point(157, 50)
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.Name = "chk多職種による栄養ケアの課題_11_閉じこもり"
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.Size = New System.Drawing.Size(96, 16)
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.TabIndex = 10
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.Tag = "多職種による栄養ケアの課題_11_閉じこもり,varchar,1"
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.Text = "⑪閉じこもり"
        Me.chk多職種による栄養ケアの課題_11_閉じこもり.UseVisualStyleBackColor = True
        '
        'chk多職種による栄養ケアの課題_12_うつ
        '
        Me.chk多職種による栄養ケアの課題_12_うつ.AutoSize = True
        Me.chk多職種による栄養ケアの課題_12_うつ.Location = New System.Drawing.Point(157, 72)
        Me.chk多職種による栄養ケアの課題_12_うつ.Name = "chk多職種による栄養ケアの課題_12_うつ"
        Me.chk多職種による栄養ケアの課題_12_うつ.Size = New System.Drawing.Size(60, 16)
        Me.chk多職種による栄養ケアの課題_12_うつ.TabIndex = 11
        Me.chk多職種による栄養ケアの課題_12_うつ.Tag = "多職種による栄養ケアの課題_12_うつ,varchar,1"
        Me.chk多職種による栄養ケアの課題_12_うつ.Text = "⑫うつ"
        Me.chk多職種による栄養ケアの課題_12_うつ.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(492, 4)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 394
        Me.Label25.Text = "特記事項"
        '
        'txt多職種による栄養ケアの課題_特記事項
        '
        Me.txt多職種による栄養ケアの課題_特記事項.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt多職種による栄養ケアの課題_特記事項.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt多職種による栄養ケアの課題_特記事項.Location = New System.Drawing.Point(552, 4)
        Me.txt多職種による栄養ケアの課題_特記事項.Multiline = True
        Me.txt多職種による栄養ケアの課題_特記事項.Name = "txt多職種による栄養ケアの課題_特記事項"
        Me.txt多職種による栄養ケアの課題_特記事項.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt多職種による栄養ケアの課題_特記事項.Size = New System.Drawing.Size(147, 43)
        Me.txt多職種による栄養ケアの課題_特記事項.TabIndex = 3
        Me.txt多職種による栄養ケアの課題_特記事項.Tag = "多職種による栄養ケアの課題_特記事項,varchar"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(956, 226)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "評価・判定"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 208.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 339.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmb総合評価, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl評価判定, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(664, 145)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cmb総合評価
        '
        Me.cmb総合評価.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb総合評価.FormattingEnabled = True
        Me.cmb総合評価.Location = New System.Drawing.Point(488, 4)
        Me.cmb総合評価.Name = "cmb総合評価"
        Me.cmb総合評価.Size = New System.Drawing.Size(171, 20)
        Me.cmb総合評価.TabIndex = 3
        Me.cmb総合評価.Tag = "総合評価,varchar,100"
        '
        'pnl評価判定
        '
        Me.pnl評価判定.Controls.Add(Me.txt評価判定_問題点_内容)
        Me.pnl評価判定.Controls.Add(Me.rd評価判定_問題点_有無_無)
        Me.pnl評価判定.Controls.Add(Me.rd評価判定_問題点_有無_有)
        Me.pnl評価判定.Location = New System.Drawing.Point(213, 4)
        Me.pnl評価判定.Name = "pnl評価判定"
        Me.pnl評価判定.Size = New System.Drawing.Size(208, 136)
        Me.pnl評価判定.TabIndex = 0
        '
        'txt評価判定_問題点_内容
        '
        Me.txt評価判定_問題点_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt評価判定_問題点_内容.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt評価判定_問題点_内容.Location = New System.Drawing.Point(57, 27)
        Me.txt評価判定_問題点_内容.Multiline = True
        Me.txt評価判定_問題点_内容.Name = "txt評価判定_問題点_内容"
        Me.txt評価判定_問題点_内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt評価判定_問題点_内容.Size = New System.Drawing.Size(147, 102)
        Me.txt評価判定_問題点_内容.TabIndex = 2
        Me.txt評価判定_問題点_内容.Tag = "評価判定_問題点_内容,varchar"
        '
        'rd評価判定_問題点_有無_無
        '
        Me.rd評価判定_問題点_有無_無.AutoSize = True
        Me.rd評価判定_問題点_有無_無.Location = New System.Drawing.Point(3, 3)
        Me.rd評価判定_問題点_有無_無.Name = "rd評価判定_問題点_有無_無"
        Me.rd評価判定_問題点_有無_無.Size = New System.Drawing.Size(35, 16)
        Me.rd評価判定_問題点_有無_無.TabIndex = 0
        Me.rd評価判定_問題点_有無_無.TabStop = True
        Me.rd評価判定_問題点_有無_無.Tag = "評価判定_問題点_有無,varchar,10"
        Me.rd評価判定_問題点_有無_無.Text = "無"
        Me.rd評価判定_問題点_有無_無.UseVisualStyleBackColor = True
        '
        'rd評価判定_問題点_有無_有
        '
        Me.rd評価判定_問題点_有無_有.AutoSize = True
        Me.rd評価判定_問題点_有無_有.Location = New System.Drawing.Point(58, 3)
        Me.rd評価判定_問題点_有無_有.Name = "rd評価判定_問題点_有無_有"
        Me.rd評価判定_問題点_有無_有.Size = New System.Drawing.Size(35, 16)
        Me.rd評価判定_問題点_有無_有.TabIndex = 1
        Me.rd評価判定_問題点_有無_有.TabStop = True
        Me.rd評価判定_問題点_有無_有.Tag = "評価判定_問題点_有無,varchar,10"
        Me.rd評価判定_問題点_有無_有.Text = "有"
        Me.rd評価判定_問題点_有無_有.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(428, 9)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "総合評価"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(201, 137)
        Me.Panel1.TabIndex = 413
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(3, 115)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 414
        Me.Label37.Text = "④その他"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(3, 85)
        Me.Label34.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(185, 24)
        Me.Label34.TabIndex = 413
        Me.Label34.Text = "③習慣・周辺環境（食・生活習慣" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "意欲、購買など）"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(3, 55)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(197, 24)
        Me.Label33.TabIndex = 412
        Me.Label33.Text = "②身体機能・臨床症状（体重、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "摂食・嚥下機能、検査データなど）"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(3, 24)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(197, 24)
        Me.Label32.TabIndex = 411
        Me.Label32.Text = "①食事摂取・栄養補給の状況" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（補助食品、経腸・静脈栄養など）"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(3, 8)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 410
        Me.Label31.Text = "問題点"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel7.ColumnCount = 8
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 210.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.cmbプロセス, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cmb低栄養状態のリスクレベル, 7, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label35, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.date実施日, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label1, 4, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Cmb記入者名_職員コード, 5, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label3, 6, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(24, 345)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(954, 30)
        Me.TableLayoutPanel7.TabIndex = 6
        '
        'cmbプロセス
        '
        Me.cmbプロセス.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbプロセス.FormattingEnabled = True
        Me.cmbプロセス.Location = New System.Drawing.Point(280, 4)
        Me.cmbプロセス.Name = "cmbプロセス"
        Me.cmbプロセス.Size = New System.Drawing.Size(195, 20)
        Me.cmbプロセス.TabIndex = 1
        Me.cmbプロセス.Tag = "プロセス,varchar"
        '
        'cmb低栄養状態のリスクレベル
        '
        Me.cmb低栄養状態のリスクレベル.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb低栄養状態のリスクレベル.FormattingEnabled = True
        Me.cmb低栄養状態のリスクレベル.Location = New System.Drawing.Point(891, 4)
        Me.cmb低栄養状態のリスクレベル.Name = "cmb低栄養状態のリスクレベル"
        Me.cmb低栄養状態のリスクレベル.Size = New System.Drawing.Size(48, 20)
        Me.cmb低栄養状態のリスクレベル.TabIndex = 3
        Me.cmb低栄養状態のリスクレベル.Tag = "低栄養状態のリスクレベル,varchar,20"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(215, 4)
        Me.Label35.Margin = New System.Windows.Forms.Padding(3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(58, 22)
        Me.Label35.TabIndex = 391
        Me.Label35.Text = "プロセス"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(4, 4)
        Me.Label36.Margin = New System.Windows.Forms.Padding(3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 22)
        Me.Label36.TabIndex = 393
        Me.Label36.Text = "実施日"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'date実施日
        '
        Me.date実施日._MyIsReadOnly = False
        Me.date実施日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date実施日._MyIsボタン表示 = True
        Me.date実施日._My日付 = New Date(CType(0, Long))
        Me.date実施日.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date実施日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date実施日.Location = New System.Drawing.Point(76, 4)
        Me.date実施日.Name = "date実施日"
        Me.date実施日.Size = New System.Drawing.Size(126, 19)
        Me.date実施日.TabIndex = 0
        Me.date実施日.Tag = "実施日,datetime"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(491, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 22)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "記入者氏名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmb記入者名_職員コード
        '
        Me.Cmb記入者名_職員コード._Isリスト先頭に空行あり = False
        Me.Cmb記入者名_職員コード._Selected職員Key = ""
        Me.Cmb記入者名_職員コード._指定サービス種類 = 0
        Me.Cmb記入者名_職員コード._空行のキャプション = ""
        Me.Cmb記入者名_職員コード.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb記入者名_職員コード.FormattingEnabled = True
        Me.Cmb記入者名_職員コード.Location = New System.Drawing.Point(584, 4)
        Me.Cmb記入者名_職員コード.Name = "Cmb記入者名_職員コード"
        Me.Cmb記入者名_職員コード.Size = New System.Drawing.Size(121, 20)
        Me.Cmb記入者名_職員コード.TabIndex = 2
        Me.Cmb記入者名_職員コード.Tag = "記入者名_職員コード,varchar,50"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(725, 4)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 22)
        Me.Label3.TabIndex = 470
        Me.Label3.Text = "低栄養状態のリスクレベル"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'Pnl表示文言
        '
        Me.Pnl表示文言.Controls.Add(Me.Lbl注意文言２)
        Me.Pnl表示文言.Controls.Add(Me.Label注意文言1)
        Me.Pnl表示文言.Location = New System.Drawing.Point(719, 378)
        Me.Pnl表示文言.Name = "Pnl表示文言"
        Me.Pnl表示文言.Size = New System.Drawing.Size(227, 32)
        Me.Pnl表示文言.TabIndex = 367
        '
        'Lbl注意文言２
        '
        Me.Lbl注意文言２.AutoSize = True
        Me.Lbl注意文言２.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl注意文言２.Location = New System.Drawing.Point(3, 19)
        Me.Lbl注意文言２.Name = "Lbl注意文言２"
        Me.Lbl注意文言２.Size = New System.Drawing.Size(221, 12)
        Me.Lbl注意文言２.TabIndex = 1
        Me.Lbl注意文言２.Text = "表示域に見えている内容を印刷します。"
        '
        'Label注意文言1
        '
        Me.Label注意文言1.AutoSize = True
        Me.Label注意文言1.ForeColor = System.Drawing.Color.DimGray
        Me.Label注意文言1.Location = New System.Drawing.Point(3, 3)
        Me.Label注意文言1.Name = "Label注意文言1"
        Me.Label注意文言1.Size = New System.Drawing.Size(161, 12)
        Me.Label注意文言1.TabIndex = 0
        Me.Label注意文言1.Text = "自由入力欄は帳票出力の際、"
        '
        'PnlGrid
        '
        Me.PnlGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlGrid.Controls.Add(Me.dgView)
        Me.PnlGrid.Location = New System.Drawing.Point(24, 163)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.Size = New System.Drawing.Size(960, 162)
        Me.PnlGrid.TabIndex = 368
        '
        'My栄養ケア計画PageButtonV5
        '
        Me.My栄養ケア計画PageButtonV5.Location = New System.Drawing.Point(18, 107)
        Me.My栄養ケア計画PageButtonV5.Name = "My栄養ケア計画PageButtonV5"
        Me.My栄養ケア計画PageButtonV5.Size = New System.Drawing.Size(641, 42)
        Me.My栄養ケア計画PageButtonV5.TabIndex = 4
        Me.My栄養ケア計画PageButtonV5.TabStop = False
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.居宅サービス計画
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 8
        Me.My利用者パネル1.TabStop = False
        '
        'fサービス計画_栄養計画管理_S_A_M_GridViewInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.Pnl表示文言)
        Me.Controls.Add(Me.My栄養ケア計画PageButtonV5)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.TableLayoutPanel7)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.lbl合計)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fサービス計画_栄養計画管理_S_A_M_GridViewInput"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cデータ_サービス計画_栄養計画管理_S_A_M_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.p_褥瘡.ResumeLayout(False)
        Me.p_褥瘡.PerformLayout()
        Me.p_血清アルブミン値.ResumeLayout(False)
        Me.p_血清アルブミン値.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnl体重減少.ResumeLayout(False)
        Me.pnl体重減少.PerformLayout()
        Me.p_体重.ResumeLayout(False)
        Me.p_体重.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ｐ_身長.ResumeLayout(False)
        Me.ｐ_身長.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.pnl食事留意事項有無.ResumeLayout(False)
        Me.pnl食事留意事項有無.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.pnl多職種による栄養ケアの課題.ResumeLayout(False)
        Me.pnl多職種による栄養ケアの課題.PerformLayout()
        Me.p_多職種による栄養ケアの課題.ResumeLayout(False)
        Me.p_多職種による栄養ケアの課題.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.pnl評価判定.ResumeLayout(False)
        Me.pnl評価判定.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.Pnl表示文言.ResumeLayout(False)
        Me.Pnl表示文言.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
