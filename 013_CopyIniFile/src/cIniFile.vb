' Reads an ini file into an in-memory model that keeps blank lines, comments and trailing
' comments, so that the file can be written back line for line. Init parses the file into a list
' of secData sections holding itemData lines, and any lines before the first header go into a
' nameless section. GetString and GetInt look keys up case-insensitively. The Put methods rebuild
' the whole file text with setBuf, write it, and then call Init again, so after a successful write
' the model matches the disk. Errors are stored in errorMeesage rather than thrown.
Imports System.IO
Imports System.Text

Public Class cIniFile
    ''' <summary>
    ''' Set only in the catch blocks and never cleared, so it can hold text from an earlier failure.
    ''' </summary>
    Public errorMeesage As String = ""           ' 最後に発生したエラーメッセージ

    ''' <summary>
    ''' One header line together with every line that follows it up to the next header.
    ''' </summary>
    Class secData
        Public sectionName As String
        ''' <summary>
        ''' Holds the header text from the "]" onward; "[Main] ;x" gives "] ;x", so "[" &amp; name
        ''' &amp; comment rebuilds the line.
        ''' </summary>
        Public sectionComment As String
        Public itemList As List(Of itemData)
    End Class

    Class itemData
        ''' <summary>
        ''' vbCr marks a blank line, and "" marks a comment or other line whose whole text is in
        ''' opComment. Otherwise this is the text before the first "=", without its leading blanks.
        ''' </summary>
        Public keyword As String
        ''' <summary>
        ''' Value text up to the first ";", with leading and trailing blanks removed.
        ''' </summary>
        Public operand As String
        ''' <summary>
        ''' Starts at the blanks before the ";", or holds only the trailing blanks when there is no
        ''' ";", so keyword &amp; "=" &amp; operand &amp; opComment restores the original spacing.
        ''' </summary>
        Public opComment As String         ' オペランドの後に続くコメント
    End Class


    ''' <summary>
    ''' Last-write time taken at the last successful read, which Reload compares against.
    ''' </summary>
    Dim fileTime As DateTime

    Public FullPath As String

    Public SectionList As List(Of secData)

    Public Sub New()
        Init("")
    End Sub

    Public Sub New(pInFileName As String)
        Init(pInFileName)
    End Sub

    ' -------------------------------------------------------
    ' ファイルタイムを見て、変更されていたらリロード
    ' -------------------------------------------------------
    Public Sub Reload()
        If String.IsNullOrEmpty(FullPath) Then Exit Sub
        ' The two file names are matched anywhere in the path, without regard to case, and those
        ' files are never reloaded.
        If InStr(FullPath.ToLower, "Message.Ini".ToLower) > 0 OrElse
        InStr(FullPath.ToLower, "Color.Ini".ToLower) > 0 Then Exit Sub
        Dim lastWrite As DateTime = File.GetLastWriteTime(FullPath)
        ' Reparses only when the file on disk is newer than the copy already loaded.
        If fileTime >= lastWrite Then Exit Sub
        Init(FullPath)
    End Sub

    Private Sub Init(Optional ByVal pInFileName As String = "")

        Dim sec As secData
        Dim posStr As String
        Dim chPos As Integer
        Dim pos As Integer
        Dim item As itemData
        Dim kwEnd As Integer
        Dim svEnd As Integer
        Dim itemWk As itemData
        Dim wStr As String
        Dim i As Integer

        ' Cleared first, so a first load of a missing or unreadable file leaves an empty model;
        ' a failed re-read puts the previous data back.
        Dim oldList As List(Of secData) = SectionList
        SectionList = New List(Of secData)

        ' 特に対象ファイルが指定されなかった場合
        If pInFileName = "" Then
            Return
        End If

        ' This nameless section collects any lines before the first header. It is kept only if it
        ' has items, and setBuf writes no header line for it.
        sec = New secData
        sec.sectionName = ""
        sec.sectionComment = ""
        sec.itemList = New List(Of itemData)

        Dim iniFile() As String
        Try
            iniFile = File.ReadAllLines(pInFileName, System.Text.Encoding.Default)
            ' FullPath and fileTime change only when the read succeeds.
            FullPath = pInFileName
            fileTime = File.GetLastWriteTime(FullPath)
        Catch ex As Exception
            errorMeesage = "Ini File Open Error - " & ex.Message
            If oldList IsNot Nothing Then SectionList = oldList
            Return
        End Try

        For i = 0 To UBound(iniFile)
            posStr = iniFile(i)
            ' ** 空行 ***
            If posStr.Length = 0 Then
                ' Blank lines before the first header are dropped. Inside a section they become
                ' vbCr items, which setBuf writes back as empty lines.
                If sec.sectionName <> "" Then
                    item = New itemData
                    item.keyword = vbCr
                    item.operand = ""
                    item.opComment = ""
                    sec.itemList.Add(item)
                End If
                Continue For
            End If

            ' Every branch below that creates an item also exits this loop, so the header test
            ' effectively checks column 1 only; an indented "[x]" is kept as a comment.
            For chPos = 1 To posStr.Length

                pos = 0
                ' Uses the first "=", so keywords cannot contain "=" while values can.
                pos = InStr(posStr, "=")           'Instr = 検索文字列が文字列中の何番目にあるかを返す

                ' A line counts as a key only inside a named section and only when "=" is not its
                ' first character; before any header, "a=b" is stored as a comment.
                If sec.sectionName <> "" AndAlso pos > 1 Then

                    ' Only spaces are skipped, so "  name =5" gives keyword "name " with its
                    ' trailing blank, which lookups must match.
                    For kwEnd = 1 To pos
                        If Mid(posStr, kwEnd, 1) <> " " Then Exit For
                    Next
                    If kwEnd <> pos Then
                        item = New itemData
                        item.keyword = Mid(posStr, kwEnd, pos - kwEnd)
                        item.opComment = Mid(posStr, pos + 1)
                        item.operand = ""

                        ' オペランドを取得
                        svEnd = 0
                        ' For "key= 10  ;note" the loop stops at the ";" (kwEnd = 6) after
                        ' collecting " 10  ", which is trimmed to "10".
                        For kwEnd = 1 To item.opComment.Length
                            If Mid(item.opComment, kwEnd, 1) = " " Or Mid(item.opComment, kwEnd, 1) = vbTab Then
                                If svEnd = 0 Then svEnd = kwEnd
                            Else
                                svEnd = 0
                            End If
                            If Mid(item.opComment, kwEnd, 1) = ";" Then
                                Exit For
                            End If
                            item.operand = item.operand & Mid(item.opComment, kwEnd, 1)
                        Next
                        item.operand = Trim(item.operand)
                        ' Continuing the example, the scan back from kwEnd - 1 finds "0" at 3, so
                        ' opComment becomes "  ;note". With no ";" it keeps only the trailing
                        ' blanks, and with nothing before the ";" it stays unchanged.
                        For svEnd = kwEnd - 1 To 1 Step -1
                            If Mid(item.opComment, svEnd, 1) <> " " And Mid(item.opComment, svEnd, 1) <> vbTab Then
                                item.opComment = Mid(item.opComment, svEnd + 1)
                                Exit For
                            End If
                        Next
                        sec.itemList.Add(item)
                        Exit For
                    End If
                Else
                    If Mid(posStr, chPos, 1) = "[" Then
                        wStr = ""
                        ' Collects the text between "[" and the first "]"; if no "]" follows,
                        ' kwEnd ends past the line and the name is discarded.
                        For kwEnd = chPos + 1 To posStr.Length
                            If Mid(posStr, kwEnd, 1) = "]" Then
                                Exit For
                            End If
                            wStr = wStr & Mid(posStr, kwEnd, 1)
                        Next
                        '" ]がない場合は、Kエンド ＞ 文字数
                        If kwEnd > posStr.Length Then
                            wStr = ""
                        End If
                        If wStr <> "" Then
                            ' The current section is reused while it has no items, so the first
                            ' header names the initial nameless section and a header followed
                            ' directly by another header is replaced by it.
                            If sec.itemList.Count <> 0 Then
                                SectionList.Add(sec)
                                sec = New secData
                                sec.itemList = New List(Of itemData)
                            End If
                            sec.sectionName = wStr
                            sec.sectionComment = Mid(posStr, kwEnd)
                        Else
                            ' "[]" or a "[" with no closing "]" is kept as a whole-line comment
                            ' item.
                            itemWk = New itemData
                            itemWk.keyword = ""
                            itemWk.operand = ""
                            itemWk.opComment = posStr
                            sec.itemList.Add(itemWk)
                        End If
                    Else

                        ' ** その他はコメントとして処理 ***
                        itemWk = New itemData
                        If posStr.Length = 0 Then
                            itemWk.keyword = vbCr
                        Else
                            itemWk.keyword = ""
                        End If
                        itemWk.operand = ""
                        itemWk.opComment = posStr
                        sec.itemList.Add(itemWk)
                    End If
                    Exit For
                End If
            Next
        Next

        ' A final header with no lines after it is not added.
        If sec.itemList.Count > 0 Then
            SectionList.Add(sec)
        End If

    End Sub

    ' ----------------------------------------------
    ' 文字列を読み込む
    ' ----------------------------------------------
    Public Function GetString(ByVal pSectionName As String, pKeyWord As String) As String
        For Each sec As secData In SectionList
            ' Section and keyword both match without regard to case, the first match wins, and ""
            ' is returned when nothing matches.
            If pSectionName.ToUpper = sec.sectionName.ToUpper Then
                For Each item As itemData In sec.itemList
                    If pKeyWord.ToUpper = item.keyword.ToUpper Then
                        Return item.operand
                    End If
                Next
            End If
        Next
        Return ""

    End Function

    ' *** 数値を読み込み ***
    Public Function GetInt(ByVal pSectionName As String, pKeyWord As String) As Integer
        For Each sec As secData In SectionList
            If pSectionName.ToUpper = sec.sectionName.ToUpper Then
                For Each item As itemData In sec.itemList
                    If pKeyWord.ToUpper = item.keyword.ToUpper Then
                        ' CInt throws on "" or non-numeric text and rounds a fraction to the
                        ' nearest even number, so "2.5" gives 2. A missing key gives 0.
                        Return CInt(item.operand)
                    End If
                Next
            End If
        Next
        Return 0

    End Function

    ' ----------------------------------------------
    ' 文字列成形
    ' ----------------------------------------------
    ' *** 文字列書き込み ***
    Public Sub PutString(ByVal pSectionName As String, pKeyWord As String, pPutVal As String)

        Dim wkStrs(0) As String

        ' setBuf replaces wkStrs through ByRef with every line of the rebuilt file.
        setBuf(pSectionName, pKeyWord, pPutVal, wkStrs)

        Try
            ' The whole file is rewritten, not just one line. When writing fails, the model stays
            ' as it was and the message goes to errorMeesage.
            File.WriteAllLines(FullPath, wkStrs, Encoding.Default)
            Init(FullPath)
        Catch ex As Exception
            errorMeesage = ex.Message
            Return
        End Try

    End Sub
    ' ----------------------------------------------
    ' Int成形
    ' ----------------------------------------------
    ' *** 数値書き込み ***
    Public Sub PutInt(ByVal pSectionName As String, pKeyWord As String, pPutVal As Integer)
        Dim wkStrs(0) As String
        setBuf(pSectionName, pKeyWord, CStr(pPutVal), wkStrs)
        writeFile(wkStrs)
    End Sub
    ' ----------------------------------------------
    ' Long成形
    ' ----------------------------------------------
    ' *** 数値書き込み ***
    Public Sub PutLong(ByVal pSectionName As String, pKeyWord As String, pPutVal As Long)
        Dim wkStrs(0) As String
        setBuf(pSectionName, pKeyWord, CStr(pPutVal), wkStrs)
        writeFile(wkStrs)
    End Sub


    Private Sub writeFile(ByRef outBuf() As String)

        Try
            ' Same write-then-reparse step as PutString, used by PutInt and PutLong.
            File.WriteAllLines(FullPath, outBuf, System.Text.Encoding.Default)
            Init(FullPath)
        Catch ex As Exception
            errorMeesage = ex.Message
            Return
        End Try

    End Sub

    Private Sub setBuf(ByVal pSectionName As String, ByVal pKeyWord As String, ByVal pPutVal As String, ByRef oOutBuf() As String)
        Dim pos As Integer
        Dim putFin As Boolean
        Dim secFlg As Boolean
        Dim outPos As Integer = 0
        Dim putValFlg As Boolean = False

        ' Holds one builder per output line. outPos counts the lines and line n sits at index n -
        ' 1, and the array grows by 100 whenever outPos reaches its upper bound; at outPos 100 it
        ' becomes 201 slots.
        Dim sb(100) As StringBuilder
        ' 情報を作成
        For Each sec As secData In SectionList

            secFlg = False
            putFin = False
            If sec.sectionName = vbCr Then
                outPos += 1
                If UBound(sb) = outPos Then
                    ReDim Preserve sb(outPos + 100)
                End If
                sb(outPos - 1) = New StringBuilder
            ElseIf sec.sectionName <> "" Then
                outPos += 1
                If UBound(sb) = outPos Then
                    ReDim Preserve sb(outPos + 100)
                End If
                sb(outPos - 1) = New StringBuilder("[" & sec.sectionName & sec.sectionComment)

                If pSectionName.ToUpper = sec.sectionName.ToUpper Then
                    secFlg = True
                End If
            End If

            If sec.itemList.Count > 0 Then
                For Each item As itemData In sec.itemList
                    outPos += 1
                    If UBound(sb) = outPos Then
                        ReDim Preserve sb(outPos + 100)
                    End If
                    sb(outPos - 1) = New StringBuilder

                    ' vbCr items leave the builder empty, which produces a blank line.
                    If item.keyword <> vbCr Then

                        ' セクションが合致し
                        If secFlg And item.keyword.ToUpper = pKeyWord.ToUpper Then

                            putValFlg = True
                            putFin = True
                            sb(outPos - 1).Append(item.keyword & "=" & pPutVal)

                        ElseIf item.keyword <> "" Then
                            sb(outPos - 1).Append(item.keyword & "=" & item.operand)
                        End If
                        sb(outPos - 1).Append(item.opComment)
                    End If
                Next
            End If

            ' セクションが存在し、キーワードはない場合、挿入
            If secFlg And Not putFin Then

                outPos += 1
                If UBound(sb) = outPos Then
                    ReDim Preserve sb(outPos + 100)
                End If
                sb(outPos - 1) = New StringBuilder(pKeyWord & "=" & pPutVal)

                putValFlg = True
            End If
        Next

        ' When no section matched, a new header and key are added at the end of the file.
        If Not putValFlg Then
            ' セクション存在せず、キーワードもない場合は、セクションとキーワードを挿入
            outPos += 1
            If UBound(sb) = outPos Then
                ReDim Preserve sb(outPos + 100)
            End If
            sb(outPos - 1) = New StringBuilder("[" & pSectionName & "]")

            outPos += 1
            sb(outPos - 1) = New StringBuilder(pKeyWord & "=" & pPutVal)

        End If
        If outPos > 0 Then
            ' Trims the spare slots so that exactly outPos lines are written.
            ReDim Preserve sb(outPos - 1)
        End If

        ReDim oOutBuf(UBound(sb))
        For pos = 0 To UBound(sb)
            oOutBuf(pos) = sb(pos).ToString
        Next

    End Sub

End Class
