' Lays out one printed section of the survey data as a list of print cells, circling the recorded
' answers. Items 5-3 to 5-6 become numbered single-choice rows, item 6 a grid of medical
' treatments, and item 7 two rating scales. Every cell is derived from an earlier one through
' CellCopy with a direction, so each position depends on its source cell and the order of copies
' matters. subPrint項目内容 hands its last framed box back through ByRef pOrgCell, so the next
' question stacks under it. The finished list is appended to m印刷処理.PrintDataListOfList.
Imports FCLib

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本


    ''' <summary>
    ''' Builds the cell list top to bottom, starting from a frameless 10-high anchor at top 30. The
    ''' stored K5, K6 and K7 fields decide which choices get circled.
    ''' </summary>
    Private Sub printSyurui17(printWidth As Integer, grayColor As Color)
        Dim pdList As New List(Of c印刷_Cell)
        Dim pOrgCell As New c印刷_Cell
        pdList.Add(pOrgCell)
        With pOrgCell
            .NoFrame = True
            .top = 30
            .height = 10
        End With

        '-----------------
        Dim aStrData() As String
        ' A one-element placeholder. All four calls below leave Is複数選択 False, so subPrint項目内容
        ' never reads it.
        ReDim Preserve aStrData(0)
        '-----------------
        Dim StrMidashi As String
        Dim aStrNaiyo As String()

        StrMidashi = "5-3　日常の意思決定" + StrMidashi共通
        Dim a1(3) As String
        a1(0) = "できる(特別な場合でもできる)"
        a1(1) = "特別な場合を除いてできる"
        a1(2) = "日常的に困難"
        a1(3) = "できない"
        aStrNaiyo = a1
        ' pOrgCell comes back as the answer box of 5-3, so 5-4 is placed from that box.
        Call subPrint項目内容(pdList, pOrgCell, printWidth, StrMidashi, K5_3_日常の意思決定, aStrData, aStrNaiyo)

        StrMidashi = "5-4　集団への不適応" + StrMidashi共通
        Dim a2(2) As String
        a2(0) = "ない"
        a2(1) = "ときどきある"
        a2(2) = "ある"
        aStrNaiyo = a2
        Call subPrint項目内容(pdList, pOrgCell, printWidth, StrMidashi, K5_4_集団への不適応, aStrData, aStrNaiyo)

        StrMidashi = "5-5　買い物" + StrMidashi共通
        Dim a3(3) As String
        a3(0) = "介助されていない"
        a3(1) = "見守り等"
        a3(2) = "一部介助"
        a3(3) = "全介助"
        aStrNaiyo = a3
        Call subPrint項目内容(pdList, pOrgCell, printWidth, StrMidashi, K5_5_買い物, aStrData, aStrNaiyo)

        StrMidashi = "5-6　簡単な調理" + StrMidashi共通
        Dim a4(3) As String
        a4(0) = "介助されていない"
        a4(1) = "見守り等"
        a4(2) = "一部介助"
        a4(3) = "全介助"
        aStrNaiyo = a4
        Call subPrint項目内容(pdList, pOrgCell, printWidth, StrMidashi, K5_6_簡単な調理, aStrData, aStrNaiyo)

        '-----------------
        pOrgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.下)
        ' Heading of item 6, placed 80 below the 5-6 answer box.
        With pOrgCell
            .top = .top + 80
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.縦中央
            .Fontsize = 10
            .Text1 = "6　過去14日間に受けた医療について、あてはまる番号すべてに○印をつけてください。"
            .height = 50
        End With

        pOrgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.下)
        With pOrgCell
            .Text1 = "　　(複数回答可)"
        End With

        pOrgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.下)
        ' The framed 350-high box that encloses the whole treatment grid. baseCel keeps it so that
        ' item 7 is positioned from this box rather than from the last grid cell.
        With pOrgCell
            .NoFrame = False
            .height = 350
        End With

        Dim baseCel As c印刷_Cell = pOrgCell

        Dim aStr6_1To6_9(,) As String = {
            {"処置内容", "1.点滴の管理", "2.中心静脈栄養", "3.透析", "4.ストーマ（人工肛門）の処置"},
            {"", "5.酸素療法", "6.レスピレーター（人工呼吸器）", "7.気管切開の処置", ""},
            {"", "8.疼痛の看護", "9.経管栄養", "", ""},
            {"特別な対応", "10.モニター測定（血圧、心拍、酸素飽和度等）", "11.じょくそうの処置", "", ""},
            {"", "12.カテーテル（コンドームカテーテル、留置カテーテル、ウロストーマ等）", "", "", ""}
            }

        ' Each index matches the number prefix of a treatment text. Slot 0 is always False, so
        ' blank grid cells, which parse to 0, never get a circle.
        Dim あった(12) As Boolean
        あった(0) = False
        あった(1) = K6_1_点滴の管理
        あった(2) = K6_2_中心静脈栄養
        あった(3) = K6_3_透析
        あった(4) = K6_4_ストーマの処置
        あった(5) = K6_5_酸素療法
        あった(6) = K6_6_レスピレーター
        あった(7) = K6_7_気管切開の処置
        あった(8) = K6_8_疼痛の介護
        あった(9) = K6_9_経管栄養
        あった(10) = K6_10_モニター測定
        あった(11) = K6_11_じょくそうの処置
        あった(12) = K6_12_カテーテル


        For i = 0 To 4              '縦に
            If i = 0 Then
                ' The first row label is derived from the box with 上 and shifted 20 down and 50
                ' right, so the grid sits inside the frame. Later rows are copied downward.
                pOrgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.上)
                With pOrgCell
                    .top += 20
                    .left += 50
                End With
            Else
                pOrgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.下)
            End If
            With pOrgCell
                .WithUnderLine = 1
                .NoFrame = True
                .height = 60
                .width = 350
                .Text1 = aStr6_1To6_9(i, 0)
            End With

            Dim orgCell As New c印刷_Cell
            For j = 1 To 4          '横に
                ' Val reads the leading digits of the choice text. "10.モニター…" gives 10, "1.点滴の管理"
                ' gives 1, and an empty cell gives 0.
                Dim checkNum As Double = Val(Mid(aStr6_1To6_9(i, j), 1))
                If j = 1 Then
                    orgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.右)
                Else
                    orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.右)
                End If
                With orgCell
                    .Text1 = aStr6_1To6_9(i, j)
                    ' Only the listed numbers set a width. All others, including blank cells, keep
                    ' the width of the cell they were copied from.
                    Select Case checkNum
                        Case 1, 5, 8 '全行
                            .width = 250
                        Case 3
                            .width = 250
                        Case 2
                            .width = 300
                        Case 6
                            .width = 550
                        Case 10
                            .width = 800
                    End Select
                End With

                ' A checked treatment gets a 30-wide copy, derived with 上, that carries the circle
                ' mark.
                If あった(checkNum) Then
                    With orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.上)
                        .width = 30
                        .WithCircle = 25
                    End With
                End If

            Next
        Next

        '---------------------------
        Dim a67(,) As String = {
            {"障害高齢者の日常生活自立度（寝たきり度）", "自立", "Ｊ１", "Ｊ２", "Ａ１", "Ａ２", "Ｂ１", "Ｂ２", "Ｃ１", "Ｃ２"},
            {"認知症高齢者の日常生活自立度", "自立", "Ⅰ", "Ⅱａ", "Ⅱｂ", "Ⅲａ", "Ⅲｂ", "Ⅳ", "Ｍ", ""}
            }

        Dim orgMainCell As c印刷_Cell
        orgMainCell = baseCel
        ' Both pointers restart at the item-6 box, so item 7 begins 70 below it.
        pOrgCell = baseCel

        pOrgCell = orgMainCell.CellCopy(orgMainCell, pdList, en.印刷セル_コピー方向.下)
        With pOrgCell
            .NoFrame = True
            .top += 70
            .height = 70
            .Text1 = "7　日常生活自立度について、各々該当するものに一つだけ○をつけてください。"
        End With

        For i = 0 To UBound(a67)
            pOrgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.下)
            With pOrgCell
                .height = 80
                .NoFrame = False
                .width = 650
                .Text1 = a67(i, 0)
            End With
            Dim orgCell As c印刷_Cell
            ' A framed cell to the right of the label reaches out to printWidth. The choices are
            ' then derived from it with 上, starting 60 in.
            orgCell = pOrgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.右)
            With orgCell
                .width = printWidth - .left
            End With
            For j = 1 To 9
                If j = 1 Then
                    orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.上)
                    With orgCell
                        .left += 60
                    End With
                Else
                    orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.右)
                End If
                With orgCell
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.中央ぞろえ
                    .width = 80
                    .Text1 = a67(i, j)
                    Select Case i
                        Case 0
                            ' The stored value is compared with the column number, so "1" circles
                            ' 自立. For the second scale, "3" circles Ⅱａ.
                            If Val(K7_1_障害高齢者の日常生活自立度) = j Then
                                .WithCircle = 40
                            End If

                        Case 1
                            If Val(K7_2_認知症高齢者の日常生活自立度) = j Then
                                .WithCircle = 40
                            End If
                    End Select
                End With

                ' A "・" separator follows each choice that has another choice after it.
                If j < 9 AndAlso a67(i, j + 1) <> "" Then
                    ' In the second scale column 9 is blank, so no separator follows Ｍ. The blank
                    ' column-9 cell itself is still created with empty text.
                    orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.右)
                    With orgCell
                        .width = 40
                        .Text1 = "・"
                    End With

                End If

            Next
        Next


        ''-----------------
        m印刷処理.PrintDataListOfList.Add(pdList)
        ''-----------------
    End Sub
    ''' <summary>
    ''' Appends one question: its heading rows, a bold framed answer box, and one numbered choice
    ''' cell per aStrNaiyo entry. Choices run left to right or, with Is縦書き, top to bottom. On return
    ''' pOrgCell is the answer box.
    ''' </summary>
    Private Sub subPrint項目内容(ByRef pdList As List(Of c印刷_Cell),
                                 ByRef pOrgCell As c印刷_Cell,
                                 printWidth As Integer, StrMidashi As String,
                                 StrData As String, aStrData() As String,
                                 aStrNaiyo() As String, Optional Is縦書き As Boolean = False,
                                 Optional Is複数選択 As Boolean = False)

        Dim index As Integer
        Dim orgCell As New c印刷_Cell
        ' The heading is split by MakeSentence with 55 as its width argument. Only elements from
        ' index 1 on are printed.
        Dim aStr As String() = m印刷処理.MakeSentence(StrMidashi, 55, vbCrLf, False)
        orgCell = orgCell.CellCopy(pOrgCell, pdList, en.印刷セル_コピー方向.下)

        With orgCell
            .NoFrame = True
            .top += 80
            .left = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.縦中央
            .Fontsize = 10
            .Text1 = aStr(1)
            ' With more than one line each row is 35 high. Otherwise the single row is 70 high.
            If UBound(aStr) > 2 Then '改行ありの時
                .height = 35
            Else
                .height = 70
            End If
            .width = printWidth
        End With
        If UBound(aStr) > 2 Then '改行ありの時
            For i = 2 To UBound(aStr)
                orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.下)
                With orgCell
                    .Text1 = aStr(i)
                End With
            Next

        End If
        orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.下)
        With orgCell
            .FrameBold = 5
            .NoFrame = False
            If Is縦書き Then
                ' Vertical layout needs one 60-high row per choice, so 4 choices give 240.
                .height = 60 * aStrNaiyo.Length
            Else
                .height = 60
            End If
        End With

        pOrgCell = orgCell
        For index = 0 To UBound(aStrNaiyo)
            If index = 0 Then
                ' The first choice is derived from the box with 上 and moved 40 right. Later
                ' choices go right, or down when vertical.
                orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.上)
                With orgCell
                    .left += 40
                End With
            Else
                If Is縦書き = True Then
                    orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.下)
                Else
                    orgCell = orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.右)
                End If

            End If

            With orgCell
                .NoFrame = True

                .Fontsize = 9
                .Text1 = index + 1 & "." & aStrNaiyo(index)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め

                If Is縦書き = False Then
                    Dim addwidth As Integer = 0
                    Select Case aStrNaiyo.Length
                        Case 5, 6
                            addwidth += 40
                    End Select
                    ' Horizontal choices share printWidth minus the 40 indent. With printWidth
                    ' 1040 and four choices each is 250 wide. Five or six choices lose another 40
                    ' each, and the text containing 特別な場合でもできる gets 70 more, e.g. 320.
                    .width = CInt((printWidth - 40) / aStrNaiyo.Length) - addwidth
                    If InStr(aStrNaiyo(index), "特別な場合でもできる") > 0 Then
                        .width += 70
                    End If

                End If

                .height = 60
            End With
            ' A 30-wide cell derived with 上 holds the circle. It is circled when the answer string
            ' equals the 1-based choice number, so StrData "2" marks the second choice.
            With orgCell.CellCopy(orgCell, pdList, en.印刷セル_コピー方向.上)
                .width = 30

                If Is複数選択 Then
                    If aStrData(index) = CStr(index + 1) Then
                        .WithCircle = 20
                    End If
                Else

                    If StrData = CStr(index + 1) Then
                        .WithCircle = 20
                    End If

                End If
            End With

        Next


    End Sub

End Class
