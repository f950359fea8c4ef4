Option Explicit On

Partial Public Class cV4_請求_基本

    Public サービス単位数 As Integer

    ''' <summary>The public fields of a billing row, its own amount arrays included (Clone完全, Clone数値項目以外).</summary>
    Protected Shared Shadows ReadOnly Property myPublicFieldList() As Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = GetType(cV4_請求_基本).GetFields
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary>The provider's discount, under the name the screen data reads.</summary>
    Public ReadOnly Property 請求_事業所_割引率 As Double
        Get
            Return 事業所_割引率
        End Get
    End Property

    ''' <summary>A row whose service name carries "・日割" (as the screen rows count 日割).</summary>
    Public ReadOnly Property Is加減算M_日割 As Boolean
        Get
            Return 0 < InStr(サービスコード名称, "・日割")
        End Get
    End Property


    ''' <summary>The residential service types (same list as the statistics screen's Is入所系).</summary>
    Public Shared Function Is入所系サービス種類(ByVal iサービス種類 As String) As Boolean
        Return Array.IndexOf({"51", "52", "53", "54", "55", "32", "37", "33", "35", "36"}, Left(iサービス種類 & "", 2)) >= 0
    End Function

    ''' <summary>The short-stay types, as cV4_提供票_月間DB_データ.Is短期系 counts them.</summary>
    Public Shared Function Is短期系サービス種類(ByVal iサービス種類 As String) As Boolean
        Return Array.IndexOf({"21", "22", "23", "24", "25", "26", "27", "28", "2A", "2B", "38", "39"}, Left(iサービス種類 & "", 2)) >= 0
    End Function

    Public Shared Function Is保険外サービス種類(ByVal iサービス種類 As String) As Boolean
        Return "99" = Left(iサービス種類 & "", 2)
    End Function

    Public Shared Function Get支給限度額by要介護度(ByVal i要介護度 As String) As Integer
        Return Get月内_最高支給限度額(i要介護度)
    End Function

    ''' <summary>A row of the 生活介護版 services (認知GH 32/37/38/39, 特定施設 33/35/36/27/28).</summary>
    Public ReadOnly Property Is生活介護スケジュール As Boolean
        Get
            Return Array.IndexOf({"32", "37", "38", "39", "33", "35", "36", "27", "28"}, Left(strサービス種類 & "", 2)) >= 0
        End Get
    End Property

End Class
