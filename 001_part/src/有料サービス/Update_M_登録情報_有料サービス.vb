' Builds one INSERT ... SELECT that copies the M_登録情報_居住サービス row whose 課金コード equals f.課金コード into
' the _201910 table. It overwrites names, tax codes and prices with values from Fields and stamps
' the update and creation columns with getdate. Text values pass through SqlText and are quoted,
' while the Integer prices are appended unquoted as numeric literals. The is有料 argument decides
' whether the month-end amounts are copied from the source row or taken from f, and デフォルト金額_本体
' decides the default-amount columns. The SQL is returned, not executed.
Option Strict On

Imports 一括登録ツール.CommonExtension

Namespace 有料サービス
Public Class Update_M_登録情報_有料サービス

    Public Const tableName As String = "M_登録情報_居住サービス_201910"

    ''' <summary>
    ''' is有料 defaults to False, so a caller that omits it writes f's month-end fields, which are 0
    ''' unless set.
    ''' </summary>
    Public Shared Function Update(f As Fields, Optional is有料 As Boolean = False) As String
        Dim sql As New System.Text.StringBuilder

        sql.AppendLine("INSERT INTO [dbo].[M_登録情報_居住サービス_201910]")
        sql.AppendLine("  ([ログ更新情報]")
        sql.AppendLine("  ,[レコード削除情報]")
        sql.AppendLine("  ,[レコード更新情報]")
        sql.AppendLine("  ,[表示順SEQ番号]")
        sql.AppendLine("  ,[課金コード]")
        sql.AppendLine("  ,[名称カナ]")
        sql.AppendLine("  ,[課金名称]")
        sql.AppendLine("  ,[利用者請求書用課金名称]")
        sql.AppendLine("  ,[有効フラグ]")
        sql.AppendLine("  ,[無効理由]")
        sql.AppendLine("  ,[課金単位]")
        sql.AppendLine("  ,[課金単位名称]")
        sql.AppendLine("  ,[前月から複写の対象とする]")
        sql.AppendLine("  ,[日単位の翌月以降への一括複写対象とする]")
        sql.AppendLine("  ,[回数を印刷しない]")
        sql.AppendLine("  ,[税区分]")
        sql.AppendLine("  ,[税区分_軽減税率_食事関連項目]")

        ' The SELECT list has a matching block, and both must branch the same way or every later
        ' value shifts by one column.
        If Not FCLibValues.is施設版 Then
            sql.AppendLine("  ,[社会福祉法人軽減の対象とする]")
        End If

        sql.AppendLine("  ,[料金計算単位]")

        sql.AppendLine("  ,[金額]")
        sql.AppendLine("  ,[金額_本体]")
        sql.AppendLine("  ,[月単位_月末が28日のときの金額]")
        sql.AppendLine("  ,[月単位_月末が28日のときの金額_本体]")
        sql.AppendLine("  ,[月単位_月末が29日のときの金額]")
        sql.AppendLine("  ,[月単位_月末が29日のときの金額_本体]")
        sql.AppendLine("  ,[月単位_月末が30日のときの金額]")
        sql.AppendLine("  ,[月単位_月末が30日のときの金額_本体]")
        sql.AppendLine("  ,[月単位_月末が31日のときの金額]")
        sql.AppendLine("  ,[月単位_月末が31日のときの金額_本体]")

        sql.AppendLine("  ,[金額を表示しない]")
        sql.AppendLine("  ,[初期値あり]")
        sql.AppendLine("  ,[デフォルト金額]")
        sql.AppendLine("  ,[デフォルト金額_本体]")
        sql.AppendLine("  ,[備考]")
        sql.AppendLine("  ,[対象_サービス種類]")
        sql.AppendLine("  ,[一括作成情報]")
        sql.AppendLine("  ,[仕訳科目ID]")
        sql.AppendLine("  ,[更新ユーザー情報]")
        sql.AppendLine("  ,[レコード作成情報])")

        sql.AppendLine(" SELECT ")
        sql.AppendLine("  '" & SqlText(f.ログ更新情報) & "'")
        sql.AppendLine("  ,null")
        sql.AppendLine("  ,CONVERT(varchar, getdate(), 121)")
        sql.AppendLine("  ,[表示順SEQ番号]")
        sql.AppendLine("  ,[課金コード]")
        sql.AppendLine("  ,'" & SqlText(f.名称カナ) & "'")
        sql.AppendLine("  ,'" & SqlText(f.課金名称) & "'")
        sql.AppendLine("  ,[利用者請求書用課金名称]")
        ' When 複写不要 is True, the copy gets a null 有効フラグ instead of the source flag.
        If f.複写不要 Then
            sql.AppendLine("  ,null")
        Else
            sql.AppendLine("  ,[有効フラグ]")
        End If
        sql.AppendLine("  ,[無効理由]")
        sql.AppendLine("  ,[課金単位]")
        sql.AppendLine("  ,'" & SqlText(f.課金単位名称) & "'")
        sql.AppendLine("  ,[前月から複写の対象とする]")
        sql.AppendLine("  ,[日単位の翌月以降への一括複写対象とする]")
        sql.AppendLine("  ,[回数を印刷しない]")
        sql.AppendLine("  ,'" & SqlText(f.税区分) & "'")
        sql.AppendLine("  ,'" & SqlText(f.税区分_軽減税率_食事関連項目) & "'")
        If Not FCLibValues.is施設版 Then
            sql.AppendLine("  ,[社会福祉法人軽減の対象とする]")
        End If
        sql.AppendLine("  ,[料金計算単位]")
        ' Integers concatenate as plain decimal text: a 金額 of 1100 gives ",1100" and -50 gives
        ' ",-50".
        sql.AppendLine("  ," & f.金額)
        sql.AppendLine("  ," & f.金額_本体)
        ' When True, the eight month-end columns come from the source row and f's month-end fields
        ' are ignored.
        If is有料 Then '有料用はここは変更しない
            sql.AppendLine("  ,[月単位_月末が28日のときの金額]")
            sql.AppendLine("  ,[月単位_月末が28日のときの金額_本体]")
            sql.AppendLine("  ,[月単位_月末が29日のときの金額]")
            sql.AppendLine("  ,[月単位_月末が29日のときの金額_本体]")
            sql.AppendLine("  ,[月単位_月末が30日のときの金額]")
            sql.AppendLine("  ,[月単位_月末が30日のときの金額_本体]")
            sql.AppendLine("  ,[月単位_月末が31日のときの金額]")
            sql.AppendLine("  ,[月単位_月末が31日のときの金額_本体]")
        Else '保険外用
            sql.AppendLine($"  ,{f.月単位_月末が28日のときの金額}")
            sql.AppendLine($"  ,{f.月単位_月末が28日のときの金額_本体}")
            sql.AppendLine($"  ,{f.月単位_月末が29日のときの金額}")
            sql.AppendLine($"  ,{f.月単位_月末が29日のときの金額_本体}")
            sql.AppendLine($"  ,{f.月単位_月末が30日のときの金額}")
            sql.AppendLine($"  ,{f.月単位_月末が30日のときの金額_本体}")
            sql.AppendLine($"  ,{f.月単位_月末が31日のときの金額}")
            sql.AppendLine($"  ,{f.月単位_月末が31日のときの金額_本体}")
        End If
        sql.AppendLine("  ,[金額を表示しない]")
        ' Only the 本体 value is tested. With デフォルト金額 1100 and デフォルト金額_本体 0, the row gets 初期値あり null
        ' and both defaults 0. With 本体 1000, it gets '1', 1100 and 1000.
        If f.デフォルト金額_本体 <> 0 Then
            sql.AppendLine("  ,'1'")
            sql.AppendLine("  ," & f.デフォルト金額)
            sql.AppendLine("  ," & f.デフォルト金額_本体)
        Else
            sql.AppendLine("  ,null")
            sql.AppendLine("  ,0")
            sql.AppendLine("  ,0")
        End If
        sql.AppendLine("  ,[備考]")
        sql.AppendLine("  ,[対象_サービス種類]")
        sql.AppendLine("  ,[一括作成情報]")
        sql.AppendLine("  ,[仕訳科目ID]")
        sql.AppendLine("  ,'" & SqlText(f.更新ユーザー情報) & "'")
        sql.AppendLine("  ,CONVERT(varchar, getdate(), 121)")
        ' If no source row has this 課金コード, nothing is inserted, and several rows with the same
        ' 課金コード each produce a copy.
        sql.AppendLine("FROM [dbo].[M_登録情報_居住サービス]")
        sql.AppendLine("  WHERE [dbo].[M_登録情報_居住サービス].課金コード = '" & SqlText(f.課金コード) & "'")

        Return sql.ToString
    End Function

    ''' <summary>
    ''' Maps Nothing to an empty string before Sanitize, so an unset 課金単位名称 is written as ''.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return If(value, String.Empty).Sanitize()
    End Function

    ''' <summary>
    ''' Holds the per-row values that Update merges into the copied row. The Integer price fields
    ''' start at 0, and that 0 is what gets written when a caller leaves a field unset and the
    ''' branch uses it.
    ''' </summary>
    Public Class Fields
        Public ログ更新情報 As String = String.Empty
        Public レコード更新情報 As String = String.Empty
        Public 課金コード As String = String.Empty
        Public 名称カナ As String = String.Empty
        Public 課金名称 As String = String.Empty
        Public 税区分 As String = String.Empty
        Public 税区分_軽減税率_食事関連項目 As String = String.Empty
        Public 金額 As Integer = 0
        Public 金額_本体 As Integer = 0
        Public デフォルト金額 As Integer = 0
        Public デフォルト金額_本体 As Integer = 0
        Public 月単位_月末が28日のときの金額 As Integer = 0
        Public 月単位_月末が28日のときの金額_本体 As Integer = 0
        Public 月単位_月末が29日のときの金額 As Integer = 0
        Public 月単位_月末が29日のときの金額_本体 As Integer = 0
        Public 月単位_月末が30日のときの金額 As Integer = 0
        Public 月単位_月末が30日のときの金額_本体 As Integer = 0
        Public 月単位_月末が31日のときの金額 As Integer = 0
        Public 月単位_月末が31日のときの金額_本体 As Integer = 0
        Public 課金単位名称 As String
        Public 複写不要 As Boolean = False
        Public 更新ユーザー情報 As String = String.Empty
        Public グリッド行インデックス As Integer = 0

    End Class
End Class
End Namespace
