Partial Class f施設利用管理_事業所日報
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TransTextbox7 As 施設版.TransTextbox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TransTextbox3 As 施設版.TransTextbox
    Friend WithEvents TransTextbox1 As 施設版.TransTextbox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TransTextbox16 As 施設版.TransTextbox
    Friend WithEvents TransTextbox12 As 施設版.TransTextbox
    Friend WithEvents TransTextbox11 As 施設版.TransTextbox
    Friend WithEvents TransTextbox10 As 施設版.TransTextbox
    Friend WithEvents TransTextbox8 As 施設版.TransTextbox
    Friend WithEvents TransTextbox13 As 施設版.TransTextbox
    Friend WithEvents TransTextbox14 As 施設版.TransTextbox
    Friend WithEvents TransTextbox15 As 施設版.TransTextbox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TransTextbox23 As 施設版.TransTextbox
    Friend WithEvents TransTextbox24 As 施設版.TransTextbox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TransTextbox17 As 施設版.TransTextbox
    Friend WithEvents TransTextbox18 As 施設版.TransTextbox
    Friend WithEvents TransTextbox22 As 施設版.TransTextbox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TransTextbox19 As 施設版.TransTextbox
    Friend WithEvents TransTextbox20 As 施設版.TransTextbox
    Friend WithEvents TransTextbox21 As 施設版.TransTextbox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents My外出外泊パネル_外泊開始 As 施設版.My施設利用管理_事業所日報_外出外泊パネル
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Btn再取得 As System.Windows.Forms.Button
    Friend WithEvents Btn設定 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt日勤帯_湿度 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt夜勤帯_湿度 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Btn発行 As System.Windows.Forms.Button
    Friend WithEvents Lbl発行済み As System.Windows.Forms.Label
    Friend WithEvents Lbl和暦 As System.Windows.Forms.Label
    Friend WithEvents Lbl曜日 As System.Windows.Forms.Label
    Friend WithEvents Lbl日 As System.Windows.Forms.Label
    Friend WithEvents Lbl月 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lbl年 As System.Windows.Forms.Label
    Friend WithEvents Txt更新履歴 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TransTextbox25 As 施設版.TransTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Pnl表示文言 As System.Windows.Forms.Panel
    Friend WithEvents Lbl注意文言２ As System.Windows.Forms.Label
    Friend WithEvents Label注意文言1 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
