''' <summary>
''' For Each over the rows of a table not deleted: each step gives the cursor standing on the next
''' row. Without a cursor a new reading one on the program's database is used.
''' </summary>
Public Class SelectAll
    Implements IEnumerable(Of cAdo)

    Private mTblName, mWhere, mOrder As String
    Protected mColumns As String = ""
    Private mAdo As cAdo

    Public Sub New(ByVal iTblName As String, Optional ByVal iWhere As String = "", Optional ByVal iOrder As String = "", Optional ByVal iAdo As cAdo = Nothing)
        mTblName = iTblName
        mWhere = iWhere
        mOrder = iOrder
        mAdo = If(iAdo, newAdo(False))
    End Sub

    Friend Shared Function newAdo(ByVal isUpdate As Boolean) As cAdo
        Return New cAdo(isUpdate) ' opens the program's database at its first read
    End Function

    Public Iterator Function GetEnumerator() As IEnumerator(Of cAdo) Implements IEnumerable(Of cAdo).GetEnumerator
        mAdo.GetRs_SelectAll(mTblName, mWhere, mOrder, mColumns)
        Do Until mAdo.EOF
            Yield mAdo
            mAdo.MoveNext()
        Loop
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

''' <summary>
''' As SelectAll, reading only the columns iColumns ("": all).
''' </summary>
Public Class SelectSQL
    Inherits SelectAll

    Public Sub New(ByVal iTblName As String, ByVal iColumns As String, ByVal iWhere As String, Optional ByVal iOrder As String = "", Optional ByVal iAdo As cAdo = Nothing)
        MyBase.New(iTblName, iWhere, iOrder, iAdo)
        mColumns = iColumns
    End Sub
End Class

''' <summary>
''' For Each over the rows of a table that fit iWhere (as cAdo.GetRs_Update), for change with Set*,
''' Delete and Update in the loop. Without a cursor a new writing one is used.
''' </summary>
Public Class SelectUpdate
    Implements IEnumerable(Of cAdo)

    Private mTblName, mWhere As String
    Private mAdo As cAdo

    Public Sub New(ByVal iTblName As String, Optional ByVal iWhere As String = "", Optional ByVal iAdo As cAdo = Nothing)
        mTblName = iTblName
        mWhere = iWhere
        mAdo = If(iAdo, SelectAll.newAdo(True))
    End Sub

    Public Iterator Function GetEnumerator() As IEnumerator(Of cAdo) Implements IEnumerable(Of cAdo).GetEnumerator
        mAdo.GetRs_Update(mTblName, mWhere)
        Do Until mAdo.EOF
            Yield mAdo
            mAdo.MoveNext()
        Loop
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

''' <summary>
''' One step that gives the cursor ready to Append rows to the table.
''' </summary>
Public Class SelectAppend
    Implements IEnumerable(Of cAdo)

    Private mTblName As String
    Private mAdo As cAdo

    Public Sub New(ByVal iTblName As String, Optional ByVal iAdo As cAdo = Nothing)
        mTblName = iTblName
        mAdo = If(iAdo, SelectAll.newAdo(True))
    End Sub

    Public Iterator Function GetEnumerator() As IEnumerator(Of cAdo) Implements IEnumerable(Of cAdo).GetEnumerator
        mAdo.GetRs_Update(mTblName, "1 = 0")
        Yield mAdo
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class
