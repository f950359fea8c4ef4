Imports System.Drawing

''' <summary>A hand-drawn list of rows on a gradient face; ListIndex is the selected row.</summary>
Partial Public Class MyGradSelectList
    Inherits UserControl

    Public Event _MyListClicking(sender As Object, ByRef isCancel As Boolean)
    Public Event _MyListClick(sender As Object, e As EventArgs)
    Public Event _MyListDoubleClick(sender As Object, e As EventArgs)

    Public Property _MyIs有効_ホイール As Boolean
    Public Property _My行の高さ As Integer = 17
    Public Property _My行間 As Integer
    Public Property _My行頭Index As Integer = -1
    Public Property _My行表示_無変化 As Boolean
    Public Property _Isスクロールバー非表示 As Boolean
    Public Property _Isマウスオーバー時の強制フォーカス禁止 As Boolean
    Public Property _My通常_表面明色 As Color = Color.White
    Public Property _My通常_表面暗色 As Color = Color.Gainsboro
    Public Property _My通常_文字色 As Color = Color.Black
    Public Property _My通常_左上枠色 As Color = Color.White
    Public Property _My通常_右下枠色 As Color = Color.Gray
    Public Property _Myフォーカス_表面色 As Color = Color.White
    Public Property _Myフォーカス_文字色 As Color = Color.Black
    Public Property _Myフォーカス_左上枠色 As Color = Color.White
    Public Property _Myフォーカス_右下枠色 As Color = Color.Gray
    Public Property _My選択中_表面色 As Color = Color.Gray
    Public Property _My選択中_文字色 As Color = Color.White
    Public Property _My選択中_左上枠色 As Color = Color.Gray
    Public Property _My選択中_右下枠色 As Color = Color.White
    Public Property _My無効_表面色 As Color = Color.White
    Public Property _My無効_文字色 As Color = Color.Gray
    Public Property _My無効_左上枠色 As Color = Color.White
    Public Property _My無効_右下枠色 As Color = Color.Gray
    Public Property ListIndexWithNoEvent As Integer = -1
    Public Property ListIndex As Integer = -1
End Class
