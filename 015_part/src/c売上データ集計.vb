Option Strict Off
Option Explicit On

Imports FCLib

''' <summary>
''' The sales data of the months aggregated for the yearly report, keyed by each month's first day;
''' d年次報告資料印刷 reads a month and the same month a year earlier from it. Each month is the
''' residents' invoice calculation (cTMS_請求計算) turned into sales rows (cデータ_売上データ).
''' </summary>
Public Class c売上データ集計
    Public Shared dc売上データ As New Dictionary(Of Date, cデータ_売上データ)

    ''' <summary>
    ''' The data of the last aggregated period (K_管理情報): kept from this session, else aggregated again.
    ''' </summary>
    Public Shared Sub Get売上データ()
        If dc売上データ.Count > 0 Then Exit Sub
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs("Select [年次報告集計_集計開始日], [年次報告集計_集計終了日] From [K_管理情報] Where [レコード削除情報] Is Null")
        If ado.EOF OrElse mAdo.isNullDate(ado.GetDate("年次報告集計_集計開始日")) Then Exit Sub
        Dim 開始年月 As Date = fc.d日付関係.月初(ado.GetDate("年次報告集計_集計開始日"))
        売上データ集計(開始年月, DateDiff(DateInterval.Month, 開始年月, ado.GetDate("年次報告集計_集計終了日")) + 1, True, True)
    End Sub

    ''' <summary>
    ''' Aggregates 期間 months from 開始年月 (and, with is前年同月も集計, the same months a year earlier)
    ''' into dc売上データ. False when the calculation was stopped or failed.
    ''' </summary>
    Public Shared Function 売上データ集計(ByVal 開始年月 As Date, ByVal 期間 As Integer, ByVal is前年同月も集計 As Boolean, ByVal is進行状況表示 As Boolean) As Boolean
        dc売上データ = New Dictionary(Of Date, cデータ_売上データ)
        For i As Integer = 0 To 期間 - 1
            For Each 月 As Date In If(is前年同月も集計, {開始年月.AddMonths(i), 開始年月.AddMonths(i - 12)}, {開始年月.AddMonths(i)})
                If dc売上データ.ContainsKey(月) Then Continue For
                Dim jobs As New List(Of cデータ_請求手順_利用者別)
                For r As Integer = 1 To UBound(mCashManager.mRiyosya)
                    Dim ri As cCashRiyosya = mCashManager.mRiyosya(r)
                    If ri IsNot Nothing AndAlso ri.IsYuko Then jobs.Add(New cデータ_請求手順_利用者別 With {.FK_利用者 = ri.PK_Key, .氏名 = ri.simei, .氏名_フリガナ = ri.simeiKana, .Is選択済み = True})
                Next
                Dim 請求書 As List(Of cデータ_請求_利用者請求書) = cTMS_請求計算.Exec請求計算(fc.d日付関係.西暦YM_Int(月), jobs.ToArray, Not is進行状況表示)
                If c印刷_利用者請求書.Is処理中断 OrElse Not c印刷_利用者請求書.Is処理完了 Then Return False
                Dim 計算結果 As New Dictionary(Of 請求計算結果Key, cV4_請求_利用者情報)
                For Each rd As cV4_請求_利用者情報 In If(c印刷_利用者請求書.請求計算結果_利用者リスト, New List(Of cV4_請求_利用者情報))
                    計算結果(New 請求計算結果Key With {.FK_利用者 = rd._FK_利用者, .請求_入所または短期または通所_指定 = rd._請求_入所または短期または通所_指定, .保険者番号 = rd._保険者番号, .被保険者番号 = rd._被保険者番号}) = rd
                Next
                Dim 特定入所者 As Dictionary(Of String, List(Of stデータ_負担額データ)) = Nothing, 減額 As Dictionary(Of String, List(Of stデータ_負担額データ)) = Nothing
                Get負担額データ(月, 特定入所者, 減額)
                dc売上データ(月) = New cデータ_売上データ(請求書, 計算結果, 特定入所者, 減額)
            Next
        Next
        Return True
    End Function

    ''' <summary>The burden certificates valid in the month by resident: those with a food limit (特定入所者), and the reductions (制度 2).</summary>
    Private Shared Sub Get負担額データ(ByVal 月 As Date, ByRef o特定入所者 As Dictionary(Of String, List(Of stデータ_負担額データ)), ByRef o減額 As Dictionary(Of String, List(Of stデータ_負担額データ)))
        o特定入所者 = New Dictionary(Of String, List(Of stデータ_負担額データ))
        o減額 = New Dictionary(Of String, List(Of stデータ_負担額データ))
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs("SELECT * FROM T_利用者情報_負担額 WHERE (有効期間_開始 <= @p0) AND (有効期間_終了 >= @p1) AND (レコード削除情報 IS NULL)", 月.AddMonths(1).AddDays(-1), 月)
        Do While Not ado.EOF
            Dim st As New stデータ_負担額データ With {.FK_利用者 = ado.GetString("FK_利用者"), .保険者番号 = ado.GetString("保険者番号"), .被保険者番号 = ado.GetString("被保険者番号"),
                .制度 = ado.GetString("制度"), .助成費の支給方法 = ado.GetString("助成費の支給方法"), .有効期間_開始 = ado.GetDate("有効期間_開始"), .有効期間_終了 = ado.GetDate("有効期間_終了"),
                .特定負担限度額_食費 = ado.GetInt("特定負担限度額_食費"), .段階 = ado.GetString("段階")}
            If st.特定負担限度額_食費 > 0 Then Add負担額(o特定入所者, st)
            If fc.ToInt(st.制度, False) = cV4_請求_利用者情報.en負担限度額減額制度.社福減額あり Then Add負担額(o減額, st)
            ado.MoveNext()
        Loop
    End Sub

    Private Shared Sub Add負担額(ByVal dc As Dictionary(Of String, List(Of stデータ_負担額データ)), ByVal st As stデータ_負担額データ)
        If Not dc.ContainsKey(st.FK_利用者) Then dc.Add(st.FK_利用者, New List(Of stデータ_負担額データ))
        dc(st.FK_利用者).Add(st)
    End Sub
End Class
