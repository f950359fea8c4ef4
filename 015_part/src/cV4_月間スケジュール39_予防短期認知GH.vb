''' <summary>
''' Builds the preventive short-stay group-home schedule entry entirely through
''' cV4_月間スケジュール38_短期認知GH and copies instances by reflection.
''' </summary>
Public Class cV4_月間スケジュール39_予防短期認知GH
    Inherits cV4_月間スケジュール38_短期認知GH

    Public Sub New(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List() As Boolean, ByVal i対象日_要介護度 As String, ByVal i30日超過 As Boolean, ByVal i定員超過 As String, ByVal i夜勤勤務条件基準外 As Boolean, ByVal i夜間支援体制加算 As String, ByVal is認知症緊急対応加算 As Boolean, ByVal iサービス提供体制強化加算 As String, ByVal iIs若年性認知症受入加算 As Boolean)
        ' i定員超過 fills the base's i減算区分 slot and i夜勤勤務条件基準外 its night-shift flag. String.Empty for
        ' the medical-link input matches no case, so no medical-link code is added.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, i公費リスト, iサービス日List, i対象日_要介護度, i30日超過, i定員超過, i夜勤勤務条件基準外, String.Empty, i夜間支援体制加算, is認知症緊急対応加算, iサービス提供体制強化加算, iIs若年性認知症受入加算)
    End Sub

    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール39_予防短期認知GH) As cV4_月間スケジュール39_予防短期認知GH
        Dim rtn項目 As New cV4_月間スケジュール39_予防短期認知GH
        Dim f As System.Reflection.FieldInfo
        ' The field list is that of cV4_月間スケジュール38_短期認知GH, so Code… fields are skipped and only
        ' fields that type exposes are copied.
        For Each f In cV4_月間スケジュール38_短期認知GH.MyPublicFieldList
            With f
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    f.SetValue(rtn項目, f.GetValue(orgInstance))
                End If
            End With
        Next
        Return rtn項目
    End Function

End Class
