Option Strict Off

Imports System.Reflection

''' <summary>
''' Base of the data classes: one row of the table SQL_TblName, keyed by 更新キー. Its item list
''' (cItemData: the screen's controls, and the fields added by ModifyList) says which fields load
''' from, save to and show as which columns. Saving and deleting run under mLock's write lock.
''' </summary>
Public Class cデータ_基本
    Public 更新キー As String = ""
    ''' <summary>
    ''' The table. This and the two below are properties, not fields: the classes that write every public field of
    ''' theirs as a column (GetFields) meet only 更新キー of this base.
    ''' </summary>
    Public Property SQL_TblName As String = ""
    ''' <summary>
    ''' The condition of the last LoadData.
    ''' </summary>
    Public Property SQL_Find As String = ""
    ''' <summary>
    ''' The date [レコード更新情報] starts with, set by LoadData_Ado.
    ''' </summary>
    Public Property 最終更新日 As Date
    Protected mItemList As List(Of cItemData)
    ' Made without a screen's item list: every public field that names a column loads and saves.
    Private mIs全項目 As Boolean

    Public Sub New()
        Me.New(Nothing, "")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        mItemList = If(itemList, New List(Of cItemData))
        mIs全項目 = itemList Is Nothing
        SQL_TblName = tblName
        ' Items bound by a control's Tag come without their field: it is the field of the column's name
        ' (a column's ・, which no VB name takes, stands as _ in the field's).
        For Each item As cItemData In mItemList
            If item.FI_項目 Is Nothing AndAlso item.DB_項目名 <> "" Then item.FI_項目 = GetDataClassType.GetField(item.DB_項目名.Replace("・", "_"))
        Next
    End Sub

    ''' <summary>
    ''' The public fields take the values of the cursor's current row.
    ''' </summary>
    Public Sub New(ByVal adoObj As cAdo)
        Me.New(Nothing, "")
        adoObj.Load_1レコード(Me, Nothing)
    End Sub

    Public ReadOnly Property ItemList As List(Of cItemData)
        Get
            Return mItemList
        End Get
    End Property

    Public Overridable Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Adds the field of that name, bound to no control, to the item list: its column type follows
    ''' the field's type.
    ''' </summary>
    Protected Sub ModifyList(ByVal iFieldName As String)
        Dim fi As FieldInfo = GetDataClassType.GetField(iFieldName)
        If fi Is Nothing Then Return
        Dim typ As String = "varchar"
        If fi.FieldType Is GetType(Integer) Then typ = "int"
        If fi.FieldType Is GetType(Date) Then typ = "datetime"
        cItemData.Add(mItemList, Nothing, iFieldName & "," & typ, fi)
    End Sub

