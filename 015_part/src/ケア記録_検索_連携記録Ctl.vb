' Fills a group box with show and hide radio buttons, an all-devices check box and a multi-select
' list built from M_連携 rows in [ソート順] order. Load検索条件 copies a saved condition into these
' controls, and the check box turns the list on or off.
Imports FCLib

''' <summary>
''' ケア記録の検索条件のうち連携記録の欄：表示するか、全ての連携機器か、選んだ機器（M_連携 の 連携ファイルID と
''' 連携機器名称。lstシステム名 の行は ID・NAME 列の DataRowView）か。検索設定はこの並び（GroupBox の中の
''' rb表示・chk全て・lstシステム名）を名前で読む。
''' </summary>
Public Class ケア記録_検索_連携記録Ctl
    Inherits UserControl

    Friend WithEvents rb表示 As New RadioButton With {.Name = "rb表示", .Text = "表示する", .Checked = True}
    Friend WithEvents rb非表示 As New RadioButton With {.Name = "rb非表示", .Text = "表示しない"}
    Friend WithEvents chk全て As New CheckBox With {.Name = "chk全て", .Text = "全て"}
    Friend WithEvents lstシステム名 As New ListBox With {.Name = "lstシステム名", .SelectionMode = SelectionMode.MultiExtended}

    Public Sub New()
        Name = "ケア記録_検索_連携記録Ctl"
        Size = New Size(380, 120)
        Dim gb As New GroupBox With {.Text = "連携記録", .Dock = DockStyle.Fill}
        rb表示.SetBounds(8, 16, 90, 20)
        rb非表示.SetBounds(100, 16, 90, 20)
        chk全て.SetBounds(200, 16, 80, 20)
        lstシステム名.SetBounds(8, 40, 364, 72)
        gb.Controls.AddRange(New Control() {rb表示, rb非表示, chk全て, lstシステム名})
        Controls.Add(gb)
        Dim tbl As New DataTable
        tbl.Columns.Add("ID")
        tbl.Columns.Add("NAME")
        ' Each M_連携 row becomes one table row of ID and NAME strings, so list order follows
        ' [ソート順].
        For Each v In New SelectAll("M_連携", "", "[ソート順]")
            tbl.Rows.Add(v.GetString("連携ファイルID"), v.GetString("連携機器名称"))
        Next
        lstシステム名.DisplayMember = "NAME"
        lstシステム名.DataSource = tbl
    End Sub

    Public Sub Load検索条件(cond As cケア記録_データ_検索条件.検索条件)
        rb表示.Checked = cond.連携記録_表示
        rb非表示.Checked = Not cond.連携記録_表示
        chk全て.Checked = cond.連携記録_全て
        ' Old selections are cleared before the early return, so a condition with no list leaves
        ' nothing selected.
        lstシステム名.ClearSelected()
        If cond.連携記録_リスト Is Nothing Then Return
        For i As Integer = 0 To lstシステム名.Items.Count - 1
            ' Items are DataRowView because the list is bound to a DataTable, and matching uses
            ' the ID column only.
            Dim id As String = CType(lstシステム名.Items(i), DataRowView).Row.Item("ID").ToString
            If cond.連携記録_リスト.Any(Function(c) c.ID = id) Then lstシステム名.SetSelected(i, True)
        Next
    End Sub

    Private Sub chk全て_CheckedChanged(sender As Object, e As EventArgs) Handles chk全て.CheckedChanged
        ' Checking 全て only disables the list, so its current selection is kept.
        lstシステム名.Enabled = Not chk全て.Checked
    End Sub
End Class
