''' <summary>
''' Monthly schedule row of service type 27. The add-on codes are Shared, filled from the service-code master,
''' so every instance reads the same values; Cloneスケジュール skips them.
''' </summary>
Partial Public Class cV4_月間スケジュール27_短期特定施設
    Inherits cV4_請求_基本

    Public Const SERVICE_TYPE As String = "27"
    Public Shared Codeサービス提供体制加算Ⅰイ As String
    Public Shared Codeサービス提供体制加算Ⅰロ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String

    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    Protected Sub New()
        MyBase.New(CType(Nothing, cV4_提供票_月間DB_データ))
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = GetType(cV4_月間スケジュール27_短期特定施設).GetFields
            Return mPublicFieldList
        End Get
    End Property

    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール27_短期特定施設) As cV4_月間スケジュール27_短期特定施設
        Dim newInstance As New cV4_月間スケジュール27_短期特定施設
        For Each fld As Reflection.FieldInfo In MyPublicFieldList()
            If LCase("code") <> LCase(Mid(fld.Name, 1, 4)) AndAlso Not fld.IsStatic Then fld.SetValue(newInstance, fld.GetValue(orgInstance))
        Next
        Return newInstance
    End Function

End Class