#Region "読込み"
    ''' <summary>
    ''' Reads the first row of the table (defaultTblName or SQL_TblName) that fits defaultFindStr;
    ''' with none, the data is cleared and 更新キー is "".
    ''' </summary>
    Public Overridable Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        If defaultTblName <> "" Then SQL_TblName = defaultTblName
        SQL_Find = defaultFindStr
        Dim ado As cAdo = If(cAdo.Isロック中, fc.AdoObj_Upd, fc.AdoObj_Seq)
        ado.GetRs_SelectAll(SQL_TblName, defaultFindStr, defaultOrderStr)
        If ado.EOF Then
            ClearData()
            Return True
        End If
        Dim ret As Boolean = LoadData_Ado(ado)
        LoadData_直後の処理()
        Return ret
    End Function

    Public Function LoadDataBy更新キー(ByVal i更新キー As String) As Boolean
        Return LoadData(SQL_TblName, mV4_Ado.SQL_検索_更新キー(i更新キー), "")
    End Function

    ''' <summary>
    ''' The items' fields take the current row's values (a Boolean field with a code value: whether
    ''' the column holds that code).
    ''' </summary>
    Public Overridable Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        更新キー = adoObj.GetString("更新キー")
        最終更新日 = adoObj.GetDate("レコード更新情報")
        If mIs全項目 Then adoObj.Load_1レコード(Me, Nothing)
        For Each item As cItemData In mItemList
            If item.FI_項目 Is Nothing OrElse item.DB_項目名 = "" Then Continue For
            Dim t As Type = item.FI_項目.FieldType
            Dim col As String = item.DB_項目名
            If t Is GetType(Boolean) Then
                item.FI_項目.SetValue(Me, If(item.ラジオボタン値 = "", adoObj.GetBoolean(col), adoObj.GetString(col) = item.ラジオボタン値))
            ElseIf t Is GetType(Integer) Then
                item.FI_項目.SetValue(Me, adoObj.GetInt(col))
            ElseIf t Is GetType(Date) Then
                item.FI_項目.SetValue(Me, adoObj.GetDate(col))
            ElseIf t Is GetType(String) Then
                item.FI_項目.SetValue(Me, adoObj.GetString(col))
            Else
                item.FI_項目.SetValue(Me, Convert.ChangeType(Val(adoObj.GetString(col)), t))
            End If
        Next
        Return True
    End Function

    Public Overridable Sub LoadData_直後の処理()
    End Sub

    ''' <summary>
    ''' One object of T for each row of the table that fits iFind, in iOrder.
    ''' </summary>
    Public Shared Function MakeList(Of T As {cデータ_基本, New})(ByVal iTblName As String, ByVal iFind As String, Optional ByVal iOrder As String = "", Optional ByVal iDummy As String = "") As T()
        Dim ret As New List(Of T)
        For Each ado As cAdo In New SelectAll(iTblName, iFind, iOrder, If(cAdo.Isロック中, fc.AdoObj_Upd, Nothing))
            Dim d As New T
            d.SQL_TblName = iTblName
            d.LoadData_Ado(ado)
            ret.Add(d)
        Next
        Return ret.ToArray
    End Function

    Public Shared Function MakeリストOf基本データ(Of T As {cデータ_基本, New})(ByVal iTblName As String, ByVal iFind As String, Optional ByVal iOrder As String = "", Optional ByVal iDummy As String = "") As List(Of T)
        Return MakeList(Of T)(iTblName, iFind, iOrder).ToList
    End Function
#End Region

#Region "保存・削除"
    Public Overridable Sub SaveData_直前の処理()
    End Sub

    ''' <summary>
    ''' Writes the data (isNew, or no 更新キー yet: as a new row) under the write lock; False when the lock is held or
    ''' SaveData_Lock直後 fails, and then nothing is written.
    ''' </summary>
    Public Overridable Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        If defaultTblName <> "" Then SQL_TblName = defaultTblName
        If defaultUniqueKey <> "" Then 更新キー = defaultUniqueKey
        ' A row never stored (no 更新キー) is new whatever the caller says: screens save it with "保存".
        isNew = isNew OrElse 更新キー = ""
        SaveData_直前の処理()
        Dim ado As cAdo = mLock.LockDB()
        If ado Is Nothing Then Return False
        Dim ok As Boolean = False
        Try
            ok = SaveData_Lock直後(ado, isNew)
            If ok Then
                ado.GetRs_Update(SQL_TblName, If(isNew, "1 = 0", mV4_Ado.SQL_検索_更新キー(更新キー)))
                If ado.EOF Then
                    ado.Append()
                    isNew = True
                End If
                ok = SaveData_Ado(ado, isNew)
            End If
        Finally
            If ok Then mLock.UnLockDB(ado) Else mLock.CancelLockDB(ado)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' What a class does under the lock before its row is written (keys, numbers); False stops the save. SaveData
    ''' then finds the row by 更新キー (a new row when isNew or none is found) and writes it with SaveData_Ado.
    ''' </summary>
    Public Overridable Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The items' fields go into the cursor's current row, which is written when new, changed, or
    ''' when SaveData_Extra says so. A new row without 更新キー gets one; new appends a row (as each new row of a loop
    ''' does), unless the current row is one appended and not yet written.
    ''' </summary>
    Public Overridable Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If isNew AndAlso Not adoObj.Is追加行 Then adoObj.Append()
        If 更新キー = "" Then 更新キー = Guid.NewGuid.ToString
        Dim log As New List(Of String)
        If mIs全項目 Then
            adoObj.Save_1レコード(Me, Nothing, False)
            log.Add("*")
        End If
        For Each item As cItemData In mItemList
            If item.FI_項目 IsNot Nothing AndAlso item.DB_項目名 <> "" Then cItemData.SaveVal(adoObj, item, Me, log)
        Next
        If adoObj.GetString("更新キー") <> 更新キー Then adoObj.SetString("更新キー", 更新キー)
        Dim isUpdate As Boolean = isNew OrElse 0 < log.Count
        If Not SaveData_Extra(adoObj, isUpdate) Then Return False
        If isUpdate Then adoObj.Update()
        Return True
    End Function

    ''' <summary>
    ''' Writes what else the class keeps; setting isUpdate makes the row be written.
    ''' </summary>
    Public Overridable Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        Return True
    End Function

    Public Overridable Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Marks the row of 更新キー deleted, under the write lock.
    ''' </summary>
    Public Overridable Function DeleteData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        If defaultTblName <> "" Then SQL_TblName = defaultTblName
        If defaultUniqueKey <> "" Then 更新キー = defaultUniqueKey
        Dim ado As cAdo = mLock.LockDB()
        If ado Is Nothing Then Return False
        Dim ok As Boolean = False
        Try
            ado.GetRs_Update(SQL_TblName, mV4_Ado.SQL_検索_更新キー(更新キー))
            ok = DeleteData_Ado(ado)
        Finally
            If ok Then mLock.UnLockDB(ado) Else mLock.CancelLockDB(ado)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Marks the cursor's current row deleted.
    ''' </summary>
    Public Overridable Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        adoObj.Delete()
        adoObj.Update()
        Return True
    End Function

    ''' <summary>
    ''' [ログ更新情報] of the cursor's current row gets the time and iText; Update writes it.
    ''' </summary>
    Public Shared Sub s_Putログ更新情報_ログ情報に直接書込み(ByVal adoObj As cAdo, ByVal iText As String)
        adoObj.SetString("ログ更新情報", Trim(Now.ToString("yyyy\/MM\/dd HH\:mm\:ss") & " " & iText))
    End Sub

    ''' <summary>
    ''' A log line for a changed column.
    ''' </summary>
    Public Shared Function f_Editログ情報_新旧フィールド値(ByVal i項目名 As String, ByVal i旧値 As Object, ByVal i新値 As Object) As String
        Return String.Format("{0}:{1}→{2}", i項目名, i旧値, i新値)
    End Function
#End Region

#Region "画面"
    ''' <summary>
    ''' Empties the items' fields (the empty marks for int and date) and 更新キー.
    ''' </summary>
    Public Overridable Sub ClearData()
        更新キー = ""
        For Each item As cItemData In mItemList
            If item.FI_項目 Is Nothing Then Continue For
            Dim t As Type = item.FI_項目.FieldType
            If t Is GetType(String) Then
                item.FI_項目.SetValue(Me, "")
            ElseIf t Is GetType(Integer) Then
                item.FI_項目.SetValue(Me, Integer.MinValue)
            ElseIf t Is GetType(Date) Then
                item.FI_項目.SetValue(Me, Date.MinValue)
            ElseIf t.IsValueType Then
                item.FI_項目.SetValue(Me, Activator.CreateInstance(t))
            End If
        Next
    End Sub

    Public Overridable Sub Data2Screen()
        For Each item As cItemData In mItemList
            If item.画面_コントロール IsNot Nothing Then cItemData.DispVal(item, Me)
        Next
    End Sub

    Public Overridable Function Screen2Data() As Boolean
        For Each item As cItemData In mItemList
            If item.画面_コントロール IsNot Nothing Then cItemData.ReadVal(item, Me)
        Next
        Return True
    End Function

    Public Overridable Function PrintData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The column a field is read from or written to: in every mode the column of the same name.
    ''' </summary>
    Public Shared Function Convertフィールド名(ByVal iMode As en.フィールド名_変換モード, ByVal iFieldName As String) As String
        Return iFieldName
    End Function

    ''' <summary>
    ''' Copies the public fields of iFrom to iTo.
    ''' </summary>
    Public Shared Sub CopyTo(ByVal iFrom As Object, ByVal iTo As Object)
        For Each f As FieldInfo In iFrom.GetType.GetFields
            If Not f.IsStatic AndAlso Not f.IsInitOnly AndAlso f.DeclaringType.IsInstanceOfType(iTo) Then f.SetValue(iTo, f.GetValue(iFrom))
        Next
    End Sub
#End Region
End Class
