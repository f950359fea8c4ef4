Imports FCLib

''' <summary>
''' One line of the 特定入所者介護サービス費 (food and residence costs above the resident's burden limit) of a
''' month, made from the non-insurance rows (99) whose charge is an insurance target for food or residence.
''' The insured unit price is the lower of the charge and the standard cost of its kind. The standard costs
''' and the 59-item service codes are tariffs; only the multi-bed cost (840 since 2015-08, as
''' cデータ_登録_保険外サービス uses it) is in a file, so the others are 0 until they are put in (m上限単価) and the
''' service code is "" (the transmission record's check reports it).
''' </summary>
Public Class cV4_データ_特定入所者サービス費
    Public Shared ReadOnly m上限単価 As New Dictionary(Of cデータ_登録_保険外サービス.en居住費または食費_詳細, Integer) From {{cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室, 840}}
    Public Shared ReadOnly mサービスコード As New Dictionary(Of cデータ_登録_保険外サービス.en居住費または食費_詳細, String)

    Public サービスコード As String = ""
    Public 費用単価, 負担限度額, _p日数, _p公費日数, 費用額, 保険分請求額, 利用者負担額, 公費分負担額, 公費分本人負担額 As Integer
    Public 利用者請求書計算用_食費_居住費_施設単価 As Integer
    Public Is合計行 As Boolean

    Private Shared Function 上限(ByVal k As cデータ_登録_保険外サービス.en居住費または食費_詳細) As Integer
        Dim v As Integer = 0
        m上限単価.TryGetValue(k, v)
        Return v
    End Function
    Public Shared ReadOnly Property _p保険請求_上限単価_食費 As Integer
        Get
            Return 上限(cデータ_登録_保険外サービス.en居住費または食費_詳細.食事一日分)
        End Get
    End Property
    Public Shared ReadOnly Property _p保険請求_上限単価_ユニット型個室 As Integer
        Get
            Return 上限(cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室)
        End Get
    End Property
    Public Shared ReadOnly Property _p保険請求_上限単価_ユニット型準個室 As Integer
        Get
            Return 上限(cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室)
        End Get
    End Property
    Public Shared ReadOnly Property _p保険請求_上限単価_従来型個室 As Integer
        Get
            Return 上限(cデータ_登録_保険外サービス.en居住費または食費_詳細.個室)
        End Get
    End Property
    Public Shared ReadOnly Property _p保険請求_上限単価_多床室 As Integer
        Get
            Return 上限(cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室)
        End Get
    End Property

    Public ReadOnly Property 公費分合計から本人負担額を引いた公費請求額 As Integer
        Get
            Return 公費分負担額 - 公費分本人負担額
        End Get
    End Property

    ''' <summary>Tells when a multi-bed charge still carries the cost from before 2015-08 ("多床室" instead of "多床室201508").</summary>
    Public Shared Sub show平成27年8月_多床室基準費用額のチェック()
        For Each s As cデータ_登録_保険外サービス In mCashManager.mDicHokengaiService.Values
            If s.有効フラグ AndAlso s._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 AndAlso Not s._pIs多床室_201508以降 Then
                MsgBox("保険外サービス「" & s.課金名称 & "」の多床室は平成27年8月以降の基準費用額になっていません。", MsgBoxStyle.Information)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The lines of the month, then a total line (Is合計行) when there are any. The burden limit is the one of
    ''' the resident's 特定入所者 certificate (負担額減額 with its limits) valid in the month; without one nothing is
    ''' paid by insurance and no line is made.
    ''' </summary>
    Public Shared Function Make特定入所者リスト(ByVal i請求計算方法 As c画面_国保連or包括.en請求計算方法, ByVal i月単位情報 As cV4_請求_月単位情報, ByVal i別表リスト As List(Of cV4_請求_基本),
            ByVal i要介護リスト() As String, ByVal i公費リスト As List(Of c請求_公費情報), ByVal i提供証明書用公費リスト As List(Of c請求_公費情報),
            ByVal i負担額減額リスト As List(Of c請求_負担額減額), ByVal isH As Boolean, ByRef oエラー情報 As String) As List(Of cV4_データ_特定入所者サービス費)
        Dim ret As New List(Of cV4_データ_特定入所者サービス費)
        oエラー情報 = ""
        Dim 月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(i月単位情報.対象年月)
        Dim 認定 As c請求_負担額減額 = If(i負担額減額リスト, New List(Of c請求_負担額減額)).FirstOrDefault(Function(g) 0 < g.食費_負担限度額 + g.従来型個室_負担限度額 + g.多床室_負担限度額 + g.ユニット型個室_負担限度額 + g.ユニット型準個室_負担限度額 AndAlso g.有効期間_開始 <= fc.d日付関係.月末(月初) AndAlso (mAdo.isNullDate(g.有効期間_終了) OrElse 月初 <= g.有効期間_終了))
        If 認定 Is Nothing Then Return ret
        Dim 合計 As New cV4_データ_特定入所者サービス費 With {.Is合計行 = True}
        For Each 行 As cV4_請求_基本 In i別表リスト
            If Not 行.Is保険外サービス OrElse Not 行.Is明細行 Then Continue For
            Dim s As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(行.保険外コード)
            Dim k As cデータ_登録_保険外サービス.en居住費または食費_詳細 = s._p介護保険の対象_詳細
            If k = cデータ_登録_保険外サービス.en居住費または食費_詳細.対象外 Then Continue For
            Dim 限度 As Integer
            Select Case k
                Case cデータ_登録_保険外サービス.en居住費または食費_詳細.個室 : 限度 = 認定.従来型個室_負担限度額
                Case cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 : 限度 = 認定.多床室_負担限度額
                Case cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室 : 限度 = 認定.ユニット型個室_負担限度額
                Case cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室 : 限度 = 認定.ユニット型準個室_負担限度額
                Case Else : 限度 = 認定.食費_負担限度額 : k = cデータ_登録_保険外サービス.en居住費または食費_詳細.食事一日分
            End Select
            Dim d As New cV4_データ_特定入所者サービス費
            d.サービスコード = If(mサービスコード.ContainsKey(k), mサービスコード(k), "")
            d.利用者請求書計算用_食費_居住費_施設単価 = s.金額
            d.費用単価 = s.特定入所者情報を考慮後の金額
            d.負担限度額 = Math.Min(限度, d.費用単価)
            d._p日数 = 行.実績_実回数
            d.費用額 = d.費用単価 * d._p日数
            d.利用者負担額 = d.負担限度額 * d._p日数
            d.保険分請求額 = d.費用額 - d.利用者負担額
            If d.費用額 = 0 Then oエラー情報 &= s.課金名称 & "：保険請求の単価がありません。" & vbCrLf
            ret.Add(d)
            合計.費用額 += d.費用額 : 合計.保険分請求額 += d.保険分請求額 : 合計.利用者負担額 += d.利用者負担額
        Next
        If 0 < ret.Count Then ret.Add(合計)
        Return ret
    End Function
End Class
