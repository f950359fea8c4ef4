' Data record for one holiday in M_登録情報_祝祭日, with shared helpers that search holiday data. Saving
' writes 年月日 explicitly through SaveData_Extra. Both save and delete refresh the holiday data held
' by mCashManager, but only after the base operation succeeds. The shared IsHoliday then reads
' that cached array.
Imports FCLib

Public Class cデータ_登録_祝祭日
    Inherits cデータ_基本

    Public ログ更新情報 As String
    Public 年月日 As Date
    Public コメント As String

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' Binds the table name with no item list.
        Me.New(Nothing, "M_登録情報_祝祭日")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean

        Return MyBase.LoadData_Ado(adoObj)
    End Function
    ''' <summary>
    ''' Returns False without setting oMsgInf.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Return False
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean

        If isNew Then
        End If

        ' If the base save fails, False is returned and the mCashManager data is left as it was.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        mCashManager.Update管理情報_祝祭日情報(adoObj)
        Return True
    End Function
    ''' <summary>The date picked on the calendar, which no control of the sheet holds.</summary>
    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        adoObj.SetDate("年月日", 年月日)
        Return True
    End Function
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        mCashManager.Update管理情報_祝祭日情報(adoObj)
        Return True
    End Function

    ''' <summary>
    ''' Linear search for the first entry whose 年月日 equals d exactly, time of day included; returns
    ''' Nothing when none match. holidayList must not be Nothing, since For Each over Nothing
    ''' throws.
    ''' </summary>
    Public Shared Function Find(ByVal d As Date, ByRef holidayList() As cデータ_登録_祝祭日) As cデータ_登録_祝祭日
        For Each iData In holidayList
            If d = iData.年月日 Then
                Return iData
            End If
        Next
        Return Nothing
    End Function


    ''' -------------------------------------------------------------------------------------------------------------------------
    '''  機能:   指定の日づが 祝祭日なら TRUE
    ''' <param name="d"></param>
    ''' --------------------------------------------------------------------------------------------------------------------------
    Public Shared Function IsHoliday(ByVal d As Date) As Boolean
        Dim ii As Integer

        ' With no cached array, every date returns False.
        If mCashManager.mHoliday Is Nothing Then
            Return False
        End If

        ' 内部日付の時分秒を消す
        d = DateJp.CDate(fc.d日付関係.西暦YMD(d))

        For ii = 0 To UBound(mCashManager.mHoliday) 'F/Loop 4 mHoliday[]
            ' Both sides are compared as year-month-day strings, so a time of day on a cached date
            ' does not block a match. Unlike cデータ_祝祭日.IsHoliday, this scan starts at index 0.
            If FCLib.fc.d日付関係.西暦YMD(d) = fc.d日付関係.西暦YMD(mCashManager.mHoliday(ii).年月日) Then
                Return True
            End If
        Next 'End Loop

        Return False
    End Function
End Class
