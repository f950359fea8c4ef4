Partial Class f施設利用管理_入所判定_事前
    Inherits System.Windows.Forms.Form

    Friend WithEvents MyDate4 As MyDate
    Friend WithEvents MyHistoryCombo39 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo35 As MyHistoryCombo
    Friend WithEvents MyTime2 As MyTime
    Friend WithEvents MyDate5 As MyDate
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents radio判定会待ち As System.Windows.Forms.RadioButton
    Friend WithEvents radio申込み状態_面談待ち As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton50 As System.Windows.Forms.RadioButton
    Friend WithEvents btn診療情報提供書 As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents MyDate8 As MyDate
    Friend WithEvents MyHistoryCombo33 As MyHistoryCombo
    Friend WithEvents RadioButton53 As System.Windows.Forms.RadioButton
End Class
