Option Explicit On

Partial Public Class cV4_請求_基本

    ''' <summary>The unit of a row given by its service type and code, as 算定単位() gives it (callers pass the flag False).</summary>
    Public Shared Function 算定単位(ByVal iサービス種類 As String, ByVal iサービスコード As String, ByVal isフラグ As Boolean) As en.スケジュール_算定単位
        Dim w As New cV4_請求_基本()
        w.サービス種類 = iサービス種類
        w.サービスコード = iサービスコード
        Return w.算定単位()
    End Function
End Class

Partial Public Class cV4_請求_基本

    ''' <summary>
    ''' The common part of the main constructors of the short-stay and residential types, as type 21 does it: the
    ''' provider's data, the checks of provider and service days, the base service code, its master name and units,
    ''' and the service days. The official rules that name the base service of these types are in no file, so no
    ''' code is found and the row records so (エラー_サービスコード).
    ''' </summary>
    Protected Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean,
                      ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                      ByVal iCash事業所情報 As cCashJigyosyo, ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                      ByVal i減算指定 As String, ByVal iサービス提供体制強化加算 As String, ByVal is若年性認知症受入加算 As Boolean,
                      ByVal is30日超過 As Boolean, ByVal i摘要理由 As String)
        Me.New(i更新キー, iメインKey, i利用者Key, i対象年月,
               iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, iCash事業所情報.住所_郵便番号,
               iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX,
               iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算指定, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False,
               iサービス提供体制強化加算, is若年性認知症受入加算, "", CStr(iサービス種類_番号))
        Me.開始時間 = ""
        Me.終了時間 = ""
        Me.摘要 = i摘要理由
        Me.set__対象_入所_短期系_適用理由(iプランまたは実績, i摘要理由)
        ErrMsg = ""
        Dim b事業所未入力 As Boolean = "" = iCash事業所情報.PK_サービス事業者
        Dim b日付なし As Boolean = Array.IndexOf(iサービス日List, True, 1) < 0
        If isErrAssertなし Then
            If b事業所未入力 Then ErrMsg = "事業所を指定してください" : Exit Sub
            If b日付なし Then ErrMsg = "開始日を指定してください" : Exit Sub
        Else
            If b事業所未入力 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If b日付なし Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
        End If
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        Me.サービスコード = ""
        Me.サービスコード名称 = If(is30日超過, "30日超", "")
        Me.サービス単位数 = 0
        For i As Integer = 1 To 31
            If iサービス日List(i) Then Set日付(iプランまたは実績, i, 1, "")
        Next
        For Each c As String In Split(処遇改善加算コードリスト.GetInstance.make処遇改善加算コードリスト(iサービス種類_番号, i対象年月), vbCr)
            If "" <> c Then _Addオプション_サービスコード(c)
        Next
    End Sub

    ''' <summary>An add-on of the row: listed as its option and set on every service day, when on and its code is known.</summary>
    Protected Sub s_Set加算日(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス日List As Boolean(), ByVal is算定 As Boolean, ByVal iコード As String)
        If Not is算定 OrElse "" = iコード & "" Then Return
        _Addオプション_サービスコード(iコード)
        For i As Integer = 1 To 31
            If iサービス日List(i) Then Set日付(iプランまたは実績, i, 1, iコード)
        Next
    End Sub
End Class
