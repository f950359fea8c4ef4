' Lays out the 認定調査票（概況調査） page as one flat list of c印刷_Cell print cells, then hands that list to
' m印刷処理.PrintDataListOfList. printSyurui11 works down the form from top to bottom: a boxed notice
' with the insurer numbers, the title, and then sections Ⅰ to Ⅳ for the surveyor, the person
' surveyed, current services and facility use, and free-text notes. Every cell after the first is
' made by CellCopy from an earlier cell, so each block sets only the properties it changes. Values
' come from the class's P11_ and P12_ members, the user record cached in mCashManager, and FCLib
' date and string helpers.
Imports FCLib

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

    ''' <summary>
    ''' Builds every cell of the page in one pass. printWidth fixes the right edge: each "printWidth
    ''' - .left - l4" width stretches a cell to stop l4 short of that edge. Nothing is drawn here.
    ''' Cells are only collected in line, and line is added to m印刷処理.PrintDataListOfList at the end,
    ''' so each call adds one more page entry.
    ''' </summary>
    Private Sub printSyurui11(printWidth As Integer, grayColor As Color)
        Dim i As Integer, x As Integer, f As Integer
        Dim l3 As Integer, l4 As Integer, l5 As Integer, l6 As Integer, l7 As Integer, h As Integer
        ' Holds every cell of the page in drawing order. It is passed to each CellCopy call and is
        ' the only thing this method hands on.
        Dim line As New List(Of c印刷_Cell)
        Dim cell As c印刷_Cell
        ' tmp marks the leftmost cell of the current row. The next row can then start below the
        ' label column with CellCopy(tmp, ..., 下2), however far right the current row has grown.
        Dim tmp As c印刷_Cell
        Dim sentence() As String
        ' Starts as a one-element array. MakeSentence later replaces it with the wrapped lines of
        ' the address or note text.
        ReDim sentence(0)
        Dim name As String

        l3 = 50
        ' l4 (20) is the left and right margin used throughout. l5 (45) indents the opening notice
        ' and the section Ⅳ note lines. f (100) is the top of the first row.
        l4 = 20
        l5 = 45
        l6 = 400
        l7 = 900
        h = 1400
        f = 100

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        cell = New c印刷_Cell
        ' Only this first cell is added to line by hand. Every later cell comes from CellCopy,
        ' which is given line as its list.
        line.Add(cell)

        ' Later notice lines set only Text1 and take their font, alignment and frame settings from
        ' CellCopy, so the settings made here shape all three notice lines.
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "調査は、調査対象者が通常の状態（調査可能な状態）であ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .TextAlignV = en.印刷セル_テキスト印刷位置.middle
            .NoFrame = True
            ' Left is l5 - 20 = 25, which is 5 units inside the notice box that starts at l4 = 20.
            .left = l5 - 20
            .top = f
            .height = 50
            .width = 0
        End With
        tmp = cell
        ' The notice is split into three fixed lines, each 50 high, placed one below another with
        ' 下2. Together they take 150, which fits inside the 160-high box drawn next.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)

        With cell
            .Text1 = "るときに実施してください。本人が風邪をひいて高熱を出し"
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Text1 = "ている等、通常の状態でない場合は再調査を行って下さい。"
        End With
        ' tmp keeps the third notice line so the insurer-number cell can later be placed on the
        ' same row, to its right.
        tmp = cell
        ' This copy becomes the frame around the notice. It is reset to top f and left l4, with
        ' NoFrame off and a heavy frame weight of 7, and is 820 wide and 160 high so it encloses
        ' the three text lines.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)

        With cell
            .FrameBold = 7
            .top = f
            .left = l4
            .NoFrame = False
            .height = 160
            .width = 820
            .AttrLine = False
        End With

        ' Copying from tmp, not from the frame, puts the insurer number level with the last notice
        ' line. Its left of l4 + 870 = 890 sits just past the notice box's right edge at 20 + 820
        ' = 840.
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.右1, 1)

        With cell
            .left = l4 + 870
            .Fontsize = 9
            .Text1 = "保険者番号　" & P11_保険者番号
            .height = 50
        End With

        ' tmp now marks the insurer-number text, so the insured-number cell can be placed on the
        ' same row after the underlines are drawn.
        tmp = cell
        ' A 右0 copy with AttrLine on and height 0 serves as a horizontal rule. Its top moves to
        ' the text cell's bottom edge (top + 50), giving an underline 140 wide that starts at l4 +
        ' 1060 = 1080.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .left = l4 + 1060
            .AttrLine = True
            .FrameBold = 4
            .width = 140
            .top = .top + .height
            .height = 0
        End With

        ' The previous cell already has height 0, so top + height leaves the y position unchanged.
        ' This second rule therefore lies on the same line: 320 wide, starting at l4 + 480 = 500.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .left = l4 + 480
            .AttrLine = True
            .FrameBold = 4
            .width = 320
            .top = .top + .height
            .height = 0
        End With

        ' Placed to the right of the insurer-number text at l4 + 1260 = 1280. Its own underline
        ' follows at l4 + 1480 = 1500, 210 wide.
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .left = l4 + 1260
            .Fontsize = 9
            .Text1 = "被保険者番号　" & P11_被保険者番号
            .height = 50
        End With

        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .left = l4 + 1480
            .AttrLine = True
            .FrameBold = 4
            .width = 210
            .top = .top + .height
            .height = 0
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.右1, 1)
        ' The title is copied from the insured-number text, moved down by that cell's height and
        ' sent back to the left margin. It ends up on its own row below the header, in 13-point
        ' type, 80 high.
        With cell
            .top = .top + .height
            .left = l4
            .Fontsize = 13
            .Text1 = "認定調査票（概況調査）"
            .height = 80
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        tmp = cell
        ' Section headings are unframed text rows placed with 下2 under the previous marker. This
        ' one is 50 high at the left margin.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .Fontsize = 9
            .Text1 = "Ⅰ　調査実施者（記入者）"
            .height = 50
        End With

        '------------------------------------------
        '　　　　　　　　３　　　行　　　目
        '------------------------------------------
        tmp = cell
        ' Section Ⅰ rows use a weight-4 frame and centred text. The extra 5 on top leaves a small
        ' gap below the heading.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.center
            .TextAlignV = en.印刷セル_テキスト印刷位置.center
            .NoFrame = False
            .top = .top + 5
            .left = l4
            .Fontsize = 9
            .Text1 = "実施日時"
            .height = 70
            .width = 250
        End With

        tmp = cell
        ' tmp2 marks the first cell of the section. After the rows are built, the heavy outer
        ' frame is copied from it and pulled back up so it encloses the whole section.
        Dim tmp2 As c印刷_Cell = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            ' When the survey date is null, the cell prints an empty 年 月 日 template. Otherwise
            ' FCLib's 和暦YMD formats the date.
            If mAdo.isNullDate(P11_実施日時) Then
                .Text1 = "　　  年  月  日"
            Else
                .Text1 = FCLib.fc.d日付関係.和暦YMD(P11_実施日時, False)
            End If
            .width = 380
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "実施場所"
            .width = 170
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_実施場所
            ' For example, with printWidth 2000 and this cell's left at 820, the width becomes
            ' 2000 - 820 - 20 = 1160. The cell then ends at 1980, the same l4 margin short of the
            ' edge as every other right-hand cell.
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　４　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        ' Copying from tmp (the 実施日時 label) starts the next row in the label column, even though
        ' cell is now at the far right.
        With cell
            .Text1 = "ふりがな"
            .height = 40
        End With

        ' tmp moves down to ふりがな so the 記入者氏名 row can be started beneath it.
        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_記入者フリガナ
            .width = 550
        End With

        '------------------------------------------
        '　　　　　　　　４　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        ' 所属機関 is 110 high: the 40 of the ふりがな row plus the 70 of the 記入者氏名 row. Its label and
        ' value therefore span both rows on the right.
        With cell
            .Text1 = "所属機関"
            .height = 110
            .width = 240
        End With

        '------------------------------------------
        '　　　　　　　　４　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_所属機関
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　５　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Text1 = "記入者氏名"
            .height = 70
        End With

        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_記入者
            .height = 70
            .width = 550
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp2, line, en.印刷セル_コピー方向.下2, 1)
        ' The outer frame starts as a copy below tmp2 (実施日時, 70 high) and is pulled back up by
        ' that same 70. Its height of 180 equals the section's row heights, 70 + 40 + 70.
        With cell
            .NoFrame = False
            .top = .top - 70
            .left = l4
            .FrameBold = 7
            .height = 180
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        ' Copied from tmp (記入者氏名) so the Ⅱ heading comes below the last row of section Ⅰ, with 20
        ' extra to clear the heavy frame.
        With cell
            .NoFrame = True
            .top = .top + 20
            .left = l4 - 10
            .Fontsize = 9
            .Text1 = "Ⅱ　調査対象者"
            .height = 50
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.center
            .TextAlignV = en.印刷セル_テキスト印刷位置.center
            .NoFrame = False
            ' Same row style as section Ⅰ: weight-4 frame, centred text and a 250-wide label
            ' column, starting 5 below the heading.
            .top = .top + 5
            .left = l4
            .Fontsize = 9
            .Text1 = "過去の認定"
            .height = 120
            .width = 250
        End With

        ' Both markers move here: tmp for starting the next row under this label, and tmp2 for the
        ' section's outer frame.
        tmp = cell
        tmp2 = cell
        ' The 過去の認定 value and the 前回認定 date below it are unframed and 60 high each, so together
        ' they fill the 120-high label row in two lines.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = True
            .Text1 = P11_過去の認定
            .height = 60
            .width = 520
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .NoFrame = True
            ' A null previous-certification date prints the bracketed blank template. Otherwise
            ' the date is formatted with 和暦YMD inside the brackets.
            If mAdo.isNullDate(P11_前回認定日付) Then
                .Text1 = "（前回認定　　　  年  月  日）"
            Else
                .Text1 = "（前回認定　" & FCLib.fc.d日付関係.和暦YMD(P11_前回認定日付, False) & "）"
            End If
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.右1, 1)
        ' Placed at a fixed left of 790 rather than relative to the previous cell. It is 120 high
        ' to match the 過去の認定 label row.
        With cell
            .left = 790
            .Text1 = "前回認定結果"
            .height = 120
            .width = 300
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_前回認定結果
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　４　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Text1 = "ふりがな"
            .height = 40
        End With

        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            name = P11_氏名フリガナ
            ' The kana printed here comes from the user record that mCashManager returns for
            ' FK_利用者: KanaSei and KanaMei joined by one space.
            .Text1 = mCashManager.Get利用者情報(FK_利用者).KanaSei & " " & mCashManager.Get利用者情報(FK_利用者).KanaMei
            .width = 520
        End With

        '------------------------------------------
        '　　　　　　　　３　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        ' 性別 and the birth date are 110 high, covering the 40-high ふりがな row and the 70-high 対象者氏名
        ' row together.
        With cell
            .Text1 = "性別"
            .height = 110
            .width = 130
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_性別
            .width = 170
        End With

        '------------------------------------------
        '　　　　　　　　４　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            ' A null birth date prints the blank template. Otherwise the 和暦YMD date is followed by
            ' the age from FCLib's 年齢, in parentheses with 歳.
            If mAdo.isNullDate(P11_生年月日) Then
                .Text1 = "　　  年  月  日"
            Else
                .Text1 = FCLib.fc.d日付関係.和暦YMD(P11_生年月日, False) & "（" & FCLib.fc.d日付関係.年齢(P11_生年月日, Date.MinValue) & "歳）"
            End If
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　５　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Text1 = "対象者氏名"
            .height = 70
        End With

        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            ' The person's name, like the kana, is read from the cached user record rather than
            ' from a P11_ field.
            .Text1 = mCashManager.Get利用者情報(FK_利用者).simei
            .height = 70
            .width = 520
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.center
            .TextAlignV = en.印刷セル_テキスト印刷位置.center
            .NoFrame = False
            .left = l4
            .Fontsize = 9
            .Text1 = "現住所"
            .height = 140
            .width = 250
        End With

        tmp = cell
        ' An empty framed cell 820 wide reserves the address area. The postal code and address
        ' lines are then drawn into it as unframed cells.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = ""
            .width = 820
        End With
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "電　話"
            .width = 170
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_現住所_TEL
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .NoFrame = True
            .top = .top - 135
            .Text1 = "〒" & P11_現住所_郵便
            .left = 260 + l4
            .height = 30
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Text1 = P11_現住所_都道府県 & P11_現住所_市区町村
        End With
        ' Addresses of 50 characters or more are printed in 7-point type and wrapped with 30
        ' instead of 25 as MakeSentence's second argument. This lets a longer address still fit in
        ' the three lines allowed below.
        If P11_現住所_住所.Length >= 50 Then
            sentence = m印刷処理.MakeSentence(P11_現住所_住所, 30, vbCrLf, False)
        Else
            sentence = m印刷処理.MakeSentence(P11_現住所_住所, 25, vbCrLf, False)
        End If

        ' ReDim Preserve fixes the upper bound at 3, so the loop can always read indices 1 to 3.
        ' Wrapped lines beyond the third are dropped, and missing ones stay Nothing.
        ReDim Preserve sentence(3)

        ' Each pass adds one line below the previous one. Index 0 of sentence is not read here.
        For i = 1 To 3
            cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
            With cell
                If P11_現住所_住所.Length >= 50 Then
                    .height = 30
                    .Fontsize = 7
                End If

                .Text1 = sentence(i)

            End With
        Next

        '------------------------------------------
        '　　　　　　　　４　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        ' Same layout as 現住所: a 140-high label, an empty 820-wide framed area, then the phone
        ' label and the number out to the right margin.
        With cell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.center
            .TextAlignV = en.印刷セル_テキスト印刷位置.center
            .NoFrame = False
            .left = l4
            .Fontsize = 9
            .Text1 = "家族等連絡先"
            .height = 140
            .width = 250
        End With

        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = ""
            .width = 820
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "電　話"
            .width = 170
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = P11_緊急_TEL
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　５　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .NoFrame = True
            .top = .top - 135
            .Text1 = "〒" & P11_緊急_郵便
            .left = 260 + l4
            .height = 30
        End With

        '------------------------------------------
        '　　　　　　　　５　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Text1 = P11_緊急_都道府県 & P11_緊急_市区町村
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            ' The emergency address gets a single line, cut by Mid to its first 24 characters.
            .Text1 = Mid(P11_緊急_住所, 1, 24)
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            ' Two spaces are appended before Mid so neither slot is ever empty. For example, a
            ' 2-character name becomes 4 characters, while a 9-character name is cut to its first
            ' 7. The relationship is cut the same way to 5.
            .Text1 = ("氏名(" & Mid(P11_緊急_氏名 & "  ", 1, 7) & ")" & "調査対象者との関係(" & Mid(P11_緊急_関係 & "  ", 1, 5) & ")")
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp2, line, en.印刷セル_コピー方向.下2, 1)
        ' Pulled back up by 120, the 過去の認定 label's height, so the heavy frame starts at that row.
        ' Its 510 equals 120 + 40 + 70 + 140 + 140, the row heights of section Ⅱ.
        With cell
            .top = .top - 120
            .FrameBold = 7
            .height = 510
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　13　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        ' tmp is still the 家族等連絡先 label here, so the Ⅲ heading lands below section Ⅱ.
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .top = .top + 20
            .left = l4
            .Fontsize = 9
            .Text1 = "Ⅲ　現在受けているサービスの状況についてチェック及び頻度を記入してください"
            .height = 50
        End With
        tmp = cell
        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .TextAlignV = en.印刷セル_テキスト印刷位置.center
            .NoFrame = False
            .top = .top + 5
            .left = l4
            .Fontsize = 9
            .Text1 = "在宅利用"
            .height = 50
            .width = printWidth - .left - l4
        End With

        ' tmp2 marks the 在宅利用 header for the section's outer frame. The 6-point note is laid over
        ' the same row with 右0 and shifted 120 right so it starts after the header label.
        tmp2 = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .left = l4 + 120
            .Fontsize = 6
            .Text1 = "（認定調査を行った月のサービス利用回数を記入。（介護予防）福祉用具貸与は調査日時点の、特定（介護予防）福祉用具販売は過去6月の品目数を記載）"
            .width = printWidth - .left - l4 - 120
        End With

        '------------------------------------------
        '　　　　　　　　１　　　行　　　目
        '------------------------------------------
        tmp = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Fontsize = 9
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            ' Val reads the leading number of the stored count. So "3" or "3回" checks the box,
            ' while "", "0" or text not starting with a digit leaves it empty.
            If Val(P12_訪問介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "訪問介護(ﾎｰﾑﾍﾙﾌﾟ)･訪問型サービス"
            .left = l4
            ' Left-column service cells are 890 wide. Their count is written by the unframed 右0
            ' copy that follows, right-aligned with the 月 … 回 wording.
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            ' Each count passes through FCLib's To文字列_半角文字数桁固定 with 3 and True before the unit is
            ' appended. Every service row uses the same call, so all counts share one format.
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問介護, 3, True) & "回 "
        End With

        ' The right-column cell is copied 右1 from the count overlay and stretched to the right
        ' margin. Its own count is then overlaid by another 右0 copy.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_福祉用具貸与) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)福祉用具貸与"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_福祉用具貸与, 3, True) & "品目 "
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        ' Every left-column row sets left back to l4, because its copy source is the previous
        ' row's right-hand count cell.
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_訪問入浴介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)訪問入浴介護"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問入浴介護, 3, True) & "回 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_福祉用具購入) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "特定(介護予防)福祉用具販売"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_福祉用具購入, 3, True) & "品目 "
        End With

        '------------------------------------------
        '　　　　　　　　３　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_訪問看護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)訪問看護"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問看護, 3, True) & "回 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            ' 住宅改修 is a text field, not a count, so any non-blank value checks the box.
            If Trim(P12_住宅改修) = "" Then
                .Text1 = "□"
            Else
                .Text1 = "■"
            End If
            .Text1 = .Text1 & "住宅改修"
            .width = printWidth - .left - l4
        End With

        ' The あり and なし options are fixed cells near the right edge: one at printWidth - 200 (120
        ' wide) and one after it (55 wide). WithCircle 15 circles whichever option the trimmed
        ' value matches exactly. "あり" circles the first and "なし" the second; any other non-blank
        ' text checks the box but circles neither.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .left = printWidth - 200
            .width = 120
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "あり・"
            If Trim(P12_住宅改修) = "あり" Then
                .WithCircle = 15
            End If
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .width = 55
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "なし"
            If Trim(P12_住宅改修) = "なし" Then
                .WithCircle = 15
            End If
        End With

        '------------------------------------------
        '　　　　　　　　　４　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_訪問リハビリテーション) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)訪問リハビリテーション"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_訪問リハビリテーション, 3, True) & "回 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_夜間対応型訪問介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "夜間対応型訪問介護"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_夜間対応型訪問介護, 3, True) & "日 "
        End With

        '------------------------------------------
        '　　　　　　　　　５　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_居宅療養管理指導) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)居宅療養管理指導 "
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_居宅療養管理指導, 3, True) & "回 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_認知症対応型通所介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)認知症対応型通所介護"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_認知症対応型通所介護, 3, True) & "日 "
        End With

        '------------------------------------------
        '　　　　　　　　　６　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_通所介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "通所介護(ﾃﾞｲｻｰﾋﾞｽ)･通所型サービス"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_通所介護, 3, True) & "回 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_小規模多機能型居宅介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)小規模多機能型居宅介護"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_小規模多機能型居宅介護, 3, True) & "日 "
        End With

        '------------------------------------------
        '　　　　　　　　　　７　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_通所リハビリテーション) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)通所リハビリテーション(デイケア)"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_通所リハビリテーション, 3, True) & "回 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(Trim(P12_痴呆対応型共同生活介護)) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)認知症対応型共同生活介護"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_痴呆対応型共同生活介護, 3, True) & "日 "
        End With

        '------------------------------------------
        '　　　　　　　　　　8　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_短期入所生活介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)短期入所生活介護(ショートステイ)"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_短期入所生活介護, 3, True) & "日 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_地域特定施設生活介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "地域密着型特定施設入居者生活介護"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_地域特定施設生活介護, 3, True) & "日 "
        End With

        '------------------------------------------
        '　　　　　　　　　　９　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_短期入所療養介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)短期入所療養介護（療養ショート）"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_短期入所療養介護, 3, True) & "日 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_地域老人福祉施設生活介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "地域密着型介護老人福祉施設入所者生活介護"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_地域老人福祉施設生活介護, 3, True) & "日 "
        End With

        '------------------------------------------
        '　　　　　　　　　10　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_特定施設入所者生活介護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "(介護予防)特定施設入居者生活介護"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_特定施設入所者生活介護, 3, True) & "日 "
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_定期巡回随時対応型訪問介護看護) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "定期巡回・随時対応型訪問介護看護"
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_定期巡回随時対応型訪問介護看護, 3, True) & "回 "
        End With

        '------------------------------------------
        '　　　　　　　　　11　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Val(P12_複合型サービス) <> 0 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "看護小規模多機能型居宅介護"
            .width = 890
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "月 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(P12_複合型サービス, 3, True) & "日 "
        End With

        ' The right column has no service on this row, so this framed cell only closes the grid
        ' out to the right margin.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .NoFrame = False
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
        End With

        '------------------------------------------
        '　　　　　　　　　12　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            ' As with 住宅改修, these free-text rows check the box when the trimmed value is not
            ' blank. The value follows "[ ", and the 右0 overlay right-aligns the closing "] " at
            ' the margin.
            If Trim(P12_市町村特別給付) <> "" Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "市町村特別給付 [ " & P12_市町村特別給付
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "] "
        End With

        '------------------------------------------
        '　　　　　　　　13　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If Trim(P12_介護保険給付外) <> "" Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護保険給付外の在宅サービス [" & P12_介護保険給付外
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.right
            .Text1 = "] "
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(tmp2, line, en.印刷セル_コピー方向.下2, 1)
        ' The section's outer frame is copied below the 在宅利用 header (tmp2) and moved up by its
        ' height of 50, so it starts at the header row. It is 650 high with frame weight 7.
        With cell
            .top = .top - 50
            .FrameBold = 7
            .height = 650
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　２　　　行　　　目
        '------------------------------------------
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        ' The facility block starts 80 lower, leaving space after the service grid. Its header
        ' splits into 施設利用 (840 wide) and 施設連絡先, which runs from l4 + 840 to the right margin.
        With cell
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .TextAlignV = en.印刷セル_テキスト印刷位置.center
            .NoFrame = False
            .top = .top + 80
            .left = l4
            .Fontsize = 9
            .Text1 = "施　設　利　用"
            .height = 50
            .width = 840
        End With

        ' tmp2 marks the 施設利用 header so both facility frames can be drawn from it at the end.
        tmp = cell
        tmp2 = cell
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "施　設　連　絡　先"
            .left = l4 + 840
            .width = printWidth - .left - l4
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .NoFrame = True
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            ' Facility checkboxes are driven by Boolean fields rather than counts. Each row is 40
            ' high, with the contact details filling the matching rows on the right.
            If P12_介護老人福祉施設 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護老人福祉施設"
            .height = 40
            .width = 840
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = ""
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If P12_介護老人保険施設 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護老人保健施設"
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "施設名　" & P12_施設連絡先_施設名
        End With

        ' Underline for the facility name: a zero-height AttrLine rule at the bottom of the 施設名
        ' cell, starting at l4 + 970 = 990 and 650 wide.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右0, 1)
        With cell
            .left = l4 + 970
            .AttrLine = True
            .FrameBold = 4
            .width = 650
            .top = .top + .height
            .height = 0
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If P12_介護療養型医療施設 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護療養型医療施設"
            ' The copy source is the rule cell, which has AttrLine on, so it is switched off here
            ' and the row is drawn as text again.
            .AttrLine = False
            .height = 40
            .width = 840
        End With
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = ""
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If P12_介護医療院 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "介護医療院"
            .AttrLine = False
            .height = 40
            .width = 840
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = ""
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If P12_痴呆対応型 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "認知症対応型共同生活介護適用施設(グループホーム)"
        End With
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "郵便番号　" & P12_施設連絡先_郵便
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If P12_特定施設入所者 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "特定施設入居者生活介護適用施設(ケアハウス等)"
        End With
        ' The right-hand contact lines reuse the 40-high facility checkbox rows, so each detail
        ' sits beside one facility type.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "施設住所　" & P12_施設連絡先_都道府県 & P12_施設連絡先_市区町村
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If P12_医療機関_療養 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "医療機関(医療保険適用療養病床)"
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            ' The full-width spaces indent this address continuation under the text that follows
            ' 施設住所 on the row above.
            .Text1 = "　　　　　" & P12_施設連絡先_住所
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .left = l4
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            If P12_医療機関_療養以外 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "医療機関(療養病床以外)"
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = ""
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .left = l4
            If P12_その他の施設 = True Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .Text1 = .Text1 & "その他の施設"
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.右1, 1)
        With cell
            .Text1 = "　　　　　　電話　" & P12_施設連絡先_TEL
        End With

        ' Two frames are drawn from the 施設利用 header, both moved up 50 to start at the header row.
        ' The first is a weight-4 box 840 wide around the facility-type column. The second, a
        ' weight-7 box out to the right margin, surrounds the whole block at 420 high.
        cell = cell.CellCopy(tmp2, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .top = .top - 50
            .FrameBold = 4
            .height = 450
            .width = 890

            .height = 420
            .width = 840

        End With

        cell = cell.CellCopy(tmp2, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .top = .top - 50
            .FrameBold = 7
            .height = 420
            .width = printWidth - .left - l4
        End With

        '------------------------------------------
        '　　　　　　　　３　　　行　　　目
        '------------------------------------------

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        ' The section Ⅳ heading is split into two 40-high lines. tmp keeps the second line so the
        ' notes box can be placed under it.
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .top = .top + 10
            .left = l4
            .Fontsize = 9
            .Text1 = "Ⅳ　調査対象者の家族状況、調査対象者の居住環境（外出が困難になるなど日常生活に支障となる"
            .height = 40
        End With

        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .Text1 = "　ような環境の有無）、日常的に使用する機器・器械の有無等について特記すべき事項を記入してください。"
        End With

        tmp = cell

        ' The free-text notes are wrapped with 50 as MakeSentence's second argument. ReDim
        ' Preserve then fixes the bound at 10, so the loop can read indices 1 to 10 without
        ' running past the array; lines beyond the tenth are dropped.
        sentence = m印刷処理.MakeSentence(P12_特記, 50, vbCrLf, False)

        ReDim Preserve sentence(10)

        For i = 1 To 10
            cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
            With cell
                ' Only the first note line is pushed down an extra 15 to clear the heading. The
                ' rest follow at 35 each, indented to l5.
                If i = 1 Then
                    .top = .top + 15
                End If
                .left = l5
                .AttrLine = False
                .FrameBold = 4
                .TextAlignV = en.印刷セル_テキスト印刷位置.middle
                .height = 35
                .Text1 = sentence(i)

            End With
        Next

        ' A heavy frame, 360 high and placed under the heading, encloses the ten note lines out to
        ' the right margin.
        cell = cell.CellCopy(tmp, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .NoFrame = False
            .FrameBold = 7
            .height = 360
            .width = printWidth - .left - l4
        End With

        ' A last unframed cell, 50 high at left l4 + 90, is placed below the notes box.
        cell = cell.CellCopy(cell, line, en.印刷セル_コピー方向.下2, 1)
        With cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .top = .top + 10
            .left = l4 + 90
            .Fontsize = 9
            .height = 50
        End With

        ' The list is handed on only after every cell has been built. All cells of the page go as
        ' one entry, and a second call would add a second, separate list.
        m印刷処理.PrintDataListOfList.Add(line)

    End Sub

End Class
