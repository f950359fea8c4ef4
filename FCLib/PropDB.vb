Imports System.Data.SqlClient

''' <summary>
''' Values kept in the database: the one row of K_管理情報 (licence, cloud and install dates, kept as
''' text, dates as "yyyy/MM/dd HH:mm:ss"), and the state of the connection.
''' </summary>
Partial Public Class PropDB
    Private Const TBL As String = "K_管理情報"

    ''' <summary>
    ''' Set when the database could not be reached, so later steps skip it; IsIgnoreConnectionError
    ''' lets a step go on regardless.
    ''' </summary>
    Public Shared IsConnectionError, IsIgnoreConnectionError As Boolean

    Private Shared Function GetValue(ByVal iCol As String) As String
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs_SelectAll(TBL, "", "")
        Return If(ado.EOF, "", ado.GetString(iCol))
    End Function

    ''' <summary>
    ''' Writes the column of the row, adding the row when the table has none.
    ''' </summary>
    Private Shared Sub SetValue(ByVal iCol As String, ByVal iValue As String)
        Dim ado As cAdo = fc.AdoObj_Upd
        ado.GetRs_Update(TBL, "")
        If ado.EOF Then ado.Append()
        ado.SetString(iCol, iValue)
        ado.Update()
    End Sub

    Private Shared Function GetDate(ByVal iCol As String) As Date
        Dim d As Date
        Return If(Date.TryParse(GetValue(iCol), d), d, New Date)
    End Function

    ''' <summary>
    ''' The empty date is kept as "".
    ''' </summary>
    Private Shared Sub SetDate(ByVal iCol As String, ByVal iValue As Date)
        SetValue(iCol, If(mAdo.isNullDate(iValue), "", fc.d日付関係.西暦YMDHMS(iValue)))
    End Sub

    ''' <summary>
    ''' The office number the licence was given for. (The flag some callers pass changes nothing.)
    ''' </summary>
    Public Shared Property FC_認証時の事業所番号(Optional ByVal is予備 As Boolean = True) As String
        Get
            Return GetValue("事業所番号")
        End Get
        Set(value As String)
            SetValue("事業所番号", value)
        End Set
    End Property

    Public Shared Property FC_認証番号 As String
        Get
            Return GetValue("認証番号")
        End Get
        Set(value As String)
            SetValue("認証番号", value)
        End Set
    End Property

    Public Shared Property FC_ヘルパーアサイン認証番号 As String
        Get
            Return GetValue("ヘルパーアサイン認証番号")
        End Get
        Set(value As String)
            SetValue("ヘルパーアサイン認証番号", value)
        End Set
    End Property

    Public Shared Property FC_クラウドID As String
        Get
            Return GetValue("クラウドID")
        End Get
        Set(value As String)
            SetValue("クラウドID", value)
        End Set
    End Property

    Public Shared Property FC_クラウドコード1 As String
        Get
            Return GetValue("クラウドコード1")
        End Get
        Set(value As String)
            SetValue("クラウドコード1", value)
        End Set
    End Property

    Public Shared Property FC_クラウドコード2 As String
        Get
            Return GetValue("クラウドコード2")
        End Get
        Set(value As String)
            SetValue("クラウドコード2", value)
        End Set
    End Property

    Public Shared Property FC_解約コード As String
        Get
            Return GetValue("解約コード")
        End Get
        Set(value As String)
            SetValue("解約コード", value)
        End Set
    End Property

    Public Shared Property FC_認証期限日付 As Date
        Get
            Return GetDate("認証期限日付")
        End Get
        Set(value As Date)
            SetDate("認証期限日付", value)
        End Set
    End Property

    Public Shared Property FC_基準年月作成期限日付 As Date
        Get
            Return GetDate("基準年月作成期限日付")
        End Get
        Set(value As Date)
            SetDate("基準年月作成期限日付", value)
        End Set
    End Property

    Public Shared Property FC_初期インストール日時 As Date
        Get
            Return GetDate("初期インストール日時")
        End Get
        Set(value As Date)
            SetDate("初期インストール日時", value)
        End Set
    End Property

    Public Shared Property FC_体験版用インストール日時 As Date
        Get
            Return GetDate("体験版用インストール日時")
        End Get
        Set(value As Date)
            SetDate("体験版用インストール日時", value)
        End Set
    End Property

    Public Shared Property FC_解約用インストール日時 As Date
        Get
            Return GetDate("解約用インストール日時")
        End Get
        Set(value As Date)
            SetDate("解約用インストール日時", value)
        End Set
    End Property

    Public Shared Property Isバージョンアップ確認メッセージ出力日付 As Date
        Get
            Return GetDate("バージョンアップ確認メッセージ出力日付")
        End Get
        Set(value As Date)
            SetDate("バージョンアップ確認メッセージ出力日付", value)
        End Set
    End Property

    ''' <summary>
    ''' "済,<time>" once the meal-defaults patch has run. No column of the DDL holds it: it is read
    ''' and written under its own name, where a database has that column.
    ''' </summary>
    Public Shared Property Patch_fennezo_施設系_食事情報初期値設定 As String
        Get
            Return GetValue("Patch_fennezo_施設系_食事情報初期値設定")
        End Get
        Set(value As String)
            SetValue("Patch_fennezo_施設系_食事情報初期値設定", value)
        End Set
    End Property

    ''' <summary>
    ''' The next number for a resident's key (the last one given plus 1), read through the caller's
    ''' cursor, which holds the lock; 利用者Key_最大Seq番号_設定 keeps it as the last one given.
    ''' </summary>
    Public Shared Function 利用者Key_最大Seq番号_取得(ByVal adoObj As cAdo) As Integer
        adoObj.GetRs_Update(TBL, "")
        Return If(adoObj.EOF, 0, mAdo.Null2Int(adoObj.GetInt("利用者Key_最大Seq番号"))) + 1
    End Function

    Public Shared Sub 利用者Key_最大Seq番号_設定(ByVal adoObj As cAdo, ByVal iSeq As Integer)
        adoObj.GetRs_Update(TBL, "")
        If adoObj.EOF Then adoObj.Append()
        adoObj.SetInt("利用者Key_最大Seq番号", iSeq)
        adoObj.Update()
    End Sub

    ''' <summary>
    ''' True when a staff member (not deleted) has the code.
    ''' </summary>
    Public Shared Function IsExists_職員コード(ByVal i職員コード As String) As Boolean
        Return 0 < CInt(Scalar(Nothing, "Select Count(*) From [M_登録情報_職員] Where [職員コード] = @p0 And [レコード削除情報] Is Null", 0, i職員コード))
    End Function

    ''' <summary>
    ''' The folder of the database server's own files; "" where no server answers on this computer's
    ''' instance.
    ''' </summary>
    Public Shared ReadOnly Property MSEE_インストールフォルダ As String
        Get
            Try
                Return IO.Path.GetDirectoryName(CStr(Scalar("master", "Exec sp_helpfile", "filename")))
            Catch ex As SqlException
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Column iCol of the first row iSql gives (iValue as @p0), on the program's database or iDb.
    ''' </summary>
    Private Shared Function Scalar(ByVal iDb As String, ByVal iSql As String, ByVal iCol As Object, Optional ByVal iValue As Object = Nothing) As Object
        Dim ds As String = "", db As String = ""
        fc.get_DsDb(ds, db)
        Using con As New SqlConnection(cAdo.makeConnectionString(ds, If(iDb, db)))
            con.Open()
            Using cmd As New SqlCommand(iSql, con)
                If iValue IsNot Nothing Then cmd.Parameters.AddWithValue("@p0", iValue)
                Using r As SqlDataReader = cmd.ExecuteReader
                    Return If(r.Read, r(iCol), Nothing)
                End Using
            End Using
        End Using
    End Function
End Class
