' Builds monthly schedule entries on top of cV4_請求_基本 for two kinds. The 66 kind resolves its
' service code and unit count from the care level, times and pro-rated days. The 99 kind takes its
' code from a registered non-insured item and prices it. Each input constructor checks provider
' and times, then either stops with a message in ErrMsg or records error codes on the base and
' goes on, before marking days through set日付. Each class also has a DB constructor, and a
' Cloneスケジュール that copies public fields by reflection into a blank instance made by a private
' constructor; the field list is cached in a shared array on first use.
Imports FCLib
Imports FCLib.fc
''' <summary>
''' Schedule entry whose billing code, name and unit count come from ServiceCodeManager, with
''' optional add-on codes marked on the same service day.
''' </summary>
Public Class cV4_月間スケジュール66_予防通所リハ
    Inherits cV4_請求_基本

    ''' <summary>
    ''' These shared codes are read by the input constructor and MakeオプションコードList, so they must hold
    ''' values before either runs. A field still Nothing concatenates as an empty segment in the
    ''' option list.
    ''' </summary>
    Public Shared Code運動器機能向上加算 As String
    Public Shared Code栄養改善加算 As String
    Public Shared Code予防口腔機能向上加算 As String
    Public Shared Code事業所評価加算 As String
    Public Shared Code中山間地域利用者加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Codeサービス提供体制強化加算11 As String
    Public Shared Codeサービス提供体制強化加算12 As String
    Public Shared Codeサービス提供体制強化加算21 As String
    Public Shared Codeサービス提供体制強化加算22 As String
    Public Shared Code中山間地域利用者加算_日割 As String
    Public Const Code日割スケジュール As String = "A099"

    ''' <summary>
    ''' These flags record which add-ons the input constructor was asked for; Cloneスケジュール copies
    ''' them because their names do not start with "code".
    ''' </summary>
    Public 有無_運動器機能向上加算 As Boolean
    Public 有無_栄養改善加算 As Boolean
    Public 有無_予防口腔機能向上加算 As Boolean
    Public 有無_事業所評価加算 As Boolean


    'Doc_매니저에서 사용: DOC쪽에서 정보를 설정한다.
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, _
                   ByVal i更新キー As String, _
                   ByVal iメインKey As String, _
                   ByVal i利用者Key As String, _
                   ByVal i対象年月 As Integer, _
                   ByVal iCash事業所情報 As cCashJigyosyo, _
                   ByVal i公費リスト As List(Of c請求_公費情報), _
                   ByVal i日割_開始日 As Integer, ByVal i日割_終了日 As Integer, ByVal iサービス日 As Integer, ByVal i開始時間 As String, ByVal i終了時間 As String, _
                   ByVal i対象日_要介護度 As String, _
                   ByVal i減算区分 As String, _
                   ByVal is運動器機能向上加算 As Boolean, _
                   ByVal is栄養改善加算 As Boolean, _
                   ByVal is予防口腔機能向上加算 As Boolean, _
                   ByVal is事業所評価加算 As Boolean, _
                   ByVal iIs中山間地域利用者 As Boolean, _
                   ByVal iサービス提供体制強化加算 As String, _
                   ByVal iIs若年性認知症受入加算 As Boolean)
        ' The address reaches the base as prefecture, city and both other parts joined with no
        ' separator; the add-on type and the early-onset flag pass straight through.
        MyBase.New(i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報.PK_サービス事業者, _
                   iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, _
                   iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
                   iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算区分, _
                   iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, iサービス提供体制強化加算, iIs若年性認知症受入加算, "", CStr(iサービス種類_番号))

        Dim 料金表名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        Me.開始時間 = i開始時間
        Me.終了時間 = i終了時間

        Me.有無_運動器機能向上加算 = is運動器機能向上加算
        Me.有無_栄養改善加算 = is栄養改善加算
        Me.有無_予防口腔機能向上加算 = is予防口腔機能向上加算
        Me.有無_事業所評価加算 = is事業所評価加算


        Dim lcode As String = ""
        Dim hcode As String = ""
        Dim scode As String = ""
        Dim 単位 As Integer = 0

        ErrMsg = ""

        ' Any care level other than the two support levels only records an error code here;
        ' construction continues in both modes.
        If i対象日_要介護度 <> "要支援１" And i対象日_要介護度 <> "要支援２" Then
            set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If

        Dim isErr_事業所 As Boolean = "" = iCash事業所情報.PK_サービス事業者
        Dim isErr_開始時間 As Boolean = mAdo.isNullDate(i開始時間)
        ' True when the end time is empty or the start is not earlier. The times are compared as
        ' strings, so "09:00" against "10:30" passes because '0' sorts before '1'.
        Dim isErr_終了時間 As Boolean = (Not mAdo.isNullDate(i終了時間) AndAlso (i開始時間 < i終了時間)) = False 'それ(開始より終了が前)はエラーだから!にしている時点では"Dim"

        ' With isErrAssertなし the first failing check sets ErrMsg and returns early, leaving code,
        ' units and dates unset. Otherwise every failure becomes an error code and the entry is
        ' still built.
        If isErrAssertなし Then
            If isErr_事業所 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If

            If isErr_開始時間 Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            End If

            If isErr_終了時間 Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If
        Else

            If isErr_事業所 Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If mAdo.isNullDate(i開始時間) Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If mAdo.isNullDate(i終了時間) Or i開始時間 >= i終了時間 Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
        End If

        ' Turns the integer year-month into the first day of that month, the form the code-master
        ' lookups take.
        Dim 対象年月_int As Date = FCLib.fc.d日付関係.西暦YM_Int2Date月初(i対象年月)

        Dim 加減算_夜間勤務等条件 As String = "1.なし"
        If Is加減算M_夜間勤務条件_減算型 Then 加減算_夜間勤務等条件 = "2.あり"

        ' Fills lcode, hcode and scode from the month, reduction type, whether a pro-rated start
        ' day exists, the care level, the times and the provider's staffing setting. A non-empty
        ' scode is treated as an error message below.
        ServiceCodeManager.Get_66_ServiceCode(対象年月_int, _
                                              i減算区分, _
                                              0 <> i日割_開始日, _
                                              i対象日_要介護度, Me.開始時間, Me.終了時間, _
                                              lcode, hcode, scode, iCash事業所情報.詳細_介護予防通所リハ_職員欠員)


        ' "要支援２" selects the 12/22 staffing codes and any other level the 11/21 pair, matching
        ' MakeオプションコードList.
        Dim Set体制強化加算 As String = Codeサービス提供体制強化加算11
        Dim Set体制強化加算_中山 As String = Codeサービス提供体制強化加算21
        If "要支援２" = i対象日_要介護度 Then
            Set体制強化加算 = Codeサービス提供体制強化加算12
            Set体制強化加算_中山 = Codeサービス提供体制強化加算22
        End If

        ' Both lists are filled before the scode check, so an entry that stops there still carries
        ' them.
        Me.オプション_サービスコード_リスト = MakeオプションコードList(i対象日_要介護度)   'BaseクラスではNew呼び出し時には呼べないらしい
        Me.付帯_サービスコード_リスト = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(intサービス種類)

        If isErrAssertなし And Not scode = "" Then
            ErrMsg = scode
            Exit Sub
        End If

        '2015.08.28 システムエラー
        If "" = hcode Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        サービスコード名称 = lcode
        Me.サービスコード = hcode

        ' Looks up by service type plus hcode and reuses lcode for the returned name. Only
        ' emptiness of the name and a zero unit count are checked, each recording its own error
        ' code.
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(対象年月_int, サービス種類 & hcode, lcode, 単位)
        If "" = lcode Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        If 0 = 単位 Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)

        サービス単位数 = 単位
        摘要 = ""

        ' Both bounds must be positive. With 10 and 12 the loop marks days 10, 11 and 12 with
        ' Code日割スケジュール, one set日付 call per day.
        If 0 < i日割_開始日 AndAlso 0 < i日割_終了日 Then
            対象_月単位_日割期間_開始 = i日割_開始日
            対象_月単位_日割期間_終了 = i日割_終了日

            Dim d As Integer
            For d = 対象_月単位_日割期間_開始 To 対象_月単位_日割期間_終了
                set日付(iプランまたは実績, d, 1, Code日割スケジュール)
            Next
        End If

        ' The base service is marked on the service day with an empty code, then each requested
        ' add-on is marked on that same day.
        set日付(iプランまたは実績, iサービス日, 1, "")

        If is運動器機能向上加算 Then set日付(iプランまたは実績, iサービス日, 1, Code運動器機能向上加算)
        If is栄養改善加算 Then set日付(iプランまたは実績, iサービス日, 1, Code栄養改善加算)
        If is予防口腔機能向上加算 Then set日付(iプランまたは実績, iサービス日, 1, Code予防口腔機能向上加算)
        If is事業所評価加算 Then set日付(iプランまたは実績, iサービス日, 1, Code事業所評価加算)
        If Is若年性認知症利用者受入加算 Then set日付(iプランまたは実績, iサービス日, 1, Code若年性認知症利用者受入加算)
        ' The add-on type string is converted to an integer: 2 marks the code chosen as Set体制強化加算,
        ' 3 the _中山 one, and any other value marks neither.
        If 2 = ToInt(iサービス提供体制強化加算, False) Then
            set日付(iプランまたは実績, iサービス日, 1, Set体制強化加算)
        End If
        If 3 = ToInt(iサービス提供体制強化加算, False) Then
            set日付(iプランまたは実績, iサービス日, 1, Set体制強化加算_中山)
        End If

    End Sub

    ''' <summary>
    ''' Returns eight codes joined by vbCr, starting with the same literal as Code日割スケジュール, with the
    ''' staffing pair picked by care level as in the constructor.
    ''' </summary>
    Public Shared Function MakeオプションコードList(i要介護度 As String) As String
        Dim Set体制強化加算 As String = Codeサービス提供体制強化加算11
        Dim Set体制強化加算_中山 As String = Codeサービス提供体制強化加算21
        If "要支援２" = i要介護度 Then
            Set体制強化加算 = Codeサービス提供体制強化加算12
            Set体制強化加算_中山 = Codeサービス提供体制強化加算22
        End If

        Return "A099" & vbCr & _
                Code運動器機能向上加算 & vbCr & _
                Code栄養改善加算 & vbCr & _
                Code予防口腔機能向上加算 & vbCr & _
                Code事業所評価加算 & vbCr & _
                Code若年性認知症利用者受入加算 & vbCr & _
                Set体制強化加算 & vbCr & _
                Set体制強化加算_中山
    End Function

    'from DB
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub
    ''' <summary>
    ''' Blank instance for the field cache and Cloneスケジュール; the base receives Nothing.
    ''' </summary>
    Private Sub New()
        MyBase.New(Nothing)
    End Sub

    '目的：Set用　コードのないデータを処理するため。
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Private Shared ReadOnly Property myPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' The empty initial array has UBound -1, so the first access fills the cache and later
            ' calls reuse it.
            If UBound(mPublicFieldList) < 0 Then
                ' GetFields with no arguments returns public instance and shared fields, inherited
                ' ones included, but no properties.
                mPublicFieldList = (New cV4_月間スケジュール66_予防通所リハ).GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール66_予防通所リハ) As cV4_月間スケジュール66_予防通所リハ
        Cloneスケジュール = New cV4_月間スケジュール66_予防通所リハ

        For Each Item As System.Reflection.FieldInfo In myPublicFieldList
            With Item
                ' Skips every field whose name starts with "code" in any case. That covers the
                ' shared codes and the constant, so they are not written through an instance.
                ' Reference-type values are copied as references, so original and clone share
                ' those objects.
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    .SetValue(Cloneスケジュール, .GetValue(orgInstance))
                End If
            End With
        Next


    End Function

