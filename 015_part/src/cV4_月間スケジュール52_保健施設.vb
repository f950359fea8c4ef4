''' <summary>
''' Monthly schedule row of service type 52. The add-on codes are Shared, filled from the service-code master,
''' so every instance reads the same values; Cloneスケジュール skips them.
''' </summary>
Partial Public Class cV4_月間スケジュール52_保健施設
    Inherits cV4_請求_基本

    Public Const SERVICE_TYPE As String = "52"
    ''' <summary>
    ''' The main constructor of this type sets no add-on days from these codes in its own body; it
    ''' hands the whole row to the base.
    ''' </summary>
    Public Shared Codeかかりつけ医連携薬剤調整加算 As String
    Public Shared Codeターミナルケア加算１１ As String
    Public Shared Codeターミナルケア加算１２ As String
    Public Shared Codeターミナルケア加算２１ As String
    Public Shared Codeターミナルケア加算２２ As String
    Public Shared Codeターミナルケア加算３１ As String
    Public Shared Codeターミナルケア加算３２ As String
    Public Shared Code低栄養リスク改善加算 As String
    Public Shared Code入所前後訪問指導加算Ⅰ１ As String
    Public Shared Code入所前後訪問指導加算Ⅰ２ As String
    Public Shared Code入所前後訪問指導加算Ⅱ１ As String
    Public Shared Code入所前後訪問指導加算Ⅱ２ As String
    Public Shared Code初期加算 As String
    Public Shared Code口腔衛生管理体制加算 As String
    Public Shared Code口腔衛生管理加算 As String
    Public Shared Code在宅復帰支援機能加算 As String
    Public Shared Code地域連携診療計画加算１ As String
    Public Shared Code地域連携診療計画加算２ As String
    Public Shared Code外泊時在宅サービス利用費用 As String
    Public Shared Code外泊時費用 As String
    Public Shared Code夜勤職員配置加算 As String
    Public Shared Code所定疾患施設療養費Ⅰ As String
    Public Shared Code所定疾患施設療養費Ⅱ As String
    Public Shared Code排せつ支援加算 As String
    Public Shared Code療養食加算 As String
    Public Shared Code短期集中リハ加算 As String
    Public Shared Code経口移行加算 As String
    Public Shared Code緊急時治療管理１ As String
    Public Shared Code緊急時治療管理２ As String
    Public Shared Code老人訪問看護指示加算 As String
    Public Shared Code褥瘡マネジメント加算 As String
    Public Shared Code認知症ケア加算 As String
    Public Shared Code認知症情報提供加算 As String
    Public Shared Code認知症短期集中リハ加算 As String
    Public Shared Code認知症緊急対応加算１ As String
    Public Shared Code認知症緊急対応加算２ As String
    Public Shared Code退所前連携加算 As String
    Public Shared Code退所時情報提供加算 As String
    Public Shared Code退所時指導加算 As String

    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' Cloneスケジュール builds its empty target through this constructor, which passes Nothing to the
    ''' base as the month data.
    ''' </summary>
    Protected Sub New()
        MyBase.New(CType(Nothing, cV4_提供票_月間DB_データ))
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            ' GetFields returns every public field of the type, including the Shared Code fields
            ' and SERVICE_TYPE, plus public instance fields inherited from the base. The cache
            ' keeps that array for later reads.
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = GetType(cV4_月間スケジュール52_保健施設).GetFields
            Return mPublicFieldList
        End Get
    End Property

    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール52_保健施設) As cV4_月間スケジュール52_保健施設
        Dim newInstance As New cV4_月間スケジュール52_保健施設
        For Each fld As Reflection.FieldInfo In MyPublicFieldList()
            ' A field is copied only when it is not Shared and its name does not begin with "code"
            ' in any case; Mid returns the whole name when it is shorter than four letters. Values
            ' are copied as they stand, so reference-typed fields are shared by both rows.
            If LCase("code") <> LCase(Mid(fld.Name, 1, 4)) AndAlso Not fld.IsStatic Then fld.SetValue(newInstance, fld.GetValue(orgInstance))
        Next
        Return newInstance
    End Function

End Class
