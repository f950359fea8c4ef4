Imports System.Drawing

''' <summary>What one 3D face is drawn with: face, light and dark edge colours (a gradient from
''' 開始_暗影色 to 終了_明影色 when Isグラデーション), and its text.</summary>
Partial Public Class g3D_Data
    Public 表面色 As Color = Color.White
    Public 明影色 As Color = Color.White
    Public 暗影色 As Color = Color.Gray
    Public Isグラデーション As Boolean
    Public 開始_暗影色 As Color
    Public 終了_明影色 As Color
    Public 文字列 As String = ""
    Public 文字色 As Color = Color.Black
    Public 文字フォント As Font
    Public 文字表示位置 As en.表示位置
    Public 文字表示X座標 As Integer
    Public 文字表示Topマージン As Integer
End Class