End Class

''' <summary>
''' Schedule entry for a registered non-insured item, priced by set保険外_単価 from the item's
''' calculation type.
''' </summary>
Public Class cV4_月間スケジュール99_保険外
    Inherits cV4_請求_基本

    'FC2017
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, _
                   ByVal i更新キー As String, _
                   ByVal iメインKey As String, _
                   ByVal i利用者Key As String, _
                   ByVal i対象年月 As Integer, _
                   ByVal iCash事業所情報 As cCashJigyosyo, _
                   ByVal i公費リスト As List(Of c請求_公費情報), _
                   ByVal iサービス日 As Integer, ByVal i開始時間 As String, ByVal i終了時間 As String, _
                   ByVal i保険外コード As String, ByVal i有無_時間時間指定 As Boolean, ByVal i有無_時間重複チェック As Boolean, ByVal i単価 As String)

        MyBase.New(i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報.PK_サービス事業者, _
                   iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, _
                   iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
                   iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "", _
                   iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, "", False, "", CStr(iサービス種類_番号))


        Dim 料金表名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        Me.開始時間 = i開始時間
        Me.終了時間 = i終了時間
        ' Flags are stored as "2.あり" or "1.なし". The checks below read only the first character.
        Me.対象99_時間指定区分 = IIf(i有無_時間時間指定, "2.あり", "1.なし")
        Me.対象99_時間重複チェック = IIf(i有無_時間重複チェック, "2.あり", "1.なし")
        Me.対象99_単価 = i単価

        Dim lcode As String = ""
        Dim hcode As String = ""
        Dim scode As String = ""

        ErrMsg = ""
        Dim 保険外情報 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(i保険外コード)

        Dim isErr_事業所 As Boolean = "" = iCash事業所情報.PK_サービス事業者
        Dim isErr_時間指定区分 As Boolean = Not ("1" = Mid(Me.対象99_時間指定区分, 1, 1) OrElse _
                                                     "2" = Mid(Me.対象99_時間指定区分, 1, 1)) 'それ(1:なし 2:あり にならない)はエラーだから!にしている時点では"Dim"
        ' Time errors count only when a time is specified. Without it, empty times are accepted.
        Dim isErr_開始時間 As Boolean = i有無_時間時間指定 AndAlso mAdo.isNullDate(i開始時間)
        Dim isErr_終了時間 As Boolean = i有無_時間時間指定 AndAlso ((Not mAdo.isNullDate(i終了時間) AndAlso (i開始時間 < i終了時間)) = False) 'それ(開始より終了が前)はエラーだから!にしている時点では"Dim"
        ' Calculation type starting with "3" takes its price from the caller, so a price that
        ' converts to 0 is an error only for that type.
        Dim isErrペア保険外 As Boolean = "3" = Mid(保険外情報.料金計算単位, 1, 1) AndAlso 0 = fc.ToInt(i単価, True)
        Dim isErrサービスコード As Boolean = "" = 保険外情報.課金コード

        If isErrAssertなし Then

            If isErr_事業所 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If

            If isErrサービスコード Then
                ErrMsg = "保険外サービスを選択してください"
                Exit Sub
            End If

            If isErr_時間指定区分 Then
                ErrMsg = "提供時間のあり・なしを指定してください"
                Exit Sub
            End If

            If isErr_開始時間 Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            End If

            If isErr_終了時間 Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If
            If isErrペア保険外 Then
                ErrMsg = "単価を指定してください"
                Exit Sub
            End If

        Else
            If isErr_事業所 Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If isErr_開始時間 Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If isErr_終了時間 Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
        End If

        ' The code and name are copied only when the item has a charge code; otherwise the base
        ' values stay.
        If "" <> 保険外情報.課金コード Then
            サービスコード = 保険外情報.課金コード
            サービスコード名称 = 保険外情報.課金名称
        End If

        If isErrAssertなし And Not scode = "" Then
            ErrMsg = scode
            Exit Sub
        End If

        '2015.08.28 システムエラー
        If "" = 保険外情報.課金コード Then set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        '本票
        摘要 = ""

        set日付(iプランまたは実績, iサービス日, 1, "")

        ' Pricing runs only when no error code has been recorded, so entries with errors keep
        ' their base price.
        If エラーコード = en.請求_基本_エラーコード.エラー_なし Then
            set保険外_単価(保険外情報.課金コード)
        End If
    End Sub
    ''' <summary>
    ''' Calc金額 fills the unit count and service hours from the two times, amount, calculation type
    ''' and step size. The first character of the type then picks the price; any other first
    ''' character leaves 保険外_単価 unchanged.
    ''' </summary>
    Private Sub set保険外_単価(iCode As String)
        Dim 保険外_単位数 As Integer = 0
        Dim 保険外_サービス時間数 As Integer = 0
        保険外_単位数 = 0

        '20131217 高速化対象
        Dim 保険外情報 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(iCode)

        cV4_吹き出し_月間_99_保険外.Calc金額(FCLib.DateJp.CDate(Me.開始時間), FCLib.DateJp.CDate(Me.終了時間), 保険外情報.金額, 保険外情報.料金計算単位, 保険外情報.刻み単位, 保険外_単位数, 保険外_サービス時間数)

        If "1" = Mid(保険外情報.料金計算単位, 1, 1) Then
            If Not mAdo.isNullInt(保険外_単位数) Then
                Me.保険外_単価 = 保険外_単位数
            End If
        ElseIf "2" = Mid(保険外情報.料金計算単位, 1, 1) Then
            If Not mAdo.isNullInt(保険外情報.金額) Then
                ' Amount times hours: 500 over 3 hours gives 1500.
                Me.保険外_単価 = 保険外情報.金額 * 保険外_サービス時間数
            End If
        ElseIf "3" = Mid(保険外情報.料金計算単位, 1, 1) Then
            Me.保険外_単価 = fc.ToInt(Me.対象99_単価, True)
        End If
    End Sub

    'from DB
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)

        ' Rebuilds the price from the stored service code, which set保険外_単価 uses to look up the
        ' registered item again.
        set保険外_単価(Me.サービスコード)
    End Sub
    Private Sub New()
        MyBase.New(Nothing)
    End Sub

    '目的：Set用　コードのないデータを処理するため。
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Private Shared ReadOnly Property myPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cV4_月間スケジュール99_保険外).GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール99_保険外) As cV4_月間スケジュール99_保険外
        Cloneスケジュール = New cV4_月間スケジュール99_保険外

        For Each Item As System.Reflection.FieldInfo In myPublicFieldList
            With Item
                ' Same "code" prefix filter as the 66 kind. This class declares no Code fields of
                ' its own, so the filter only affects inherited public fields with that prefix.
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    .SetValue(Cloneスケジュール, .GetValue(orgInstance))
                End If
            End With
        Next


    End Function


End Class
