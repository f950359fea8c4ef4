' Shows the person's and the family's satisfaction texts given to the constructor in an
' ActiveReports section report. Before the detail section prints, text boxes and shapes are
' stretched to the tallest of the four satisfaction and title boxes so the row lines up.
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class rpt_s施設計画書_モニタリング総括_総括満足度
    Public Sub New(本人満足度 As String, 家族満足度 As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()


        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        txt本人.Text = 本人満足度
        txt家族.Text = 家族満足度

    End Sub
    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint
        ' テキストボックスの高さが縮まった時の処理
        Dim maxTextBoxHeight = Math.Max(Math.Max(txt家族.Height, txt家族_タイトル.Height), Math.Max(txt本人.Height, txt本人_タイトル.Height))

        For Each o As ARControl In Detail.Controls
            ' Type names are compared exactly, so subclasses of TextBox or Shape are skipped.
            Select Case o.GetType().ToString
                Case GetType(TextBox).ToString
                    Dim t = CType(o, TextBox)
                    ' Controls only grow here and are never shrunk.
                    If t.Height < maxTextBoxHeight Then
                        t.Height = maxTextBoxHeight
                    End If
                Case GetType(Shape).ToString
                    Dim s = CType(o, Shape)
                    If s.Height < maxTextBoxHeight Then
                        s.Height = maxTextBoxHeight
                    End If

            End Select
        Next
    End Sub


End Class
