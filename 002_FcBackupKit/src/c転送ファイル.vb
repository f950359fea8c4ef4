Imports System.IO
Imports System.IO.Compression

''' <summary>
''' The file of a backup (*.TB_): the tables' rows as a DataSet, written as XML with its schema and
''' compressed with gzip. Its extended property "Version" is the version of the program that wrote it.
''' </summary>
Public Class c転送ファイル
    Public Shared Sub Write(ByVal iPath As String, ByVal iData As DataSet)
        iData.ExtendedProperties("Version") = My.Application.Info.Version.ToString
        Using s As New GZipStream(File.Create(iPath), CompressionMode.Compress)
            iData.WriteXml(s, XmlWriteMode.WriteSchema)
        End Using
    End Sub

    ''' <summary>
    ''' Throws for a missing file and for one that is not a backup file.
    ''' </summary>
    Public Shared Function Read(ByVal iPath As String) As DataSet
        Dim ret As New DataSet
        Using s As New GZipStream(File.OpenRead(iPath), CompressionMode.Decompress)
            ret.ReadXml(s, XmlReadMode.ReadSchema)
        End Using
        If Not ret.ExtendedProperties.ContainsKey("Version") Then Throw New InvalidDataException("バックアップファイルではありません。")
        Return ret
    End Function
End Class
