''' <summary>
''' The facility-use tab's TOP screen: the inquiry statistics page (by contact type and by outcome, each a pie
''' chart with counts and shares) or the function guide. c施設利用管理_TOP画面 fills it and switches the pages.
''' </summary>
Public Class f施設利用管理_TOP画面
    Inherits Form

    Friend btn表示内容_統計情報 As New MyButton With {._My文字列 = "統計情報", .Location = New Point(0, 0), .Size = New Size(100, 24)}
    Friend btn表示内容_機能説明 As New MyButton With {._My文字列 = "機能説明", .Location = New Point(104, 0), .Size = New Size(100, 24)}
    ''' <summary>
    ''' Neither page gets a position or size here, and both are added to the form together with the
    ''' button strip.
    ''' </summary>
    Friend zBase統計情報 As New Panel, zBase機能説明 As New Panel
    Friend pic背景_機能説明 As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.StretchImage}
    Friend PictureBox5 As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.StretchImage}
    Friend lbl総合計 As New Label With {.Location = New Point(40, 60), .AutoSize = True}
    Friend My円グラフ_施設_問合せ_方法 As New My円グラフ With {.Location = New Point(40, 90), .Size = New Size(200, 200)}
    Friend My円グラフ_施設_問合せ_対応結果 As New My円グラフ With {.Location = New Point(500, 90), .Size = New Size(200, 200)}
    ''' <summary>
    ''' These legend swatch panels are filled in by Row; they stay Nothing until the constructor
    ''' runs.
    ''' </summary>
    Friend Panel5, Panel6, Panel7, Panel20, Panel21 As Panel
    ''' <summary>
    ''' The count and share labels are created inside Row through its ByRef parameters, in the pairs
    ''' given to each call.
    ''' </summary>
    Friend Label58, Label56, Label54, Label66, Label64, Label62, Label95, Label93, Label97, Label101 As Label

    ''' <summary>One legend row: colour, name, count and share labels, at (x, y) of the statistics page.</summary>
    Private Function Row(x As Integer, y As Integer, 色 As Color, 名 As String, ByRef 数 As Label, ByRef 割合 As Label) As Panel
        ' The 14×14 colour swatch sits at (x, y), the name at x + 20, the count at x + 100 and the
        ' share at x + 160. For example, Row(260, 120, …) puts the count at 360 and the share at
        ' 420.
        Dim p As New Panel With {.BackColor = 色, .Location = New Point(x, y), .Size = New Size(14, 14)}
        数 = New Label With {.Location = New Point(x + 100, y), .AutoSize = True}
        割合 = New Label With {.Location = New Point(x + 160, y), .AutoSize = True}
        zBase統計情報.Controls.AddRange(New Control() {p, New Label With {.Text = 名, .Location = New Point(x + 20, y), .AutoSize = True}, 数, 割合})
        Return p
    End Function

    Public Sub New()
        zBase統計情報.Controls.AddRange(New Control() {New Label With {.Text = "問合せ件数", .Location = New Point(40, 40), .AutoSize = True}, lbl総合計, My円グラフ_施設_問合せ_方法, My円グラフ_施設_問合せ_対応結果})
        ' The three contact-type rows sit 24 px apart at x 260, right of the chart that spans 40
        ' to 240; the two outcome rows sit at x 720, right of the chart that ends at 700.
        Panel5 = Row(260, 120, Color.SteelBlue, "電話", Label58, Label66)
        Panel6 = Row(260, 144, Color.Orange, "来所", Label56, Label64)
        Panel7 = Row(260, 168, Color.Gray, "その他", Label54, Label62)
        Panel20 = Row(720, 120, Color.SteelBlue, "処理済", Label95, Label97)
        Panel21 = Row(720, 144, Color.Orange, "要回答", Label93, Label101)
        ' PictureBox5 fills the statistics page; sending it to the back keeps the charts and
        ' legend in front of it.
        zBase統計情報.Controls.Add(PictureBox5)
        PictureBox5.SendToBack()
        zBase機能説明.Controls.Add(pic背景_機能説明)
        Dim ボタン As New Panel With {.Location = New Point(12, 6), .Size = New Size(210, 26)}
        ボタン.Controls.AddRange(New Control() {btn表示内容_統計情報, btn表示内容_機能説明})
        Controls.AddRange(New Control() {ボタン, zBase統計情報, zBase機能説明})
        ' The form has no border; the two pages and the button strip sit within the 1020×667
        ' client.
        ClientSize = New Size(1020, 667)
        FormBorderStyle = FormBorderStyle.None
        Text = "施設利用管理"
    End Sub
End Class
