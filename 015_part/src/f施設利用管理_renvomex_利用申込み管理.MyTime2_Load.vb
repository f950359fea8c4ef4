' Declares the controls of a Windows Forms form as fields of a partial class, so every part of the
' class shares the same control references. Each field is WithEvents, which lets any method in any
' part bind to its events with a Handles clause. The fields hold Nothing until assigned, so code
' touching them must run after they are created.
Partial Public Class f施設利用管理_renvomex_利用申込み管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend scope makes these controls reachable from the whole assembly, not just from this
    ''' form.
    ''' </summary>
    Friend WithEvents RadioButton54 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton52 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton51 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton49 As System.Windows.Forms.RadioButton
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton62 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton61 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton55 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton56 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents MyHistoryCombo37 As MyHistoryCombo
    Friend WithEvents RadioButton63 As System.Windows.Forms.RadioButton
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo38 As MyHistoryCombo
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' The MyDate, MyTime and MyHistoryCombo fields are also declared WithEvents, so their events
    ''' can be handled the same way as those of the standard controls.
    ''' </summary>
    Friend WithEvents MyDate7 As MyDate
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents MyDate8 As MyDate
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents MyHistoryCombo33 As MyHistoryCombo
    Friend WithEvents MyDate2 As MyDate
    Friend WithEvents MyHistoryCombo34 As MyHistoryCombo
    Friend WithEvents MyTime3 As MyTime
    Friend WithEvents MyDate4 As MyDate
    Friend WithEvents MyHistoryCombo39 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo35 As MyHistoryCombo
    Friend WithEvents MyTime2 As MyTime
    Friend WithEvents MyDate5 As MyDate
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents RadioButton53 As System.Windows.Forms.RadioButton
    Friend WithEvents radio判定会待ち As System.Windows.Forms.RadioButton
    Friend WithEvents radio申込み状態_面談待ち As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton50 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MyDate6 As MyDate
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbl待機者優先順位_評価点数 As System.Windows.Forms.Label
    Friend WithEvents btn待機者優先順位設定 As System.Windows.Forms.Button

    ''' <summary>
    ''' The signature matches the EventHandler delegate, so this method can be attached to any event
    ''' raised with plain EventArgs; its body is empty, so calling it changes no state.
    ''' </summary>
    Private Sub MyTime2_Load(sender As Object, e As EventArgs)

    End Sub

End Class
