Partial Public Module xData
    ''' <summary>
    ''' String helpers.
    ''' </summary>
    Partial Public Class s文字関係_DATA
        ''' <summary>
        ''' Undoes EncodeChar: "&amp;q_" → ", "&amp;c_" → ",", "&amp;Q_" → ', and with is改行 also "&amp;r_" → CR
        ''' and "&amp;l_" → LF. These are the marks the database keeps in place of those characters.
        ''' </summary>
        Public Shared Function DecodeChar(ByVal iStr As String, Optional ByVal is改行 As Boolean = False) As String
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
        ''' True when the text is one or more of the half-width digits 0-9 (the flags some callers add
        ''' change nothing).
        ''' </summary>
        Public Shared Function Is数値(ByVal iStr As String, Optional ByVal is予備1 As Boolean = False, Optional ByVal is予備2 As Boolean = False) As Boolean
            If iStr Is Nothing OrElse iStr = "" Then Return False
            For Each c As Char In iStr
                If c < "0"c OrElse "9"c < c Then Return False
            Next
            Return True
        End Function

        ''' <summary>
        ''' iStr with iTail added unless it already ends with it.
        ''' </summary>
        Public Shared Function AddTail(ByVal iStr As String, ByVal iTail As String) As String
            If iStr.EndsWith(iTail) Then Return iStr
            Return iStr & iTail
        End Function

        Public Shared Function RepeatString(ByVal i回数 As Integer, ByVal iStr As String) As String
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 1 To i回数
                sb.Append(iStr)
            Next
            Return sb.ToString
        End Function

        ''' <summary>
        ''' The reverse of DecodeChar: " → "&amp;q_", "," → "&amp;c_", ' → "&amp;Q_", and with is改行 CR → "&amp;r_",
        ''' LF → "&amp;l_".
        ''' </summary>
        Public Shared Function EncodeChar(ByVal iStr As String, Optional ByVal is改行 As Boolean = False) As String
            If iStr Is Nothing Then Return ""
            Dim ret As String = Replace(Replace(Replace(iStr, """", "&q_"), ",", "&c_"), "'", "&Q_")
            If is改行 Then ret = Replace(Replace(ret, vbCr, "&r_"), vbLf, "&l_")
            Return ret
        End Function

        Public Shared Function Is全部数字(ByVal iStr As String) As Boolean
            Return Is数値(iStr)
        End Function

        Public Shared Function Null2String(ByVal iValue As Object) As String
            If iValue Is Nothing OrElse IsDBNull(iValue) Then Return ""
            Return CStr(iValue)
        End Function

        ''' <summary>
        ''' The length in bytes of Shift_JIS, where a full-width letter counts two (the width on paper).
        ''' </summary>
        Public Shared Function ByteLengthFromString(ByVal iStr As String) As Integer
            If iStr Is Nothing Then Return 0
            Return SJIS.GetByteCount(iStr)
        End Function

        Public Shared Function LenB(ByVal iStr As String) As Integer
            Return ByteLengthFromString(iStr)
        End Function

        Private Shared ReadOnly Property SJIS As System.Text.Encoding
            Get
                Return System.Text.Encoding.GetEncoding(932)
            End Get
        End Property

        ''' <summary>
        ''' The start of iStr that fits in i半角文字数 half-width places; a full-width letter that would
        ''' cross the end is left out with is途中切れ防止, kept without.
        ''' </summary>
        Public Shared Function Mid_半角文字数指定(ByVal iStr As String, ByVal i半角文字数 As Integer, Optional ByVal is途中切れ防止 As Boolean = True) As String
            If iStr Is Nothing Then Return ""
            Dim n As Integer = 0
            For i As Integer = 0 To iStr.Length - 1
                n += ByteLengthFromString(iStr(i))
                If n = i半角文字数 Then Return iStr.Substring(0, i + 1)
                If n > i半角文字数 Then Return iStr.Substring(0, If(is途中切れ防止, i, i + 1))
            Next
            Return iStr
        End Function

        ''' <summary>
        ''' iStr in i桁数 half-width places: cut with Mid_半角文字数指定, padded with spaces on the left
        ''' (numbers line up on the right), or with is左寄せ on the right.
        ''' </summary>
        Public Shared Function To文字列_半角文字数桁固定(ByVal iStr As String, ByVal i桁数 As Integer, Optional ByVal is左寄せ As Boolean = False) As String
            Dim s As String = Mid_半角文字数指定(iStr, i桁数)
            Dim pad As String = Space(Math.Max(0, i桁数 - ByteLengthFromString(s)))
            Return If(is左寄せ, s & pad, pad & s)
        End Function

        ''' <summary>
        ''' iStr broken into lines of at most i半角文字数 half-width places, from index 1 (index 0 stays
        ''' empty); the line breaks (i区切り) already in it stay.
        ''' </summary>
        Public Shared Function MakeSentence(ByVal iStr As String, ByVal i半角文字数 As Integer, Optional ByVal i区切り As String = vbCrLf, Optional ByVal is予備1 As Boolean = False, Optional ByVal is予備2 As Boolean = False) As String()
            Dim ret As New List(Of String) From {""}
            For Each 行 As String In Split(Replace(Replace(Null2String(iStr), i区切り, vbLf), vbCrLf, vbLf), vbLf)
                Do
                    Dim s As String = Mid_半角文字数指定(行, i半角文字数)
                    If s = "" AndAlso 行 <> "" Then s = 行.Substring(0, 1)
                    ret.Add(s)
                    行 = 行.Substring(s.Length)
                Loop While 行 <> ""
            Next
            Return ret.ToArray
        End Function

        ''' <summary>
        ''' The text before the first iChar (all of it when there is none).
        ''' </summary>
        Public Shared Function Mid_指定文字直前まで(ByVal iStr As String, ByVal iChar As String) As String
            Dim i As Integer = InStr(Null2String(iStr), iChar)
            Return If(i = 0, Null2String(iStr), Left(iStr, i - 1))
        End Function

        Public Shared Function To全角ひらがな(ByVal iStr As String) As String
            Return StrConv(StrConv(Null2String(iStr), VbStrConv.Wide, &H411), VbStrConv.Hiragana, &H411)
        End Function

        ''' <summary>
        ''' Adds iAdd (i空の時 when it is empty) to io文字列, after i区切り unless io文字列 is empty.
        ''' </summary>
        Public Shared Sub Append区切文字(ByRef io文字列 As String, ByVal iAdd As String, ByVal i区切り As String, Optional ByVal i空の時 As String = "")
            If Null2String(iAdd) = "" Then iAdd = i空の時
            io文字列 = If(Null2String(io文字列) = "", iAdd, io文字列 & i区切り & iAdd)
        End Sub

        Public Shared Sub connect文字列(ByRef io文字列 As String, ByVal iAdd As String, ByVal i区切り As String)
            Append区切文字(io文字列, iAdd, i区切り)
        End Sub

        ''' <summary>
        ''' The array with upper bound i上限; missing places are "".
        ''' </summary>
        Public Shared Function RedimPreserve(ByVal iArray As String(), ByVal i上限 As Integer) As String()
            Dim ret(i上限) As String
            For i As Integer = 0 To i上限
                ret(i) = If(iArray IsNot Nothing AndAlso i < iArray.Length, iArray(i), "")
            Next
            Return ret
        End Function
    End Class
End Module
