' Copies settings from the ini files of a sibling folder into the ini files of the same name in a
' given folder. setPath must be called first: it derives the source folder by replacing DPATH with
' OPATH in the target path, and it requires both folders to exist and to differ. It then fills the
' paired target and source path arrays. copyInitFile walks those pairs, creating any missing
' target file and skipping any missing source. It writes each keyed entry of each source section
' into the target through cIniFile.PutString, so target entries absent from the source stay as
' they are.
Imports System.IO

Class CopyIniFile

    Public distPath As String
    Public origPath As String

    ''' <summary>
    ''' An upper bound, not a count: the arrays hold NUM + 1 = 2 paths, matching iniFileName; the loops
    ''' run 0 To NUM.
    ''' </summary>
    Private Const NUM = 1

    Private distIniFile(NUM) As String
    Private origIniFile(NUM) As String
    Private iniFileName() As String = {"FirstCare.ini", "viewer.ini"}

    Private Const DPATH = "FirstCareVer7"
    Private Const OPATH = "FirstCareVer6"



    Public Function setPath(path As String) As Boolean

        If IsNothing(path) OrElse path.Length = 0 Then Return False

        ' pathが存在しない場合は終わり
        If Not checkPath(path) Then Return False
        ' Every occurrence of DPATH is replaced, case-sensitively, so a folder ending in
        ' FirstCareVer7\bin maps to one ending in FirstCareVer6\bin.
        Dim convPath As String = path.Replace(DPATH, OPATH)
        ' 変換後のpathが存在しない場合は終わり
        If Not checkPath(convPath) Then Return False

        ' path と変換後のpathが一致する場合（置き換えた場合、同じ場合）は終わり
        If path = convPath Then Return False

        ' Both arrays share iniFileName's indexes, so entry i of each is one target/source pair.
        For i As Integer = 0 To NUM Step 1
            distIniFile(i) = setIniFilePath(path, iniFileName(i))
            origIniFile(i) = setIniFilePath(convPath, iniFileName(i))
        Next
        Return True
    End Function

    Private Function checkPath(path As String) As Boolean
        If Not Directory.Exists(path) Then Return False

        Return True
    End Function

    Private Function checkFile(file As String) As Boolean
        If Not IO.File.Exists(file) Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Joins with exactly one backslash: "C:\a" and "C:\a\" with "x.ini" both give "C:\a\x.ini".
    ''' </summary>
    Private Function setIniFilePath(path As String, file As String) As String
        If path.EndsWith("\") Then
            path &= file
        Else
            path = path & "\" & file
        End If

        Return path
    End Function

    Public Function copyInitFile() As Boolean
        Dim distIni As cIniFile
        Dim origIni As cIniFile
        Dim isSuccess As Boolean = True

        For i As Integer = 0 To NUM Step 1

            ' Before a successful setPath both arrays hold Nothing, so every pair is skipped and
            ' the method returns True.
            If IsNothing(distIniFile(i)) OrElse IsNothing(origIniFile(i)) Then
                Continue For
            End If

            If Not checkFile(distIniFile(i)) Then
                Try
                    ' The empty file is closed at once so that cIniFile can read it and later
                    ' overwrite it.
                    File.Create(distIniFile(i)).Close()
                Catch e As Exception
                    Console.WriteLine(e.Message)
                    isSuccess = False
                    Continue For
                End Try

            End If

            If Not checkFile(origIniFile(i)) Then
                Continue For
            End If

            distIni = New cIniFile(distIniFile(i))
            origIni = New cIniFile(origIniFile(i))
            ' セクション
            For Each sec As cIniFile.secData In origIni.SectionList
                ' Only the first file (index 0) skips these two sections.
                If i = 0 AndAlso (sec.sectionName = "MSEE" Or sec.sectionName = "最終使用者") Then
                    Continue For
                End If
                ' アイテム
                For Each item As cIniFile.itemData In sec.itemList

                    ' Blank and comment lines (and so all lines before the first section) are skipped.
                    If item.keyword = vbCr OrElse item.keyword = "" Then

                    Else
                        ' Each call rewrites and reparses the whole target file, overwriting the
                        ' key or appending it or its section. Write errors go to
                        ' distIni.errorMeesage and leave isSuccess unchanged.
                        distIni.PutString(sec.sectionName, item.keyword, item.operand)
                    End If

                Next
            Next
        Next

        ' False only when a target file cannot be created; other failures show only as console output.
        Return isSuccess

    End Function



End Class
