' Holds one facility inquiry record (receipt details, the person, the consultant, status and
' category flags) for the TBL_施設_問合せ table, and prints pages for it. PrintData shows the
' c印刷ダイアログ_利用申込一式 dialog modally; the dialog's OK handler copies its checkbox choices into shared
' fields, and PrintData reads them back to choose which pages to build. Each page builder appends
' one list of cells to the shared m印刷処理.PrintDataListOfList, which PrintData clears first and then
' passes to the preview by index range. The two local page builders read body text from files in a
' 利用申込 folder beside the executable, and take the sender block from the own-office record picked
' by edition.
Imports FCLib

Public Class cデータ_施設利用管理_問合せ : Inherits cデータ_基本
    Public ログ更新情報, 連絡区分, 問合せ_区分, 問合せ_内容 As String
    Public 受付_日付 As DateTime
    Public 受付_時刻 As DateTime
    Public 受付_担当者ID, 受付_担当者カナ, 受付_担当者名, FK_利用者, 本人_フリガナ, 本人_氏名, 本人_性別, 本人_TEL, 本人_携帯, 本人_要介護度 As String
    Public 本人_生年月日 As DateTime
    Public 本人_郵便番号, 本人_都道府県, 本人_市区町村, 本人_住所 As String

    Public 申立者と同居 As Boolean
    Public 相談者_フリガナ, 相談者_氏名, 相談者_性別, 相談者_TEL, 相談者_携帯, 相談者_本人との関係, 相談者_郵便番号, 相談者_都道府県, 相談者_市区町村, 相談者_住所 As String
    Public 非表示, 処理済 As Boolean
    Public 処理済_年月日 As Date
    Public 要回答 As Boolean

    Public 種類_11, 種類_12, 種類_13, 種類_14, 種類_15, 種類_16, 種類_17 As Boolean
    Public 種類_21, 種類_22, 種類_31, 種類_32, 種類_33, 種類_51, 種類_54, 種類_52 As Boolean
    Public 種類_71, 種類_72, 種類_73 As Boolean
    Public 苦情対象サービス種類 As String


    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Sub New()
        ' The parameterless form passes no item list and fixes the table name, so callers that
        ' only need an empty record use this one.
        Me.New(Nothing, FCLib.mV4_Ado.TBL_施設_問合せ)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")

    End Sub

    ''' <summary>
    ''' Returns True only when the dialog was closed with OK, and then always shows a preview;
    ''' cancelling or closing the window returns False and prints nothing.
    ''' </summary>
    Public Overrides Function PrintData(Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
        Dim dialog As New c印刷ダイアログ_利用申込一式
        ' The flag is shared, so it is reset before the dialog opens; otherwise an OK from an
        ' earlier call would still read True after the window is closed without a button.
        c印刷ダイアログ_利用申込一式.Is印刷Ok = False
        Using frm As d利用申込一式印刷 = dialog.クライアントForm
            frm.ShowDialog()
        End Using
        Dim result As Boolean
        If c印刷ダイアログ_利用申込一式.Is印刷Ok Then
            Dim preview As New c印刷プレビュー(en.印刷_方向.縦, "利用申込一式")

            ' Starts a fresh page list, so pages from an earlier print never reach this preview;
            ' each chosen page below adds exactly one entry, in this fixed order.
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            If c印刷ダイアログ_利用申込一式.Is印刷_送付文章 Then
                Call Me.Print送付文章()
            End If
            If c印刷ダイアログ_利用申込一式.Is印刷_お願い Then
                Call Me.Printお願い()
            End If
            If c印刷ダイアログ_利用申込一式.Is印刷_相談受付票 Then
                Call cデータ_苦情処理.Print問い合わせ_苦情受付票(Me)
            End If
            ' Previews pages 0 through Count - 1, e.g. all three boxes checked gives pages 0 to 2.
            preview.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
            result = True
        End If
        Return result
    End Function

    ''' <summary>
    ''' Builds one cover-letter page: the consultant's postal address block, a rule, a title and a
    ''' framed body read from text files, and the office's name, address, phone, fax and homepage
    ''' below the frame.
    ''' </summary>
    Sub Print送付文章()
        Dim c1 As New c印刷_Cell
        Dim cells As New List(Of c印刷_Cell)
        Dim sen(0) As String
        Dim c2 As New c印刷_Cell
        cells.Add(c2)
        With c2
            .AttrLine = True
            .FrameBold = 3
            .NoFrame = True
            .width = 100
            .left = -100
            .top = 980
            .height = 0
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.右, 1)
        With c2
            .left = m印刷処理.PrintableSize.Width
        End With
        c2 = New c印刷_Cell : cells.Add(c2)
        With c2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = "〒" & 相談者_郵便番号

            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .width = m印刷処理.PrintableSize.Width
            .left = 20
            .top = 80
            .height = 50
        End With
        ' The combined address is split by MakeSentence with 19 and vbCrLf as its arguments; only
        ' elements 1 and 2 are printed below.
        sen = m印刷処理.MakeSentence(相談者_都道府県 & 相談者_市区町村 & 相談者_住所, 19, vbCrLf, False)
        ' Resizing to three elements keeps elements 1 and 2 addressable on any result length: a
        ' shorter result is padded with Nothing (printed blank), and any further lines are
        ' dropped.
        ReDim Preserve sen(2)
        '相談者住所、ふりがな、氏名の出力
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.上, 1)
        With c2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = False
            ' Each row adds 50 to top with height 50, so the postal code, two address lines and
            ' name stack at tops 80, 130, 180 and 230.
            .top += 50
            .Text1 = sen(1)
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.上, 1)
        With c2
            .top += 50
            .Text1 = sen(2)
        End With
        '相談者名前
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.上, 1)
        With c2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = False
            .top += 50
            .Text1 = 相談者_氏名
        End With
        '様
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.上, 1)
        With c2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Moves the honorific 340 to the right of the name cell's left of 20, on the same row.
            .left += 340
            .Text1 = "様"
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .left = 0
            .top += 200
            .height = 0
            .AttrLine = True
            .width = m印刷処理.PrintableSize.Width
        End With
        '取り込み文章の表示-----------------------------------
        Dim moto As String = fc.s文字関係.AddTail(fc.aシステム関係.実行時のEXEパス, "\") & "\利用申込\"
        sen = New String() {String.Empty}
        If fc.fファイル関係.Isフォルダが存在(moto) Then
            If fc.fファイル関係.Isファイルが存在(moto & "施設_送付文章_タイトル.txt") Then
                sen = System.IO.File.ReadAllLines(moto & "施設_送付文章_タイトル.txt", System.Text.Encoding.Default)
            End If
        Else
            ' Printing continues after the message, with an empty title.
            MsgBox("フォルダ「利用申込」が存在しません")
        End If
        ' Keeping only element 0 prints just the first line of the title file; an empty file
        ' becomes one Nothing element, so the Length check that follows always passes.
        ReDim Preserve sen(0) : c1 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.上, 1)
        With c1
            .Fontsize = 14
            .AttrLine = False
            ' The title is copied from the rule and lifted 80 above it.
            .top -= 80 : .height = 60
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            If sen.Length >= 1 Then .Text1 = sen(0)
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .AttrLine = False : .NoFrame = False
            ' This framed 1600-high cell is the box for the body text; c2 stays on it through the
            ' loop, so the office block further down is placed relative to the box, not to the
            ' last text line.
            .top += 100 : .height = 1600
        End With
        sen = New String() {}
        If fc.fファイル関係.Isファイルが存在(moto & "施設_送付文章_内容.txt") Then
            ' If this file is absent, sen stays empty, and the loop prints no body lines.
            sen = System.IO.File.ReadAllLines(moto & "施設_送付文章_内容.txt", System.Text.Encoding.Default)
        End If

        For i = 0 To sen.Length - 1
            If i = 0 Then
                ' The first body line is taken from the box itself and indented 80 right and 80
                ' down; each later line is a downward copy of the previous line cell c1.
                c1 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.上, 1)
                With c1
                    .NoFrame = True : .Fontsize = 10
                    .height = 40
                    .Text1 = sen(i)
                    .top += 80 : .left += 80
                End With
            Else
                c1 = c1.CellCopy(c1, cells, en.印刷セル_コピー方向.下, 1)
                With c1
                    .Text1 = sen(i)
                End With
            End If

        Next


        '-------------------------------
        Dim sugaku As String = String.Empty
        ' The 介護医療院 edition reads the office key from 自己_PK_事業所_55, every other edition from
        ' 自己_PK_事業所_52.
        If FCLib.fc.Is介護医療院版 Then
            sugaku = mCashManager.Get自社情報.自己_PK_事業所_55
        Else
            sugaku = mCashManager.Get自社情報.自己_PK_事業所_52
        End If

        Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(sugaku)
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)

        With c2
            .Fontsize = 14
            .NoFrame = True
            .left += 150
            .top += 80
            .height = 80
            ' An empty formal name prints an instruction telling the user where to register the
            ' name, in its place.
            If jigyosyo.正式名称 = "" Then
                .Text1 = "※各種登録情報>事業所情報の「法人名称」で入力してください。"
            Else
                .Text1 = jigyosyo.正式名称
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .Fontsize = 12

            .Text1 = "〒" & jigyosyo.住所_郵便番号 & "　" & jigyosyo.住所_都道府県 & jigyosyo.住所_市区町村 & jigyosyo.住所_その他 & jigyosyo.住所_その他2
            .height = 60
        End With
        '電話番号とＦＡＸ
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .Text1 = "電話　" & jigyosyo.TEL & "　　ＦＡＸ　" & jigyosyo.FAX
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .Text1 = " Hp　" & jigyosyo.HomePage
        End With

        m印刷処理.PrintDataListOfList.Add(cells)
    End Sub

    Sub Printお願い()
        Dim c1, cTitle As New c印刷_Cell
        Dim pagejikan As Integer
        Dim cells As New List(Of c印刷_Cell)
        Dim sen(0) As String
        Dim leftwaku As Integer = 100
        Dim c2 As New c印刷_Cell
        cells.Add(c2)
        With c2
            .FontName = "ＭＳ ゴシック" : .Fontsize = 16 : .NoFrame = True
            .Text1 = "診療情報提供書作成のお願い"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            ' pagejikan is never assigned, so the heading starts at left 0; leftwaku (100) is used
            ' as the top.
            .left = pagejikan
            .top = leftwaku
            .height = 60
            .width = m印刷処理.PrintableSize.Width
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)

        'ヘッダーフッター部分 
        With c2 : .height = 10 : .BackColor = Color.Black : End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2 : .top += 2 : .height = 0 : .AttrLine = True : End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)

        'テキストの出力
        With c2
            .AttrLine = False
            .BackColor = Color.White
            .top += 40 : .height = 80 : .width = 500 : .Fontsize = 11
        End With
        ' The labels are placed in copies to the right of the 500-wide c2 cells, which are given
        ' no text here.
        cTitle = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.右, 1)
        With cTitle
            .Text1 = "病院（診療所）"
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .height = 100
        End With
        cTitle = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.右, 1)
        With cTitle
            .Text1 = "先生　御机下"
        End With

        '元になる文章の呼び出し
        Dim moto As String = fc.s文字関係.AddTail(fc.aシステム関係.実行時のEXEパス, "\")
        If fc.fファイル関係.Isフォルダが存在(moto & "\利用申込") Then
            If fc.fファイル関係.Isファイルが存在(moto & "\利用申込\" & "施設_医師へのお願い_内容.txt") Then
                sen = System.IO.File.ReadAllLines(moto & "\利用申込\" & "施設_医師へのお願い_内容.txt", System.Text.Encoding.Default)
            End If
        Else
            MsgBox("フォルダ「利用申込」が存在しません")
        End If

        ' sen starts with one Nothing element, so when the folder or file is missing the loop
        ' still runs once and adds a single blank line cell.
        For i = 0 To sen.Length - 1
            If i = 0 Then
                c1 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
                With c1
                    .NoFrame = True : .Fontsize = 10
                    .height = 40
                    .Text1 = sen(i)
                    .top += 80 : .left += 80
                End With
            Else
                c1 = c1.CellCopy(c1, cells, en.印刷セル_コピー方向.下, 1)
                With c1
                    .Text1 = sen(i)
                End With
            End If

        Next

        '-------------------------------
        Dim sugaku As String = String.Empty
        If FCLib.fc.Is介護医療院版 Then
            sugaku = mCashManager.Get自社情報.自己_PK_事業所_55
        Else
            sugaku = mCashManager.Get自社情報.自己_PK_事業所_52
        End If

        Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(sugaku)
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)

        With c2
            .Fontsize = 10
            .NoFrame = True
            .left += 850
            .top += 1600
            ' The date is left as blank spaces before 年, 月 and 日.
            .Text1 = "　　　　年　月　日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            If jigyosyo.正式名称 = "" Then
                .Text1 = "※各種登録情報>事業所情報の「法人名称」で入力してください。"
            Else
                .Text1 = jigyosyo.正式名称
            End If

        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .Text1 = "〒" & jigyosyo.住所_郵便番号
            .height = 60
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .Text1 = jigyosyo.住所_都道府県 & jigyosyo.住所_市区町村 & jigyosyo.住所_その他 & jigyosyo.住所_その他2
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            ' Shifts the phone row and the fax row copied from it 50 to the right of the address
            ' rows.
            .left += 50
            .Text1 = "電話　" & jigyosyo.TEL
        End With
        c2 = c2.CellCopy(c2, cells, en.印刷セル_コピー方向.下, 1)
        With c2
            .Text1 = "ＦＡＸ　" & jigyosyo.FAX
        End With

        m印刷処理.PrintDataListOfList.Add(cells)

    End Sub

End Class

''' <summary>
''' Dialog wrapper that lets the user choose which pages PrintData builds; the choices and the OK
''' result are Shared fields, so PrintData reads them by class name after the form closes.
''' </summary>
Public Class c印刷ダイアログ_利用申込一式 : Inherits c画面_基本_XXリストなし
    Public WithEvents クライアントForm As New d利用申込一式印刷
    Public mData As cデータ_施設利用管理_問合せ
    Private mIs初期化中 As Boolean = True
    ''' <summary>
    ''' Set from the date control on OK; nothing in this class reads it back.
    ''' </summary>
    Public Shared 印刷日付 As DateTime = Nothing
    Public Shared Is印刷Ok As Boolean = False
    Public Shared Is印刷_送付文章, Is印刷_お願い, Is印刷_相談受付票 As Boolean
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Always accepts, so no input check stands between OK and printing.
        Return True

    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()

        End With
    End Sub
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        ' The OK button runs the preview handler, which records the choices; Cancel only clears
        ' the OK flag.
        AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
    End Sub

    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            '印刷日付の取得

            印刷日付 = .MyDate1._My日付
            ' The combo's zero-based index becomes a one-based count, e.g. index 0 stores 1.
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1
            Is印刷_送付文章 = クライアントForm.chk送付文章.Checked
            Is印刷_お願い = クライアントForm.chkお願い.Checked
            Is印刷_相談受付票 = クライアントForm.chk相談受付票.Checked


        End With
        ' Set only after all choices are stored, so PrintData never sees True with stale checkbox
        ' values.
        Is印刷Ok = True
        クライアントForm.Close()
    End Sub
    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Is印刷Ok = False
        クライアントForm.Close()

    End Sub
    ''' <summary>
    ''' The form already exists here because the field initializer runs before this body, so the
    ''' handlers can be wired first and the controls then filled in.
    ''' </summary>
    Public Sub New()
        AddHandler_Sub()
        mData = New cデータ_施設利用管理_問合せ
        クライアントForm_Myプログラム開始()
    End Sub
    Public Sub InitContorols()
        With クライアントForm
            mIs初期化中 = False


            .ComboBox1.SelectedIndex = 0
            ' Defaults the date control to today, as returned by 当日(False).
            Dim dd1 As Date = fc.d日付関係.当日(False)
            .MyDate1._My日付 = dd1

            ' The 老健 and 介護医療院 editions show all three boxes with only the receipt form checked;
            ' other editions hide the two letter boxes and move the receipt box into the お願い box's
            ' place, so only that page can be chosen.
            If fc.Is老健版 OrElse fc.Is介護医療院版 Then
                .chk送付文章.Checked = False
                .chkお願い.Checked = False
                .chk相談受付票.Checked = True
            Else
                .chk送付文章.Visible = False
                .chkお願い.Visible = False
                .chk相談受付票.Checked = True
                .chk相談受付票.Left = .chkお願い.Left

            End If
        End With

    End Sub

End Class
