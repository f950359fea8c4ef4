' Formats each detail row of an ActiveReports section report. Before layout, the evaluation-date
' box drops to a 7-point font when its second line is long. Before printing, every text box and
' shape in the row is stretched to the height of the tallest of six text boxes so the row lines
' up.
Imports FCLib
Imports FCLib.fc.定数

Public Class rpt_s施設計画書_モニタリング総括_評価内容

    ''' <summary>
    ''' Holds the designer font, captured on the first row, so later rows can restore it after a
    ''' shrink.
    ''' </summary>
    Private fnt評価日付標準 As System.Drawing.Font

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        If fnt評価日付標準 Is Nothing Then
            fnt評価日付標準 = Me.txt評価日付.Font
        End If
        ' The text must contain a line break, because index 1 is the second line; only that line's
        ' byte length is tested against 25.
        If FCLib.fc.s文字関係.ByteLengthFromString(Split(Me.txt評価日付.Text, vbNewLine)(1)) > 25 Then
            Me.txt評価日付.Font = New System.Drawing.Font(Me.txt評価日付.Font.FontFamily, 7)
        Else
            Me.txt評価日付.Font = fnt評価日付標準
        End If
    End Sub
    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint

        ' Nested Math.Max picks the tallest of the six boxes; for example, heights 0.2, 0.5 and
        ' 0.3 give 0.5.
        Dim tempHeight As Single = Math.Max(Math.Max(Math.Max(Me.txt評価日付.Height, Me.txt本人満足度.Height), Math.Max(Me.txt利用者満足度.Height, Me.txt達成度.Height)), Math.Max(Me.txt所見.Height, Me.txt継続.Height))
        For Each ctl As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.Detail.Controls
            Dim strControlType As String = ctl.GetType.ToString
            ' Types are matched by their full name, so any other control keeps its height.
            If strControlType = GetType(GrapeCity.ActiveReports.SectionReportModel.TextBox).ToString Then
                Dim ctlTemp As GrapeCity.ActiveReports.SectionReportModel.TextBox = ctl
                ' Heights only ever grow here and are never reduced.
                If ctlTemp.Height < tempHeight Then
                    ctlTemp.Height = tempHeight
                End If
            ElseIf strControlType = GetType(GrapeCity.ActiveReports.SectionReportModel.Shape).ToString Then
                Dim ctlTemp As GrapeCity.ActiveReports.SectionReportModel.Shape = ctl
                If ctlTemp.Height < tempHeight Then
                    ctlTemp.Height = tempHeight
                End If
            End If
        Next
    End Sub
End Class
