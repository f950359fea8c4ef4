''' <summary>
''' Derives a monthly schedule from cV4_月間スケジュール2A_短期医療院 and relies on the base class for all
''' scheduling logic. It is built either from individual plan or actual values, or from a stored
''' cV4_提供票_月間DB_データ record. Cloneスケジュール copies field values by reflection into a fresh instance
''' made through the private constructor.
''' </summary>
Public Class cV4_月間スケジュール2B_予防短期医療院
    Inherits cV4_月間スケジュール2A_短期医療院

    Sub New(ByVal iプランまたは実績 As FCLib.en.プランまたは実績,
            ByVal iサービス種類_番号 As String,
            ByVal isErrAssertなし As Boolean,
            ByVal i更新キー As String,
            ByVal iメインKey As String,
            ByVal i利用者Key As String,
            ByVal i対象年月 As Integer,
            ByVal iCash事業所情報 As cCashJigyosyo,
            ByVal i公費リスト As List(Of c請求_公費情報),
            ByVal iサービス日List() As Boolean,
            ByVal i対象日_要介護度 As String,
            ByVal i居住の種類 As String,
            ByVal is療養食 As Boolean,
            ByVal i送迎 As String,
            ByVal is30日超過 As Boolean,
            ByVal i定員超過 As String,
            ByVal is夜勤勤務条件基準外 As Boolean,
            ByVal isユニットケア体制未整備 As Boolean,
            ByVal iサービス提供体制強化加算 As String,
            ByVal is若年性認知症受入加算 As Boolean,
            ByVal i摘要理由 As String,
            ByVal is緊急短期入所受入加算 As Boolean,
            ByVal is療養環境減算1 As Boolean,
            ByVal is療養環境減算2 As Boolean,
            ByVal i夜間勤務等看護 As String,
            ByVal is認知症緊急対応加算 As Boolean,
            ByVal i認知症専門ケア加算 As String)

        ' Forwards every argument unchanged except two base-class positions, which this overload
        ' always fills with empty strings because callers cannot supply them here.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, i公費リスト, iサービス日List, i対象日_要介護度, i居住の種類, "", is療養食, i送迎, is30日超過, i定員超過, is夜勤勤務条件基準外, isユニットケア体制未整備, iサービス提供体制強化加算, is若年性認知症受入加算, i摘要理由, is緊急短期入所受入加算, is療養環境減算1, is療養環境減算2, i夜間勤務等看護, is認知症緊急対応加算, "", i認知症専門ケア加算)
    End Sub
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub
    Private Sub New()
        ' The CType to cV4_提供票_月間DB_データ makes Nothing select the record-based base constructor.
        MyBase.New(CType(Nothing, cV4_提供票_月間DB_データ))
    End Sub

    Public Overloads Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール2B_予防短期医療院) As cV4_月間スケジュール2B_予防短期医療院
        Dim instance As New cV4_月間スケジュール2B_予防短期医療院
        For Each de As System.Reflection.FieldInfo In cV4_月間スケジュール2A_短期医療院.MyPublicFieldList
            With de
                ' Skips any field whose name starts with "code" in any letter case, so "CodeMap"
                ' is skipped while "cod" is copied. Mid returns the whole name when it is shorter
                ' than four characters.
                If LCase("code") = LCase(Mid(.Name, 1, 4)) Then
                Else
                    ' Reference-type fields end up shared with orgInstance rather than duplicated.
                    .SetValue(instance, .GetValue(orgInstance))
                End If
            End With
        Next
        Return instance
    End Function

End Class
