' Builds a SQL string listing service providers whose 種類17_用具貸与 and 有効フラグ are both '1', sorted by
' their furigana reading.
Imports System.Text

Namespace 福祉用具貸与品情報
Public Class Query_M_登録情報_サービス事業者
    Public Const TableName As String = "M_登録情報_サービス事業者"

    Public Const PKサービス事業者 As String = "PK_サービス事業者"
    Public Const 名称 As String = "名称"

    Public Shared Function Select_PK_名称() As String
        Dim sb As New StringBuilder

        ' SQL Server counts SUBSTRING from 1, so start 0 with length 11 yields the key's first 10
        ' characters, prefixed to the name as a display label.
        sb.appendLine("Select PK_サービス事業者,SUBSTRING(PK_サービス事業者,0,11) + ' ' + 名称 as 名称 from [dbo].[M_登録情報_サービス事業者]")
        sb.appendLine("where [種類17_用具貸与] = '1' and [有効フラグ] = '1'")
        sb.appendLine("order by 名称_ﾌﾘｶﾞﾅ")

        Return sb.toString
    End Function
End Class
End Namespace
