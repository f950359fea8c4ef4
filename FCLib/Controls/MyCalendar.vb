Imports System.Drawing

''' <summary>A month calendar drawn by hand.</summary>
Partial Public Class MyCalendar
    Inherits UserControl

    Public Event _MyClick(sender As Object, e As EventArgs)

    Public Property _MyIsExtraデータ表示 As Boolean
    Public Property _MyIsクローズボタン As Boolean
    Public Property _MyIs前月_前年ボタン表示 As Boolean = True
    Public Property _MyIs次月_翌年ボタン表示 As Boolean = True
    Public Property _MyIs日付複数選択可 As Boolean
    Public Property _MyIs月固定 As Boolean
    Public Property _MyIs月移動時にクリックイベントを発生させる As Boolean
    Public Property Is選択済みの日付の再クリックを無視 As Boolean
    Public Property _Myデフォルト年月 As Date
    Public Property _Myデフォルト日付 As Integer
    Public Property _My文字フォント As Font
    Public Property _My無効日付リスト As Boolean()
    Public Property _My選択日リスト As Boolean()
    Public Property _My通常_表面色 As Color = Color.White
    Public Property _My通常_文字色 As Color = Color.Black
    Public Property _My通常_左上枠色 As Color = Color.White
    Public Property _My通常_右下枠色 As Color = Color.White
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
    Public Property _My無効_右下枠色 As Color = Color.White
    Public Property _My当日_表面色 As Color = Color.MistyRose
    Public Property _My当日_文字色 As Color = Color.White
    Public Property _My当日_左上枠色 As Color
    Public Property _My当日_右下枠色 As Color
End Class
