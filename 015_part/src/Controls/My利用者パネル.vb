' Plain properties hold the resident's values, and OnPaint draws them all itself. Setting a
' property does not repaint by itself, so the host invalidates the control after changing them; a
' resize repaints through ResizeRedraw. The left half shows the kana line above a bold name line.
' The right half, from Width\2, shows the certification line above the care manager and the marks.
Imports System.Drawing

''' <summary>The resident's header of a screen: name and kana, sex, birth date, care level,
''' certification period, care manager and the marks for public aid, reduced charges and another office.</summary>
Partial Public Class My利用者パネル
    Inherits UserControl

    Public Property _MyMajorNo As en.タブボタン_番号
    Public Property _My氏名_姓 As String = ""
    Public Property _My氏名_名 As String = ""
    Public Property _My氏名_姓_カナ As String = ""
    Public Property _My氏名_名_カナ As String = ""
    Public Property _My性別 As String = ""
    Public Property _My生年月日 As Date
    Public Property _My申請区分 As String = ""
    Public Property _My要介護度 As String = ""
    Public Property _My認定有効期間_開始日 As Date
    Public Property _My認定有効期間_終了日 As Date
    ''' <summary>
    ''' This colour applies only to the care level and certification line.
    ''' </summary>
    Public Property _My認定有効期間_文字色 As Color = Color.Black
    Public Property _Myケアマネージャ As String = ""
    Public Property _MyIs公費あり As Boolean
    Public Property _MyIs負担額減額あり As Boolean
    Public Property _MyIs他支援事業所 As Boolean
    Public Property _My他支援事業所名 As String
    Public Property _My他支援事業所番号 As String
    Public Property _My他支援事業所_担当者名 As String

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Private Shared Function YMD(d As Date) As String
        ' A default Date means "unset" and prints blank; this covers the birth date and both ends
        ' of the period.
        Return If(d = New Date, "", d.ToString("yyyy/MM/dd"))
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' h is the line step: the font height plus 2 px.
        Dim g As Graphics = e.Graphics, h As Integer = Font.Height + 2
        ' The age is the year difference, less one while this year's day of year is still before
        ' the birth's. For example, born in December and checked in June 74 years later gives 73.
        Dim age As String = If(_My生年月日 = New Date, "", "(" & (Date.Today.Year - _My生年月日.Year - If(Date.Today.DayOfYear < _My生年月日.DayOfYear, 1, 0)) & "歳)")
        TextRenderer.DrawText(g, _My氏名_姓_カナ & " " & _My氏名_名_カナ, Font, New Point(4, 2), ForeColor)
        ' The name line is 1.5 times the size and bold; the font is disposed once it is drawn.
        Using f As New Font(Font.FontFamily, Font.Size * 1.5F, FontStyle.Bold)
            TextRenderer.DrawText(g, _My氏名_姓 & " " & _My氏名_名 & "  " & _My性別 & "  " & YMD(_My生年月日) & age, f, New Point(4, 2 + h), ForeColor)
        End Using
        ' The right column starts at half the width, whatever the length of the left text.
        TextRenderer.DrawText(g, _My申請区分 & " " & _My要介護度 & "  " & YMD(_My認定有効期間_開始日) & "～" & YMD(_My認定有効期間_終了日), Font, New Point(Width \ 2, 2), _My認定有効期間_文字色)
        ' For example, public aid and another office give "【公費】【name person】"; no flags leave the
        ' marks empty.
        Dim marks As String = If(_MyIs公費あり, "【公費】", "") & If(_MyIs負担額減額あり, "【減額】", "") & If(_MyIs他支援事業所, "【" & _My他支援事業所名 & " " & _My他支援事業所_担当者名 & "】", "")
        TextRenderer.DrawText(g, "ケアマネ: " & _Myケアマネージャ & "  " & marks, Font, New Point(Width \ 2, 2 + h), ForeColor)
    End Sub
End Class
