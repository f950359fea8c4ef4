' Builds the SQL text behind the equipment grid and a lookup of one row's update stamps.
' selectForGrid returns one row per active, undeleted item that has no 価格_201910 yet, joined to
' its newest 厚労省 price row and its provider. It also returns unchanged copies of the editable
' columns as *_修正前, which the grid compares against user edits. Optional filters are appended as
' literals after Sanitize.
Imports System.Text
Imports 一括登録ツール.CommonExtension

Namespace 福祉用具貸与品情報
Public Class Query_M_登録情報_福祉用具
    Public Const tableName As String = "M_登録情報_福祉用具"
    Public Shared Function selectForGrid(Optional FK_サービス事業者 As String = "", Optional 貸与品の種類コード As String = "") As String
        Dim sb As New StringBuilder

        ' These string flags become the M_登録情報_福祉用具_厚労省の有無 column, which the grid reads with
        ' Convert.ToBoolean.
        sb.AppendLine("declare @False varchar(5) = 'False'")
        sb.AppendLine("declare @True varchar(4) = 'True'")
        ' The select-list order matches grid福祉用具Extension.ColumnIndex position by position, and
        ' grid code indexes DataView rows by those numbers, so moving or adding a column must be
        ' mirrored in that enum.
        sb.AppendLine("select")
        ' Constant 0 seeds the checkbox column that marks rows for saving.
        sb.AppendLine("0 as [対象]")
        sb.AppendLine(",[M_登録情報_福祉用具].[商品名]")
        sb.AppendLine(",[M_登録情報_福祉用具].[商品名_カナ]")
        sb.AppendLine(",[M_登録情報_福祉用具].[商品コード]")
        sb.AppendLine(",[M_登録情報_福祉用具].[価格適用開始年月]")
        sb.AppendLine(",[M_登録情報_福祉用具].[価格]")
        sb.AppendLine(",'→' as 矢印_外")
        sb.AppendLine(",[M_登録情報_福祉用具].[価格_201910]")
        sb.AppendLine(",case")
        ' '課税' is shown as '課税（内税）'; when building update rows, the grid strips the bracketed part
        ' back out.
        sb.AppendLine("when [M_登録情報_福祉用具].[税区分] = '課税' then '課税（内税）'")
        sb.AppendLine("else [M_登録情報_福祉用具].[税区分]")
        sb.AppendLine("end as 税区分")
        sb.AppendLine(",[M_登録情報_福祉用具_厚労省].[全国平均貸与価格_円]")
        sb.AppendLine(",[M_登録情報_福祉用具_厚労省].[貸与価格の上限_円]")
        sb.AppendLine(",[M_登録情報_福祉用具].[貸与品の種類] as 貸与品の種類コード")
        sb.AppendLine(",case [M_登録情報_福祉用具].[貸与品の種類]")
        ' Codes outside 1001 to 1013 fall through the CASE and come back as NULL.
        sb.AppendLine("when '1001' then '1.車いす'")
        sb.AppendLine("when '1002' then '2.車いす付属品'")
        sb.AppendLine("when '1003' then '3.特殊寝台'")
        sb.AppendLine("when '1004' then '4.特殊寝台付属品'")
        sb.AppendLine("when '1005' then '5.床ずれ防止用具'")
        sb.AppendLine("when '1006' then '6.体位変換器'")
        sb.AppendLine("when '1007' then '7.手すり'")
        sb.AppendLine("when '1008' then '8.スロープ'")
        sb.AppendLine("when '1009' then '9.歩行器'")
        sb.AppendLine("when '1010' then '10.歩行補助つえ'")
        sb.AppendLine("when '1011' then '11.徘徊感知機器'")
        sb.AppendLine("when '1012' then '12.移動用リフト'")
        sb.AppendLine("when '1013' then '13.自動排泄処理装置'")
        sb.AppendLine("end as 貸与品の種類")
        sb.AppendLine(",[M_登録情報_福祉用具].[FK_サービス事業者]")
        sb.AppendLine(",[M_登録情報_サービス事業者].[名称] as 提供事業所名")
        sb.AppendLine(",[M_登録情報_福祉用具].[有効フラグ]")
        sb.AppendLine(",[M_登録情報_福祉用具].[登録コード]")
        sb.AppendLine(",[M_登録情報_福祉用具].[商品名] as 商品名_修正前")
        sb.AppendLine(",[M_登録情報_福祉用具].[商品名_カナ] as 商品名_カナ_修正前")
        sb.AppendLine(",[M_登録情報_福祉用具].[価格_201910] as 価格_201910_修正前")
        sb.AppendLine(",case")
        sb.AppendLine("when [M_登録情報_福祉用具].[税区分] = '課税' then '課税（内税）'")
        sb.AppendLine("else [M_登録情報_福祉用具].[税区分]")
        sb.AppendLine("end as 税区分_修正前")
        sb.AppendLine(",[M_登録情報_福祉用具].[有効フラグ] as 有効フラグ_修正前")
        sb.AppendLine(",[M_登録情報_福祉用具].[更新キー]")
        sb.AppendLine(",case")
        sb.AppendLine("when [M_登録情報_福祉用具_厚労省].[全国平均貸与価格_円] is null")
        sb.AppendLine("and [M_登録情報_福祉用具_厚労省].[貸与価格の上限_円] is null then @False")
        sb.AppendLine("else @True")
        sb.AppendLine("end as M_登録情報_福祉用具_厚労省の有無")
        sb.AppendLine(",[M_登録情報_福祉用具].[レコード更新情報]")
        sb.AppendLine(",[M_登録情報_福祉用具].[更新ユーザー情報]")
        sb.AppendLine(",[M_登録情報_福祉用具].[ログ更新情報]")
        sb.AppendLine("from [M_登録情報_福祉用具]")
        sb.AppendLine("left join [M_登録情報_福祉用具_厚労省] on [M_登録情報_福祉用具].商品コード = [M_登録情報_福祉用具_厚労省].商品コード")
        ' The newest 価格適用開始年月 is picked among all rows for the product, and the join then also
        ' requires that row to be 201910 or later and not deleted; otherwise both 厚労省 price
        ' columns are NULL. Text comparison works because the months are fixed-width yyyyMM.
        sb.AppendLine("and [M_登録情報_福祉用具_厚労省].価格適用開始年月")
        sb.AppendLine("= (select TOP 1 [M_登録情報_福祉用具_厚労省].価格適用開始年月 from [M_登録情報_福祉用具_厚労省] where [M_登録情報_福祉用具_厚労省].商品コード = [M_登録情報_福祉用具].商品コード order by [M_登録情報_福祉用具_厚労省].価格適用開始年月 desc)")
        sb.AppendLine("and [M_登録情報_福祉用具_厚労省].価格適用開始年月 >= '201910'")
        sb.AppendLine("and [M_登録情報_福祉用具_厚労省].レコード削除情報 is null")
        sb.AppendLine("left join [M_登録情報_サービス事業者] on [M_登録情報_サービス事業者].PK_サービス事業者 = [M_登録情報_福祉用具].FK_サービス事業者")
        sb.AppendLine("and [M_登録情報_サービス事業者].[有効フラグ] = '1' and [M_登録情報_サービス事業者].[レコード削除情報] is null")
        ' Rows that already have a 価格_201910 are excluded, so saved items drop out of the grid on
        ' reload.
        sb.AppendLine("where [M_登録情報_福祉用具].[有効フラグ] = '1' and [M_登録情報_福祉用具].レコード削除情報 is null and ([M_登録情報_福祉用具].[価格_201910] is null or [M_登録情報_福祉用具].[価格_201910] = '')")

        ' Blank or whitespace arguments add no filter, so the defaults return every matching row.
        If Not String.IsNullOrWhiteSpace(FK_サービス事業者) Then sb.AppendLine("and [M_登録情報_福祉用具].FK_サービス事業者 = '" & FK_サービス事業者.Sanitize & "'")
        If Not String.IsNullOrWhiteSpace(貸与品の種類コード) Then sb.AppendLine("and [M_登録情報_福祉用具].[貸与品の種類] = '" & 貸与品の種類コード.Sanitize & "'")

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Returns the two stamps that the grid also loads as レコード更新情報 and 更新ユーザー情報, for a single row
    ''' identified by 更新キー.
    ''' </summary>
    Public Shared Function selectレコード更新情報(更新キー As String) As String
        Dim sb As New StringBuilder
        sb.AppendLine("select [M_登録情報_福祉用具].[レコード更新情報],[M_登録情報_福祉用具].[更新ユーザー情報] from [M_登録情報_福祉用具]")
        sb.AppendLine("where [M_登録情報_福祉用具].[更新キー] = '" & 更新キー.Sanitize & "'")

        Return sb.ToString
    End Function

End Class
End Namespace
