' Holds one nutrition care plan row for a user and keeps its short-term goal rows in a shared
' list, backed by a child table linked through FK_栄養ケア計画_計画書. LoadData reads the plan and then
' replaces the shared list. Callers edit that list, and SaveData_Ado saves the plan and matches
' the child table against the list by 更新キー. DeleteData_Ado removes the plan together with its
' child rows. Both save and delete then refresh the user's management information.
Imports FCLib

''' <summary> データクラス</summary>
Public Class cデータ_サービス計画_栄養ケア計画_計画書
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 利用者氏名 As String

    Public PK_栄養ケア計画_計画書 As Integer                      '<----PKコード

    ''' <summary> 計画書番号</summary>
    Public 計画書番号 As Integer
    ''' <summary> 入所日</summary>
    Public 入所日 As DateTime

    ''' <summary> 初回作成日</summary>
    Public 初回作成日 As DateTime

    ''' <summary> 作成変更日</summary>
    Public 作成変更日 As DateTime

    Public 作成者_職員コード As String

    ''' <summary> 利用者及び家族の意向</summary>
    Public 利用者及び家族の意向 As String

    ''' <summary> 解決すべき課題(ニーズ)</summary>
    Public 解決すべき課題 As String

    ''' <summary> 低栄養状態のリスク</summary>
    Public 低栄養状態のリスク As String

    ''' <summary> 長期目標と期間</summary>
    Public 長期目標と期間 As String

    ''' <summary> 特記事項</summary>
    Public 特記事項 As String

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_栄養ケア計画_計画書")
    End Sub
    ''' <summary>
    ''' Child table holding the short-term goal rows; each row points back to its plan through
    ''' FK_栄養ケア計画_計画書.
    ''' </summary>
    Public ReadOnly Property TBL_NAME_CHILD As String
        Get
            Return ("T_サービス計画_栄養ケア計画_計画書_短期目標")
        End Get
    End Property

    ''' <summary> データクラス_共通部</summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("FK_利用者")
        ModifyList("利用者氏名")
        ModifyList("PK_栄養ケア計画_計画書")
        ModifyList("計画書番号")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Shared, so every instance and every caller sees the same list; loading any plan replaces it
    ''' and saving any plan reads it, so load, edit and save must concern the same plan.
    ''' </summary>
    Private Shared m行データ_リスト As New List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)

    Public Shared Property 行データ_リスト As List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)
        Get
            Return m行データ_リスト
        End Get
        Set(value As List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標))
            m行データ_リスト = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a new list of the rows whose 分類 text equals en.enumToString of the given value; the
    ''' rows are the same objects as in the shared list, so edits to them reach SaveData_Ado, but
    ''' adding to or removing from the returned list does not.
    ''' </summary>
    Public Shared ReadOnly Property 行データ_リスト(ByVal 分類 As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類) As List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)
        Get
            Dim ret As New List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)
            For Each item In m行データ_リスト
                If item.分類 = en.enumToString(分類, True) Then
                    ret.Add(item)
                End If
            Next
            Return ret
        End Get
    End Property

    Private mSqlText As String

    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        ' The plan row is deleted first; if that fails, the child rows and management info are
        ' left untouched.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        Dim ret As Boolean = True
        '子データの削除
        If ret Then
            '子テーブル削除
            adoObj.GetRs_Update(TBL_NAME_CHILD, String.Format("[FK_栄養ケア計画_計画書] = {0}", PK_栄養ケア計画_計画書))
            ' Each matching child row is deleted and written back before moving on, until the
            ' recordset reaches EOF.
            Do Until adoObj.EOF
                adoObj.Delete()
                adoObj.Update()
                adoObj.MoveNext()
            Loop
        End If
        '管理情報_利用者基本更新
        If ret Then Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        Return ret
    End Function


    Public Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean
        ' The base load always uses SQL_TblName, so defaultTblName is not used here; this load
        ' must fill PK_栄養ケア計画_計画書 before the child query is built from it.
        Dim ret = MyBase.LoadData(SQL_TblName, defaultFindStr, defaultOrderStr)
        If Not ret Then Return ret

        mSqlText = String.Format("Select * From [{0}] {1} [FK_栄養ケア計画_計画書] = '{2}' order by [表示Seq番号]", TBL_NAME_CHILD, mAdo.AdoMakeSqlWhere("", False), Me.PK_栄養ケア計画_計画書)
        ret = LoadData_行()
        Return ret
    End Function


    ''' <summary> 行データ取得</summary>
    Private Function LoadData_行() As Boolean
        '初期化
        行データ_リスト = New List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)

        ' A fresh instance is created after each Add so every list entry is a distinct object;
        ' reusing rec would fill the list with references to the last row read.
        Dim rec As New cデータ_サービス計画_栄養ケア計画_計画書_短期目標
        Dim ado As cAdo = fc.AdoObj_Seq
        Call ado.GetRs(mSqlText)
        Do Until ado.EOF
            rec.LoadData_Ado(ado)
            行データ_リスト.Add(rec)
            ado.MoveNext()

            '新規レコード展開を行うため追加展開
            rec = New cデータ_サービス計画_栄養ケア計画_計画書_短期目標
        Loop

        Return True
    End Function

    ''' <summary> Insert直後にNewした主キーの確定</summary>
    ''' <returns>False：以後の処理を中止(SaveData_Ado自体False)</returns>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
            ' Only for a new plan: the key comes from Get最大_計画基準番号_改 over the whole table, while
            ' 計画書番号 uses the same call limited to the selected user's rows, so plan numbers are
            ' counted per user.
            PK_栄養ケア計画_計画書 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, SQL_TblName, "PK_栄養ケア計画_計画書", True, "")
            計画書番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, SQL_TblName, "計画書番号", True, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key))
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            Me.利用者氏名 = mCashManager.Get利用者情報(Me.FK_利用者).simei
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(adoObj As cAdo, Optional isNew As Boolean = False) As Boolean

        ' If the base save fails, the child table is not touched.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)

        '子データの取得
        Dim tmp_LstData As New List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)


        ' Reads the child rows now stored for this plan so they can be compared with the in-memory
        ' list.
        mSqlText = String.Format("Select * From [{0}] {1} [FK_栄養ケア計画_計画書] = '{2}' order by [表示Seq番号]", TBL_NAME_CHILD, mAdo.AdoMakeSqlWhere("", False), Me.PK_栄養ケア計画_計画書)
        adoObj.GetRs(mSqlText)
        Do Until adoObj.EOF
            Dim tmpData As New cデータ_サービス計画_栄養ケア計画_計画書_短期目標
            tmpData.LoadData_Ado(adoObj)
            tmp_LstData.Add(tmpData)
            adoObj.MoveNext()
        Loop


        '削除があれば実行
        Dim str_更新キー As New FCLib.cSqlString
        ' Any stored row whose 更新キー has no match in the shared list is queued for deletion; for
        ' example, stored keys A, B, C against list keys A, C, D queue only B.
        For Each tmp_data As cデータ_サービス計画_栄養ケア計画_計画書_短期目標 In tmp_LstData
            Dim isFound = False
            For Each data As cデータ_サービス計画_栄養ケア計画_計画書_短期目標 In 行データ_リスト
                If tmp_data.更新キー = data.更新キー Then isFound = True : Exit For
            Next
            If Not isFound Then
                str_更新キー.Add(tmp_data.更新キー, "'", ",", "")
            End If
        Next
        '削除処理
        If Not str_更新キー.IsEmpty Then
            adoObj.GetRs_Update(TBL_NAME_CHILD, str_更新キー.Text("更新キー", False, False))
            Do Until adoObj.EOF
                adoObj.Delete()
                adoObj.Update()
                adoObj.MoveNext()
            Loop
        End If

        '更新処理用　未実行データリスト
        Dim lstData As New List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)

        ' Rows whose FK_利用者 is empty are kept out of the pending-insert list; rows matched below
        ' are removed from it, so what remains gets inserted afterwards.
        For Each data As cデータ_サービス計画_栄養ケア計画_計画書_短期目標 In 行データ_リスト
            If "" = (data.FK_利用者) Then
                Continue For
            End If
            lstData.Add(data)
        Next

        'rs 基本データ
        adoObj.GetRs_Update(TBL_NAME_CHILD, String.Format("[FK_栄養ケア計画_計画書] = '{0}'", Me.PK_栄養ケア計画_計画書))
        '子データの更新
        adoObj.GetRs_Update(TBL_NAME_CHILD, String.Format("[FK_栄養ケア計画_計画書] = '{0}'", Me.PK_栄養ケア計画_計画書))
        ' For each stored row, every list entry with the same 更新キー is given the selected user and
        ' written into the current record; in the A, C, D example, A and C are updated here and D
        ' stays pending.
        Do Until adoObj.EOF
            '一致する更新キー があれば実行し、List削除
            For Each data As cデータ_サービス計画_栄養ケア計画_計画書_短期目標 In 行データ_リスト
                If (data.更新キー = adoObj.GetString("更新キー")) Then
                    data.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                    data.SaveData_Ado(adoObj, False)
                    adoObj.Update()
                    lstData.Remove(data)
                End If
            Next
            adoObj.MoveNext()
        Loop

        ' Rows still pending are inserted as new records linked to this plan's key.
        For Each data As cデータ_サービス計画_栄養ケア計画_計画書_短期目標 In lstData
            data.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            data.FK_栄養ケア計画_計画書 = Me.PK_栄養ケア計画_計画書
            data.SaveData(True, TBL_NAME_CHILD, "")
        Next

        Return True

    End Function

End Class
