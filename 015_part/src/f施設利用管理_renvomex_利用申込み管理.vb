' Declares the fields for one part of a partial Windows Forms form class. They hold the form's
' controls: labels, text boxes, combo boxes, check boxes, radio buttons, group boxes, a panel, and
' the custom MyDate, MyTime, MyTel and MyHistoryCombo controls. Every field is Friend WithEvents,
' so code anywhere in the assembly can reach the controls, and any part of the class can bind
' handlers to their events with Handles clauses. The only method is an empty Sub with an
' event-handler signature.
Partial Class f施設利用管理_renvomex_利用申込み管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one rebinds every
    ''' Handles-bound handler to the new instance. Assigning Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt利用者_住所 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmb介護区分 As System.Windows.Forms.ComboBox
    Friend WithEvents date生年月日 As MyDate
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents txt緊急住所 As TextBox
    Friend WithEvents txt緊急氏名 As TextBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents TextBox7 As TextBox
    ''' <summary>
    ''' The numbers in the MyHistoryCombo names are only names. Their declaration order here does
    ''' not change how the form behaves.
    ''' </summary>
    Friend WithEvents MyHistoryCombo6 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo5 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo4 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo2 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo13 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo12 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo11 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo9 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo10 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo8 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo7 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo23 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo24 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo25 As MyHistoryCombo
    Friend WithEvents Label92 As Label
    Friend WithEvents txt緊急TEL As MyTel
    Friend WithEvents txtフリガナ As TextBox
    Friend WithEvents Label4 As Label

    ''' <summary>
    ''' The Sub has the sender-and-e event signature but no Handles clause, so this declaration
    ''' binds it to no event. Its body is empty, so calling it changes nothing.
    ''' </summary>
    Private Sub My家族図_画面用1_Load(sender As Object, e As EventArgs)

    End Sub

    Friend WithEvents Label16 As Label
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents cmb受付担当 As ComboBox
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents MyDate3 As MyDate
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label28 As Label
    Friend WithEvents MyTime1 As MyTime
    Friend WithEvents date受付日 As MyDate
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents CheckBox21 As CheckBox
    ''' <summary>
    ''' Radio buttons exclude each other only within their shared parent container. That grouping
    ''' comes from where the controls are placed, not from these declarations.
    ''' </summary>
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label30 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents MyHistoryCombo1 As MyHistoryCombo
    Friend WithEvents RadioButton15 As RadioButton
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents Label15 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label27 As Label
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents MyHistoryCombo17 As MyHistoryCombo
    Friend WithEvents Panel14 As Panel
    Friend WithEvents RadioButton82 As RadioButton
    Friend WithEvents RadioButton81 As RadioButton
    Friend WithEvents Label29 As Label
    ''' <summary>
    ''' Each CheckBox keeps its own checked state, unlike the radio buttons, so several of these
    ''' boxes can be checked at the same time.
    ''' </summary>
    Friend WithEvents CheckBox28 As CheckBox
    Friend WithEvents CheckBox27 As CheckBox
    Friend WithEvents CheckBox26 As CheckBox
End Class
