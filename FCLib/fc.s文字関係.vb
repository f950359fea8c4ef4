Partial Public Module xData
    ''' <summary>
    ''' String helpers.
    ''' </summary>
    Partial Public Structure s文字関係_DATA
        Public mI As Integer

        ''' <summary>
        ''' Undoes EncodeChar: "&amp;q_" → ", "&amp;c_" → ",", "&amp;Q_" → ', and with is改行 also "&amp;r_" → CR
        ''' and "&amp;l_" → LF. These are the marks the database keeps in place of those characters.
        ''' </summary>
        Public Function DecodeChar(ByVal iStr As String, Optional ByVal is改行 As Boolean = False) As String
            If iStr Is Nothing Then Return ""
            Dim ret As String = iStr
            If is改行 Then
                ret = Replace(ret, "&r_", vbCr)
                ret = Replace(ret, "&l_", vbLf)
            End If
            ret = Replace(ret, "&q_", """")
            ret = Replace(ret, "&c_", ",")
            ret = Replace(ret, "&Q_", "'")
            Return ret
        End Function

        ''' <summary>
        ''' True when the text is one or more of the digits 0-9.
        ''' </summary>
        Public Function Is数値(ByVal iStr As String) As Boolean
            If iStr Is Nothing OrElse iStr = "" Then Return False
            For Each c As Char In iStr
                If c < "0"c OrElse "9"c < c Then Return False
            Next
            Return True
        End Function

        ''' <summary>
        ''' iStr with iTail added unless it already ends with it.
        ''' </summary>
        Public Function AddTail(ByVal iStr As String, ByVal iTail As String) As String
            If iStr.EndsWith(iTail) Then Return iStr
            Return iStr & iTail
        End Function

        Public Function RepeatString(ByVal i回数 As Integer, ByVal iStr As String) As String
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 1 To i回数
                sb.Append(iStr)
            Next
            Return sb.ToString
        End Function
    End Structure
End Module
