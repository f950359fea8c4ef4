' Each of the three properties stores its value and invalidates pic表示枠, whose Paint handler does
' all the drawing. pic表示枠 sits inside pic背景, and both fill the control. The date is formatted with
' the ja-JP culture, so "ddd" gives the Japanese weekday however the system is set.
Imports System.Drawing

''' <summary>The date header of a screen: _My日付 in the pattern _My表示パターン, shown while _My日付情報_表示.</summary>
Partial Public Class My日付表示パネル
    Inherits UserControl

    Public Enum en日付表示パネル_表示パターン
        年月日_曜日_時分秒
        年月日_曜日_時分
        年月日_曜日
        年月
    End Enum

    Public Property _MyMajorNo As en.タブボタン_番号
    Public WithEvents pic背景 As New PictureBox With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent}
    Public WithEvents pic表示枠 As New PictureBox With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent}
    ''' <summary>
    ''' m日付 starts at the time of construction, and mパターン starts at the first member, the full date
    ''' and time to the second.
    ''' </summary>
    Private m日付 As Date = Date.Now, m表示 As Boolean = True, mパターン As en日付表示パネル_表示パターン

    Public Sub New()
        pic背景.Controls.Add(pic表示枠) : Controls.Add(pic背景)
    End Sub

    Public Property _My日付 As Date
        Get
            Return m日付
        End Get
        Set(value As Date)
            m日付 = value : pic表示枠.Invalidate()
        End Set
    End Property

    Public Property _My日付情報_表示 As Boolean
        Get
            Return m表示
        End Get
        Set(value As Boolean)
            m表示 = value : pic表示枠.Invalidate()
        End Set
    End Property

    Public Property _My表示パターン As en日付表示パネル_表示パターン
        Get
            Return mパターン
        End Get
        Set(value As en日付表示パネル_表示パターン)
            mパターン = value : pic表示枠.Invalidate()
        End Set
    End Property

    Private Sub pic表示枠_Paint(sender As Object, e As PaintEventArgs) Handles pic表示枠.Paint
        ' When hidden, nothing is drawn, leaving only the transparent boxes.
        If Not m表示 Then Return
        ' The enum value indexes this array, so the formats must stay in the enum's order, one per
        ' member.
        Dim f As String = {"yyyy年M月d日(ddd) H:mm:ss", "yyyy年M月d日(ddd) H:mm", "yyyy年M月d日(ddd)", "yyyy年M月"}(mパターン)
        Using ft As New Font(Font.FontFamily, Font.Size * 1.5F, FontStyle.Bold)
            ' "M" and "d" drop leading zeros, so a date shows as, for example, "年3月5日(水)" after
            ' the year rather than "03月05日".
            TextRenderer.DrawText(e.Graphics, m日付.ToString(f, Globalization.CultureInfo.GetCultureInfo("ja-JP")), ft, pic表示枠.ClientRectangle, ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Using
    End Sub
End Class
