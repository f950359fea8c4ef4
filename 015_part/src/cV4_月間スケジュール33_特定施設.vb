''' <summary>
''' Monthly schedule row of service type 33. The add-on codes are Shared, filled from the service-code master,
''' so every instance reads the same values; Cloneスケジュール skips them.
''' </summary>
Partial Public Class cV4_月間スケジュール33_特定施設
    Inherits cV4_請求_基本

    Public Const SERVICE_TYPE As String = "33"
    Public Shared Codeサービス提供体制加算Ⅰイ As String
    Public Shared Codeサービス提供体制加算Ⅰロ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code介護職員処遇改善加算Ⅰ As String
    Public Shared Code介護職員処遇改善加算Ⅱ As String
    Public Shared Code介護職員処遇改善加算Ⅲ As String
    Public Shared Code介護職員処遇改善加算Ⅳ As String
    Public Shared Code介護職員処遇改善加算Ⅴ As String
    Public Shared Code個別機能訓練加算 As String
    Public Shared Code入居継続支援加算 As String
    Public Shared Code入院時費用 As String
    Public Shared Code医療機関連携加算 As String
    Public Shared Code口腔衛生管理体制加算 As String
    Public Shared Code夜間看護体制加算 As String
    Public Shared Code栄養スクリーニング加算 As String
    Public Shared Code生活機能向上連携加算１ As String
    Public Shared Code生活機能向上連携加算２ As String
    Public Shared Code看取り介護加算１ As String
    Public Shared Code看取り介護加算２ As String
    Public Shared Code看取り介護加算３ As String
    Public Shared Code若年性認知症入居者受入加算 As String
    Public Shared Code認知症専門ケア加算Ⅰ As String
    Public Shared Code認知症専門ケア加算Ⅱ As String
    Public Shared ho As String

    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' Builds the month's row from the screen's choices, as the short-stay row (21) does: the header from
    ''' the provider, the base code by care level (35 by its own table), the add-on codes the choices ask
    ''' for, and the chosen days; 医療機関連携加算 goes on the whole-month slot 32, where it is read.
    ''' 看取り介護加算 is taken by no rule here (which code a choice means is in no file).
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String,
                   ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報),
                   ByVal iサービス日List() As Boolean, ByVal i対象日_要介護度 As String, ByVal i減算区分 As String, ByVal is個別機能訓練加算 As Boolean, ByVal is夜間看護体制加算 As Boolean,
                   ByVal is医療機関連携加算 As Boolean, ByVal i看取り介護加算 As String, ByVal iサービス提供体制加算 As String, ByVal i認知症専門ケア加算 As String)
        ' The base takes the provider header from the cached provider record. The address is
        ' joined from the prefecture, the city and two further parts. GetKobetuMeisyo,
        ' GetKobetuWaribiki and GetKobetuTokutiKasan are each called with the type number.
        MyBase.New(i更新キー, iメインKey, i利用者Key, i対象年月,
                   iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, iCash事業所情報.住所_郵便番号,
                   iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX,
                   iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算区分, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, iサービス提供体制加算, False, "", iサービス種類_番号)
        Me.開始時間 = "" : Me.終了時間 = ""
        ' A missing provider is checked only when isErrAssertなし is set. It then stops construction
        ' with a message in ErrMsg, leaving the row half built.
        If isErrAssertなし AndAlso "" = iCash事業所情報.PK_サービス事業者 Then ErrMsg = "事業所を指定してください" : Exit Sub
        ' This reads days 1 to 31, so iサービス日List needs at least 32 entries; index 0 is never read.
        ' With no day chosen and isErrAssertなし set, construction stops with a message; otherwise
        ' the row gets an error code and building goes on.
        If Not Enumerable.Range(1, 31).Any(Function(d) iサービス日List(d)) Then
            If isErrAssertなし Then ErrMsg = "開始日を指定してください" : Exit Sub
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
        End If

        Dim s名称 As String = "", sコード As String = "", sMsg As String = "", i単位 As Integer = 0
        ' Type 35 uses its own table and its own staff-shortage flag; any other number goes
        ' through the type-33 table. A lookup message aborts only when isErrAssertなし is set;
        ' otherwise an empty code is just flagged.
        If 35 = iサービス種類_番号 Then
            ServiceCodeManager.Get_35_ServiceCode(Me.サービス開始_日時, i減算区分, i対象日_要介護度, s名称, sコード, sMsg, iCash事業所情報.詳細_介護予防特定施設_職員欠員)
        Else
            ServiceCodeManager.Get_33_ServiceCode(Me.サービス開始_日時, i減算区分, i対象日_要介護度, s名称, sコード, sMsg, iCash事業所情報.詳細_特定施設_職員欠員)
        End If
        If isErrAssertなし AndAlso "" <> sMsg Then ErrMsg = sMsg : Exit Sub
        If "" = sコード Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        Me.サービスコード = sコード : Me.サービスコード名称 = s名称
        ' s名称 is looked up again for the first day of the target month, under the service type
        ' joined to the code, only to check the master; サービスコード名称 keeps the name set above. A
        ' missing name or zero units each flag the row, which still stores the units.
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(fc.d日付関係.西暦YM_Int2Date月初(i対象年月), Me.サービス種類 & sコード, s名称, i単位)
        If "" = s名称 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        If 0 = i単位 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        Me.サービス単位数 = i単位

        ' The labels are those Get加減算_サービス提供体制加算 and Get加減算_認知症専門ケア加算 give back.
        Dim a毎日 As New List(Of String)
        If is個別機能訓練加算 Then a毎日.Add(Code個別機能訓練加算)
        If is夜間看護体制加算 Then a毎日.Add(Code夜間看護体制加算)
        ' Choices map 2→Ⅰロ, 3→Ⅱ, 4→Ⅲ and 5→Ⅰイ, so "5" adds Codeサービス提供体制加算Ⅰイ, while 1 or any other
        ' number adds none. The same string also went to the base.
        Select Case fc.ToInt(iサービス提供体制加算, False)
            Case 2 : a毎日.Add(Codeサービス提供体制加算Ⅰロ)
            Case 3 : a毎日.Add(Codeサービス提供体制加算Ⅱ)
            Case 4 : a毎日.Add(Codeサービス提供体制加算Ⅲ)
            Case 5 : a毎日.Add(Codeサービス提供体制加算Ⅰイ)
        End Select
        ' 2 picks Ⅰ and 3 picks Ⅱ; other numbers add no dementia care code.
        Select Case fc.ToInt(i認知症専門ケア加算, False)
            Case 2 : a毎日.Add(Code認知症専門ケア加算Ⅰ)
            Case 3 : a毎日.Add(Code認知症専門ケア加算Ⅱ)
        End Select
        ' This code is registered as an option but kept out of a毎日, so it never lands on single
        ' days; it is set once on slot 32 at the end.
        If is医療機関連携加算 Then Me._Addオプション_サービスコード(Code医療機関連携加算)
        ' Appending "" turns a Nothing list into an empty string for Split. The text is cut at
        ' carriage returns and empty pieces are skipped. These codes are registered as options
        ' only and are never placed on days.
        For Each c As String In a毎日.Concat(Split(処遇改善加算コードリスト.GetInstance.make処遇改善加算コードリスト(iサービス種類_番号, i対象年月) & "", vbCr))
            If "" <> c Then Me._Addオプション_サービスコード(c)
        Next

        ' Each chosen day gets the empty code in column 1 before the daily add-ons; days left
        ' False get nothing.
        For d As Integer = 1 To 31
            If Not iサービス日List(d) Then Continue For
            Me.Set日付(iプランまたは実績, d, 1, "")
            For Each c As String In a毎日
                Me.Set日付(iプランまたは実績, d, 1, c)
            Next
        Next
        ' This is set once however many days were chosen, even with none, when the row only
        ' carries an error code.
        If is医療機関連携加算 Then Me.Set日付(iプランまたは実績, 32, 1, Code医療機関連携加算)
    End Sub


    Protected Sub New()
        MyBase.New(CType(Nothing, cV4_提供票_月間DB_データ))
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = GetType(cV4_月間スケジュール33_特定施設).GetFields
            Return mPublicFieldList
        End Get
    End Property

    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール33_特定施設) As cV4_月間スケジュール33_特定施設
        Dim newInstance As New cV4_月間スケジュール33_特定施設
        For Each fld As Reflection.FieldInfo In MyPublicFieldList()
            If LCase("code") <> LCase(Mid(fld.Name, 1, 4)) AndAlso Not fld.IsStatic Then fld.SetValue(newInstance, fld.GetValue(orgInstance))
        Next
        Return newInstance
    End Function

End Class
