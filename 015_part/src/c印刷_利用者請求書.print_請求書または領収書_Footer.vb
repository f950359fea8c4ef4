' Lays out the footer below the header's bottom edge. It prints the public-burden and user-burden
' totals with underlines and a medical-deduction area. It then prints either an invoice block
' (amount, issue date, optional withdrawal date, remarks) or a receipt block (amount, deduction
' breakdown, receipt date, remarks), depending on whether the caption contains "請求". Rows are
' chained with CellCopy from base_cell, so each row's position follows from the anchor set just
' before it. Along the way it adjusts seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計 and finally
' compares it with 合計_請求額, recording a message when they differ.
Imports FCLib

Partial Public Class c印刷_利用者請求書

    ''' <summary>
    ''' endOfTop is read only as the edge the footer starts below and is never written back. caption
    ''' chooses between invoice and receipt, and printWidth is the right edge that amounts, boxes
    ''' and underlines run to.
    ''' </summary>
    Private Sub print_請求書または領収書_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal seikyusyoData As cデータ_請求_利用者請求書,
                                ByVal printWidth As Integer, ByRef endOfTop As Integer, ByVal caption As String)
        Dim sizeList() As Integer
        Dim s As String, i As Integer, cnt As Integer, ss(0) As String
        Dim block_h As Integer, block_w As Integer, id_check As String
        Dim startLeft As Integer, startTop As Integer
        Dim cell As c印刷_Cell
        Dim base_cell As c印刷_Cell
        Dim s見せかけ額 As Integer, s訪問軽減 As Integer, s社会福祉 As Integer, s特定施設 As Integer, s特定施設ではなく通所の給食費 As Integer
        Dim s合計 As Integer

        Dim light_gray As System.Drawing.Color = Color.FromArgb(212, 212, 212)

        ' startLeft reuses block_h, so the left margin is 50 and the first row starts at startLeft
        ' + 60 = 110.
        block_h = 50
        block_w = 0
        startLeft = block_h
        startTop = endOfTop + 60

        ' The window-envelope layout raises the whole footer by 20.
        If PropIni_.印刷オプション_利用者請求_窓付き封筒対応 Then
            startTop = startTop - 20
        End If
        'ブロックの左上を設定
        cell = New c印刷_Cell
        With cell
            .left = startLeft + 60
            .top = startTop
            .width = block_w
            .height = 60
            .NoFrame = True
        End With
        ' This first cell reaches pdList only in the branch below. For numbers starting with H it
        ' stays an unprinted anchor, and the following rows are still positioned from it.
        base_cell = cell
        ' Numbers whose first character is an uppercase H skip the public-burden row, its amount
        ' and its underline.
        If "H" <> Mid(seikyusyoData.被保険者番号, 1, 1) Then
            '非作成モードの場合
            s見せかけ額 = seikyusyoData.負担軽減額_全サービス種類 + seikyusyoData.負担軽減額_訪問介護
            s社会福祉 = seikyusyoData.負担軽減額_社会福祉法人
            s合計 = seikyusyoData.合計_請求額
            s特定施設 = seikyusyoData.特定入所者_保険分と公費分_食費 + seikyusyoData.特定入所者_保険分と公費分_居住費

            pdList.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .NoFrame = True
                'V4.4.1.0 公費額と特定入所分の表記を変更 ここから
                .Text1 = "□公費負担額合計"
                s = ""
                ' Only one name is chosen, checked in order. For example, a reduction of 2,000
                ' plus food and residence of 3,000 gives "*1 + *2 = ", which the footnote row
                ' explains. The sum that follows always adds all three amounts.
                If 0 < s見せかけ額 Then
                    s = "利用者負担軽減額"
                    If 0 < s特定施設 Then
                        s = "*1 + *2 = "
                    End If
                ElseIf 0 < s特定施設 Then
                    s = "特定入所者サービス費"
                ElseIf 0 < s社会福祉 Then
                    'V4.11.0.1
                    s = "社会福祉法人軽減額"
                End If
                ' Right(Space(10) & ..., 10) pads the amount to ten characters, so 5,000 becomes
                ' four spaces followed by "\5,000". The bracketed text is added only when the
                ' three amounts sum above zero.
                If 0 < s見せかけ額 + s特定施設 + s社会福祉 Then  'V4.11.0.1
                    .Text1 = cell.Text1 & "（" & s & Microsoft.VisualBasic.Right(Space(10) & "\" & Format(s見せかけ額 + s特定施設 + s社会福祉, "###,##0"), 10) & " を含む）" 'V4.11.0.1
                End If
                .left = startLeft + 60
                .top = startTop
                .width = block_w
                .height = 60
            End With
            base_cell = cell
            ' The amount cell for this row, right-aligned against printWidth.
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.コピー元, 1)
            With cell
                .Fontsize = 11
                '****************************************************************************************************************************************
                cnt = seikyusyoData.公費請求額 + seikyusyoData.負担軽減額_社会福祉法人 + seikyusyoData.負担軽減額_全サービス種類 + seikyusyoData.負担軽減額_訪問介護 + seikyusyoData.特定入所者_保険分と公費分_居住費 + seikyusyoData.特定入所者_保険分と公費分_食費
                ' Takes cnt off the running detail total used by the final check, with a floor of
                ' zero. For example, 50,000 - 8,000 leaves 42,000, while 6,000 - 8,000 leaves 0.
                seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計 = Math.Max(0, seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計 - cnt)
                .Text1 = "\" & Format(cnt, "##,###,##0") 'V4.5.0.2 ReduceCareValue
                '****************************************************************************************************************************************
                .TextAlignH = en.印刷セル_テキスト印刷位置.右
                .left = printWidth
            End With
            ' A framed cell with AttrLine and zero height draws the underline 5 above the row's
            ' bottom, from the label's left edge to printWidth.
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.コピー元, 1)
            With cell
                .AttrLine = True
                .FrameBold = 1
                .NoFrame = False
                .left = base_cell.left
                .width = printWidth - .left
                .top = .top + .height - 5
                .height = 0
            End With
            'V4.11.0.1
            If 0 < s見せかけ額 AndAlso 0 < s特定施設 Then
                'V4.4.1.0 公費額と特定入所分の表記を変更 ここまで
                cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                With cell
                    .Text1 = "　　　　　　　" & "　　　　　　　" & "＊１ 利用者負担軽減額　　＊２ 特定入所者サービス費"
                    .Fontsize = 7
                End With
                base_cell = cell
            End If
        End If

        'ｂ合計  
        cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            'V1.12.0.0 公費レコードがあっても、保険部分がなければ　徴収額を表示しない。 ここから
            '****************************************************************************************************************************************
            .Text1 = "■利用者負担額合計（公費本人負担額" & Microsoft.VisualBasic.Right(Space(10) & "\" & Format(seikyusyoData.公費本人負担額, "##,##0"), 10) & " を含む）" 'V4.5.0.2 ReduceCareValue
            '****************************************************************************************************************************************
            'V2.0.3.0 障害版
            If "H" = UCase(Mid(seikyusyoData.被保険者番号, 1, 1)) Then
                seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計 += seikyusyoData.公費本人負担額
            End If
        End With
        base_cell = cell
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.コピー元, 1)
        'v2.4.1.5 整数化
        With cell
            .Fontsize = 13
            '****************************************************************************************************************************************
            .Text1 = "\" & Format(seikyusyoData.合計_請求額, "##,###,##0")
            '****************************************************************************************************************************************
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .left = printWidth
        End With
        ' The same underline construction as the public-burden row.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.コピー元, 1)
        With cell
            .AttrLine = True
            .FrameBold = 1
            .NoFrame = False
            .left = base_cell.left
            .width = printWidth - .left
            .top = .top + .height - 5
            .height = 0
        End With
        ' Facility editions get a 100-high blank spacer at left 70 instead of the
        ' medical-deduction question.
        If fc.Is施設系 Then
            'データ無し
            cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            startTop = cell.top + 40

            With cell
                .NoFrame = True
                .height = 100
                .left = 70
            End With
        Else

            ' When the deduction amount is printed, a single blank frameless row 70 high takes the
            ' place of the whole question block.
            If Is印刷_医療費控除_金額 Then
                'V5.7.0.2
                cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                startTop = cell.top + 40

                With cell
                    .Fontsize = 10
                    .NoFrame = True
                    .FrameBold = 4
                    .Text1 = ""
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                    .width = 1090
                    .height = 70
                    .top = startTop
                    .left = 70
                End With
                base_cell = cell
            Else
                ' The question row gets its はい・いいえ answer beside it, followed by the service-type
                ' row and then a frameless note 120 high.
                cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                startTop = cell.top + 40

                With cell
                    .Fontsize = 10
                    .NoFrame = False
                    .FrameBold = 4
                    .Text1 = "居宅サービス計画に医療系サービスが位置付けられているか？"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                    .width = 1090
                    .height = 70
                    .top = startTop
                    .left = 70
                End With
                base_cell = cell

                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
                With cell
                    .Text1 = "はい　・　いいえ"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                    .width = printWidth - .left
                End With

                cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                With cell
                    .Text1 = "サービスの種類"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                    .width = 310
                    .height = 70
                End With
                base_cell = cell

                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
                With cell
                    .Text1 = "訪問介護（生活援助中心を除く）・訪問入浴・通所介護・短期入所生活介護"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                    .width = printWidth - .left
                End With

                cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                With cell
                    .NoFrame = True
                    .Text1 = "ケアプランに医療系サービスが位置付けられていることが、医療費控除の条件となります。"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                    .width = printWidth
                    .height = 120
                End With

            End If
        End If
        ' Whichever branch ran, its last cell anchors the invoice or receipt block that follows.
        base_cell = cell

        'V5.7.0.2
        If InStr(caption, "請求") > 0 Then
            cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            With cell
                ' The window-envelope layout pulls the amount box up a further 50.
                If PropIni_.印刷オプション_利用者請求_窓付き封筒対応 Then
                    .top = .top - 50
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .NoFrame = False
                .FrameBold = 4
                .Text1 = "請求額"
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                .width = 200
                .height = 80
            End With
            base_cell = cell

            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
            With cell

                .FontName = "ＭＳ ゴシック"

                .Fontsize = 16
                .Text1 = Format(seikyusyoData.合計_請求額, "###,###,##0") & " 円 " 'V4.5.0.2 ReduceCareValue
                .TextAlignH = en.印刷セル_テキスト印刷位置.右
                .width = 440

            End With

            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
            With cell

                .FontName = "ＭＳ ゴシック"

                .Fontsize = 10
                .Text1 = "備考"
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左
                .left = 730
                .width = 0

            End With

            ' The framed remarks box runs from 840 to printWidth and is 240 high. The six text
            ' rows below divide it into rows 40 high.
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
            With cell
                .NoFrame = False
                .FrameBold = 4
                .left = 840
                .width = printWidth - .left
                .height = 240
            End With

            ' MakeSentence breaks the remarks at 21 per line. ReDim Preserve to 6 keeps indexes 1
            ' to 6 readable and drops any lines after the sixth; index 0 is never read.
            ss = MakeSentence(Get自社情報().請求_請求書備考, 21, vbCrLf, False)

            ReDim Preserve ss(6)
            For i = 1 To 6
                ' The first row copies the box itself and shrinks to a sixth of its height (240 /
                ' 6 = 40); each later row is copied from the row before it.
                If i = 1 Then
                    cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.コピー元, 1)
                    cell.height = cell.height / 6
                Else
                    cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                End If

                With cell
                    .NoFrame = True
                    .Text1 = ss(i)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                End With
            Next
            ' The issue-date row follows the amount box, indented 50.
            cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .NoFrame = True
                .Text1 = .Text1 & fc.d日付関係.__和暦YMD_MyDate内部用(請求日, "")
                .left = .left + 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.左 'V4.14.0.20
            End With
            If Is印刷_引き落とし日 Then
                '                             V4.14.0.20 ADD　変更　ここから****
                base_cell = cell
                ' The withdrawal wording prints only when Is印刷_引き落とし日 is set and the user's
                ' payment method is exactly 口座自動引落.
                If "口座自動引落" = Get利用者情報(seikyusyoData.FK_利用者).支払方法 Then
                    'V4.14.0.8 ADD　変更　ここまで**** *****
                    'V4.14.0.20 ADD　変更　ここまで**** *****
                    cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                    With cell
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 12
                        .NoFrame = True
                        .Text1 = 引き落とし日文言_前 'V4.14.0.4
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左
                        .left = startLeft - 16
                        .height = 100
                        .height = 50

                    End With

                    Dim cell引き落とし日 As c印刷_Cell
                    ' The date sits on the prefix row at the issue date's left edge, because
                    ' base_cell was set to the issue-date cell.
                    cell引き落とし日 = cell.CellCopy(pdList, en.印刷セル_コピー方向.小計の次)
                    With cell引き落とし日
                        .left = base_cell.left
                        .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(引き落とし日, "")
                    End With

                    cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                    With cell
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 12
                        .NoFrame = True
                        .Text1 = Trim(引き落とし日文言_後) 'V4.14.0.4
                        .left = .left
                        .height = 50
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左 'V4.14.0.20
                    End With
                End If
            End If
        Else
            '領収書の先頭
            cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)

            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .NoFrame = False
                .FrameBold = 4
                .Text1 = "領収額"
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                ' The receipt amount box starts at 700 and narrows from 550 to 400 when 通所リハ is
                ' present.
                .left = 700

                If seikyusyoData.Is通所リハ_あり Then
                    .width = 400
                Else
                    .width = 550
                End If

                .height = 80
                .top = .top - 50
            End With
            base_cell = cell

            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
            With cell

                .FontName = "ＭＳ ゴシック"

                .Fontsize = 16
                .Text1 = Format(seikyusyoData.合計_請求額, "###,###,##0") & " 円 " 'V4.5.0.2 ReduceCareValue
                .TextAlignH = en.印刷セル_テキスト印刷位置.右
                .width = printWidth - .left

            End With
            'V4.14.0.9 ADD ここから*************
            Dim cell領収書_医療費控除_金額説明, cell領収書_食費 As c印刷_Cell
            Dim c高さ As Integer
            ' With no deduction amount, the amount cell itself anchors the receipt-date row, so
            ' the whole deduction area is skipped.
            If seikyusyoData.医療費控除額 = 0 Then
                cell領収書_医療費控除_金額説明 = cell
            Else
                'V4.14.0.9 ADD ここまで*************


                cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                With cell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11
                    .Text1 = "うち医療費控除の"
                    .Text2 = "対象となる金額"
                    ' The label is taller with 通所リハ to leave room for the food and total rows
                    ' placed under the amount.
                    If seikyusyoData.Is通所リハ_あり Then
                        .height = 200
                    Else
                        .height = 100
                    End If
                End With
                cell領収書_医療費控除_金額説明 = cell  'V4.14.0.9 ADD 
                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
                With cell
                    .width = printWidth - .left
                End With

                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
                With cell
                    .NoFrame = True
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 14
                    If Is印刷_医療費控除_金額 Then
                        If seikyusyoData.Is通所リハ_あり Then
                            .Fontsize = 13
                            .height = 70
                        End If
                        ' The printed deduction leaves out the food amount at index 2. For
                        ' example, 30,000 with 5,000 food prints 25,000; under 老健版 the 通所リハ rows
                        ' then show 5,000 and a total of 30,000.
                        If seikyusyoData.医療費控除額 > 0 Then
                            .Text1 = Format(seikyusyoData.医療費控除額 - seikyusyoData.食費_医療費控除対象_特定入所者以外(2), "###,###,##0") & " 円 "
                        Else
                            .Text1 = "円 "
                        End If
                    Else
                        .Text1 = "円 "
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右
                    .width = printWidth - .left
                    ' c高さ records the amount row's height so the food row can start just below it.
                    c高さ = .height 'V4.14.0.27
                End With


                'V4.14.0.9 ADD ここから**********
                If seikyusyoData.Is通所リハ_あり Then
                    ' The food row is copied beside the deduction label and then pushed down by
                    ' the amount row's height.
                    cell = cell.CellCopy(cell領収書_医療費控除_金額説明, pdList, en.印刷セル_コピー方向.小計の次, 1)
                    With cell
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 10
                        .NoFrame = True
                        .Text1 = "通所リハビリの食費"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左
                        .top = .top + c高さ 'V4.14.0.27
                        .height = 50
                        .width = printWidth - .left
                    End With

                    ' The food value overlays the label row as a separate right-aligned cell.
                    cell領収書_食費 = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.コピー元, 1)
                    With cell領収書_食費
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        ' Figures appear only under 老健版 with a positive deduction; otherwise only
                        ' the unit prints.
                        If fc.Is老健版 AndAlso seikyusyoData.医療費控除額 > 0 Then
                            'v2.4.1.5 整数化
                            .Text1 = Format(seikyusyoData.食費_医療費控除対象_特定入所者以外(2), "###,###,##0") & " 円 "
                        Else
                            .Text1 = "円 "
                        End If
                    End With
                    cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                    With cell
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 11
                        .Text1 = "合計"
                        .height = 50
                    End With

                    cell領収書_食費 = cell.CellCopy(cell領収書_食費, pdList, en.印刷セル_コピー方向.上へ, 1)
                    With cell領収書_食費
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 11
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        If fc.Is老健版 AndAlso seikyusyoData.医療費控除額 > 0 Then
                            'v2.4.1.5 整数化
                            .Text1 = Format(seikyusyoData.医療費控除額, "###,###,##0") & " 円 "
                        Else
                            .Text1 = "円 "
                        End If
                    End With
                Else
                    cell.height = cell.height
                End If
                'V4.14.0.9 ADD ここまで*************
            End If

            ' The receipt-date row follows the deduction label, or the amount cell when there is
            ' no deduction.
            cell = cell.CellCopy(cell領収書_医療費控除_金額説明, pdList, en.印刷セル_コピー方向.上へ, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .NoFrame = True
                .FrameBold = 4
                ' A set date prints the era, the era year, and the month and day zero-padded, so 3
                ' becomes 03. A null date prints blanks, with the era name from Get元号() only when
                ' 領収日空欄元号印字 is set.
                If mAdo.isNullDate(領収日) = False Then 'V4.13.0.7
                    Dim s和暦年 As String = fc.d日付関係.和暦Y(領収日, False)
                    .Text1 = "領収日　" & fc.d日付関係.Get元号(領収日) & " " & fc.d日付関係.GetJapaneseEraYearAs元Or00(領収日) & " 年 " & Format(fc.d日付関係.西暦M_Int(領収日), "00") & " 月 " & Format(fc.d日付関係.西暦D_Int(領収日), "00") & " 日" 'V4.13.0.7
                Else
                    Dim js As String = If(領収日空欄元号印字 = True, fc.d日付関係.Get元号(), "　　") 'V4.13.0.7
                    .Text1 = "領収日　" & js & "　　　年　　月　　日"
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左
                .left = 50
                .width = 0
                .height = 80

                ' The row moves down 50 when the deduction amount is printed.
                If Is印刷_医療費控除_金額 Then .top = .top + 50 'V5.7.0.2

            End With
            base_cell = cell '請求－見せかけ額

            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                ' The eligibility note text is written only when a deduction exists and
                ' Is印刷_医療費控除_文言印刷 is set.
                If seikyusyoData.医療費控除額 > 0 Then
                    If Is印刷_医療費控除_文言印刷 Then 'V5.7.0.2
                        .Text1 = "※医療系の介護保険サービスを併せて利用する"
                        .Text2 = "　場合のみ医療費控除の対象となります。"
                        .Text3 = "　"
                    End If

                End If
                .width = 0
            End With


            cell = cell.CellCopy(base_cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .Text1 = "備考"
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左
                ' The +30 and -30 cancel, so the net vertical offset is zero.
                .top = .top + 30 - 30 'V4.14.0.18
                .left = 730
                .width = 0
            End With

            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.小計の次, 1)
            With cell
                .NoFrame = False
                .FrameBold = 4
                .left = 840
                .width = printWidth - .left
                .height = 240
            End With
            'V4.11.5.25
            ss = MakeSentence(Get自社情報().請求_領収書備考, 21, vbCrLf, False)

            ReDim Preserve ss(6)
            For i = 1 To 6
                If i = 1 Then
                    cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.コピー元, 1)
                    ' Only the receipt version moves the first remarks row down by 4.
                    cell.top = cell.top + 4 'V4.14.0.18
                    cell.height = cell.height / 6
                Else
                    cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
                End If

                With cell
                    .NoFrame = True
                    .Text1 = ss(i)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                End With
            Next
        End If

        'V4.0.0.14 ここから
        '請求書用の合計額と、セルの合計が一致しているかチェック
        If PropIni_.印刷オプション_利用者請求_窓付き封筒対応 Then
            Dim name, address, zipCode, 住所1, 住所2, 住所3, 住所4, tel, fax As String
            name = "" : address = "" : zipCode = "" : 住所1 = "" : 住所2 = "" : 住所3 = "" : 住所4 = "" : tel = "" : fax = ""
            Get自社情報().Get請求書用_名称や住所など(name, address, zipCode, 住所1, 住所2, 住所3, 住所4, tel, fax)

            ' With no billing address set, the values are read through the class name, so these
            ' are shared provider fields, such as those the header assigns. The office name then
            ' takes the place of the address.
            If "" = address Then
                address = cデータ_請求_利用者請求書.サービス提供_事業所名称
                tel = cデータ_請求_利用者請求書.サービス提供_連絡先_電話番号
                zipCode = cデータ_請求_利用者請求書.サービス提供_所在地_郵便番号
                住所1 = ""
                住所2 = ""
                住所3 = cデータ_請求_利用者請求書.サービス提供_所在地
                住所4 = ""
            End If

            ' Adds the postal mark only when it is missing, so "123-4567" becomes "〒123-4567".
            If 0 = InStr(zipCode, "〒") Then
                zipCode = "〒" & zipCode
            End If

            Dim nameList(), addressList() As String

            nameList = MakeSentence(address, 20, vbCrLf, False) 'V4.14.0.28
            ReDim Preserve nameList(2) 'V4.14.0.28
            '施設名称は2行のみ印字（郵便物返却にかわるため） 'V4.14.0.28
            nameList(1) = address
            nameList(2) = ""

            addressList = MakeSentence(住所1 & 住所2 & 住所3 & 住所4, 50, vbCrLf, False)
            ReDim Preserve addressList(3)

            ' Each row is made by copying the previous one and then filled in; the copy left after
            ' an optional row receives the next text.
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .left = startLeft
                .top = 2635
                .width = 0
                .height = 40
                .Text1 = " " & nameList(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央
                .NoFrame = True
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            If "" <> nameList(2) Then
                With cell
                    .Text1 = " " & nameList(2)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                    .TextAlignV = en.印刷セル_テキスト印刷位置.中央
                    .NoFrame = True
                End With
                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            End If
            cell.Text1 = " " & zipCode
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            cell.Text1 = " " & addressList(1)
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            If "" <> addressList(2) Then
                cell.Text1 = " " & addressList(2) & addressList(3)
                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.上へ, 1)
            End If
            cell.Text1 = " ℡：" & tel
        End If
        Dim msg As String
        ' {1:C} and {2:C} format both amounts as currency in the current culture.
        msg = String.Format("{0} さん 請求金額が不一致です。 請求金額({1:C}) 明細の合計({2:C})",
                 seikyusyoData.氏名, seikyusyoData.合計_請求額, seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計)
        ' A difference in either direction stores the message; when the totals match, the field is
        ' left as it was, not cleared. For example, 12,000 against 11,500 records it.
        If seikyusyoData.合計_請求額 < seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計 Then
            seikyusyoData.エラー情報_請求金額_明細と合計の不一致 = msg
        ElseIf seikyusyoData.合計_請求額 > seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計 Then
            seikyusyoData.エラー情報_請求金額_明細と合計の不一致 = msg
        End If
        'V4.0.0.14 ここまで


    End Sub
End Class
