' Builds one aggregate record (record type "10") of a billing transmission file and writes it out
' as one text line. The constructor fixes the form type and flags and sets the exchange
' identifier. Set請求_集計データから then fills the fields from the user's billing data and one
' per-service-type summary. エラーチェック validates the filled fields into an error list read through
' エラー情報, and Get伝送出力データ formats them. Set請求_集計データから must run before エラーチェック, because it stores the
' clamped service start and stop dates that the period check reads.
Imports FCLib

Public Class c伝送データ_10_集計情報

    Public 項番01_交換情報識別番号 As String
    ''' <summary>
    ''' Record type code written as the second quoted field of the output line; nothing in this
    ''' class changes it from "10".
    ''' </summary>
    Public 項番02_レコード種別コード As String = "10"
    Public 項番03_サービス提供年月 As Integer
    Public 項番04_事業所番号 As String
    Public 項番05_保険者番号 As String
    Public 項番06_被保険者番号 As String
    Public 項番07_サービス種類コード As String
    Public 項番08_サービス実日数 As Integer
    '2.特定(介護予防)福祉用具購入費等が存在する場合は、'00'となる。ただし、様式第六、様式第六の二短期入所サービス区分 は任意の値とする。 
    Public 項番09_計画単位数 As Integer
    Public 項番10_限度額管理対象単位数 As Integer
    Public 項番11_限度額管理対象外単位数 As Integer
    ''' <summary>
    ''' Neither short-stay day field is assigned in this class. Both are output verbatim without
    ''' numeric formatting, so a caller that sets them must supply the final two-character text.
    ''' </summary>
    Public 項番12_短期入所計画日数 As String = "00"
    Public 項番13_短期入所実日数 As String = "00"
    Public 項番14_保険_単位数合計 As Integer

    '2.特定(介護予防)福祉用具購入費等が存在する場合は、'00000000'となる。
    '3.限度額管理対象外サービスのみ(限度額管理対象単位数項目に'00000000'が設定される場合)は、限度額管理対象外単位数項目以外の単位数項目も、'00000000'となる。
    '4.様式第六、様式第六の二短期入所サービス区分については、以下の通り
    ' 等、様式第六、様式第六の二短期入所サービス区分の場合、限度額管理対象外単位数項目には、限度額管理対象外の費用の額を１単位当たりの単価で除して得た単位数を設定する。
    Public 項番15_保険_単位数単価 As Integer
    Public 項番16_保険_請求額 As Integer
    Public 項番17_保険_利用者負担額 As Integer
    Public 項番18_公費1_単位数合計 As Integer
    Public 項番19_公費1_請求額 As Integer
    Public 項番20_公費1_本人負担額 As Integer
    Public 項番21_公費2_単位数合計 As Integer
    Public 項番22_公費2_請求額 As Integer
    Public 項番23_公費2_本人負担額 As Integer
    Public 項番24_公費3_単位数合計 As Integer
    Public 項番25_公費3_請求額 As Integer
    Public 項番26_公費3_本人負担額 As Integer

    Public 項番27_保険分出来高医療費単位数合計 As Integer
    Public 項番28_保険分出来高医療費請求額 As Integer
    Public 項番29_保険分出来高医療費利用者負担額 As Integer
    Public 項番30_公費1分出来高医療費単位数合計 As Integer
    Public 項番31_公費1分出来高医療費請求額 As Integer
    Public 項番32_公費1分出来高医療費本人負担額 As Integer
    Public 項番33_公費2分出来高医療費単位数合計 As Integer
    Public 項番34_公費2分出来高医療費請求額 As Integer
    Public 項番35_公費2分出来高医療費本人負担額 As Integer
    Public 項番36_公費3分出来高医療費単位数合計 As Integer
    Public 項番37_公費3分出来高医療費請求額 As Integer
    Public 項番38_公費3分出来高医療費本人負担額 As Integer

    '(1)国保連請求データに係るチェック
    Private mエラー情報 As New List(Of String)
    ''' <summary>
    ''' Returns an empty string for any index outside the list instead of throwing. Every stored
    ''' message starts with the "【集計情報】" prefix, so an empty result reliably means there are no more
    ''' errors.
    ''' </summary>
    Public Function エラー情報(Index As Integer) As String
        If 0 <= Index AndAlso Index < mエラー情報.Count Then
            Return mエラー情報(Index)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Set once by the constructor. Both methods below branch on these form-type and short-stay
    ''' values.
    ''' </summary>
    Private m伝送様式_タイプ As FCLib.en.伝送様式_タイプ
    Private mIs様式第六_短期用 As Boolean
    Private mIs予防 As Boolean

    ''' <summary>
    ''' Field 01 is derived from the form type and all three flags. The special-facility flag is
    ''' used only for that call and is not kept.
    ''' </summary>
    Sub New(ByVal i伝送様式_タイプ As FCLib.en.伝送様式_タイプ, ByVal is予防 As Boolean, ByVal is様式第六_特定施設 As Boolean, ByVal is様式第六_短期 As Boolean)
        m伝送様式_タイプ = i伝送様式_タイプ
        mIs様式第六_短期用 = is様式第六_短期
        mIs予防 = is予防

        項番01_交換情報識別番号 = cV4_データ_様式_共通.Get交換識別番号(Me.m伝送様式_タイプ, is予防, is様式第六_特定施設, is様式第六_短期)
    End Sub

    Private a利用者氏名 As String

    ''' <summary>
    ''' Set by Set請求_集計データから and clamped to the billing month. エラーチェック reads them to compute the
    ''' usage period, so it needs Set請求_集計データから to have run first.
    ''' </summary>
    Private aサービス開始年月日 As DateTime
    Private aサービス中止年月日 As DateTime
    ''' <summary>
    ''' Fills fields 03 to 38 from the user's billing data and one service-type summary sd. Index 0
    ''' of sd's unit arrays is the insurance portion, and indices 1 to 7 feed the three
    ''' public-expense slots. It also writes a capped value back into sd.公費本人負担額(0), so the caller's
    ''' object is changed.
    ''' </summary>
    Public Sub Set請求_集計データから(ByVal i請求利用者データ As cV4_請求_利用者情報,
                            ByVal sd As cV4_請求_基本,
                            ByVal iサービス実日数List As Dictionary(Of String, Integer),
                            ByVal is有効な公費List() As Boolean, ByVal i基本情報の_保険給付率 As Integer)

        項番03_サービス提供年月 = FCLib.fc.d日付関係.西暦YM_Int(i請求利用者データ.請求年月_月初)
        項番04_事業所番号 = sd.事業所番号
        項番05_保険者番号 = i請求利用者データ.保険証情報.保険者番号
        項番06_被保険者番号 = i請求利用者データ.保険証情報.被保険者番号

        a利用者氏名 = i請求利用者データ.氏名
        aサービス開始年月日 = i請求利用者データ.サービス開始年月日
        ' A service start before the billing month is moved up to the first of that month. For
        ' example, a start in an earlier month becomes the billing month's first day.
        If aサービス開始年月日 < i請求利用者データ.請求年月_月初 Then
            aサービス開始年月日 = i請求利用者データ.請求年月_月初
        End If
        aサービス中止年月日 = i請求利用者データ.サービス終了年月日
        ' A null stop date becomes the billing month's last day, so the stored period is always
        ' closed.
        If mAdo.isNullDate(aサービス中止年月日) Then
            aサービス中止年月日 = i請求利用者データ.請求年月_月末
        End If

        項番07_サービス種類コード = sd.strサービス種類

        ' Service types 52 and 55 and the fc.特養版 type always report zero actual days. Any other
        ' type looks up its day count by string code, and a missing key gives 0.
        If fc.特養版_サービス種類 = sd.intサービス種類 OrElse 52 = sd.intサービス種類 Then
            項番08_サービス実日数 = 0
        ElseIf 55 = sd.intサービス種類 Then
            項番08_サービス実日数 = 0
        Else
            If iサービス実日数List.ContainsKey(sd.strサービス種類) Then
                項番08_サービス実日数 = iサービス実日数List(sd.strサービス種類)
            Else
                項番08_サービス実日数 = 0
            End If
        End If

        Dim 公費含む種類支給限度基準内単位数 As Integer = sd.公費含むサービス単位数_金額(0)
        If sd.公費含む種類支給限度基準内単位数(0) > 0 Then
            公費含む種類支給限度基準内単位数 = sd.公費含む種類支給限度基準内単位数(0)
        End If
        公費含む種類支給限度基準内単位数 -= sd.公費含む区分支給限度対象外_単位数(0)

        ' Each of the three public-expense totals adds indices 1 to 3 alone plus shared indices 4
        ' to 7. Index 4 counts toward slots 1 and 2, index 5 toward slots 1 and 3, index 6 toward
        ' slots 2 and 3, and index 7 toward all three. For example, with 100 units at index 4,
        ' slots 1 and 2 each get 100.
        Dim k_給付単位数 As Integer = sd.公費含む区分支給限度基準内単位数(0) + sd.公費含む区分支給限度対象外_単位数(0)
        Dim k_給付額 As Integer
        Dim k_公費1単位数 As Integer = sd.公費含む区分支給限度基準内単位数(1) + sd.公費含む区分支給限度対象外_単位数(1) + sd.公費含む区分支給限度基準内単位数(4) + sd.公費含む区分支給限度対象外_単位数(4) + sd.公費含む区分支給限度基準内単位数(5) + sd.公費含む区分支給限度対象外_単位数(5) + sd.公費含む区分支給限度基準内単位数(7) + sd.公費含む区分支給限度対象外_単位数(7)
        Dim k_公費2単位数 As Integer = sd.公費含む区分支給限度基準内単位数(2) + sd.公費含む区分支給限度対象外_単位数(2) + sd.公費含む区分支給限度基準内単位数(4) + sd.公費含む区分支給限度対象外_単位数(4) + sd.公費含む区分支給限度基準内単位数(6) + sd.公費含む区分支給限度対象外_単位数(6) + sd.公費含む区分支給限度基準内単位数(7) + sd.公費含む区分支給限度対象外_単位数(7)
        Dim k_公費3単位数 As Integer = sd.公費含む区分支給限度基準内単位数(3) + sd.公費含む区分支給限度対象外_単位数(3) + sd.公費含む区分支給限度基準内単位数(5) + sd.公費含む区分支給限度対象外_単位数(5) + sd.公費含む区分支給限度基準内単位数(6) + sd.公費含む区分支給限度対象外_単位数(6) + sd.公費含む区分支給限度基準内単位数(7) + sd.公費含む区分支給限度対象外_単位数(7)

        項番09_計画単位数 = 0
        項番10_限度額管理対象単位数 = 0
        項番11_限度額管理対象外単位数 = 0

        ' For these service types, fields 09 to 11 stay zero. A short-stay form that is not
        ' flagged for short-stay also zeroes field 08. Otherwise field 09 takes the in-limit
        ' units. Field 10 takes service units minus out-of-limit units, or the type limit units
        ' minus out-of-limit units when the type limit is positive. Field 11 takes the
        ' out-of-limit units.
        If 31 = sd.intサービス種類 OrElse _
            34 = sd.intサービス種類 OrElse _
            fc.特養版_サービス種類 = sd.intサービス種類 OrElse _
            52 = sd.intサービス種類 OrElse _
            55 = sd.intサービス種類 Then

            項番09_計画単位数 = 0
            項番10_限度額管理対象単位数 = 0
            項番11_限度額管理対象外単位数 = 0

        ElseIf m伝送様式_タイプ = en.伝送様式_タイプ.様式第六_短期 AndAlso mIs様式第六_短期用 = False Then

            項番08_サービス実日数 = 0
            項番09_計画単位数 = 0
            項番10_限度額管理対象単位数 = 0
            項番11_限度額管理対象外単位数 = 0

        Else

            項番09_計画単位数 = sd.公費含む区分支給限度基準内単位数(0) '項番９　計画単位数

            項番10_限度額管理対象単位数 = sd.公費含むサービス単位数_金額(0) - sd.公費含む区分支給限度対象外_単位数(0)

            '介護予防の場合
            If sd.公費含む種類支給限度基準内単位数(0) > 0 Then
                項番10_限度額管理対象単位数 = sd.公費含む種類支給限度基準内単位数(0) - sd.公費含む区分支給限度対象外_単位数(0)
            End If

            項番11_限度額管理対象外単位数 = sd.公費含む区分支給限度対象外_単位数(0)


        End If

        項番14_保険_単位数合計 = k_給付単位数
        項番15_保険_単位数単価 = sd.単位数単価
        ' The insurance claim (field 16) is taken directly from sd, not recomputed from units and
        ' unit price.
        k_給付額 = sd.保険給付額
        項番16_保険_請求額 = k_給付額
        ' Worked example: a user burden of 1000 minus public claims of 300+0+0 gives 700. If the
        ' benefit rate is positive and the first public self-burden is 900, that burden is capped
        ' at 700 and written back into sd. The sum of all self-burdens is then subtracted
        ' (700-700=0), and any negative result is clamped to 0.
        Dim 項目17For給付情報利用者負担上限額_負担額 As Integer = Math.Max(0, sd.利用者負担額_保険対象分 - (sd.公費請求額(0) + sd.公費請求額(1) + sd.公費請求額(2)))
        If 0.0 < sd.保険給付率 AndAlso 0 < sd.公費本人負担額(0) Then
            If 項目17For給付情報利用者負担上限額_負担額 < sd.公費本人負担額(0) Then
                sd.公費本人負担額(0) = 項目17For給付情報利用者負担上限額_負担額
            End If
        End If
        項目17For給付情報利用者負担上限額_負担額 -= sd.公費本人負担額.Sum
        If 項目17For給付情報利用者負担上限額_負担額 < 0 Then 項目17For給付情報利用者負担上限額_負担額 = 0

        項番17_保険_利用者負担額 = 項目17For給付情報利用者負担上限額_負担額
        Dim k_公費有効フラグList() As Boolean
        ' The flags are copied so the left shifts below do not alter the caller's array. Indices 0
        ' to 2 are read, so the input needs at least three elements.
        ReDim k_公費有効フラグList(is有効な公費List.Length - 1)
        Array.Copy(is有効な公費List, k_公費有効フラグList, k_公費有効フラグList.Length)

        Dim 出来高医療費の単位数 As Integer()
        Dim 出来高医療費の請求額 As Integer()
        Dim 出来高医療費の自己負担額 As Integer()

        出来高医療費の単位数 = New Integer(2) {k_公費1単位数, k_公費2単位数, k_公費3単位数}
        出来高医療費の請求額 = New Integer(2) {sd.公費請求額(0), sd.公費請求額(1), sd.公費請求額(2)}
        出来高医療費の自己負担額 = New Integer(2) {sd.公費本人負担額(0), sd.公費本人負担額(1), sd.公費本人負担額(2)}

        '再度有効公費チェック
        If k_公費有効フラグList(0) = False Then

            ' When slot 1 is invalid, slots 2 and 3 move left one place and the last slot is
            ' cleared. Units, claims and self-burdens move together with their flags.
            k_公費有効フラグList(0) = k_公費有効フラグList(1)
            k_公費有効フラグList(1) = k_公費有効フラグList(2)
            k_公費有効フラグList(2) = False

            出来高医療費の単位数(0) = 出来高医療費の単位数(1)
            出来高医療費の単位数(1) = 出来高医療費の単位数(2)
            出来高医療費の単位数(2) = 0

            出来高医療費の請求額(0) = 出来高医療費の請求額(1)
            出来高医療費の請求額(1) = 出来高医療費の請求額(2)
            出来高医療費の請求額(2) = 0

            出来高医療費の自己負担額(0) = 出来高医療費の自己負担額(1)
            出来高医療費の自己負担額(1) = 出来高医療費の自己負担額(2)
            出来高医療費の自己負担額(2) = 0

        End If

        ' A second identical pass handles two leading invalid slots. For flags F,F,T, the first
        ' pass gives F,T,F and this pass gives T,F,F, so the third slot's amounts end up in slot
        ' 1.
        If k_公費有効フラグList(0) = False Then

            k_公費有効フラグList(0) = k_公費有効フラグList(1)
            k_公費有効フラグList(1) = k_公費有効フラグList(2)
            k_公費有効フラグList(2) = False

            出来高医療費の単位数(0) = 出来高医療費の単位数(1)
            出来高医療費の単位数(1) = 出来高医療費の単位数(2)
            出来高医療費の単位数(2) = 0

            出来高医療費の請求額(0) = 出来高医療費の請求額(1)
            出来高医療費の請求額(1) = 出来高医療費の請求額(2)
            出来高医療費の請求額(2) = 0

            出来高医療費の自己負担額(0) = 出来高医療費の自己負担額(1)
            出来高医療費の自己負担額(1) = 出来高医療費の自己負担額(2)
            出来高医療費の自己負担額(2) = 0

        End If

        ' An invalid middle slot is closed by moving slot 3 into it; the flags are not updated
        ' here. For flags T,F,T, the third slot's amounts are output as public expense 2.
        If k_公費有効フラグList(1) = False Then

            出来高医療費の単位数(1) = 出来高医療費の単位数(2)
            出来高医療費の単位数(2) = 0

            出来高医療費の請求額(1) = 出来高医療費の請求額(2)
            出来高医療費の請求額(2) = 0

            出来高医療費の自己負担額(1) = 出来高医療費の自己負担額(2)
            出来高医療費の自己負担額(2) = 0

        End If

        項番18_公費1_単位数合計 = 出来高医療費の単位数(0)
        項番19_公費1_請求額 = 出来高医療費の請求額(0)
        項番20_公費1_本人負担額 = 出来高医療費の自己負担額(0)

        項番21_公費2_単位数合計 = 出来高医療費の単位数(1)
        項番22_公費2_請求額 = 出来高医療費の請求額(1)
        項番23_公費2_本人負担額 = 出来高医療費の自己負担額(1)

        項番24_公費3_単位数合計 = 出来高医療費の単位数(2)
        項番25_公費3_請求額 = 出来高医療費の請求額(2)
        項番26_公費3_本人負担額 = 出来高医療費の自己負担額(2)

        Dim k_特別療養費List As New List(Of cデータ_特別療養費)
        For Each k_item As cデータ_特別療養費 In i請求利用者データ.DB特別療養費_リスト
            If k_item._pサービス種類 = sd.strサービス種類 Then
                k_特別療養費List.Add(k_item)
            End If
        Next

        ' Fields 27 to 38 come from the specific-treatment total row for this service type, when
        ' one exists. On a fresh instance they otherwise stay at their default of 0.
        Dim k_出来高医療費 As cデータ_特定治療 = i請求利用者データ.f_Find特定治療_合計行データ(sd.strサービス種類)

        If k_出来高医療費 IsNot Nothing Then
            項番27_保険分出来高医療費単位数合計 = k_出来高医療費._p合計_保険分_単位数X回数
            項番28_保険分出来高医療費請求額 = k_出来高医療費._p合計_保険分_請求額
            項番29_保険分出来高医療費利用者負担額 = k_出来高医療費._p合計_利用者負担額
            項番30_公費1分出来高医療費単位数合計 = k_出来高医療費._p合計_公費1_単位数X回数
            項番31_公費1分出来高医療費請求額 = k_出来高医療費._p合計_公費1_請求額
            項番32_公費1分出来高医療費本人負担額 = k_出来高医療費._p合計_公費1_本人負担額
            項番33_公費2分出来高医療費単位数合計 = k_出来高医療費._p合計_公費2_単位数X回数
            項番34_公費2分出来高医療費請求額 = k_出来高医療費._p合計_公費2_請求額
            項番35_公費2分出来高医療費本人負担額 = k_出来高医療費._p合計_公費2_本人負担額
            項番36_公費3分出来高医療費単位数合計 = k_出来高医療費._p合計_公費3_単位数X回数
            項番37_公費3分出来高医療費請求額 = k_出来高医療費._p合計_公費3_請求額
            項番38_公費3分出来高医療費本人負担額 = k_出来高医療費._p合計_公費3_本人負担額

        End If
        ' Special medical cost totals for the same service type are added on top, so each of
        ' fields 27 to 38 is the sum of both sources.
        Dim k_特別療養費 As cデータ_特別療養費 = i請求利用者データ.f_Find特別療養費_合計行データ(sd.strサービス種類)

        If k_特別療養費 IsNot Nothing Then
            項番27_保険分出来高医療費単位数合計 += k_特別療養費._p合計_保険分_単位数X回数
            項番28_保険分出来高医療費請求額 += k_特別療養費._p合計_保険分_請求額
            項番29_保険分出来高医療費利用者負担額 += k_特別療養費._p合計_利用者負担額

            項番30_公費1分出来高医療費単位数合計 += k_特別療養費._p合計_公費1_単位数X回数
            項番31_公費1分出来高医療費請求額 += k_特別療養費._p合計_公費1_請求額
            項番32_公費1分出来高医療費本人負担額 += k_特別療養費._p合計_公費1_本人負担額

            項番33_公費2分出来高医療費単位数合計 += k_特別療養費._p合計_公費2_単位数X回数
            項番34_公費2分出来高医療費請求額 += k_特別療養費._p合計_公費2_請求額
            項番35_公費2分出来高医療費本人負担額 += k_特別療養費._p合計_公費2_本人負担額

            項番36_公費3分出来高医療費単位数合計 += k_特別療養費._p合計_公費3_単位数X回数
            項番37_公費3分出来高医療費請求額 += k_特別療養費._p合計_公費3_請求額
            項番38_公費3分出来高医療費本人負担額 += k_特別療養費._p合計_公費3_本人負担額

        End If

    End Sub
    ''' <summary>
    ''' Replaces the error list on every call, so repeated calls do not accumulate messages. Each
    ''' failed check appends one message and the method continues, so several errors can be reported
    ''' at once.
    ''' </summary>
    Public Sub エラーチェック()
        mエラー情報 = New List(Of String)

        Dim エラーMsg As String = "【集計情報】"

        If "" = 項番01_交換情報識別番号 Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF")) 'レコードの取り違え
        End If

        Dim k_項番07_サービス種類コード As String = 項番07_サービス種類コード

        ' The service type code must appear in the cached list of service type codes; an empty or
        ' unknown code is reported.
        If Not mCashManager.mServiceSyuruiCode.Contains(k_項番07_サービス種類コード) Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & k_項番07_サービス種類コード) '項番07

        End If

        If 0 = 項番03_サービス提供年月 Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定") '項番03
        End If

        '項番04
        If "" = 項番04_事業所番号 Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        End If


        ' The insurer number must be exactly 6 characters. The output then prefixes "00" to it.
        If "" = 項番05_保険者番号 OrElse Not 6 = Len(項番05_保険者番号) Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番05_保険者番号) '項番05
        End If

        ' The insured person number must be exactly 10 characters; an empty value fails the same
        ' check.
        If "" = 項番06_被保険者番号 OrElse Not 10 = Len(項番06_被保険者番号) Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番06_被保険者番号) '項番06
        End If

        ' Forms 7 and 8 skip both the actual-days check and the usage-period check.
        If m伝送様式_タイプ = en.伝送様式_タイプ.様式第七 OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第八 Then

        Else
            ' Zero actual days is reported for every form except the short-stay form 6.
            If 0 = 項番08_サービス実日数 AndAlso m伝送様式_タイプ <> en.伝送様式_タイプ.様式第六_短期 Then
                If m伝送様式_タイプ = en.伝送様式_タイプ.様式第六_短期 AndAlso mIs様式第六_短期用 = False Then
                Else
                    mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TM")) 'サービス提供実日数・提供回数が未設定 2019/5/24チェック
                End If
            End If

            ' The usage period is the overlap of the service month with the stored start and stop
            ' dates. For example, a start on the 10th with no stop in a 30-day month gives 30-10+1
            ' = 21 days. Only form 6-2 compares the actual days against this period.
            If m伝送様式_タイプ = en.伝送様式_タイプ.様式第六の二 _
                   OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第四 _
                   OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第六 _
               Then

                Dim サービス年月末, サービス年月初 As DateTime

                サービス年月初 = fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月)

                Dim サービス開始年月日2 As DateTime = サービス年月初
                If サービス開始年月日2 < aサービス開始年月日 Then
                    サービス開始年月日2 = aサービス開始年月日
                End If

                サービス年月末 = fc.d日付関係.西暦YM_Int2Date月末(項番03_サービス提供年月)

                Dim サービス中止年月日2 As DateTime = サービス年月末
                If aサービス中止年月日 < サービス中止年月日2 Then
                    サービス中止年月日2 = aサービス中止年月日
                End If

                ' Both ends are inclusive, hence the +1; a period that starts and stops on the
                ' same day counts as 1.
                Dim 利用期間日数 As Integer
                利用期間日数 = fc.d日付関係.日付D_Int(サービス中止年月日2) - fc.d日付関係.日付D_Int(サービス開始年月日2) + 1

                If m伝送様式_タイプ = en.伝送様式_タイプ.様式第六の二 AndAlso 項番08_サービス実日数 > 利用期間日数 Then
                    '日割り対象者の場合の日割り日数を越える場合
                    mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E2") & " 実日数：" & 項番08_サービス実日数)
                End If
            End If
        End If '←様式８or7

        ' A zero insurance unit total is reported whatever the form type.
        If 0 = 項番14_保険_単位数合計 Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TE")) 'サービス提供による費用が未設定
        End If

        '計画単位数エラーは、地域区分に該当する大規模・上乗せ・横だしを除いた単位数が入っていて
        '項番014が入っている場合でなければエラー
        If m伝送様式_タイプ = en.伝送様式_タイプ.様式第七 OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第八 Then

        Else

            ' Unit checks are skipped for the short-stay form, and also while the service
            ' certificate is printing with the 10割 burden setting on.
            If m伝送様式_タイプ <> en.伝送様式_タイプ.様式第六_短期 Then

                'ie　まとめの場合などは、チェックをしない。

                If PropRes.IsDlgサービス提供証明書_印刷中 AndAlso PropIni.サービス提供証明書印刷_利用者負担10割 Then
                Else

                    ' Service types 31 and 34 are exempt because the set step leaves fields 09 and
                    ' 10 at zero for them.
                    If 0 = 項番09_計画単位数 AndAlso 0 = 項番10_限度額管理対象単位数 AndAlso
                    "31" <> k_項番07_サービス種類コード AndAlso
                    "34" <> k_項番07_サービス種類コード Then
                        mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TL")) ' 計画単位数または限度額管理対象単位数が未設定
                    End If

                    '必須ではない
                    If 項番14_保険_単位数合計 <> Math.Min(項番09_計画単位数 + 項番11_限度額管理対象外単位数,
                                                             項番10_限度額管理対象単位数 + 項番11_限度額管理対象外単位数) Then
                        ' The unit total must equal the smaller of planned+out-of-limit and
                        ' limit-managed+out-of-limit. For example, with 09=500, 10=450 and 11=20,
                        ' the total must be 470.
                        mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 給付単位数が、計画単位数または限度額管理対象単位数のいずれか少ないほうの単位数でない") '給付単位数が計画単位数か限度額管理対象単位数のいづれか少ないほうを超える
                    End If

                End If
            End If
        End If

        ' Reports the record when the insurance claim, the user burden and both public-expense-1
        ' amounts are all zero. Public slots 2 and 3 are not considered.
        If 0 = 項番16_保険_請求額 AndAlso 0 = 項番17_保険_利用者負担額 _
            AndAlso 0 = 項番19_公費1_請求額 AndAlso 0 = 項番20_公費1_本人負担額 Then
            mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険請求額・利用者負担額・公費請求額・公費本人負担額のいずれも「０」")
            '国保請求時点でエラーになっている。
        End If

        ' For insured numbers beginning with "H", any positive insurance claim is reported, and so
        ' is a public-1 claim plus self-burden of zero. Both checks are skipped while the
        ' certificate dialog is printing.
        If "H" = Mid(項番06_被保険者番号, 1, 1) Then
            If False = PropRes.IsDlgサービス提供証明書_印刷中 Then
                If 0 < 項番16_保険_請求額 Then
                    mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T5") & " 保険請求額：" & 項番16_保険_請求額)
                End If
                If 0 = 項番19_公費1_請求額 + 項番20_公費1_本人負担額 Then
                    mエラー情報.Add(エラーMsg & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T8") & " 公費1請求額：" & 項番19_公費1_請求額)
                    '様式２の項番034が必須項目である場合に設定されていない
                    '　様式１の項番030の値が1～4のいずれかに該当し、様式２の項番033、項番46、項番58(様式１の項番046、項番090、項番134の値がいずれも2～4)
                    '　及び項番070が全て空欄で、かつ様式第２の項番034が空欄の場合（公費を使用しているのに公費の請求情報がない場合）
                End If
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' Produces the record line with an empty placeholder {0} prefix. Fields 01 to 07 are
    ''' double-quoted and the numeric fields are unquoted. Format pads to a fixed minimum width with
    ''' leading zeros but does not truncate a larger value, so an oversized amount widens its
    ''' column.
    ''' </summary>
    Public Function Get伝送出力データ() As String
        Dim s As String

        ' Thirty-eight output fields follow the prefix, numbered in the same order as the 項番
        ' fields passed below.
        Dim sFormat As String = "{0}""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",{8},{9},{10},{11},{12},{13},{14},{15},{16},{17},{18},{19},{20},{21},{22},{23},{24},{25},{26},{27},{28},{29},{30},{31},{32},{33},{34},{35},{36},{37},{38}"

        s = String.Format(sFormat, "",
                          項番01_交換情報識別番号,
                          項番02_レコード種別コード,
                          項番03_サービス提供年月,
                          項番04_事業所番号,
                          "00" & 項番05_保険者番号,
                          項番06_被保険者番号,
                          項番07_サービス種類コード,
                          Format(項番08_サービス実日数, "00"),
                          Format(項番09_計画単位数, "000000"),
                          Format(項番10_限度額管理対象単位数, "000000"),
                          Format(項番11_限度額管理対象外単位数, "000000"),
                          項番12_短期入所計画日数,
                          項番13_短期入所実日数,
                          Format(項番14_保険_単位数合計, "00000000"),
                          Format(項番15_保険_単位数単価, "0000"),
                          Format(項番16_保険_請求額, "000000000"),
                          Format(項番17_保険_利用者負担額, "00000000"),
                          Format(項番18_公費1_単位数合計, "000000"),
                          Format(項番19_公費1_請求額, "000000000"),
                          Format(項番20_公費1_本人負担額, "000000"),
                          Format(項番21_公費2_単位数合計, "000000"),
                          Format(項番22_公費2_請求額, "000000000"),
                          Format(項番23_公費2_本人負担額, "000000"),
                          Format(項番24_公費3_単位数合計, "000000"),
                          Format(項番25_公費3_請求額, "000000000"),
                          Format(項番26_公費3_本人負担額, "000000"),
                          Format(項番27_保険分出来高医療費単位数合計, "00000000"),
                          Format(項番28_保険分出来高医療費請求額, "000000000"),
                          Format(項番29_保険分出来高医療費利用者負担額, "00000000"),
                          Format(項番30_公費1分出来高医療費単位数合計, "00000000"),
                          Format(項番31_公費1分出来高医療費請求額, "000000000"),
                          Format(項番32_公費1分出来高医療費本人負担額, "00000000"),
                          Format(項番33_公費2分出来高医療費単位数合計, "00000000"),
                          Format(項番34_公費2分出来高医療費請求額, "000000000"),
                          Format(項番35_公費2分出来高医療費本人負担額, "00000000"),
                          Format(項番36_公費3分出来高医療費単位数合計, "00000000"),
                          Format(項番37_公費3分出来高医療費請求額, "000000000"),
                          Format(項番38_公費3分出来高医療費本人負担額, "00000000")
                          )

        Return s

    End Function


End Class
