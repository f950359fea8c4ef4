' Stacks up to four section reports, one under another, inside a single report that serves as one
' subreport. New builds four SubReport slots in the detail section and fills them in order, and
' putReport fills the next free slot. 使用数 is the index of that slot, and isPut reports whether any
' slot is filled.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' モニタリング総括表の部品のグループ：いくつかの部品の帳票を上から順に並べて、1 つのサブレポートにまとめる（4 つまで）。
''' New に渡した帳票（Nothing は除く）を先に、putReport で渡した帳票をその後に置く。
''' </summary>
Public Class rpt_s施設計画書_モニタリング総括_グループ
    Inherits SectionReport

    Private ReadOnly 枠 As New List(Of SubReport)
    Private 使用数 As Integer

    Public Sub New(rpt1 As SectionReport, rpt2 As SectionReport, rpt3 As SectionReport, rpt4 As SectionReport)
        Dim 明細 As New Detail With {.Name = "Detail", .Height = 0.02755906!}
        For i As Integer = 1 To 4
            ' 枠は帳票本体の sr_1～sr_12 と同じく 0.1mm の高さで 0.2mm ずつ下に置く（同じ高さに置くと重なって印刷される）
            Dim sr As New SubReport With {.Name = "sr_" & i, .Width = 7.086614!, .Top = (i - 1) * 0.007874016!, .Height = 0.003937008!}
            枠.Add(sr)
            明細.Controls.Add(sr)
        Next
        Me.Sections.Add(明細)
        Me.PrintWidth = 7.086614!
        ' Nothing arguments leave no gap: New(a, Nothing, b, Nothing) puts a in sr_1 and b in
        ' sr_2.
        For Each rpt In {rpt1, rpt2, rpt3, rpt4}
            If rpt IsNot Nothing Then putReport(rpt)
        Next
    End Sub

    ''' <summary>次の空き枠に帳票を置く</summary>
    Public Sub putReport(report As SectionReport)
        枠(使用数).Report = report
        使用数 += 1
    End Sub

    ''' <summary>帳票を 1 つでも置いたか</summary>
    Public ReadOnly Property isPut As Boolean
        Get
            Return 使用数 > 0
        End Get
    End Property
End Class
