' Builds an UPDATE statement for M_登録情報_福祉用具. Each Fields value is passed through Sanitize and
' joined into a single-quoted SQL literal. The row is chosen by 更新キー alone. An empty price start
' month is written as NULL, not as an empty string.
Imports Microsoft.VisualBasic
Imports System.Text
Imports 一括登録ツール.CommonExtension

Namespace 福祉用具貸与品情報

''' <summary>
''' Update処理
''' </summary>
Public Class Update_M_登録情報_福祉用具

#Region "テーブル名"
    ''' <summary>テーブル名</summary>
    Public Const tableName As String = "M_登録情報_福祉用具"
#End Region

#Region "Update"
    ''' <summary>
    ''' Update文生成
    ''' </summary>
    Public Shared Function Update(f As Fields) As String
        Dim sql As New StringBuilder

        sql.AppendLine("UPDATE [dbo].[M_登録情報_福祉用具]")
        sql.AppendLine("SET [ログ更新情報] = '" & f.ログ更新情報.Sanitize & "'")
        sql.AppendLine(",[レコード更新情報] = '" & f.レコード更新情報.Sanitize & "'")
        sql.AppendLine(",[有効フラグ] = '" & f.有効フラグ.Sanitize & "'")
        sql.AppendLine(",[商品名_カナ] = '" & f.商品名_カナ.Sanitize & "'")
        sql.AppendLine(",[商品名] = '" & f.商品名.Sanitize & "'")
        sql.AppendLine(",[価格_201910] = '" & f.価格_201910.Sanitize & "'")
        ' The test uses the sanitized value, so the NULL branch depends on what Sanitize returns.
        If Not String.IsNullOrEmpty(f.価格適用開始年月_201910.Sanitize) Then
            sql.AppendLine(",[価格適用開始年月_201910] = '" & f.価格適用開始年月_201910.Sanitize & "'")
        Else
            sql.AppendLine(",[価格適用開始年月_201910] = null")
        End If
        sql.AppendLine(",[税区分] = '" & f.税区分.Sanitize & "'")
        sql.AppendLine(",[更新ユーザー情報] = '" & f.更新ユーザー情報.Sanitize & "'")
        ' Only 更新キー is matched; no other column, such as the old record info, guards the update.
        sql.AppendLine("WHERE [更新キー] = '" & f.更新キー.Sanitize & "'")

        Return sql.ToString
    End Function

#End Region

#Region "Fieldsクラス"
    ''' <summary>
    ''' 列名
    ''' </summary>
    Public Class Fields
        ''' <summary>
        ''' Fields left at their empty default are written as '', so they overwrite the column
        ''' rather than leave it unchanged.
        ''' </summary>
        Public ログ更新情報 As String = String.Empty
        Public レコード更新情報 As String = String.Empty
        Public 有効フラグ As String = String.Empty
        Public 商品名_カナ As String = String.Empty
        Public 商品名 As String = String.Empty
        Public 価格_201910 As String = String.Empty
        Public 価格適用開始年月_201910 As String = String.Empty
        Public 税区分 As String = String.Empty
        Public 更新ユーザー情報 As String = String.Empty
        Public 更新キー As String = String.Empty
        ''' <summary>
        ''' Update reads neither this field nor 旧更新ユーザー情報 or グリッド行インデックス; they travel with the row
        ''' for other callers.
        ''' </summary>
        Public 旧レコード更新情報 As String = String.Empty
        Public 旧更新ユーザー情報 As String = String.Empty
        Public グリッド行インデックス As Integer = 0
    End Class
#End Region

End Class

End Namespace
