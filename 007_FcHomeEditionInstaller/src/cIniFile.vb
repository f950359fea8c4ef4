' Loads an INI-style text file into an ordered list of sections, each holding its lines as
' keyword, value and trailing-text records, so values can be read by section and key and written
' back with comments, blank lines and line order kept. Init does the parsing. It runs again after
' every successful write, and from Reload when the file's write time has advanced. The Put methods
' have setBuf rebuild the whole file text from the in-memory list with one value replaced or
' added, write it in the system default encoding, then re-parse. Read and write failures in Init
' and the Put methods are caught, and their message is left in errorMeesage, which is never
' cleared.
Imports System.IO
Imports System.Text

Public Class cIniFile
    ''' <summary>
    ''' sectionComment holds the header text from the closing ']' onward, so setBuf rebuilds the
    ''' header as '[' + sectionName + sectionComment. A section named "" collects the lines before
    ''' the first header and is written back without a header.
    ''' </summary>
    Public Class secData
        Public sectionName As String
        Public sectionComment As String
        Public itemList As List(Of itemData)
    End Class
    ''' <summary>
    ''' A key line has its trimmed value in operand and whatever follows the value in opComment. A
    ''' comment or unparsed line has keyword "" and the whole line in opComment, and a blank line
    ''' has keyword vbCr.
    ''' </summary>
    Public Class itemData
        Public keyword As String
        Public operand As String
        Public opComment As String

    End Class
    ''' <summary>
    ''' Sections in file order, rebuilt from scratch by each Init.
    ''' </summary>
    Private SectionList As List(Of secData)
    ''' <summary>
    ''' Write time seen at the last successful load, which Reload compares against.
    ''' </summary>
    Private fileTime As DateTime
    Public FullPath As String
    Public errorMeesage As String = ""

    Public Sub New()
        Init()
    End Sub
    Public Sub New(pInFileName As String)
        Init(pInFileName)
    End Sub
    ''' <summary>
    ''' Re-parses only if the file was written after the last load. Paths containing message.ini or
    ''' color.ini, in any letter case, are never reloaded.
    ''' </summary>
    Public Sub Reload()
        If InStr(FullPath.ToLower, "Message.Ini".ToLower) > 0 OrElse InStr(FullPath.ToLower, "Color.Ini".ToLower) > 0 Then Exit Sub
        Dim wkLastDate As DateTime
        wkLastDate = File.GetLastWriteTime(FullPath)
        If fileTime < wkLastDate Then
            Init(FullPath)
        End If
    End Sub

    ''' <summary>
    ''' The list is cleared before reading, so an empty name or a failed read leaves no sections and
    ''' every lookup returns its default. FullPath and fileTime change only when the read succeeds.
    ''' </summary>
    Private Sub Init(Optional pInFileName As String = "")
        SectionList = New List(Of secData)
        If pInFileName = "" Then
            Exit Sub
        End If

        Dim wk As String
        Dim wkLine As String = Nothing
        Dim i As Integer, j As Integer, k As Integer, l As Integer
        Dim wkSec As New secData
        wk = ""
        wkSec.sectionName = ""
        wkSec.sectionComment = ""
        wkSec.itemList = New List(Of itemData)
        Dim wkItem As itemData
        Dim bR As String()


        Try

            bR = File.ReadAllLines(pInFileName, Encoding.Default)
            FullPath = pInFileName
            fileTime = File.GetLastWriteTime(FullPath)

        Catch ex As Exception
            errorMeesage = "Ini File Open Error - " + ex.Message
            Exit Sub
        End Try
        For Each wkLine In bR

            ' Blank lines become vbCr items so setBuf can reproduce them, but those before the
            ' first header are dropped.
            If wkLine.Length = 0 Then
                If Not wkSec.sectionName = "" Then
                    wkItem = New itemData
                    wkItem.keyword = vbCr
                    wkItem.operand = ""
                    wkItem.opComment = ""
                    wkSec.itemList.Add(wkItem)
                End If
                Continue For
            End If
            ' Each branch that stores the line ends with Exit For, so a line is stored at most
            ' once.
            For i = 1 To wkLine.Length
                j = 0
                j = InStr(wkLine, "=")
                ' A line is taken as a key only inside a named section and when '=' is not its
                ' first character. Otherwise it falls to the header and comment branch, so key
                ' lines before the first header are kept as comments.
                If Not wkSec.sectionName = "" AndAlso j > 1 Then
                    ' = 記号の前にスペースがあれば除く
                    For k = 1 To j
                        If Not Mid(wkLine, k, 1) = " " Then Exit For
                    Next
                    If Not k = j Then
                        wkItem = New itemData
                        wkItem.keyword = Mid(wkLine, k, j - k)
                        wkItem.opComment = Mid(wkLine, j + 1)
                        wkItem.operand = ""
                        k = 0
                        ' Copies the characters after '=' up to the first ';' into operand.
                        ' Afterwards l is the position of that ';', or one past the end if there
                        ' is none.
                        For l = 1 To wkItem.opComment.Length
                            If Mid(wkItem.opComment, l, 1) = " " Or Mid(wkItem.opComment, l, 1) = vbTab Then
                                If k = 0 Then k = l
                            Else
                                k = 0
                            End If
                            If Mid(wkItem.opComment, l, 1) = ";" Then Exit For
                            wkItem.operand += Mid(wkItem.opComment, l, 1)
                        Next
                        wkItem.operand = Trim(wkItem.operand)
                        ' Walks back from just before ';' to the last value character and keeps
                        ' the rest in opComment. Example: 'Port=80 ;tcp' gives opComment '80 ;tcp'
                        ' with ';' at 4 and the last value character at 3. That leaves operand
                        ' '80' and opComment ' ;tcp', and setBuf writes 'Port=80 ;tcp' back
                        ' unchanged.
                        k = l - 1
                        For l = k To 1 Step -1
                            If Not Mid(wkItem.opComment, l, 1) = " " And
                                Not Mid(wkItem.opComment, l, 1) = vbTab Then
                                wkItem.opComment = Mid(wkItem.opComment, l + 1)
                                Exit For
                            End If
                        Next
                        wkSec.itemList.Add(wkItem)
                        Exit For
                    End If
                Else
                    ' Only the line's first character is tested, because this branch always leaves
                    ' the loop on the first pass.
                    If Mid(wkLine, i, 1) = "[" Then
                        wk = ""
                        ' After this loop j is the position of ']', or one past the end when there
                        ' is none.
                        For j = i + 1 To wkLine.Length
                            If Mid(wkLine, j, 1) = "]" Then
                                Exit For
                            End If
                            wk += Mid(wkLine, j, 1)
                        Next
                        ' A header with no ']' is kept as a comment line.
                        If j > wkLine.Length Then wk = "" 'Error Handling 
                        If Not wk = "" Then
                            ' A section is stored only once it has items. A header followed
                            ' directly by another header just renames the current record, so that
                            ' empty section is lost.
                            If Not wkSec.itemList.Count = 0 Then
                                SectionList.Add(wkSec)
                                wkSec = New secData
                                wkSec.itemList = New List(Of itemData)
                            End If
                            wkSec.sectionName = wk
                            ' For '[Main] ;x', j is 6 and sectionComment becomes '] ;x'.
                            wkSec.sectionComment = Mid(wkLine, j)
                        Else
                            wkItem = New itemData
                            wkItem.keyword = ""
                            wkItem.operand = ""
                            wkItem.opComment = wkLine
                            wkSec.itemList.Add(wkItem)
                        End If
                    Else
                        wkItem = New itemData
                        If wkLine.Length = 0 Then
                            wkItem.keyword = vbCr
                        Else
                            wkItem.keyword = ""
                        End If
                        wkItem.operand = ""
                        wkItem.opComment = wkLine
                        wkSec.itemList.Add(wkItem)
                    End If
                    Exit For
                End If
            Next i
        Next
        ' Stores the last section, again only if it has items.
        If wkSec.itemList.Count > 0 Then SectionList.Add(wkSec)

    End Sub

    ''' <summary>
    ''' Matching is case-insensitive, and the first section with that name and its first item with
    ''' that keyword win. A missing section or key gives "".
    ''' </summary>
    Public Function GetString(pSectionName As String, pKeyWord As String) As String

        For Each s In SectionList
            If pSectionName.ToUpper = s.sectionName.ToUpper Then
                For Each i In s.itemList
                    If pKeyWord.ToUpper = i.keyword.ToUpper Then
                        Return i.operand
                    End If
                Next
            End If
        Next
        Return ""

    End Function
    ''' <summary>
    ''' Uses the same lookup as GetString, and a missing key gives 0. A found value that CInt cannot
    ''' convert, including an empty one, raises an exception.
    ''' </summary>
    Public Function GetInt(pSectionName As String, pKeyWord As String) As Integer

        For Each s In SectionList
            If pSectionName.ToUpper = s.sectionName.ToUpper Then
                For Each i In s.itemList
                    If pKeyWord.ToUpper = i.keyword.ToUpper Then
                        Return CInt(i.operand)
                    End If
                Next
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Rewrites the whole file from the in-memory list with this value set, then re-parses it. If
    ''' the write fails, the list is left as it was and only errorMeesage changes.
    ''' </summary>
    Public Sub PutString(pSectionName As String, pKeyWord As String, pPutVal As String)
        Dim oOutBuf(0) As String

        setBuf(pSectionName, pKeyWord, pPutVal, oOutBuf)

        Try
            File.WriteAllLines(FullPath, oOutBuf, Encoding.Default)
            Init(FullPath)
        Catch ex As Exception
            errorMeesage = ex.Message
            Exit Sub
        End Try


    End Sub

    Public Sub PutInt(pSectionName As String, pKeyWord As String, pPutVal As Integer)
        Dim oOutBuf(0) As String

        setBuf(pSectionName, pKeyWord, CStr(pPutVal), oOutBuf)

        writeFile(oOutBuf)

    End Sub

    Public Sub PutLong(pSectionName As String, pKeyWord As String, pPutVal As Long)
        Dim oOutBuf(0) As String

        setBuf(pSectionName, pKeyWord, CStr(pPutVal), oOutBuf)

        writeFile(oOutBuf)

    End Sub

    ''' <summary>
    ''' Write step shared by PutInt and PutLong, with the same handling as PutString.
    ''' </summary>
    Private Sub writeFile(ByRef outBuf As String())

        Try
            File.WriteAllLines(FullPath, outBuf, Encoding.Default)
            Init(FullPath)
        Catch ex As Exception
            errorMeesage = ex.Message
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Every matching key in every section named pSectionName, compared case-insensitively, gets
    ''' pPutVal with its trailing text kept. A matching section that lacks the key gets 'key=value'
    ''' after its last line. With no matching section, a new header and key line go at the end.
    ''' </summary>
    Private Sub setBuf(pSectionName As String, pKeyWord As String, pPutVal As String, ByRef oOutBuf() As String)

        Dim outLine As Integer = 0
        Dim retf As Boolean = False
        ' outLine counts the lines produced, and line n goes in slot n - 1. The array grows by 100
        ' whenever UBound reaches outLine, so the slot always exists.
        Dim outBuf(100) As StringBuilder

        For Each s In SectionList

            Dim sf As Boolean = False : Dim kf As Boolean = False
            If s.sectionName = vbCr Then
                outLine += 1
                If UBound(outBuf) = outLine Then
                    ReDim Preserve outBuf(outLine + 100)
                End If
                outBuf(outLine - 1) = New StringBuilder
            ElseIf Not s.sectionName = "" Then
                outLine += 1
                If UBound(outBuf) = outLine Then
                    ReDim Preserve outBuf(outLine + 100)
                End If
                outBuf(outLine - 1) = New StringBuilder("[" + s.sectionName + s.sectionComment)
                If pSectionName.ToUpper = s.sectionName.ToUpper Then sf = True
            End If


            If s.itemList.Count > 0 Then
                For Each i In s.itemList
                    outLine += 1
                    If UBound(outBuf) = outLine Then
                        ReDim Preserve outBuf(outLine + 100)
                    End If
                    outBuf(outLine - 1) = New StringBuilder
                    ' A vbCr item leaves its StringBuilder empty and so produces a blank line.
                    If Not i.keyword = vbCr Then
                        If sf And i.keyword.ToUpper = pKeyWord.ToUpper Then
                            retf = True
                            kf = True
                            outBuf(outLine - 1).Append(i.keyword + "=" + pPutVal)
                        Else
                            'Comment Only Line is Not Produce "="
                            If Not i.keyword = "" Then
                                outBuf(outLine - 1).Append(i.keyword + "=" + i.operand)
                            End If
                        End If
                        outBuf(outLine - 1).Append(i.opComment)
                    End If
                Next
            End If
            'Section Found and No This Key
            If sf And Not kf Then
                outLine += 1
                If UBound(outBuf) = outLine Then
                    ReDim Preserve outBuf(outLine + 100)
                End If
                outBuf(outLine - 1) = New StringBuilder(pKeyWord + "=" + pPutVal)
                retf = True
            End If
        Next
        ' retf stays False only when no section matched, since a matched section either replaces
        ' or appends the key.
        If Not retf Then
            'No Key No Section
            '最後にセクション、キー、値を追加
            outLine += 1
            If UBound(outBuf) = outLine Then
                ReDim Preserve outBuf(outLine + 100)
            End If
            outBuf(outLine - 1) = New StringBuilder("[" + pSectionName + "]")
            outLine += 1
            ' No growth check is needed here, because after the check above UBound is greater than
            ' outLine.
            outBuf(outLine - 1) = New StringBuilder(pKeyWord + "=" + pPutVal)
        End If

        ' Trims the array to exactly outLine lines so no empty slots are written.
        If outLine > 0 Then ReDim Preserve outBuf(outLine - 1)
        ReDim oOutBuf(UBound(outBuf))
        For i = 0 To UBound(outBuf)
            oOutBuf(i) = outBuf(i).ToString
        Next

    End Sub

End Class
