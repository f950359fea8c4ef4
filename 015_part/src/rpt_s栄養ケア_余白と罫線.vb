' Produces a one-row filler section of a given height, optionally with a solid bottom line across
' it.
Option Explicit On

Public Class rpt_s栄養ケア_余白と罫線
    Sub New()
        InitializeComponent()
        Dim dt As New DataTable
        dt.Columns.Add("")
        ' A single empty row makes the detail section print exactly once.
        dt.Rows.Add(dt.NewRow())
        Me.DataSource = dt
    End Sub

    Sub New(height As Single, Optional is罫線あり As Boolean = False)
        Me.New()
        Me.Detail.Height = height
        If (is罫線あり) Then
            '罫線あり
            Me.txt.Visible = True
            ' The line is drawn at the box's bottom edge, so the box needs the full section
            ' height.
            Me.txt.Height = height
            Me.txt.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid

        Else
            '罫線なし
            Me.txt.Visible = False
        End If

    End Sub

End Class
