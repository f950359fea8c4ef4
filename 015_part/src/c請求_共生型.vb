Imports FCLib

''' <summary>
''' The 共生型サービス reduction of short stays (types 21 and 24; both use the code of
''' cV4_月間スケジュール21_短期生活.Code共生型サービス, as the transmission record does). The reduction row's units are
''' the units of the office's other rows of that type times the rate; the rates are tariffs in no file of the
''' project, so m減算率 is empty until they are put in (key: type and code) and the rows keep what they hold.
''' </summary>
Public Class c請求_共生型
    Public Shared ReadOnly m減算率 As New Dictionary(Of String, Double)

    Public Shared Function Is共生型サービス(ByVal iサービス種類 As Object, ByVal iサービスコード As String) As Boolean
        Select Case fc.ToInt(iサービス種類, False)
            Case 21, 24 : Return "" <> iサービスコード & "" AndAlso cV4_月間スケジュール21_短期生活.Code共生型サービス = iサービスコード
        End Select
        Return False
    End Function

    Public Sub calc共生型_減算分単位数(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i明細行リスト As List(Of cV4_請求_基本))
        For Each 行 As cV4_請求_基本 In i明細行リスト
            Dim 率 As Double = 0
            If Not 行.Is共生型サービス行 OrElse Not m減算率.TryGetValue(行.strサービス種類 & 行.サービスコード, 率) Then Continue For
            Dim 計 As Long = 0
            For Each 他 As cV4_請求_基本 In i明細行リスト
                If 他 IsNot 行 AndAlso 他.strサービス種類 = 行.strサービス種類 AndAlso 他.FK_事業所 = 行.FK_事業所 AndAlso Not 他.Is特地加算行か介護職員処遇改善加算行 Then 計 += 他.公費含むサービス単位数_金額(0)
            Next
            行.サービス単位数 = -CInt(Math.Round(計 * 率, MidpointRounding.AwayFromZero))
        Next
    End Sub
End Class
