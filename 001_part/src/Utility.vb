Imports System.Data.SqlClient

''' <summary>
''' Rules the screens share: the kinds of service, whether a service still has rows to copy into the
''' _201910 tables, the consumption tax from October 2019 (10 %, reduced rate 8 %), the checks made
''' while saving, and the flag of K_管理情報 that marks the bulk copy as complete.
''' </summary>
Public Module Utility

    ''' <summary>
    ''' The names are the captions of the selection screen's buttons.
    ''' </summary>
    Public Enum サービス区分
        付帯または単独サービス
        有料サービス
        居住サービス
    End Enum

    Private is四捨五入 As Boolean = False

    ''' <summary>
    ''' True while the service's screen would list rows; a failed query counts as rows left.
    ''' </summary>
    Public Function サービス別_複写データ対象データの有無(ByVal iサービス区分 As サービス区分, ByVal is住宅版 As Boolean) As Boolean
        Dim sql As String
        If iサービス区分 = サービス区分.付帯または単独サービス Then
            sql = 保険外サービス.Query_M_登録情報_保険外サービス.selectForGrid()
        Else
            sql = 有料サービス.Query_M_登録情報_有料サービス.selectForGrid(iサービス区分, is住宅版)
        End If
        Dim dt As DataTable = DBConnection.SafelyExecuteQuery(sql)
        Return dt Is Nothing OrElse dt.Rows.Count > 0
    End Function

    ''' <summary>
    ''' The tax is cut off below one yen, or with is四捨五入 rounded half away from zero.
    ''' </summary>
    Public Sub 消費税_端数処理設定(ByVal i四捨五入 As Boolean)
        is四捨五入 = i四捨五入
    End Sub

    Public Function Calc税込金額(ByVal i本体 As Integer) As Integer
        Return 端数処理(i本体 * 1.1D)
    End Function

    Public Function Calc軽減税込金額(ByVal i本体 As Integer) As Integer
        Return 端数処理(i本体 * 1.08D)
    End Function

    Private Function 端数処理(ByVal i金額 As Decimal) As Integer
        Return CInt(If(is四捨五入, Math.Round(i金額, MidpointRounding.AwayFromZero), Math.Truncate(i金額)))
    End Function

    ''' <summary>
    ''' True when iテーブル名 already holds a row whose i列名 is i値 (a failed query counts as held).
    ''' </summary>
    Public Function 保険外サービス_データ追加済み(ByVal iテーブル名 As String, ByVal i列名 As String, ByVal i値 As String, ByVal isトランザクション中 As Boolean) As Boolean
        Dim dt = DBConnection.SafelyExecuteQuery(String.Format("select TOP 1 1 from [{0}] where [{1}] = @値", iテーブル名, i列名), {New SqlParameter("@値", i値)}, isトランザクション中)
        Return dt Is Nothing OrElse dt.Rows.Count > 0
    End Function

    ''' <summary>
    ''' True when the row was changed or removed by someone else since it was read: its
    ''' [レコード更新情報] or [更新ユーザー情報] is no longer what was read.
    ''' </summary>
    Public Function 楽観ロック判定(ByVal iテーブル名 As String, ByVal i更新キー As String, ByVal i旧レコード更新情報 As String, ByVal i旧更新ユーザー情報 As String, ByVal isトランザクション中 As Boolean) As Boolean
        Dim dt = DBConnection.SafelyExecuteQuery(String.Format("select [レコード更新情報], [更新ユーザー情報] from [{0}] where [更新キー] = @更新キー", iテーブル名), {New SqlParameter("@更新キー", i更新キー)}, isトランザクション中)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return True
        Return Convert.ToString(dt.Rows(0)(0)) <> i旧レコード更新情報 OrElse Convert.ToString(dt.Rows(0)(1)) <> i旧更新ユーザー情報
    End Function

    ''' <summary>
    ''' Not empty once every service's new prices are registered.
    ''' </summary>
    Public ReadOnly Property K_管理情報_一括複写完了フラグ As String
        Get
            Dim dt = DBConnection.SafelyExecuteQuery("select TOP 1 [一括複写完了フラグ] from [K_管理情報] where [レコード削除情報] is null")
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return String.Empty
            Return Convert.ToString(dt.Rows(0)(0))
        End Get
    End Property

    Public Sub DB更新_K_管理情報_一括複写完了フラグ_更新処理()
        Try
            DBConnection.OpenConnection()
            DBConnection.ExecuteNonQuery("update [K_管理情報] set [一括複写完了フラグ] = '1', [レコード更新情報] = CONVERT(varchar, GETDATE(), 121) where [レコード削除情報] is null")
        Finally
            DBConnection.CloseConnection()
        End Try
    End Sub

End Module
