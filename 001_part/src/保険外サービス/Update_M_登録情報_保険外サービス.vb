' Builds one SQL Server INSERT ... SELECT statement. It copies the M_登録情報_保険外サービス row whose 課金コード
' equals f.課金コード into M_登録情報_保険外サービス_201910, replaces a few columns with values from a Fields
' instance, and stamps the update and creation columns with getdate. The column list and the
' SELECT list are appended in parallel, with the same FCLibValues.is施設版 branches, so each value
' lands in the column at the same position. String values from Fields pass through SqlText before
' being wrapped in quotes. Update only returns the text, and running it is up to the caller.
Imports 一括登録ツール.CommonExtension

Namespace 保険外サービス
Public Class Update_M_登録情報_保険外サービス

    ''' <summary>
    ''' The INSERT below writes the table name as its own literal rather than using this constant,
    ''' so renaming the table means changing both.
    ''' </summary>
    Public Const tableName As String = "M_登録情報_保険外サービス_201910"

    ''' <summary>
    ''' The column list and the SELECT list must stay in the same order and must branch on is施設版 the
    ''' same way. Adding or moving a column in one list but not the other shifts every later value
    ''' into the wrong column. With is施設版 False, both lists carry the three columns of the first
    ''' branch and the five 種類 columns of the second. With True, they skip those eight and carry the
    ''' seven 種類 columns of the third.
    ''' </summary>
    Public Shared Function Update(f As Fields) As String
        Dim sql As New System.Text.StringBuilder

        sql.AppendLine("INSERT INTO [dbo].[M_登録情報_保険外サービス_201910]")
        sql.AppendLine("  ([ログ更新情報]")
        sql.AppendLine("  ,[レコード削除情報]")
        sql.AppendLine("  ,[レコード更新情報]")
        sql.AppendLine("  ,[有効フラグ]")
        sql.AppendLine("  ,[無効理由]")
        sql.AppendLine("  ,[課金コード]")
        sql.AppendLine("  ,[名称カナ]")
        sql.AppendLine("  ,[課金名称]")
        sql.AppendLine("  ,[分類]")
        sql.AppendLine("  ,[FK_サービス事業者]")
        sql.AppendLine("  ,[税区分]")
        sql.AppendLine("  ,[金額]")
        sql.AppendLine("  ,[金額_本体]")
        sql.AppendLine("  ,[料金計算単位]")
        sql.AppendLine("  ,[刻み単位]")
        sql.AppendLine("  ,[小数点以下処理]")
        sql.AppendLine("  ,[課金単位名称]")
        sql.AppendLine("  ,[介護保険サービス種類との関連]")
        sql.AppendLine("  ,[医療費控除の対象とする]")
        sql.AppendLine("  ,[回数を印刷しない]")
        sql.AppendLine("  ,[介護保険の対象とする]")

        ' The SELECT list has a matching block, and is施設版 is read again there, so the flag must
        ' not change while Update runs.
        If Not FCLibValues.is施設版 Then
            sql.AppendLine("  ,[社会福祉法人軽減の対象とする]")
            sql.AppendLine("  ,[カレンダー・予定表には印刷しない]")
            sql.AppendLine("  ,[通所日付別で表示対象とする]")
        End If

        sql.AppendLine("  ,[保険請求時の金額]")
        sql.AppendLine("  ,[備考]")
        sql.AppendLine("  ,[種類11_訪問介護]")
        sql.AppendLine("  ,[種類12_訪問入浴]")
        sql.AppendLine("  ,[種類13_訪問看護]")
        sql.AppendLine("  ,[種類14_訪問リハ]")
        sql.AppendLine("  ,[種類15_通所介護]")
        sql.AppendLine("  ,[種類16_通所リハ]")
        sql.AppendLine("  ,[種類17_用具貸与]")
        sql.AppendLine("  ,[種類21_短期生活]")
        sql.AppendLine("  ,[種類22_短期老健]")
        sql.AppendLine("  ,[種類31_療養指導]")
        sql.AppendLine("  ,[種類32_痴呆共同]")
        sql.AppendLine("  ,[種類33_特定施設]")
        sql.AppendLine("  ,[種類38_短期痴呆共同]")
        sql.AppendLine("  ,[種類51_福祉施設]")
        sql.AppendLine("  ,[種類52_保健施設]")
        sql.AppendLine("  ,[種類61_介護予防訪問介護]")
        sql.AppendLine("  ,[種類62_介護予防訪問入浴]")
        sql.AppendLine("  ,[種類63_介護予防訪問看護]")
        sql.AppendLine("  ,[種類64_介護予防訪問リハ]")
        sql.AppendLine("  ,[種類65_介護予防通所介護]")
        sql.AppendLine("  ,[種類66_介護予防通所リハ]")
        sql.AppendLine("  ,[種類67_介護予防用具貸与]")
        sql.AppendLine("  ,[種類24_介護予防短期生活]")
        sql.AppendLine("  ,[種類25_介護予防短期老健]")
        sql.AppendLine("  ,[種類34_介護予防療養指導]")
        sql.AppendLine("  ,[種類35_介護予防特定施設]")
        sql.AppendLine("  ,[種類37_介護予防認知症]")
        sql.AppendLine("  ,[種類39_介護予防短期痴呆共同]")
        sql.AppendLine("  ,[種類71_夜間対応型訪問介護]")
        sql.AppendLine("  ,[種類72_地域密着通所介護]")
        sql.AppendLine("  ,[種類73_小規模多機能]")
        sql.AppendLine("  ,[種類74_介護予防地域密着通所介護]")
        sql.AppendLine("  ,[種類75_小規模多機能]")

        If Not FCLibValues.is施設版 Then
            sql.AppendLine("  ,[種類68_小規模多機能_短期利用]")
            sql.AppendLine("  ,[種類76_定期巡回]")
            sql.AppendLine("  ,[種類77_複合型サービス]")
            sql.AppendLine("  ,[種類78_地域密着型通所介護]")
            sql.AppendLine("  ,[種類79_複合型サービス_短期利用]")
        End If

        ' This branch excludes the one just above, so exactly one of the two 種類 blocks is emitted.
        If FCLibValues.is施設版 Then
            sql.AppendLine("  ,[種類36_地域密着型特定施設]")
            sql.AppendLine("  ,[種類54_小規模特養]")
            sql.AppendLine("  ,[種類27_短期特定施設]")
            sql.AppendLine("  ,[種類28_短期地域密着型特定施設]")
            sql.AppendLine("  ,[種類2A_短期医療院]")
            sql.AppendLine("  ,[種類2B_介護予防短期医療院]")
            sql.AppendLine("  ,[種類55_介護医療院]")
        End If

        sql.AppendLine("  ,[種類99_ダミー]")
        sql.AppendLine("  ,[種類99_Int]")
        sql.AppendLine("  ,[種類99_Date]")
        sql.AppendLine("  ,[保険外単独専用_サービス種類]")
        sql.AppendLine("  ,[一括作成情報]")
        sql.AppendLine("  ,[仕訳科目ID]")

        sql.AppendLine("  ,[更新ユーザー情報]")
        sql.AppendLine("  ,[レコード作成情報])")

        sql.AppendLine(" SELECT ")
        ' In the SELECT, bracketed names read the matching column of the source row and copy it
        ' unchanged, while quoted values come from f. レコード削除情報 is written as null, and レコード更新情報
        ' gets the server time in CONVERT style 121 (yyyy-mm-dd hh:mi:ss.mmm).
        sql.AppendLine("  '" & SqlText(f.ログ更新情報) & "'")
        sql.AppendLine("  ,null")
        sql.AppendLine("  ,CONVERT(varchar, getdate(), 121)")
        ' When 複写不要 is True, the new row gets a null 有効フラグ instead of the source row's flag.
        If f.複写不要 Then
            sql.AppendLine("  ,null")
        Else
            sql.AppendLine("  ,[有効フラグ]")
        End If
        sql.AppendLine("  ,[無効理由]")
        sql.AppendLine("  ,[課金コード]")
        sql.AppendLine("  ,'" & SqlText(f.名称カナ) & "'")
        sql.AppendLine("  ,'" & SqlText(f.課金名称) & "'")
        sql.AppendLine("  ,[分類]")
        sql.AppendLine("  ,[FK_サービス事業者]")
        sql.AppendLine("  ,'" & SqlText(f.税区分) & "'")
        ' 金額 and 金額_本体 are strings in Fields and are written as quoted literals, so SQL Server
        ' does the conversion to the column type.
        sql.AppendLine("  ,'" & SqlText(f.金額) & "'")
        sql.AppendLine("  ,'" & SqlText(f.金額_本体) & "'")
        sql.AppendLine("  ,[料金計算単位]")
        sql.AppendLine("  ,[刻み単位]")
        sql.AppendLine("  ,[小数点以下処理]")
        sql.AppendLine("  ,'" & SqlText(f.課金単位名称) & "'")
        sql.AppendLine("  ,[介護保険サービス種類との関連]")
        sql.AppendLine("  ,[医療費控除の対象とする]")
        sql.AppendLine("  ,[回数を印刷しない]")
        sql.AppendLine("  ,[介護保険の対象とする]")

        If Not FCLibValues.is施設版 Then
            sql.AppendLine("  ,[社会福祉法人軽減の対象とする]")
            sql.AppendLine("  ,[カレンダー・予定表には印刷しない]")
            sql.AppendLine("  ,[通所日付別で表示対象とする]")
        End If

        sql.AppendLine("  ,[保険請求時の金額]")
        sql.AppendLine("  ,[備考]")
        sql.AppendLine("  ,[種類11_訪問介護]")
        sql.AppendLine("  ,[種類12_訪問入浴]")
        sql.AppendLine("  ,[種類13_訪問看護]")
        sql.AppendLine("  ,[種類14_訪問リハ]")
        sql.AppendLine("  ,[種類15_通所介護]")
        sql.AppendLine("  ,[種類16_通所リハ]")
        sql.AppendLine("  ,[種類17_用具貸与]")
        sql.AppendLine("  ,[種類21_短期生活]")
        sql.AppendLine("  ,[種類22_短期老健]")
        sql.AppendLine("  ,[種類31_療養指導]")
        sql.AppendLine("  ,[種類32_痴呆共同]")
        sql.AppendLine("  ,[種類33_特定施設]")
        sql.AppendLine("  ,[種類38_短期痴呆共同]")
        sql.AppendLine("  ,[種類51_福祉施設]")
        sql.AppendLine("  ,[種類52_保健施設]")
        sql.AppendLine("  ,[種類61_介護予防訪問介護]")
        sql.AppendLine("  ,[種類62_介護予防訪問入浴]")
        sql.AppendLine("  ,[種類63_介護予防訪問看護]")
        sql.AppendLine("  ,[種類64_介護予防訪問リハ]")
        sql.AppendLine("  ,[種類65_介護予防通所介護]")
        sql.AppendLine("  ,[種類66_介護予防通所リハ]")
        sql.AppendLine("  ,[種類67_介護予防用具貸与]")
        sql.AppendLine("  ,[種類24_介護予防短期生活]")
        sql.AppendLine("  ,[種類25_介護予防短期老健]")
        sql.AppendLine("  ,[種類34_介護予防療養指導]")
        sql.AppendLine("  ,[種類35_介護予防特定施設]")
        sql.AppendLine("  ,[種類37_介護予防認知症]")
        sql.AppendLine("  ,[種類39_介護予防短期痴呆共同]")
        sql.AppendLine("  ,[種類71_夜間対応型訪問介護]")
        sql.AppendLine("  ,[種類72_地域密着通所介護]")
        sql.AppendLine("  ,[種類73_小規模多機能]")
        sql.AppendLine("  ,[種類74_介護予防地域密着通所介護]")
        sql.AppendLine("  ,[種類75_小規模多機能]")

        If Not FCLibValues.is施設版 Then
            sql.AppendLine("  ,[種類68_小規模多機能_短期利用]")
            sql.AppendLine("  ,[種類76_定期巡回]")
            sql.AppendLine("  ,[種類77_複合型サービス]")
            sql.AppendLine("  ,[種類78_地域密着型通所介護]")
            sql.AppendLine("  ,[種類79_複合型サービス_短期利用]")
        End If

        If FCLibValues.is施設版 Then
            sql.AppendLine("  ,[種類36_地域密着型特定施設]")
            sql.AppendLine("  ,[種類54_小規模特養]")
            sql.AppendLine("  ,[種類27_短期特定施設]")
            sql.AppendLine("  ,[種類28_短期地域密着型特定施設]")
            sql.AppendLine("  ,[種類2A_短期医療院]")
            sql.AppendLine("  ,[種類2B_介護予防短期医療院]")
            sql.AppendLine("  ,[種類55_介護医療院]")
        End If

        sql.AppendLine("  ,[種類99_ダミー]")
        sql.AppendLine("  ,[種類99_Int]")
        sql.AppendLine("  ,[種類99_Date]")
        sql.AppendLine("  ,[保険外単独専用_サービス種類]")
        sql.AppendLine("  ,[一括作成情報]")
        sql.AppendLine("  ,[仕訳科目ID]")
        sql.AppendLine("  ,'" & SqlText(f.更新ユーザー情報) & "'")
        sql.AppendLine("  ,CONVERT(varchar, getdate(), 121)")
        ' One row is inserted for each source row that matches the code. No match inserts nothing,
        ' and two rows sharing a 課金コード insert two copies.
        sql.AppendLine("FROM [dbo].[M_登録情報_保険外サービス]")
        sql.AppendLine("  WHERE [dbo].[M_登録情報_保険外サービス].課金コード = '" & SqlText(f.課金コード) & "'")

        Return sql.ToString
    End Function

    ''' <summary>
    ''' Turns Nothing into an empty string before Sanitize, so an unset field such as 課金単位名称 becomes
    ''' '' in the SQL rather than raising an error.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return If(value, String.Empty).Sanitize()
    End Function


    ''' <summary>
    ''' Holds the per-row grid values that Update merges into the copied row: 課金コード selects the
    ''' source row, and the other fields Update reads overwrite or stamp columns.
    ''' </summary>
    Public Class Fields
        Public ログ更新情報 As String = String.Empty
        Public レコード更新情報 As String = String.Empty
        Public 名称カナ As String = String.Empty
        Public 課金名称 As String = String.Empty
        Public 課金コード As String = String.Empty
        Public 税区分 As String = String.Empty
        Public 金額 As String = String.Empty
        Public 金額_本体 As String = String.Empty
        ''' <summary>
        ''' Has no initializer, so it starts as Nothing, which SqlText maps to ''.
        ''' </summary>
        Public 課金単位名称 As String
        Public 複写不要 As Boolean = False
        Public 更新ユーザー情報 As String = String.Empty
        Public グリッド行インデックス As Integer = 0
    End Class

End Class
End Namespace
