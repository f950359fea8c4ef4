' Declares this part of a partial Windows Forms form: the form's controls as Friend WithEvents
' fields and three event handlers with empty bodies. Because each field is WithEvents, any method
' of the class can bind to that control's events through a Handles clause, as the last two
' handlers do. The fields themselves only hold references to controls; creating, placing and
' filling them is not done in this code.
Imports FCLib
Imports FCLib.data.historytext
Partial Public Class fV4_予定管理_食事管理情報
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend scope lets any code in the same assembly read or reassign these fields. Assigning a
    ''' different control to a WithEvents field detaches the Handles-bound methods from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents chk食事連絡票表示 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事箋表示 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The list uses the custom MyGradSelectList type instead of a standard list control. Its
    ''' events are bound in the same way as the standard controls.
    ''' </summary>
    Friend WithEvents lst食事情報一覧 As MyGradSelectList
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents pic見出し As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RadioButton43 As RadioButton
    Friend WithEvents RadioButton42 As RadioButton
    Friend WithEvents RadioButton41 As RadioButton
    Friend WithEvents RadioButton40 As RadioButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents RadioButton44 As RadioButton
    Friend WithEvents MyHistoryCombo7 As 施設版.MyHistoryCombo
    Friend WithEvents RadioButton45 As RadioButton
    Friend WithEvents RadioButton46 As RadioButton
    Friend WithEvents RadioButton47 As RadioButton
    Friend WithEvents RadioButton48 As RadioButton
    Friend WithEvents Label43 As Label
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents RadioButton49 As RadioButton
    Friend WithEvents RadioButton51 As RadioButton
    Friend WithEvents RadioButton50 As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents radio請求対象外 As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn利用者情報から最新の注意事項を取得 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl療養食加算の根拠 As System.Windows.Forms.Label
    Friend WithEvents lbl療養食の有無 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo8 As 施設版.MyHistoryCombo
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents My予定管理_食事管理情報PageButton1 As 施設版.My予定管理_食事管理情報PageButton
    Friend WithEvents pnl療養食加算_回数 As System.Windows.Forms.Panel
    Friend WithEvents cmb療養食加算回数 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl療養食加算_回数 As System.Windows.Forms.Label

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if code attaches it with AddHandler. Its
    ''' signature fits EventHandler, so it can be attached to a RadioButton's CheckedChanged event.
    ''' </summary>
    Private Sub RadioButton13_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Handles requires MyHistoryCombo3 to be a WithEvents field of this class. The empty body
    ''' means its Load event triggers no work here.
    ''' </summary>
    Private Sub MyHistoryCombo3_Load(sender As Object, e As System.EventArgs) Handles MyHistoryCombo3.Load

    End Sub

    ''' <summary>
    ''' PictureBox1 must also be a WithEvents field for this Handles clause to compile. A click does
    ''' nothing beyond the control's own behaviour.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
