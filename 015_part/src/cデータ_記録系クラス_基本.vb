' Loads the rows of a named table into a list of record objects and writes edited rows back to it.
' LoadInf builds the query and reads rows through GetDataList, which calls the overridable
' InvokeLoadInf once per row. It stores the result in both the instance list and the shared list.
' SaveInf holds a DB lock while it deletes the rows keyed in 削除行リスト and their photo binaries, then
' appends or overwrites each row flagged IsUpdate through the overridable InvokeSaveInf, and
' finally releases the lock. Derived classes map their own extra columns by overriding the two
' Invoke methods.
Option Strict Off
Option Explicit On
Imports mVeltaTix_共通情報 = 施設版.mFirstCare_共通情報

Public Class cデータ_記録系クラス_基本
    Inherits cデータ_基本


    Public 詳細行リスト As List(Of c記録系_基本)
    ''' <summary>
    ''' LoadInf assigns the same list reference as 詳細行リスト, so this shared field and the instance
    ''' list refer to one list object.
    ''' </summary>
    Shared Public Share詳細行リスト As List(Of c記録系_基本)

    ''' <summary>
    ''' Holds 更新キー values of rows to delete on the next SaveInf, which replaces it with a new empty
    ''' list after deleting.
    ''' </summary>
    Public 削除行リスト As List(Of String)

    Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' DBから情報を引き込む。
    ''' 派生用："", "", "[Seq番号] desc" をセットして使用するべし。
    ''' </summary>
    ''' <param name="defaultTblName"></param>
    Public Overridable Sub LoadInf(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "")

        If defaultTblName = "" Then
            If fc._IsDebug Then
                MsgBox("LoadInf():テーブル名指定なし！")
                Stop
            End If
        End If

        Dim objDB As cAdo
        Dim strSQL_Where As String = ""
        ' The flag passed to AdoMakeSqlWhere depends on whether a caller condition is appended
        ' after the result.
        If defaultFindStr <> "" Then
            strSQL_Where = mAdo.AdoMakeSqlWhere("", False) & defaultFindStr
        Else
            strSQL_Where = mAdo.AdoMakeSqlWhere("", True)
        End If
        ' Descending sequence order means row number 1 goes to the highest Seq番号. For example,
        ' rows with Seq 5, 3 and 1 get numbers 1, 2 and 3.
        If defaultOrderStr = "" Then defaultOrderStr = "Order by [Seq番号] desc" 'デフォルト値

        objDB = fc.AdoObj_Seq

        objDB.GetRs(String.Format("Select * From [{0}] {1} {2}", defaultTblName, strSQL_Where, defaultOrderStr))

        詳細行リスト = New List(Of c記録系_基本)
        詳細行リスト = Me.GetDataList(objDB)

        Share詳細行リスト = 詳細行リスト

    End Sub
    Overridable Function GetDataList(ByRef adoobj As cAdo) As List(Of c記録系_基本)

        Dim lngcnt As Integer = 1
        GetDataList = New List(Of c記録系_基本)

        ' An empty result set leaves the list empty. Row numbers follow read order starting at 1.
        Do Until adoobj.EOF

            GetDataList.Add(Me.InvokeLoadInf(adoobj, lngcnt))

            lngcnt += 1
            adoobj.MoveNext()

        Loop

        GetDataList = GetDataList
    End Function
    ''' <summary>
    ''' Maps only the columns common to all record tables. Overrides can call this and then fill
    ''' their own columns.
    ''' </summary>
    Overridable Function InvokeLoadInf(ByRef adoobj As cAdo, n As Integer) As c記録系_基本
        InvokeLoadInf = New c記録系_基本

        InvokeLoadInf.行番号 = n

        'ｸﾗｽ_記録系_基本
        InvokeLoadInf.FK_利用者 = adoobj.GetString("FK_利用者")
        InvokeLoadInf.姓名 = adoobj.GetString("姓名")
        InvokeLoadInf.Seq番号 = adoobj.GetInt("Seq番号")
        InvokeLoadInf.更新キー = adoobj.GetString("更新キー")
        InvokeLoadInf.年月日 = adoobj.GetDate("年月日")
        InvokeLoadInf.分類 = adoobj.GetString("分類")
        InvokeLoadInf.報告者 = adoobj.GetString("報告者")
        InvokeLoadInf.レコード更新情報 = adoobj.GetDate("レコード更新情報") 'レコード更新情報
        InvokeLoadInf.レコード作成情報 = adoobj.GetDate("レコード作成情報") 'レコード作成情報

    End Function

    ''' <summary>
    ''' DBキャッシュに保存する関数
    ''' </summary>
    ''' <param name="defaultTblName"></param>
    Sub SaveInf(Optional ByVal defaultTblName As String = "")

        If defaultTblName = "" Then
            If fc._IsDebug Then
                MsgBox("LoadInf():テーブル名指定なし！")
                Stop
            End If
        End If

        Dim objDB As cAdo
        Dim sqlstr As String
        Dim strSQL_Where As String

        ' The lock is held until UnLockDB at the end of this method.
        objDB = mLock.LockDB(en.LOCK_TYPE.TYPE_PLG)

        'DBの情報を読込みます
        Select Case defaultTblName
            Case "T_日常業務_報告連絡"
                strSQL_Where = mAdo.AdoMakeSqlWhere("", True)
            Case mAdo.TBL_KAIGOSHIENKEIKA
                ' Every branch escapes embedded quotes by doubling them, so O'Neil is written as
                ' O''Neil inside the literal.
                If PropIni.IsDebug_DB共有あり Then 'バージョン同時更新の場合、利用者でのみ検索
                    strSQL_Where = String.Format("{0} [FK_利用者] = '{1}' And [サービス名称] = '施設'", mAdo.AdoMakeSqlWhere("", False), Replace(mVeltaTix_共通情報.Selected利用者Key, "'", "''"))
                Else '通常
                    strSQL_Where = String.Format("{0} [FK_利用者] = '{1}' And ([サービス名称] <> '提供' Or [サービス名称] Is Null)", mAdo.AdoMakeSqlWhere("", False), Replace(mVeltaTix_共通情報.Selected利用者Key, "'", "''"))
                End If
            Case "T_日常業務_FAX連絡票"
                ' The admin login gets the unfiltered condition; any other user is restricted to
                ' rows whose 作成者 is their own login ID.
                If PropRes.LoginUserId = "admin" Then
                    strSQL_Where = mAdo.AdoMakeSqlWhere("", True)
                Else
                    strSQL_Where = String.Format("{0} [作成者] = '{1}'", mAdo.AdoMakeSqlWhere("", False), Replace(PropRes.LoginUserId, "'", "''"))
                End If

            Case Else
                strSQL_Where = String.Format("{0} [FK_利用者] = '{1}'", mAdo.AdoMakeSqlWhere("", False), Replace(mVeltaTix_共通情報.Selected利用者Key, "'", "''"))
        End Select


        Dim strKey_Update As New List(Of String) '行更新確認用
        sqlstr = String.Format("Select * From [{0}]", defaultTblName) & strSQL_Where


        '削除確認
        Dim sqlstr_delete As New cSqlString
        Dim adoDelete As New cSqlString 'バイナリキーは残す
        ' Each pending key is added quoted and comma-separated, and Text("更新キー") supplies the
        ' condition used to open the matching rows for update.
        For Each tmp As String In 削除行リスト
            sqlstr_delete.Add(tmp, "'", ",")
        Next

        If sqlstr_delete.IsEmpty = False Then
            objDB.GetRs_Update(defaultTblName, sqlstr_delete.Text("更新キー"))
            Do Until objDB.EOF
                ' Only for this table is the photo binary key collected before the row is deleted,
                ' so the binary can be removed afterwards.
                If defaultTblName = mAdo.TBL_KAIGOSHIENKEIKA Then
                    Debug.Print(String.Format("経過記録セーブ行：【削除】:{0}:{1}", objDB.GetString("姓名"), fc.d日付関係.和暦YMD(objDB.GetDate("年月日"))))
                    adoDelete.Add(objDB.GetString("写真バイナリキー"), True)
                End If

                objDB.Delete()
                objDB.Update()
                objDB.MoveNext()
            Loop
        End If

        'バイナリの消滅もします
        If 0 < adoDelete.List.Length Then
            Dim isCashBackup As Boolean = True
            For Each tmp2 As String In adoDelete.List
                cデータ_バイナリ管理._SharedDeleteバイナリ(objDB, tmp2, isCashBackup)
            Next
        End If

        削除行リスト = New List(Of String)


        Dim bin削除 As New List(Of String)
        For Each item As c記録系_基本 In 詳細行リスト

            ' Unchanged rows are not written; for the care-record table they are only logged.
            If item.IsUpdate = False Then
                If defaultTblName = mAdo.TBL_KAIGOSHIENKEIKA Then
                    Debug.Print(String.Format("経過記録セーブ行：【{0}】:{1}：{2}：{3}", item.IsUpdate, Get利用者情報(item.FK_利用者).simei, fc.d日付関係.和暦YMD(item.年月日), item.分類))
                End If
                Continue For
            End If

            '追加か上書きか

            Dim add_upd_str As String = ""
            ' A missing 更新キー means the row is new and gets appended; otherwise the existing row is
            ' overwritten.
            objDB.GetRs_Update(defaultTblName, String.Format("[更新キー] = '{0}'", Replace(item.更新キー, "'", "''")))
            If objDB.EOF Then
                objDB.Append()
                add_upd_str = "新規"
            Else
                add_upd_str = "上書"
            End If
            If defaultTblName = mAdo.TBL_KAIGOSHIENKEIKA Then
                Debug.Print(String.Format("経過記録セーブ行：【{0}】:{1}：{2}：{3}", add_upd_str, Get利用者情報(item.FK_利用者).simei, fc.d日付関係.和暦YMD(item.年月日), item.分類))
            End If

            ' When the photo data has been cleared but a key remains, the key is queued so its
            ' binary is deleted after all rows are saved.
            If "" = item.写真バイナリデータ AndAlso "" <> item.写真バイナリキー Then
                bin削除.Add(item.写真バイナリキー)
            End If
            Me.InvokeSaveInf(objDB, item)
            ' InvokeSaveInf fills the current record's fields, and Update then writes them.
            objDB.Update()

        Next
        'バックアップダウンのために一時削除したバイナリをデータベースから削除します
        For Each tmp3 As String In bin削除
            cデータ_バイナリ管理._SharedDeleteバイナリ(objDB, tmp3, True)
        Next

        ' Runs for every table, using the selected user's key.
        Update管理情報_利用者基本(objDB, mVeltaTix_共通情報.Selected利用者Key)

        mLock.UnLockDB(objDB)

    End Sub
    ''' <summary>
    ''' The base version writes no columns, so column values for a saved row come only from an
    ''' override.
    ''' </summary>
    Overridable Sub InvokeSaveInf(ByRef adoobj As cAdo, DataS As c記録系_基本)

        'テーブル_記録系_基本

    End Sub
End Class
