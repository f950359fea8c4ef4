' Copies billing CSV files from each subfolder of a working folder next to the executable into a
' new timestamped folder, optionally re-ordering rows on the way, and can also re-sort files in
' place. The public entry points first set the shared file pattern, then call f_copy伝送データ, which
' walks subfolders and hands each one to f_copy伝送データInEachDirectory. That method reads each file,
' optionally sorts rows with cSort明細書関係, and rebuilds the lines with remakeCsv before writing.
Imports FCLib

Public Class c伝送データ_履歴管理

    ''' <summary>
    ''' These shared fields are written by the entry points and read by the copy helpers, so the
    ''' wildcard must be set before any helper runs; the last caller's pattern stays in effect for
    ''' later calls.
    ''' </summary>
    Private Shared m請求フォルダ名 As String
    Private Shared m保存フォルダ名 As String
    Private Shared m請求データ_ワイルドカード As String

    Public Shared Sub s_伝送データ_保存(is請求データをソートして保存 As Boolean)
        m請求フォルダ名 = "請求temp"
        m保存フォルダ名 = "請求データ保存"
        m請求データ_ワイルドカード = "*.csv"
        ' Nothing is saved when the working folder is absent.
        Dim i請求フォルダ名 As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(m請求フォルダ名)
        If fc.fファイル関係.Isフォルダが存在(i請求フォルダ名) = False Then
            Return
        End If

        '伝送データが存在するかどうか調べる
        Dim is伝送データ有り As Boolean = False
        ' Only subfolders are scanned; a file lying directly in the working folder does not count
        ' as data to save.
        Dim s請求一覧(-1) As String
        s請求一覧 = fc.fファイル関係.フォルダ名の全取得(i請求フォルダ名, "*.*")
        For Each w伝送データフォルダ名 As String In s請求一覧
            If "" = w伝送データフォルダ名 Then
                Continue For
            End If
            ' Stops at the first subfolder where the wildcard path is reported as existing; if
            ' none matches, no folder is created.
            If fc.fファイル関係.Isファイルが存在(w伝送データフォルダ名 & "\" & m請求データ_ワイルドカード) Then
                is伝送データ有り = True
                Exit For
            End If
        Next
        If is伝送データ有り = False Then
            Return
        End If

        '保存対象フォルダ名の変更
        Dim is請求データ保存フォルダ名 As String
        ' The parent save folder is created on first use; if creation fails, the save is
        ' abandoned.
        is請求データ保存フォルダ名 = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(m保存フォルダ名)
        If fc.fファイル関係.Isフォルダが存在(is請求データ保存フォルダ名) = False Then
            If (False = fc.fファイル関係.フォルダを作成(is請求データ保存フォルダ名)) Then
                Return
            End If
        End If
        ' Each run gets its own subfolder named from the current date and time, so earlier saves
        ' are not overwritten.
        is請求データ保存フォルダ名 &= "\" & fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日(False))
        If (False = fc.fファイル関係.フォルダを作成(is請求データ保存フォルダ名)) Then
            Return
        End If

        ' The copy result is not used.
        If f_copy伝送データ(i請求フォルダ名, is請求データ保存フォルダ名, is請求データをソートして保存) Then
        End If
    End Sub

    ''' <summary>
    ''' Mirrors each immediate subfolder of the source under the destination and processes its
    ''' files; returns True whatever happens inside.
    ''' </summary>
    Private Shared Function f_copy伝送データ(
                            i請求tempフォルダ名 As String, 
                            i請求データ保存フォルダ名 As String, 
                            is請求データをソートして保存 As Boolean
                            ) As Boolean
        Dim w_copy元フォルダ名 As String
        Dim w_copy先フォルダ名 As String
        Dim s請求一覧(-1) As String
        s請求一覧 = fc.fファイル関係.フォルダ名の全取得(i請求tempフォルダ名, "*.*")
        For Each w_copy元フォルダ名 In s請求一覧
            If "" = w_copy元フォルダ名 Then
                Continue For
            End If
            ' Mid from the last backslash keeps the leading separator, e.g. "...\請求temp\A01" gives
            ' "\A01", so the destination becomes "<save folder>\A01".
            w_copy先フォルダ名 = i請求データ保存フォルダ名 & Mid(w_copy元フォルダ名, InStrRev(w_copy元フォルダ名, "\"))
            If fc.fファイル関係.Isフォルダが存在(w_copy先フォルダ名) = False Then
                fc.fファイル関係.フォルダを作成(w_copy先フォルダ名)
            End If
            f_copy伝送データInEachDirectory(w_copy元フォルダ名, w_copy先フォルダ名, is請求データをソートして保存)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Processes only the top level of wFromFolder. Each file matching the shared wildcard is
    ''' rewritten to wToFolder under the same file name, which overwrites the source when both
    ''' folders are the same.
    ''' </summary>
    Private Shared Function f_copy伝送データInEachDirectory(wFromFolder As String, wToFolder As String, is請求データをソートして保存 As Boolean) As Boolean
        Dim w_copy元ファイル名 As String
        Dim w_copy先ファイル名 As String
        Dim s請求一覧(-1) As String
        s請求一覧 = fc.fファイル関係.ファイル名の全取得(wFromFolder, m請求データ_ワイルドカード)
        For Each w_copy元ファイル名 In s請求一覧
            If "" = w_copy元ファイル名 Then
                Continue For
            End If

            Dim csvBuf As List(Of List(Of String)) = Nothing
            cCsvFile.ReadAll(w_copy元ファイル名, csvBuf, True)

            If (is請求データをソートして保存 = True) Then
                'ソートする
                Dim c As New cSort明細書関係()
                ' Rows are ordered by the comparer's key. Rows with equal keys keep their original
                ' relative order through the index tie-break.
                csvBuf = csvBuf.
                    Select(Function(s As List(Of String), n As Integer) New With {.Index = n, .Item = s}).
                    OrderBy(Function(o) o.Item, c).
                    ThenBy(Function(o) o.Index).
                    Select(Function(o) o.Item).ToList()
            End If

            Dim outBuf() As String
            outBuf = remakeCsv(csvBuf)

            'outbufを出力
            w_copy先ファイル名 = wToFolder & Mid(w_copy元ファイル名, InStrRev(w_copy元ファイル名, "\"))

            ' Rows are always renumbered by remakeCsv, even when sorting is off.
            cCsvFile.WriteAll(outBuf, w_copy先ファイル名)

        Next
    End Function

    ''' <summary>
    ''' Sorts in place: source and destination are the same folder, so each subfolder's files are
    ''' overwritten.
    ''' </summary>
    Public Shared Sub SortFilesInSubDirectories(フォルダパス As String, ワイルドカード As String)
        m請求データ_ワイルドカード = ワイルドカード
        f_copy伝送データ(フォルダパス, フォルダパス, True)
    End Sub

    ''' <summary>
    ''' Same as SortFilesInSubDirectories, but only for files directly in フォルダパス.
    ''' </summary>
    Public Shared Sub SortFiles(フォルダパス As String, ワイルドカード As String)
        m請求データ_ワイルドカード = ワイルドカード
        f_copy伝送データInEachDirectory(フォルダパス, フォルダパス, True)
    End Sub

    ''' <summary>
    ''' Orders CSV rows by a composite text key built from selected columns; a Nothing row sorts
    ''' before any non-Nothing row.
    ''' </summary>
    Private Class cSort明細書関係
        Implements IComparer
        Implements IComparer(Of List(Of String))

        Public Function Compare(o1 As List(Of String), o2 As List(Of String)) As Integer Implements IComparer(Of List(Of String)).Compare
            If o1 Is Nothing AndAlso o2 Is Nothing Then
                Return 0
            ElseIf o1 Is Nothing Then
                Return -1
            ElseIf o2 Is Nothing Then
                Return 1
            End If
            Dim wcsv1 As String = ""
            Dim wcsv2 As String = ""
            Dim shiharai1 As String
            Dim shiharai2 As String
            ' Only rows whose first field is exactly "2" get a detailed key; any other row's key
            ' is its first field alone. The key starts with fields 0, 2, 6, 7 and 3, and the
            ' unquoted field 3 chooses which extra columns are appended.
            If "2" = o1(0) Then
                shiharai1 = c伝送データ_履歴管理.TrimD(o1(3))
                wcsv1 = o1(0) & "_" & o1(2) & "_" & o1(6) & "_" & o1(7) & "_" & o1(3)
                If "02" = shiharai1 OrElse "10" = shiharai1 Then
                    wcsv1 &= "_" & o1(8) & "_" & o1(9)
                    wcsv1 &= "_" & o1(10) & "_" & o1(11) & "_" & o1(12) & "_" & o1(19)
                ElseIf "12" = shiharai1 Then
                    ' Appended without a separator, unlike the other branches.
                    wcsv1 &= o1(9)
                ElseIf "11" = shiharai1 _
                    OrElse "03" = shiharai1 _
                    OrElse "04" = shiharai1 _
                    OrElse "13" = shiharai1 Then
                    wcsv1 &= o1(8)
                Else
                    ' For other field-3 values, the unquoted field 2 chooses the extra columns;
                    ' for codes not listed here, the key ends after field 3.
                    If "8122" = c伝送データ_履歴管理.TrimD(o1(2)) _
                    OrElse "8123" = c伝送データ_履歴管理.TrimD(o1(2)) Then
                        wcsv1 &= "_" & o1(8)
                    ElseIf "8124" = c伝送データ_履歴管理.TrimD(o1(2)) _
                    OrElse "8125" = c伝送データ_履歴管理.TrimD(o1(2)) Then
                        wcsv1 &= "_" & o1(8) & "_" & o1(17)
                    ElseIf "8222" = c伝送データ_履歴管理.TrimD(o1(2)) Then
                        ' Field 9 is collapsed to "99" or "00". For example, values "03" and "07"
                        ' both become "00", so they tie on this part, and "99" rows sort after
                        ' them when field 10 is equal.
                        shiharai1 = c伝送データ_履歴管理.TrimD(o1(9))
                        If "99" <> shiharai1 Then
                            shiharai1 = "00"
                        End If
                        wcsv1 &= "_" & o1(10) & "_" & shiharai1 & "_" & o1(18) & "_" & o1(20)
                    End If
                End If
            Else
                wcsv1 = o1(0)
            End If

            If "2" = o2(0) Then
                shiharai2 = c伝送データ_履歴管理.TrimD(o2(3))
                wcsv2 &= o2(0) & "_" & o2(2) & "_" & o2(6) & "_" & o2(7) & "_" & o2(3)
                If "02" = shiharai2 OrElse "10" = shiharai2 Then
                    wcsv2 &= "_" & o2(8) & "_" & o2(9)
                    wcsv2 &= "_" & o2(10) & "_" & o2(11) & "_" & o2(12) & "_" & o2(19)
                ElseIf "12" = shiharai2 Then
                    wcsv2 &= o2(9)
                ElseIf "11" = shiharai2 _
                    OrElse "03" = shiharai2 _
                    OrElse "04" = shiharai2 _
                    OrElse "13" = shiharai2 Then
                    wcsv2 &= o2(8)
                Else
                    If "8122" = c伝送データ_履歴管理.TrimD(o2(2)) _
                    OrElse "8123" = c伝送データ_履歴管理.TrimD(o2(2)) Then
                        wcsv2 &= "_" & o2(8)
                    ElseIf "8124" = c伝送データ_履歴管理.TrimD(o2(2)) _
                    OrElse "8125" = c伝送データ_履歴管理.TrimD(o2(2)) Then
                        wcsv2 &= "_" & o2(8) & "_" & o2(17)
                    ElseIf "8222" = c伝送データ_履歴管理.TrimD(o2(2)) Then
                        shiharai2 = c伝送データ_履歴管理.TrimD(o2(9))
                        If "99" <> shiharai2 Then
                            shiharai2 = "00"
                        End If
                        wcsv2 &= "_" & o2(10) & "_" & shiharai2 & "_" & o2(18) & "_" & o2(20)
                    End If
                End If
            Else
                wcsv2 = o2(0)
            End If

            ' Keys are compared with StrComp in the module's default comparison mode.
            If StrComp(wcsv1, wcsv2) < 0 Then
                Return -1
            ElseIf StrComp(wcsv1, wcsv2) > 0 Then
                Return 1
            End If
            Return 0
        End Function

        ''' <summary>
        ''' Non-generic entry that casts both arguments and delegates to the typed Compare.
        ''' </summary>
        Public Function Compare1(x As Object, y As Object) As Integer Implements IComparer.Compare
            Return Compare(DirectCast(x, List(Of String)), DirectCast(y, List(Of String)))
        End Function
    End Class

    ''' <summary>
    ''' Removes one pair of surrounding double quotes: "\"12\"" gives "12", a lone quote or two
    ''' quotes give "", and unquoted text is returned unchanged.
    ''' </summary>
    Private Shared Function TrimD(s As String) As String
        If "" & Chr(34) = Mid(s, 1, 1) Then
            If "" & Chr(34) = Mid(s, Len(s), 1) Then
                If Len(s) <= 2 Then
                    Return ""
                End If
                Return Mid(s, 2, Len(s) - 2)
            End If
        End If
        Return s
    End Function

    ''' <summary>
    ''' Joins each row's fields with commas, keeping any quotes they carry, and rewrites two
    ''' columns. An empty input yields an empty array.
    ''' </summary>
    Private Shared Function remakeCsv(inBuf As List(Of List(Of String))) As String()
        Dim outBuf(inBuf.Count - 1) As String
        Dim w負担者番号 As Integer = 0

        ' w負担者番号 is carried across all rows, including rows of other kinds, and is reset only
        ' after a "99" value.
        For i = 0 To inBuf.Count - 1
            outBuf(i) = ""
            For j = 0 To inBuf(i).Count - 1
                If j > 0 Then
                    outBuf(i) &= ","
                End If
                ' Column 1 becomes the row's 1-based position in the current order, so sorted
                ' output is renumbered.
                If 1 = j Then
                    outBuf(i) &= i + 1
                ElseIf ("2" = TrimD(inBuf(i)(0)) _
                    AndAlso "8222" = TrimD(inBuf(i)(2))) And 9 = j Then
                    ' For "2"/"8222" rows, column 9 is replaced by a running counter. For example,
                    ' inputs "01","05","99","07" become "01","02","99","01". After 98 increments,
                    ' the next row also reaches 99 and resets the counter.
                    If "99" = TrimD(inBuf(i)(j)) Then
                        w負担者番号 = 99
                    Else
                        w負担者番号 += 1
                    End If
                    ' Format pads to two digits and the value is written in quotes.
                    outBuf(i) &= """" & Format(w負担者番号, "00") & """"
                    If 99 = w負担者番号 Then
                        w負担者番号 = 0
                    End If
                Else
                    outBuf(i) &= inBuf(i)(j)
                End If
            Next
        Next
        Return outBuf
    End Function
End Class
