' Declares the shared settings, per-service totals and layout fields used to print user invoices
' and receipts, and lays out the header of one CF-mode invoice or receipt page as c印刷_Cell objects
' added to pdList. The header method first resolves the provider office from the edition and
' service type and copies its details into seikyusyoData. It then builds, top to bottom, the issue
' date, the provider block, the recipient address, the title, the framed billing-period block, the
' stamp box and the in-insurance and out-of-insurance amount tables. Most cells are made with
' CellCopy from the previous cell, so each position follows from the cell before it. The method
' reports the bottom of the in-insurance table through endOfTop.
Option Strict Off
Option Explicit On
Imports FCLib

Partial Public Class c印刷_利用者請求書
	
	Public Shared 選択済み利用者Key As String
    Public Shared 選択済み対象年月_1日 As Date

    Public Shared Is処理完了 As Boolean
    Public Shared Is処理中断 As Boolean
    Public Shared Is医療費控除の計算中 As Boolean

    ''' <summary>
    ''' Printed in the header in Japanese era format followed by 発行, so it must be set before the
    ''' header is drawn.
    ''' </summary>
    Public Shared 請求日 As Date

    Public Shared Is印刷_請求書 As Boolean
    Public Shared Is印刷_請求書控 As Boolean
    Public Shared Is印刷_領収書 As Boolean
    Public Shared Is印刷_領収書控 As Boolean
    Public Shared Is印刷_引き落とし日 As Boolean
    Public Shared 引き落とし日文言_前 As String
    Public Shared 引き落とし日 As Date
    Public Shared 引き落とし日文言_後 As String

    Public Shared Is印刷_医療費控除_金額 As Boolean
    Public Shared Is印刷_医療費控除_文言印刷 As Boolean

    '=========================================================
    '統合請求書　支払い区分項目
    Public Shared dc利用者請求書_サービス事業所 As Dictionary(Of String, String)     'サービスID,　サービス提供事業所名

    ''' <summary>
    ''' Shared integer totals keyed by string; being Shared, they are common to every instance and
    ''' keep their values between prints until reassigned.
    ''' </summary>
    Public Shared dcサービス種類別_利用者負担額合計 As Dictionary(Of String, Integer)
    Public Shared dcサービス種類別_公費請求額合計 As Dictionary(Of String, Integer)
    Public Shared dcサービス種類別_公費本人負担額合計 As Dictionary(Of String, Integer)
    Public Shared dcサービス種類別_負担額減額合計 As Dictionary(Of String, Integer)
    Public Shared dcサービス種類別_付帯サービス金額合計 As Dictionary(Of String, Integer)
    Public Shared dcサービス種類別_30日超スケジュールのみ利用者負担額合計 As Dictionary(Of String, Integer)

    Public Shared dcサービス種類別_人数 As Dictionary(Of String, Integer)

    Public Shared 請求計算結果_利用者リスト As List(Of cV4_請求_利用者情報)
    Public Shared 請求書データ_リスト As List(Of cデータ_請求_利用者請求書)
    '=========================================================

    Private mページ内行数 As Integer


    Public Shared 領収日 As Date
    Public Shared 領収日空欄元号印字 As Boolean
    ''' <summary>
    ''' Row count per page for the 特養老健 layout, which starts at 20 unless reassigned.
    ''' </summary>
    Private m特養老健用_ページ内行数 As Integer = 20

    ''' <summary>
    ''' Column geometry for the detail item table; these are instance fields, so each printer object
    ''' keeps its own layout.
    ''' </summary>
    Private m項目欄_項目_Left As Integer
    Private m項目欄_項目_Width As Integer
    Private m項目欄_項目_Height As Integer
    Private m項目欄_数量_Width As Integer
    Private m項目欄_単位_Width As Integer
    Private m項目欄_単価_Width As Integer
    Private m項目欄_請求額_Width As Integer
    Private m項目欄_備考_Width As Integer


    Private mCell_項目 As c印刷_Cell
    Private mCell_数量 As c印刷_Cell
    Private mCell_単位 As c印刷_Cell
    Private mCell_単価 As c印刷_Cell
    Private mCell_請求額 As c印刷_Cell
    Private mCell_備考 As c印刷_Cell

    Private is請求書_印刷 As Boolean
    ''' <summary>
    ''' Created with the instance, so code adding to it never meets Nothing.
    ''' </summary>
    Private Debug検証用リスト As New List(Of Integer)


