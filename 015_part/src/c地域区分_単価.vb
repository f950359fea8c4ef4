' Maps a region category and a two-character service type code to a regional unit rate. The
' service code chooses one of three rate rows, and the category's integer value chooses the column
' within that row. The string overload first parses the category through fc.ToInt and then uses
' the enum overload. The two text helpers format category names for display.
Option Explicit On
Option Strict On

Public Class c地域区分_単価
    ''' <summary>
    ''' 地域区分を、日本語名(番号無し)の文字列に変換する。
    ''' </summary>
    Public Shared Function en地域区分_番号なし文字列(ByVal i地域区分 As en地域区分) As String
        ' Strips the prefix from the enum name, so 地域区分_１級地 becomes "１級地".
        Return Replace(i地域区分.ToString, "地域区分_", "")
    End Function

    ''' <summary>
    ''' 地域区分を、日本語名(番号あり)の文字列に変換する。
    ''' </summary>
    Public Shared Function en地域区分_番号付き文字列(ByVal i地域区分 As en地域区分) As String
        ' CStr on an enum yields its numeric value, so 地域区分_７級地 gives "9.７級地".
        Return CStr(i地域区分) & "." & Replace(i地域区分.ToString, "地域区分_", "")
    End Function

    ''' <summary>
    ''' 地域区分単価を返す。
    ''' </summary>
    ''' <param name="iサービス種類">Stringに変換したときに2桁のサービス種類であること</param>
    Public Shared Function f_Get地域区分_単価(ByVal iサービス種類 As Object, ByVal i地域区分 As en地域区分) As Integer
        ' Code "99" returns 0 before the category is checked, so even an unknown category is
        ' accepted here.
        If iサービス種類.ToString = "99" Then Return 0 ' 地対協(おおざっぱ)印刷のとき利用する

        If i地域区分 = en地域区分.地域区分_不明 Then
            ' When fc.Is施設系 holds, codes 43 and 46 with an unknown category return 0 quietly.
            ' Every other unknown case asserts and then returns 0.
            If fc.Is施設系 Then
                If iサービス種類.ToString = "43" OrElse iサービス種類.ToString = "46" Then Return 0
            End If
            fc._Assert(False, "[c地域区分_単価.f_Get地域区分_単価()]不明な地域区分")
            Return 0
        End If

        ' The value -1 means that no Case chose a rate row.
        Dim type_idx As Integer = -1

        Select Case iサービス種類.ToString
            Case "11", "61"
                type_idx = 0
            Case "12", "62"
                type_idx = 0
            Case "13", "63"
                type_idx = 0
            Case "71", "76"
                type_idx = 0
            Case "43", "46"
                type_idx = 0
            Case "14", "64"
                type_idx = 1
            Case "16", "66"
                type_idx = 1
            Case "72"
                type_idx = 1
            Case "74"
                type_idx = 1
            Case "73"
                type_idx = 1
            Case "75"
                type_idx = 1
            Case "77"
                type_idx = 1
            Case "21", "24"
                type_idx = 1
            Case "15", "65", "22", "25", "23", "26", "32", "37", "38", "39" ' 対象
                type_idx = 2
            Case "33", "35", "27", "36", "28", "51", "52", "53", "54", "55", "2A", "2B"
                type_idx = 2
            ' These codes return a flat 1000 whatever the category.
            Case "17", "67", "31", "34" ' 対象外
                Return 1000
        End Select

        If 0 <= type_idx Then
            ' 1行10要素
            Dim 地域区分_単価 = New Integer()() _
                {
                    New Integer() {70, 1140, 1084, 1070, 1042, 1000, 1112, 1105, 0, 1021},
                    New Integer() {55, 1110, 1066, 1055, 1033, 1000, 1088, 1083, 0, 1017},
                    New Integer() {45, 1090, 1054, 1045, 1027, 1000, 1072, 1068, 0, 1014}
                }
            ' The enum value is the column index. For example, code "14" with ２級地 (value 6) uses
            ' row 1, column 6, and returns 1088.
            Return 地域区分_単価(type_idx)(CInt(i地域区分))
        End If


        ' Codes that match no Case reach this point, assert, and return 0.
        fc._Assert(iサービス種類.ToString = "99", "[c地域区分_単価.f_Get地域区分_単価()]不明なサービス種類 - " & iサービス種類.ToString)
        Return 0
    End Function

    ''' <summary>
    ''' 地域区分単価を返す。
    ''' </summary>
    ''' <param name="iサービス種類">Stringに変換したときに2桁のサービス種類であること</param>
    ''' <param name="i地域区分">文字列型のenum（日本語）</param>
    Public Shared Function f_Get地域区分_単価(ByVal iサービス種類 As Object, ByVal i地域区分 As String) As Integer
        Return f_Get地域区分_単価(iサービス種類, f_Convert地域区分_Str2int(i地域区分))
    End Function

    Public Shared Function f_Convert地域区分_Str2int(ByVal i文字列_地域区分 As String) As en地域区分
        ' The text must hold the enum's number, not its name, and the parsed integer is cast
        ' without checking that it is a defined member.
        Return CType(fc.ToInt(i文字列_地域区分, False), en地域区分)
    End Function

    Public Enum en地域区分
        地域区分_不明 = 0 ' デフォルト
        地域区分_１級地 = 1
        地域区分_４級地 = 2
        地域区分_５級地 = 3
        地域区分_６級地 = 4
        地域区分_その他 = 5
        地域区分_２級地 = 6
        地域区分_３級地 = 7
        地域区分_７級地 = 9 ' 特定 - 地域密着 - 小規模多機能
    End Enum
End Class
