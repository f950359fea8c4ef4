' A section report that shows given delivery and consent texts, with the second constructor hiding
' the delivery fields and seal boxes by two flags.
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt_s栄養ケア_同意欄
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' A one-row table so the report's data-bound section prints exactly once.
        Dim dt As New DataTable()
        dt.Columns.Add("")
        dt.Rows.Add(dt.NewRow())
        Me.DataSource = dt
    End Sub

    Public Sub New(ByVal 交付欄文書 As String, ByVal 同意欄文書 As String, ByVal 交付_表示 As Boolean, ByVal 押印_表示 As Boolean)
        Me.New()
        Me.lbl交付欄文書.Text = 交付欄文書
        Me.lbl同意欄文書.Text = 同意欄文書
        Me.txt交付者署名欄ヘッダ.Visible = 交付_表示
        Me.txt交付者署名欄内容.Visible = 交付_表示
        Me.txt交付日ヘッダ.Visible = 交付_表示
        Me.txt交付日内容.Visible = 交付_表示
        Me.lbl交付欄文書.Visible = 交付_表示
        ' Shown only when both flags are true.
        Me.lbl交付者押印欄.Visible = 交付_表示 AndAlso 押印_表示
        Me.lbl利用者押印欄.Visible = 押印_表示
    End Sub

End Class
