' Holds the controls of a Windows Forms form as Friend WithEvents fields, so Handles clauses in
' this class can bind to their events and other code in the assembly can reach them. Most assessed
' areas follow one pattern: a GroupBox declared with a MyR4_ICF変化チェック, a MyR4_ICF_LevelSelect and
' a TransTextbox. Checkbox sets, combo boxes and labels fill the rest. The class's one method is a
' Load handler wired through Handles to MyR4_ICF変化チェック_衣服.
Partial Public Class fR4_6_ICFアセスメント
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves any Handles-bound
    ''' handler to that control, and setting it to Nothing unhooks the handler.
    ''' </summary>
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents txt行動障害B As TransTextbox
    ''' <summary>
    ''' The 排泄動作 block shows the pattern used down the list: the group, its change check, a numbered
    ''' LevelSelect and a text box. The number on LevelSelect does not follow the order of
    ''' declaration here (8, then 7, 6, 5, 2, 4, 3, 1).
    ''' </summary>
    Friend WithEvents gb6a_排泄動作 As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_排泄動作 As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect8 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt6a_排泄動作 As TransTextbox
    Friend WithEvents gb5b_食事 As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_食事動作 As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect7 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt5b_食事 As TransTextbox
    Friend WithEvents gb移動手段 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CheckBox1 to CheckBox7 are declared beside gb移動手段 and txt移動装具 in non-numeric order, so code
    ''' that walks them by number must not rely on the order of declaration.
    ''' </summary>
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txt移動装具 As TransTextbox
    Friend WithEvents gb5a_食事 As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_嚥下機能 As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect6 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt5a_食事 As TransTextbox
    Friend WithEvents gb4c_精神活動 As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_精神活動 As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect5 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt4c_精神活動 As TransTextbox
    Friend WithEvents gb行動障害A As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CheckBox8 to CheckBox13 sit next to gb行動障害A and txt行動障害A, just as CheckBox17 to CheckBox19
    ''' sit next to txt行動障害B.
    ''' </summary>
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents txt行動障害A As TransTextbox
    Friend WithEvents gb3_歩行移動 As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_歩行移動 As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect2 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt3_歩行移動 As TransTextbox
    Friend WithEvents gb4b_コミュニケーション As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_コミュケーション As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect4 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt4b_コミュニケーション As TransTextbox
    Friend WithEvents gb4a_オリエンテーション As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_オリエンテーション As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect3 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt4a_オリエンテーション As TransTextbox
    Friend WithEvents gb2_基本動作 As System.Windows.Forms.GroupBox
    Friend WithEvents MyR4_ICF変化チェック_基本動作 As 施設版.MyR4_ICF変化チェック
    Friend WithEvents MyR4_ICF_LevelSelect1 As 施設版.MyR4_ICF_LevelSelect
    Friend WithEvents txt2_基本動作 As TransTextbox
    ''' <summary>
    ''' Unlike the other assessed areas, the 医療 block declares a text box and a change check but no
    ''' LevelSelect.
    ''' </summary>
    Friend WithEvents gb1_医療 As System.Windows.Forms.GroupBox
    Friend WithEvents txt1_医療 As TransTextbox
    Friend WithEvents MyR4_ICF変化チェック_医療 As 施設版.MyR4_ICF変化チェック
    ''' <summary>
    ''' Three combo boxes and three labels are declared after gb要介護度, before the next group.
    ''' </summary>
    Friend WithEvents gb要介護度 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gbID As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs each time the control held in MyR4_ICF変化チェック_衣服 raises its Load event.
    ''' </summary>
    Private Sub MyR4_ICF変化チェック12_Load(sender As Object, e As EventArgs) Handles MyR4_ICF変化チェック_衣服.Load

    End Sub
End Class
