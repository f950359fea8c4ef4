' Builds one batch of two SELECTs, yielding two result sets: each is a single row holding 1 when a
' non-deleted record exists, the first for month 201810 and the second for 201910 or later.
Imports System.Text

Namespace 福祉用具貸与品情報
Public Class Query_M_登録情報_福祉用具_厚労省
    Public Const tableName As String = "M_登録情報_福祉用具_厚労省"

    Public Shared Function Select_for上限取込Check() As String
        Dim sb As New StringBuilder
        sb.AppendLine("select TOP 1 1 from [M_登録情報_福祉用具_厚労省]")
        sb.AppendLine("where")
        sb.AppendLine("([M_登録情報_福祉用具_厚労省].[価格適用開始年月] = '201810' And")
        sb.AppendLine("[M_登録情報_福祉用具_厚労省].[レコード削除情報] is null)")

        sb.AppendLine("select TOP 1 1 from [M_登録情報_福祉用具_厚労省]")
        sb.AppendLine("where")
        sb.AppendLine("[M_登録情報_福祉用具_厚労省].[価格適用開始年月] >= '201910' And")
        sb.AppendLine("[M_登録情報_福祉用具_厚労省].[レコード削除情報] is null")

        Return sb.toString
    End Function
End Class
End Namespace
