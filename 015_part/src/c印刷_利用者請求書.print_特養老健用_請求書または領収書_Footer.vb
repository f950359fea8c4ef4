' Builds the footer of a care-facility invoice or receipt by appending positioned c印刷_Cell objects
' to pdList. Most cells are made with CellCopy from the previous cell, so pd always holds the most
' recent cell and later positions depend on it; pd1 and pd3 keep anchors to return to. A caption
' containing "請求" selects invoice content, any other caption receipt content. The main block draws
' a service-type line, the billing month, a one-cell-per-day calendar with used days circled, an
' optional remark box and payment or receipt notes. Afterwards, when Debug検証用リスト holds more than
' one entry, the billed total is checked against its first entry.
#Region "Option&Import"
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports FCLib
Imports FCLib.fc
Imports FCLib.mAdo
#End Region

Partial Public Class c印刷_利用者請求書


    Private Sub print_特養老健用_請求書または領収書_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal seikyusyoData As cデータ_請求_利用者請求書, ByVal printWidth As Int32, ByRef endOfTop As Int32, ByVal caption As String)
        Dim pd As c印刷_Cell = Nothing
        ' Light grey (220,220,220), used as the background for holidays, Sundays and Saturdays.
        Dim 白 As Color = Color.FromArgb(220, 220, 220)

        ' Only for the 特養 edition with the PropIni_ flag set, and only on invoices. That
        ' edition-and-flag combination is left out of the calendar block below, so there the
        ' footer is at most this debit-date line.
        If fc.Is特養版 AndAlso PropIni_.Isあさひ荘_老健or特養 AndAlso 0 < InStr(caption, "請求") Then
            If 0 < InStr(seikyusyoData.請求_お支払い方法, "引落") AndAlso Is印刷_引き落とし日 Then
                pd = New c印刷_Cell(pdList)
                With pd
                    .FontSet(9, "ＭＳ ゴシック", False)
                    .left = 50
                    ' Positioned 50 units below endOfTop, the caller's bottom edge. endOfTop is
                    ' read but never assigned in this method.
                    .top = endOfTop + 50
                    .height = 80
                    .NoFrame = True
                    .Text1 = Trim(引き落とし日文言_前) & "　" & fc.d日付関係.和暦YMD(引き落とし日, False) & "　" & Trim(引き落とし日文言_後)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                End With
            End If
        End If

        ' Calendar footer for the 老健 and 介護医療院 editions, and for 特養 without the PropIni_ flag.
        If fc.Is老健版 OrElse fc.Is介護医療院版 OrElse (fc.Is特養版 AndAlso Not PropIni_.Isあさひ荘_老健or特養) Then


            Dim カレンダーセルの幅Max As Int32 = 100
            Dim 一行の高さ As Int32 = 54
            ' Day cells share the width left after a 100-unit margin, truncated by fix. For
            ' example, printWidth 1960 gives (1960 - 100) / 31 = 60.
            Dim カレンダーセルの幅 As Int32 = fix((printWidth - カレンダーセルの幅Max) / 31)

            Const indentSpace As String = "　"
            pd = New c印刷_Cell(pdList)
            With pd
                .left = 50
                .width = 550 '文字が見えるように幅を制限
                .height = 一行の高さ
                .top = endOfTop + 50
                .NoFrame = True
                Dim fix文字列 As String
                fix文字列 = ""
                ' fix文字列 stays empty when no branch matches, for example the 介護医療院 edition with a
                ' day-service type, so the sentence starts with no service name.
                If fc.Is特養版 Then
                    If seikyusyoData.Isサービス種類_入所系 Then
                        fix文字列 = "介護老人福祉施設の"
                    ElseIf seikyusyoData.Isサービス種類_短期系 Then
                        fix文字列 = "短期入所生活介護の"
                    ElseIf seikyusyoData.Isサービス種類_通所系 Then
                        fix文字列 = "通所介護の"
                    End If
                ElseIf fc.Is老健版 Then
                    If seikyusyoData.Isサービス種類_入所系 Then
                        fix文字列 = "介護老人保健施設の"
                    ElseIf seikyusyoData.Isサービス種類_短期系 Then
                        fix文字列 = "短期入所療養介護の"
                    ElseIf seikyusyoData.Isサービス種類_通所系 Then
                        fix文字列 = "通所リハビリテーションの"
                    End If
                ElseIf fc.Is介護医療院版 Then
                    If seikyusyoData.Isサービス種類_入所系 Then
                        fix文字列 = "介護医療院の"
                    ElseIf seikyusyoData.Isサービス種類_短期系 Then
                        fix文字列 = "短期入所療養介護の"
                    End If
                End If
                .Text1 = indentSpace & indentSpace & indentSpace & indentSpace & indentSpace & indentSpace & fix文字列 & "ご利用日は○で記されます。"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            End With

            '月セル
            pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
            With pd
                .width = 180
                .height = 一行の高さ
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                ' Only the month number is printed, taken from 請求対象年月.
                .Text1 = fc.d日付関係.西暦M_Int(seikyusyoData.請求対象年月) & "月分"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            End With

            'カレンダー
            For i As Int32 = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(seikyusyoData.請求対象年月))
                ' Runs from day 1 to the last day of the billing month, 28 to 31 passes. Each pass
                ' ends with pd on the day-number cell, not the weekday cell pd3, so each day is
                ' copied from the previous day's number cell, and day 1 from the month cell.
                pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.縦)
                With pd
                    .NoFrame = False
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FrameBold = FCLib.en.印刷_線の幅.細線
                    ' Square cells: height equals the width computed above.
                    .width = カレンダーセルの幅
                    .height = カレンダーセルの幅
                    .BackColor = Color.White
                    .FontColor = Color.Black
                End With

                ' Date for day i of the billing month, used for the weekday and holiday checks.
                Dim dateWork As DateTime = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(seikyusyoData.請求対象年月), i)

                Dim youbi As String = fc.d日付関係.曜日_カッコつき1文字(dateWork)
                ' A second cell at the same position carries the number, circle and colours on top
                ' of the framed cell made just above.
                pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.カレント)
                With pd
                    .Text1 = i
                    .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
                    ' The used-day list is chosen by service type, indexed by day of month; any
                    ' type that is neither 入所系 nor 短期系 falls back to the 通所系 list. A day counts as
                    ' used when its entry is above 0.
                    If (seikyusyoData.Isサービス種類_入所系 AndAlso 0 < seikyusyoData.入所系_サービス利用日リスト(i)) OrElse _
                        (seikyusyoData.Isサービス種類_短期系 AndAlso 0 < seikyusyoData.短期系_サービス利用日リスト(i)) OrElse _
                        (Not seikyusyoData.Isサービス種類_入所系 AndAlso Not seikyusyoData.Isサービス種類_短期系 AndAlso 0 < seikyusyoData.通所系_サービス利用日リスト(i)) Then
                        '丸つける
                        .WithCircle = CInt((カレンダーセルの幅 - 10) / 2)
                    End If
                    .BackColor = Color.White
                    .FontColor = Color.Black
                    ' A holiday check comes first, so a holiday on a Saturday gets red rather than
                    ' blue. Sundays get red and Saturdays blue, both on the grey background.
                    If mCashManager.Holiday.IsHoliday(dateWork) Then
                        .BackColor = 白
                        .FontColor = Color.Red
                    Else
                        If 0 < InStr(youbi, "日") Then
                            .BackColor = 白
                            .FontColor = Color.Red
                        ElseIf 0 < InStr(youbi, "土") Then
                            .BackColor = 白
                            .FontColor = Color.Blue
                        End If
                    End If
                End With

                Dim pd3 As c印刷_Cell = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                With pd3
                    ' Only the second character of the weekday string goes into the cell below the
                    ' day number.
                    .Text1 = Mid(youbi, 2, 1)
                End With
            Next


            '請求書備考
            If 0 < InStr(caption, "請求") AndAlso Not (mCashManager.Get自社情報.請求_請求書備考 = "") Then

            ElseIf 0 < InStr(caption, "領収") AndAlso Not (mCashManager.Get自社情報.請求_領収書備考 = "") Then

            Else
                GoTo 備考印字セクションStop
            End If
            ' The "備考" label and the box below use fixed positions near the bottom of the page,
            ' not positions taken from the calendar.
            pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .top = 2430
                .Text1 = "備考"
                .NoFrame = True
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .left = 300
                .width = 0
                .BackColor = Color.White
                .FontColor = Color.Black
            End With
            pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.縦)
            With pd
                .FrameBold = FCLib.en.印刷_線の幅.細線
                .left = 400
                .top = 2400
                .height = 230
                .width = 860
                .NoFrame = False
            End With

            ' The remark text is split into lines by m印刷処理.MakeSentence, called with 21 and
            ' vbCrLf.
            Dim S() As String = {""}
            If 0 < InStr(caption, "請求") Then
                S = m印刷処理.MakeSentence(mCashManager.Get自社情報.請求_請求書備考, 21, vbCrLf, False)
            Else
                S = m印刷処理.MakeSentence(mCashManager.Get自社情報.請求_領収書備考, 21, vbCrLf, False)
            End If

            ' Fixes the array at indices 0 to 6. Lines past index 6 are dropped, missing ones
            ' become Nothing, and index 0 is never printed.
            ReDim Preserve S(6)
            For i As Int32 = 1 To 6
                If i = 1 Then
                    ' The first row is copied at the box's own position, moved down 4 and given a
                    ' sixth of the box height: 230 / 6 gives 38 after CInt. Later rows are copied
                    ' from the row before.
                    pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.カレント, 1) : pd.top += 4 : pd.height = CInt(pd.height / 6)
                Else
                    pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.横, 1)
                End If

                With pd
                    .NoFrame = True
                    .Text1 = S(i)
                    .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                End With
            Next
