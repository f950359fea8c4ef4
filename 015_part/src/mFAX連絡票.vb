' Lays out a one-page FAX contact form as positioned print cells, with an optional second page
' holding a screen capture. Cells are added top to bottom: the title and print date, the recipient
' block, then a left column (to x 1370) of facility, staff, user-count and machine details. A
' right column (x 1370 to 2750) follows, with contact category, subject, function names and a
' large content box. Most cells come from CellCopy off a previous cell, so the order of calls and
' which cell is passed as the source set each cell's position. The finished page list is appended
' to the caller's pageAllDataList, followed by the optional screenshot page.
Imports FCLib

Module mFAX連絡票
    Public Sub 印刷_FAX連絡票(ByRef pageAllDataList As List(Of List(Of c印刷_Cell)), ByVal is画面ハードコピー添付あり As Boolean)
        Dim ado As cAdo
        ' Light grey fill shared by the two horizontal bands under the title and under the
        ' recipient block.
        Dim c背景色 As Color = Color.FromArgb(&HCC, &HCC, &HCC)

        Dim MAXLen As Integer
        Dim i As Integer, setY As Integer
        Dim jigyosyo As cCashJigyosyo
        Dim 利用者数 As Integer

        Dim ドライブ行 As Integer
        Dim Cell As c印刷_Cell
        Dim pgAllData As List(Of c印刷_Cell)
        Dim LineHeight As Integer
        ' MAXLen_A is the right edge of the whole form. MAXLen (1370) is the right edge of the
        ' left column, and the right column later starts there.
        Dim MAXLen_A As Integer = 2750
        Dim Drive(0) As String
        Dim ver As Version = My.Application.Info.Version
        pgAllData = New List(Of c印刷_Cell)
        '改ページ

        MAXLen = 1370
        ' LineHeight is used as the left x coordinate of cells, not as a height: 10 for the left
        ' column, switched to MAXLen for the right column.
        LineHeight = 10
        ' setY is the top of the header block; band and recipient rows are offsets from it, e.g.
        ' 60 + 330 = 390 for the second band.
        setY = 60
        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 16
            .FontBold = True
            ' Only the major part of the application version appears in the title; the full
            ' version number is printed in the Ver row further down.
            .Text1 = "ファーストケア Ver" & ver.Major & "　FAX連絡票"
            ' With the debug flag set, the title wording changes before the edition suffix is
            ' appended.
            If PropIni.IsDebug_連絡票タブ表示 = True Then .Text1 = Replace(.Text1, "連絡票", "お問い合わせ票")
            ' Edition checks run in a fixed order: 生活介護版 first, then 特養, 老健 and 介護医療院. When none
            ' match, no suffix is added.
            If fc.Is生活介護版 Then
                If m認証.Is認証_生活介護版_GH Then
                    .Text1 = .Text1 & "（GH版）"
                ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
                    .Text1 = .Text1 & "（地域密着型特定施設版）"
                Else
                    .Text1 = .Text1 & "（特定施設版）"
                End If
            ElseIf fc.Is特養版 Then
                If fc.Is小規模特養版 Then
                    .Text1 = .Text1 & "（小規模特養版）"
                Else
                    .Text1 = .Text1 & "（特養版）"
                End If
            ElseIf fc.Is老健版 Then
                .Text1 = .Text1 & "（老健版）"
            ElseIf fc.Is介護医療院版 Then
                .Text1 = .Text1 & "（介護医療院版）"
            End If
            .WithUnderLine = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = en.印刷セル_テキスト印刷位置.下
            .NoFrame = True
            .left = LineHeight
            .top = setY
            .height = 0
            .width = MAXLen_A
        End With

        ' First grey band, starting 15 units below the title top (y 75) with height 20, across the
        ' full form width.
        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .BackColor = c背景色
            .NoFrame = True
            .left = LineHeight
            .top = setY + 15
            .width = MAXLen_A
            .height = 20
        End With
        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(fc.d日付関係.当日(False), "印刷日付：", "　　  年  月  日")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .TextAlignV = en.印刷セル_テキスト印刷位置.下
            .width = 0
            ' Starts at MAXLen_A + 10 = 2760, just past the form's right edge, and is
            ' right-aligned with zero width.
            .left = MAXLen_A + 10
            .top = setY
            .height = 0
        End With
        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "送付先"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .width = 0
            .left = LineHeight
            .top = setY + 100
            .height = 30
        End With

        ' The recipient value is copied to the right of the 送付先 label; its left is then forced to
        ' 250 (LineHeight + 240).
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Fontsize = 12
            .FontBold = False
            .Text1 = PropIni.FAX連絡票_送付先
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .left = LineHeight + 240
        End With

        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .Fontsize = 10
            .Text1 = PropIni.FAX連絡票_住所
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .top = setY + 190
            .left = LineHeight + 250
        End With

        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .Fontsize = 10
            .Text1 = "ＴＥＬ (製品版マニュアルに記載)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .top = setY + 230
            .left = LineHeight + 250
            .height = 90
        End With
        ' The FAX label, number box and note are chained to the right of the TEL cell, each
        ' inheriting top and height from the previous cell.
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "ＦＡＸ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .left = LineHeight + 750
            .width = 150
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Fontsize = 16
            .FontBold = True
            .FontName = "Times New Roman"
            .Text1 = " " & PropIni_.FAX連絡票_FAX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .FrameBold = 6
            .NoFrame = False
            .width = 400
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Fontsize = 8
            .FontBold = False
            .FontName = "ＭＳ ゴシック"
            .Text1 = " ※FAXを送信後、TELにてご連絡ください。なお、FAXの送付先をお間違えのないようお気をつけください。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
        End With
        ' Second grey band at y 390 with height 10, ending at y 400. The facility rows below
        ' restart at setY = 410.
        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .BackColor = c背景色
            .NoFrame = True
            .left = LineHeight
            .top = setY + 330
            .width = MAXLen_A
            .height = 10
        End With

        jigyosyo = Nothing
        Dim _subJigyosyoMei As String = ""
        Dim _jigyosyoNo As String = ""
        Dim _jigyosyoMei As String = ""
        ' Fetches the facility for code 0 into the string variables, then looks up its full record
        ' into jigyosyo by the returned key.
        Call mCashManager.Get自社情報_JigyosyoNo(0, _subJigyosyoMei, _jigyosyoNo, _jigyosyoMei, False, False, "", "")
        Call mCashManager.Get_サービス事業所情報_PK_Key(_subJigyosyoMei, jigyosyo)

        setY = 410
        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .left = LineHeight
            .top = setY
            .width = 300
            .height = 75
            .Text1 = "事業所名称"
        End With
        ' tmp keeps the label cell of the current row, so the next row is copied downward from the
        ' label rather than from the wide value cell.
        Dim tmp As c印刷_Cell = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "(" & _jigyosyoNo & ") " & _jigyosyoMei
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            ' Stretches the value cell to the left column's right edge. For example, a cell whose
            ' left is 310 gets width 1370 - 310 = 1060.
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "サービス計画事業所名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 370
        End With
        tmp = Cell
        ' Reuses the same variables for facility code 43, the care-plan facility shown in the next
        ' row.
        Call mCashManager.Get自社情報_JigyosyoNo(43, _subJigyosyoMei, _jigyosyoNo, _jigyosyoMei, False, False, "", "")
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' Only when code 43 returns a number is jigyosyo replaced by that facility. The
            ' address, TEL and FAX rows below therefore read from whichever record jigyosyo holds
            ' at this point.
            If _jigyosyoNo <> "" Then
                jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(_subJigyosyoMei)
                .Text1 = "(" & _jigyosyoNo & ") " & jigyosyo.GetKobetuMeisyo(43)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "住　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 120
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' The 〒 prefix and postal code are written only when a postal code exists; the address
            ' parts are appended after it either way.
            If jigyosyo.住所_郵便番号 <> "" Then .Text1 = "〒" & jigyosyo.住所_郵便番号 & " "
            .Text1 = .Text1 & jigyosyo.住所_都道府県 & jigyosyo.住所_市区町村 & jigyosyo.住所_その他 & jigyosyo.住所_その他2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "ＴＥＬ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = jigyosyo.TEL
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = 550
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "ＦＡＸ"
            .width = 120
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = jigyosyo.FAX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "担当者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 150
        End With
        tmp = Cell

        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        Dim 作成者Key As String
        作成者Key = PropRes.LoginUserId
        With Cell
            ' No staff name is printed when there is no login id or the id is "admin"; LCase on
            ' both sides makes that comparison case-insensitive.
            If "" <> 作成者Key AndAlso LCase("admin") <> LCase(作成者Key) Then
                Dim 職員 As cデータ_ログイン = mCashManager.Get職員情報(作成者Key)
                .Text1 = "  " & 職員.Sei
            End If


            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            ' FrameBold 6 marks the cells that the footnote at the bottom asks the customer to
            ' fill in.
            .FrameBold = 6
            .width = 480
        End With
        ado = fc.AdoObj_Seq
        With ado
            ' Counts user rows whose 有効フラグ is not null, with the WHERE prefix built by
            ' AdoMakeSqlWhere.
            ado.GetRs("Select Count(*) as Cnt From [M_利用者_個人]" & mAdo.AdoMakeSqlWhere("", False) & "[有効フラグ] is not null")
            利用者数 = 0
            ' The count stays 0 when the query returns no row.
            If Not .EOF Then 利用者数 = mAdo.Null2Int(.GetInt("Cnt"))
        End With

        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            ' The count is turned into text here, before 利用者数 is reused as a loop counter below.
            .Text1 = "利用者数：" & 利用者数 & "名"
            .FrameBold = 1
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "Ｏ　Ｓ種別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 190
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = fc.aシステム関係.GetOS_VersionInfo()
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "ＣＰＵ種別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 190
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = fc.aシステム関係.GetCPU種別()
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "画面解像度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 190
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = " " & My.Computer.Screen.Bounds.Width & "×" & My.Computer.Screen.Bounds.Height
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = 450
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "搭載メモリ容量"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 450
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "約 " & fc.aシステム関係.Get物理メモリサイズ_MB単位() & " MB "
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "ドライブ情報"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .width = 230
        End With
        tmp = Cell

        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)

        ドライブ行 = 1
        i = 0
        ' Drive slots 1 to 3 feed Text1 to Text3 of the drive cell; slot 0 is not used here.
        ReDim Drive(3)
        ' Walks letters A to Z, taking each letter by its 1-based position.
        For 利用者数 = 1 To 26
            Dim ドライブ名 As String = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", 利用者数, 1)
            Select Case fc.aシステム関係.GetDriveType(ドライブ名 & ":")
                Case en.DriveType.フロッピー
                    ' A removable-type drive is labelled FD only for A:; any other letter of that
                    ' type gets REM.
                    If 利用者数 = 1 Then
                        Drive(ドライブ行) = Drive(ドライブ行) & " " & ドライブ名 & ":FD"
                    Else
                        Drive(ドライブ行) = Drive(ドライブ行) & " " & ドライブ名 & ":REM"
                    End If
                Case en.DriveType.CD
                    Drive(ドライブ行) = Drive(ドライブ行) & " " & ドライブ名 & ":CD"
                Case en.DriveType.Network
                    Drive(ドライブ行) = Drive(ドライブ行) & " " & ドライブ名 & ":NET"
                Case en.DriveType.Fixed
                    ' Fixed drives get only the letter and colon. Types not listed in the Select
                    ' add nothing.
                    Drive(ドライブ行) = Drive(ドライブ行) & " " & ドライブ名 & ":"
            End Select
            ' When the current slot reaches 60 characters, later letters go to the next slot.
            If Len(Drive(ドライブ行)) >= 60 Then ドライブ行 = ドライブ行 + 1
        Next
        With Cell
            .Text1 = Drive(1)
            .Text2 = Drive(2)
            .Text3 = Drive(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "パソコン区分"
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "デスクトップ・ノート"
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "プリンター名"
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = fc.aシステム関係.Get通常使うプリンター名()
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' The trailing ** refers to the footnote asking the customer to circle the matching
            ' item.
            .Text1 = "外部バックアップの手段**"
            .width = 440
            .height = 120
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "無し ・ USBメモリ ・ MO ・ CD-R(W) ・ DVD"
            .Text2 = "その他（　　　　　　　　）"
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "インス　"
            .Text2 = "トール先"
            .width = 150
            .height = 170
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .width = MAXLen - .left
        End With
        ' The framed cell above stays as the empty box. A frameless copy carries the EXE path and,
        ' two lines down, the DB install folder.
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.上, 1)
        With Cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Text1 = fc.aシステム関係.実行時のEXEパス()
            .Text2 = " "
            .Text3 = " (DB) " & PropDB.MSEE_インストールフォルダ
            .top = .top + 0
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "Ｖｅｒ"
            .width = 120
            .height = 130
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .width = MAXLen - .left
        End With
        ' Same overlay pattern as the install row, with the text cell raised by 20.
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.上, 1)
        With Cell
            .NoFrame = True
            .top = .top - 20
            .Text1 = " " & fc.aシステム関係.バージョン番号()
            ' Appends the last-modified time of the running EXE file to the version number.
            .Text1 = .Text1 & " " & fc.d日付関係.西暦YMDHMS(fc.fファイル関係.ファイルの更新日を取得(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名() & ".Exe")))
            Dim Server As String = PropRes.SQL_ServerName

            ' When the SQL server name equals this PC's name, it is shown as (自PC).
            If Server = fc.nネットワーク関係.コンピュータ名() Then Server = "(自PC)"
            .Text3 = " PC名：" & fc.nネットワーク関係.コンピュータ名() & " Server名：" & Server & " Client:" & m認証.Calc認証番号からクライアント数_計算("", "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .Fontsize = 8
            .Text1 = "** 該当する項目を○で囲んでください。"
            ' The footnotes are pulled back to x 50 and placed 50 below the last row, with zero
            ' width.
            .left = 50
            .top = .top + 50
            .width = 0
            .height = 30
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Fontsize = 8
            .Text1 = "※ お手数ですが、太枠内はお客さまがご記入ください。"
        End With
        ' Switching LineHeight to MAXLen starts the right column at x 1370, again from y 410. Its
        ' cells stretch to MAXLen_A with width MAXLen_A - .left.
        LineHeight = MAXLen
        Cell = New c印刷_Cell
        pgAllData.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .left = LineHeight
            .top = setY
            .width = 240
            .height = 100
            .Text1 = "連絡区分**"
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = " 要望　・　質問　・　トラブル"
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen_A - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "標　　　　題"
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FrameBold = 6
            .width = MAXLen_A - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "機能名**"
            .height = 140
        End With
        tmp = Cell
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = ""
            Dim args() As String
            ' Drive is reused as scratch space; ReDim clears it, so the function-name rows start
            ' empty.
            ReDim Drive(10)
            ' The string begins with "/", so element 0 is empty and the loop starts at 1, reading
            ' the nine names at indexes 1 to 9.
            args = Split("/利用者情報　　　/アセスメント　　/サービス計画　　/月間スケジュール/日常業務　　　　/スケジュール実績/請求　　　　　　/登録情報　　　　/維持管理　　　　", "/")
            Dim iCol As Integer = 1
            For 利用者数 = 1 To args.Length - 1
                Drive(0) = args(利用者数)
                ' Names 1, 4 and 7 open a line and get no leading separator; all other names are
                ' joined with " ・ ".
                If 利用者数 <> 1 And 利用者数 <> 4 And 利用者数 <> 7 Then Drive(iCol) = Drive(iCol) + "　・　 "
                Drive(iCol) = Drive(iCol) + Drive(0)
                ' After names 3 and 6 the output moves to the next line, giving three lines of
                ' three names each.
                If 利用者数 = 3 Or 利用者数 = 6 Then
                    iCol = iCol + 1
                End If
            Next
            .Text1 = Drive(1)
            .Text2 = Drive(2)
            .Text3 = Drive(3)
            .FrameBold = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = MAXLen_A - .left
        End With
        Cell = Cell.CellCopy(tmp, pgAllData, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FrameBold = 6
            .width = MAXLen_A - .left
            ' Framed content box, 1050 high. The frameless copy placed over it only carries the 内容
            ' heading.
            .height = 1050
        End With
        Cell = Cell.CellCopy(Cell, pgAllData, en.印刷セル_コピー方向.上, 1)
        With Cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Text1 = "内　　容"
            .width = MAXLen_A - .left
            .height = 60
        End With
        ' The form is always the first page added by this call.
        pageAllDataList.Add(pgAllData)

        ' With the screenshot option on, a second page is always added, even if there is no bitmap
        ' to put on it.
        If is画面ハードコピー添付あり Then
            pgAllData = New List(Of c印刷_Cell)
            If fc._印刷ビットマップ_データ IsNot Nothing Then
                Dim bmpS As New Bitmap(fc._印刷ビットマップ_データ)

                ' The bitmap cell is given pgAllData and is not added with Add here. It spans 2760
                ' by 1810 from the page origin.
                Cell = New c印刷_Cell(pgAllData, bmpS, 0, 0, 2760, 1810, False)
            End If
            pageAllDataList.Add(pgAllData)

        End If
    End Sub

End Module
