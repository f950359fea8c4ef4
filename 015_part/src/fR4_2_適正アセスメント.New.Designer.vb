<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_2_適正アセスメント
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyR4_verticalPageButtion1 As MyR4_verticalPageButtion
    Friend WithEvents gb書類 As System.Windows.Forms.GroupBox
    Friend WithEvents MyPanel_R4_添付ファイル1 As MyPanel_R4_添付ファイル
    Friend WithEvents gb2_基本動作 As System.Windows.Forms.GroupBox
    Friend WithEvents txt2_基本動作 As TransTextbox
    Friend WithEvents gb1_医療 As System.Windows.Forms.GroupBox
    Friend WithEvents txt1_医療 As TransTextbox
    Friend WithEvents gb3_歩行移動 As System.Windows.Forms.GroupBox
    Friend WithEvents txt3_歩行移動 As TransTextbox
    Friend WithEvents gb移動手段 As System.Windows.Forms.GroupBox
    Friend WithEvents txt移動装具 As TransTextbox
    Friend WithEvents gb行動障害B As System.Windows.Forms.GroupBox
    Friend WithEvents txt行動障害B As TransTextbox
    Friend WithEvents gb4c_精神活動 As System.Windows.Forms.GroupBox
    Friend WithEvents txt4c_精神活動 As TransTextbox
    Friend WithEvents gb行動障害A As System.Windows.Forms.GroupBox
    Friend WithEvents txt行動障害A As TransTextbox
    Friend WithEvents gb4b_コミュニケーション As System.Windows.Forms.GroupBox
    Friend WithEvents txt4b_コミュニケーション As TransTextbox
    Friend WithEvents gb4a_オリエンテーション As System.Windows.Forms.GroupBox
    Friend WithEvents txt4a_オリエンテーション As TransTextbox
    Friend WithEvents gb食形態 As System.Windows.Forms.GroupBox
    Friend WithEvents txt食形態 As TransTextbox
    Friend WithEvents gb5b_食事 As System.Windows.Forms.GroupBox
    Friend WithEvents txt5b_食事 As TransTextbox
    Friend WithEvents gb5a_食事 As System.Windows.Forms.GroupBox
    Friend WithEvents txt5a_食事 As TransTextbox
    Friend WithEvents gb排泄形態 As System.Windows.Forms.GroupBox
    Friend WithEvents txt排泄形態 As TransTextbox
    Friend WithEvents gb6b_尿意 As System.Windows.Forms.GroupBox
    Friend WithEvents txt6b_尿意 As TransTextbox
    Friend WithEvents gb6a_排泄動作 As System.Windows.Forms.GroupBox
    Friend WithEvents txt6a_排泄動作 As TransTextbox
    Friend WithEvents gb入浴手段 As System.Windows.Forms.GroupBox
    Friend WithEvents txt入浴手段 As TransTextbox
    Friend WithEvents gb入浴動作 As System.Windows.Forms.GroupBox
    Friend WithEvents txt7_入浴動作 As TransTextbox
    Friend WithEvents gb身体状況 As System.Windows.Forms.GroupBox
    Friend WithEvents gb身体状況_その他 As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_その他 As TransTextbox
    Friend WithEvents gb身体状況_聴力 As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_聴力 As TransTextbox
    Friend WithEvents gb身体状況_認知症関連データ As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_認知症関連データ As TransTextbox
    Friend WithEvents gb身体状況_筋力 As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_筋力 As TransTextbox
    Friend WithEvents gb身体状況_視力 As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_視力 As TransTextbox
    Friend WithEvents gb身体状況_麻痺拘縮 As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_麻痺 As TransTextbox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents gbその他の行動障害 As System.Windows.Forms.GroupBox
    Friend WithEvents txtその他の行動障害 As TransTextbox
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents gb6b_便意 As System.Windows.Forms.GroupBox
    Friend WithEvents txt6b_便意 As TransTextbox
    Friend WithEvents gb身体状況_アレルギー As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_アレルギー As TransTextbox
    Friend WithEvents gb身体状況_嗜好禁忌 As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_嗜好禁忌 As TransTextbox
    Friend WithEvents gb身体状況_転倒 As System.Windows.Forms.GroupBox
    Friend WithEvents txt身体状況_転倒 As TransTextbox
    Friend WithEvents gb_8c As System.Windows.Forms.GroupBox
    Friend WithEvents txt8_c As TransTextbox
    Friend WithEvents gb_8b As System.Windows.Forms.GroupBox
    Friend WithEvents txt8_b As TransTextbox
    Friend WithEvents gb_8a As System.Windows.Forms.GroupBox
    Friend WithEvents txt8_a As TransTextbox
    Friend WithEvents MyR4_ICF_LevelSelect1 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect12 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect11 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect10 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect9 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect8 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect7 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect6 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect5 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect2 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect4 As MyR4_ICF_LevelSelect
    Friend WithEvents MyR4_ICF_LevelSelect3 As MyR4_ICF_LevelSelect
    Friend WithEvents Pnl必要な書類 As System.Windows.Forms.Panel
    Friend WithEvents chk確認 As System.Windows.Forms.CheckBox
    Friend WithEvents chk受領 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提出依頼 As System.Windows.Forms.CheckBox
    Friend WithEvents chk不要 As System.Windows.Forms.CheckBox
    Friend WithEvents hist書類名 As MyHistoryCombo
    Friend WithEvents MyFiles1 As MyFiles
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate2 As MyDate
End Class
