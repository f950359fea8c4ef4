''' <summary>
''' The write lock: one transaction on fc.AdoObj_Upd at a time, taken by LockDB and ended by
''' UnLockDB (commit) or CancelLockDB (rollback). A save that the program makes while it holds the lock
''' writes through the lock it holds: the outermost UnLockDB or CancelLockDB ends the transaction.
''' </summary>
Public Module mLock
    Private mNested As Integer

    ''' <summary>
    ''' fc.AdoObj_Upd in a new transaction, or in the one the program holds. iLockType (en.LOCK_TYPE)
    ''' only names the caller.
    ''' </summary>
    Public Function LockDB(Optional ByVal iLockType As Integer = 0) As cAdo
        If cAdo.Isロック中 Then
            mNested += 1
            Return fc.AdoObj_Upd
        End If
        Dim ado As cAdo = fc.AdoObj_Upd
        ado.BeginTransaction()
        cAdo.Isロック中 = True
        Return ado
    End Function

    ''' <summary>
    ''' Commits; with i項目名 [K_管理情報].[i項目名] takes i日時 first.
    ''' </summary>
    Public Sub UnLockDB(ByVal iAdo As cAdo, Optional ByVal i項目名 As String = "", Optional ByVal i日時 As Date = Nothing)
        If iAdo Is Nothing Then Return
        If 0 < mNested Then mNested -= 1 : Return
        If i項目名 <> "" Then iAdo.exec("Update [K_管理情報] Set [" & i項目名 & "] = @p0", i日時)
        iAdo.CommitTransaction()
        cAdo.Isロック中 = False
    End Sub

    Public Sub CancelLockDB(ByVal iAdo As cAdo)
        If iAdo Is Nothing Then Return
        If 0 < mNested Then mNested -= 1 : Return
        iAdo.RollbackTransaction()
        cAdo.Isロック中 = False
    End Sub
End Module
