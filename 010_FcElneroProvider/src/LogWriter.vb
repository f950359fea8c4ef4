' Appends timestamped entries through a FileLogTraceListener set up in the shared constructor.
' WriteInfo logs a message plus a reflective dump of an object's public members, and
' WriteException logs the full exception text. Both call DeleteOldFiles first, which removes logs
' older than _fileSaveSpan, and both skip writing while Enabled is False. WriteProperties walks
' the object graph recursively, uses GetArray to expand collections, and stops when its depth
' counter runs out.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic.Logging

''' <summary>
''' Writes to a daily log under ElneroLog beside the assembly. Any exception while logging is
''' swallowed, so logging never fails the caller.
''' </summary>
Friend Class LogWriter

    ''' <summary>
    ''' Info, Exception を書き込む可否
    ''' </summary>
    Public Shared Enabled As Boolean = True

    ''' <summary>
    ''' One shared listener serves every call, and the shared constructor sets its folder and file
    ''' naming before first use.
    ''' </summary>
    Private Shared ReadOnly _logging As New FileLogTraceListener
    ''' <summary>
    ''' This is the retention period DeleteOldFiles applies to each dated log file.
    ''' </summary>
    Private Shared ReadOnly _fileSaveSpan As TimeSpan = TimeSpan.FromDays(30)

    Shared Sub New()
        With _logging
            .Location = LogFileLocation.Custom
            .CustomLocation = Path.Combine(
                Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location),
                "ElneroLog")
            .BaseFileName = "elnero"
            ' The daily schedule puts the date in each file name after "elnero-", and DeleteOldFiles
            ' parses it back from there.
            .LogFileCreationSchedule = LogFileCreationScheduleOption.Daily
            ' Debug.WriteLine is compiled only into debug builds, so this trace of the file path
            ' is absent otherwise.
            Debug.WriteLine(.FullLogFileName)
        End With
    End Sub

    Private Sub New()
    End Sub

    Public Shared Sub WriteInfo(info As String, o As Object)
        Try
            ' Pruning runs before the Enabled check, so old files are removed even while writing
            ' is turned off.
            DeleteOldFiles()
            If Not Enabled Then Return

            WriteHeader()
            _logging.WriteLine(info)
            ' Depth 2 with no type filter dumps three levels of members. The root is passed as
            ' owner, so a member that points back to it is printed but not expanded.
            WriteProperties(o, 2, Nothing, 0, o)

            _logging.WriteLine("")
            ' Flushing after each entry puts it in the file even if the process ends without
            ' closing the listener.
            _logging.Flush()
        Catch
        End Try
    End Sub

    Public Shared Sub WriteException(ex As Exception)
        Try
            DeleteOldFiles()
            If Not Enabled Then Return

            WriteHeader()
            _logging.WriteLine(ex.ToString())
            _logging.WriteLine("")
            _logging.Flush()
        Catch
        End Try
    End Sub

    Private Shared Sub WriteHeader()
        _logging.WriteLine($"{DateTime.Now:yyyy/MM/dd HH:mm:ss}")
    End Sub

    Private Shared Sub WriteProperties(
            ByVal o As Object,
            ByVal childDepth As Integer,
            ByVal childTypeIsMatch As Predicate(Of Type),
            ByVal indentLevel As Integer,
            ByVal owner As Object)

        If o Is Nothing Then
            Return
        End If

        If childTypeIsMatch Is Nothing Then
            ' A missing filter accepts every type, so collections and values are never excluded by
            ' type.
            childTypeIsMatch = Function(type) True
        End If

        'インデント表示処理
        Dim indent As New StringBuilder
        For i = 0 To indentLevel - 1
            indent.Append("  ")
        Next i

        ' Only the root prints its own ToString, because deeper objects already had their line
        ' written by the caller.
        If indentLevel = 0 Then
            _logging.Write(indent)
            _logging.WriteLine(o.ToString())
        End If

        '値と型が等しいものは展開しない（列挙型）
        Dim oType = o.GetType
        ' Enum values are shown only by ToString, and their members are not listed.
        If oType.IsEnum Then
            Exit Sub
        End If

        'プロパティフィールドをメンバ取得
        Dim members As MemberInfo() =
            oType.GetMembers _
                (BindingFlags.Instance _
                Or BindingFlags.Static _
                Or BindingFlags.Public _
                Or BindingFlags.FlattenHierarchy)

        ' For a collection, each non-null matching item gets a "TypeName : ToString" line and is
        ' dumped recursively, instead of listing the collection's own members.
        If GetType(System.Collections.ICollection).IsAssignableFrom(o.GetType) Then
            Dim items = GetArray(o, childTypeIsMatch)

            For Each item In items
                If (item Is owner) Then
                    Continue For
                End If
                _logging.Write(indent)
                _logging.WriteLine(String.Format("{0} : {1}", item.GetType.Name, item.ToString))

                WriteProperties(item, childDepth - 1, childTypeIsMatch, indentLevel + 1, owner)
            Next
        Else
            ' Only members declared by types in this assembly are shown, so members inherited from
            ' framework base classes are skipped.
            For Each member In members

                '呼び出された型をアプリケーションに限定するか否か
                If member.DeclaringType.Assembly IsNot
                    Reflection.Assembly.GetExecutingAssembly Then
                    Continue For
                End If

                Dim value As Object

                'プロパティ・フィールドでインスタンスを生成
                Dim propertyInfo As PropertyInfo = TryCast(member, PropertyInfo)
                If propertyInfo IsNot Nothing Then
                    If Not propertyInfo.CanRead Then
                        Continue For
                    End If

                    ' Indexed properties need arguments and are skipped.
                    If propertyInfo.GetIndexParameters.Length > 0 Then
                        Continue For
                    End If

                    Try
                        value = propertyInfo.GetValue(o, Nothing)
                    Catch ex As Exception
                        ' A getter that throws is shown with its exception message as the value,
                        ' so one failing property does not stop the dump.
                        value = ex.Message
                    End Try
                Else
                    Dim fieldInfo As FieldInfo = TryCast(member, FieldInfo)
                    If fieldInfo IsNot Nothing Then
                        value = fieldInfo.GetValue(o)
                    Else
                        ' Methods, events and nested types returned by GetMembers end up here and
                        ' are skipped.
                        Continue For
                    End If
                End If

                '戻り値のインスタンスをコレクションとして取得
                Dim valueAsCollection = TryCast(value, System.Collections.ICollection)

                '表示処理
                _logging.Write(indent)
                If valueAsCollection Is Nothing Then
                    ' A Nothing value prints as empty, and a collection shows only its Count here,
                    ' for example "Items : 3".
                    _logging.WriteLine(String.Format("{0} : {1}", member.Name, If(value, "")))
                Else
                    _logging.WriteLine(String.Format("{0} : {1}", member.Name, valueAsCollection.Count))
                End If

                '展開可能条件
                If childDepth <= 0 Then
                    ' Tracing from WriteInfo: depth 2 lists the root's members and expands them at
                    ' depth 1. Their members expand at depth 0, where members are listed but not
                    ' expanded.
                    Continue For
                End If

                If value Is Nothing Then
                    Continue For
                End If

                '既定のインスタンス
                If value Is owner Then
                    Continue For
                End If

                Dim valueType = value.GetType

                '値と型が等しい場合には展開しない
                If (valueType.IsPrimitive _
                    OrElse valueType Is GetType(String)) Then
                    ' Primitives and strings are fully shown by the line above.
                    Continue For
                End If

                '条件に一致しないコレクションの場合は再帰をしない
                If Not childTypeIsMatch.Invoke(valueType) Then
                    ' A value whose type fails the filter is still expanded when it is a
                    ' collection that holds at least one matching item.
                    If valueAsCollection Is Nothing Then
                        Continue For
                    End If

                    If Not GetArray(valueAsCollection, childTypeIsMatch).GetEnumerator.MoveNext Then
                        Continue For
                    End If
                End If

                '再帰的表示処理
                WriteProperties(value, childDepth - 1, childTypeIsMatch, indentLevel + 1, owner)

            Next
        End If
    End Sub

    ''' <summary>
    ''' コレクション限定（Arrayがほしいだけの関数）
    ''' </summary>
    ''' <param name="collection">コレクション。インデックス指定はできないコレクションであることよろしく。</param>
    ''' <param name="typeIsMatch">項目として含める要素の型</param>
    ''' <returns></returns>
    Private Shared Function GetArray(collection As System.Collections.ICollection, typeIsMatch As Predicate(Of Type)) As Object()
        ' Nulls and items whose runtime type fails the predicate are dropped, and the rest keep
        ' the collection's enumeration order.
        Dim result = New List(Of Object)

        For Each o In collection
            If o Is Nothing Then
                Continue For
            End If

            If Not typeIsMatch.Invoke(o.GetType) Then
                Continue For
            End If

            result.Add(o)
        Next

        Return result.ToArray
    End Function

    Private Shared Sub DeleteOldFiles()
        ' Every .log file in the listener's folder is checked, while the file now being written
        ' and read-only files are left alone.
        For Each logFileInfo In New DirectoryInfo(Path.GetDirectoryName(_logging.FullLogFileName)).GetFiles("*.log")
            '使用中かも知れないファイルは削除しない
            If logFileInfo.FullName.Equals(_logging.FullLogFileName, StringComparison.OrdinalIgnoreCase) Then Continue For
            If logFileInfo.IsReadOnly Then Continue For

            '対象のファイルか？
            Dim match = Regex.Match(logFileInfo.Name, $"^{Regex.Escape(_logging.BaseFileName)}\-(.+)\.log$")
            ' Only names of the form base name, dash, text, ".log" are considered, so
            ' "elnero-X.log" captures X.
            If Not match.Success Then Continue For

            '対象の時刻にパース出来るか？
            Dim time As DateTime
            ' Group 1 is the date text after "elnero-". Names that do not parse as a date are left
            ' alone.
            If Not DateTime.TryParse(match.Groups(1).Value, time) Then Continue For

            'delete
            If time.Add(_fileSaveSpan).CompareTo(DateTime.Now) < 0 Then
                ' A file is deleted once its parsed time plus 30 days is earlier than now. A name
                ' that parses to midnight of day D goes on the first call after midnight of day
                ' D+30.
                logFileInfo.Delete()
            End If
        Next
    End Sub

End Class
