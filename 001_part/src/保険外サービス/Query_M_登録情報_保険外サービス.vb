' Builds the SQL that fills the price-revision grid from the active, undeleted rows of
' M_登録情報_保険外サービス. Fixed placeholder columns are added for the tick box, tax class, copy flag,
' arrow and new prices, and the name and kana are copied again as their pre-edit values.
Namespace 保険外サービス
    ''' <summary>
    ''' M_登録情報_保険外サービスのクエリ作成クラス
    ''' </summary>
    Public Class Query_M_登録情報_保険外サービス
        Public Const tableName As String = "M_登録情報_保険外サービス"
        Public Shared Function selectForGrid() As String
            Dim sb As New System.Text.StringBuilder()
            sb.AppendLine("select")
            sb.AppendLine("0 as [対象]")
            sb.AppendLine(",[課金名称]")
            sb.AppendLine(",[名称カナ]")
            sb.AppendLine(",[課金コード]")
            sb.AppendLine(",[分類]")
            sb.AppendLine(",[料金計算単位]")
            sb.AppendLine(",'' as [税区分]")
            ' The stored 金額 appears as the old price, while both new-price columns start as empty
            ' strings.
            sb.AppendLine(",[金額] as [旧価格]")
            sb.AppendLine(",0 as [複写不要]")
            sb.AppendLine(",'→' as 矢印_外")
            sb.AppendLine(",'' as [新価格_本体]")
            sb.AppendLine(",'' as [新価格_税込み]")
            sb.AppendLine(",[課金名称] as 課金名称_修正前")
            sb.AppendLine(",[名称カナ] as 名称カナ_修正前")
            sb.AppendLine("from [M_登録情報_保険外サービス]")
            sb.AppendLine("where [M_登録情報_保険外サービス].[有効フラグ] = '1' and [M_登録情報_保険外サービス].レコード削除情報 is null")
            ' A row is left out whenever its 課金コード already exists in the second table named here.
            sb.AppendLine("  and not exists (select * from [M_登録情報_保険外サービス_201910] where [M_登録情報_保険外サービス_201910].[課金コード] = [M_登録情報_保険外サービス].[課金コード])")
            Return sb.ToString()
        End Function
    End Class
End Namespace
