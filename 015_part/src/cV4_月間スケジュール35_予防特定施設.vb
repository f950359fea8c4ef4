' Builds monthly schedule entries for two specialised-facility variants by forwarding everything
' to cV4_月間スケジュール33_特定施設. The first class fixes two add-on inputs its callers cannot choose and
' offers a reflection-based copy. The second passes every add-on through unchanged and has only
' constructors, its parameterless one private.
Imports FCLib

Public Class cV4_月間スケジュール35_予防特定施設
    Inherits cV4_月間スケジュール33_特定施設

    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, _
                    ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス日List() As Boolean, ByVal i対象日_要介護度 As String, ByVal i減算区分 As String, ByVal is個別機能訓練加算 As Boolean, ByVal is医療機関連携加算 As Boolean, _
                    ByVal iサービス提供体制加算 As String, ByVal i認知症専門ケア加算 As String)
        ' The fixed False and "1.なし" fill the base slots that cV4_月間スケジュール36_地域密着型特定施設 fills from
        ' is夜間看護体制加算 and i看取り介護加算, so callers of this variant cannot supply those two add-ons.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, i公費リスト, iサービス日List, i対象日_要介護度, i減算区分, is個別機能訓練加算, False, is医療機関連携加算, _
                    "1.なし", iサービス提供体制加算, i認知症専門ケア加算)
    End Sub

    Sub New(ByVal i月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i月間DB_データ)
    End Sub

    Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Makes a new instance with the parameterless constructor. It then copies, from orgInstance,
    ''' every field in the base class's field list except those whose name starts with "code" in any
    ''' letter case.
    ''' </summary>
    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール35_予防特定施設) As cV4_月間スケジュール35_予防特定施設
        Dim tmp事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key("")

        Dim rtn項目 As New cV4_月間スケジュール35_予防特定施設
        Dim f As System.Reflection.FieldInfo
        For Each f In cV4_月間スケジュール33_特定施設.MyPublicFieldList
            With f
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    f.SetValue(rtn項目, f.GetValue(orgInstance))
                End If
            End With
        Next
        Return rtn項目
    End Function
End Class

Public Class cV4_月間スケジュール36_地域密着型特定施設
    Inherits cV4_月間スケジュール33_特定施設

    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, _
                    ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス日List() As Boolean, ByVal i対象日_要介護度 As String, ByVal i減算区分 As String, ByVal is個別機能訓練加算 As Boolean, ByVal is夜間看護体制加算 As Boolean, ByVal is医療機関連携加算 As Boolean, _
                    ByVal i看取り介護加算 As String, ByVal iサービス提供体制加算 As String, ByVal i認知症専門ケア加算 As String)
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, i公費リスト, iサービス日List, i対象日_要介護度, i減算区分, is個別機能訓練加算, is夜間看護体制加算, is医療機関連携加算, _
                     i看取り介護加算, iサービス提供体制加算, i認知症専門ケア加算)
    End Sub

    Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    Private Sub New()
        MyBase.New(Nothing)
    End Sub

End Class
