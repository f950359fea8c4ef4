' Builds the SELECT that fills the editing grid from M_登録情報_居住サービス. It takes valid, undeleted
' rows, optionally narrowed by service kind and 課金単位, leaves out any 課金コード already present in the
' _201910 table, and orders them by 表示順SEQ番号. Current prices come back as 旧価格 columns. The
' selection flag, 複写不要 and every new-price column come back as constants for the user to fill in.
Imports 一括登録ツール.CommonExtension

Namespace 有料サービス
''' <summary>
''' 令和元年10月分までのM_登録情報_居住サービス_201910
''' </summary>
Public Class Query_M_登録情報_有料サービス

    Public Const tableName As String = "M_登録情報_居住サービス"
    ''' <summary>
    ''' The query writes '5' as a literal rather than reading this constant, so the two must be
    ''' changed together.
    ''' </summary>
    Public Const サービスコード高齢者住宅 As String = "5"
    Public Shared Function selectForGrid(
                            iサービス区分 As Utility.サービス区分,
                            is住宅版 As Boolean,
                            Optional 課金単位 As String = "") As String

        Dim sql As New System.Text.StringBuilder

        sql.AppendLine("select")
        sql.AppendLine("0 as [対象]")
        sql.AppendLine(",[課金名称]")
        sql.AppendLine(",[名称カナ]")
        sql.AppendLine(",[課金コード]")
        sql.AppendLine(",[課金単位]")
        sql.AppendLine(",[料金計算単位]")
        sql.AppendLine(",'' as [税区分]")

        sql.AppendLine(",[金額] as [旧価格]")
        sql.AppendLine(",[月単位_月末が28日のときの金額] as [旧価格_28日]")
        sql.AppendLine(",[月単位_月末が29日のときの金額] as [旧価格_29日]")
        sql.AppendLine(",[月単位_月末が30日のときの金額] as [旧価格_30日]")
        sql.AppendLine(",[月単位_月末が31日のときの金額] as [旧価格_31日]")
        sql.AppendLine(",[デフォルト金額] as [旧価格_初期値]")

        sql.AppendLine(",0 as [複写不要]")
        sql.AppendLine(",'→' as 矢印_外")
        sql.AppendLine(",'' as [新価格_本体]")
        sql.AppendLine(",'' as [新価格_税込み]")
        sql.AppendLine(",'' as [新価格_本体_28日]")
        sql.AppendLine(",'' as [新価格_税込み_28日]")

        sql.AppendLine(",'' as [新価格_本体_29日]")
        sql.AppendLine(",'' as [新価格_税込み_29日]")
        sql.AppendLine(",'' as [新価格_本体_30日]")
        sql.AppendLine(",'' as [新価格_税込み_30日]")
        sql.AppendLine(",'' as [新価格_本体_31日]")
        sql.AppendLine(",'' as [新価格_税込み_31日]")

        sql.AppendLine(",'' as [新価格初期値_本体]")
        sql.AppendLine(",'' as [新価格初期値_税込み]")

        sql.AppendLine(",[課金名称] as 課金名称_修正前")
        sql.AppendLine(",[名称カナ] as 名称カナ_修正前")

        sql.AppendLine(",[表示順SEQ番号] as [表示順SEQ]")
        sql.AppendLine("from [M_登録情報_居住サービス]")
        sql.AppendLine("where [M_登録情報_居住サービス].[有効フラグ] = '1' and [M_登録情報_居住サービス].レコード削除情報 is null")

        ' The service kind filter applies only when is住宅版 is True. 居住サービス keeps rows where
        ' 対象_サービス種類 is '5', and 有料サービス keeps the rest. The IS NULL test is needed because NULL <>
        ' '5' is not true, so rows with NULL would otherwise be dropped.
        If is住宅版 Then
            If iサービス区分 = Utility.サービス区分.居住サービス Then
                sql.AppendLine("  and [対象_サービス種類] = '5'")
            ElseIf iサービス区分 = Utility.サービス区分.有料サービス Then
                sql.AppendLine("  and ([対象_サービス種類] <> '5' or [対象_サービス種類] IS NULL)")
            End If
        Else

        End If

        ' A blank or whitespace 課金単位 means no filter.
        If Not String.IsNullOrWhiteSpace(課金単位) Then
            sql.AppendLine($"and [M_登録情報_居住サービス].[課金単位] = '{課金単位.Sanitize()}'")
        End If

        '201910で追加されたレコード(重複)をはずす
        sql.AppendLine("  and not exists (select * from [M_登録情報_居住サービス_201910] where [M_登録情報_居住サービス_201910].[課金コード] = [M_登録情報_居住サービス].[課金コード])")

        sql.AppendLine("order by [M_登録情報_居住サービス].[表示順SEQ番号]")

        Return sql.ToString
    End Function

End Class
End Namespace