#Region "Composer"
    Private Sub make_CFモード_ページごとの請求データ(seikyusyoData As cデータ_請求_利用者請求書, ByRef o保険内明細行_請求データ As List(Of cデータ_請求_利用者請求書.c請求_1行分_データ), ByRef o保険外_一ページ目_明細行_請求データ As List(Of cデータ_請求_利用者請求書.c請求_1行分_データ), ByRef o保険外_二ページ目_明細行_請求データ As List(Of cデータ_請求_利用者請求書.c請求_1行分_データ))

    End Sub

#End Region
    ''' <summary>
    ''' Adds the header cells to pdList and writes provider details into seikyusyoData. printWidth
    ''' places the page number, and the title decides between invoice and receipt wording by whether
    ''' it contains 請求. endOfTop returns the bottom edge of the in-insurance table.
    ''' </summary>
    Private Sub print_CFモード_請求書または領収書_Header(pdList As List(Of c印刷_Cell), seikyusyoData As cデータ_請求_利用者請求書, printWidth As Integer, ByRef endOfTop As Integer, タイトル_請求書_領収書_控え有無あり As String)
        Dim cCash As cCashJigyosyo
        Dim my0 As Integer = 30 '上開始位置
        Dim cell0 As c印刷_Cell
        Dim cell As c印刷_Cell
        Dim cell_発行日 As c印刷_Cell

        Dim kuhakuY As Integer = 35
        Dim width_right As Integer = 880
        Dim width_left As Integer = 100

        ' A zero-width, right-aligned cell at printWidth + 30 makes its text end at that x, so the
        ' page number sits flush against the right margin.
        cell_発行日 = New c印刷_Cell(pdList)
        With cell_発行日
            .left = printWidth + 30
            .width = 0
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.centerRight
            .top = my0
            .height = 30 '１行分
            .NoFrame = True
            .Text1 = ""
        End With
        cell_発行日 = cell_発行日.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        cell_発行日.Text1 = "１／１"


        ' The constructor arguments follow the order used for the frames below (pdList, False,
        ' left, top, width, height, colour). This gives the issue date a zero-width right-aligned
        ' cell anchored at x 880, top 30, 35 high.
        cell_発行日 = New c印刷_Cell(pdList, False, width_right, my0, 0, kuhakuY, System.Drawing.Color.White)
        With cell_発行日
            .NoFrame = True
            .Text1 = fc.d日付関係.和暦YMD(請求日, False) & "　発行"
        End With

        '自社ワードセットを取得し、サービス毎の自社事業所コードをセットする。
        Dim strJigyosyoFK As String = ""

        Dim jigyosyoCD自社 As String  '自社事業所コード

        ' Later assignments override earlier ones, so the last matching rule wins. For example,
        ' the 老健版 edition with an 入所系 invoice moves through 21, then 22, then 51, and ends on 52.
        ' serviceCD自社 must stay paired with jigyosyoCD自社 because it is reused below for the
        ' office's individual name.
        Dim serviceCD自社 As String
        serviceCD自社 = "21"
        jigyosyoCD自社 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(serviceCD自社)

        If FCLib.fc.Is老健版 Then
            serviceCD自社 = "22"
            jigyosyoCD自社 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(serviceCD自社)
        End If

        If FCLib.fc.Is介護医療院版 Then
            serviceCD自社 = "2A"
            jigyosyoCD自社 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(serviceCD自社)
        End If

        If seikyusyoData.Isサービス種類_入所系 Then
            serviceCD自社 = "51"
            jigyosyoCD自社 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(serviceCD自社)

            If FCLib.PropIni.IsDebug_小規模特養_認証済み Then
                serviceCD自社 = "54"
                jigyosyoCD自社 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(serviceCD自社)
            ElseIf FCLib.fc.Is老健版 Then
                serviceCD自社 = "52"
                jigyosyoCD自社 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(serviceCD自社)
            ElseIf FCLib.fc.Is介護医療院版 Then
                serviceCD自社 = "55"
                jigyosyoCD自社 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(serviceCD自社)
            End If

        End If

        ' The office key comes from whichever service code was chosen last above.
        cCash = mCashManager.Get_サービス事業所情報_PK_Key(jigyosyoCD自社)
        Dim 住所_都道府県 As String = ""
        Dim 住所_市区町村 As String = ""

        ' Provider fields are overwritten only when an office record was found. Otherwise
        ' seikyusyoData keeps its prior values, and the prefecture and city lines print blank.
        If "" <> cCash.PK_サービス事業者 Then
            seikyusyoData.サービス提供_事業所番号 = cCash.事業所番号
            seikyusyoData.サービス提供_事業所名称 = cCash.GetKobetuMeisyo(serviceCD自社)
            seikyusyoData.サービス提供_所在地_郵便番号 = cCash.住所_郵便番号

            住所_都道府県 = cCash.住所_都道府県
            住所_市区町村 = cCash.住所_市区町村
            ' The two remaining address parts are joined into one line, below the prefecture and
            ' city lines.
            seikyusyoData.サービス提供_所在地 = cCash.住所_その他 & cCash.住所_その他2
            seikyusyoData.サービス提供_連絡先_電話番号 = cCash.TEL
        End If

        ' The provider name gets a 40-high, two-line cell placed 30 below the issue date.
        cell0 = cell_発行日.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell0
            .top += 30
            .height = 40  '2行文
            .Text1 = seikyusyoData.サービス提供_事業所名称
        End With

        cell = cell0.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .top += 30
            .Text1 = "〒" & seikyusyoData.サービス提供_所在地_郵便番号
        End With

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = 住所_都道府県
        End With

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = 住所_市区町村
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = seikyusyoData.サービス提供_所在地
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            ' The extra 50 leaves a gap between the address lines and the phone number.
            .top += 50
            .Text1 = "TEL　" & seikyusyoData.サービス提供_連絡先_電話番号
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            ' Moved to x 0 so the dashed rule spans the page width and separates the provider
            ' block from the rest of the page.
            .left = 0
            .Text1 = fc.s文字関係.RepeatString(64, "- ")
        End With


        ' The separator cell becomes the anchor for the title, which is copied from it below.
        cell0 = cell

        ' The recipient address block is independent of the provider chain and starts at fixed
        ' position x 100, y 100.
        cell = New c印刷_Cell(pdList, False, width_left, 100, 0, kuhakuY + 5, System.Drawing.Color.White)
        With cell
            .FontSet(10, "ＭＳ ゴシック", False)
            .height = 60
            .NoFrame = True
            .Text1 = "〒" & seikyusyoData.請求書送付先_郵便番号
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = seikyusyoData.請求書送付先_住所1
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = seikyusyoData.請求書送付先_住所2
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            ' The addressee name uses a larger font and sits 10 lower than the address lines.
            .FontSet(11, "ＭＳ ゴシック", False)
            .top += 10
            .Text1 = seikyusyoData.請求書送付先_宛名 & "　様"
        End With

        Dim rightTop As Integer = 0

        ' The title is placed under the dashed rule.
        cell = cell0.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .FontSet(15, "ＭＳ ゴシック", False)
            .Text1 = "　" & タイトル_請求書_領収書_控え有無あり
        End With

        ' cell0 now holds the title cell; its top is passed to the calendar drawing call below.
        cell0 = cell

        Dim width_請求期間_項目 As Integer = 300       '「請求期間」項目部
        Dim width_請求期間_数字 As Integer = 500      '日付部分
        Dim height_請求期間 As Integer = 45

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .FontSet(9, "ＭＳ ゴシック", False)
            .NoFrame = False
            .top += 20
            .height = height_請求期間
            .width = width_請求期間_項目
            .Text1 = "請求期間"
        End With
        Dim cell請求期間_項目 As c印刷_Cell = cell
        ' Records the top-left corner of the label/value block so the bold frame drawn afterwards
        ' can enclose every row.
        Dim pt左上_請求期間セット As New Point(cell.left, cell.top)

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            .width = width_請求期間_数字

            ' 利用日 is read at indexes 1 to 31, so the day array needs at least 32 entries, and a
            ' positive entry marks a used day. The start becomes the first used day and the end
            ' the last. For example, with days 3, 4 and 10 the text becomes …月3日 ～ 10日. With no
            ' used day, the start falls back to day 1 through Math.Max, and the end keeps the
            ' value computed from the month end.
            Dim 利用日始 As Integer = 0
            Dim 利用日終 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))
            Dim 利用日 As Integer() = seikyusyoData.短期系_サービス利用日リスト


            ' 入所系 invoices use the 入所系 day list instead of the 短期系 one.
            If True = seikyusyoData.Isサービス種類_入所系 Then
                利用日 = seikyusyoData.入所系_サービス利用日リスト
            End If

            For i As Integer = 1 To 31
                If 0 < 利用日(i) Then
                    If 0 = 利用日始 Then 利用日始 = i
                    利用日終 = i
                End If
            Next

            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.西暦YMD_Date日指定(cデータ_請求_利用者請求書.請求対象年月, Math.Max(利用日始, 1)), False) & " ～ " & 利用日終 & "日"

            ' Drops the leading zeros of month and day, so 年05月03日 becomes 年5月3日. A zero-free
            ' month such as 年10月 is untouched.
            .Text1 = Replace(.Text1, "年0", "年")
            .Text1 = Replace(.Text1, "月0", "月")

        End With

        Dim cell請求期間_値 As c印刷_Cell = cell

        ' This cell right of the period value is the anchor for the stamp box and the calendar
        ' position below.
        Dim cell宛名_払い込み用紙なし As c印刷_Cell = cell請求期間_値.CellCopy(pdList, en.印刷セル_コピー方向.右)


        ' Labels are copied from the previous label and values from the previous value, so both
        ' trackers must be reassigned after each row or the two columns drift apart.
        cell = cell請求期間_項目.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = "被保険者番号"
        End With
        cell請求期間_項目 = cell

        cell = cell請求期間_値.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = seikyusyoData.被保険者番号
        End With
        cell請求期間_値 = cell


        'これじゃぁ足りず
        cell = cell請求期間_項目.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = "利用者氏名"
        End With
        cell請求期間_項目 = cell

        cell = cell請求期間_値.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = seikyusyoData.氏名
        End With
        cell請求期間_値 = cell

        ' Copied in the same position, so the right-aligned 様 overlays the name box rather than
        ' adding a row.
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerRight
            .Text1 = "様 "
        End With

        cell = cell請求期間_項目.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = "今回請求額"
        End With
        cell請求期間_項目 = cell

        cell = cell請求期間_値.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerRight
            ' The amount is formatted with thousands separators and padded to 20 half-width
            ' characters before 円 is appended. For example, 12345 becomes 12,345 right-aligned in
            ' a fixed-width field.
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(Format(seikyusyoData.合計_請求額, "##,##0"), 20, False) & " 円    "
        End With
        cell請求期間_値 = cell

        ' Only invoice titles get the unpaid-balance row, so a receipt's block is one row shorter.
        ' The frame below adapts because it is sized from the last value cell.
        If 0 < InStr(タイトル_請求書_領収書_控え有無あり, "請求") Then
            cell = cell請求期間_項目.CellCopy(pdList, en.印刷セル_コピー方向.下右)
            With cell
                .Text1 = "前回までの未納額"
            End With
            cell請求期間_項目 = cell

            cell = cell請求期間_値.CellCopy(pdList, en.印刷セル_コピー方向.下右)
            With cell
                .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(Format(0, "##,##0"), 20, False) & " 円    "
            End With
            cell請求期間_値 = cell

        End If

        cell = cell請求期間_項目.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .FontSet(9, "ＭＳ ゴシック", True)
            ' The same row is labelled as the invoice total or as the received amount, depending
            ' on the title.
            If 0 < InStr(タイトル_請求書_領収書_控え有無あり, "請求") Then
                .Text1 = "合計請求額"
            Else
                .Text1 = "領収額"
            End If
        End With
        cell請求期間_項目 = cell

        cell = cell請求期間_値.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .FontSet(11, "ＭＳ ゴシック", True)
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(Format(seikyusyoData.合計_請求額, "##,##0"), 20, False) & " 円    "
        End With
        cell請求期間_値 = cell


        ' Width and height run from the recorded corner to the bottom-right of the last value
        ' cell, so the bold frame fits both the invoice and the receipt row counts.
        Dim cell_発行日枠 As New c印刷_Cell(pdList, False, pt左上_請求期間セット.X, pt左上_請求期間セット.Y,
                                    cell請求期間_値.left + cell請求期間_値.width - pt左上_請求期間セット.X,
                                    cell請求期間_値.top + cell請求期間_値.height - pt左上_請求期間セット.Y, Color.White)
        With cell_発行日枠
            .FrameBold = 8
        End With

        Dim cell外枠 As c印刷_Cell  'saKuwaku

        '-------------------------
        '担当印-発行項目

        cell = cell宛名_払い込み用紙なし
        ' The stamp header is 200 wide and 50 high, 40 to the right of the period block. The
        ' 150-high copy beneath it is the empty space for the stamp. The calendar is then drawn 40
        ' to the right of this box.
        With cell
            .left += 40
            .width = 200
            .height = 50
            .FrameBold = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerCenter
            .Text1 = "担当印"
        End With

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .height = 150
        End With
        '発行日枠(請求書)等

        print_アソカ園専用_カレンダー(pdList, seikyusyoData, cell宛名_払い込み用紙なし.left + cell宛名_払い込み用紙なし.width + 40, cell0.top)

        'CF方式　保険内金額欄

        Dim kingakuWidth1 As Integer = 250      '金額項目列幅
        Dim kingakuWidth2 As Integer = 70      '内訳要素列幅

        ' The in-insurance table starts 100 below the framed block. Its header row is 300 wide for
        ' the label and 250 for the amount.
        cell = cell_発行日枠.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .top += 100
            .height = height_請求期間
            .width = width_請求期間_項目
            .FrameBold = 1
            .Text1 = "保険内分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerCenter
        End With
        Dim cell_保険分タイトル As c印刷_Cell = cell

        ' Top-left of the in-insurance table, used later to size its bold outer frame.
        Dim pt = New Point(cell.left, cell.top)

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            .width = kingakuWidth1
            .Text1 = "金額"
        End With

        ' A 70-wide column spanning five 45-high rows, 225 in all, holds a vertical caption for
        ' the user-burden rows.
        cell = cell_保険分タイトル.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .width = kingakuWidth2
            .height = height_請求期間 * 5
        End With

        Dim cell_保険分内訳 As c印刷_Cell = cell


        cell = cell_保険分内訳.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell
            .NoFrame = True
            .left -= 5
            ' Centres three 45-high caption rows in the 225-high column: CInt(225 / 2 − 67.5) = 45
            ' down. The three two-character cells read column-wise as 利用者 and 負担額.
            .top += CInt(cell_保険分内訳.height / 2 - (height_請求期間 * 1.5))
            .height = height_請求期間
            .Text1 = "利負"
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = "用担"
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = "者額"
        End With

        ' The reduction caption column spans three rows, 135 high, directly below. Its three
        ' one-character rows read 減免額.
        Dim cell_保険分内訳_減免 As c印刷_Cell = cell_保険分内訳.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険分内訳_減免
            .height = height_請求期間 * 3
        End With
        cell = cell_保険分内訳_減免.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell
            .NoFrame = True
            .height = height_請求期間
            .Text1 = "減"
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = "免"
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = "額"
        End With
        ' The total row spans the full 300-wide label width under both caption columns.
        cell = cell_保険分内訳_減免.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .height = height_請求期間
            .width = width_請求期間_項目
            .Text1 = "保険内分合計"
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerLeft
        End With
        Dim cell_保険分合計項目 As c印刷_Cell = cell

        '-------------------
        Dim cell_保険分内訳_自己負担 As c印刷_Cell = cell_保険分内訳.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell_保険分内訳_自己負担
            .width = width_請求期間_項目 - kingakuWidth2
            .height = height_請求期間
            .Text1 = "保険内"
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerLeft
        End With
        Dim cell_保険内_利用者負担額 As c印刷_Cell = cell_保険分内訳_自己負担.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell_保険内_利用者負担額
            .width = kingakuWidth1
            ' The first user-burden row shows the insured-claim burden total from seikyusyoData.
            .Text1 = Format(seikyusyoData.合計_利用者負担額_保険請求分, "##,##0") & " 円 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerRight
        End With

        ' Kept as the starting point of the out-of-insurance table, which sits to the right of the
        ' in-insurance amounts.
        Dim cell_保険内_公費請求額 As c印刷_Cell = cell_保険内_利用者負担額.CellCopy(pdList, en.印刷セル_コピー方向.右)


        cell_保険分内訳_自己負担 = cell_保険分内訳_自己負担.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険分内訳_自己負担
            .Text1 = "医療費分"
        End With
        cell_保険内_利用者負担額 = cell_保険内_利用者負担額.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険内_利用者負担額
            .Text1 = Format(0, "##,##0") & " 円 "
        End With

        cell_保険分内訳_自己負担 = cell_保険分内訳_自己負担.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険分内訳_自己負担
            .Text1 = "30日超分"
        End With
        cell_保険内_利用者負担額 = cell_保険内_利用者負担額.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険内_利用者負担額
            .Text1 = Format(0, "##,##0") & " 円 "
        End With

        cell_保険分内訳_自己負担 = cell_保険分内訳_自己負担.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険分内訳_自己負担
            .Text1 = "全額"
        End With
        cell_保険内_利用者負担額 = cell_保険内_利用者負担額.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険内_利用者負担額
            .Text1 = Format(0, "##,##0") & " 円 "
        End With
        ' A fifth, empty label/value pair fills the remaining height of the 225-high caption
        ' column.
        cell_保険分内訳_自己負担 = cell_保険分内訳_自己負担.CellCopy(pdList, en.印刷セル_コピー方向.下右)

        cell_保険内_利用者負担額 = cell_保険内_利用者負担額.CellCopy(pdList, en.印刷セル_コピー方向.下右)


        ' The reduction section uses the same 230/250 column split as the burden rows above.
        Dim cell_保険内_公費本人負担額 As c印刷_Cell = cell_保険分内訳_減免.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell_保険内_公費本人負担額
            .width = width_請求期間_項目 - kingakuWidth2
            .height = height_請求期間
            .Text1 = "保険内"
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerLeft
        End With
        Dim cell_保険内_公費内訳 As c印刷_Cell = cell_保険内_公費本人負担額.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell_保険内_公費内訳
            .width = kingakuWidth1
            .Text1 = Format(3322, "##,##0") & " 円 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerRight
        End With
        cell_保険内_公費本人負担額 = cell_保険内_公費本人負担額.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険内_公費本人負担額
            .Text1 = "医療費分"
        End With
        cell_保険内_公費内訳 = cell_保険内_公費内訳.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険内_公費内訳
            .Text1 = Format(0, "##,##0") & " 円 "
        End With

        ' The label chain stops at the third row, while the value chain moves one row further. The
        ' last amount therefore lands on the 保険内分合計 row.
        cell_保険内_公費本人負担額 = cell_保険内_公費本人負担額.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        cell_保険内_公費内訳 = cell_保険内_公費内訳.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        cell_保険内_公費内訳 = cell_保険内_公費内訳.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険内_公費内訳
            .Text1 = Format(123456, "##,##0") & " 円 "
        End With
        ' Output for the caller: the bottom edge of the in-insurance total row.
        endOfTop = cell_保険内_公費内訳.top + cell_保険内_公費内訳.height

        '外枠
        cell外枠 = New c印刷_Cell(pdList, False, pt.X, pt.Y, width_請求期間_項目 + kingakuWidth1, cell_保険内_公費内訳.top + cell_保険内_公費内訳.height - pt.Y, Color.White)

        ' Frame width is 300 + 250, and its height runs from the header top to the total row.
        With cell外枠
            .FrameBold = 8
        End With

        'CF方式　保険外金額欄
        Dim cell_保険外 As c印刷_Cell
        ' Moved up one row and 20 right so the out-of-insurance header lines up with the
        ' in-insurance header row.
        cell_保険外 = cell_保険内_公費請求額
        With cell_保険外
            .top -= height_請求期間
            .left += 20
            .width = width_請求期間_項目 - kingakuWidth2
            .Text1 = "保険外分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerCenter
        End With

        pt = New Point(cell_保険外.left, cell_保険外.top)

        cell = cell_保険外.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            .width = kingakuWidth1
            .Text1 = "金額"
        End With
        cell_保険外 = cell_保険外.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険外
            .Text1 = "負担額"
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerLeft
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = Format(4321, "##,##0") & " 円 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.centerRight
        End With

        cell_保険外 = cell_保険外.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険外
            .Text1 = "減免額"
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = Format(0, "##,##0") & " 円 "
        End With
        cell_保険外 = cell_保険外.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険外
            .Text1 = "保険外分合計"
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = Format(54321, "##,##0") & " 円 "
        End With

        ' Frame width is the 230 label column plus the 250 amount column.
        cell外枠 = New c印刷_Cell(pdList, False, pt.X, pt.Y, width_請求期間_項目 - kingakuWidth2 + kingakuWidth1, cell.top + cell.height - pt.Y, Color.White)

        With cell外枠
            .FrameBold = 8
        End With

        ' The extra 45 leaves a blank row between the out-of-insurance frame and the
        ' combined-total rows.
        cell_保険外 = cell_保険外.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険外
            .top += height_請求期間

            .Text1 = "減免額合計"
        End With

        Dim pt保険外枠 As New Point(cell_保険外.left, cell_保険外.top)
        '上端高さを合わせる。
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            ' The value chain did not skip that blank row, so its top is reset to match the label.
            .top = cell_保険外.top '合計欄と境界線揃える
            .Text1 = Format(6578, "##,##0") & " 円 "
        End With

        cell_保険外 = cell_保険外.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell_保険外
            .Text1 = "保険内外合計"
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下右)
        With cell
            .Text1 = Format(116578, "##,##0") & " 円 "
        End With

        ' A separate bold frame encloses just the two combined-total rows, starting from the
        ' recorded corner.
        cell = New c印刷_Cell(pdList, False, pt保険外枠.X, pt保険外枠.Y, cell_保険外.width + cell.width, cell.top + cell.height - pt保険外枠.Y, Color.White)

        With cell
            .FrameBold = 8
        End With

    End Sub


End Class
