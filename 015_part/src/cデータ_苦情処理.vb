' Holds one complaint record and prints it as a one-page receipt form. PrintData clears the shared
' page list m印刷処理.PrintDataListOfList, calls the shared Print問い合わせ_苦情受付票, then opens a preview
' over every page in that list. The print routine first copies fields from either an inquiry
' record (table TBL_施設_問合せ) or a complaint record into a c印刷用_苦情_問い合わせ holder. It then builds a
' list of c印刷_Cell, each new cell usually made by CellCopy from a cell already placed, and appends
' the list as one page. The order matters: the list must be reset before the routine appends to
' it, and the preview reads the page count afterwards.
Imports FCLib.mAdo
Imports FCLib
Imports FCLib.mV4_Ado


Imports mCashManager
Imports FCLib.fc

Imports FCLib.en.等

Imports FCLib.en

Public Class cデータ_苦情処理
    Inherits cデータ_基本

#Region "プロパティ"
    Public 非表示 As Boolean

    Public 処理済 As Boolean
    Public 処理済_年月日 As Date
    Public 要回答 As Boolean

    ''' <summary>
    ''' The print routine reads the 種類 flags only for inquiry records, to tick the service-type
    ''' boxes. For this class's own table it uses 苦情対象サービス種類 instead.
    ''' </summary>
    Public 種類_11 As Boolean
    Public 種類_12 As Boolean
    Public 種類_13 As Boolean
    Public 種類_14 As Boolean
    Public 種類_15 As Boolean
    Public 種類_16 As Boolean
    Public 種類_17 As Boolean


    Public 種類_21 As Boolean
    Public 種類_22 As Boolean

    Public 種類_31 As Boolean
    Public 種類_32 As Boolean
    Public 種類_33 As Boolean

    Public 種類_51 As Boolean
    Public 種類_54 As Boolean
    Public 種類_52 As Boolean

    Public 種類_71 As Boolean
    Public 種類_72 As Boolean
    Public 種類_73 As Boolean

    ''' <summary>
    ''' Parsed to an integer at print time. The values 16, 22 and 52 tick the first, second and
    ''' third service box. Any other value leaves all three unticked.
    ''' </summary>
    Public 苦情対象サービス種類 As String

    ''' <summary>
    ''' Compared exactly with "電話", "来所" and "その他" on the form. A value that matches none of them
    ''' leaves every box unticked.
    ''' </summary>
    Public 連絡区分 As String
    Public 問合せ_区分 As String
    Public 問合せ_内容 As String

    Public 受付_日付 As Date
    ''' <summary>
    ''' Only the time part is used: the form prints it through d日付関係.時間HM.
    ''' </summary>
    Public 受付_時刻 As Date
    ''' <summary>
    ''' At print time the staff name is looked up from this ID through mCashManager.Get職員情報. The
    ''' stored 受付_担当者名 is not what gets printed.
    ''' </summary>
    Public 受付_担当者ID As String

    Public 受付_担当者カナ As String

    Public 受付_担当者名 As String

    Public 本人_フリガナ As String
    Public FK_利用者 As String
    Public 本人_氏名 As String
    ''' <summary>
    ''' Only the first character is compared with "男" or "女" to decide which glyph gets a circle.
    ''' </summary>
    Public 本人_性別 As String
    Public 本人_TEL As String

    Public 本人_携帯 As String


    ''' <summary>
    ''' Matched exactly against "要支援１" and "要支援２". It is also searched as a substring for "要介護"
    ''' followed by a full-width digit, so a half-width digit such as "要介護3" circles nothing.
    ''' </summary>
    Public 本人_要介護度 As String


    Public 本人_生年月日 As Date
    Public 本人_郵便番号 As String
    Public 本人_都道府県 As String

    Public 本人_市区町村 As String
    Public 本人_住所 As String
    ''' <summary>
    ''' When True, the form adds the note "相談者と同居" after the person's postal code.
    ''' </summary>
    Public 申立者と同居 As Boolean

    Public 相談者_フリガナ As String
    Public 相談者_氏名 As String
    Public 相談者_性別 As String

    Public 相談者_TEL As String
    Public 相談者_携帯 As String

    Public 相談者_本人との関係 As String
    Public 相談者_郵便番号 As String
    Public 相談者_都道府県 As String
    Public 相談者_市区町村 As String
    Public 相談者_住所 As String

#End Region

    ''' <summary>
    ''' Returns the runtime type, so a derived instance reports its own type rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' The table name given here is the same literal that the print routine's Select Case matches.
    ''' Renaming one without the other makes the complaint branch stop copying fields.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "Z_日常業務_苦情処理")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
    End Sub

    ''' <summary>
    ''' Both optional parameters are ignored, and the result is always False. The page list must be
    ''' replaced before the print call, because the routine only appends to it.
    ''' </summary>
    Public Overrides Function PrintData(Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
        Dim pv As New c印刷プレビュー(en.印刷_方向.横, "苦情受付票")
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        cデータ_苦情処理.Print問い合わせ_苦情受付票(Me)
        ' Shows pages 0 to Count-1. The routine adds exactly one page, so the range here is 0 to
        ' 0.
        pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        Return False
    End Function


#Region "      問い合わせ・苦情報告書　システムA用"
    ''' <summary>
    ''' Shared so that both inquiry and complaint records can use the same layout. If the table name
    ''' matches neither case, or the type check fails, the holder keeps its default values (empty
    ''' titles, False flags, default dates) and the form is still built from them.
    ''' </summary>
    Public Shared Sub Print問い合わせ_苦情受付票(ByVal pd As cデータ_基本)
        ' Never assigned, so it stays 0 and the title cell starts at the left edge. Later cells
        ' take their horizontal position from the cells they are copied from.
        Dim 印刷_余白_横 As Integer
        Dim sql出力 As New c印刷用_苦情_問い合わせ

        Dim c As c印刷_Cell
        Dim cs As List(Of c印刷_Cell)
        Dim cLT1, cLT2 As c印刷_Cell 'カメ左基準
        Dim cLT3 As c印刷_Cell
        Dim cLT0 As c印刷_Cell 'LT1をコピー先のセルの親へコピーして、さらに下の階層へコピーしたもの
        Dim sss() As String
        Dim sss2() As String
        Dim sh As String
        ' Top of the title row. Every later row is placed relative to this through copies.
        Dim height As Integer = 100

        Select Case pd.SQL_TblName
            Case FCLib.mV4_Ado.TBL_施設_問合せ
                ' The type check guards the narrowing assignment on the next line. Without it, a
                ' record whose table name matches but whose class differs would fail the cast.
                If TypeOf (pd) Is cデータ_施設利用管理_問合せ Then
                    Dim pd2 As cデータ_施設利用管理_問合せ = pd

                    sql出力.タイトル = "相談受付票（問い合わせ）"
                    sql出力.タイトル対象者 = "相談者情報"
                    sql出力.タイトル内容 = "問い合わせ内容"

                    sql出力.非表示 = pd2.非表示

                    sql出力.処理済 = pd2.処理済
                    sql出力.処理済_年月日 = pd2.処理済_年月日
                    sql出力.要回答 = pd2.要回答

                    sql出力.種類_11 = pd2.種類_11
                    sql出力.種類_12 = pd2.種類_12
                    sql出力.種類_13 = pd2.種類_13
                    sql出力.種類_14 = pd2.種類_14
                    sql出力.種類_15 = pd2.種類_15
                    sql出力.種類_16 = pd2.種類_16
                    sql出力.種類_17 = pd2.種類_17

                    sql出力.種類_21 = pd2.種類_21
                    sql出力.種類_22 = pd2.種類_22

                    sql出力.種類_31 = pd2.種類_31
                    sql出力.種類_32 = pd2.種類_32
                    sql出力.種類_33 = pd2.種類_33

                    ' The inquiry branch copies 種類_51 and 種類_52 because, together, they decide the
                    ' third service box for inquiry records.
                    sql出力.種類_51 = pd2.種類_51
                    sql出力.種類_52 = pd2.種類_52


                    sql出力.種類_71 = pd2.種類_71
                    sql出力.種類_72 = pd2.種類_72
                    sql出力.種類_73 = pd2.種類_73

                    sql出力.苦情対象サービス種類 = pd2.苦情対象サービス種類

                    sql出力.連絡区分 = pd2.連絡区分
                    sql出力.問合せ_区分 = pd2.問合せ_区分
                    sql出力.問合せ_内容 = pd2.問合せ_内容


                    sql出力.受付_日付 = pd2.受付_日付
                    sql出力.受付_時刻 = pd2.受付_時刻

                    sql出力.受付_担当者ID = pd2.受付_担当者ID
                    sql出力.受付_担当者カナ = pd2.受付_担当者カナ
                    sql出力.受付_担当者名 = pd2.受付_担当者名


                    sql出力.本人_フリガナ = pd2.本人_フリガナ
                    sql出力.FK_利用者 = pd2.FK_利用者
                    sql出力.本人_氏名 = pd2.本人_氏名
                    sql出力.本人_性別 = pd2.本人_性別
                    sql出力.本人_TEL = pd2.本人_TEL
                    sql出力.本人_携帯 = pd2.本人_携帯
                    sql出力.本人_要介護度 = pd2.本人_要介護度
                    sql出力.本人_生年月日 = pd2.本人_生年月日
                    sql出力.本人_郵便番号 = pd2.本人_郵便番号
                    sql出力.本人_都道府県 = pd2.本人_都道府県

                    sql出力.本人_市区町村 = pd2.本人_市区町村
                    sql出力.本人_住所 = pd2.本人_住所
                    sql出力.申立者と同居 = pd2.申立者と同居


                    sql出力.相談者_フリガナ = pd2.相談者_フリガナ
                    sql出力.相談者_氏名 = pd2.相談者_氏名
                    sql出力.相談者_性別 = pd2.相談者_性別
                    sql出力.相談者_TEL = pd2.相談者_TEL
                    sql出力.相談者_携帯 = pd2.相談者_携帯
                    sql出力.相談者_本人との関係 = pd2.相談者_本人との関係
                    sql出力.相談者_郵便番号 = pd2.相談者_郵便番号
                    sql出力.相談者_都道府県 = pd2.相談者_都道府県

                    sql出力.相談者_市区町村 = pd2.相談者_市区町村
                    sql出力.相談者_住所 = pd2.相談者_住所

                End If

            ' Must match the table name passed by this class's parameterless constructor.
            Case "Z_日常業務_苦情処理"

                If TypeOf pd Is cデータ_苦情処理 Then
                    Dim pd2 As cデータ_苦情処理 = pd

                    ' These titles differ from the inquiry branch. タイトル対象者 and タイトル内容 are later
                    ' printed one character per line as vertical side labels.
                    sql出力.タイトル = "申立受付票"
                    sql出力.タイトル対象者 = "申立者情報"
                    sql出力.タイトル内容 = "申立内容"

                    sql出力.非表示 = pd2.非表示

                    sql出力.処理済 = pd2.処理済
                    sql出力.処理済_年月日 = pd2.処理済_年月日
                    sql出力.要回答 = pd2.要回答

                    sql出力.種類_11 = pd2.種類_11
                    sql出力.種類_12 = pd2.種類_12
                    sql出力.種類_13 = pd2.種類_13
                    sql出力.種類_14 = pd2.種類_14
                    sql出力.種類_15 = pd2.種類_15
                    sql出力.種類_16 = pd2.種類_16
                    sql出力.種類_17 = pd2.種類_17


                    sql出力.種類_21 = pd2.種類_21
                    sql出力.種類_22 = pd2.種類_22

                    sql出力.種類_31 = pd2.種類_31
                    sql出力.種類_32 = pd2.種類_32
                    sql出力.種類_33 = pd2.種類_33

                    ' Only 種類_52 of this group is copied here. The 種類 flags do not affect the form
                    ' for this table, because the service boxes use 苦情対象サービス種類.
                    sql出力.種類_52 = pd2.種類_52


                    sql出力.種類_71 = pd2.種類_71
                    sql出力.種類_72 = pd2.種類_72
                    sql出力.種類_73 = pd2.種類_73

                    sql出力.苦情対象サービス種類 = pd2.苦情対象サービス種類

                    sql出力.連絡区分 = pd2.連絡区分
                    sql出力.問合せ_区分 = pd2.問合せ_区分
                    sql出力.問合せ_内容 = pd2.問合せ_内容


                    sql出力.受付_日付 = pd2.受付_日付
                    sql出力.受付_時刻 = pd2.受付_時刻

                    sql出力.受付_担当者ID = pd2.受付_担当者ID
                    sql出力.受付_担当者カナ = pd2.受付_担当者カナ
                    sql出力.受付_担当者名 = pd2.受付_担当者名

                    sql出力.本人_フリガナ = pd2.本人_フリガナ
                    sql出力.FK_利用者 = pd2.FK_利用者
                    sql出力.本人_氏名 = pd2.本人_氏名
                    sql出力.本人_性別 = pd2.本人_性別
                    sql出力.本人_TEL = pd2.本人_TEL
                    sql出力.本人_携帯 = pd2.本人_携帯
                    sql出力.本人_要介護度 = pd2.本人_要介護度
                    sql出力.本人_生年月日 = pd2.本人_生年月日
                    sql出力.本人_郵便番号 = pd2.本人_郵便番号
                    sql出力.本人_都道府県 = pd2.本人_都道府県

                    sql出力.本人_市区町村 = pd2.本人_市区町村
                    sql出力.本人_住所 = pd2.本人_住所
                    sql出力.申立者と同居 = pd2.申立者と同居


                    sql出力.相談者_フリガナ = pd2.相談者_フリガナ
                    sql出力.相談者_氏名 = pd2.相談者_氏名
                    sql出力.相談者_性別 = pd2.相談者_性別

                    sql出力.相談者_TEL = pd2.相談者_TEL
                    sql出力.相談者_携帯 = pd2.相談者_携帯

                    sql出力.相談者_本人との関係 = pd2.相談者_本人との関係
                    sql出力.相談者_郵便番号 = pd2.相談者_郵便番号
                    sql出力.相談者_都道府県 = pd2.相談者_都道府県
                    sql出力.相談者_市区町村 = pd2.相談者_市区町村
                    sql出力.相談者_住所 = pd2.相談者_住所


                End If


        End Select


        cLT1 = New c印刷_Cell 'LT1とRT1は、フレームの中で上の部分に存在するセルで、cはコピー元
        cLT2 = New c印刷_Cell
        cLT3 = New c印刷_Cell

        cs = New List(Of c印刷_Cell)
        sss = New String(0) {}

        ''最初の区切り線
        c = New c印刷_Cell
        ' Only this first cell is added by hand. Every later cell comes from CellCopy, which is
        ' given the same list cs.
        cs.Add(c)
        'LT1
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .NoFrame = True
            .Text1 = "■" & sql出力.タイトル
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .left = 印刷_余白_横
            .top = height
            .height = 60
            ' Spans the full printable width, so the title stays on its own line above the framed
            ' rows.
            .width = m印刷処理.PrintableSize.Width
        End With
        ' Copy direction 下 gives the first framed row. Only the properties reassigned below differ
        ' from the title cell.
        c = c.CellCopy(c, cs, 印刷セル_コピー方向.下, 1)

        '枠のセル
        With c
            .NoFrame = False
            .Fontsize = 10
            .Text1 = "受付日時"
            .height = 130
            .width = 300
            .TextAlignH = 印刷セル_テキスト印刷位置.中央
        End With
        ' A 後 copy is treated as lying over its source. Here it only gets a bold frame and full
        ' width, which draws a heavy border around the whole reception row.
        cLT0 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
        With cLT0
            .FrameBold = 5
            .width = m印刷処理.PrintableSize.Width
        End With

        '中身のセル
        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        ' The value area to the right of the label. Its text is cleared because the date and time
        ' go into unframed cells laid over it.
        With cLT2
            .Text1 = ""
            .width = 920
        End With

        cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
        With cLT1
            .NoFrame = True
            ' An empty date prints a blank era-date template, so the line can be filled in by
            ' hand.
            If isNullDate(sql出力.受付_日付) Then
                .Text1 = "　　　　年　月　日（　）"
            Else
                ' Era-style date followed by the weekday in brackets. Both come from d日付関係
                ' helpers.
                .Text1 = d日付関係.和暦YMD(sql出力.受付_日付, False) & d日付関係.曜日_カッコつき1文字(sql出力.受付_日付)
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .width = 400
        End With

        ' The time sits to the right of the 400-wide date cell, inside the same 920-wide frame.
        cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
        With cLT1
            .Text1 = d日付関係.時間HM(sql出力.受付_時刻, False)
            .width = 300
        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .TextAlignH = 印刷セル_テキスト印刷位置.中央
            .Text1 = "受付担当"
            .width = 200
        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            ' Width is the printable width minus this cell's left edge, so the cell ends exactly
            ' at the right margin. This fill-to-edge pattern recurs throughout the routine.
            .Text1 = mCashManager.Get職員情報(sql出力.受付_担当者ID).氏名
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        ''2つ目の区切り線
        c = c.CellCopy(c, cs, 印刷セル_コピー方向.下, 1)
        ' The next row starts from the label column, reusing the 300 width and 130 height of the
        ' 受付日時 label.
        With c
            .Text1 = "連絡区分"
        End With
        ' Keeps this left-column label as an anchor. The third block copies downward from it,
        ' because c may since have been moved right to the サービス種類 label.
        cLT3 = c

        '枠のセル
        cLT0 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
        With cLT0
            .FrameBold = 5
            .width = m印刷処理.PrintableSize.Width
        End With


        '中身のセル
        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        ' Options on the form. The stored 連絡区分 must equal one of these strings exactly for a box
        ' to be filled (■); otherwise it stays empty (□).
        sss2 = {"電話", "来所", "その他"}

        'スリットを共有するため　右のセルに左のセルをコピー
        For i As Integer = 0 To 2
            ' The first option is laid over the framed value cell. The others chain rightward at
            ' 150 each, so the three options cover 450.
            If i = 0 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
            End If
            With cLT1
                .NoFrame = True
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .width = 150

                .Text1 = sss2(i)
                If sss2(i) = sql出力.連絡区分 Then
                    .Text1 = "■" & .Text1
                Else
                    .Text1 = "□" & .Text1
                End If

            End With
        Next


        ' This service-type section is printed only for the editions tested here. For other
        ' editions the 連絡区分 row has only the three contact options.
        If Is老健版 Or Is特養版 OrElse Is介護医療院版 Then
            c = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
            With c
                ' Starts 200 past the left edge of the last contact option. Since that option is
                ' 150 wide, this leaves a 50 gap after it.
                .left = cLT1.left + 200
                .Text1 = "サービス種類"
            End With

            '中身のセル
            cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
            With cLT2
                .width = m印刷処理.PrintableSize.Width - .left
            End With


            sss2 = {"通所", "ショート", "入所"} '← "ショートステイの利用" を連絡区分を参考に　根拠はない

            For i As Integer = 0 To 2
                If i = 0 Then
                    cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
                Else
                    cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
                End If
                With cLT1
                    .NoFrame = True
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .width = 250
                    .Text1 = sss2(i)

                    'デフォルトで四角の中にチェックマーク
                    If pd.SQL_TblName = mV4_Ado.TBL_施設_問合せ Then
                        ' In VB, And binds tighter than OrElse, so each index is tested only
                        ' against its own pair of flags. For example, 種類_21 alone ticks the second
                        ' box (ショート) and no other.
                        If i = 0 And (sql出力.種類_15 OrElse sql出力.種類_16) OrElse i = 1 And (sql出力.種類_21 OrElse sql出力.種類_22) OrElse i = 2 And (sql出力.種類_51 OrElse sql出力.種類_52) Then
                            .Text1 = "■" & .Text1
                        Else
                            .Text1 = "□" & .Text1
                        End If
                    Else
                        ' Only the exact values 16, 22 and 52 tick a box. For example, "22" ticks
                        ' ショート, while "15" ticks nothing for complaint records, although 種類_15
                        ' would tick 通所 for an inquiry record.
                        Dim サービス種類 As Integer = ToInt(sql出力.苦情対象サービス種類, False)
                        If i = 0 And 16 = サービス種類 OrElse i = 1 And 22 = サービス種類 OrElse i = 2 And 52 = サービス種類 Then
                            .Text1 = "■" & .Text1
                        Else
                            .Text1 = "□" & .Text1
                        End If
                    End If

                End With
            Next
        End If

        '3つ目以降の区切り線
        '左上からコピーする
        c = c.CellCopy(cLT3, cs, 印刷セル_コピー方向.下, 1)
        ' The block for the person making the contact is 480 high. Its first column is 100 wide
        ' and holds the vertical side label.
        With c
            .width = 100
            .height = 480
        End With
        cLT0 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
        With cLT0
            .FrameBold = 5

        End With

        ' A second bold frame covers the rest of the row, from the end of the label column to the
        ' right margin.
        cLT0 = cLT0.CellCopy(cLT0, cs, 印刷セル_コピー方向.右, 1)
        With cLT0
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        ' With a length of 1, the title is split so that each character is stacked vertically,
        ' like the hand-built arrays further down. A five-character title takes 5 × 35 = 175 of
        ' height.
        sss = m印刷処理.MakeSentence(sql出力.タイトル対象者, 1, vbCrLf, False)

        For i As Integer = 0 To sss.Length - 1
            If i = 0 Then
                cLT1 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    ' Starts 150 down, so a five-character label ends at 325, well inside the
                    ' 480-high block.
                    .top = .top + 150
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next


        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 200

            ' 280 high, spanning the 70-high furigana cell and the 210-high name cell placed to
            ' its right.
            .height = 280
            .Text1 = "フリガナ"
            .Text2 = "氏名"
        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .Text1 = sql出力.相談者_フリガナ
            .height = 70
            .width = 770
        End With

        ' The name cell sits under the furigana cell: 70 + 210 = 280, matching the label's height.
        ' cLT3's earlier anchor role has ended, so it is reused here.
        cLT3 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.下, 1)
        With cLT3
            .height = 210
            .Text1 = sql出力.相談者_氏名
            .Fontsize = 14

        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .height = 280
            .width = 70
        End With

        ' Full-width blanks pad between "男" and "女" so the two glyphs are spaced out vertically.
        ' Five rows of 35 starting 45 down end at 220, within the 280 column.
        sss = New String() {"　", "男", "　", "女", "　"}

        For i As Integer = 0 To 4
            If i = 0 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    .top = .top + 45
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
                ' The circle marks the glyph that equals the first character of the stored gender.
                If .Text1 = Mid(sql出力.相談者_性別, 1, 1) Then
                    .WithCircle = 25
                End If
            End With
        Next

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 100
        End With

        sss = New String() {"本", "人", "と", "の", "関", "係"}

        For i As Integer = 0 To 5
            If i = 0 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    ' Six characters of 35 starting 40 down end at 250, within the 280-high row.
                    .top = .top + 40
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .Fontsize = 14
            .Text1 = sql出力.相談者_本人との関係
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        '改行の位置を確認する
        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            ' The address row starts 280 down, directly beneath the furigana and name rows. Its
            ' 200 height fits the four 50-high address lines printed below.
            .top = .top + 280


            .height = 200
            .width = 200
            .Text1 = "住所"
        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 840
        End With


        ' The postal line and the full address are joined with a line break and passed in with a
        ' length of 25. ReDim Preserve then fixes the array to indices 0 to 4: anything beyond is
        ' dropped and missing slots become Nothing.
        sss = m印刷処理.MakeSentence("〒" & sql出力.相談者_郵便番号 & vbCrLf & sql出力.相談者_都道府県 & sql出力.相談者_市区町村 & sql出力.相談者_住所, 25, vbCrLf, False)
        ReDim Preserve sss(4)


        ' Only indices 1 to 4 are printed, giving four lines of 50 = 200 and filling the address
        ' cell. Whatever sits at index 0 is not shown.
        For i As Integer = 1 To 4
            If i = 1 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .TextAlignH = 印刷セル_テキスト印刷位置.左
                .height = 50
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next


        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 100
        End With
        sss = New String() {"連", "絡", "先"}

        For i As Integer = 0 To 2
            If i = 0 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    .top = .top + 40
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .Fontsize = 12
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            ' The landline goes on the first text line and the mobile number on the second, each
            ' with its label in brackets.
            .Text1 = "（電話）" & sql出力.相談者_TEL
            .Text2 = "（携帯）" & sql出力.相談者_携帯
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        ''////////////////////////////////////////////////

        ''5つ目の区切り線(太線）
        c = c.CellCopy(c, cs, 印刷セル_コピー方向.下, 1)
        With c
            .width = 100
            ' 580 high, 100 more than the previous block. This leaves room for the 100-high 要介護度
            ' row that starts 480 down.
            .height = 580
        End With
        cLT0 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
        With cLT0
            .FrameBold = 5

        End With

        cLT0 = cLT0.CellCopy(cLT0, cs, 印刷セル_コピー方向.右, 1)
        With cLT0
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        sss = {"本", "人", "情", "報"}


        For i As Integer = 0 To 3
            If i = 0 Then
                cLT1 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    ' Four characters of 35 starting 200 down occupy 200 to 340 of the 580 height.
                    .top = .top + 200
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next


        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 200

            .height = 280
            .Text1 = "フリガナ"
            .Text2 = "氏名"
        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .Text1 = sql出力.本人_フリガナ
            .height = 70
            .width = 770
        End With

        cLT3 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.下, 1)
        With cLT3
            .height = 210
            .Text1 = sql出力.本人_氏名
            .Fontsize = 14

        End With


        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .height = 280
            .width = 70
        End With

        sss = New String() {"　", "男", "　", "女", "　"}

        For i As Integer = 0 To 4
            If i = 0 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    .top = .top + 45
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If

            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
                If .Text1 = Mid(sql出力.本人_性別, 1, 1) Then
                    .WithCircle = 25
                End If
            End With
        Next

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 100
        End With

        sss = New String() {"生", "年", "月", "日"}

        For i As Integer = 0 To 3
            If i = 0 Then

                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    ' Four characters starting 80 down end at 220, within the 280-high row.
                    .top = .top + 80
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .Fontsize = 14
            ' A missing birth date leaves the value cell blank rather than printing a default
            ' date.
            If Not isNullDate(sql出力.本人_生年月日) Then .Text1 = d日付関係.和暦YMD(sql出力.本人_生年月日, False)
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .top = .top + 280


            .height = 200
            .width = 200
            .Text1 = "住所"
        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 840
        End With

        sh = ""
        If sql出力.申立者と同居 Then sh = "相談者と同居"

        ' The cohabitation note shares the postal-code line, separated by two spaces. As with the
        ' other address, four lines from index 1 are printed after the array is fixed to indices 0
        ' to 4.
        sss = m印刷処理.MakeSentence("〒" & sql出力.本人_郵便番号 & "  " & sh & vbCrLf & sql出力.本人_都道府県 & sql出力.本人_市区町村 & sql出力.本人_住所, 25, vbCrLf, False)
        ReDim Preserve sss(4)


        For i As Integer = 1 To 4
            If i = 1 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .TextAlignH = 印刷セル_テキスト印刷位置.左
                .height = 50
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next


        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = 100
        End With
        sss = New String() {"連", "絡", "先"}

        For i As Integer = 0 To 2
            If i = 0 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    .top = .top + 40
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .Fontsize = 12
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .Text1 = "（電話）" & sql出力.本人_TEL
            .Text2 = "（携帯）" & sql出力.本人_携帯
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        ''////////////////////////////////////////////////
        '7つ目の区切り線
        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            ' 480 down, below the name rows (280) and the address row (200), and within the
            ' 580-high block.
            .top = .top + 480

            .height = 100
            .width = 200
            .Text1 = "要介護度"
        End With

        cLT2 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        ' The 要支援 label lies over the framed value cell. The cells that follow chain rightward:
        ' "１" is 40 wide, and the copied "・" and "２" inherit that 40 width.
        cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
        With cLT1
            .NoFrame = True
            .Text1 = "要支援"
            .width = 150
            .TextAlignH = 印刷セル_テキスト印刷位置.中央
        End With

        cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
        With cLT1
            ' An exact match is required here, unlike the substring test used for the 要介護 levels.
            If sql出力.本人_要介護度 = "要支援１" Then .WithCircle = 25

            .Text1 = "１"
            .width = 40
        End With

        cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
        With cLT1
            .Text1 = "・"
        End With


        cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
        With cLT1
            If sql出力.本人_要介護度 = "要支援２" Then .WithCircle = 25
            .Text1 = "２"


        End With

        cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
        With cLT1
            .Text1 = "要介護"
            .width = 150
            .TextAlignH = 印刷セル_テキスト印刷位置.中央


        End With

        ' The separator dots are checked too, but only a stored value containing "要介護・" would
        ' circle them. Each entry adds a 40-wide cell, so this run covers 360.
        sss = {"１", "・", "２", "・", "３", "・", "４", "・", "５"}

        For i As Integer = 0 To 8
            cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
            With cLT1
                .Text1 = sss(i)

                ' Substring test: for example, "要介護３" circles only the "３" cell.
                If InStr(sql出力.本人_要介護度, "要介護" & .Text1) > 0 Then
                    .WithCircle = 25
                End If
                .width = 40
            End With
        Next


        ' Copying 下 from the 580-high block places this 80-high 区分 row directly beneath it.
        c = c.CellCopy(c, cs, 印刷セル_コピー方向.下, 1)
        With c
            .Text1 = "区分"
            .height = 80
        End With

        cLT0 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT0
            .Text1 = sql出力.問合せ_区分
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        c = c.CellCopy(c, cs, 印刷セル_コピー方向.下, 1)
        With c
            ' 700 high, matching the 14 content lines of 50 printed below.
            .height = 700
        End With

        cLT0 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
        With cLT0
            .FrameBold = 5

        End With

        cLT0 = cLT0.CellCopy(cLT0, cs, 印刷セル_コピー方向.右, 1)
        With cLT0
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        sss = m印刷処理.MakeSentence(sql出力.タイトル内容, 1, vbCrLf, False)
        For i As Integer = 0 To sss.Length - 1
            If i = 0 Then
                cLT1 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    .top = .top + 200
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)
            End With
        Next


        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        sss = m印刷処理.MakeSentence(sql出力.問合せ_内容, 29, vbCrLf, False)
        ReDim Preserve sss(14)


        For i As Integer = 1 To 14
            If i = 1 Then
                cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If
            With cLT1
                .TextAlignH = 印刷セル_テキスト印刷位置.左
                .height = 50
                .NoFrame = True
                .Text1 = sss(i)

            End With
        Next

        c = c.CellCopy(c, cs, 印刷セル_コピー方向.下, 1)
        With c

            .height = 320
        End With

        cLT0 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
        With cLT0
            .FrameBold = 5

        End With

        cLT0 = cLT0.CellCopy(cLT0, cs, 印刷セル_コピー方向.右, 1)
        With cLT0
            .width = m印刷処理.PrintableSize.Width - .left
        End With
        ' The middle full-width blank spaces out the two characters. Three rows of 35 starting 100
        ' down end at 205.
        sss = {"対", "　", "応"}

        For i As Integer = 0 To sss.Length - 1
            If i = 0 Then

                cLT1 = c.CellCopy(c, cs, 印刷セル_コピー方向.後, 1)
                With cLT1
                    .top = .top + 100
                End With
            Else
                cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.下, 1)
            End If


            With cLT1
                .height = 35
                .NoFrame = True
                .Text1 = sss(i)

            End With
        Next

        cLT2 = c.CellCopy(c, cs, 印刷セル_コピー方向.右, 1)
        With cLT2
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        cLT1 = cLT2.CellCopy(cLT2, cs, 印刷セル_コピー方向.後, 1)
        With cLT1
            .height = 60
            .NoFrame = True
            .Text1 = "要回答"
            .width = 200

            ' ■ marks a record flagged as needing an answer, and □ marks one that does not.
            If sql出力.要回答 Then

                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1

            End If


        End With

        ' With no processing date, empty brackets are printed so the date can be written by hand.
        ' Otherwise the era date is placed inside them.
        sh = "（　　　　　　　　）"
        If Not isNullDate(sql出力.処理済_年月日) Then
            sh = String.Format("（{0}）", d日付関係.和暦YMD(sql出力.処理済_年月日, False))
        End If

        cLT1 = cLT1.CellCopy(cLT1, cs, 印刷セル_コピー方向.右, 1)
        With cLT1
            .Text1 = "処理済み"
            .width = 200

            If sql出力.処理済 Then

                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1

            End If
            ' Produces, for example, "■処理済み（date）". The box reflects the 処理済 flag, while the
            ' bracketed date depends only on 処理済_年月日.
            .Text1 = .Text1 & sh
            .TextAlignH = 印刷セル_テキスト印刷位置.左
        End With

        ' The whole cell list becomes one page. PrintData relies on this being the only page added
        ' when it computes the preview range.
        m印刷処理.PrintDataListOfList.Add(cs)
    End Sub

#End Region

#Region "      クラスの定義"
    ''' <summary>
    ''' Neutral holder that lets inquiry and complaint records share one layout. It also carries the
    ''' three branch-specific title strings. It has no 種類_54 field, so that flag never reaches the
    ''' form.
    ''' </summary>
    Public Class c印刷用_苦情_問い合わせ
        Public タイトル As String
        Public タイトル対象者 As String

        Public タイトル内容 As String

        Public 非表示 As Boolean

        Public 処理済 As Boolean
        Public 処理済_年月日 As Date
        Public 要回答 As Boolean

        Public 種類_11 As Boolean
        Public 種類_12 As Boolean
        Public 種類_13 As Boolean
        Public 種類_14 As Boolean
        Public 種類_15 As Boolean
        Public 種類_16 As Boolean
        Public 種類_17 As Boolean
        Public 種類_21 As Boolean
        Public 種類_22 As Boolean

        Public 種類_31 As Boolean
        Public 種類_32 As Boolean
        Public 種類_33 As Boolean

        Public 種類_51 As Boolean
        Public 種類_52 As Boolean
        Public 種類_71 As Boolean
        Public 種類_72 As Boolean
        Public 種類_73 As Boolean

        Public 苦情対象サービス種類 As String

        Public 連絡区分 As String
        Public 問合せ_区分 As String
        Public 問合せ_内容 As String


        Public 受付_日付 As Date
        Public 受付_時刻 As Date

        Public 受付_担当者ID As String

        Public 受付_担当者カナ As String

        Public 受付_担当者名 As String

        Public 本人_フリガナ As String
        Public FK_利用者 As String
        Public 本人_氏名 As String
        Public 本人_性別 As String
        Public 本人_TEL As String
        Public 本人_携帯 As String
        Public 本人_要介護度 As String

        Public 本人_生年月日 As Date
        Public 本人_郵便番号 As String
        Public 本人_都道府県 As String

        Public 本人_市区町村 As String
        Public 本人_住所 As String
        Public 申立者と同居 As Boolean

        Public 相談者_フリガナ As String
        Public 相談者_氏名 As String
        Public 相談者_性別 As String

        Public 相談者_TEL As String
        Public 相談者_携帯 As String
        Public 相談者_本人との関係 As String
        Public 相談者_郵便番号 As String
        Public 相談者_都道府県 As String
        Public 相談者_市区町村 As String
        Public 相談者_住所 As String
    End Class
#End Region

End Class
