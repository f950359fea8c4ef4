' Builds one monthly schedule entry for a preventive day-care service: it checks care level,
' office and times, looks up the service code and unit count, and marks the service day and chosen
' add-on codes in the day grid through the base class's Set日付. The shared add-on code strings are
' read by both the constructor and MakeオプションコードList, so they must hold their codes before either
' is used. Cloneスケジュール copies an entry field by field through reflection, using a private
' constructor and a cached field list.
Option Explicit On
Imports System.Reflection
Imports FCLib
Imports FCLib.mAdo
Imports FCLib.fc.d日付関係

Public Class cV4_月間スケジュール65_予防通所介護
    Inherits cV4_請求_基本
    ''' <summary>
    ''' Shared by every instance. Each name here starts with "Code", so Cloneスケジュール never copies it.
    ''' </summary>
    Public Shared Codeアクティビティ加算 As String
    Public Shared Code運動器機能向上加算 As String    ' 11
    Public Shared Code栄養改善加算 As String         ' 12
    Public Shared Code予防口腔機能向上加算 As String  ' 13
    Public Shared Code事業所評価加算 As String        ' 14
    Public Shared Code中山間地域利用者加算 As String    ' 15
    Public Shared Code若年性認知症利用者受入加算 As String ' 16

    Public Shared Codeサービス提供体制強化加算11 As String
    Public Shared Codeサービス提供体制強化加算12 As String
    Public Shared Codeサービス提供体制強化加算21 As String
    Public Shared Codeサービス提供体制強化加算22 As String
    Public Shared Code中山間地域利用者加算_日割 As String
    ''' <summary>
    ''' Marker written on each pro-rated day, and always first in both add-on code lists.
    ''' </summary>
    Public Const Code日割スケジュール As String = "A099"

    ' 予防通所介護モードのときセットされる 

    Public 有無_アクティビティ加算 As Boolean
    ''' <summary>
    ''' Holds the caller's add-on choices. Only the detailed constructor sets these.
    ''' </summary>
    Public 有無_運動器機能向上加算 As Boolean
    Public 有無_栄養改善加算 As Boolean
    Public 有無_予防口腔機能向上加算 As Boolean
    Public 有無_事業所評価加算 As Boolean

    Public Sub New(iプランまたは実績 As FCLib.en.プランまたは実績, iサービス種類_番号 As Integer, isErrAssertなし As Boolean,
         i更新キー As String, iメインKey As String, i利用者Key As String, i対象年月 As Integer, iCash事業所情報 As cCashJigyosyo,
        i公費リスト As List(Of c請求_公費情報), i日割_開始日 As Integer, i日割_終了日 As Integer,
        iサービス日 As Integer, i開始時間 As String, i終了時間 As String, i対象日_要介護度 As String, i減算区分 As String,
        isアクティビティ加算 As Boolean, is運動器機能向上加算 As Boolean, is栄養改善加算 As Boolean,
        is予防口腔機能向上加算 As Boolean, is事業所評価加算 As Boolean,
         iIs中山間地域利用者 As Boolean,
         iサービス提供体制強化加算 As String, iIs若年性認知症受入加算 As Boolean)

        ' The base receives office data taken from the cache. The address is the four address
        ' parts joined with no separator, and the service type number is passed as text.
        MyBase.New(i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算区分, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, iサービス提供体制強化加算, iIs若年性認知症受入加算, "", CStr(iサービス種類_番号))
        Dim sサービスマスター As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        Dim isErr_事業所名 As Boolean
        Dim isErr_開始時間 As Boolean
        Dim isErr_終了時間 As Boolean
        Dim iStartTime As Date
        Dim sServiceCode As String
        Dim sErrMsg As String
        Dim iサービス単位数 As Integer
        Dim sサービス名称 As String
        Dim iStart As Integer
        '------------------------------------------------------
        '------------------------------------------------------
        Me.開始時間 = i開始時間
        Me.終了時間 = i終了時間
        '予防通所介護用------------------------------
        有無_アクティビティ加算 = isアクティビティ加算
        有無_運動器機能向上加算 = is運動器機能向上加算
        有無_栄養改善加算 = is栄養改善加算
        有無_予防口腔機能向上加算 = is予防口腔機能向上加算
        有無_事業所評価加算 = is事業所評価加算

        sサービス名称 = ""      '19.06.27
        sServiceCode = ""
        sErrMsg = ""
        iサービス単位数 = 0

        Me.ErrMsg = ""
        ' Only the exact strings "要支援１" or "要支援２" pass. Any other level records an error code, but
        ' construction goes on.
        If (i対象日_要介護度 <> "要支援１") And (i対象日_要介護度 <> "要支援２") Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If

        '事業所名(Kaigoコード)があるか
        isErr_事業所名 = ("" = iCash事業所情報.PK_サービス事業者)
        isErr_開始時間 = IsNullDate(i開始時間)
        isErr_終了時間 = IsNullDate(i終了時間) OrElse (i開始時間 >= i終了時間)

        ' In this mode the first failed check writes ErrMsg and leaves at once, so the code, units
        ' and days stay unset. Otherwise every failure becomes an error code and the build
        ' continues.
        If isErrAssertなし Then
            If (isErr_事業所名 = True) Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            If (isErr_開始時間 = True) Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            End If
            If (isErr_終了時間 = True) Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If
        Else
            If (isErr_事業所名 = True) Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            End If
            '開始、終了時間があるか
            If (IsNullDate(i開始時間) = True) Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            End If
            If (IsNullDate(i終了時間) = True) Or (i開始時間 >= i終了時間) Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            End If
        End If

        '--------------------------------------
        iStartTime = 西暦YM_Int2Date月初(i対象年月)

        ' Pro-rating counts as on whenever i日割_開始日 is nonzero. The name, code and message are read
        ' from the three local strings afterwards.
        Call ServiceCodeManager.Get_65_ServiceCode(iStartTime, i減算区分, Not (i日割_開始日 = 0), i対象日_要介護度, Me.開始時間, Me.終了時間, sサービス名称, sServiceCode, sErrMsg, iCash事業所情報.詳細_介護予防通所介護_職員欠員)


        ' The level-1 variants are the default, and "要支援２" switches to the ...12/...22 codes.
        ' MakeオプションコードList makes the same choice.
        Dim cd1 As String = Codeサービス提供体制強化加算11
        Dim cd2 As String = Codeサービス提供体制強化加算21
        If i対象日_要介護度 = "要支援２" Then
            cd1 = Codeサービス提供体制強化加算12
            cd2 = Codeサービス提供体制強化加算22
        End If

        ' The pro-rate marker and the activity code are always listed. Each later code is added
        ' only when the office setting converts to 2. For the provision-system add-on, 2 adds cd1
        ' and 3 adds cd2, so at most one of the two is added.
        Dim list As New List(Of String)({Code日割スケジュール, Codeアクティビティ加算})

        With iCash事業所情報
            If 2 = fc.ToInt(.詳細_介護予防通所介護_運動器機能) Then
                list.Add(Code運動器機能向上加算)
            End If                                                                                  '16
            If 2 = fc.ToInt(.詳細_介護予防通所介護_栄養改善体制) Then
                list.Add(Code栄養改善加算)
            End If
            If 2 = fc.ToInt(.詳細_介護予防通所介護_口腔機能) Then
                list.Add(Code予防口腔機能向上加算)
            End If
            If 2 = fc.ToInt(.詳細_介護予防通所介護_事業所評価) Then
                list.Add(Code事業所評価加算)
            End If
            If 2 = fc.ToInt(.詳細_介護予防通所介護_若年性認知症利用者受入加算) Then
                list.Add(Code若年性認知症利用者受入加算)                                                 'V7.1.1.2追加
            End If
            If 2 = fc.ToInt(.詳細_介護予防通所介護_サービス提供体制強化加算) Then
                list.Add(cd1)                                                                   '19.06.27
            End If
            If 3 = fc.ToInt(.詳細_介護予防通所介護_サービス提供体制強化加算) Then
                list.Add(cd2)                                                                   '19.06.27
            End If
        End With
        オプション_サービスコード_リスト = ""
        ' Joins with vbCr and leaves no trailing separator; for example, {"A099", X, Y} gives
        ' "A099"+CR+X+CR+Y.
        For Each sオプション As String In list
            If "" <> オプション_サービスコード_リスト Then
                オプション_サービスコード_リスト &= vbCr
            End If
            オプション_サービスコード_リスト &= sオプション
        Next

        Me.付帯_サービスコード_リスト = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(intサービス種類)
        ' With assertions off, a lookup message stops here and the code stays unset. Otherwise an
        ' empty code only records an error, and the later steps still run.
        If isErrAssertなし And ("" <> sErrMsg) Then
            ErrMsg = sErrMsg
        Else
            If "" = sServiceCode Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            End If
            Me.サービスコード名称 = sサービス名称
            Me.サービスコード = sServiceCode
            '-単位数
            ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(iStartTime, Me.サービス種類 & sServiceCode, sサービス名称, iサービス単位数)
            If "" = sサービス名称 Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            End If
            If 0 = iサービス単位数 Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            End If
            Me.サービス単位数 = iサービス単位数
            Me.摘要 = ""
            ' Runs only when both bounds are above zero. The loop is inclusive, so 10 to 12 marks
            ' days 10, 11 and 12 with the marker, each with a count of 1.
            If (0 < i日割_開始日) AndAlso (0 < i日割_終了日) Then
                Me.対象_月単位_日割期間_開始 = i日割_開始日
                Me.対象_月単位_日割期間_終了 = i日割_終了日
                For iStart = Me.対象_月単位_日割期間_開始 To Me.対象_月単位_日割期間_終了
                    '中山間の場合ここは加算コードではない。スケジュールコードになる
                    Set日付(iプランまたは実績, iStart, 1, Code日割スケジュール)
                Next
            End If

            ' The service day gets the main service, shown by the empty code, and then each
            ' selected add-on on that same day.
            Set日付(iプランまたは実績, iサービス日, 1, "")
            If isアクティビティ加算 Then
                Set日付(iプランまたは実績, iサービス日, 1, Codeアクティビティ加算)
            End If

            If is運動器機能向上加算 Then
                Set日付(iプランまたは実績, iサービス日, 1, Code運動器機能向上加算)
            End If
            If is栄養改善加算 Then
                Set日付(iプランまたは実績, iサービス日, 1, Code栄養改善加算)
            End If
            If is予防口腔機能向上加算 Then
                Set日付(iプランまたは実績, iサービス日, 1, Code予防口腔機能向上加算)
            End If
            If is事業所評価加算 Then
                Set日付(iプランまたは実績, iサービス日, 1, Code事業所評価加算)
            End If
            ' This reads the base-class member rather than a constructor argument.
            If (True = Is若年性認知症利用者受入加算) Then
                Set日付(iプランまたは実績, iサービス日, 1, Code若年性認知症利用者受入加算)       'V7.1.1.2追加
            End If
            ' The setting text is converted to an integer; 2 picks cd1, 3 picks cd2, and any other
            ' value adds neither.
            If (2 = fc.ToInt(iサービス提供体制強化加算)) Then
                Set日付(iプランまたは実績, iサービス日, 1, cd1)                               '19.06.27
            End If
            If (3 = fc.ToInt(iサービス提供体制強化加算)) Then
                Set日付(iプランまたは実績, iサービス日, 1, cd2)                               '19.06.27
            End If
        End If
    End Sub
    '------------------------------------------------------------------------
    Public Shared Function MakeオプションコードList(i要介護度 As String) As String
        ' Returns every candidate code whatever the office settings are. It lists nine entries
        ' joined by vbCr in the constructor's order, and unlike the constructor it includes both
        ' cd1 and cd2.
        Dim cd1 As String = Codeサービス提供体制強化加算11
        Dim cd2 As String = Codeサービス提供体制強化加算21
        If i要介護度 = "要支援２" Then
            cd1 = Codeサービス提供体制強化加算12
            cd2 = Codeサービス提供体制強化加算22
        End If

        Return Code日割スケジュール & vbCr &
            Codeアクティビティ加算 & vbCr &
            Code運動器機能向上加算 & vbCr &
            Code栄養改善加算 & vbCr &
            Code予防口腔機能向上加算 & vbCr &
            Code事業所評価加算 & vbCr &
            Code若年性認知症利用者受入加算 & vbCr &                 'V7.1.1.2追
            cd1 & vbCr & cd2
    End Function

    '''<summary>'作成用 TestMode</summary>
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' Used only inside this class, to build clone targets and the instance whose type supplies the
    ''' field list.
    ''' </summary>
    Private Sub New()
        MyBase.New(Nothing)
    End Sub
    ''' <summary>
    ''' Starts empty, and an upper bound below zero means it has not been filled yet. It is filled
    ''' once on first use and then reused.
    ''' </summary>
    Private Shared mPublicFieldList() As FieldInfo = {}
    Private Shared ReadOnly Property myPublicFieldList() As FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cV4_月間スケジュール65_予防通所介護().GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property
    ''' <summary>
    ''' Copies into a fresh private-constructed instance. Reference values are copied as references,
    ''' so the clone shares those objects with the original.
    ''' </summary>
    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール65_予防通所介護) As cV4_月間スケジュール65_予防通所介護
        Dim Instance As New cV4_月間スケジュール65_予防通所介護
        For Each F As FieldInfo In myPublicFieldList

            With F
                ' Skips every field whose first four letters are "code" in any case. This leaves
                ' out the shared codes and the constant, which SetValue cannot assign.
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    .SetValue(Instance, .GetValue(orgInstance))
                End If
            End With
        Next
        Return Instance
    End Function
End Class
