Imports FCLib

''' <summary>
''' The counts a service code may still be billed in the month (one per type, code, office and 30-day
''' flag), as cV4_請求_基本.calc請求回数 hands them out day by day. Per-visit and prorated codes have no
''' cap; 一月につき allows 1, other units their number (as c請求_基本.calc残り最大_回数).
''' </summary>
Public Class c請求最大回数_定義
    Public strサービス種類, サービスコード, FK_事業所 As String
    Public Is30日超スケジュール As Boolean
    Public 算定単位 As en.スケジュール_算定単位
    Public 残り回数 As Integer = Integer.MaxValue

    Public Shared Function Add(ByVal iリスト As List(Of c請求最大回数_定義), ByVal iサービス種類 As String, ByVal iサービスコード As String, ByVal iFK_事業所 As String,
                               ByVal is30日超 As Boolean, ByVal i算定単位 As en.スケジュール_算定単位, ByVal i日割回数 As Integer) As c請求最大回数_定義
        Dim d As c請求最大回数_定義 = iリスト.Find(Function(x) x.strサービス種類 = iサービス種類 AndAlso x.サービスコード = iサービスコード AndAlso x.FK_事業所 = iFK_事業所 AndAlso x.Is30日超スケジュール = is30日超)
        If d IsNot Nothing Then Return d
        d = New c請求最大回数_定義 With {.strサービス種類 = iサービス種類, .サービスコード = iサービスコード, .FK_事業所 = iFK_事業所, .Is30日超スケジュール = is30日超, .算定単位 = i算定単位}
        Select Case i算定単位
            Case en.スケジュール_算定単位.一回または一日につき, en.スケジュール_算定単位.日割
            Case en.スケジュール_算定単位.一月につき : d.残り回数 = 1
            Case Else : d.残り回数 = CInt(i算定単位)
        End Select
        iリスト.Add(d)
        Return d
    End Function

    ''' <summary>The part of i回数 still allowed; it is taken off what remains.</summary>
    Public Function Calc割当て可能_回数(ByVal i回数 As Integer) As Integer
        Dim n As Integer = Math.Max(0, Math.Min(i回数, 残り回数))
        If 残り回数 <> Integer.MaxValue Then 残り回数 -= n
        Return n
    End Function
End Class
