' Holds the controls of a Windows Forms billing form as Friend WithEvents fields, so handlers in
' the class can bind to them with Handles clauses. It also has four event handlers whose bodies
' are empty. Because the class is Partial, its fields, layout and handlers can be spread over
' several declarations that compile into one form type.
Partial Public Class f利用者請求
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Service rows follow a naming pattern: a caption label, a _人数 label and a _金額 label for the
    ''' same service. Code that updates one row's count and amount should use the matching suffix
    ''' pair.
    ''' </summary>
    Friend WithEvents lbl訪問リハビリ_人数 As Label
    Friend WithEvents lbl訪問リハビリ As Label
    Friend WithEvents lbl訪問看護_金額 As Label
    Friend WithEvents lbl訪問看護_人数 As Label
    Friend WithEvents lbl訪問看護 As Label
    Friend WithEvents lbl訪問入浴_金額 As Label
    Friend WithEvents lbl認知通所_金額 As Label
    Friend WithEvents lbl認知通所_人数 As Label
    Friend WithEvents lbl認知通所 As Label
    Friend WithEvents lbl夜間訪問_金額 As Label
    Friend WithEvents lbl夜間訪問_人数 As Label
    Friend WithEvents lbl夜間訪問 As Label
    Friend WithEvents lbl療養指導_金額 As Label
    Friend WithEvents lbl療養指導_人数 As Label
    Friend WithEvents lbl療養指導 As Label
    Friend WithEvents lbl用具貸与_金額 As Label
    Friend WithEvents lbl用具貸与_人数 As Label
    Friend WithEvents lbl用具貸与 As Label
    Friend WithEvents lbl通所リハビリ_金額 As Label
    Friend WithEvents lbl通所リハビリ_人数 As Label
    Friend WithEvents lbl通所リハビリ As Label
    Friend WithEvents lbl訪問介護_金額 As Label
    Friend WithEvents lbl訪問介護_人数 As Label
    Friend WithEvents lbl訪問介護 As Label
    Friend WithEvents lbl保険外_金額 As Label
    Friend WithEvents lbl保険外_人数 As Label
    Friend WithEvents lbl保険外 As Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbl表示利用者数 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl選択利用者数 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btnCSV As Button
    Friend WithEvents btn売掛入金管理へ反映 As Button
    Friend WithEvents chk金額０円でも印刷する As CheckBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents txt引き落とし日文言２ As TextBox
    Friend WithEvents txt引き落とし日文言１ As TextBox
    Friend WithEvents chk引き落とし日印字 As CheckBox
    Friend WithEvents date引落日 As MyDate
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents num医療費控除額 As MyNumeric
    Friend WithEvents Label6 As Label
    Friend WithEvents chk領収書_控 As CheckBox
    Friend WithEvents chk領収書 As CheckBox
    Friend WithEvents chk請求書_控 As CheckBox
    Friend WithEvents chk請求書 As CheckBox
    Friend WithEvents date請求日 As MyDate
    Friend WithEvents Label19 As Label
    Friend WithEvents chk窓付き封筒対応 As CheckBox
    Friend WithEvents date領収日 As MyDate
    Friend WithEvents Label2 As Label
    Friend WithEvents my郵便番号 As cMy郵便番号
    Friend WithEvents chk領収日を印字する As CheckBox
    Friend WithEvents chk窓付き封筒_利用者名を窓内に印字 As CheckBox
    Friend WithEvents lbl窓付き封筒_利用者名を窓内に印字 As Label
    Friend WithEvents chk備考に食費の内訳を印字 As CheckBox
    Friend WithEvents pnl対象者個別Buttons As Panel
    Friend WithEvents btn対象者支払方法 As Button
    Friend WithEvents btn対象者全解除 As Button
    Friend WithEvents btn対象者全選択 As Button
    Friend WithEvents chk備考に食数表示を追加 As CheckBox
    Friend WithEvents lbl備考に食数表示を追加 As Label
    Friend WithEvents chk領収日空欄元号印字 As CheckBox

    ''' <summary>
    ''' The Handles clause binds this to PictureBox1.Click, which requires PictureBox1 to be a
    ''' WithEvents field of this class. The body is empty, so clicks do nothing.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' With no Handles clause, this method and Label18_Click run only if attached with AddHandler
    ''' or called directly. Both bodies are empty.
    ''' </summary>
    Private Sub Label19_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Enter is raised when focus moves into GroupBox8 or one of its child controls. Nothing
    ''' happens here.
    ''' </summary>
    Private Sub GroupBox8_Enter(sender As Object, e As EventArgs) Handles GroupBox8.Enter

    End Sub
End Class
