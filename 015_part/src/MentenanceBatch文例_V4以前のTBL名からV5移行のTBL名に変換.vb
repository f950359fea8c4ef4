''' <summary>
''' Rewrites the table names stored in the テーブル名 column of M_文例設定 to their new names. execute takes
''' the database lock, walks the rows of M_文例設定 through SelectUpdate and asks
''' ConvertTableName(5).f_Find_FromOld for each stored name. Only rows that get a non-empty name
''' back are updated, so rows with no mapping keep their old name. The lock is released after the
''' loop.
''' </summary>
Public Class MentenanceBatch文例_V4以前のTBL名からV5移行のTBL名に変換
    Inherits FCLib.AbstractMentenanceBatch

    Protected ReadOnly Overrides Property 管理情報_対象フィールド名 As String
        Get
            Return _
                "データ更新情報_文例_V4以前のTBL名からV5移行のTBL名に変換_更新日"
        End Get
    End Property

    Protected Overrides Sub execute(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As Windows.Forms.ProgressBar = Nothing)
        Dim db As FCLib.cAdo
        db = FCLib.mLock.LockDB

        Dim conv As New FcBackupKit.ConvertTableName(5)

        For Each adc As FCLib.cAdo In New FCLib.SelectUpdate("M_文例設定", "", Nothing)
            Dim newTableName As String
            ' An empty or missing result from f_Find_FromOld means no mapping was found, and the
            ' row is skipped.
            newTableName = conv.f_Find_FromOld(adc.GetString("テーブル名"))

            If String.IsNullOrEmpty(newTableName) Then
                Continue For
            End If

            adc.SetString("テーブル名", newTableName)
            adc.Update()
        Next

        FCLib.mLock.UnLockDB(db)
    End Sub

End Class
