' Builds monthly schedule entries for a group-home variant by forwarding everything to
' cV4_月間スケジュール32_認知GH. Callers pass one fewer flag and one fewer add-on string than the base
' takes. A reflection-based copy duplicates an existing schedule.
Imports FCLib
Public Class cV4_月間スケジュール37_予防認知GH
    Inherits cV4_月間スケジュール32_認知GH

    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Integer, _
                   ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, _
                    ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer, _
                    ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス日List() As Boolean, ByVal i対象日_要介護度 As String, ByVal i減算区分 As String, _
                    ByVal is夜間勤務条件_減算型 As Boolean, ByVal is初期加算 As Boolean, ByVal is退居時相談援助加算 As Boolean, ByVal i夜間支援体制加算 As String, ByVal i認知症専門ケア加算 As String, ByVal iサービス提供体制強化加算 As String, ByVal is若年性認知症利用者受入加算 As Boolean)

        ' False goes in right after is夜間勤務条件_減算型 and an empty string right after i認知症専門ケア加算, so
        ' those two base inputs are fixed for this variant.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, i公費リスト, iサービス日List, i対象日_要介護度, i減算区分, is夜間勤務条件_減算型, False, is初期加算, is退居時相談援助加算, i夜間支援体制加算, i認知症専門ケア加算, "", iサービス提供体制強化加算, is若年性認知症利用者受入加算)
    End Sub

    Sub New(ByVal i月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i月間DB_データ)
    End Sub

    Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Fields from the base class's list whose names start with "code", in any case, are not
    ''' copied; all others are set from orgInstance onto a fresh instance.
    ''' </summary>
    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール37_予防認知GH) As cV4_月間スケジュール37_予防認知GH
        Dim tmp事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key("")

        Dim rtn項目 As New cV4_月間スケジュール37_予防認知GH
        Dim f As System.Reflection.FieldInfo
        For Each f In cV4_月間スケジュール32_認知GH.MyPublicFieldList
            With f
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    f.SetValue(rtn項目, f.GetValue(orgInstance))
                End If
            End With
        Next
        Return rtn項目
    End Function
End Class
