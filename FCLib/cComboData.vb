Imports System.Drawing

''' <summary>
''' An entry of a list or combo box: the key the program keeps (内部キー) and the texts shown, each
''' at its x position and in its colour (表示テキスト情報); ToString gives the first text.
''' </summary>
Public Class cComboData
    Public Class ComboTextItem
        Public 表示テキスト As String = ""
        Public 表示位置 As Integer
        Public 表示色 As Color = Color.Black
    End Class

    Public 内部キー As String
    Public 表示テキスト情報 As New List(Of ComboTextItem)

    ''' <summary>
    ''' (text, key), or texts each followed by its colour and/or position and the key last, e.g.
    ''' (text1, text2, position2, key) or (text1, colour1, position1, text2, colour2, position2, key).
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, ParamArray ByVal args() As Object)
        If args Is Nothing Then args = {Nothing} ' one Nothing passed as the key
        表示テキスト情報.Add(New ComboTextItem With {.表示テキスト = p表示テキスト1})
        For i As Integer = 0 To args.Length - 2
            Dim item As ComboTextItem = 表示テキスト情報(表示テキスト情報.Count - 1)
            If TypeOf args(i) Is Color Then
                item.表示色 = CType(args(i), Color)
            ElseIf TypeOf args(i) Is Integer Then
                item.表示位置 = CInt(args(i))
            Else
                表示テキスト情報.Add(New ComboTextItem With {.表示テキスト = CStr(args(i))})
            End If
        Next
        内部キー = If(args.Length = 0, "", CStr(args(args.Length - 1)))
    End Sub

    ''' <summary>
    ''' Adds a text at x position iPos; without isAdd it replaces the texts held.
    ''' </summary>
    Public Sub _MyAddItem(ByVal iText As String, ByVal isAdd As Boolean, ByVal iColor As Color, ByVal iPos As Integer)
        If Not isAdd Then 表示テキスト情報.Clear()
        表示テキスト情報.Add(New ComboTextItem With {.表示テキスト = iText, .表示色 = iColor, .表示位置 = iPos})
    End Sub

    Public Overrides Function ToString() As String
        Return If(表示テキスト情報.Count = 0, "", 表示テキスト情報(0).表示テキスト)
    End Function
End Class
