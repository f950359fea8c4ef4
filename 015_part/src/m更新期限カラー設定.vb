Imports System.Drawing
Imports FCLib

''' <summary>
''' Text colour of a resident list row by the age of its newest document: black while it is within
''' its renewal period (six months for assessments and care plans, three for prevention plans and
''' records reviewed like them), red once the period has passed.
''' </summary>
Module m更新期限カラー設定
    Function m更新期限カラー設定_アセスand居宅S計画(ByVal i作成日 As Date) As Color
        Return Get期限切れ色(i作成日, 6)
    End Function

    Function m更新期限カラー設定_予防S計画(ByVal i作成日 As Date) As Color
        Return Get期限切れ色(i作成日, 3)
    End Function

    Private Function Get期限切れ色(ByVal i作成日 As Date, ByVal i月数 As Integer) As Color
        Return Get更新期限カラー(If(Not isNullDate(i作成日) AndAlso i作成日.AddMonths(i月数) < Today, "赤", "黒"))
    End Function

    Function Get更新期限カラー(ByVal i色名 As String) As Color
        Select Case i色名
            Case "赤" : Return Color.Red
            Case "青" : Return Color.Blue
        End Select
        Return Color.Black
    End Function
End Module
