' Builds one month's schedule entry for a short-stay group-home service; cV4_月間スケジュール39_予防短期認知GH
' reuses it. The main constructor validates the office and chosen days, then looks up the service
' code, name and unit count from the care-insurance master. It writes the base service and each
' selected add-on code onto every chosen day through Set日付, and finally builds the aggregation and
' sort keys. The shared Code… fields supply the add-on codes. Cloneスケジュール copies instances by
' reflection and skips those shared fields.
Imports FCLib


Public Class cV4_月間スケジュール38_短期認知GH
    Inherits cV4_請求_基本
    Public Shared ReadOnly Property SERVICE_TYPE As String = "38" ' a property: the clone below copies every public field

    ''' <summary> 看護連携体制加算－Ｉ</summary>
    Public Shared Code医療連携体制加算Ⅰ As String

    ''' <summary> 看護連携体制加算－ＩＩ</summary>
    Public Shared Code医療連携体制加算Ⅱ As String

    ''' <summary> 看護連携体制加算－ＩＩＩ</summary>
    Public Shared Code医療連携体制加算Ⅲ As String

    ''' <summary> サービス提供体制加算Ｉイ</summary>
    Public Shared Codeサービス提供体制加算Ⅰイ As String

    ''' <summary> サービス提供体制加算Ｉロ</summary>
    Public Shared Codeサービス提供体制加算Ⅰロ As String

    ''' <summary> サービス提供体制加算ＩＩ</summary>
    Public Shared Codeサービス提供体制加算Ⅱ As String

    ''' <summary> サービス提供体制加算ＩＩＩ</summary>
    Public Shared Codeサービス提供体制加算Ⅲ As String

    ''' <summary>処遇改善加算Ｉ</summary>
    Public Shared Code介護職員処遇改善加算Ⅰ As String


    ''' <summary>処遇改善加算ＩＩ</summary>
    Public Shared Code介護職員処遇改善加算Ⅱ As String

    ''' <summary>処遇改善加算ＩＩＩ</summary>
    Public Shared Code介護職員処遇改善加算Ⅲ As String

    ''' <summary>処遇改善加算ＩＶ</summary>
    Public Shared Code介護職員処遇改善加算Ⅳ As String

    ''' <summary>処遇改善加算Ｖ</summary>
    Public Shared Code介護職員処遇改善加算Ⅴ As String



    ''' <summary>処遇改善加算Ｉ(H29.3付け厚告95で、処遇改善加算コードが変わった為)</summary>
    Public Shared Code介護職員処遇改善加算Ⅰ_H2903 As String

    ''' <summary>処遇改善加算ＩＩ(H29.3付け厚告95で、処遇改善加算コードが変わった為)</summary>
    Public Shared Code介護職員処遇改善加算Ⅱ_H2903 As String

    ''' <summary>処遇改善加算ＩＩＩ(H29.3付け厚告95で、処遇改善加算コードが変わった為)</summary>
    Public Shared Code介護職員処遇改善加算Ⅲ_H2903 As String

    ''' <summary>処遇改善加算ＩＶ(H29.3付け厚告95で、処遇改善加算コードが変わった為)</summary>
    Public Shared Code介護職員処遇改善加算Ⅳ_H2903 As String

    ''' <summary>若年性認知症利用者受入加算</summary>
    Public Shared Code若年性認知症利用者受入加算 As String

    ''' <summary>認知症緊急対応加算</summary>
    Public Shared Code認知症緊急対応加算 As String

    ''' <summary>夜間支援体制加算（Ⅰ）</summary>
    Public Shared Code夜間支援体制加算Ⅰ As String

    ''' <summary>夜間支援体制加算（Ⅱ）</summary>
    Public Shared Code夜間支援体制加算Ⅱ As String

    ''' <summary>生活機能向上連携加算</summary>
    Public Shared Code生活機能向上連携加算 As String

    ''' <summary>
    ''' iサービス日List is read at indexes 1 to 31, so it needs at least 32 elements; index 0 is never
    ''' read. Add-on strings are matched by integer value, and a value matching no case adds
    ''' nothing.
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, _
                   ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
                   ByVal iサービス日List() As Boolean, ByVal i対象日_要介護度 As String, ByVal i30日超過 As Boolean, ByVal i減算区分 As String, ByVal is夜間勤務条件_減算型 As Boolean, _
                   ByVal is医療連携体制加算 As String, ByVal i夜間支援体制加算 As String, ByVal is認知症緊急対応加算 As Boolean, ByVal iサービス提供体制強化加算 As String, ByVal is若年性認知症利用者受入加算 As Boolean)
        ' The address is built by joining prefecture, city and both remainder parts; i公費リスト and
        ' the day list are not passed to the base.
        MyBase.New(i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), _
                   iCash事業所情報.名称, _
                   iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, _
                   iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算区分, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, _
                   False, iサービス提供体制強化加算, is若年性認知症利用者受入加算, "", CStr(iサービス種類_番号))
        Dim tmpサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        Me.開始時間 = "" 'サービス単位で異なるので個々で設定すること
        Me.終了時間 = ""

        Dim tmp単位数 As Integer
        tmp単位数 = 0
        ErrMsg = ""

        Dim is事業所未指定 As Boolean
        is事業所未指定 = ("" = iCash事業所情報.PK_サービス事業者)

        Dim isサービス日未指定 As Boolean
        isサービス日未指定 = True
        For i As Integer = 1 To 31
            If iサービス日List(i) Then
                isサービス日未指定 = False
                Exit For
            End If
        Next

        ' With isErrAssertなし set, a missing office or missing days ends construction early with
        ' only ErrMsg set. Otherwise a missing office records an error code and construction
        ' continues, and missing days record nothing.
        If isErrAssertなし Then
            If is事業所未指定 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            If isサービス日未指定 Then
                ErrMsg = "サービス日を指定してください"
                Exit Sub
            End If
        Else
            If is事業所未指定 Then
                MyBase.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            End If
        End If

        Dim date対象年月 As Date
        date対象年月 = fc.d日付関係.西暦YM_Int2Date月初(i対象年月)

        Dim tmp介護保険情報 As New c介護保険マスター情報(iサービス種類_番号, date対象年月, i対象日_要介護度, iCash事業所情報, i減算区分, Nothing, Nothing, Nothing)

        ServiceCodeManager.s_Get介護保険マスター_コードと名称(tmp介護保険情報)

        ' Joins the add-on codes with vbCr and ends with the staff-treatment codes for this type
        ' and month; type 38 alone adds the three medical-link codes first. The list is built
        ' before the master error check, so it is set even if construction exits there.
        If 38 = iサービス種類_番号 Then
            オプション_サービスコード_リスト = Code医療連携体制加算Ⅰ & vbCr & Code医療連携体制加算Ⅱ & vbCr & Code医療連携体制加算Ⅲ & vbCr & Code夜間支援体制加算Ⅰ & vbCr & Code夜間支援体制加算Ⅱ & vbCr & Code認知症緊急対応加算 _
                & vbCr & Code若年性認知症利用者受入加算 & vbCr & Code生活機能向上連携加算 & vbCr & Codeサービス提供体制加算Ⅰイ & vbCr & Codeサービス提供体制加算Ⅰロ & vbCr & Codeサービス提供体制加算Ⅱ _
                & vbCr & Codeサービス提供体制加算Ⅲ & vbCr & 処遇改善加算コードリスト.GetInstance.make処遇改善加算コードリスト(iサービス種類_番号, i対象年月)
        Else
            オプション_サービスコード_リスト = Code夜間支援体制加算Ⅰ & vbCr & Code夜間支援体制加算Ⅱ & vbCr & Code認知症緊急対応加算 & vbCr & Code若年性認知症利用者受入加算 & vbCr & Code生活機能向上連携加算 _
                & vbCr & Codeサービス提供体制加算Ⅰイ & vbCr & Codeサービス提供体制加算Ⅰロ & vbCr & Codeサービス提供体制加算Ⅱ & vbCr & Codeサービス提供体制加算Ⅲ & vbCr & 処遇改善加算コードリスト.GetInstance.make処遇改善加算コードリスト(iサービス種類_番号, i対象年月)
        End If

        ' After this check, failures no longer stop construction: an empty code, an empty name or
        ' a zero unit count each records its own error code.
        If (isErrAssertなし) And (tmp介護保険情報._wエラー_介護保険マスター <> "") Then
            ErrMsg = tmp介護保険情報._wエラー_介護保険マスター
            Exit Sub
        End If

        If "" = tmp介護保険情報._pサービスコード Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If
        Me.サービスコード名称 = tmp介護保険情報._pサービス名称
        Me.サービスコード = tmp介護保険情報._pサービスコード

        'サービス名称、単位数を取得する
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(date対象年月, Me.サービス種類 & Me.サービスコード, Me.サービスコード名称, tmp単位数)

        ' The lookup above, keyed by サービス種類 joined with サービスコード, receives this name and tmp単位数,
        ' which started at 0; these checks catch a failed lookup.
        If "" = Me.サービスコード名称 Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        End If

        If 0 = tmp単位数 Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        End If


        ' The prefix comes after the empty-name check, so an empty name is still flagged; a name
        ' "X" becomes "30日超X".
        If i30日超過 Then
            Me.サービスコード名称 = "30日超" & Me.サービスコード名称
        End If

        Me.サービス単位数 = tmp単位数

        Me.摘要 = ""

        For i As Integer = 1 To 31
            If iサービス日List(i) Then

                ' Each chosen day is first recorded with an empty code, and every add-on below is
                ' a further Set日付 call for the same day.
                MyBase.Set日付(iプランまたは実績, i, 1, "")
                If 38 = iサービス種類_番号 Then
                    '看護連携体制加算（Ⅰ） 看護連携体制加算（Ⅱ） 看護連携体制加算（Ⅲ）
                    Select Case fc.ToInt(is医療連携体制加算, False)
                        Case 2
                            MyBase.Set日付(iプランまたは実績, i, 1, Code医療連携体制加算Ⅰ)
                        Case 3
                            MyBase.Set日付(iプランまたは実績, i, 1, Code医療連携体制加算Ⅱ)
                        Case 4
                            MyBase.Set日付(iプランまたは実績, i, 1, Code医療連携体制加算Ⅲ)
                    End Select
                End If


                '夜間支援体制加算（Ⅰ）
                If 2 = fc.ToInt(i夜間支援体制加算, False) Then
                    MyBase.Set日付(iプランまたは実績, i, 1, Code夜間支援体制加算Ⅰ)
                End If
                '夜間支援体制加算（Ⅱ）
                If 3 = fc.ToInt(i夜間支援体制加算, False) Then
                    MyBase.Set日付(iプランまたは実績, i, 1, Code夜間支援体制加算Ⅱ)
                End If

                If is認知症緊急対応加算 Then
                    MyBase.Set日付(iプランまたは実績, i, 1, Code認知症緊急対応加算)
                End If


                '若年性認知症利用者受入加算
                If is若年性認知症利用者受入加算 Then
                    MyBase.Set日付(iプランまたは実績, i, 1, Code若年性認知症利用者受入加算)
                End If
                'サービス提供体制強化加算(Ⅰイ)
                If 5 = fc.ToInt(iサービス提供体制強化加算, False) Then
                    ' The numbering does not follow the level: 5 selects Ⅰイ, 2 Ⅰロ, 3 Ⅱ and 4 Ⅲ, so
                    ' an input of "1" adds no code.
                    MyBase.Set日付(iプランまたは実績, i, 1, Codeサービス提供体制加算Ⅰイ)
                End If
                'サービス提供体制強化加算(Ⅰロ)
                If 2 = fc.ToInt(iサービス提供体制強化加算, False) Then
                    MyBase.Set日付(iプランまたは実績, i, 1, Codeサービス提供体制加算Ⅰロ)
                End If
                'サービス提供体制強化加算(Ⅱ)
                If 3 = fc.ToInt(iサービス提供体制強化加算, False) Then
                    MyBase.Set日付(iプランまたは実績, i, 1, Codeサービス提供体制加算Ⅱ)
                End If
                'サービス提供体制強化加算(Ⅲ)
                If 4 = fc.ToInt(iサービス提供体制強化加算, False) Then
                    MyBase.Set日付(iプランまたは実績, i, 1, Codeサービス提供体制加算Ⅲ)
                End If
            End If
        Next

        ' With 事業所番号 A, サービス種類 38 and サービスコード C, this key becomes "A.1.1.38.C." followed by the
        ' start and end times from 時間HM.
        Me.利用提供票用集計キー = Me.事業所番号 & ".1.1." & Me.サービス種類 & "." & Me.サービスコード & "." _
            & fc.d日付関係.時間HM(Me.サービス開始_日時, False) & "." & fc.d日付関係.時間HM(Me.サービス終了_日時, False)

        ' The times come ahead of the service type number and FK_事業所 in this key.
        Me.画面表示用ソートキー = "1." & fc.d日付関係.時間HM(Me.サービス開始_日時, False) & "." & fc.d日付関係.時間HM(Me.サービス終了_日時, False) & "." & CStr(iサービス種類_番号) & "." & Me.FK_事業所

    End Sub

    Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' Only Cloneスケジュール in this class calls this constructor, and it then overwrites the public
    ''' fields.
    ''' </summary>
    Private Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' GetFields with no binding flags returns public instance fields, including inherited ones,
    ''' plus the public shared fields declared here. That is why the Code… fields appear and the
    ''' clone filters them.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            Dim t As Type = GetType(cV4_月間スケジュール38_短期認知GH)
            Return t.GetFields
        End Get
    End Property

    ''' <summary>
    ''' Only public fields are copied, and Mid on the first four characters with LCase skips names
    ''' starting with "code". Values held elsewhere stay as the private constructor left them.
    ''' </summary>
    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール38_短期認知GH) As cV4_月間スケジュール38_短期認知GH
        Dim rtn項目 As New cV4_月間スケジュール38_短期認知GH
        Dim f As System.Reflection.FieldInfo
        For Each f In MyPublicFieldList
            With f
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    f.SetValue(rtn項目, f.GetValue(orgInstance))
                End If
            End With
        Next
        Return rtn項目
    End Function

End Class
