''' <summary>
''' The library's entry point, reached as fc.X or, where FCLib is imported, as X alone: the helper
''' groups (fc.s文字関係 and the others, kept as values of the xData structures), the ini file of the
''' program, the command line and the two shared database cursors.
''' </summary>
Partial Public Module fc
    Public aシステム関係 As xData.aシステム関係_DATA
    Public s文字関係 As xData.s文字関係_DATA
    Public d日付関係 As xData.d日付関係_DATA

    ''' <summary>
    ''' The program's arguments, set by the program at its start.
    ''' </summary>
    Public コマンドライン() As String = New String() {}

    Public Function _IsDebug() As Boolean
        Return System.Diagnostics.Debugger.IsAttached
    End Function

    ''' <summary>
    ''' Two hex digits per byte, e.g. "E5B1B1" gives {&amp;HE5, &amp;HB1, &amp;HB1}.
    ''' </summary>
    Public Function ToByteArrayFrom16進数文字列(ByVal i16進数文字列 As String) As Byte()
        Dim ret(i16進数文字列.Length \ 2 - 1) As Byte
        For i As Integer = 0 To ret.Length - 1
            ret(i) = Convert.ToByte(i16進数文字列.Substring(i * 2, 2), 16)
        Next
        Return ret
    End Function

#Region "AdoObj プロパティー"
    Private mAdoObj_Upd As cAdo = Nothing
    Private mAdoObj_Seq As cAdo = Nothing

    ''' <summary>
    ''' The cursor for writing. The first access opens it; each later access closes its connection,
    ''' which the next command opens again.
    ''' </summary>
    Public ReadOnly Property AdoObj_Upd As cAdo
        Get
            If mAdoObj_Upd Is Nothing Then
                mAdoObj_Upd = newAdo(True)
            Else
                mAdoObj_Upd.Close()
            End If
            Return mAdoObj_Upd
        End Get
    End Property

    ''' <summary>
    ''' The cursor for reading, shared by the whole program; opened and closed like AdoObj_Upd.
    ''' </summary>
    Public ReadOnly Property AdoObj_Seq As cAdo
        Get
            If mAdoObj_Seq Is Nothing Then
                mAdoObj_Seq = newAdo(False)
            Else
                mAdoObj_Seq.Close()
            End If
            Return mAdoObj_Seq
        End Get
    End Property

    Private Function newAdo(ByVal isUpdate As Boolean) As cAdo
        Dim aDs As String = ""
        Dim aDb As String = ""
        get_DsDb(aDs, aDb, True)
        newAdo = New cAdo(isUpdate)
        newAdo.OpenAdo(aDs, aDb)
    End Function

    ''' <summary>
    ''' "server\instance" and the database: from PropRes once it holds a database name, else from
    ''' IniFc [MSEE] ds, instance, db (an empty ds is this computer), which are then kept in PropRes
    ''' unless isSaveToPropRes is False.
    ''' </summary>
    Public Sub get_DsDb(ByRef ds As String, ByRef db As String, Optional ByVal isSaveToPropRes As Boolean = True)
        If (PropRes.SQL_DbName = "") OrElse (isSaveToPropRes = False) Then
            ds = IniFc.GetString("MSEE", "ds")
            If ds = "" Then ds = Environment.MachineName
            db = IniFc.GetString("MSEE", "db")
            If isSaveToPropRes Then
                PropRes.SQL_ServerName = ds
                PropRes.SQL_Instance = IniFc.GetString("MSEE", "instance")
                PropRes.SQL_DbName = db
            End If
            ds = ds & "\" & IniFc.GetString("MSEE", "instance")
        Else
            ds = PropRes.SQL_ServerName & "\" & PropRes.SQL_Instance
            db = PropRes.SQL_DbName
        End If
    End Sub
#End Region
End Module
