' Prints the report as soon as an instance is constructed: the constructor stores the record list
' and search conditions, then calls DoPrint, which hands them to cレポート_印刷.
Imports FCLib
Imports FcReports

Public Class c印刷_日常業務_レポート

    Private mレポート_検索条件 As cレポート_データ_検索条件.検索条件

    Private mList印刷用Impレポート As List(Of Iデータ_レポート)

    Const ReportTitle As String = "レポート"

    Public Sub New(ByVal ParentFom As Form, ByVal argList印刷用Impケア記録 As List(Of Iデータ_レポート), ByVal argケア記録_検索条件 As cレポート_データ_検索条件.検索条件)
        mList印刷用Impレポート = argList印刷用Impケア記録
        mレポート_検索条件 = argケア記録_検索条件
        ' Both fields must be set before this call because DoPrint reads them.
        DoPrint()
    End Sub

    Public Sub DoPrint()
        Dim rpt As New cレポート_印刷(ReportTitle, PropRes.LoginUserName, Now, mBrivariaModule.Get自社事業所名称(), ReportTitle, mList印刷用Impレポート, mレポート_検索条件, ReportTitle, "記録日時")
        rpt.rpt印刷(ReportTitle, PropRes.LoginUserName, Now, mBrivariaModule.Get自社事業所名称(), ReportTitle)
    End Sub
End Class
