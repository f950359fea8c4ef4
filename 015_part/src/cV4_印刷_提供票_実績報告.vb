' Reads the selected month's provision-sheet rows, keeps only those whose monthly record and sheet
' are both undeleted, and groups them by resident into one print page each. Every service prints
' as two rows, plan then actual, with a mark on each day that has a count and the row's total at
' the end. The layout has an 800-wide label column, 31 equal day columns and a 100-wide count
' column, with every row 45 high.
Option Strict Off
Option Explicit On

Imports FCLib

''' <summary>
''' Prints the month's provision sheets with their actuals (提供票・実績報告) of the selected month, one page per
''' resident: each row its service and, per day, "予" for the plan and "実" for the actual, with the counts.
''' The pages go to m印刷処理.PrintDataListOfList, which the caller previews.
''' </summary>
Public Class cV4_印刷_提供票_実績報告

    Public Sub Exec提供票_実績報告印刷(ByVal formx As d印刷中, ByVal lblMsg As Label, ByVal pBar As ProgressBar)
        Dim iYM As Integer = mFirstCare_共通情報.Selected基準年月
        Dim ado As New cAdo(False)
        ' The rows are ordered by resident, then by service type, so each page lists its services
        ' in that order.
        ado.GetRs("Select P.* From [T_予定管理_提供票_月間] P Inner Join [T_実績管理_月間個人実績_月単位] M On M.[PK_メイン] = P.[FK_メイン] And M.[レコード削除情報] Is Null " &
                  "Where P.[レコード削除情報] Is Null And M.[対象年月] = @p0 Order By M.[FK_利用者], P.[サービス種類]", iYM)
        ado.Close()
        ' The sorted keys make pages print in resident-key order.
        Dim 利用者別 As New SortedDictionary(Of String, List(Of cV4_提供票_月間DB_データ))
        Do Until ado.EOF
            Dim md As New cV4_提供票_月間DB_データ
            ado.Load_1レコード(md, Nothing)
            ado.MoveNext()
            If Not 利用者別.ContainsKey(md.FK_利用者) Then 利用者別.Add(md.FK_利用者, New List(Of cV4_提供票_月間DB_データ))
            利用者別(md.FK_利用者).Add(md)
        Loop
        pBar.Maximum = 利用者別.Count : pBar.Value = 0
        Dim w As Integer = m印刷処理.PrintableSize.Width
        ' The label and count columns take 900, and the rest is split into 31 days. Example: a
        ' width of 2450 gives (2450 - 900) \ 31 = 50.
        Dim 日幅 As Integer = (w - 900) \ 31
        For Each kv As KeyValuePair(Of String, List(Of cV4_提供票_月間DB_データ)) In 利用者別
            ' Pages already added stay in the print list when the user cancels.
            If formx.Isキャンセル Then Return
            pBar.Value += 1
            Dim cr As cCashRiyosya = mCashManager.Get利用者情報(kv.Key)
            lblMsg.Text = cr.simei & " さんを印刷しています..." : lblMsg.Refresh()
            ' Uses the certificate valid on the month's last day.
            Dim hi As cCashHokensyo = cr.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(iYM), False, "")
            Dim page As New List(Of c印刷_Cell)
            m印刷処理.PrintDataListOfList.Add(page)
            セル(page, 0, 0, w, "サービス提供票・実績報告（" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(iYM)) & "）").FontBold = True
            セル(page, 0, 50, w, cr.simei & " 様　保険者番号：" & hi.HokensyaNo & "　被保険者番号：" & hi.HihoNo & "　" & hi.Yokaigodo)
            For d As Integer = 1 To 31
                セル(page, 800 + (d - 1) * 日幅, 100, 日幅, CStr(d))
            Next
            セル(page, 800 + 31 * 日幅, 100, 100, "回数")
            ' The service rows start below the title, name and day-number rows at 0, 50 and 100.
            Dim y As Integer = 145
            For Each md As cV4_提供票_月間DB_データ In kv.Value
                For Each 実績 As Boolean In {False, True}
                    Dim モード As en.プランまたは実績 = If(実績, en.プランまたは実績.実績, en.プランまたは実績.プラン)
                    セル(page, 0, y, 800, If(実績, "", c請求_基本.Getサービス種類名称(md.strサービス種類, en.Getサービス種類名称_オプション.短縮名) & " " & md.サービスコード名称))
                    Dim n As Integer = 0
                    For d As Integer = 1 To 31
                        Dim v As Integer = md.Get日付(モード, d)
                        ' The count column sums the day values, so a day with 2 adds 2 but still
                        ' shows one mark.
                        n += v
                        セル(page, 800 + (d - 1) * 日幅, y, 日幅, If(0 < v, If(実績, "実", "予"), ""))
                    Next
                    セル(page, 800 + 31 * 日幅, y, 100, CStr(n))
                    y += 45
                Next
            Next
        Next
    End Sub

    Private Shared Function セル(ByVal page As List(Of c印刷_Cell), ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal s As String) As c印刷_Cell
        Return New c印刷_Cell(page, x, y, w, 45, Color.White, s)
    End Function
End Class
