''' <summary>
''' 印刷設定：用紙と向きごとの印刷位置の補正値（0.1インチ単位）、部数、体験版かどうか
''' </summary>
Public Class c印刷関連_定義
    ''' <summary>
    ''' Whole numbers in tenths of an inch, so 3 means 0.3 in.
    ''' </summary>
    Public 印刷_A3たて_左位置 As Integer
    Public 印刷_A3たて_上位置 As Integer
    Public 印刷_A3よこ_左位置 As Integer
    Public 印刷_A3よこ_上位置 As Integer
    Public 印刷_A4たて_左位置 As Integer
    Public 印刷_A4たて_上位置 As Integer
    Public 印刷_A4よこ_左位置 As Integer
    Public 印刷_A4よこ_上位置 As Integer
    ''' <summary>
    ''' Defaults to one copy; all offsets default to zero.
    ''' </summary>
    Public 印刷_部数 As Integer = 1
    Public 印刷_Is体験版 As Boolean
End Class
