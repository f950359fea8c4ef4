''' <summary>
''' Monthly schedule row of service type 55. The add-on codes are Shared, filled from the service-code master,
''' so every instance reads the same values; Cloneスケジュール skips them.
''' </summary>
Partial Public Class cV4_月間スケジュール55_介護医療院
    Inherits cV4_請求_基本

    Public Const SERVICE_TYPE As String = "55"
    ''' <summary>
    ''' The main constructor's body reads none of these codes; the base receives only the shared
    ''' arguments.
    ''' </summary>
    Public Shared Code他科受診時費用 As String
    Public Shared Code低栄養リスク改善加算 As String
    Public Shared Code初期加算 As String
    Public Shared Code口腔衛生管理体制加算 As String
    Public Shared Code口腔衛生管理加算 As String
    Public Shared Code在宅復帰支援機能加算 As String
    Public Shared Code外泊時費用 As String
    Public Shared Code夜間勤務等看護加算Ⅰ As String
    Public Shared Code夜間勤務等看護加算Ⅱ As String
    Public Shared Code夜間勤務等看護加算Ⅲ As String
    Public Shared Code夜間勤務等看護加算Ⅳ As String
    Public Shared Code排せつ支援加算 As String
    Public Shared Code栄養マネジメント加算 As String
    Public Shared Code療養環境減算１ As String
    Public Shared Code療養環境減算２ As String
    Public Shared Code療養食加算 As String
    Public Shared Code移行定着支援加算 As String
    Public Shared Code経口移行加算 As String
    Public Shared Code経口維持加算Ⅰ As String
    Public Shared Code経口維持加算Ⅱ As String
    Public Shared Code緊急時治療管理 As String
    Public Shared Code若年性認知症受入加算 As String
    Public Shared Code訪問看護指示加算 As String
    Public Shared Code試行的退所サービス費 As String
    Public Shared Code認知症専門ケア加算Ⅰ As String
    Public Shared Code認知症緊急対応加算 As String
    Public Shared Code退所前訪問指導加算 As String
    Public Shared Code退所前連携加算 As String
    Public Shared Code退所後訪問指導加算 As String
    Public Shared Code退所時情報提供加算 As String
    Public Shared Code退所時指導加算 As String
    Public Shared Code重度認知症疾患療養体制加算Ⅰ１ As String
    Public Shared Code重度認知症疾患療養体制加算Ⅰ２ As String
    Public Shared Code重度認知症疾患療養体制加算Ⅱ１ As String
    Public Shared Code重度認知症疾患療養体制加算Ⅱ２ As String

    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' The Nothing passed to the base stands for no month data, and the clone then supplies every
    ''' copyable field.
    ''' </summary>
    Protected Sub New()
        MyBase.New(CType(Nothing, cV4_提供票_月間DB_データ))
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            ' The upper bound of the empty initial array is -1, which marks the cache as not yet
            ' filled. After the first call, the cache holds the type's public fields.
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = GetType(cV4_月間スケジュール55_介護医療院).GetFields
            Return mPublicFieldList
        End Get
    End Property

    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール55_介護医療院) As cV4_月間スケジュール55_介護医療院
        Dim newInstance As New cV4_月間スケジュール55_介護医療院
        For Each fld As Reflection.FieldInfo In MyPublicFieldList()
            ' IsStatic drops the Shared codes and SERVICE_TYPE. The prefix test, which compares
            ' the first four letters lower-cased against "code", also drops any instance field
            ' named that way, so such a field keeps the empty row's value in the copy.
            If LCase("code") <> LCase(Mid(fld.Name, 1, 4)) AndAlso Not fld.IsStatic Then fld.SetValue(newInstance, fld.GetValue(orgInstance))
        Next
        Return newInstance
    End Function

End Class
