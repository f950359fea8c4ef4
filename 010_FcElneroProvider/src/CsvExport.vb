' Exports database tables as CSV to a caller's writer, to a .csv file, to a zip file, or to an
' in-memory zip stream. Each table export builds a row condition from CsvExportParameter in
' GetTableReaderFilter, opens an SqlDataReader through FcDbAdapter, and hands the reader to
' CsvWriter.WriteLines. The table-to-zip methods first write the CSV to disk. By default they use
' a uniquely named temporary directory, which they delete in a Finally block. All archives come
' from CreateZipFile, so name encoding and compression level are set in one place. The two-table
' overloads read the first table's column names with one reader before they open the combined
' reader.
Imports System.Text
Imports System.IO
Imports Ionic.Zip
Imports Ionic.Zlib
Imports System.Data.SqlClient

Friend Class CsvExport

    ''' <summary>
    ''' Every member is Shared, so no instance is needed, while derived classes can still call this
    ''' constructor.
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    ''' テーブルをCSV出力する
    ''' </summary>
    ''' <param name="textWriter">出力先</param>
    ''' <param name="tableName">出力するテーブル</param>
    ''' <param name="parameter">出力時のパラメータ</param>
    Public Overloads Shared Sub ExportTableToTextWriter(textWriter As TextWriter, tableName As String, parameter As CsvExportParameter)
        '読込み
        Using adapter = New FcDbAdapter
            ' Nested Using blocks dispose in reverse order: the writer closes first, then the
            ' reader, then the adapter.
            Using tableReader = GetTableReader(adapter, tableName, parameter)
                '書き出し
                Using csvWriter = New CsvWriter(textWriter)
                    csvWriter.WriteLines(tableReader, True)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' テーブルをCSVファイルに出力する
    ''' </summary>
    ''' <param name="dir">出力先のディレクトリ</param>
    ''' <param name="tableName">出力するテーブル名</param>
    ''' <param name="parameter">出力時のパラメータ</param>
    ''' <returns>出力したCSVのファイルパス</returns>
    Public Overloads Shared Function ExportTableToFile(dir As String, tableName As String, parameter As CsvExportParameter) As String
        ' The file name is the table name plus .csv, so dir "out" and table "T_A" give
        ' "out\T_A.csv".
        Dim csvPath = Path.Combine(dir, BuildCsvFileName(tableName))

        '読込み
        Using adapter = New FcDbAdapter
            Using tableReader = GetTableReader(adapter, tableName, parameter)
                '書き出し
                Using csvWriter = New CsvWriter(csvPath, False)
                    csvWriter.WriteLines(tableReader, True)
                End Using
            End Using
        End Using

        ' The path is returned only after the writer, reader and adapter are all disposed, so the
        ' file is complete when the caller uses it.
        Return csvPath
    End Function

    ''' <summary>
    ''' テーブルをCSVファイルに出力する（組み合わせ)
    ''' </summary>
    ''' <param name="dir">出力先のディレクトリ</param>
    ''' <param name="tableName1">出力するテーブル1</param>
    ''' <param name="tableName2">出力するテーブル2</param>
    ''' <param name="parameter">出力時のパラメータ</param>
    ''' <returns>出力したCSVのファイルパス</returns>
    Public Overloads Shared Function ExportTableToFile(dir As String, tableName1 As String, tableName2 As String,
                                                       parameter As CsvExportParameter) As String
        ' Only the first table's name is used for the output file.
        Dim csvPath = Path.Combine(dir, BuildCsvFileName(tableName1))

        Using adapter = New FcDbAdapter

            '項目名を取得
            Dim field = New List(Of String)
            Dim fieldCount As Integer
            ' This reader is used only to learn tableName1's column names. It is closed before the
            ' combined reader opens on the same adapter, so the two readers are never open
            ' together.
            Using tableReader = GetTableReader(adapter, tableName1, parameter)
                fieldCount = tableReader.FieldCount
                For i = 0 To fieldCount - 1
                    field.Add(tableReader.GetName(i))
                Next i
            End Using

            '読込み

            Using tableReader = GetTableReader(adapter, tableName1, tableName2, parameter, field)
                '書き出し
                Using csvWriter = New CsvWriter(csvPath, False)
                    csvWriter.WriteLines(tableReader, True)
                End Using
            End Using

        End Using

        Return csvPath
    End Function

    ''' <summary>
    ''' テーブルをcsvに出力しZip圧縮ストリームを返す
    ''' </summary>
    ''' <param name="tableName">出力するテーブル名</param>
    ''' <param name="parameter">出力時のパラメータ</param>
    ''' <param name="csvSaveDir">csv保管先。未指定の場合は一時ディレクトリにファイルを作成する</param>
    ''' <returns>Zip圧縮済みのストリーム</returns>
    Public Shared Function ExportTableToZipStream(tableName As String, parameter As CsvExportParameter,
                                                  Optional ByRef csvSaveDir As String = Nothing) As MemoryStream
        Dim csvPath As String
        Dim tempDir As String = Nothing
        ' With no save directory, a new directory is created under the system temp path, named
        ' from the current time to the second plus a GUID, so parallel exports get separate
        ' folders.
        If csvSaveDir Is Nothing Then
            tempDir = Path.Combine(Path.GetTempPath, $"{DateTime.Now:yyyyMMddHHmmss}{Guid.NewGuid}")
            Directory.CreateDirectory(tempDir)
        End If
        Dim zipStream = New MemoryStream
        Try
            ' If() uses the caller's directory when one is given, and a CSV written there is kept,
            ' while one in tempDir is removed below. csvSaveDir is ByRef but is never assigned
            ' here.
            csvPath = ExportTableToFile(If(csvSaveDir, tempDir), tableName, parameter)

            '圧縮したファイルを返す
            Using zip = CreateZipFile()
                ' An empty directory-in-archive puts the entry at the zip root, named by the CSV's
                ' file name only.
                zip.AddFile(csvPath, "")
                zip.Save(zipStream)
            End Using
        Finally
            ' The Finally runs whether or not the export or zip step throws, and it deletes only a
            ' directory this method created.
            If Not tempDir Is Nothing Then
                Directory.Delete(tempDir, recursive:=True)
            End If
        End Try

        ' Unlike CompressToZipStream, this method does not rewind the stream, so a caller must set
        ' Position to 0 before reading it.
        Return zipStream
    End Function

    ''' <summary>
    ''' テーブルをCSVに出力しZIP圧縮する
    ''' </summary>
    ''' <param name="tableName">出力するテーブル</param>
    ''' <param name="parameter">出力時のパラメータ</param>
    ''' <param name="zipPath">出力先のzipファイル・パス</param>
    Public Shared Sub ExportTableToZipFile(tableName As String, parameter As CsvExportParameter, zipPath As String)
        '一時ディレクトリにスロー
        Dim tempDir = Path.Combine(Path.GetTempPath, $"{DateTime.Now:yyyyMMddHHmmss}{Guid.NewGuid}")
        Directory.CreateDirectory(tempDir)

        Try
            '書き込み
            Dim csvPath = ExportTableToFile(tempDir, tableName, parameter)
            ' Zipping happens inside the Try, so the CSV still exists when it is compressed, and
            ' the temp folder is removed even if zipping fails. Only zipPath remains afterwards.
            CompressToZipFile(csvPath, zipPath)
        Finally
            '一時ディレクトリ破棄
            Directory.Delete(tempDir, recursive:=True)
        End Try
    End Sub

    ''' <summary>
    ''' テーブルをCSVに出力しZIP圧縮する
    ''' </summary>
    ''' <param name="tableName1">出力するテーブル1</param>
    ''' <param name="tableName2">出力するテーブル2</param>
    ''' <param name="parameter">出力時のパラメータ</param>
    ''' <param name="zipPath">出力先のzipファイル・パス</param>
    Public Shared Sub ExportTableToZipFile(tableName1 As String, tableName2 As String,
                                           parameter As CsvExportParameter, zipPath As String)
        '一時ディレクトリにスロー
        Dim tempDir = Path.Combine(Path.GetTempPath, $"{DateTime.Now:yyyyMMddHHmmss}{Guid.NewGuid}")
        Directory.CreateDirectory(tempDir)

        Try
            '書き込み
            Dim csvPath = ExportTableToFile(tempDir, tableName1, tableName2, parameter)
            ' The order is the same as in the single-table overload, and the CSV inside the zip is
            ' named after tableName1.
            CompressToZipFile(csvPath, zipPath)
        Finally
            '一時ディレクトリ破棄
            Directory.Delete(tempDir, recursive:=True)
        End Try
    End Sub

    ''' <summary>
    ''' ファイルをZIP圧縮する
    ''' (ex. "hoge.csv" -> "hoge.zip")
    ''' </summary>
    ''' <param name="csvPath">圧縮対象のファイルパス。</param>
    ''' <param name="zipPath">出力先のzipファイル・パス</param>
    Public Shared Sub CompressToZipFile(csvPath As String, zipPath As String)
        Using zip = CreateZipFile()
            ' The entry keeps only the source file's name at the archive root, so "dir\hoge.csv"
            ' is stored as "hoge.csv".
            zip.AddFile(csvPath, "")
            zip.Save(zipPath)
        End Using
    End Sub

    ''' <summary>
    ''' CSVのデータをZipストリームにする
    ''' </summary>
    ''' <param name="fileBaseName">ファイル名</param>
    ''' <param name="csv">csvの内容</param>
    ''' <returns>zipストリーム</returns>
    Public Shared Function CompressToZipStream(fileBaseName As String, csv As String) As MemoryStream
        'ファイル名・zipストリーム
        Dim filename = BuildCsvFileName(fileBaseName)
        Dim zipStream = New MemoryStream

        'ZIPストリームにする
        Using zip = CreateZipFile()
            ' The CSV text is stored as UTF-8 with a byte order mark, while the entry name uses
            ' the archive's Shift_JIS name encoding.
            zip.AddEntry(filename, csv, New UTF8Encoding(True))
            zip.Save(zipStream)
        End Using

        'Readerに渡しても大丈夫なように先頭にする
        zipStream.Position = 0

        Return zipStream
    End Function

    Private Shared Function CreateZipFile() As ZipFile
        ' Entry names are encoded as Shift_JIS so Japanese table names such as T_バイナリ.csv can be
        ' stored. Best compression trades speed for size.
        Dim result = New ZipFile(Encoding.GetEncoding("shift_jis"))
        result.CompressionLevel = CompressionLevel.BestCompression
        Return result
    End Function

    Protected Shared Function GetTableReader(adapter As FcDbAdapter, tableName As String,
                                             parameter As CsvExportParameter) As SqlDataReader
        ' The filter text goes to the adapter as this table's row condition.
        Dim where = GetTableReaderFilter(tableName, parameter)
        Return adapter.GetTableReader(tableName, where)
    End Function

    Protected Shared Function GetTableReader(adapter As FcDbAdapter, tableName1 As String, tableName2 As String,
                                             parameter As CsvExportParameter, ByVal fields As List(Of String)) As SqlDataReader

        ' Both tables get filters from the same parameter, so they share one time window, and only
        ' the table name changes the extra clauses.
        Dim where1 = GetTableReaderFilter(tableName1, parameter)
        Dim where2 = GetTableReaderFilter(tableName2, parameter)

        Return adapter.GetTableReader(tableName1, where1, tableName2, where2, fields)
    End Function

    Protected Shared Function GetTableReaderFilter(tableName As String, parameter As CsvExportParameter) As String
        Dim filter = New StringBuilder
        filter.Append("(")
        ' With no previous run the condition is "([レコード削除情報] IS NULL AND [レコード更新情報] <= 'C')":
        ' every non-deleted row up to the current time C.
        If parameter.IsFirst Then
            filter.Append("[レコード削除情報] IS NULL")
        Else
            ' On later runs with previous time P, the condition is "([レコード更新情報] > 'P' AND
            ' [レコード更新情報] <= 'C')". It does not check レコード削除情報, so rows marked deleted that changed
            ' in the window are included. With AllRows the prefix is added, and because SQL AND
            ' binds tighter than OR, the result is all non-deleted rows with no time bound, plus
            ' every row updated in (P, C].
            If parameter.AllRows Then
                filter.Append("[レコード削除情報] IS NULL OR ")
            End If
            ' This line is reached only when IsFirst is False, so Value exists. Times are
            ' formatted to the second, so when P equals the previous run's C, a row updated at
            ' exactly that second belongs only to the earlier run.
            filter.AppendFormat("[レコード更新情報] > '{0:yyyy-MM-dd HH:mm:ss}'", parameter.PreviousUploadDateTime.Value)
        End If

        filter.AppendFormat(" AND [レコード更新情報] <= '{0:yyyy-MM-dd HH:mm:ss}'", parameter.CurrentUploadDateTime)

        filter.Append(")")

        '画像のみバイナリテーブルから拾うこと
        If tableName.Equals("T_バイナリ") Then
            ' In SQL Server LIKE, [_] matches a literal underscore instead of any one character,
            ' so only keys that contain 本人写真 followed by an underscore pass.
            filter.Append(" AND [キー] LIKE '%本人写真[_]%'")
        End If

        ' String.Equals compares ordinally and case-sensitively, so only exact table names get
        ' these extra clauses.
        If tableName.Equals("M_登録情報_保険外サービス") Then
            ' Rows whose 課金コード also appears in the companion table are left out, and the next
            ' block applies the same rule to the 居住サービス table.
            filter.Append(" AND NOT EXISTS (SELECT * FROM [M_登録情報_保険外サービス_201910] WHERE [M_登録情報_保険外サービス_201910].課金コード = [M_登録情報_保険外サービス].課金コード)")
        End If
        If tableName.Equals("M_登録情報_居住サービス") Then
            filter.Append(" AND NOT EXISTS (SELECT * FROM [M_登録情報_居住サービス_201910] WHERE [M_登録情報_居住サービス_201910].課金コード = [M_登録情報_居住サービス].課金コード)")
        End If

        Return filter.ToString
    End Function

    ''' <summary>
    ''' The name is used unchanged, so any characters in tableName end up in both the file name and
    ''' the zip entry name.
    ''' </summary>
    Private Shared Function BuildCsvFileName(tableName As String) As String
        Return $"{tableName}.csv"
    End Function
End Class