備考印字セクションStop:

            ' pd here is the last remark row, or the last calendar cell if the remark box was
            ' skipped. The debit-date line is placed 90 below it.
            If 0 < InStr(caption, "請求") Then
                If 0 < InStr(seikyusyoData.請求_お支払い方法, "引落") AndAlso Is印刷_引き落とし日 Then
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                    With pd
                        .NoFrame = True
                        .left = 50
                        .top += 90
                        .Text1 = Trim(引き落とし日文言_前) & "　" & fc.d日付関係.和暦YMD(引き落とし日, False) & "　" & Trim(引き落とし日文言_後)
                        .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                    End With
                ElseIf PropIni_.Is銀の舟_老健 AndAlso 0 < InStr(seikyusyoData.請求_お支払い方法, "振込") Then

                    ' The bank-transfer block sits at a fixed top of 2500, independent of the
                    ' cells above.
                    Dim sonota_項目_開始Top As Int32 = 2500
                    Dim sonota_項目_開始Left As Int32 = 50
                    Dim sonota_項目_開始height As Int32 = 40

                    pd = New c印刷_Cell(pdList, sonota_項目_開始Left, sonota_項目_開始Top, printWidth - sonota_項目_開始Left, sonota_項目_開始height, Color.White, "", FCLib.en.印刷_枠指定.全枠)
                    With pd
                        .FontSet(10, "ＭＳ ゴシック", False)
                        .Text1 = "振り込みによる入金の場合、請求額を下記の振り込み口座にお振り込みください。"
                    End With
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                    With pd
                        .NoFrame = False '断線で表は無理
                        .height = 110
                        .width = 300
                        .Text1 = "振込先口座"
                        .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央
                        .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
                    End With
                    ' pd1 keeps the "振込先口座" label cell, so the notes below can be placed from it
                    ' after the bank detail cells.
                    Dim pd1 As c印刷_Cell = pd
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.縦)
                    With pd
                        .width = 1000
                    End With
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.カレント)
                    With pd
                        .NoFrame = True
                        .height = sonota_項目_開始height
                        .top += 15
                        .FontSet(11, "ＭＳ ゴシック", False)
                        .Text1 = "　　サンプル銀行中央支店"
                        .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央
                        .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                    End With
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                    With pd
                        .top += 5
                        .Text1 = "　　フツウ　１２３４５６７　医療法人社団サンプル会"
                    End With

                    ' Copied from pd1, not from the last bank line, then reset to full print width
                    ' for the notice lines.
                    pd = pd1.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                    With pd
                        .NoFrame = True
                        .top += 20
                        .left = sonota_項目_開始Left
                        .width = printWidth - sonota_項目_開始Left
                        .height = sonota_項目_開始height
                        .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                        .Text1 = "注）振り込みの際には、当施設利用者の氏名を記載してください。"
                    End With
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                    With pd
                        .Text1 = "　　利用料は当月の２５日までに振り込み又は当施設にお持ちください。"
                    End With
                    ' Two empty rows follow the notices.
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                    With pd
                        .Text1 = ""
                    End With
                    pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                    With pd
                        .Text1 = ""
                    End With

                End If
            Else
                ' Receipt branch: a fixed-position receipt statement at top 2300, then a layout
                ' chosen by a PropIni_ site flag.
                If PropIni_.Is銀の舟_老健 Then
                    pd = New c印刷_Cell(pdList)
                    With pd
                        .left = 1000
                        .top = 2300
                        .width = 0
                        .height = 80
                        .NoFrame = True
                        .FontSet(13, "ＭＳ ゴシック", False)
                        .Text1 = "上記、正に受領いたしました。"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左
                    End With
                    ' The receipt date is printed only when 領収日 is set and an invoice is not being
                    ' printed.
                    If Not isNullDate(領収日) AndAlso Not is請求書_印刷 Then
                        Dim pd_領収日 As c印刷_Cell = pd.CellCopy(pdList, en.印刷セル_コピー方向.カレント)
                        With pd_領収日
                            .width = 0
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                            .Text1 = fc.d日付関係.和暦YMD(領収日, False) & "　"
                        End With
                    End If
                    pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.横)
                    With pd
                        .top += 30
                        .left += 60
                        .height = 45
                        .FontSet(10, "ＭＳ ゴシック", False)
                        .Text1 = "領収印"
                    End With
                    ' pd3 keeps the "領収印" label, so the staff box can be placed from it after the
                    ' circle.
                    Dim pd3 As c印刷_Cell = pd
                    pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.横)
                    With pd
                        .left += 70
                        .top += 100
                        ' An 80 by 80 circle, moved 70 right and 100 down from the label.
                        .AttrCircle = True
                        .width = 80
                        .height = 80
                    End With
                    pd = pd3.CellCopy(pdList, en.印刷セル_コピー方向.縦)
                    With pd
                        .left += 320
                        .width = 225
                        .height = 50
                        .NoFrame = False
                        .FrameBold = en.印刷_線の幅.細線
                        .Text1 = "担　当"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                    End With
                    pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.横)
                    With pd
                        .height = 170
                    End With
                Else
                    pd = New c印刷_Cell(pdList)
                    With pd
                        .left = 1000
                        .top = 2300
                        .width = 0
                        .height = 80
                        .NoFrame = True
                        .FontSet(13, "ＭＳ ゴシック", False)
                        .Text1 = "上記、正に受領いたしました。"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左

                        ' Any option value other than "0" turns on the date, right-aligned in a
                        ' same-position copy of the statement cell.
                        If Not PropIni_.印刷オプション_利用者請求_領収日を印字する = "0" AndAlso Not is請求書_印刷 Then
                            Dim pd_領収日 As c印刷_Cell = pd.CellCopy(pdList, en.印刷セル_コピー方向.カレント)
                            With pd_領収日
                                .width = 0
                                .TextAlignH = en.印刷セル_テキスト印刷位置.右

                                If Not isNullDate(領収日) Then
                                    .Text1 = fc.d日付関係.和暦YMD(領収日, False)
                                Else
                                    ' With no 領収日, a blank date is printed for filling in by hand.
                                    ' The era is the one from d日付関係.Get元号 when 領収日空欄元号印字 is set,
                                    ' otherwise two full-width spaces.
                                    Dim 元号 As String
                                    元号 = If(領収日空欄元号印字, d日付関係.Get元号, "　　")
                                    .Text1 = 元号 & Space(6) & "年" & Space(4) & "月" & Space(4) & "日"
                                End If

                                .Text1 += "　"
                            End With
                        End If

                    End With
                    ' An extra framed 210 by 230 box beside the statement, only when this PropIni_
                    ' flag is set.
                    If PropIni_.Isミモザ藤沢_ショートステイ Then
                        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.横)
                        With pd
                            .FontSet(10, "ＭＳ ゴシック", False)
                            .left += 320
                            .top += 20
                            .height = 230
                            .width = 210
                            .NoFrame = False
                        End With
                    End If
                End If

                ' Closing notice at a fixed top of 2680 with a light grey background. It follows
                ' every receipt layout in this block.
                pd = pd.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.横)
                With pd
                    .FontSet(10, "ＭＳ ゴシック", False)
                    .NoFrame = False
                    .BackColor = Color.FromArgb(240, 240, 240)
                    .top = 2680
                    .left = 550
                    .height = 50
                    .width = 1230
                    .Text1 = "領収書は大切に保管してください。再発行はご遠慮いただいております。"
                End With
            End If
        End If ''終了 End If fc.is老健版 OrElse fc.Is介護医療院版 OrElse (fc.is特養版 AndAlso Not PropIni_.Isあさひ荘_老健or特養) Then

        ' Entry 0 of Debug検証用リスト is the sum the billed total is compared with; a list of 0 or 1
        ' entries skips the check.
        If 1 < Debug検証用リスト.Count Then
            ' The name is padded with spaces, then cut to 14 half-width characters, so the quoted
            ' name column lines up.
            Dim debugLine As String = """" & fc.s文字関係.Mid_半角文字数指定(seikyusyoData.氏名 & "             ", 14, False) & ""","

            Dim 大小 As String = "="
            Dim meisai As String = String.Format("{0} さん 請求金額が不一致です。 請求金額({1:C}) 明細の合計({2:C})" _
                                , seikyusyoData.氏名, seikyusyoData.合計_請求額, Debug検証用リスト(0))
            ' A mismatch in either direction stores the same message in エラー情報_請求金額_明細と合計の不一致.
            ' Equal totals leave it unchanged and keep "=" as the marker.
            If seikyusyoData.合計_請求額 < Debug検証用リスト(0) Then
                大小 = "<"
                seikyusyoData.エラー情報_請求金額_明細と合計の不一致 = meisai
            ElseIf seikyusyoData.合計_請求額 > Debug検証用リスト(0) Then
                大小 = ">"
                seikyusyoData.エラー情報_請求金額_明細と合計の不一致 = meisai
            End If

            ' Both amounts are right-aligned in 10-character fields with thousands separators,
            ' with the comparison marker between them.
            debugLine += String.Format("""{0,10:###,###,##0}"",""{1}"",""{2,10:###,###,##0}""", seikyusyoData.合計_請求額, 大小, Debug検証用リスト(0))

            ' Entries after the first follow in the same format, and the line goes only to
            ' Debug.Print.
            For i As Int32 = 1 To Debug検証用リスト.Count - 1
                debugLine += String.Format(",""{0,10:###,###,##0}""", Debug検証用リスト(i))
            Next
            Debug.Print(debugLine)
        End If

    End Sub


End Class
