' Builds and previews five statistics reports: usage grouped by insurer number, by age band and by
' length of stay, a list of admissions and discharges, and counts of admissions and discharges by
' situation. Each button opens a condition dialog and reads its Hashtable of conditions. It then
' queries the database through the Get helpers and fills a DataTable with one row per group. Share
' (構成比) and year-on-year ratio (対前年比) are computed with Round, and DataViews over the table go to
' ActiveReports sections shown in one preview. The insurer and age reports share 集計用データ作成, which
' fills four per-user dictionary fields; the other three query directly. Wherever a previous year
' is used, it is the same dates moved back one year with DateAdd.
Imports FCLib
Imports FcReports
Imports GrapeCity.ActiveReports

Public Class d統計情報印刷

    ''' <summary>
    ''' Sets the five report button captions to 入所 wording or 入居 wording according to the edition
    ''' flags. When no flag matches, the designer captions stay as they are.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then
            BtnShichoson.Text = "市町村別利用状況表（入所・ショートステイ）"
            BtnNenrei.Text = "年齢階層別利用状況表（入所・ショートステイ）"
            BtnZaisho.Text = "在所期間別利用状況表（入所）"
            BtnNyutaishoIchiran.Text = "入退所者一覧表（入所）"
            BtnNyutaishoShukei.Text = "入退所者数集計表（入所）"
        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then
            BtnShichoson.Text = "市町村別利用状況表（入居・ショートステイ）"
            BtnNenrei.Text = "年齢階層別利用状況表（入居・ショートステイ）"
            BtnZaisho.Text = "在所期間別利用状況表（入居）"
            BtnNyutaishoIchiran.Text = "入退居者一覧表（入居）"
            BtnNyutaishoShukei.Text = "入退居者数集計表（入居）"
        End If
        ' Get実績データ reads lst入所サービス(0), so the service lists must be filled before any report
        ' button runs. With no matching edition flag the residential list stays empty and that
        ' index throws.
        Setサービス種類コード()
    End Sub

    ''' <summary>
    ''' Rounds half away from zero at digit decimal places by scaling with 10^digit and flooring
    ''' (positive) or ceiling (otherwise) through Double, so results carry Double precision.
    ''' Example: Round(2/3, 3) gives Floor(666.67 + 0.5) / 1000 = 0.667, and Round(-1.2345, 3) gives
    ''' Ceiling(-1234.5 - 0.5) / 1000 = -1.235. Zero takes the second branch, and Ceiling(-0.5)
    ''' keeps it 0. Every 構成比 and 対前年比 in these reports passes through here with digit 3.
    ''' </summary>
    Public Shared Function Round(ByVal value As Decimal, ByVal digit As Integer) As Decimal
        Dim m As Double = Math.Pow(10, digit)
        If 0 < value Then
            Return CDec(Math.Floor(CDbl(value) * m + 0.5) / m)
        Else
            Return CDec(Math.Ceiling(CDbl(value) * m - 0.5) / m)
        End If
    End Function


    ''' <summary>
    ''' One band of an age or stay-length table. 最小値 and 最大値 are inclusive bounds in months, built
    ''' by 階層データ作成 as years times 12, and the open top band ends at 99999. 名称 is the label printed
    ''' for the band.
    ''' </summary>
    Public Structure D階層
        Public 最小値 As Long
        Public 最大値 As Long
        Public 名称 As String
    End Structure

    ''' <summary>
    ''' Dictionary key that finds a band's DataRow. As a structure it compares by its two bounds, so
    ''' distinct bands map to distinct rows, and the same bounds can repeat only across separate
    ''' dictionaries.
    ''' </summary>
    Public Structure Key階層
        Public 最小値 As Long
        Public 最大値 As Long
    End Structure

    ''' <summary>
    ''' Values 1 and 2 equal the loop counter n in the insurer and age handlers, which write n into
    ''' the データ区分 column. The report views filter on these enum values, so renumbering one side
    ''' alone would empty the printed sections. The summary table also reuses 入所 as 入退所区分 1.
    ''' </summary>
    Private Enum データ区分
        入所 = 1
        短期入所 = 2
    End Enum

    ''' <summary>
    ''' Codes match the leading digit of the stored text, for example "1.居宅", as Get入所前状況キー maps
    ''' them. They become 状況コード in the summary table, which is sorted on that column, so the values
    ''' also fix the print order.
    ''' </summary>
    Private Enum 入所前状況コード

        居宅 = 1
        医療機関入院 = 2
        介護老人福祉施設 = 3
        介護老人保健施設 = 4
        介護療養型医療施設 = 5
        認知症対応型共同生活介護 = 6
        特定施設入居者生活介護 = 7
        その他 = 8
        介護医療院 = 9
    End Enum

    ''' <summary>
    ''' Sub-codes split 居宅 by household type. 合計 = 99 marks the 居宅 total row, so sorting by 状況サブコード
    ''' puts it after the three household rows. Every situation other than 居宅 uses sub-code 0.
    ''' </summary>
    Private Enum 入所前状況サブコード
        ひとり暮らし = 1
        夫婦のみ世帯 = 2
        その他家族と同居など = 3
        合計 = 99
    End Enum

    ''' <summary>
    ''' Stages produced by Get負担段階. 第四段階 is also what 集計用データ作成 gives a user with no burden
    ''' certificate valid on the reference date.
    ''' </summary>
    Private Enum 負担段階
        第一段階 = 1
        第二段階 = 2
        第三段階 = 3
        第四段階 = 4
    End Enum

    ''' <summary>
    ''' Codes match the leading digit of the stored 退所後の状況 text. There is no 2. Get退所後状況キー maps any
    ''' text not listed here, one starting with 2 included, to 0, and no summary row has that code,
    ''' so such discharges are not counted.
    ''' </summary>
    Private Enum 退所後状況コード
        居宅 = 1
        医療機関入院 = 3
        死亡 = 4
        その他 = 5
        介護老人福祉施設入所 = 6
        介護老人保健施設入所 = 7
        介護療養型医療施設入院 = 8
        介護医療院入所 = 9
    End Enum

    ''' <summary>
    ''' Holds, for the current and the previous year, each group's count (人数), sum (合計), highest
    ''' (最高) and lowest (最低) of the month values, which are age or stay length. In the age table 最低
    ''' uses 0 to mean "not set yet". The stay-length table fills 最高 and 最低 only for 全体.
    ''' </summary>
    Public Class C統計情報データ
        Public 当年合計_男性 As Long
        Public 当年合計_女性 As Long
        Public 当年合計_要介護１ As Long
        Public 当年合計_要介護２ As Long
        Public 当年合計_要介護３ As Long
        Public 当年合計_要介護４ As Long
        Public 当年合計_要介護５ As Long
        Public 当年合計_要支援１ As Long
        Public 当年合計_要支援２ As Long
        Public 当年合計_自立 As Long
        Public 当年合計_全体 As Long
        Public 前年合計_男性 As Long
        Public 前年合計_女性 As Long
        Public 前年合計_要介護１ As Long
        Public 前年合計_要介護２ As Long
        Public 前年合計_要介護３ As Long
        Public 前年合計_要介護４ As Long
        Public 前年合計_要介護５ As Long
        Public 前年合計_要支援１ As Long
        Public 前年合計_要支援２ As Long
        Public 前年合計_自立 As Long
        Public 前年合計_全体 As Long

        ''' <summary>
        ''' In the age table, a person whose age fits no band is skipped before any field here is
        ''' touched. So 人数_全体 counts only banded people and is the divisor used for 構成比.
        ''' </summary>
        Public 当年人数_男性 As Integer
        Public 当年人数_女性 As Integer
        Public 当年人数_要介護１ As Integer
        Public 当年人数_要介護２ As Integer
        Public 当年人数_要介護３ As Integer
        Public 当年人数_要介護４ As Integer
        Public 当年人数_要介護５ As Integer
        Public 当年人数_要支援１ As Integer
        Public 当年人数_要支援２ As Integer
        Public 当年人数_自立 As Integer
        Public 当年人数_全体 As Integer
        Public 前年人数_男性 As Integer
        Public 前年人数_女性 As Integer
        Public 前年人数_要介護１ As Integer
        Public 前年人数_要介護２ As Integer
        Public 前年人数_要介護３ As Integer
        Public 前年人数_要介護４ As Integer
        Public 前年人数_要介護５ As Integer
        Public 前年人数_要支援１ As Integer
        Public 前年人数_要支援２ As Integer
        Public 前年人数_自立 As Integer
        Public 前年人数_全体 As Integer

        Public 当年最高_男性 As Long
        Public 当年最高_女性 As Long
        Public 当年最高_要介護１ As Long
        Public 当年最高_要介護２ As Long
        Public 当年最高_要介護３ As Long
        Public 当年最高_要介護４ As Long
        Public 当年最高_要介護５ As Long
        Public 当年最高_要支援１ As Long
        Public 当年最高_要支援２ As Long
        Public 当年最高_自立 As Long
        Public 当年最高_全体 As Long
        Public 前年最高_男性 As Long
        Public 前年最高_女性 As Long
        Public 前年最高_要介護１ As Long
        Public 前年最高_要介護２ As Long
        Public 前年最高_要介護３ As Long
        Public 前年最高_要介護４ As Long
        Public 前年最高_要介護５ As Long
        Public 前年最高_要支援１ As Long
        Public 前年最高_要支援２ As Long
        Public 前年最高_自立 As Long
        Public 前年最高_全体 As Long

        Public 当年最低_男性 As Long
        Public 当年最低_女性 As Long
        Public 当年最低_要介護１ As Long
        Public 当年最低_要介護２ As Long
        Public 当年最低_要介護３ As Long
        Public 当年最低_要介護４ As Long
        Public 当年最低_要介護５ As Long
        Public 当年最低_要支援１ As Long
        Public 当年最低_要支援２ As Long
        Public 当年最低_自立 As Long
        Public 当年最低_全体 As Long
        Public 前年最低_男性 As Long
        Public 前年最低_女性 As Long
        Public 前年最低_要介護１ As Long
        Public 前年最低_要介護２ As Long
        Public 前年最低_要介護３ As Long
        Public 前年最低_要介護４ As Long
        Public 前年最低_要介護５ As Long
        Public 前年最低_要支援１ As Long
        Public 前年最低_要支援２ As Long
        Public 前年最低_自立 As Long
        Public 前年最低_全体 As Long
    End Class

    ''' <summary>
    ''' Totals across all situation rows for one direction, admissions or discharges, for the period
    ''' and the previous year. 当年人数 is the 構成比 divisor for that direction's rows, and both objects
    ''' go to the summary report constructor.
    ''' </summary>
    Public Class c入退所者数集計表合計データ
        Public 当年人数 As Integer
        Public 前年人数 As Integer
        Public 男性人数 As Integer
        Public 女性人数 As Integer
        Public 要介護１人数 As Integer
        Public 要介護２人数 As Integer
        Public 要介護３人数 As Integer
        Public 要介護４人数 As Integer
        Public 要介護５人数 As Integer
        Public 要支援１人数 As Integer
        Public 要支援２人数 As Integer
        Public 自立人数 As Integer
    End Class

    ''' <summary>
    ''' Service-type codes that count as residential use (入所) and as short-stay use (短期入所).
    ''' Setサービス種類コード fills them once from the edition flags, and 集計用データ作成 uses them to route each
    ''' use record.
    ''' </summary>
    Private lst入所サービス As List(Of String)
    Private lst短期入所サービス As List(Of String)
    ''' <summary>
    ''' Per-user records keyed by FK_利用者 for the chosen period: current and previous year,
    ''' residential and short-stay. 集計用データ作成 replaces all four on each call, and the insurer and age
    ''' handlers read them right after calling it, so their contents belong to the latest report
    ''' run.
    ''' </summary>
    Private dc当年集計用データ As Dictionary(Of String, D集計)
    Private dc当年短期集計用データ As Dictionary(Of String, D集計)
    Private dc前年集計用データ As Dictionary(Of String, D集計)
    Private dc前年短期集計用データ As Dictionary(Of String, D集計)
    ''' <summary>
    ''' One unit of use for a user. It is either a residential stay, which carries an empty
    ''' schedule, or one month of short-stay schedule. サービス種類 decides which dictionary the user
    ''' lands in.
    ''' </summary>
    Private Structure D実績
        Friend FK_利用者 As String
        Friend 対象年月 As Integer
        Friend サービス種類 As String
        Friend スケジュール日付_リスト As String
        Friend 性別 As String
        Friend 生年月日 As DateTime
    End Structure

    ''' <summary>
    ''' A care insurance card valid on a reference date, with the insurer name joined in. 要介護状態区分等
    ''' supplies the care level counted in the reports.
    ''' </summary>
    Private Structure D被保険者証
        Friend FK_利用者 As String
        Friend 保険者番号 As String
        Friend 要介護状態区分等 As String
        Friend 認定の有効期間_開始 As DateTime
        Friend 認定の有効期間_終了 As DateTime
        Friend 保険者名 As String
    End Structure

    ''' <summary>
    ''' A stay active on a reference date. 入所日 gives the stay length, and 自立 is the fallback used by
    ''' the stay-length report when the user has no valid card.
    ''' </summary>
    Private Structure D入退所管理
        Friend FK_利用者 As String
        Friend 入所日 As Date
        Friend 性別 As String
        Friend 自立 As String
    End Structure

    ''' <summary>
    ''' An admission within the period. 要介護状態区分等 holds the care level from the card valid on the
    ''' admission day, or whatever the loader put there when no card matched.
    ''' </summary>
    Private Structure D入所
        Friend FK_利用者 As String
        Friend 氏名 As String
        Friend 入所日 As Date
        Friend 入所前の状況 As String
        Friend 世帯類型 As String
        Friend 性別 As String
        Friend 要介護状態区分等 As String
        Friend 自立 As String
    End Structure

    ''' <summary>
    ''' A discharge within the period. The care level is taken from the card valid on the discharge
    ''' day.
    ''' </summary>
    Private Structure D退所
        Friend FK_利用者 As String
        Friend 氏名 As String
        Friend 退所日 As Date
        Friend 退所後の状況 As String
        Friend 性別 As String
        Friend 要介護状態区分等 As String
        Friend 自立 As String
    End Structure

    ''' <summary>
    ''' A burden certificate. Only 特定負担限度額_食費 is read afterwards, by Get負担段階, and 有効期間_開始 decides
    ''' which certificate is kept per user.
    ''' </summary>
    Private Structure D介護保険負担額認定証
        Friend FK_利用者 As String
        Friend 有効期間_開始 As Date
        Friend 有効期間_終了 As Date
        Friend 特定負担限度額_食費 As Integer
    End Structure

    ''' <summary>
    ''' One counted user in the insurer and age tables. It holds the gender, the birth date, and the
    ''' card and burden stage that 集計用データ作成 resolved on the reference date.
    ''' </summary>
    Private Structure D集計
        Friend FK_利用者 As String
        Friend 性別 As String
        Friend 生年月日 As DateTime
        Friend 保険者番号 As String
        Friend 保険者名 As String
        Friend 要介護状態区分等 As String
        Friend 負担段階 As Integer
    End Structure

    ''' <summary>
    ''' Groups insurer-table rows by kind and insurer number. Structure keys compare by field
    ''' values, so each insurer gets one row per kind no matter how many users share it.
    ''' </summary>
    Private Structure Key市町村別利用状況表
        Friend データ区分 As Integer
        Friend 保険者番号 As String
    End Structure

    ''' <summary>
    ''' Fills both lists from the first edition flag that matches, checked in the order written. The
    ''' lists are recreated first, so calling again does not duplicate codes. With no matching flag
    ''' both lists stay empty.
    ''' </summary>
    Private Sub Setサービス種類コード()
        lst入所サービス = New List(Of String)
        lst短期入所サービス = New List(Of String)

        If fc.Is特養版 Then
            lst入所サービス.Add("51")
            lst入所サービス.Add("54")
            lst短期入所サービス.Add("21")
            lst短期入所サービス.Add("24")
        ElseIf fc.Is老健版 Then
            lst入所サービス.Add("52")
            lst入所サービス.Add("53")
            lst短期入所サービス.Add("22")
            lst短期入所サービス.Add("23")
            lst短期入所サービス.Add("25")
            lst短期入所サービス.Add("26")
        ElseIf fc.Is介護医療院版 Then
            lst入所サービス.Add("55")
            lst短期入所サービス.Add("2A")
            lst短期入所サービス.Add("2B")
        ElseIf m認証.Is認証_生活介護版_GH Then
            lst入所サービス.Add("32")
            lst入所サービス.Add("37")
            lst短期入所サービス.Add("38")
            lst短期入所サービス.Add("39")
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            lst入所サービス.Add("33")
            lst入所サービス.Add("35")
            lst入所サービス.Add("36")
            lst短期入所サービス.Add("27")
            lst短期入所サービス.Add("28")
        End If
    End Sub

    ''' <summary>
    ''' Collects per user one residential record for anyone whose stay overlaps 開始日..終了日. It also
    ''' collects one record for each monthly short-stay schedule in that month range. Residential
    ''' records get the first residential service code, so 集計用データ作成 can route every record by サービス種類
    ''' alone.
    ''' </summary>
    Private Function Get実績データ(ByVal 開始日 As Date, ByVal 終了日 As Date) As Dictionary(Of String, List(Of D実績))
        Dim ado As cAdo
        Dim sql As String
        Dim ret As Dictionary(Of String, List(Of D実績))
        Dim drec As D実績
        Dim list As List(Of D実績)

        ado = fc.AdoObj_Seq
        ret = New Dictionary(Of String, List(Of D実績))

        '入所者（その月暦月を超えて入所している人は当月の対象者とする）
        sql = String.Format("SELECT T.FK_利用者, T.氏名, T.入所日, T.退所日, M.性別, M.生年月日 " +
                            "FROM T_利用者情報_入退所管理 AS T " +
                            "INNER JOIN M_利用者_個人 AS M ON T.FK_利用者 = M.PK_利用者 " +
                            "WHERE (T.レコード削除情報 IS NULL) AND (M.レコード削除情報 IS NULL) " +
                            "AND (T.入所日 <= '{0}') AND (T.退所日 >= '{1}' OR T.退所日 IS NULL)", 終了日.ToString("yyyy/MM/dd"), 開始日.ToString("yyyy/MM/dd"))
        ' Dates go into the SQL as yyyy/MM/dd text. A stay qualifies if it starts by 終了日 and ends
        ' on or after 開始日, or has no end date.
        ado.GetRs(sql)
        While ado.EOF = False
            drec = New D実績
            drec.FK_利用者 = ado.GetString("FK_利用者")
            ' 対象年月 is 開始日's month as yyyyMM, so 2024-04-01 gives 202404. A residential record
            ' needs no schedule because it counts its user without a day check.
            drec.対象年月 = CInt(開始日.ToString("yyyyMM"))
            drec.サービス種類 = lst入所サービス(0)
            drec.スケジュール日付_リスト = ""
            drec.性別 = ado.GetString("性別")
            drec.生年月日 = ado.GetDate("生年月日")
            ' Only the first stay row per user is kept. One residential record is enough to count
            ' the user, so further overlapping stays add nothing.
            If ret.ContainsKey(drec.FK_利用者) = True Then
            Else
                list = New List(Of D実績)
                list.Add(drec)
                ret.Add(drec.FK_利用者, list)
            End If
            ado.MoveNext()
        End While

        '短期入所者（短期入所は２か月またがりの予定となっていることを確認済み）
        sql = String.Format("SELECT T.利用者名, T.FK_利用者, T.対象年月, T.サービス種類, T.スケジュール日付_リスト, M.性別, M.生年月日 " +
                            "FROM T_予定管理_提供票_月間 AS T " +
                            "INNER JOIN M_利用者_個人 AS M ON T.FK_利用者 = M.PK_利用者 " +
                            "WHERE (T.対象年月 >= {0} AND T.対象年月 <= {1}) AND (T.レコード削除情報 IS NULL) AND (M.レコード削除情報 IS NULL)", 開始日.ToString("yyyyMM"), 終了日.ToString("yyyyMM"))
        ' Month bounds are compared as integers, for example 202404 to 202503, so each end month
        ' is read whole even when 開始日 or 終了日 falls mid-month. 利用チェック narrows the result to actual
        ' days later.
        ado.GetRs(sql)
        While ado.EOF = False
            ' Service types are filtered here in code rather than in SQL. A user can end up with
            ' both residential and short-stay records in the same list.
            If lst短期入所サービス.Contains(ado.GetString("サービス種類")) = True Then
                drec = New D実績
                drec.FK_利用者 = ado.GetString("FK_利用者")
                drec.対象年月 = ado.GetInt("対象年月")
                drec.サービス種類 = ado.GetString("サービス種類")
                drec.スケジュール日付_リスト = ado.GetString("スケジュール日付_リスト")
                drec.性別 = ado.GetString("性別")
                drec.生年月日 = ado.GetDate("生年月日")
                ' Short-stay months are appended to the user's list, including a list already
                ' started by a residential record.
                If ret.ContainsKey(drec.FK_利用者) = True Then
                    ret(drec.FK_利用者).Add(drec)
                Else
                    list = New List(Of D実績)
                    list.Add(drec)
                    ret.Add(drec.FK_利用者, list)
                End If
            End If
            ado.MoveNext()
        End While

        Get実績データ = ret
    End Function

    ''' <summary>
    ''' Returns, per user, the card valid on 基準日 that is joined to an undeleted insurer record. The
    ''' query has no ORDER BY, so when several cards are valid the first row read wins. A user with
    ''' no card is absent, and callers then fall back to their defaults.
    ''' </summary>
    Private Function Get被保険者証(ByVal 基準日 As Date) As Dictionary(Of String, D被保険者証)
        Dim ado As cAdo
        Dim sql As String
        Dim ret As Dictionary(Of String, D被保険者証)
        Dim drec As D被保険者証

        ado = fc.AdoObj_Seq
        sql = String.Format("SELECT M.FK_利用者, M.保険者番号, M.要介護状態区分等, M.認定の有効期間_開始, M.認定の有効期間_終了, MH.保険者名 " +
                            "FROM M_利用者情報_被保険者証 AS M " +
                            "INNER JOIN M_登録情報_保険者 AS MH ON M.保険者番号 = MH.保険者番号 " +
                            "WHERE (M.レコード削除情報 IS NULL) " +
                            "AND (M.認定の有効期間_開始 <= '{0}') AND (M.認定の有効期間_終了 >= '{0}') " +
                            "AND (MH.レコード削除情報 IS NULL)", 基準日.ToString("yyyy/MM/dd"))
        ado.GetRs(sql)

        ret = New Dictionary(Of String, D被保険者証)
        While ado.EOF = False
            drec = New D被保険者証
            drec.FK_利用者 = ado.GetString("FK_利用者")
            drec.保険者番号 = ado.GetString("保険者番号")
            drec.要介護状態区分等 = ado.GetString("要介護状態区分等")
            drec.認定の有効期間_開始 = ado.GetDate("認定の有効期間_開始")
            drec.認定の有効期間_終了 = ado.GetDate("認定の有効期間_終了")
            drec.保険者名 = ado.GetString("保険者名")

            If ret.ContainsKey(drec.FK_利用者) = True Then
            Else
                ret.Add(drec.FK_利用者, drec)
            End If

            ado.MoveNext()
        End While

        Get被保険者証 = ret
    End Function

    ''' <summary>
    ''' Keeps per user the 4.特定入所者介護サービス費等 certificate valid on 基準日 with the latest 有効期間_開始.
    ''' Example: when certificates starting 2023-08-01 and 2024-04-01 are both valid, the 2024-04-01
    ''' one stays. On equal start dates the first row read stays, because the comparison is strict.
    ''' </summary>
    Private Function Get介護保険負担額認定証(ByVal 基準日 As Date) As Dictionary(Of String, D介護保険負担額認定証)
        Dim ado As cAdo
        Dim sql As String
        Dim ret As Dictionary(Of String, D介護保険負担額認定証)
        Dim drec, 登録済データ As D介護保険負担額認定証

        ado = fc.AdoObj_Seq
        sql = String.Format("SELECT FK_利用者, 有効期間_開始, 有効期間_終了, 特定負担限度額_食費 FROM T_利用者情報_負担額 " +
                            "WHERE (制度 = '4.特定入所者介護サービス費等') " +
                            "AND (レコード削除情報 IS NULL) " +
                            "AND (有効期間_開始 <= '{0}') AND (有効期間_終了 >= '{0}')", 基準日.ToString("yyyy/MM/dd"))
        ado.GetRs(sql)

        ret = New Dictionary(Of String, D介護保険負担額認定証)
        While ado.EOF = False
            drec = New D介護保険負担額認定証
            drec.FK_利用者 = ado.GetString("FK_利用者")
            drec.有効期間_開始 = ado.GetDate("有効期間_開始")
            drec.有効期間_終了 = ado.GetDate("有効期間_終了")
            drec.特定負担限度額_食費 = ado.GetInt("特定負担限度額_食費")

            If ret.ContainsKey(drec.FK_利用者) = True Then
                登録済データ = ret(drec.FK_利用者)
                If 登録済データ.有効期間_開始 < drec.有効期間_開始 Then
                    ret.Remove(drec.FK_利用者)
                    ret.Add(drec.FK_利用者, drec)
                End If
            Else
                ret.Add(drec.FK_利用者, drec)
            End If
            ado.MoveNext()
        End While

        Get介護保険負担額認定証 = ret
    End Function

    ''' <summary>
    ''' Lists every stay active on 基準日, meaning started on or before it and ending on or after it or
    ''' still open, with gender and 自立 from the personal record. It is a list rather than a
    ''' dictionary, so a user with two overlapping stays appears twice.
    ''' </summary>
    Private Function Get入退所管理(ByVal 基準日 As Date) As List(Of D入退所管理)
        Dim ado As cAdo
        Dim sql As String
        Dim ret As List(Of D入退所管理)
        Dim drec As D入退所管理

        ado = fc.AdoObj_Seq

        sql = String.Format("SELECT T.FK_利用者, T.入所日, M.性別, M.自立 " +
                            "FROM T_利用者情報_入退所管理 AS T " +
                            "INNER JOIN M_利用者_個人 AS M ON T.FK_利用者 = M.PK_利用者 " +
                            "WHERE (T.レコード削除情報 IS NULL) " +
                            "AND (T.入所日 <= '{0}') AND (T.退所日 >= '{0}' OR T.退所日 IS NULL) " +
                            "AND (M.レコード削除情報 IS NULL)", 基準日.ToString("yyyy/MM/dd"))
        ado.GetRs(sql)

        ret = New List(Of D入退所管理)
        While ado.EOF = False
            drec = New D入退所管理
            drec.FK_利用者 = ado.GetString("FK_利用者")
            drec.入所日 = ado.GetDate("入所日")
            drec.性別 = ado.GetString("性別")
            drec.自立 = ado.GetString("自立")
            ret.Add(drec)
            ado.MoveNext()
        End While
        Get入退所管理 = ret
    End Function
    ''' <summary>
    ''' Lists admissions dated within the period, with the care level from the card valid on the
    ''' admission day. A stay matching several cards yields one row per card. A stay matching none
    ''' reads an empty level from the LEFT JOIN.
    ''' </summary>
    Private Function Get入所データ(ByVal 開始日 As Date, ByVal 終了日 As Date) As List(Of D入所)
        Dim ado As cAdo
        Dim sql As String
        Dim ret As List(Of D入所)
        Dim drec As D入所

        ado = fc.AdoObj_Seq

        sql = String.Format("SELECT T.FK_利用者, T.氏名, T.入所日, T.入所前の状況, M.世帯類型, M.性別, M.自立, Q.要介護状態区分等 " +
                            "FROM T_利用者情報_入退所管理 AS T " +
                            "INNER JOIN M_利用者_個人 AS M ON T.FK_利用者 = M.PK_利用者 " +
                            "LEFT OUTER JOIN (SELECT FK_利用者, 要介護状態区分等, 認定の有効期間_開始, 認定の有効期間_終了 FROM M_利用者情報_被保険者証 WHERE (レコード削除情報 IS NULL)) AS Q ON T.FK_利用者 = Q.FK_利用者 AND T.入所日 >= Q.認定の有効期間_開始 AND T.入所日 <= Q.認定の有効期間_終了 " +
                            "WHERE(T.レコード削除情報 Is NULL) " +
                            "AND (T.入所日 >= '{0}') AND (T.入所日 <= '{1}') " +
                            "AND (M.レコード削除情報 IS NULL)", 開始日.ToString("yyyy/MM/dd"), 終了日.ToString("yyyy/MM/dd"))
        ado.GetRs(sql)

        ret = New List(Of D入所)
        While ado.EOF = False
            drec = New D入所
            drec.FK_利用者 = ado.GetString("FK_利用者")
            drec.氏名 = ado.GetString("氏名")
            drec.入所日 = ado.GetDate("入所日")
            drec.入所前の状況 = ado.GetString("入所前の状況")
            drec.世帯類型 = ado.GetString("世帯類型")
            drec.性別 = ado.GetString("性別")
            ' When the level reads empty, a user flagged 自立 = "1" shows as 自立. Otherwise the empty
            ' value is kept as read, so the list prints no care level.
            If (ado.GetString("要介護状態区分等").Equals("")) Then
                If ado.GetString("自立").Equals("1") Then
                    drec.要介護状態区分等 = "自立"
                Else
                    drec.要介護状態区分等 = ado.GetString("要介護状態区分等")
                End If
            Else
                drec.要介護状態区分等 = ado.GetString("要介護状態区分等")
            End If
            ret.Add(drec)
            ado.MoveNext()
        End While
        Get入所データ = ret
    End Function

    ''' <summary>
    ''' Same as Get入所データ, but for discharges dated in the period, with the card matched on the
    ''' discharge day.
    ''' </summary>
    Private Function Get退所データ(ByVal 開始日 As Date, ByVal 終了日 As Date) As List(Of D退所)
        Dim ado As cAdo
        Dim sql As String
        Dim ret As List(Of D退所)
        Dim drec As D退所

        ado = fc.AdoObj_Seq

        sql = String.Format("SELECT T.FK_利用者, T.氏名, T.退所日, T.退所後の状況, M.世帯類型, M.性別, M.自立, Q.要介護状態区分等 " +
                             "FROM T_利用者情報_入退所管理 AS T " +
                             "INNER JOIN M_利用者_個人 AS M ON T.FK_利用者 = M.PK_利用者 " +
                             "LEFT OUTER JOIN (SELECT FK_利用者, 要介護状態区分等, 認定の有効期間_開始, 認定の有効期間_終了 FROM M_利用者情報_被保険者証 WHERE (レコード削除情報 IS NULL)) AS Q ON T.FK_利用者 = Q.FK_利用者 AND T.退所日 >= Q.認定の有効期間_開始 AND T.退所日 <= Q.認定の有効期間_終了 " +
                             "WHERE(T.レコード削除情報 Is NULL) AND (M.レコード削除情報 IS NULL) " +
                             "AND (T.退所日 >= '{0}') AND (T.退所日 <= '{1}')", 開始日.ToString("yyyy/MM/dd"), 終了日.ToString("yyyy/MM/dd"))
        ado.GetRs(sql)

        ret = New List(Of D退所)
        While ado.EOF = False
            drec = New D退所
            drec.FK_利用者 = ado.GetString("FK_利用者")
            drec.氏名 = ado.GetString("氏名")
            drec.退所日 = ado.GetDate("退所日")
            drec.退所後の状況 = ado.GetString("退所後の状況")
            drec.性別 = ado.GetString("性別")
            ' The same 自立 substitution as for admissions applies, so an empty level becomes 自立
            ' only for users flagged "1".
            If (ado.GetString("要介護状態区分等").Equals("")) Then
                If ado.GetString("自立").Equals("1") Then
                    drec.要介護状態区分等 = "自立"
                Else
                    drec.要介護状態区分等 = ado.GetString("要介護状態区分等")
                End If
            Else
                drec.要介護状態区分等 = ado.GetString("要介護状態区分等")
            End If

            ret.Add(drec)
            ado.MoveNext()
        End While
        Get退所データ = ret
    End Function

    ''' <summary>
    ''' Admissions in the period for the summary table. The card subquery first narrows to cards
    ''' overlapping the period, then joins on the admission day, which gives the same matches as
    ''' matching by admission day alone. The level is kept raw and 自立 is passed along, so the caller
    ''' decides how an empty level counts.
    ''' </summary>
    Private Function Get入所者数集計用データ(ByVal 開始日 As Date, ByVal 終了日 As Date) As List(Of D入所)
        Dim ado As cAdo
        Dim sql As String
        Dim ret As List(Of D入所)
        Dim drec As D入所

        ado = fc.AdoObj_Seq

        sql = String.Format("SELECT Q.FK_利用者, Q.入所日, Q.入所前の状況, Q.性別, Q.世帯類型, Q.自立, QH.要介護状態区分等 " +
                            "FROM (SELECT T.FK_利用者, T.入所日, T.入所前の状況, MK.性別, MK.世帯類型, MK.自立 " +
                            "FROM T_利用者情報_入退所管理 AS T " +
                            "INNER JOIN M_利用者_個人 AS MK ON T.FK_利用者 = MK.PK_利用者 " +
                            "WHERE (T.レコード削除情報 IS NULL) " +
                            "AND (MK.レコード削除情報 IS NULL) " +
                            "AND (T.入所日 >= '{0}') AND (T.入所日 <= '{1}')) AS Q " +
                            "LEFT OUTER JOIN (SELECT FK_利用者, 要介護状態区分等, 認定の有効期間_開始, 認定の有効期間_終了 " +
                            "FROM M_利用者情報_被保険者証 AS MH " +
                            "WHERE (レコード削除情報 IS NULL) " +
                            "AND (認定の有効期間_開始 <= '{1}') AND (認定の有効期間_終了 >= '{0}')) AS QH ON Q.入所日 <= QH.認定の有効期間_終了 AND Q.入所日 >= QH.認定の有効期間_開始 AND Q.FK_利用者 = QH.FK_利用者", 開始日.ToString("yyyy/MM/dd"), 終了日.ToString("yyyy/MM/dd"))
        ado.GetRs(sql)

        ret = New List(Of D入所)
        While ado.EOF = False
            drec = New D入所
            drec.FK_利用者 = ado.GetString("FK_利用者")
            drec.入所日 = ado.GetDate("入所日")
            drec.入所前の状況 = ado.GetString("入所前の状況")
            drec.世帯類型 = ado.GetString("世帯類型")
            drec.性別 = ado.GetString("性別")
            drec.要介護状態区分等 = ado.GetString("要介護状態区分等")
            drec.自立 = ado.GetString("自立")
            ret.Add(drec)
            ado.MoveNext()
        End While
        Get入所者数集計用データ = ret
    End Function

    ''' <summary>
    ''' Discharge counterpart of Get入所者数集計用データ. The card is matched on the discharge day, and 自立 is
    ''' passed along for the caller.
    ''' </summary>
    Private Function Get退所者数集計用データ(ByVal 開始日 As Date, ByVal 終了日 As Date) As List(Of D退所)
        Dim ado As cAdo
        Dim sql As String
        Dim ret As List(Of D退所)
        Dim drec As D退所

        ado = fc.AdoObj_Seq

        sql = String.Format("SELECT Q.FK_利用者, Q.退所日, Q.退所後の状況, Q.性別, Q.自立, QH.要介護状態区分等 " +
                            "FROM (SELECT T.FK_利用者, T.退所日, T.退所後の状況, MK.性別, MK.自立 " +
                            "FROM T_利用者情報_入退所管理 AS T " +
                            "INNER JOIN M_利用者_個人 AS MK ON T.FK_利用者 = MK.PK_利用者 " +
                            "WHERE (T.レコード削除情報 IS NULL) " +
                            "AND (MK.レコード削除情報 IS NULL) " +
                            "AND (T.退所日 >= '{0}') AND (T.退所日 <= '{1}')) AS Q " +
                            "LEFT OUTER JOIN (SELECT FK_利用者, 要介護状態区分等, 認定の有効期間_開始, 認定の有効期間_終了 " +
                            "FROM M_利用者情報_被保険者証 AS MH " +
                            "WHERE (レコード削除情報 IS NULL) " +
                            "AND (認定の有効期間_開始 <= '{1}') AND (認定の有効期間_終了 >= '{0}')) AS QH ON Q.退所日 <= QH.認定の有効期間_終了 AND Q.退所日 >= QH.認定の有効期間_開始 AND Q.FK_利用者 = QH.FK_利用者", 開始日.ToString("yyyy/MM/dd"), 終了日.ToString("yyyy/MM/dd"))
        ado.GetRs(sql)

        ret = New List(Of D退所)
        While ado.EOF = False
            drec = New D退所
            drec.FK_利用者 = ado.GetString("FK_利用者")
            drec.退所日 = ado.GetDate("退所日")
            drec.退所後の状況 = ado.GetString("退所後の状況")
            drec.性別 = ado.GetString("性別")
            drec.要介護状態区分等 = ado.GetString("要介護状態区分等")
            drec.自立 = ado.GetString("自立")
            ret.Add(drec)
            ado.MoveNext()
        End While
        Get退所者数集計用データ = ret
    End Function

    ''' <summary>
    ''' Loads use records, cards and burden certificates for the period and for the same dates a
    ''' year earlier. It reduces them to one D集計 per user in four dictionaries: current and
    ''' previous, residential and short-stay. Cards and certificates are looked up on the matching
    ''' 基準日, not on the day of use. A residential record counts its user at once, while a short-stay
    ''' month counts only if 利用チェック finds a use day. Within one dictionary the first qualifying
    ''' record per user wins, but a user can appear in both kinds.
    ''' </summary>
    Private Sub 集計用データ作成(ByVal 開始日 As Date, ByVal 終了日 As Date, ByVal 基準日 As Date)
        Dim 当年実績データ, 前年実績データ As Dictionary(Of String, List(Of D実績))
        Dim 当年被保険者証データ, 前年被保険者証データ As Dictionary(Of String, D被保険者証)
        Dim 当年介護保険負担額認定証データ, 前年介護保険負担額認定証データ As Dictionary(Of String, D介護保険負担額認定証)

        Dim srcDatas As Dictionary(Of String, List(Of D実績))
        Dim 被保険者証データ As Dictionary(Of String, D被保険者証)
        Dim 介護保険負担額認定証データ As Dictionary(Of String, D介護保険負担額認定証)
        Dim 集計用データ, 短期集計用データ As Dictionary(Of String, D集計)
        Dim rec As D実績
        Dim drec As D集計
        Dim srcList As List(Of D実績)

        Dim i As Integer
        Dim n As Integer
        ' DateAdd by Year keeps month and day, clamping at month end, so 2024-02-29 becomes
        ' 2023-02-28.
        Dim 前年開始日, 前年終了日, 前年基準日 As DateTime
        前年開始日 = DateAdd(DateInterval.Year, -1, 開始日)
        前年終了日 = DateAdd(DateInterval.Year, -1, 終了日)
        前年基準日 = DateAdd(DateInterval.Year, -1, 基準日)

        '実績データ取得
        当年実績データ = New Dictionary(Of String, List(Of D実績))
        前年実績データ = New Dictionary(Of String, List(Of D実績))

        当年被保険者証データ = New Dictionary(Of String, D被保険者証)
        前年被保険者証データ = New Dictionary(Of String, D被保険者証)

        当年介護保険負担額認定証データ = New Dictionary(Of String, D介護保険負担額認定証)
        前年介護保険負担額認定証データ = New Dictionary(Of String, D介護保険負担額認定証)

        当年実績データ = Get実績データ(開始日, 終了日)
        前年実績データ = Get実績データ(前年開始日, 前年終了日)
        当年被保険者証データ = Get被保険者証(基準日)
        前年被保険者証データ = Get被保険者証(前年基準日)

        '介護保険負担額認定証は有効開始日が該当する最新レコードを取得
        当年介護保険負担額認定証データ = Get介護保険負担額認定証(基準日)
        前年介護保険負担額認定証データ = Get介護保険負担額認定証(前年基準日)

        ' The fields are replaced, not cleared, so dictionaries left by an earlier report run are
        ' dropped before this run fills new ones.
        dc当年集計用データ = New Dictionary(Of String, D集計)
        dc当年短期集計用データ = New Dictionary(Of String, D集計)
        dc前年集計用データ = New Dictionary(Of String, D集計)
        dc前年短期集計用データ = New Dictionary(Of String, D集計)
        ' Pass 1 binds the local aliases to the current-year sources and targets, and pass 2 binds
        ' them to the previous-year ones. Adding to 集計用データ or 短期集計用データ therefore writes into the
        ' field dictionaries those aliases point to.
        For i = 1 To 2
            Select Case i
                Case 1
                    srcDatas = 当年実績データ
                    被保険者証データ = 当年被保険者証データ
                    介護保険負担額認定証データ = 当年介護保険負担額認定証データ
                    集計用データ = dc当年集計用データ
                    短期集計用データ = dc当年短期集計用データ
                Case Else
                    srcDatas = 前年実績データ
                    被保険者証データ = 前年被保険者証データ
                    介護保険負担額認定証データ = 前年介護保険負担額認定証データ
                    集計用データ = dc前年集計用データ
                    短期集計用データ = dc前年短期集計用データ
            End Select
            For n = 0 To srcDatas.Keys.Count - 1
                srcList = srcDatas(srcDatas.Keys(n))
                For Each rec In srcList
                    If lst入所サービス.Contains(rec.サービス種類) = True Then
                        If 集計用データ.ContainsKey(rec.FK_利用者) = False Then
                            '利用者が対象の場合、入所サービス中なら１行カウントする
                            drec = New D集計
                            drec.FK_利用者 = rec.FK_利用者
                            drec.性別 = rec.性別
                            drec.生年月日 = rec.生年月日
                            ' Without a valid card, the user is grouped under insurer number
                            ' 999999 named 保険者情報なし and counted as 自立 in the care-level columns.
                            If 被保険者証データ.ContainsKey(rec.FK_利用者) = True Then
                                drec.保険者番号 = 被保険者証データ(rec.FK_利用者).保険者番号
                                drec.保険者名 = 被保険者証データ(rec.FK_利用者).保険者名
                                drec.要介護状態区分等 = 被保険者証データ(rec.FK_利用者).要介護状態区分等
                            Else
                                drec.保険者番号 = "999999"
                                drec.保険者名 = "保険者情報なし"
                                drec.要介護状態区分等 = "自立"
                            End If
                            ' Without a valid burden certificate the user falls into 第四段階, the
                            ' same stage an unlisted food amount gives.
                            If 介護保険負担額認定証データ.ContainsKey(rec.FK_利用者) = True Then
                                drec.負担段階 = Get負担段階(介護保険負担額認定証データ(rec.FK_利用者).特定負担限度額_食費)
                            Else
                                drec.負担段階 = 負担段階.第四段階
                            End If
                            集計用データ.Add(rec.FK_利用者, drec)
                        End If
                    ElseIf lst短期入所サービス.Contains(rec.サービス種類) = True Then
                        ' Both passes hand 利用チェック the parameters 開始日 and 終了日. It reads only the
                        ' day of month, so the previous-year pass checks the same day positions.
                        If 利用チェック(rec.スケジュール日付_リスト, 開始日, 終了日) = True Then
                            If 短期集計用データ.ContainsKey(rec.FK_利用者) = False Then
                                drec = New D集計
                                drec.FK_利用者 = rec.FK_利用者
                                drec.性別 = rec.性別
                                drec.生年月日 = rec.生年月日
                                If 被保険者証データ.ContainsKey(rec.FK_利用者) = True Then
                                    drec.保険者番号 = 被保険者証データ(rec.FK_利用者).保険者番号
                                    drec.保険者名 = 被保険者証データ(rec.FK_利用者).保険者名
                                    drec.要介護状態区分等 = 被保険者証データ(rec.FK_利用者).要介護状態区分等
                                Else
                                    drec.保険者番号 = "999999"
                                    drec.保険者名 = "保険者情報なし"
                                    drec.要介護状態区分等 = "自立"
                                End If
                                If 介護保険負担額認定証データ.ContainsKey(rec.FK_利用者) = True Then
                                    drec.負担段階 = Get負担段階(介護保険負担額認定証データ(rec.FK_利用者).特定負担限度額_食費)
                                Else
                                    drec.負担段階 = 負担段階.第四段階
                                End If
                                短期集計用データ.Add(rec.FK_利用者, drec)
                            End If
                        End If
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns True when the schedule string marks use on any day from 開始日 to 終了日. Character (day −
    ''' 1) stands for that day, and "4" or "5" counts as use. Only the day of month is read, so the
    ''' month of the schedule row is not compared, and a range crossing months checks positions
    ''' again. Example: 4/10 to 4/12 checks positions 9, 10 and 11. The string needs at least 32
    ''' characters, or Substring throws.
    ''' </summary>
    Private Function 利用チェック(ByVal 利用データ As String, ByVal 開始日 As Date, ByVal 終了日 As Date) As Boolean
        Dim s As Date = 開始日

        While s <= 終了日
            If 利用データ.Substring((s.Day - 1), 1).Equals("4") = True OrElse 利用データ.Substring((s.Day - 1), 1).Equals("5") = True Then
                利用チェック = True
                Exit Function
            End If
            s = DateAdd(DateInterval.Day, 1, s)
        End While
        ' Position 31, after the 31 day slots, is checked once whatever the range. A "4" or "5"
        ' there counts the month even when no day in the range is marked.
        If 利用データ.Substring(31, 1).Equals("4") = True OrElse 利用データ.Substring(31, 1).Equals("5") = True Then
            利用チェック = True
            Exit Function
        End If
        利用チェック = False
    End Function

    ''' <summary>
    ''' Maps the food cost limit to a stage: 300 gives 第一段階, 390 gives 第二段階 and 650 gives 第三段階. Any
    ''' other amount, 0 included, gives 第四段階.
    ''' </summary>
    Private Function Get負担段階(ByVal 食費 As Integer) As Integer
        Select Case 食費
            Case 300
                Get負担段階 = CInt(負担段階.第一段階)
            Case 390
                Get負担段階 = CInt(負担段階.第二段階)
            Case 650
                Get負担段階 = CInt(負担段階.第三段階)
            Case Else
                Get負担段階 = CInt(負担段階.第四段階)
        End Select
    End Function

    ''' <summary>
    ''' Builds contiguous month bands from year parameters. There is a first band from 0 up to 最小値,
    ''' bands of 範囲 years up to 最大値, and an open top band ending at 99999. 以下 gives inclusive year
    ''' labels and 未満 gives half-open ones; if both are set 以下 wins. If neither is set, the first
    ''' band keeps 最大値 0 and no name, and banding starts at month 0. 単位 is appended to labels.
    ''' </summary>
    Public Function 階層データ作成(ByVal 最小値 As Integer, ByVal 最大値 As Integer, ByVal 範囲 As Integer, ByVal 以下 As Boolean, ByVal 未満 As Boolean, ByVal 単位 As String) As List(Of D階層)
        Dim ret As List(Of D階層)
        Dim drec As D階層
        Dim 範囲値 As Long
        Dim 開始月 As Long

        ret = New List(Of D階層)

        '第一範囲
        drec = New D階層
        drec.最小値 = 0
        ' With 以下, 最小値 = 65 gives band 0..791 months, which is everyone up to 65 years 11 months,
        ' labelled 65歳以下. The next band starts at 792, that is 66 years.
        If 以下 = True Then
            drec.最大値 = 最小値 * 12 + 11
            drec.名称 = CStr(最小値) & 単位 & "以下"
            開始月 = drec.最大値 + 1
        ElseIf 未満 = True Then
            ' With 未満, 最小値 = 65 gives band 0..779 labelled 65歳未満. The next band starts at 780,
            ' that is 65 years.
            drec.最大値 = 最小値 * 12 - 1
            drec.名称 = CStr(最小値) & 単位 & "未満"
            開始月 = drec.最大値 + 1
        End If
        ret.Add(drec)

        '第二範囲
        範囲値 = 範囲 * 12 - 1

        ' 範囲値 is the band width in months minus one, so each band is inclusive at both ends: 範囲 =
        ' 5 gives 59, for example 792..851. The loop runs while the next band starts at or before
        ' 最大値×12. The branches that close the list leave 開始月 at 100000, which ends the loop.
        While 開始月 <= 最大値 * 12
            drec = New D階層
            ' This branch runs when the band would reach 最大値. If 開始月 is exactly 最大値×12, only the
            ' open top band is added. Otherwise a shortened band ending at 最大値×12 − 1 is added,
            ' then the top band. Trace with 以下, 65, 90, 5: full bands run from 792..851 to
            ' 972..1031. At 1032 the span passes 1080, so 1032..1079 is named 86～89歳以下 and
            ' 1080..99999 is named 90歳超.
            If 開始月 + 範囲値 >= 最大値 * 12 Then
                drec.最小値 = 開始月
                ' 未満 trace with 65, 90, 5: band 1020..1079 is full and ends just below 1080. The
                ' loop comes round with 開始月 = 1080 and takes this equal case, producing
                ' 1080..99999 named 90歳以上.
                If drec.最小値.Equals(CLng(最大値 * 12)) = True Then
                    drec.最大値 = 99999
                    If 以下 = True Then
                        drec.名称 = CStr(開始月 \ 12) & 単位 & "超"
                    ElseIf 未満 = True Then
                        drec.名称 = CStr(開始月 \ 12) & 単位 & "以上"
                    End If
                    開始月 = drec.最大値 + 1
                    ret.Add(drec)
                Else
                    If 以下 = True Then
                        drec.最大値 = 最大値 * 12 - 1
                        drec.名称 = CStr(開始月 \ 12) & "～" & CStr(最大値 - 1) & 単位 & "以下"
                    ElseIf 未満 = True Then
                        drec.最大値 = 最大値 * 12 - 1
                        drec.名称 = CStr(開始月 \ 12) & 単位 & "以上" & CStr(最大値) & 単位 & "未満"
                    End If
                    開始月 = drec.最大値 + 1
                    ret.Add(drec)

                    '第三範囲
                    drec = New D階層
                    drec.最小値 = 開始月
                    drec.最大値 = 99999
                    If 以下 = True Then
                        drec.名称 = CStr(最大値) & 単位 & "超"
                    ElseIf 未満 = True Then
                        drec.名称 = CStr(最大値) & 単位 & "以上"
                    End If
                    ret.Add(drec)
                    開始月 = drec.最大値 + 1
                End If
            Else
                ' A full band. 以下 labels it with both ends' years, so 792..851 becomes 66～70歳以下.
                ' 未満 labels it with the year after the end, so 780..839 becomes 65歳以上70歳未満.
                drec.最小値 = 開始月
                drec.最大値 = 開始月 + 範囲値
                If 以下 = True Then
                    drec.名称 = CStr(drec.最小値 \ 12) & "～" & CStr(drec.最大値 \ 12) & 単位 & "以下"
                ElseIf 未満 = True Then
                    drec.名称 = CStr(drec.最小値 \ 12) & 単位 & "以上" & CStr((drec.最大値 + 1) \ 12) & 単位 & "未満"
                End If
                ret.Add(drec)
                開始月 = drec.最大値 + 1
            End If
        End While
        Return ret
    End Function

    ''' <summary>
    ''' Row key for admission situations. As a structure, equal code pairs find the same row. It is
    ''' also reused, with sub-code 0, while building the discharge rows.
    ''' </summary>
    Private Structure Key状況
        Friend 状況コード As Integer
        Friend 状況サブコード As Integer
    End Structure

    ''' <summary>
    ''' Turns the stored situation text into a (code, sub-code) key. 居宅 is split by household type,
    ''' and any other household text goes to その他家族と同居など. Unlisted situation text leaves both parts
    ''' 0, which matches no summary row, so the caller skips that record.
    ''' </summary>
    Private Function Get入所前状況キー(ByVal 入所前の状況 As String, ByVal 世帯類型 As String) As Key状況
        Dim ret As Key状況

        Select Case 入所前の状況
            Case "1.居宅"
                Select Case 世帯類型
                    Case "1.ひとり暮らし"
                        ret.状況コード = 入所前状況コード.居宅
                        ret.状況サブコード = 入所前状況サブコード.ひとり暮らし
                    Case "2.夫婦のみ世帯"
                        ret.状況コード = 入所前状況コード.居宅
                        ret.状況サブコード = 入所前状況サブコード.夫婦のみ世帯
                    Case Else
                        ret.状況コード = 入所前状況コード.居宅
                        ret.状況サブコード = 入所前状況サブコード.その他家族と同居など
                End Select
            Case "2.医療機関入院"
                ret.状況コード = 入所前状況コード.医療機関入院
                ret.状況サブコード = 0
            Case "3.介護老人福祉施設"
                ret.状況コード = 入所前状況コード.介護老人福祉施設
                ret.状況サブコード = 0
            Case "4.介護老人保健施設"
                ret.状況コード = 入所前状況コード.介護老人保健施設
                ret.状況サブコード = 0
            Case "5.介護療養型医療施設"
                ret.状況コード = 入所前状況コード.介護療養型医療施設
                ret.状況サブコード = 0
            Case "6.認知症対応型共同生活介護"
                ret.状況コード = 入所前状況コード.認知症対応型共同生活介護
                ret.状況サブコード = 0
            Case "7.特定施設入居者生活介護"
                ret.状況コード = 入所前状況コード.特定施設入居者生活介護
                ret.状況サブコード = 0
            Case "8.その他"
                ret.状況コード = 入所前状況コード.その他
                ret.状況サブコード = 0
            Case "9.介護医療院"
                ret.状況コード = 入所前状況コード.介護医療院
                ret.状況サブコード = 0
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Maps discharge text to its code. Unlisted text gives 0, and no summary row has that code.
    ''' </summary>
    Private Function Get退所後状況キー(ByVal 退所後の状況 As String) As Integer
        Dim ret As Integer = 0

        Select Case 退所後の状況
            Case "1.居宅"
                ret = 退所後状況コード.居宅
            Case "3.医療機関入院"
                ret = 退所後状況コード.医療機関入院
            Case "4.死亡"
                ret = 退所後状況コード.死亡
            Case "5.その他"
                ret = 退所後状況コード.その他
            Case "6.介護老人福祉施設入所"
                ret = 退所後状況コード.介護老人福祉施設入所
            Case "7.介護老人保健施設入所"
                ret = 退所後状況コード.介護老人保健施設入所
            Case "8.介護療養型医療施設入院"
                ret = 退所後状況コード.介護療養型医療施設入院
            Case "9.介護医療院入所"
                ret = 退所後状況コード.介護医療院入所
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Insurer usage report. After the dialog returns OK, it rebuilds the per-user dictionaries for
    ''' the chosen dates. For each enabled kind it counts current users into rows keyed by kind and
    ''' insurer number, adds previous-year users into 前年人数, then computes that kind's ratios. Each
    ''' enabled kind that has rows becomes one section sorted by 利用人数 descending.
    ''' </summary>
    Private Sub BtnShichoson_Click(sender As Object, e As EventArgs) Handles BtnShichoson.Click
        Dim f As New d市町村別利用状況表印刷
        If f.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        Dim drec集計用データ As D集計
        Dim key利用状況 As Key市町村別利用状況表
        Dim tbl市町村別利用状況表 As DataTable
        Dim r As DataRow

        Dim prv As c印刷プレビューActiveReports_余白設定なし
        Dim targetDatas, targetDatas2 As Dictionary(Of String, D集計)
        Dim dc市町村別利用状況表 As Dictionary(Of Key市町村別利用状況表, DataRow)
        Dim sec市町村別利用状況表 As GrapeCity.ActiveReports.SectionReport


        ' 開始日, 終了日 and 基準日 are converted with DateJp.CDate. 入所 and 短期入所 choose which kinds are
        ' counted and printed.
        Dim 条件 As Hashtable = f.Get出力条件()
        集計用データ作成(DateJp.[CDate](条件("開始日")), DateJp.[CDate](条件("終了日")), DateJp.[CDate](条件("基準日")))

        tbl市町村別利用状況表 = New DataTable
        With tbl市町村別利用状況表.Columns
            .Add("データ区分", GetType(Integer))            'データ区分
            .Add("保険者番号", GetType(String))             '保険者番号
            .Add("保険者名", GetType(String))               '保険者名
            .Add("利用人数", GetType(Integer))              '利用人数
            .Add("構成比", GetType(Decimal))                '構成比
            .Add("前年人数", GetType(Integer))              '前年人数
            .Add("対前年比", GetType(Decimal))              '対前年比
            .Add("男性人数", GetType(Integer))              '男性人数
            .Add("女性人数", GetType(Integer))              '女性人数
            .Add("要介護１人数", GetType(Integer))          '要介護１人数
            .Add("要介護２人数", GetType(Integer))          '要介護２人数
            .Add("要介護３人数", GetType(Integer))          '要介護３人数
            .Add("要介護４人数", GetType(Integer))          '要介護４人数
            .Add("要介護５人数", GetType(Integer))          '要介護５人数
            .Add("要支援１人数", GetType(Integer))          '要支援１人数
            .Add("要支援２人数", GetType(Integer))          '要支援２人数
            .Add("自立人数", GetType(Integer))              '自立人数
            .Add("第一段階人数", GetType(Integer))          '第一段階人数
            .Add("第二段階人数", GetType(Integer))          '第二段階人数
            .Add("第三段階人数", GetType(Integer))          '第三段階人数
            .Add("第四段階人数", GetType(Integer))          '第四段階人数
        End With

        dc市町村別利用状況表 = New Dictionary(Of Key市町村別利用状況表, DataRow)
        'DataViewインスタンスdvを作成する
        Dim dv As New DataView(tbl市町村別利用状況表)
        ' n is written into データ区分, so 1 must stay residential and 2 short-stay to match the データ区分
        ' enum used by the report filters.
        For n As Integer = 1 To 2
            Select Case n
                Case 1
                    If CBool(条件("入所")) = False Then Continue For
                    targetDatas = sdc当年集計用データ_入所()
                    targetDatas2 = dc前年集計用データ
                Case Else
                    If CBool(条件("短期入所")) = False Then Continue For
                    targetDatas = dc当年短期集計用データ
                    targetDatas2 = dc前年短期集計用データ
            End Select

            ' n利用人数 counts this kind's current users and is the 構成比 divisor. Previous-year users
            ' are not added to it.
            Dim n利用人数 As Integer = 0
            For Index As Integer = 0 To targetDatas.Keys.Count - 1
                drec集計用データ = targetDatas(targetDatas.Keys(Index))
                key利用状況.データ区分 = n
                key利用状況.保険者番号 = drec集計用データ.保険者番号
                ' A row is created the first time a (kind, insurer) pair is seen and reused
                ' afterwards. Every count starts at zero.
                If dc市町村別利用状況表.ContainsKey(key利用状況) = True Then
                    r = dc市町村別利用状況表(key利用状況)
                Else
                    r = tbl市町村別利用状況表.NewRow
                    r("データ区分") = n
                    r("保険者番号") = drec集計用データ.保険者番号
                    r("保険者名") = drec集計用データ.保険者名
                    r("利用人数") = 0
                    r("構成比") = 0
                    r("前年人数") = 0
                    r("対前年比") = 0
                    r("男性人数") = 0
                    r("女性人数") = 0
                    r("要介護１人数") = 0
                    r("要介護２人数") = 0
                    r("要介護３人数") = 0
                    r("要介護４人数") = 0
                    r("要介護５人数") = 0
                    r("要支援１人数") = 0
                    r("要支援２人数") = 0
                    r("自立人数") = 0
                    r("第一段階人数") = 0
                    r("第二段階人数") = 0
                    r("第三段階人数") = 0
                    r("第四段階人数") = 0
                    tbl市町村別利用状況表.Rows.Add(r)
                    dc市町村別利用状況表.Add(key利用状況, r)
                End If
                r("利用人数") = CInt(r("利用人数")) + 1
                ' Any 性別 other than 男性, empty included, is counted as female.
                If drec集計用データ.性別.Equals("男性") = True Then
                    r("男性人数") = CInt(r("男性人数")) + 1
                Else
                    r("女性人数") = CInt(r("女性人数")) + 1
                End If
                ' Levels are compared as exact text. Anything else, including the 自立 given to
                ' users without a card, lands in 自立人数.
                If drec集計用データ.要介護状態区分等.Equals("要介護１") Then
                    r("要介護１人数") = CInt(r("要介護１人数")) + 1
                ElseIf drec集計用データ.要介護状態区分等.Equals("要介護２") Then
                    r("要介護２人数") = CInt(r("要介護２人数")) + 1
                ElseIf drec集計用データ.要介護状態区分等.Equals("要介護３") Then
                    r("要介護３人数") = CInt(r("要介護３人数")) + 1
                ElseIf drec集計用データ.要介護状態区分等.Equals("要介護４") Then
                    r("要介護４人数") = CInt(r("要介護４人数")) + 1
                ElseIf drec集計用データ.要介護状態区分等.Equals("要介護５") Then
                    r("要介護５人数") = CInt(r("要介護５人数")) + 1
                ElseIf drec集計用データ.要介護状態区分等.Equals("要支援１") Then
                    r("要支援１人数") = CInt(r("要支援１人数")) + 1
                ElseIf drec集計用データ.要介護状態区分等.Equals("要支援２") Then
                    r("要支援２人数") = CInt(r("要支援２人数")) + 1
                Else
                    r("自立人数") = CInt(r("自立人数")) + 1
                End If

                ' 集計用データ作成 always sets a stage from 1 to 4, so exactly one stage column increments
                ' for each user.
                If drec集計用データ.負担段階.Equals(CInt(負担段階.第一段階)) = True Then
                    r("第一段階人数") = CInt(r("第一段階人数")) + 1
                ElseIf drec集計用データ.負担段階.Equals(CInt(負担段階.第二段階)) = True Then
                    r("第二段階人数") = CInt(r("第二段階人数")) + 1
                ElseIf drec集計用データ.負担段階.Equals(CInt(負担段階.第三段階)) = True Then
                    r("第三段階人数") = CInt(r("第三段階人数")) + 1
                ElseIf drec集計用データ.負担段階.Equals(CInt(負担段階.第四段階)) = True Then
                    r("第四段階人数") = CInt(r("第四段階人数")) + 1
                End If
                n利用人数 += 1
            Next

            ' Previous-year users add only to 前年人数. An insurer with previous-year users but none
            ' now still gets a row, with 利用人数 0 and therefore 対前年比 0.
            For index As Integer = 0 To targetDatas2.Keys.Count - 1
                drec集計用データ = targetDatas2(targetDatas2.Keys(index))
                key利用状況.データ区分 = n
                key利用状況.保険者番号 = drec集計用データ.保険者番号
                If dc市町村別利用状況表.ContainsKey(key利用状況) = True Then
                    r = dc市町村別利用状況表(key利用状況)
                Else
                    r = tbl市町村別利用状況表.NewRow
                    r("データ区分") = n
                    r("保険者番号") = drec集計用データ.保険者番号
                    r("保険者名") = drec集計用データ.保険者名
                    r("利用人数") = 0
                    r("構成比") = 0
                    r("前年人数") = 0
                    r("対前年比") = 0
                    r("男性人数") = 0
                    r("女性人数") = 0
                    r("要介護１人数") = 0
                    r("要介護２人数") = 0
                    r("要介護３人数") = 0
                    r("要介護４人数") = 0
                    r("要介護５人数") = 0
                    r("要支援１人数") = 0
                    r("要支援２人数") = 0
                    r("自立人数") = 0
                    r("第一段階人数") = 0
                    r("第二段階人数") = 0
                    r("第三段階人数") = 0
                    r("第四段階人数") = 0
                    tbl市町村別利用状況表.Rows.Add(r)
                    dc市町村別利用状況表.Add(key利用状況, r)
                End If
                r("前年人数") = CInt(r("前年人数")) + 1
            Next

            ' The shared view is re-filtered to this kind, so the ratio pass touches only its
            ' rows. Example: 3 of 8 users gives 構成比 0.375, and 5 users against 4 last year gives
            ' 対前年比 1.25. Rows with 前年人数 0 keep 対前年比 0.
            dv.RowFilter = "データ区分 = " + n.ToString

            '行の更新
            For Each rowView As System.Data.DataRowView In dv
                '構成比と対前年比を設定
                If 0 < n利用人数 Then
                    rowView("構成比") = Round(CDec(rowView("利用人数")) / n利用人数, 3)
                End If

                If CInt(rowView("前年人数")).Equals(0) = False Then
                    rowView("対前年比") = Round(CDec(rowView("利用人数")) / CDec(rowView("前年人数")), 3)
                End If
            Next
        Next


        ' Commits the edits, so every row is Unchanged before the table is bound to report views.
        tbl市町村別利用状況表.AcceptChanges()

        ' Landscape preview titled 市町村別利用状況表. The sections are collected into secList and shown
        ' together.
        prv = New c印刷プレビューActiveReports_余白設定なし(AR_en.印刷_方向.横, "市町村別利用状況表", fcReport印刷.Get印刷設定(), False)
        Dim secList = New List(Of GrapeCity.ActiveReports.SectionReport)

        ' The edition flags choose between rpt市町村別利用状況表 and rpt市町村別利用状況表_特定. Each section gets its
        ' own view filtered by データ区分 and sorted by 利用人数 descending. An enabled kind with no rows
        ' is left out.
        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then

            If CBool(条件("入所")) = True Then
                '入所
                sec市町村別利用状況表 = New rpt市町村別利用状況表(条件, True, False)
                Dim dv入所 As New DataView(tbl市町村別利用状況表)
                dv入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.入所))
                dv入所.Sort = "利用人数 DESC"
                sec市町村別利用状況表.DataSource = dv入所
                If dv入所.Count > 0 Then secList.Add(sec市町村別利用状況表)
            End If

            If CBool(条件("短期入所")) = True Then
                '短期入所
                sec市町村別利用状況表 = New rpt市町村別利用状況表(条件, False, True)
                Dim dv短期入所 As New DataView(tbl市町村別利用状況表)
                dv短期入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.短期入所))
                dv短期入所.Sort = "利用人数 DESC"
                sec市町村別利用状況表.DataSource = dv短期入所
                If dv短期入所.Count > 0 Then secList.Add(sec市町村別利用状況表)
            End If

        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then

            If CBool(条件("入所")) = True Then
                '入所
                sec市町村別利用状況表 = New rpt市町村別利用状況表_特定(条件, True, False)
                Dim dv入所 As New DataView(tbl市町村別利用状況表)
                dv入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.入所))
                dv入所.Sort = "利用人数 DESC"
                sec市町村別利用状況表.DataSource = dv入所
                If dv入所.Count > 0 Then secList.Add(sec市町村別利用状況表)
            End If

            If CBool(条件("短期入所")) = True Then
                '短期入所
                sec市町村別利用状況表 = New rpt市町村別利用状況表_特定(条件, False, True)
                Dim dv短期入所 As New DataView(tbl市町村別利用状況表)
                dv短期入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.短期入所))
                dv短期入所.Sort = "利用人数 DESC"
                sec市町村別利用状況表.DataSource = dv短期入所
                If dv短期入所.Count > 0 Then secList.Add(sec市町村別利用状況表)
            End If

        End If

        ' When no section was added, only a message appears and the preview is not opened.
        If secList.Count.Equals(0) Then
            MessageBox.Show("印刷対象データが存在しません。")
        Else
            prv.Show(secList)
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns the current residential dictionary field itself, the same object 集計用データ作成 last
    ''' filled.
    ''' </summary>
    Private Function sdc当年集計用データ_入所() As Dictionary(Of String, D集計)
        Return dc当年集計用データ
    End Function

    ''' <summary>
    ''' Age band report. Bands come from 階層データ作成, with one row per band for each enabled kind. Each
    ''' current user is placed by age in months on 基準日, and each previous-year user by age on 前年基準日.
    ''' C統計情報データ gathers counts, sums, highest and lowest per group for each kind. Users whose age
    ''' fits no band are skipped entirely.
    ''' </summary>
    Private Sub BtnNenrei_Click(sender As Object, e As EventArgs) Handles BtnNenrei.Click
        Dim f As New d年齢階層別利用状況表印刷
        If f.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        Dim prv As c印刷プレビューActiveReports_余白設定なし
        Dim drec階層 As D階層
        Dim drec集計用データ As D集計
        Dim 階層キー As Key階層
        Dim l階層 As List(Of D階層)
        Dim tbl年齢階層別利用状況表 As DataTable
        Dim targetDatas, targetDatas2 As Dictionary(Of String, D集計)
        Dim r As DataRow
        Dim dc年齢階層別利用状況表, dc短期年齢階層別利用状況表, dcTarget年齢階層別利用状況表 As Dictionary(Of Key階層, DataRow)
        Dim 集計用データ As C統計情報データ
        Dim sec年齢階層別利用状況表 As GrapeCity.ActiveReports.SectionReport

        Dim 条件 As Hashtable = f.Get出力条件()
        集計用データ作成(DateJp.[CDate](条件("開始日")), DateJp.[CDate](条件("終了日")), DateJp.[CDate](条件("基準日")))

        tbl年齢階層別利用状況表 = New DataTable
        With tbl年齢階層別利用状況表.Columns
            .Add("データ区分", GetType(Integer))            'データ区分
            .Add("最小値", GetType(Long))                   '最小値
            .Add("最大値", GetType(Long))                   '最大値
            .Add("階層名称", GetType(String))               '階層名称
            .Add("利用人数", GetType(Integer))              '利用人数
            .Add("構成比", GetType(Decimal))                '構成比
            .Add("前年人数", GetType(Integer))              '前年人数
            .Add("対前年比", GetType(Decimal))              '対前年比
            .Add("男性人数", GetType(Integer))              '男性人数
            .Add("女性人数", GetType(Integer))              '女性人数
            .Add("要介護１人数", GetType(Integer))          '要介護１人数
            .Add("要介護２人数", GetType(Integer))          '要介護２人数
            .Add("要介護３人数", GetType(Integer))          '要介護３人数
            .Add("要介護４人数", GetType(Integer))          '要介護４人数
            .Add("要介護５人数", GetType(Integer))          '要介護５人数
            .Add("要支援１人数", GetType(Integer))          '要支援１人数
            .Add("要支援２人数", GetType(Integer))          '要支援２人数
            .Add("自立人数", GetType(Integer))              '自立人数
        End With

        ' Separate statistics objects for residential and short-stay use. Each is passed to its
        ' own report section.
        Dim 集計 As New C統計情報データ
        Dim 集計短期 As New C統計情報データ

        dc年齢階層別利用状況表 = New Dictionary(Of Key階層, DataRow)
        dc短期年齢階層別利用状況表 = New Dictionary(Of Key階層, DataRow)
        ' 基準日 is read again here because ages are measured against it, while 集計用データ作成 used it only
        ' to pick cards and certificates.
        Dim 基準日 As Date = DateJp.[CDate](条件("基準日"))
        Dim 前年基準日 As Date = DateAdd(DateInterval.Year, -1, 基準日)

        'DataViewインスタンスdvを作成する
        Dim dv As New DataView(tbl年齢階層別利用状況表)
        ' The dialog's 最小値, 最大値 and 階層範囲 are in years. 以下 or 未満 chooses the boundary style, and 歳
        ' is the label unit.
        l階層 = 階層データ作成(CInt(条件("最小値")), CInt(条件("最大値")), CInt(条件("階層範囲")), CBool(条件("以下")), CBool(条件("未満")), "歳")

        For n As Integer = 1 To 2
            Select Case n
                Case 1
                    If CBool(条件("入所")) = False Then Continue For
                    dcTarget年齢階層別利用状況表 = dc年齢階層別利用状況表
                Case Else
                    If CBool(条件("短期入所")) = False Then Continue For
                    dcTarget年齢階層別利用状況表 = dc短期年齢階層別利用状況表
            End Select
            ' Every band gets a zeroed row before counting, so empty bands still print. Each kind
            ' has its own dictionary because the Key階層 values repeat across kinds.
            For Each drec階層 In l階層
                r = tbl年齢階層別利用状況表.NewRow
                r("データ区分") = n
                r("最小値") = drec階層.最小値
                r("最大値") = drec階層.最大値
                r("階層名称") = drec階層.名称
                r("利用人数") = 0
                r("構成比") = 0
                r("前年人数") = 0
                r("対前年比") = 0
                r("男性人数") = 0
                r("女性人数") = 0
                r("要介護１人数") = 0
                r("要介護２人数") = 0
                r("要介護３人数") = 0
                r("要介護４人数") = 0
                r("要介護５人数") = 0
                r("要支援１人数") = 0
                r("要支援２人数") = 0
                r("自立人数") = 0
                tbl年齢階層別利用状況表.Rows.Add(r)
                階層キー = New Key階層
                階層キー.最小値 = drec階層.最小値
                階層キー.最大値 = drec階層.最大値
                dcTarget年齢階層別利用状況表.Add(階層キー, r)
            Next
        Next

        For n As Integer = 1 To 2
            Select Case n
                Case 1
                    If CBool(条件("入所")) = False Then Continue For
                    targetDatas = dc当年集計用データ
                    targetDatas2 = dc前年集計用データ
                    dcTarget年齢階層別利用状況表 = dc年齢階層別利用状況表
                    集計用データ = 集計
                Case Else
                    If CBool(条件("短期入所")) = False Then Continue For
                    targetDatas = dc当年短期集計用データ
                    targetDatas2 = dc前年短期集計用データ
                    dcTarget年齢階層別利用状況表 = dc短期年齢階層別利用状況表
                    集計用データ = 集計短期
            End Select
            For Index As Integer = 0 To targetDatas.Keys.Count - 1
                drec集計用データ = targetDatas(targetDatas.Keys(Index))
                ' Age in whole months. DateDiff counts month boundaries, and one is taken off when
                ' the birth day is later in the month than 基準日. Example: born 1940-05-20 with 基準日
                ' 2024-04-01 gives 1007 boundaries, minus 1, so 1006 months (83 years 10 months).
                Dim 年齢 As Long = DateDiff(DateInterval.Month, drec集計用データ.生年月日, 基準日)
                If drec集計用データ.生年月日.Day > 基準日.Day Then
                    年齢 -= 1
                End If
                r = Nothing
                ' Bands do not overlap, so the first band whose bounds contain the age is the only
                ' match.
                For boundaryIndex As Integer = 0 To dcTarget年齢階層別利用状況表.Keys.Count - 1
                    階層キー = dcTarget年齢階層別利用状況表.Keys(boundaryIndex)
                    If 階層キー.最小値 <= 年齢 AndAlso 階層キー.最大値 >= 年齢 Then
                        r = dcTarget年齢階層別利用状況表(階層キー)
                        Exit For
                    End If
                Next
                ' A skipped user adds to neither the row nor the statistics.
                If IsNothing(r) = True Then
                    Continue For
                End If
                r("利用人数") = CInt(r("利用人数")) + 1

                集計用データ.当年人数_全体 += 1
                集計用データ.当年合計_全体 += 年齢
                ' 最高 starts at 0 and only rises. 最低 treats 0 as unset, so the first age seen
                ' replaces it and later ages can only lower it.
                If 集計用データ.当年最高_全体 < 年齢 Then 集計用データ.当年最高_全体 = 年齢
                If 集計用データ.当年最低_全体.Equals(0L) = True OrElse 集計用データ.当年最低_全体 > 年齢 Then 集計用データ.当年最低_全体 = 年齢
                If drec集計用データ.性別.Equals("男性") = True Then
                    r("男性人数") = CInt(r("男性人数")) + 1
                    集計用データ.当年人数_男性 += 1
                    集計用データ.当年合計_男性 += 年齢
                    If 集計用データ.当年最高_男性 < 年齢 Then 集計用データ.当年最高_男性 = 年齢
                    If 集計用データ.当年最低_男性.Equals(0L) = True OrElse 集計用データ.当年最低_男性 > 年齢 Then 集計用データ.当年最低_男性 = 年齢
                Else
                    r("女性人数") = CInt(r("女性人数")) + 1
                    集計用データ.当年人数_女性 += 1
                    集計用データ.当年合計_女性 += 年齢
                    If 集計用データ.当年最高_女性 < 年齢 Then 集計用データ.当年最高_女性 = 年齢
                    If 集計用データ.当年最低_女性.Equals(0L) = True OrElse 集計用データ.当年最低_女性 > 年齢 Then 集計用データ.当年最低_女性 = 年齢
                End If
                Select Case drec集計用データ.要介護状態区分等
                    Case "要介護１"
                        r("要介護１人数") = CInt(r("要介護１人数")) + 1
                        集計用データ.当年人数_要介護１ += 1
                        集計用データ.当年合計_要介護１ += 年齢
                        If 集計用データ.当年最高_要介護１ < 年齢 Then 集計用データ.当年最高_要介護１ = 年齢
                        If 集計用データ.当年最低_要介護１.Equals(0L) = True OrElse 集計用データ.当年最低_要介護１ > 年齢 Then 集計用データ.当年最低_要介護１ = 年齢
                    Case "要介護２"
                        r("要介護２人数") = CInt(r("要介護２人数")) + 1
                        集計用データ.当年人数_要介護２ += 1
                        集計用データ.当年合計_要介護２ += 年齢
                        If 集計用データ.当年最高_要介護２ < 年齢 Then 集計用データ.当年最高_要介護２ = 年齢
                        If 集計用データ.当年最低_要介護２.Equals(0L) = True OrElse 集計用データ.当年最低_要介護２ > 年齢 Then 集計用データ.当年最低_要介護２ = 年齢
                    Case "要介護３"
                        r("要介護３人数") = CInt(r("要介護３人数")) + 1
                        集計用データ.当年人数_要介護３ += 1
                        集計用データ.当年合計_要介護３ += 年齢
                        If 集計用データ.当年最高_要介護３ < 年齢 Then 集計用データ.当年最高_要介護３ = 年齢
                        If 集計用データ.当年最低_要介護３.Equals(0L) = True OrElse 集計用データ.当年最低_要介護３ > 年齢 Then 集計用データ.当年最低_要介護３ = 年齢
                    Case "要介護４"
                        r("要介護４人数") = CInt(r("要介護４人数")) + 1
                        集計用データ.当年人数_要介護４ += 1
                        集計用データ.当年合計_要介護４ += 年齢
                        If 集計用データ.当年最高_要介護４ < 年齢 Then 集計用データ.当年最高_要介護４ = 年齢
                        If 集計用データ.当年最低_要介護４.Equals(0L) = True OrElse 集計用データ.当年最低_要介護４ > 年齢 Then 集計用データ.当年最低_要介護４ = 年齢
                    Case "要介護５"
                        r("要介護５人数") = CInt(r("要介護５人数")) + 1
                        集計用データ.当年人数_要介護５ += 1
                        集計用データ.当年合計_要介護５ += 年齢
                        If 集計用データ.当年最高_要介護５ < 年齢 Then 集計用データ.当年最高_要介護５ = 年齢
                        If 集計用データ.当年最低_要介護５.Equals(0L) = True OrElse 集計用データ.当年最低_要介護５ > 年齢 Then 集計用データ.当年最低_要介護５ = 年齢
                    Case "要支援１"
                        r("要支援１人数") = CInt(r("要支援１人数")) + 1
                        集計用データ.当年人数_要支援１ += 1
                        集計用データ.当年合計_要支援１ += 年齢
                        If 集計用データ.当年最高_要支援１ < 年齢 Then 集計用データ.当年最高_要支援１ = 年齢
                        If 集計用データ.当年最低_要支援１.Equals(0L) = True OrElse 集計用データ.当年最低_要支援１ > 年齢 Then 集計用データ.当年最低_要支援１ = 年齢
                    Case "要支援２"
                        r("要支援２人数") = CInt(r("要支援２人数")) + 1
                        集計用データ.当年人数_要支援２ += 1
                        集計用データ.当年合計_要支援２ += 年齢
                        If 集計用データ.当年最高_要支援２ < 年齢 Then 集計用データ.当年最高_要支援２ = 年齢
                        If 集計用データ.当年最低_要支援２.Equals(0L) = True OrElse 集計用データ.当年最低_要支援２ > 年齢 Then 集計用データ.当年最低_要支援２ = 年齢
                    Case Else
                        r("自立人数") = CInt(r("自立人数")) + 1
                        集計用データ.当年人数_自立 += 1
                        集計用データ.当年合計_自立 += 年齢
                        If 集計用データ.当年最高_自立 < 年齢 Then 集計用データ.当年最高_自立 = 年齢
                        If 集計用データ.当年最低_自立.Equals(0L) = True OrElse 集計用データ.当年最低_自立 > 年齢 Then 集計用データ.当年最低_自立 = 年齢
                End Select
            Next

            For Index As Integer = 0 To targetDatas2.Keys.Count - 1
                drec集計用データ = targetDatas2(targetDatas2.Keys(Index))
                ' Previous-year ages are measured at 前年基準日, using the same month rule as the
                ' current year.
                Dim 年齢 As Long = DateDiff(DateInterval.Month, drec集計用データ.生年月日, 前年基準日)
                If drec集計用データ.生年月日.Day > 前年基準日.Day Then
                    年齢 -= 1
                End If
                r = Nothing
                For boundaryIndex As Integer = 0 To dcTarget年齢階層別利用状況表.Keys.Count - 1
                    階層キー = dcTarget年齢階層別利用状況表.Keys(boundaryIndex)
                    If 階層キー.最小値 <= 年齢 AndAlso 階層キー.最大値 >= 年齢 Then
                        r = dcTarget年齢階層別利用状況表(階層キー)
                        Exit For
                    End If
                Next
                If IsNothing(r) = True Then
                    Continue For
                End If
                ' Previous-year users add to 前年人数 and the 前年 statistics, but not to the row's
                ' gender or care-level columns, which show the current year only.
                r("前年人数") = CInt(r("前年人数")) + 1
                集計用データ.前年人数_全体 += 1
                集計用データ.前年合計_全体 += 年齢
                If 集計用データ.前年最高_全体 < 年齢 Then 集計用データ.前年最高_全体 = 年齢
                If 集計用データ.前年最低_全体.Equals(0L) = True OrElse 集計用データ.前年最低_全体 > 年齢 Then 集計用データ.前年最低_全体 = 年齢
                If drec集計用データ.性別.Equals("男性") = True Then
                    集計用データ.前年人数_男性 += 1
                    集計用データ.前年合計_男性 += 年齢
                    If 集計用データ.前年最高_男性 < 年齢 Then 集計用データ.前年最高_男性 = 年齢
                    If 集計用データ.前年最低_男性.Equals(0L) = True OrElse 集計用データ.前年最低_男性 > 年齢 Then 集計用データ.前年最低_男性 = 年齢
                Else
                    集計用データ.前年人数_女性 += 1
                    集計用データ.前年合計_女性 += 年齢
                    If 集計用データ.前年最高_女性 < 年齢 Then 集計用データ.前年最高_女性 = 年齢
                    If 集計用データ.前年最低_女性.Equals(0L) = True OrElse 集計用データ.前年最低_女性 > 年齢 Then 集計用データ.前年最低_女性 = 年齢
                End If

                Select Case drec集計用データ.要介護状態区分等
                    Case "要介護１"
                        集計用データ.前年人数_要介護１ += 1
                        集計用データ.前年合計_要介護１ += 年齢
                        If 集計用データ.前年最高_要介護１ < 年齢 Then 集計用データ.前年最高_要介護１ = 年齢
                        If 集計用データ.前年最低_要介護１.Equals(0L) = True OrElse 集計用データ.前年最低_要介護１ > 年齢 Then 集計用データ.前年最低_要介護１ = 年齢
                    Case "要介護２"
                        集計用データ.前年人数_要介護２ += 1
                        集計用データ.前年合計_要介護２ += 年齢
                        If 集計用データ.前年最高_要介護２ < 年齢 Then 集計用データ.前年最高_要介護２ = 年齢
                        If 集計用データ.前年最低_要介護２.Equals(0L) = True OrElse 集計用データ.前年最低_要介護２ > 年齢 Then 集計用データ.前年最低_要介護２ = 年齢
                    Case "要介護３"
                        集計用データ.前年人数_要介護３ += 1
                        集計用データ.前年合計_要介護３ += 年齢
                        If 集計用データ.前年最高_要介護３ < 年齢 Then 集計用データ.前年最高_要介護３ = 年齢
                        If 集計用データ.前年最低_要介護３.Equals(0L) = True OrElse 集計用データ.前年最低_要介護３ > 年齢 Then 集計用データ.前年最低_要介護３ = 年齢
                    Case "要介護４"
                        集計用データ.前年人数_要介護４ += 1
                        集計用データ.前年合計_要介護４ += 年齢
                        If 集計用データ.前年最高_要介護４ < 年齢 Then 集計用データ.前年最高_要介護４ = 年齢
                        If 集計用データ.前年最低_要介護４.Equals(0L) = True OrElse 集計用データ.前年最低_要介護４ > 年齢 Then 集計用データ.前年最低_要介護４ = 年齢
                    Case "要介護５"
                        集計用データ.前年人数_要介護５ += 1
                        集計用データ.前年合計_要介護５ += 年齢
                        If 集計用データ.前年最高_要介護５ < 年齢 Then 集計用データ.前年最高_要介護５ = 年齢
                        If 集計用データ.前年最低_要介護５.Equals(0L) = True OrElse 集計用データ.前年最低_要介護５ > 年齢 Then 集計用データ.前年最低_要介護５ = 年齢
                    Case "要支援１"
                        集計用データ.前年人数_要支援１ += 1
                        集計用データ.前年合計_要支援１ += 年齢
                        If 集計用データ.前年最高_要支援１ < 年齢 Then 集計用データ.前年最高_要支援１ = 年齢
                        If 集計用データ.前年最低_要支援１.Equals(0L) = True OrElse 集計用データ.前年最低_要支援１ > 年齢 Then 集計用データ.前年最低_要支援１ = 年齢
                    Case "要支援２"
                        集計用データ.前年人数_要支援２ += 1
                        集計用データ.前年合計_要支援２ += 年齢
                        If 集計用データ.前年最高_要支援２ < 年齢 Then 集計用データ.前年最高_要支援２ = 年齢
                        If 集計用データ.前年最低_要支援２.Equals(0L) = True OrElse 集計用データ.前年最低_要支援２ > 年齢 Then 集計用データ.前年最低_要支援２ = 年齢
                    Case Else
                        集計用データ.前年人数_自立 += 1
                        集計用データ.前年合計_自立 += 年齢
                        If 集計用データ.前年最高_自立 < 年齢 Then 集計用データ.前年最高_自立 = 年齢
                        If 集計用データ.前年最低_自立.Equals(0L) = True OrElse 集計用データ.前年最低_自立 > 年齢 Then 集計用データ.前年最低_自立 = 年齢
                End Select
            Next

            ' Example: a band holding 4 of 20 banded users gets 構成比 0.2. With no banded users,
            ' every row keeps 0.
            dv.RowFilter = "データ区分 = " + n.ToString

            '行の更新
            For Each rowView As System.Data.DataRowView In dv
                '構成比と対前年比を設定
                If 0 < 集計用データ.当年人数_全体 Then
                    rowView("構成比") = Round(CDec(rowView("利用人数")) / 集計用データ.当年人数_全体, 3)
                End If

                If CInt(rowView("前年人数")).Equals(0) = False Then
                    rowView("対前年比") = Round(CDec(rowView("利用人数")) / CDec(rowView("前年人数")), 3)
                End If
            Next
        Next

        tbl年齢階層別利用状況表.AcceptChanges()

        ' Each section gets its kind's statistics object and a view sorted by 最小値, so bands print
        ' from youngest to oldest.
        prv = New c印刷プレビューActiveReports_余白設定なし(AR_en.印刷_方向.横, "年齢階層別利用状況表", fcReport印刷.Get印刷設定(), False)
        Dim secList = New List(Of GrapeCity.ActiveReports.SectionReport)

        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then

            If CBool(条件("入所")) = True Then
                '入所
                sec年齢階層別利用状況表 = New rpt年齢階層別利用状況表(条件, 集計, True, False)
                Dim dv入所 As New DataView(tbl年齢階層別利用状況表)
                dv入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.入所))
                dv入所.Sort = "最小値"
                sec年齢階層別利用状況表.DataSource = dv入所
                If dv入所.Count > 0 Then secList.Add(sec年齢階層別利用状況表)
            End If

            If CBool(条件("短期入所")) = True Then
                '短期入所
                sec年齢階層別利用状況表 = New rpt年齢階層別利用状況表(条件, 集計短期, False, True)
                Dim dv短期入所 As New DataView(tbl年齢階層別利用状況表)
                dv短期入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.短期入所))
                dv短期入所.Sort = "最小値"
                sec年齢階層別利用状況表.DataSource = dv短期入所
                If dv短期入所.Count > 0 Then secList.Add(sec年齢階層別利用状況表)
            End If

        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then

            If CBool(条件("入所")) = True Then
                '入所
                sec年齢階層別利用状況表 = New rpt年齢階層別利用状況表_特定(条件, 集計, True, False)
                Dim dv入所 As New DataView(tbl年齢階層別利用状況表)
                dv入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.入所))
                dv入所.Sort = "最小値"
                sec年齢階層別利用状況表.DataSource = dv入所
                If dv入所.Count > 0 Then secList.Add(sec年齢階層別利用状況表)
            End If

            If CBool(条件("短期入所")) = True Then
                '短期入所
                sec年齢階層別利用状況表 = New rpt年齢階層別利用状況表_特定(条件, 集計短期, False, True)
                Dim dv短期入所 As New DataView(tbl年齢階層別利用状況表)
                dv短期入所.RowFilter = "データ区分 = " + CStr(CInt(データ区分.短期入所))
                dv短期入所.Sort = "最小値"
                sec年齢階層別利用状況表.DataSource = dv短期入所
                If dv短期入所.Count > 0 Then secList.Add(sec年齢階層別利用状況表)
            End If

        End If

        If secList.Count.Equals(0) Then
            MessageBox.Show("印刷対象データが存在しません。")
        Else
            prv.Show(secList)
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Stay-length report at 基準日 and a year earlier. It uses active stays from Get入退所管理 and cards
    ''' valid on each date directly, not the per-user dictionaries, so each active stay is one
    ''' count. Lengths are in months and placed into bands labelled in 年. There is no kind split and
    ''' no previous-year column beyond 前年人数.
    ''' </summary>
    Private Sub BtnZaisho_Click(sender As Object, e As EventArgs) Handles BtnZaisho.Click
        Dim frm As New d在所期間別利用状況表印刷
        If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        Dim 基準日, 前年基準日 As DateTime
        Dim drec入退所管理 As D入退所管理
        Dim drec実績 As D被保険者証
        Dim drec階層 As D階層
        Dim r As DataRow
        Dim 集計用データ As C統計情報データ
        Dim prv As c印刷プレビューActiveReports_余白設定なし
        Dim targetData As Dictionary(Of String, D被保険者証)
        Dim targetData2 As Dictionary(Of String, D被保険者証)
        Dim 階層キー As Key階層
        Dim dc在所期間別利用状況表 As Dictionary(Of Key階層, DataRow)
        Dim l階層 As List(Of D階層)
        Dim ldrec入退所管理, ldrec入退所管理_前年 As List(Of D入退所管理)
        Dim tbl在所期間別利用状況表 As DataTable

        Dim sec在所期間別利用状況表 As GrapeCity.ActiveReports.SectionReport
        Dim 条件 As Hashtable = frm.Get出力条件()

        Dim 年齢 As Long

        基準日 = DateJp.[CDate](条件("基準日"))
        前年基準日 = DateAdd(DateInterval.Year, -1, 基準日)
        ' The current and previous stays and cards are all loaded before any counting starts.
        ldrec入退所管理 = Get入退所管理(基準日)
        ldrec入退所管理_前年 = Get入退所管理(前年基準日)
        targetData = Get被保険者証(基準日)
        targetData2 = Get被保険者証(前年基準日)
        l階層 = 階層データ作成(CInt(条件("最小値")), CInt(条件("最大値")), CInt(条件("階層範囲")), CBool(条件("以下")), CBool(条件("未満")), "年")

        集計用データ = New C統計情報データ
        tbl在所期間別利用状況表 = New DataTable
        With tbl在所期間別利用状況表.Columns
            .Add("最小値", GetType(Long))
            .Add("最大値", GetType(Long))
            .Add("階層名称", GetType(String))
            .Add("利用人数", GetType(Integer))
            .Add("構成比", GetType(Decimal))
            .Add("前年人数", GetType(Integer))
            .Add("対前年比", GetType(Decimal))
            .Add("男性人数", GetType(Integer))
            .Add("女性人数", GetType(Integer))
            .Add("要介護１人数", GetType(Integer))
            .Add("要介護２人数", GetType(Integer))
            .Add("要介護３人数", GetType(Integer))
            .Add("要介護４人数", GetType(Integer))
            .Add("要介護５人数", GetType(Integer))
            .Add("要支援１人数", GetType(Integer))
            .Add("要支援２人数", GetType(Integer))
            .Add("自立人数", GetType(Integer))
        End With

        dc在所期間別利用状況表 = New Dictionary(Of Key階層, DataRow)
        ' A zeroed row is created for every band up front, so empty bands still print.
        For Each drec階層 In l階層
            r = tbl在所期間別利用状況表.NewRow
            r("最小値") = drec階層.最小値
            r("最大値") = drec階層.最大値
            r("階層名称") = drec階層.名称
            r("利用人数") = 0
            r("構成比") = 0
            r("前年人数") = 0
            r("対前年比") = 0
            r("男性人数") = 0
            r("女性人数") = 0
            r("要介護１人数") = 0
            r("要介護２人数") = 0
            r("要介護３人数") = 0
            r("要介護４人数") = 0
            r("要介護５人数") = 0
            r("要支援１人数") = 0
            r("要支援２人数") = 0
            r("自立人数") = 0
            tbl在所期間別利用状況表.Rows.Add(r)
            階層キー = New Key階層
            階層キー.最小値 = drec階層.最小値
            階層キー.最大値 = drec階層.最大値
            dc在所期間別利用状況表.Add(階層キー, r)
        Next

        ' Stay length in months from 入所日 to 基準日, minus one when the admission day is later in the
        ' month. The query keeps 入所日 on or before 基準日, so the result is at least 0, and the first
        ' band starts at 0. Example: admitted 2023-01-15 with 基準日 2024-04-01 gives 15 boundaries
        ' minus 1, so 14 months.
        For Each drec入退所管理 In ldrec入退所管理
            年齢 = DateDiff(DateInterval.Month, drec入退所管理.入所日, 基準日)
            If drec入退所管理.入所日.Day > 基準日.Day Then
                年齢 -= 1
            End If

            r = Nothing
            For Index As Integer = 0 To dc在所期間別利用状況表.Keys.Count - 1
                階層キー = dc在所期間別利用状況表.Keys(Index)
                If 階層キー.最小値 <= 年齢 AndAlso 階層キー.最大値 >= 年齢 Then
                    r = dc在所期間別利用状況表(階層キー)
                    Exit For
                End If
            Next
            r("利用人数") = CInt(r("利用人数")) + 1
            集計用データ.当年人数_全体 += 1
            集計用データ.当年合計_全体 += 年齢
            If 集計用データ.当年最高_全体 < 年齢 Then 集計用データ.当年最高_全体 = 年齢
            ' 最低 is seeded when the first stay is counted (人数_全体 reaches 1) rather than by a 0
            ' check, so a 0-month stay can be the minimum.
            If 集計用データ.当年人数_全体.Equals(1) = True OrElse 集計用データ.当年最低_全体 > 年齢 Then 集計用データ.当年最低_全体 = 年齢

            If drec入退所管理.性別.Equals("男性") = True Then
                r("男性人数") = CInt(r("男性人数")) + 1
                集計用データ.当年人数_男性 += 1
                集計用データ.当年合計_男性 += 年齢
            Else
                r("女性人数") = CInt(r("女性人数")) + 1
                集計用データ.当年人数_女性 += 1
                集計用データ.当年合計_女性 += 年齢
            End If

            ' The care level comes from the card valid on 基準日.
            If targetData.ContainsKey(drec入退所管理.FK_利用者) = True Then
                drec実績 = targetData(drec入退所管理.FK_利用者)
                Select Case drec実績.要介護状態区分等
                    Case "要介護１"
                        r("要介護１人数") = CInt(r("要介護１人数")) + 1
                        集計用データ.当年人数_要介護１ += 1
                        集計用データ.当年合計_要介護１ += 年齢
                    Case "要介護２"
                        r("要介護２人数") = CInt(r("要介護２人数")) + 1
                        集計用データ.当年人数_要介護２ += 1
                        集計用データ.当年合計_要介護２ += 年齢
                    Case "要介護３"
                        r("要介護３人数") = CInt(r("要介護３人数")) + 1
                        集計用データ.当年人数_要介護３ += 1
                        集計用データ.当年合計_要介護３ += 年齢
                    Case "要介護４"
                        r("要介護４人数") = CInt(r("要介護４人数")) + 1
                        集計用データ.当年人数_要介護４ += 1
                        集計用データ.当年合計_要介護４ += 年齢
                    Case "要介護５"
                        r("要介護５人数") = CInt(r("要介護５人数")) + 1
                        集計用データ.当年人数_要介護５ += 1
                        集計用データ.当年合計_要介護５ += 年齢
                    Case "要支援１"
                        r("要支援１人数") = CInt(r("要支援１人数")) + 1
                        集計用データ.当年人数_要支援１ += 1
                        集計用データ.当年合計_要支援１ += 年齢
                    Case "要支援２"
                        r("要支援２人数") = CInt(r("要支援２人数")) + 1
                        集計用データ.当年人数_要支援２ += 1
                        集計用データ.当年合計_要支援２ += 年齢
                    Case Else
                        r("自立人数") = CInt(r("自立人数")) + 1
                        集計用データ.当年人数_自立 += 1
                        集計用データ.当年合計_自立 += 年齢
                End Select
            Else
                ' Without a card, a stay counts as 自立 only when the personal 自立 flag is "1".
                ' Otherwise it adds to the totals and gender counts but to no care-level column.
                If drec入退所管理.自立.Equals("1") Then
                    r("自立人数") = CInt(r("自立人数")) + 1
                    集計用データ.当年人数_自立 += 1
                    集計用データ.当年合計_自立 += 年齢
                End If
            End If
        Next

        ' Previous-year stays update only 前年人数 and the 前年 statistics. No gender or care column is
        ' touched here.
        For Each drec入退所管理 In ldrec入退所管理_前年
            年齢 = DateDiff(DateInterval.Month, drec入退所管理.入所日, 前年基準日)
            If drec入退所管理.入所日.Day > 前年基準日.Day Then
                年齢 -= 1
            End If
            r = Nothing
            For Index As Integer = 0 To dc在所期間別利用状況表.Keys.Count - 1
                階層キー = dc在所期間別利用状況表.Keys(Index)
                If 階層キー.最小値 <= 年齢 AndAlso 階層キー.最大値 >= 年齢 Then
                    r = dc在所期間別利用状況表(階層キー)
                    Exit For
                End If
            Next
            r("前年人数") = CInt(r("前年人数")) + 1
            集計用データ.前年人数_全体 += 1
            集計用データ.前年合計_全体 += 年齢
            If 集計用データ.前年最高_全体 < 年齢 Then 集計用データ.前年最高_全体 = 年齢
            If 集計用データ.前年人数_全体.Equals(1) = True OrElse 集計用データ.前年最低_全体 > 年齢 Then 集計用データ.前年最低_全体 = 年齢

            If drec入退所管理.性別.Equals("男性") = True Then
                集計用データ.前年人数_男性 += 1
                集計用データ.前年合計_男性 += 年齢
            Else
                集計用データ.前年人数_女性 += 1
                集計用データ.前年合計_女性 += 年齢
            End If

            If targetData2.ContainsKey(drec入退所管理.FK_利用者) = True Then
                drec実績 = targetData2(drec入退所管理.FK_利用者)
                Select Case drec実績.要介護状態区分等
                    Case "要介護１"
                        集計用データ.前年人数_要介護１ += 1
                        集計用データ.前年合計_要介護１ += 年齢
                    Case "要介護２"
                        集計用データ.前年人数_要介護２ += 1
                        集計用データ.前年合計_要介護２ += 年齢
                    Case "要介護３"
                        集計用データ.前年人数_要介護３ += 1
                        集計用データ.前年合計_要介護３ += 年齢
                    Case "要介護４"
                        集計用データ.前年人数_要介護４ += 1
                        集計用データ.前年合計_要介護４ += 年齢
                    Case "要介護５"
                        集計用データ.前年人数_要介護５ += 1
                        集計用データ.前年合計_要介護５ += 年齢
                    Case "要支援１"
                        集計用データ.前年人数_要支援１ += 1
                        集計用データ.前年合計_要支援１ += 年齢
                    Case "要支援２"
                        集計用データ.前年人数_要支援２ += 1
                        集計用データ.前年合計_要支援２ += 年齢
                    Case Else
                        集計用データ.前年人数_自立 += 1
                        集計用データ.前年合計_自立 += 年齢
                End Select
            Else
                If drec入退所管理.自立.Equals("1") Then
                    集計用データ.前年人数_自立 += 1
                    集計用データ.前年合計_自立 += 年齢
                End If
            End If
        Next

        '行の更新
        For Each row As System.Data.DataRow In tbl在所期間別利用状況表.Rows
            ' 構成比 divides by all current stays. With none, every row keeps 0.
            If 集計用データ.当年人数_全体 > 0 Then
                row("構成比") = Round(CDec(row("利用人数")) / CDec(集計用データ.当年人数_全体), 3)
            End If

            If CInt(row("前年人数")).Equals(0) = False Then
                row("対前年比") = Round(CDec(row("利用人数")) / CDec(row("前年人数")), 3)
            End If
        Next

        tbl在所期間別利用状況表.AcceptChanges()

        prv = New c印刷プレビューActiveReports_余白設定なし(AR_en.印刷_方向.横, "在所期間別利用状況表", fcReport印刷.Get印刷設定(), False)
        Dim secList = New List(Of GrapeCity.ActiveReports.SectionReport)
        ' One view over the whole table, sorted by 最小値 so bands print shortest first.
        Dim dv As New DataView(tbl在所期間別利用状況表)
        dv.Sort = "最小値"

        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then

            ' The edition flags pick the report class. Both receive the conditions and the one
            ' statistics object.
            sec在所期間別利用状況表 = New rpt在所期間別利用状況表(条件, 集計用データ)
            sec在所期間別利用状況表.DataSource = dv
            If dv.Count > 0 Then secList.Add(sec在所期間別利用状況表)

        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then

            sec在所期間別利用状況表 = New rpt在所期間別利用状況表_特定(条件, 集計用データ)
            sec在所期間別利用状況表.DataSource = dv
            If dv.Count > 0 Then secList.Add(sec在所期間別利用状況表)

        End If

        If secList.Count = 0 Then
            MessageBox.Show("印刷対象データが存在しません。")
        Else
            prv.Show(secList)
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' List of admissions and discharges dated within 開始日..終了日, without a previous-year comparison.
    ''' Admission rows (入退所区分 1) and discharge rows (2) share one table. Each kind enabled in the
    ''' dialog becomes a portrait section over its own view, sorted by date.
    ''' </summary>
    Private Sub BtnNyutaishoIchiran_Click(sender As Object, e As EventArgs) Handles BtnNyutaishoIchiran.Click
        Dim frm As New d入退所者一覧表印刷
        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        Dim 条件 As Hashtable = frm.Get出力条件()
        Dim 開始日 As DateTime = DateJp.[CDate](条件("開始日"))
        Dim 終了日 As DateTime = DateJp.[CDate](条件("終了日"))
        Dim drec入所 As D入所
        Dim drec退所 As D退所
        Dim r As DataRow
        Dim prv As c印刷プレビューActiveReports_余白設定なし
        Dim tbl入退所者一覧 As DataTable
        Dim ldrec入所 As List(Of D入所)
        Dim ldrec退所 As List(Of D退所)
        Dim sec入退所者一覧表 As GrapeCity.ActiveReports.SectionReport
        Dim Ititle As String

        tbl入退所者一覧 = New DataTable
        With tbl入退所者一覧.Columns
            .Add("入退所区分", GetType(Integer))
            .Add("氏名", GetType(String))
            .Add("性別", GetType(String))
            .Add("入退所日", GetType(DateTime))
            .Add("入退所日和暦", GetType(String))
            .Add("状況", GetType(String))
            .Add("介護度", GetType(String))
        End With

        '行の挿入
        If CBool(条件("入所")) = True Then
            '入所
            ldrec入所 = Get入所データ(開始日, 終了日)
            For Each drec入所 In ldrec入所
                r = tbl入退所者一覧.NewRow
                r("入退所区分") = 1
                ' The printed name comes from mCashManager.Get利用者情報 by user key, not from the 氏名
                ' column the query returns.
                r("氏名") = mCashManager.Get利用者情報(drec入所.FK_利用者).simei
                r("性別") = drec入所.性別
                r("入退所日") = drec入所.入所日
                ' 入退所日和暦 holds the text from FCLib's 和暦YMD for printing. The DateTime column is
                ' kept for sorting.
                r("入退所日和暦") = FCLib.fc.d日付関係.和暦YMD(drec入所.入所日, False)
                ' Stored text is mapped to a printed label, and 居宅 adds the household type.
                ' Unknown household text prints as その他家族と同居など. Unlisted situations leave 状況 as
                ' DBNull.
                Select Case drec入所.入所前の状況
                    Case "1.居宅"
                        Select Case drec入所.世帯類型
                            Case "1.ひとり暮らし"
                                r("状況") = "居宅（ひとり暮らし）"
                            Case "2.夫婦のみ世帯"
                                r("状況") = "居宅（夫婦のみ世帯）"
                            Case Else
                                r("状況") = "居宅（その他家族と同居など）"
                        End Select
                    Case "2.医療機関入院"
                        r("状況") = "医療機関入院"
                    Case "3.介護老人福祉施設"
                        r("状況") = "介護老人福祉施設"
                    Case "4.介護老人保健施設"
                        r("状況") = "介護老人保健施設"
                    Case "5.介護療養型医療施設"
                        r("状況") = "介護療養型医療施設"
                    Case "6.認知症対応型共同生活介護"
                        r("状況") = "認知症対応型共同生活介護"
                    Case "7.特定施設入居者生活介護"
                        r("状況") = "特定施設入居者生活介護"
                    Case "8.その他"
                        r("状況") = "その他"
                    Case "9.介護医療院"
                        r("状況") = "介護医療院"
                End Select
                ' 介護度 prints the level from Get入所データ, which is 自立 when no card matched and the
                ' user is flagged 自立.
                r("介護度") = drec入所.要介護状態区分等
                tbl入退所者一覧.Rows.Add(r)
            Next
        End If

        If CBool(条件("退所")) = True Then
            '退所
            ldrec退所 = Get退所データ(開始日, 終了日)
            For Each drec退所 In ldrec退所
                r = tbl入退所者一覧.NewRow
                r("入退所区分") = 2
                r("氏名") = mCashManager.Get利用者情報(drec退所.FK_利用者).simei
                r("性別") = drec退所.性別
                r("入退所日") = drec退所.退所日
                r("入退所日和暦") = FCLib.fc.d日付関係.和暦YMD(drec退所.退所日, False)
                Select Case drec退所.退所後の状況
                    Case "1.居宅"
                        r("状況") = "居宅"
                    Case "3.医療機関入院"
                        r("状況") = "医療機関入院"
                    Case "4.死亡"
                        r("状況") = "死亡"
                    Case "5.その他"
                        r("状況") = "その他"
                    Case "6.介護老人福祉施設入所"
                        r("状況") = "介護老人福祉施設入所"
                    Case "7.介護老人保健施設入所"
                        r("状況") = "介護老人保健施設入所"
                    Case "8.介護療養型医療施設入院"
                        r("状況") = "介護療養型医療施設入院"
                    Case "9.介護医療院入所"
                        r("状況") = "介護医療院入所"
                End Select
                r("介護度") = drec退所.要介護状態区分等
                tbl入退所者一覧.Rows.Add(r)
            Next
        End If


        tbl入退所者一覧.AcceptChanges()

        ' The title wording follows the edition flags. When none matches, the title stays empty.
        Ititle = ""
        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then
            Ititle = "入退所者一覧表"
        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then
            Ititle = "入退居者一覧表"
        End If

        prv = New c印刷プレビューActiveReports_余白設定なし(AR_en.印刷_方向.縦, Ititle, fcReport印刷.Get印刷設定(), False)
        Dim secList = New List(Of GrapeCity.ActiveReports.SectionReport)

        ' Two views over the one table split the rows by 入退所区分 and each sorts by the DateTime
        ' column.
        Dim dv入所 As New DataView(tbl入退所者一覧)
        Dim dv退所 As New DataView(tbl入退所者一覧)
        dv入所.RowFilter = "入退所区分 = 1"
        dv退所.RowFilter = "入退所区分 = 2"
        dv入所.Sort = "入退所日"
        dv退所.Sort = "入退所日"

        ' Both sections use rpt入退所者一覧表, told by its flags which kind it shows. An enabled kind
        ' with no rows is left out.
        If CBool(条件("入所")) = True Then
            '入所
            sec入退所者一覧表 = New rpt入退所者一覧表(条件, True, False)
            sec入退所者一覧表.DataSource = dv入所
            If dv入所.Count > 0 Then secList.Add(sec入退所者一覧表)
        End If

        If CBool(条件("退所")) = True Then
            '退所
            sec入退所者一覧表 = New rpt入退所者一覧表(条件, False, True)
            sec入退所者一覧表.DataSource = dv退所
            If dv退所.Count > 0 Then secList.Add(sec入退所者一覧表)
        End If

        If secList.Count.Equals(0) Then
            MessageBox.Show("印刷対象データが存在しません。")
        Else
            prv.Show(secList)
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Counts admissions by situation before entry and discharges by situation after leaving, for
    ''' the period and the same period a year earlier. Zeroed rows are created for every situation
    ''' so all of them print. Each record adds to its row and to a c入退所者数集計表合計データ total, and
    ''' admissions from home also add to the 居宅合計 row. One section prints both directions.
    ''' </summary>
    Private Sub BtnNyutaishoShukei_Click(sender As Object, e As EventArgs) Handles BtnNyutaishoShukei.Click

        Dim frm As New d入退所者数集計表印刷
        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Cursor.Current = Cursors.WaitCursor

        Dim 集計用入所データ, 集計用前年入所データ As List(Of D入所)
        Dim 集計用退所データ, 集計用前年退所データ As List(Of D退所)
        Dim tbl入退所者数集計 As DataTable
        Dim r, r居宅 As DataRow
        Dim prv As c印刷プレビューActiveReports_余白設定なし
        Dim drec入所 As D入所
        Dim drec退所 As D退所
        Dim 入所前状況, 入所前状況_前年 As Key状況
        Dim dc入所前状況 As Dictionary(Of Key状況, DataRow)
        Dim 退所後状況 As Integer
        Dim dc退所後状況 As Dictionary(Of Integer, DataRow)
        Dim sec入退所者数集計 As GrapeCity.ActiveReports.SectionReport
        Dim works入所, works退所 As c入退所者数集計表合計データ
        Dim 条件 As Hashtable = frm.Get出力条件()
        Dim 開始日 As DateTime = DateJp.[CDate](条件("開始日"))
        Dim 終了日 As DateTime = DateJp.[CDate](条件("終了日"))
        Dim 前年開始日 As DateTime = DateAdd(DateInterval.Year, -1, 開始日)
        Dim 前年終了日 As DateTime = DateAdd(DateInterval.Year, -1, 終了日)
        Dim 状況名称 As String = ""
        Dim secList As List(Of GrapeCity.ActiveReports.SectionReport)
        Dim n As Integer
        Dim 当年人数 As Integer
        Dim Iitle As String

        tbl入退所者数集計 = New DataTable
        With tbl入退所者数集計.Columns
            .Add("入退所区分", GetType(Integer))
            .Add("状況コード", GetType(Integer))
            .Add("状況サブコード", GetType(Integer))
            .Add("状況名称", GetType(String))
            .Add("当年人数", GetType(Integer))
            .Add("構成比", GetType(Decimal))
            .Add("前年人数", GetType(Integer))
            .Add("対前年比", GetType(Decimal))
            .Add("男性人数", GetType(Integer))
            .Add("女性人数", GetType(Integer))
            .Add("要介護１人数", GetType(Integer))
            .Add("要介護２人数", GetType(Integer))
            .Add("要介護３人数", GetType(Integer))
            .Add("要介護４人数", GetType(Integer))
            .Add("要介護５人数", GetType(Integer))
            .Add("要支援１人数", GetType(Integer))
            .Add("要支援２人数", GetType(Integer))
            .Add("自立人数", GetType(Integer))
        End With

        '----------------------------------------------------------------------------------------------------
        '入所者に対する処理
        '----------------------------------------------------------------------------------------------------
        集計用入所データ = Get入所者数集計用データ(開始日, 終了日)
        集計用前年入所データ = Get入所者数集計用データ(前年開始日, 前年終了日)
        dc入所前状況 = New Dictionary(Of Key状況, DataRow)
        r居宅 = Nothing
        状況名称 = ""
        ' works入所 gathers admission totals, and its 当年人数 later divides each admission row's count.
        works入所 = New c入退所者数集計表合計データ

        '表を作るための下敷き作成（一度しか発生しないため効率は気にしていない）
        For Index As Integer = 1 To 12
            ' Twelve admission rows are built: three 居宅 household rows, the 居宅合計 row (sub-code
            ' 99), then one row per other situation.
            r = tbl入退所者数集計.NewRow
            Select Case Index
                Case 1
                    入所前状況.状況コード = 入所前状況コード.居宅
                    入所前状況.状況サブコード = 入所前状況サブコード.ひとり暮らし
                    状況名称 = "居宅（ひとり暮らし）"
                Case 2
                    入所前状況.状況コード = 入所前状況コード.居宅
                    入所前状況.状況サブコード = 入所前状況サブコード.夫婦のみ世帯
                    状況名称 = "居宅（夫婦のみ世帯）"
                Case 3
                    入所前状況.状況コード = 入所前状況コード.居宅
                    入所前状況.状況サブコード = 入所前状況サブコード.その他家族と同居など
                    状況名称 = "居宅（その他家族と同居など）"
                Case 4
                    入所前状況.状況コード = 入所前状況コード.居宅
                    入所前状況.状況サブコード = 入所前状況サブコード.合計
                    状況名称 = "居宅合計"
                    ' r居宅 keeps the total row so home admissions can add to it directly, without a
                    ' dictionary lookup.
                    r居宅 = r
                Case 5
                    入所前状況.状況コード = 入所前状況コード.医療機関入院
                    入所前状況.状況サブコード = 0
                    状況名称 = "医療機関入院"
                Case 6
                    入所前状況.状況コード = 入所前状況コード.介護老人福祉施設
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護老人福祉施設"
                Case 7
                    入所前状況.状況コード = 入所前状況コード.介護老人保健施設
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護老人保健施設"
                Case 8
                    入所前状況.状況コード = 入所前状況コード.介護療養型医療施設
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護療養型医療施設"
                Case 9
                    入所前状況.状況コード = 入所前状況コード.認知症対応型共同生活介護
                    入所前状況.状況サブコード = 0
                    状況名称 = "認知症対応型共同生活介護"
                Case 10
                    入所前状況.状況コード = 入所前状況コード.特定施設入居者生活介護
                    入所前状況.状況サブコード = 0
                    状況名称 = "特定施設入居者生活介護"
                Case 11
                    入所前状況.状況コード = 入所前状況コード.その他
                    入所前状況.状況サブコード = 0
                    状況名称 = "その他"
                Case 12
                    入所前状況.状況コード = 入所前状況コード.介護医療院
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護医療院"
            End Select
            ' 入退所区分 1 reuses データ区分.入所. The discharge rows below use 2.
            r("入退所区分") = データ区分.入所
            r("状況コード") = 入所前状況.状況コード
            r("状況サブコード") = 入所前状況.状況サブコード
            r("状況名称") = 状況名称
            ' Columns 4 to 17 are the counts and ratios from 当年人数 to 自立人数, in the order added
            ' above. Zeroing by position depends on that column order.
            For n = 4 To 17
                r(n) = 0
            Next
            tbl入退所者数集計.Rows.Add(r)
            dc入所前状況.Add(入所前状況, r)
        Next

        For Each drec入所 In 集計用入所データ
            入所前状況 = Get入所前状況キー(drec入所.入所前の状況, drec入所.世帯類型)
            ' Keys from unlisted situation text are (0, 0), match no row, and the record is
            ' skipped, so it is missing from works入所 as well.
            If dc入所前状況.ContainsKey(入所前状況) = True Then
                r = dc入所前状況(入所前状況)
            Else
                Continue For
            End If
            r("当年人数") = CInt(r("当年人数")) + 1
            works入所.当年人数 = works入所.当年人数 + 1

            ' Each home admission adds to its household row and again to 居宅合計. So 居宅合計 equals the
            ' sum of the three household rows in every column counted here.
            If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                r居宅("当年人数") = CInt(r居宅("当年人数")) + 1
            End If

            If drec入所.性別.Equals("男性") = True Then
                r("男性人数") = CInt(r("男性人数")) + 1
                works入所.男性人数 = works入所.男性人数 + 1
                If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                    r居宅("男性人数") = CInt(r居宅("男性人数")) + 1
                End If
            Else
                r("女性人数") = CInt(r("女性人数")) + 1
                works入所.女性人数 = works入所.女性人数 + 1
                If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                    r居宅("女性人数") = CInt(r居宅("女性人数")) + 1
                End If
            End If

            Select Case drec入所.要介護状態区分等
                Case "要介護１"
                    r("要介護１人数") = CInt(r("要介護１人数")) + 1
                    works入所.要介護１人数 = works入所.要介護１人数 + 1
                    If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                        r居宅("要介護１人数") = CInt(r居宅("要介護１人数")) + 1
                    End If
                Case "要介護２"
                    r("要介護２人数") = CInt(r("要介護２人数")) + 1
                    works入所.要介護２人数 = works入所.要介護２人数 + 1
                    If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                        r居宅("要介護２人数") = CInt(r居宅("要介護２人数")) + 1
                    End If
                Case "要介護３"
                    r("要介護３人数") = CInt(r("要介護３人数")) + 1
                    works入所.要介護３人数 = works入所.要介護３人数 + 1
                    If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                        r居宅("要介護３人数") = CInt(r居宅("要介護３人数")) + 1
                    End If
                Case "要介護４"
                    r("要介護４人数") = CInt(r("要介護４人数")) + 1
                    works入所.要介護４人数 = works入所.要介護４人数 + 1
                    If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                        r居宅("要介護４人数") = CInt(r居宅("要介護４人数")) + 1
                    End If
                Case "要介護５"
                    r("要介護５人数") = CInt(r("要介護５人数")) + 1
                    works入所.要介護５人数 = works入所.要介護５人数 + 1
                    If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                        r居宅("要介護５人数") = CInt(r居宅("要介護５人数")) + 1
                    End If
                Case "要支援１"
                    r("要支援１人数") = CInt(r("要支援１人数")) + 1
                    works入所.要支援１人数 = works入所.要支援１人数 + 1
                    If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                        r居宅("要支援１人数") = CInt(r居宅("要支援１人数")) + 1
                    End If
                Case "要支援２"
                    r("要支援２人数") = CInt(r("要支援２人数")) + 1
                    works入所.要支援２人数 = works入所.要支援２人数 + 1
                    If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                        r居宅("要支援２人数") = CInt(r居宅("要支援２人数")) + 1
                    End If
                Case Else
                    '未入力の場合もあるため自立以外は不明とする
                    If drec入所.自立.Equals("1") Then
                        ' A record not flagged 自立 still counts in 当年人数 and the gender counts but
                        ' in no care-level column. The care columns can therefore sum to less than
                        ' 当年人数.
                        r("自立人数") = CInt(r("自立人数")) + 1
                        works入所.自立人数 = works入所.自立人数 + 1
                        If 入所前状況.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                            r居宅("自立人数") = CInt(r居宅("自立人数")) + 1
                        End If
                    End If
            End Select
        Next

        ' Previous-year admissions add only to 前年人数: of their own row, of works入所, and of 居宅合計
        ' when they came from home.
        For Each drec入所 In 集計用前年入所データ
            入所前状況 = Get入所前状況キー(drec入所.入所前の状況, drec入所.世帯類型)
            If dc入所前状況.ContainsKey(入所前状況) = True Then
                r = dc入所前状況(入所前状況)
            Else
                Continue For
            End If

            入所前状況_前年 = Get入所前状況キー(drec入所.入所前の状況, drec入所.世帯類型)
            If dc入所前状況.ContainsKey(入所前状況_前年) = True Then
                r = dc入所前状況(入所前状況_前年)
            Else
                Continue For
            End If

            ' Only 前年人数 changes, so previous-year gender and care levels are not reported.
            r("前年人数") = CInt(r("前年人数")) + 1
            works入所.前年人数 = works入所.前年人数 + 1

            If 入所前状況_前年.状況コード.Equals(CInt(入所前状況コード.居宅)) AndAlso IsNothing(r居宅) = False Then
                r居宅("前年人数") = CInt(r居宅("前年人数")) + 1
            End If
        Next
        '----------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------------------------------
        '退所者に対する処理
        '----------------------------------------------------------------------------------------------------
        集計用退所データ = Get退所者数集計用データ(開始日, 終了日)
        集計用前年退所データ = Get退所者数集計用データ(前年開始日, 前年終了日)
        ' Discharge rows are keyed by the integer code alone, matching what Get退所後状況キー returns.
        dc退所後状況 = New Dictionary(Of Integer, DataRow)
        works退所 = New c入退所者数集計表合計データ

        '表を作るための下敷き作成（一度しか発生しないため効率は気にしていない）
        For Index As Integer = 1 To 8
            ' Eight discharge rows are built, one per listed code. The Key状況 variable only carries
            ' the code, with sub-code 0, while each row is filled.
            r = tbl入退所者数集計.NewRow
            Select Case Index
                Case 1
                    入所前状況.状況コード = 退所後状況コード.居宅
                    入所前状況.状況サブコード = 0
                    状況名称 = "居宅"
                Case 2
                    入所前状況.状況コード = 退所後状況コード.医療機関入院
                    入所前状況.状況サブコード = 0
                    状況名称 = "医療機関入院"
                Case 3
                    入所前状況.状況コード = 退所後状況コード.死亡
                    入所前状況.状況サブコード = 0
                    状況名称 = "死亡"
                Case 4
                    入所前状況.状況コード = 退所後状況コード.その他
                    入所前状況.状況サブコード = 0
                    状況名称 = "その他"
                Case 5
                    入所前状況.状況コード = 退所後状況コード.介護老人福祉施設入所
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護老人福祉施設入所"
                Case 6
                    入所前状況.状況コード = 退所後状況コード.介護老人保健施設入所
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護老人保健施設入所"
                Case 7
                    入所前状況.状況コード = 退所後状況コード.介護療養型医療施設入院
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護療養型医療施設入院"
                Case 8
                    入所前状況.状況コード = 退所後状況コード.介護医療院入所
                    入所前状況.状況サブコード = 0
                    状況名称 = "介護医療院入所"
            End Select
            ' 入退所区分 2 marks discharge rows, which the ratio pass and the final sort depend on.
            r("入退所区分") = 2
            r("状況コード") = 入所前状況.状況コード
            r("状況サブコード") = 入所前状況.状況サブコード
            r("状況名称") = 状況名称
            For n = 4 To 17
                r(n) = 0
            Next
            tbl入退所者数集計.Rows.Add(r)
            dc退所後状況.Add(入所前状況.状況コード, r)
        Next

        ' Discharges have no household split and no total row, so each record touches exactly one
        ' row plus works退所.
        For Each drec退所 In 集計用退所データ
            退所後状況 = Get退所後状況キー(drec退所.退所後の状況)
            If dc退所後状況.ContainsKey(退所後状況) = True Then
                r = dc退所後状況(退所後状況)
            Else
                Continue For
            End If

            r("当年人数") = CInt(r("当年人数")) + 1
            works退所.当年人数 = works退所.当年人数 + 1

            If drec退所.性別.Equals("男性") = True Then
                r("男性人数") = CInt(r("男性人数")) + 1
                works退所.男性人数 = works退所.男性人数 + 1
            Else
                r("女性人数") = CInt(r("女性人数")) + 1
                works退所.女性人数 = works退所.女性人数 + 1
            End If

            Select Case drec退所.要介護状態区分等
                Case "要介護１"
                    r("要介護１人数") = CInt(r("要介護１人数")) + 1
                    works退所.要介護１人数 = works退所.要介護１人数 + 1
                Case "要介護２"
                    r("要介護２人数") = CInt(r("要介護２人数")) + 1
                    works退所.要介護２人数 = works退所.要介護２人数 + 1
                Case "要介護３"
                    r("要介護３人数") = CInt(r("要介護３人数")) + 1
                    works退所.要介護３人数 = works退所.要介護３人数 + 1
                Case "要介護４"
                    r("要介護４人数") = CInt(r("要介護４人数")) + 1
                    works退所.要介護４人数 = works退所.要介護４人数 + 1
                Case "要介護５"
                    r("要介護５人数") = CInt(r("要介護５人数")) + 1
                    works退所.要介護５人数 = works退所.要介護５人数 + 1
                Case "要支援１"
                    r("要支援１人数") = CInt(r("要支援１人数")) + 1
                    works退所.要支援１人数 = works退所.要支援１人数 + 1
                Case "要支援２"
                    r("要支援２人数") = CInt(r("要支援２人数")) + 1
                    works退所.要支援２人数 = works退所.要支援２人数 + 1
                Case Else
                    '未入力の場合もあるため自立以外は不明とする
                    If drec退所.自立.Equals("1") Then
                        r("自立人数") = CInt(r("自立人数")) + 1
                        works退所.自立人数 = works退所.自立人数 + 1
                    End If
            End Select
        Next

        ' Previous-year discharges add only to 前年人数 of their row and of works退所.
        For Each drec退所 In 集計用前年退所データ
            退所後状況 = Get退所後状況キー(drec退所.退所後の状況)
            If dc退所後状況.ContainsKey(退所後状況) = True Then
                r = dc退所後状況(退所後状況)
            Else
                Continue For
            End If

            '前年の集計
            退所後状況 = Get退所後状況キー(drec退所.退所後の状況)
            If dc退所後状況.ContainsKey(退所後状況) = True Then
                r = dc退所後状況(退所後状況)
            Else
                Continue For
            End If
            r("前年人数") = CInt(r("前年人数")) + 1
            works退所.前年人数 = works退所.前年人数 + 1
        Next

        'DataViewインスタンスdvを作成する
        Dim dv As New DataView(tbl入退所者数集計)

        '行の更新
        For n = 1 To 2
            ' Ratios are computed per direction. The view is filtered by 入退所区分, and 構成比 divides by
            ' that direction's 当年人数. Example: 3 of 12 admissions from 医療機関入院 gives 0.25. 居宅合計 gets
            ' the share of all home admissions.
            dv.RowFilter = "入退所区分 = " + n.ToString
            If n.Equals(1) Then
                当年人数 = works入所.当年人数
            Else
                当年人数 = works退所.当年人数
            End If

            For Each rowView As System.Data.DataRowView In dv
                '構成比と対前年比を設定
                If 0 < 当年人数 Then
                    ' With no current records in a direction, that direction's rows keep 構成比 0.
                    rowView("構成比") = Round(CDec(rowView("当年人数")) / 当年人数, 3)
                End If

                If CInt(rowView("前年人数")).Equals(0) = False Then
                    rowView("対前年比") = Round(CDec(rowView("当年人数")) / CDec(rowView("前年人数")), 3)
                End If
            Next
        Next


        tbl入退所者数集計.AcceptChanges()

        Iitle = ""
        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then
            Iitle = "入退所者数集計表"
        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then
            Iitle = "入退居者数集計表"
        End If


        prv = New c印刷プレビューActiveReports_余白設定なし(AR_en.印刷_方向.横, Iitle, fcReport印刷.Get印刷設定(), False)
        secList = New List(Of GrapeCity.ActiveReports.SectionReport)

        ' Clearing the filter puts both directions into one view. Sorting by code and sub-code
        ' places 居宅合計 (99) after the household rows, matching the order in which the rows were
        ' built.
        dv.RowFilter = ""
        dv.Sort = "入退所区分, 状況コード, 状況サブコード"

        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then

            ' The conditions and both totals objects go to the report constructor. A single
            ' section covers admissions and discharges.
            sec入退所者数集計 = New rpt入退所者数集計表(条件, works入所, works退所)
            sec入退所者数集計.DataSource = dv
            If dv.Count > 0 Then secList.Add(sec入退所者数集計)

        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then

            sec入退所者数集計 = New rpt入退所者数集計表_特定(条件, works入所, works退所)
            sec入退所者数集計.DataSource = dv
            If dv.Count > 0 Then secList.Add(sec入退所者数集計)

        End If


        If secList.Count.Equals(0) Then
            MessageBox.Show("印刷対象データが存在しません。")
        Else
            prv.Show(secList)
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closes the form with DialogResult Cancel without building any report.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
