''' <summary>
''' Builds one day-care rehabilitation billing schedule row for a single service day, and rebuilds
''' or copies such rows. The main constructor hands office data to the base class and stores the
''' Boolean flags, keeping home-visit guidance only for the office designated for it. It checks care
''' level and office, asks ServiceCodeManager for the base code and then its master name and units,
''' puts the discharge date in the remarks, and registers the base code plus each chosen addition
''' through Set日付. The shared Code… fields are read during construction and by MakeオプションコードList;
''' Cloneスケジュール copies rows through reflection.
''' </summary>
Public Class cV4_月間スケジュール16_通所リハ
    Inherits cV4_請求_基本

    Public Shared Code理学療法士等体制強化加算 As String
    Public Shared Code入浴介助加算 As String
    Public Shared Code訪問指導加算 As String
    Public Shared Codeリハビリマネジメント加算 As String
    Public Shared Code短期集中リハビリ加算1 As String
    Public Shared Code短期集中リハビリ加算2 As String
    Public Shared Code個別リハビリ加算 As String
    Public Shared Code認知症短期集中リハ加算 As String
    Public Shared Code栄養改善加算 As String
    Public Shared Code口腔機能向上加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Codeサービス提供体制強化加算1 As String
    Public Shared Codeサービス提供体制強化加算2 As String
    Public Shared Code中山間地域利用者加算 As String


    ''' <summary>
    ''' Unlike the day-care row these flags are Booleans; only 短期集中リハビリ stays a string, where 2 and
    ''' 3 pick the two short-term variants.
    ''' </summary>
    Public 有無_訪問指導 As Boolean
    Public 有無_日常生活上の世話 As Boolean
    Public 有無_入浴介助 As Boolean
    Public 有無_リハビリ管理 As Boolean
    Public 短期集中リハビリ As String
    Public 有無_栄養マネジメント As Boolean
    Public 有無_口腔機能向上 As Boolean
    Public 有無_認知症短期集中リハビリ As Boolean
    Public 有無_個別リハビリ As Boolean
    Public 有無_准資格者サービス提供 As Boolean
    Public 有無_理学療法士体制強化 As Boolean
    Public 指定済み_訪問指導加算_FK_事業所 As String

    Public 退院日 As Date = New Date

    ''' <summary>
    ''' Read-only alias of 有無_日常生活上の世話; the next property does the same for 有無_准資格者サービス提供.
    ''' </summary>
    Public ReadOnly Property Is加減算M_通所系_日常生活上の世話 As Boolean
        Get
            Return 有無_日常生活上の世話
        End Get
    End Property
    Public ReadOnly Property Is加減算M_通所リハ_准資格者 As Boolean
        Get
            Return 有無_准資格者サービス提供
        End Get
    End Property

    Public Sub New(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, _
                   ByVal i更新キー As String, _
                   ByVal iメインKey As String, _
                   ByVal i利用者Key As String, _
                   ByVal i対象年月 As Integer, _
                   ByVal iCash事業所情報 As cCashJigyosyo, _
                   ByVal i公費リスト As List(Of c請求_公費情報), _
                   ByVal iサービス日 As Integer, _
                   ByVal i開始時間 As String, _
                   ByVal i終了時間 As String, _
                   ByVal i対象日_要介護度 As String, _
                   ByVal i有無_日常生活上の世話 As Boolean, _
                   ByVal i有無_訪問指導 As Boolean, _
                   ByVal i有無_入浴介助 As Boolean, _
                   ByVal i有無_リハビリ管理 As Boolean, _
                   ByVal i短期集中リハビリ As String, _
                   ByVal i有無_栄養マネジメント As Boolean, _
                   ByVal i有無_口腔機能向上 As Boolean, _
                   ByVal i減算区分 As String, _
                   ByVal i退院日 As Date, _
                   ByVal i指定済み_訪問指導加算_FK_事業所 As String, _
                   ByVal i有無_認知症短期集中リハビリ As Boolean, _
                   ByVal i有無_個別リハビリ As Boolean, _
                   ByVal i有無_准資格者サービス提供 As Boolean, _
                   ByVal i有無_理学療法士体制強化 As Boolean, _
                   ByVal iサービス提供体制強化加算 As String, _
                   ByVal iIs中山間地域利用者 As Boolean,
                   ByVal iIs若年性認知症受入加算 As Boolean)

        MyBase.New(i更新キー, _
                   iメインKey, _
                   i利用者Key, _
                   i対象年月, _
                   iCash事業所情報.PK_サービス事業者, _
                   iCash事業所情報.事業所番号, _
                   iCash事業所情報.地域区分, _
                   iCash事業所情報.事業区分, _
                   iCash事業所情報.GetMeisyoByService, _
                   iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), _
                   iCash事業所情報.名称, _
                   iCash事業所情報.住所_郵便番号, _
                   iCash事業所情報.住所_都道府県 + iCash事業所情報.住所_市区町村 + iCash事業所情報.住所_その他 + iCash事業所情報.住所_その他2, _
                   iCash事業所情報.TEL, _
                   iCash事業所情報.FAX, _
                   iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), _
                   i減算区分, _
                    iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, _
                   iIs中山間地域利用者, _
                   iサービス提供体制強化加算, iIs若年性認知症受入加算, "", iサービス種類_番号)

        Dim iサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        With Me
            .対象_16_月１回_訪問指導 = i指定済み_訪問指導加算_FK_事業所
            .開始時間 = i開始時間
            .終了時間 = i終了時間

            Dim strサービスコード名称 As String = "", strサービスコード As String = "", strエラーメッセージ As String = "", int単位数 As Integer = 0

            Me.ErrMsg = ""

            .有無_日常生活上の世話 = i有無_日常生活上の世話
            .有無_訪問指導 = i有無_訪問指導
            ' Home-visit guidance survives only when this row's FK_事業所 is set and equals the
            ' designated office. Example: FK_事業所 "A" with designated "B", or an empty FK_事業所,
            ' turns a True flag into False.
            If "" = .FK_事業所 OrElse .FK_事業所 <> i指定済み_訪問指導加算_FK_事業所 Then
                .有無_訪問指導 = False
            End If

            .有無_入浴介助 = i有無_入浴介助
            .有無_リハビリ管理 = i有無_リハビリ管理
            .短期集中リハビリ = i短期集中リハビリ
            .有無_栄養マネジメント = i有無_栄養マネジメント
            .有無_口腔機能向上 = i有無_口腔機能向上
            .退院日 = i退院日
            .有無_認知症短期集中リハビリ = i有無_認知症短期集中リハビリ
            .有無_個別リハビリ = i有無_個別リハビリ
            .有無_准資格者サービス提供 = i有無_准資格者サービス提供
            .有無_理学療法士体制強化 = i有無_理学療法士体制強化

            ' Only 要介護１ to 要介護５ pass; other values record an error code and construction
            ' continues.
            Select Case i対象日_要介護度
                Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                Case Else
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
            End Select


            Dim isNO事業所指定 As Boolean = iCash事業所情報.PK_サービス事業者 = ""
            ' Strict mode stops on a missing office with ErrMsg set; without isErrAssertなし a
            ' missing office records no error code here.
            If isErrAssertなし Then
                If isNO事業所指定 = True Then
                    Me.ErrMsg = "事業所を指定してください"
                    Exit Sub
                End If
            Else
            End If

            Dim d対象年月 As Date = FCLib.fc.d日付関係.西暦YM_Int2Date月初(i対象年月)
            ' The Booleans pass straight through with no 2-means-on conversion; the
            ' assistant-qualification flag and the office's rehabilitation facility class also
            ' shape the code returned.
            ServiceCodeManager.Get_16_ServiceCode(d対象年月, i減算区分, i有無_日常生活上の世話, i対象日_要介護度, FCLib.DateJp.CDate(.開始時間), FCLib.DateJp.CDate(.終了時間), i有無_准資格者サービス提供, strサービスコード名称, strサービスコード, strエラーメッセージ, iCash事業所情報.詳細_通所リハ_施設区分)

            ' Built by MakeオプションコードList, so it always matches that function's codes and order.
            .オプション_サービスコード_リスト = MakeオプションコードList()


            .付帯_サービスコード_リスト = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(intサービス種類)

            ' A lookup message stops strict construction after both code lists are stored but
            ' before the service code, units or dates.
            If isErrAssertなし And strエラーメッセージ <> "" Then
                Me.ErrMsg = strエラーメッセージ
                Exit Sub
            End If

            If "" = strサービスコード Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            .サービスコード名称 = strサービスコード名称
            .サービスコード = strサービスコード

            ' Keyed by サービス種類 followed by the code; the returned name serves only the empty check,
            ' since .サービスコード名称 already holds the first lookup's name, and zero units counts as a
            ' failed lookup.
            ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(d対象年月, .サービス種類 & strサービスコード, strサービスコード名称, int単位数)
            If "" = strサービスコード名称 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = int単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            .サービス単位数 = int単位数
            .対象_16_月単位_退院日 = i退院日
            .摘要 = ""
            ' The remark carries the discharge date formatted by 西暦YMD and stays empty when
            ' FCLib.mAdo.isNullDate reports the date as null.
            If Not FCLib.mAdo.isNullDate(i退院日) Then .摘要 = FCLib.fc.d日付関係.西暦YMD(i退院日)
            ' Registers the base service for the day with count 1 before the addition codes.
            Set日付(iプランまたは実績, iサービス日, 1, "")

            If .有無_入浴介助 Then Set日付(iプランまたは実績, iサービス日, 1, Code入浴介助加算)
            If .有無_リハビリ管理 Then Set日付(iプランまたは実績, iサービス日, 1, Codeリハビリマネジメント加算)
            ' Both lines read the same value, so at most one fires: "2" adds Code短期集中リハビリ加算1, "3"
            ' adds Code短期集中リハビリ加算2, anything else neither.
            If FCLib.fc.ToInt(.短期集中リハビリ) = 2 Then Set日付(iプランまたは実績, iサービス日, 1, Code短期集中リハビリ加算1)
            If FCLib.fc.ToInt(.短期集中リハビリ) = 3 Then Set日付(iプランまたは実績, iサービス日, 1, Code短期集中リハビリ加算2)
            If .有無_認知症短期集中リハビリ Then Set日付(iプランまたは実績, iサービス日, 1, Code認知症短期集中リハ加算)
            If .有無_個別リハビリ Then Set日付(iプランまたは実績, iサービス日, 1, Code個別リハビリ加算)
            If .有無_栄養マネジメント Then Set日付(iプランまたは実績, iサービス日, 1, Code栄養改善加算)
            If .有無_口腔機能向上 Then Set日付(iプランまたは実績, iサービス日, 1, Code口腔機能向上加算)
            If iIs若年性認知症受入加算 = True Then Set日付(iプランまたは実績, iサービス日, 1, Code若年性認知症利用者受入加算)
            ' Only 2 and 3 map to reinforcement levels 1 and 2; a 4, which picks level 3 in day
            ' care, adds nothing here because this class has two such codes.
            If FCLib.fc.ToInt(iサービス提供体制強化加算) = 2 Then Set日付(iプランまたは実績, iサービス日, 1, Codeサービス提供体制強化加算1)
            If FCLib.fc.ToInt(iサービス提供体制強化加算) = 3 Then Set日付(iプランまたは実績, iサービス日, 1, Codeサービス提供体制強化加算2)
            If .有無_理学療法士体制強化 Then Set日付(iプランまたは実績, iサービス日, 1, Code理学療法士等体制強化加算)
        End With
    End Sub

    ''' <summary>
    ''' Joins twelve addition codes with vbCr in fixed order, a Nothing code giving an empty line;
    ''' Code訪問指導加算 and Code中山間地域利用者加算 are not included.
    ''' </summary>
    Public Shared Function MakeオプションコードList() As String
        Return Code入浴介助加算 & vbCr & _
        Codeリハビリマネジメント加算 & vbCr & _
        Code短期集中リハビリ加算1 & vbCr & _
        Code短期集中リハビリ加算2 & vbCr & _
        Code個別リハビリ加算 & vbCr & _
        Code認知症短期集中リハ加算 & vbCr & _
        Code栄養改善加算 & vbCr & _
        Code口腔機能向上加算 & vbCr & _
        Code若年性認知症利用者受入加算 & vbCr & _
        Codeサービス提供体制強化加算1 & vbCr & _
        Codeサービス提供体制強化加算2 & vbCr & _
        Code理学療法士等体制強化加算
    End Function

    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub
    Private Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Same lazy cache as the day-care class: the empty array's UBound of -1 triggers one build
    ''' from a throwaway instance, and later calls reuse it.
    ''' </summary>
    Private Shared ReadOnly Property myPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cV4_月間スケジュール16_通所リハ().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = {}

    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール16_通所リハ) As cV4_月間スケジュール16_通所リハ
        Dim o As New cV4_月間スケジュール16_通所リハ

        For Each FI As System.Reflection.FieldInfo In myPublicFieldList
            With FI
                ' GetFields also returns the shared Code… fields, which this prefix test skips;
                ' other public fields, inherited ones and 退院日 included, are copied as values or
                ' references, so reference-type fields stay shared.
                If "code" <> LCase(Mid(.Name, 1, 4)) Then ' "code" で始まらないフィールドの場合、コピーする
                    .SetValue(o, .GetValue(orgInstance))
                End If
            End With
        Next

        Return o
    End Function


End Class
