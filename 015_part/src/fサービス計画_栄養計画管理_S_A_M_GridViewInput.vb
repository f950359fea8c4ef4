' Declares the fields of a partial Windows Forms form for entering nutrition-plan assessment and
' monitoring data. The grid's text columns and the editors (combo boxes, text boxes, radio
' buttons) cover the same items. Each field is Nothing until the code that builds the form assigns
' it. Because every field is WithEvents, a handler declared with a Handles clause on it attaches
' when the field is assigned, and moves to the new control if the field is reassigned.
Partial Public Class fサービス計画_栄養計画管理_S_A_M_GridViewInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every grid column here is a DataGridViewTextBoxColumn, so each value, numeric or not, is
    ''' shown and edited as cell text. Only some names end in DataGridViewTextBoxColumn, so code
    ''' must use each name exactly as declared.
    ''' </summary>
    Friend WithEvents 体重DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BMIDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 体重減少 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 血清アルブミン値DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 褥瘡 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 栄養補給法 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 低栄養状態のリスク_その他 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事摂取量パーセンテージDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 主食の摂取量パーセンテージDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 主菜の摂取量_パーセンテージ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 副菜の摂取量_パーセンテージ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 栄養補給の状況その他DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 必要栄養量カロリーキロカロリーDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 必要栄養量たんぱく質グラムDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事の留意事項の有無DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事時の摂食嚥下状況 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食欲食事の満足感 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事に対する意識 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食生活状況等その他DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 多職種による栄養ケアの課題DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 多職種による栄養ケアの課題特記事項DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 評価判定問題点DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 総合評価DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' 体重減少 is entered through two combo boxes, one for the kilogram amount and one for the
    ''' percentage. The 6ヶ月 and 3ヶ月 radio buttons further down belong to the same item.
    ''' </summary>
    Friend WithEvents cmb体重減少_減少数_キロ_小数 As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cmb体重減少_パーセンテージ_小数 As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents p_褥瘡 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These are MyRadioButton rather than the standard RadioButton. The 有 and 無 pair here goes
    ''' with 褥瘡, and a matching pair below goes with 血清アルブミン値.
    ''' </summary>
    Friend WithEvents rb褥瘡_有無_有 As MyRadioButton
    Friend WithEvents rb褥瘡_有無_無 As MyRadioButton
    Friend WithEvents p_血清アルブミン値 As System.Windows.Forms.Panel
    Friend WithEvents cmb血清アルブミン値 As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents rd血清アルブミン値_有無_有 As MyRadioButton
    Friend WithEvents rd血清アルブミン値_有無_無 As MyRadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents cmb栄養補給法_リスク As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' This and lbl褥瘡_リスク are Labels, not editors, so the user cannot type into them and any risk
    ''' text they show must be set by code.
    ''' </summary>
    Friend WithEvents lbl血清アルブミン値_リスク As System.Windows.Forms.Label
    Friend WithEvents cmb栄養補給法 As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lbl褥瘡_リスク As System.Windows.Forms.Label
    Friend WithEvents txt低栄養状態のリスク_その他 As System.Windows.Forms.TextBox
    Friend WithEvents rb体重減少_月数_6ヶ月 As MyRadioButton
    Friend WithEvents rb体重減少_月数_3ヶ月 As MyRadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents lbl食事時の摂食嚥下状況 As System.Windows.Forms.Label
    Friend WithEvents txt家族構成とキーパーソン As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Although the names start with mtxt, these are plain TextBox fields, so no input mask limits
    ''' what is typed. 体重 and 身長 are each split into a 整数 box and a 小数 box, and both boxes are
    ''' needed to rebuild one value.
    ''' </summary>
    Friend WithEvents mtxt体重_小数 As System.Windows.Forms.TextBox
    Friend WithEvents mtxt体重_整数 As System.Windows.Forms.TextBox
    Friend WithEvents mtxt身長_小数 As System.Windows.Forms.TextBox
    Friend WithEvents mtxt身長_整数 As System.Windows.Forms.TextBox

    Private Sub fサービス計画_栄養計画管理_アセスメントモニタリングGridView_Load(sender As Object, e As EventArgs)

    End Sub

End Class
