Imports FCLib

''' <summary>
''' The 介護職員処遇改善加算 of a service type. Its codes are the Shared fields Code介護職員処遇改善加算Ⅰ…Ⅴ of the
''' type's schedule class (cV4_月間スケジュールNN_…). Its units are the month's units times the rate of the
''' level; the rates are tariffs that are in no file of the project, so every rate is 0 until they are put
''' in (m加算率, key: type and code) and the computed units stay 0.
''' </summary>
Public Class c介護職員処遇改善_加算率
    Public Enum en介護職員処遇改善加算_計算方法
        超過分と30日超過スケジュールを除いて計算する
        超過分と30日超過スケジュールを自費分として計算する
    End Enum
    Public Shared Property Is処遇改善加算_超過分単位数に対しても請求計算する As en介護職員処遇改善加算_計算方法

    ''' <summary>Rate by type and code (e.g. "51" &amp; code), empty: the tariffs are in no file.</summary>
    Public Shared ReadOnly m加算率 As New Dictionary(Of String, Double)

    Private Shared ReadOnly mレベル名() As String = {"Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ", "Ⅴ"}

    ''' <summary>The codes Ⅰ…Ⅴ of the service type's schedule classes ("" where a class has none).</summary>
    Friend Shared Function f_Getコードリスト(ByVal iサービス種類 As Object) As List(Of String)
        Dim ret As New List(Of String)
        Dim 頭 As String = "cV4_月間スケジュール" & CStr(iサービス種類) & "_"
        For Each t As Type In GetType(c介護職員処遇改善_加算率).Assembly.GetTypes()
            If Not t.Name.StartsWith(頭) Then Continue For
            For Each レベル As String In mレベル名
                Dim f As Reflection.FieldInfo = t.GetField("Code介護職員処遇改善加算" & レベル, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                If f IsNot Nothing AndAlso "" <> CStr(f.GetValue(Nothing)) Then ret.Add(CStr(f.GetValue(Nothing)))
            Next
        Next
        Return ret
    End Function

    Public Shared Function f_Is介護職員処遇改善加算(ByVal iサービス種類 As Object, ByVal iサービスコード As String) As Boolean
        Return "" <> iサービスコード AndAlso f_Getコードリスト(iサービス種類).Contains(iサービスコード)
    End Function

    ''' <summary>The code of level iレベル of the office setting (2 = 加算Ⅰ … 6 = 加算Ⅴ); "" for another level.</summary>
    Public Shared Function f_get介護職員処遇改善_コード4桁(ByVal iサービス種類 As Object, ByVal iレベル As Integer, ByVal i対象年月 As Integer) As String
        If iレベル < 2 OrElse mレベル名.Length + 1 < iレベル Then Return ""
        Dim 頭 As String = "cV4_月間スケジュール" & CStr(iサービス種類) & "_"
        For Each t As Type In GetType(c介護職員処遇改善_加算率).Assembly.GetTypes()
            If Not t.Name.StartsWith(頭) Then Continue For
            Dim f As Reflection.FieldInfo = t.GetField("Code介護職員処遇改善加算" & mレベル名(iレベル - 2), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            If f IsNot Nothing Then Return CStr(f.GetValue(Nothing))
        Next
        Return ""
    End Function

    Private Shared Function f加算率(ByVal iサービス種類 As String, ByVal iサービスコード As String) As Double
        Dim r As Double = 0
        m加算率.TryGetValue(iサービス種類 & iサービスコード, r)
        Return r
    End Function

    ''' <summary>
    ''' The units shown on the 提供票 for the addition row i行: the plan's (or result's) units of the other rows of its
    ''' type times the rate, rounded.
    ''' </summary>
    Public Shared Function f_Calc提供票画面表示用_処遇改善加算_単位数(ByVal i予定または実績 As en.プランまたは実績, ByVal i行 As cV4_提供票_画面や印刷など, ByVal iリスト As List(Of cV4_提供票_画面や印刷など)) As Integer
        Dim 率 As Double = f加算率(i行.strサービス種類, i行.サービスコード)
        If 0 = 率 Then Return 0
        Dim 計 As Long = 0
        For Each 行 As cV4_提供票_画面や印刷など In iリスト
            If 行.strサービス種類 <> i行.strサービス種類 OrElse f_Is介護職員処遇改善加算(行.strサービス種類, 行.サービスコード) Then Continue For
            計 += 行.請求_割引率後_単位数 * If(i予定または実績 = en.プランまたは実績.実績, 行.実績_請求回数, 行.予定_請求回数)
        Next
        Return CInt(Math.Round(計 * 率, MidpointRounding.AwayFromZero))
    End Function

    ''' <summary>
    ''' Sets the units of the addition rows of the bill (明細・合計行) from the units of their type and the rate;
    ''' with no rate (none is in a file) the rows keep what they hold.
    ''' </summary>
    Public Shared Sub s_Calc介護職員処遇改善加算行_単位数(ByVal i予定または実績 As en.プランまたは実績, ByVal i合計行種類別リスト As List(Of cV4_請求_基本), ByVal i明細行_合計行リスト As List(Of cV4_請求_基本),
            ByVal ParamArray i療養費と特定治療の合計行() As Object)
        For Each 行 As cV4_請求_基本 In i明細行_合計行リスト
            If Not f_Is介護職員処遇改善加算(行.strサービス種類, 行.サービスコード) Then Continue For
            Dim 率 As Double = f加算率(行.strサービス種類, 行.サービスコード)
            If 0 = 率 Then Continue For
            Dim 計 As Long = 0
            For Each 合計 As cV4_請求_基本 In i合計行種類別リスト
                If 合計.strサービス種類 = 行.strサービス種類 Then 計 += 合計.サービス単位数
            Next
            行.サービス単位数 = CInt(Math.Round(計 * 率, MidpointRounding.AwayFromZero))
        Next
    End Sub
End Class
