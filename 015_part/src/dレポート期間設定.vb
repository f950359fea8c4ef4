''' <summary>
''' Modal dialog that lets the user pick a notification deadline of 3 days, 7 days or 1 month from
''' today, stop the report, or cancel. Each button stores a deadline and a selection index and
''' closes the dialog with a result that the caller reads after the dialog returns.
''' </summary>
Public Class dレポート期間設定
    Private m通知期限 As System.DateTime
    Private m通知_選択項目 As Integer
    Public Sub New(ByVal _通知期限日 As System.DateTime)
        InitializeComponent()

        ' Nothing is DateTime's default value; without an existing deadline the stop-report button
        ' is hidden and disabled.
        If (_通知期限日 = Nothing) Then
            Me.btnレポート_掲載なし.Enabled = False
            Me.btnレポート_掲載なし.Visible = False
        Else
            Me.btnレポート_掲載なし.Enabled = True
            Me.btnレポート_掲載なし.Visible = True
            Me.btnレポート_掲載なし.Text = "レポートをやめる"

        End If
    End Sub

    Public ReadOnly Property 通知期限() As Date
        Get
            Return m通知期限
        End Get
    End Property

    Public ReadOnly Property 通知_選択項目() As Integer
        Get
            Return m通知_選択項目
        End Get
    End Property
    Private Sub btn申し送り1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnレポート1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Formatting with a 00:00:00 time and parsing back drops the time of day: at 15:30 on the
        ' 10th, the deadline becomes the 13th at 00:00.
        m通知期限 = Date.Parse(Now().AddDays(3).ToString("yyyy/MM/dd 00:00:00"))

        m通知_選択項目 = 0
        Me.Close()
    End Sub
    Private Sub btn申し送り2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnレポート2.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        m通知期限 = Date.Parse(Now().AddDays(7).ToString("yyyy/MM/dd 00:00:00"))
        m通知_選択項目 = 1
        Me.Close()
    End Sub

    Private Sub btn申し送り3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnレポート3.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' AddMonths clamps to the month's end, so January 31 gives the last day of February.
        m通知期限 = Date.Parse(Now().AddMonths(1).ToString("yyyy/MM/dd 00:00:00"))
        m通知_選択項目 = 2

        Me.Close()
    End Sub

    Private Sub btn申し送り_掲載なし_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnレポート_掲載なし.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Stopping still returns OK; callers tell it apart by the Nothing deadline and the
        ' Integer.MinValue index.
        m通知期限 = Nothing
        m通知_選択項目 = Integer.MinValue

        Me.Close()
    End Sub

    Private Sub btnキャンセル_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        ' Cancel leaves both properties unchanged, so they are meaningful only after an OK result.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
