''' <summary>
''' Monthly schedule row of service type 32. The add-on codes are Shared, filled from the service-code master,
''' so every instance reads the same values; Cloneスケジュール skips them.
''' </summary>
Partial Public Class cV4_月間スケジュール32_認知GH
    Inherits cV4_請求_基本

    Public Const SERVICE_TYPE As String = "32"
    ''' <summary>
    ''' The main constructor reads only Code初期加算 from this list.
    ''' </summary>
    Public Shared Code入院時費用 As String
    Public Shared Code初期加算 As String
    Public Shared Code医療連携加算Ⅰ As String
    Public Shared Code口腔衛生管理体制加算 As String
    Public Shared Code夜間支援体制加算Ⅰ As String
    Public Shared Code夜間支援体制加算Ⅱ As String
    Public Shared Code生活機能向上連携加算 As String
    Public Shared Code看取り介護加算１ As String
    Public Shared Code看取り介護加算２ As String
    Public Shared Code看取り介護加算３ As String
    Public Shared Code認知症専門ケア加算Ⅰ As String
    Public Shared Code認知症専門ケア加算Ⅱ As String
    Public Shared Code退居時相談援助加算 As String

    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' Cloneスケジュール builds its empty target through this constructor, which hands Nothing to the
    ''' base as the month data.
    ''' </summary>
    Protected Sub New()
        MyBase.New(CType(Nothing, cV4_提供票_月間DB_データ))
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            ' An upper bound of -1 marks the cache as unfilled; the first read stores the type's
            ' public fields.
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = GetType(cV4_月間スケジュール32_認知GH).GetFields
            Return mPublicFieldList
        End Get
    End Property

    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール32_認知GH) As cV4_月間スケジュール32_認知GH
        Dim newInstance As New cV4_月間スケジュール32_認知GH
        For Each fld As Reflection.FieldInfo In MyPublicFieldList()
            ' Only non-Shared fields whose names do not start with "code" are copied, and values
            ' are copied as they stand, not deeply.
            If LCase("code") <> LCase(Mid(fld.Name, 1, 4)) AndAlso Not fld.IsStatic Then fld.SetValue(newInstance, fld.GetValue(orgInstance))
        Next
        Return newInstance
    End Function

End Class
