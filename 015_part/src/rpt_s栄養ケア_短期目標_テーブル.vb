''' <summary>
''' Report table that fills its three subreport slots with the first three short-term goal row
''' reports, in list order.
''' </summary>
Public Class rpt_s栄養ケア_短期目標_テーブル
    Public Sub New(ByRef list As List(Of rpt_s栄養ケア_短期目標_各行))

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        If list.Count > 0 Then
            ' Each slot is assigned only if the list reaches it, so shorter lists leave later
            ' slots unset and extra rows go unused.
            Me.rpt_s項目1.Report = list(0)
        End If

        If list.Count > 1 Then
            Me.rpt_s項目2.Report = list(1)
        End If

        If list.Count > 2 Then
            Me.rpt_s項目3.Report = list(2)
        End If
    End Sub

End Class
