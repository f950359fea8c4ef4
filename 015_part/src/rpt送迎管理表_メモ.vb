' An ActiveReports report of c一覧表示_送迎管理 rows; passing False to the constructor hides the 送迎 column
' in the page header and detail, then shifts the time controls left and widens メモ to fill the gap.
Imports GrapeCity.ActiveReports

Public Class rpt送迎管理表_メモ

    Public Sub New(ByVal 送迎区分Visible As Boolean)

        MyBase.New()

        Me.InitializeComponent()

        ' The hide runs after InitializeComponent because the controls it moves exist only from
        ' then on.
        If 送迎区分Visible = False Then Hide送迎列()
    End Sub

    Public Property DataSourceAsList As IList(Of c一覧表示_送迎管理)
        Get
            Return CType(DataSource, IList(Of c一覧表示_送迎管理))
        End Get
        Set(value As IList(Of c一覧表示_送迎管理))
            DataSource = value
        End Set
    End Property

    Private Sub Hide送迎列()
        ' The column width is the distance between its left and right border lines, which is also
        ' how far the controls shift.
        Dim 送迎列幅 = linHeader送迎Right.X1 - linHeader送迎Left.X1

        'header
        lbl送迎.Visible = False
        linHeader送迎Right.Visible = False
        rpt送迎管理表.ShiftControlsLeft(Me.GroupHeaderOnPage, lbl時刻.Left, linHeaderメモLeft.X1, 送迎列幅)
        rpt送迎管理表.GrowControlToLeft(lblメモ, 送迎列幅)

        'detail
        txt送迎.Visible = False
        linDetail送迎Right.Visible = False
        rpt送迎管理表.ShiftControlsLeft(Me.Detail, txt時刻.Left, linDetailメモLeft.X1, 送迎列幅)
        rpt送迎管理表.GrowControlToLeft(txtメモ, 送迎列幅)
    End Sub

End Class
