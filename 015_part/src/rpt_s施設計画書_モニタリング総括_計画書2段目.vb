''' <summary>
''' Before each detail row prints, sets its four text boxes to one shared height so the row's cells
''' line up evenly.
''' </summary>
Public Class rpt_s施設計画書_モニタリング総括_計画書2段目

  Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint

    Dim dblMaxHeight As Single
    ' Takes the tallest of the four heights; for example, 0.3, 0.5, 0.2 and 0.4 give 0.5 for all.
    dblMaxHeight = Math.Max(Math.Max(txtサービス内容.Height, txt期間.Height), Math.Max(txt担当者.Height, txt頻度.Height))
    txtサービス内容.Height = dblMaxHeight
    txt期間.Height = dblMaxHeight
    txt担当者.Height = dblMaxHeight
    txt頻度.Height = dblMaxHeight
  End Sub
End Class
