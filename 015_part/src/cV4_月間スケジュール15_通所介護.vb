''' <summary>
''' Builds one day-care billing schedule row for a single service day, and rebuilds or copies such
''' rows. The main constructor hands office data to the base class, then checks care level, office
''' and times. It asks ServiceCodeManager for the base service code and then for its master name and
''' units, and registers the base code plus each chosen addition for the day through Set日付. The
''' shared Code… fields hold the addition codes and are read during construction, so they need
''' values before rows are built. Cloneスケジュール copies a row through reflection.
''' </summary>
Public Class cV4_月間スケジュール15_通所介護
    Inherits cV4_請求_基本

    Public Shared Code入浴介助加算 As String
    Public Shared Code個別機能訓練加算1 As String
    Public Shared Code個別機能訓練加算2 As String
    Public Shared Code栄養改善加算 As String
    Public Shared Code口腔機能向上加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Codeサービス提供体制強化加算1 As String
    Public Shared Codeサービス提供体制強化加算2 As String
    Public Shared Codeサービス提供体制強化加算3 As String
    Public Shared Code中山間地域利用者加算 As String

    ''' <summary>
    ''' These flags stay strings; the constructor reads them with FCLib.fc.ToInt, where 2 switches
    ''' an addition on and, for 機能訓練, 3 picks the second variant.
    ''' </summary>
    Public 有無_日常生活上の世話 As String = ""
    Public 有無_入浴介助 As String = ""
    Public 有無_機能訓練 As String = ""
    Public 有無_栄養マネジメント As String = ""
    Public 有無_口腔機能向上 As String = ""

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
                   ByVal i有無_日常生活上の世話 As String, _
                   ByVal i有無_入浴介助 As String, _
                   ByVal i有無_機能訓練 As String, _
                   ByVal i有無_栄養マネジメント As String, _
                   ByVal i有無_口腔機能向上 As String, _
                   ByVal i減算区分 As String, _
                   ByVal iサービス提供体制強化加算 As String, _
                   ByVal iIs中山間地域利用者 As Boolean, _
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
            .開始時間 = i開始時間
            .終了時間 = i終了時間
            .有無_日常生活上の世話 = i有無_日常生活上の世話
            .有無_入浴介助 = i有無_入浴介助
            .有無_機能訓練 = i有無_機能訓練
            .有無_栄養マネジメント = i有無_栄養マネジメント
            .有無_口腔機能向上 = i有無_口腔機能向上

            Dim strサービスコード名称 As String = "", strサービスコード As String = "", strエラーメッセージ As String = "", int単位数 As Integer = 0

            Me.ErrMsg = ""

            ' Only 要介護１ to 要介護５ pass; anything else, including empty, records the care-level error
            ' code and construction carries on.
            Select Case i対象日_要介護度
                Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                Case Else
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
            End Select

            Dim isNO事業所指定 As Boolean = iCash事業所情報.PK_サービス事業者 = ""
            Dim isNULL開始時間 As Boolean = FCLib.mAdo.isNullDate(i開始時間)
            ' An end that is not after the start also counts as missing; the strings are compared
            ' directly, so this follows time order only when both share one fixed-width format.
            Dim isNULL終了時間 As Boolean = FCLib.mAdo.isNullDate(i終了時間) OrElse i開始時間 >= i終了時間

            ' With isErrAssertなし the first failed check fills ErrMsg and leaves at once, so the
            ' service code and dates stay unset; otherwise each failed check goes to
            ' Set請求_基本_エラーコード and the row is still built.
            If isErrAssertなし Then
                If isNO事業所指定 = True Then
                    Me.ErrMsg = "事業所を指定してください"
                    Exit Sub
                End If
                If isNULL開始時間 = True Then
                    Me.ErrMsg = "開始時間を指定してください"
                    Exit Sub
                End If
                If isNULL終了時間 = True Then
                    Me.ErrMsg = "終了時間を指定してください"
                    Exit Sub
                End If
            Else
                If isNO事業所指定 = True Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
                If FCLib.mAdo.isNullDate(i開始時間) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                If FCLib.mAdo.isNullDate(i終了時間) Or i開始時間 >= i終了時間 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            End If

            ' Master lookups are taken for the first day of the target month.
            Dim d対象年月 As Date = FCLib.fc.d日付関係.西暦YM_Int2Date月初(i対象年月)
            ' The daily-life-care argument is True only when that flag converts to 2; results come
            ' back in strサービスコード名称, strサービスコード and strエラーメッセージ.
            ServiceCodeManager.Get_15_ServiceCode(d対象年月, i減算区分, 2 = FCLib.fc.ToInt(i有無_日常生活上の世話), i対象日_要介護度, FCLib.DateJp.CDate(.開始時間), FCLib.DateJp.CDate(.終了時間), strサービスコード名称, strサービスコード, strエラーメッセージ, iCash事業所情報.詳細_通所介護_施設区分, iCash事業所情報.詳細_通所介護_大規模事業所)

            ' Same nine codes in the same order as MakeオプションコードList; Code中山間地域利用者加算 is not among
            ' them.
            .オプション_サービスコード_リスト = Code入浴介助加算 & vbCr & _
                                               Code個別機能訓練加算1 & vbCr & _
                                               Code個別機能訓練加算2 & vbCr & _
                                               Code栄養改善加算 & vbCr & _
                                               Code口腔機能向上加算 & vbCr & _
                                               Code若年性認知症利用者受入加算 & vbCr & _
                                               Codeサービス提供体制強化加算1 & vbCr & _
                                               Codeサービス提供体制強化加算2 & vbCr & _
                                               Codeサービス提供体制強化加算3

            .付帯_サービスコード_リスト = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(intサービス種類)

            ' In strict mode a lookup message aborts here, after both code lists are set but
            ' before the service code, units or dates are stored.
            If isErrAssertなし And strエラーメッセージ <> "" Then
                Me.ErrMsg = strエラーメッセージ
                Exit Sub
            End If


            If "" = strサービスコード Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            .サービスコード名称 = strサービスコード名称
            .サービスコード = strサービスコード

            ' The master key is サービス種類 followed by the code; the name it returns only feeds the
            ' empty check below, because .サービスコード名称 already holds the first lookup's name.
            ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(d対象年月, .サービス種類 & strサービスコード, strサービスコード名称, int単位数)

            If "" = strサービスコード名称 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = int単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            .サービス単位数 = int単位数
            .摘要 = ""

            ' The empty code registers the base service for the day with count 1; each addition
            ' then follows with its own code.
            Set日付(iプランまたは実績, iサービス日, 1, "")
            If FCLib.fc.ToInt(i有無_入浴介助) = 2 Then Set日付(iプランまたは実績, iサービス日, 1, Code入浴介助加算)
            ' 2 adds Code個別機能訓練加算1 and 3 adds Code個別機能訓練加算2, so at most one is set. Example: "3"
            ' converts to 3 and only the second code is registered.
            If FCLib.fc.ToInt(i有無_機能訓練) = 2 Then
                Set日付(iプランまたは実績, iサービス日, 1, Code個別機能訓練加算1)
            ElseIf FCLib.fc.ToInt(i有無_機能訓練) = 3 Then
                Set日付(iプランまたは実績, iサービス日, 1, Code個別機能訓練加算2)
            End If

            If FCLib.fc.ToInt(i有無_栄養マネジメント) = 2 Then Set日付(iプランまたは実績, iサービス日, 1, Code栄養改善加算)
            If FCLib.fc.ToInt(i有無_口腔機能向上) = 2 Then Set日付(iプランまたは実績, iサービス日, 1, Code口腔機能向上加算)
            ' 2, 3 and 4 map to reinforcement levels 1, 2 and 3; any other value, including empty,
            ' adds no code.
            If FCLib.fc.ToInt(iサービス提供体制強化加算) = 2 Then
                Set日付(iプランまたは実績, iサービス日, 1, Codeサービス提供体制強化加算1)
            ElseIf FCLib.fc.ToInt(iサービス提供体制強化加算) = 3 Then
                Set日付(iプランまたは実績, iサービス日, 1, Codeサービス提供体制強化加算2)
            ElseIf FCLib.fc.ToInt(iサービス提供体制強化加算) = 4 Then
                Set日付(iプランまたは実績, iサービス日, 1, Codeサービス提供体制強化加算3)
            End If
            If iIs若年性認知症受入加算 = True Then Set日付(iプランまたは実績, iサービス日, 1, Code若年性認知症利用者受入加算)
        End With
    End Sub

    ''' <summary>
    ''' Joins the nine addition codes with vbCr in fixed order; a code still Nothing yields an empty
    ''' line, keeping positions stable.
    ''' </summary>
    Public Shared Function MakeオプションコードList() As String
        Return Code入浴介助加算 & vbCr & _
        Code個別機能訓練加算1 & vbCr & _
        Code個別機能訓練加算2 & vbCr & _
        Code栄養改善加算 & vbCr & _
        Code口腔機能向上加算 & vbCr & _
        Code若年性認知症利用者受入加算 & vbCr & _
        Codeサービス提供体制強化加算1 & vbCr & _
        Codeサービス提供体制強化加算2 & vbCr & _
        Codeサービス提供体制強化加算3
    End Function


    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub
    Private Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' The empty array has UBound -1, so the first call builds a throwaway instance through the
    ''' private constructor and caches its type's public fields; later calls reuse them.
    ''' </summary>
    Private Shared ReadOnly Property myPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cV4_月間スケジュール15_通所介護().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = {}

    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール15_通所介護) As cV4_月間スケジュール15_通所介護
        Dim o As New cV4_月間スケジュール15_通所介護

        For Each FI As System.Reflection.FieldInfo In myPublicFieldList
            With FI
                ' GetFields also returns the public shared Code… fields, which this
                ' case-insensitive prefix test skips; every other public field, inherited ones
                ' included, is copied as a value or reference, so reference-type fields end up
                ' shared by both rows.
                If "code" <> LCase(Mid(.Name, 1, 4)) Then ' "code" で始まらないフィールドの場合、コピーする
                    .SetValue(o, .GetValue(orgInstance))
                End If
            End With
        Next

        Return o
    End Function

End Class
