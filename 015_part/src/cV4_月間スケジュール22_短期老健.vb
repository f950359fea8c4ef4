''' <summary>
''' Monthly schedule row of service type 22. The add-on codes are Shared, filled from the service-code master,
''' so every instance reads the same values; Cloneスケジュール skips them.
''' </summary>
Partial Public Class cV4_月間スケジュール22_短期老健
    Inherits cV4_請求_基本

    ''' <summary>
    ''' A Const is static, so Cloneスケジュール never copies it; SERVICE_TYPE_通常老人保健 returns this same
    ''' value.
    ''' </summary>
    Public Const SERVICE_TYPE As String = "22"
    Public Shared Codeサービス提供体制加算Ⅰイ As String
    Public Shared Codeサービス提供体制加算Ⅰロ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code個別リハビリ加算 As String
    Public Shared Code在宅復帰在宅療養支援機能加算Ⅰ As String
    Public Shared Code在宅復帰在宅療養支援機能加算Ⅱ As String
    Public Shared Code夜勤職員配置加算 As String
    Public Shared Code日帰り若年性認知症利用者受入加算 As String
    Public Shared Code日帰り重度療養管理加算 As String
    Public Shared Code療養体制維持特別加算Ⅰ As String
    Public Shared Code療養体制維持特別加算Ⅱ As String
    Public Shared Code療養食加算 As String
    Public Shared Code緊急時治療管理１ As String
    Public Shared Code緊急時治療管理２ As String
    Public Shared Code緊急短期入所受入加算 As String
    Public Shared Code認知症ケア加算 As String
    Public Shared Code認知症専門ケア加算Ⅰ As String
    Public Shared Code認知症専門ケア加算Ⅱ As String
    Public Shared Code認知症緊急対応加算 As String
    Public Shared Code送迎加算 As String
    Public Shared Code重度療養管理加算 As String
    Public Shared Code口腔リハビリ加算, CodeLIFE加算, Code生活行為向上リハビリテーション加算, Code認知症短期集中リハビリテーション実施加算 As String

    ''' <summary>
    ''' Starts empty so that UBound gives -1 and MyPublicFieldList fills it on first use.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    Protected Sub New()
        ' Lets Cloneスケジュール create an instance with no monthly DB data before copying fields into
        ' it.
        MyBase.New(CType(Nothing, cV4_提供票_月間DB_データ))
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            ' GetFields with no flags returns public instance and static fields, so the Shared
            ' codes are in the list as well.
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = GetType(cV4_月間スケジュール22_短期老健).GetFields
            Return mPublicFieldList
        End Get
    End Property

    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール22_短期老健) As cV4_月間スケジュール22_短期老健
        Dim newInstance As New cV4_月間スケジュール22_短期老健
        For Each fld As Reflection.FieldInfo In MyPublicFieldList()
            ' A field is copied only if it is an instance field whose name does not start with
            ' "code" in any letter case. The copy is shallow: reference values are shared with
            ' orgInstance.
            If LCase("code") <> LCase(Mid(fld.Name, 1, 4)) AndAlso Not fld.IsStatic Then fld.SetValue(newInstance, fld.GetValue(orgInstance))
        Next
        Return newInstance
    End Function

End Class
