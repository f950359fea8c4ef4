''' <summary>
''' One row of the care-record list: shows one Iデータ_ケア記録 (date, category, job, reporter, text
''' and an optional photo). A click anywhere on the row first raises _MyClicking (the list clears the
''' other rows), then marks this row selected and raises _MyClick.
''' </summary>
Public Class ケア記録行表示Ctl
    Inherits UserControl

    Public Event _MyClick(ByVal sender As Object, ByVal e As EventArgs, ByVal ctl As ケア記録行表示Ctl)
    Public Event _MyClicking(ByVal sender As Object, ByVal e As EventArgs)

    Public mデータ As Iデータ_ケア記録
    Public IsClicking As Boolean
    Public ReadOnly Property _p選択行_色 As Color
        Get
            Return Color.LightSkyBlue
        End Get
    End Property

    ' The columns stand under fケア記録's heading boxes: 記録日時 and 分類, 内容 where the list places it (290),
    ' then 職種 and 報告者 under 報告者.
    Public lbl記録日時 As New Label With {.Location = New Point(0, 1), .Width = 157}
    Public lbl分類 As New Label With {.Location = New Point(157, 1), .Width = 133}
    Public lbl職種 As New Label With {.Location = New Point(754, 1), .Width = 60}
    Public lbl報告者 As New Label With {.Location = New Point(814, 1), .Width = 70}
    Public rtxt内容 As New RichTextBox With {.Location = New Point(290, 1), .Width = 464, .ReadOnly = True, .BorderStyle = BorderStyle.None, .ScrollBars = RichTextBoxScrollBars.None}
    Public MyImage1 As New MyImage With {.Location = New Point(290, 1), .Visible = False}

    Public Sub New()
        Me.Width = 884
        Me.Height = 22
        Me.BackColor = Color.White
        For Each c As Control In New Control() {lbl記録日時, lbl分類, lbl職種, lbl報告者, rtxt内容, MyImage1}
            Me.Controls.Add(c)
            AddHandler c.Click, AddressOf row_Click
        Next
        AddHandler Me.Click, AddressOf row_Click
    End Sub

    ''' <summary>The record's date, category, reporter and text; iJob is the job type to show.</summary>
    Public Sub ShowDataToScreen(ByVal iData As Iデータ_ケア記録, ByVal iJob As String)
        mデータ = iData
        lbl記録日時.Text = iData.GetString記録日時
        lbl分類.Text = iData.GetString分類
        lbl職種.Text = iJob
        lbl報告者.Text = iData.GetString記録者
        rtxt内容.Text = iData.GetString内容
    End Sub

    Private Sub row_Click(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent _MyClicking(Me, e)
        IsClicking = True
        Me.BackColor = _p選択行_色
        RaiseEvent _MyClick(Me, e, Me)
    End Sub
End Class
