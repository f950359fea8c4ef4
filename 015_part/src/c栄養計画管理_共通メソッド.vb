''' <summary>
''' Shared nutrition calculations. They compute BMI from height in centimetres and weight, truncate
''' toward zero at a given number of decimals using Decimal, and join integer and fraction strings
''' into a Double, treating blank parts as "0".
''' </summary>
Public Class c栄養計画管理_共通メソッド
    Public Shared Function CalcBMI(ByVal i身長 As Double, ByVal i体重 As Double) As Double
        CalcBMI = i体重 / ((i身長 / 100) ^ 2)
    End Function

    Public Shared Function Calc切り捨て(ByVal Value As Double, ByVal 桁数 As Integer) As Double
        Dim bai As Double
        bai = 10 ^ 桁数 'かけ数
        Calc切り捨て = CDbl(Fix(CDec(Value) * CDec(bai)) / CDec(bai))
    End Function

    Public Shared Function Conv整数小数(ByVal 整数 As String, ByVal 小数 As String) As Double
        If String.IsNullOrWhiteSpace(整数) Then 整数 = "0"
        If String.IsNullOrWhiteSpace(小数) Then 小数 = "0"
        Return Double.Parse(整数 + "." + 小数)
    End Function
End Class
