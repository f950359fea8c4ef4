' Builds the monitoring summary print job: after the print dialog is confirmed, makePrintData lays
' the data held in mData out into page-sized sets of DataTables, and DoPrint turns each set into
' one report page shown in a preview. Layout works by tracking a running height yLoc against
' page_height. Texts are wrapped into fixed-width lines by getStringList. When the next block or
' line would not fit, the current set goes to getAndPutData, which stores it and returns a fresh
' set for the next page. The order is the summary, then four other items, then for each plan-2
' entry its goals block, services block and evaluations. DoPrint relies on mlistOfPrintData and
' mPageCounter being filled by makePrintData before pages are built.
Imports FCLib
Imports FcReports
Imports FcReports.AR_en

''' <summary>
''' モニタリング総括の帳票ロジック
''' </summary>
Public Class c印刷_施設計画書_モニタリング総括
    Inherits Abstract印刷_ダイアログ
#Region " ダイアログ ----------------------------------------"
    ''' <summary>
    ''' Created by Create印刷Dialog and handed to the base class through Dlg印刷, so both refer to the
    ''' same dialog instance.
    ''' </summary>
    Private dlg印刷_計画書 As Dlg印刷_施設計画書_モニタリング総括
    Protected Overrides Sub Create印刷Dialog()
        dlg印刷_計画書 = New Dlg印刷_施設計画書_モニタリング総括
    End Sub
    Protected Overrides ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ
        Get
            Return dlg印刷_計画書
        End Get
    End Property
#End Region
#Region " 構築 ------------------------------------------------"
    ''' <summary>
    ''' mlistOfPrintData gets one set per page, and mPageCounter counts them; both change only in
    ''' getAndPutData after construction, so the counter always equals the list's count.
    ''' </summary>
    Private mData As cデータ_施設計画書_モニタリング総括_印刷用_1
    Private mPageCounter As Integer
    Private mlistOfPrintData As List(Of cデータ_施設計画書_印刷セット用)

    ''' <summary>
    ''' Layout constants share the units of page_height: base_height is the padding before each
    ''' block, interval_11pt is one summary line, interval_9pt is one plan or evaluation line, and
    ''' yLoc must stay at or below page_height.
    ''' </summary>
    Private Const base_height As Double = 0.04166700000000001
    Private Const interval_11pt As Double = 0.15625
    Private Const interval_9pt As Double = 0.125
    Private Const page_height As Double = 9.0

    ''' <summary>
    ''' 取得元データを指定してクラス構築
    ''' </summary>
    Public Sub New(ByVal ParentFom As Form, argmData As cデータ_施設計画書_モニタリング総括_印刷用_1)
        MyBase.New(ParentFom)
        mData = argmData
        mPageCounter = 0
        mlistOfPrintData = New List(Of cデータ_施設計画書_印刷セット用)
        ' The handler fills the user name once the dialog has loaded, so it runs after
        ' Create印刷Dialog has set dlg印刷_計画書.
        AddHandler Me.Loaded印刷ダイアログ, AddressOf Printer_Loaded印刷ダイアログ
    End Sub
    Private Sub Printer_Loaded印刷ダイアログ(sender As Object, e As EventArgs)
        With dlg印刷_計画書
            ' Shows the display name resolved from the user key of the first plan record.
            .lbl利用者.Text = Me.Ger表示利用者氏名(mData.getData_計画書1.FK_利用者)

            ' 事業所でしか実行されないこの処理で印刷すれば基本的に「職員」だけが印刷するため、個人情報保護用印刷は消す
            .gb個人情報保護用印刷.Visible = False
            .gb個人情報保護用印刷.Enabled = False
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Left empty because pages are built by DoPrint and makePrintData instead of this per-plan
    ''' hook.
    ''' </summary>
    Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As List(Of List(Of c印刷_Cell)))
        'このオーバーライドは利用しません
    End Sub

#Region " 印刷処理 --------------------------------------------"
    Protected Overrides ReadOnly Property Its印刷方向 As FCLib.en.印刷_方向
        Get
            Return FCLib.en.印刷_方向.Portrait
        End Get
    End Property
    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "モニタリング総括表"
        End Get
    End Property
    Protected Overrides Sub Dlg印刷_btnOK_Click(sender As Object, e As EventArgs)
        MyBase.Dlg印刷_btnOK_Click(sender, e)
    End Sub

    Public Overrides Sub DoPrint()
        ' If the dialog is not confirmed, nothing is laid out and no preview opens.
        If Not Show印刷Dialog() Then Exit Sub
        '印刷プレビュー準備
        Dim frm As New FcReports.c印刷プレビューActiveReports(AR_en.印刷_方向.Portrait, Me.印刷ドキュメント名, fcReport印刷.Get印刷設定, False, False)

        With Me.dlg印刷_計画書
            '印刷データ取得
            makePrintData()

            '帳票データ作成
            Dim lstRpts As New List(Of GrapeCity.ActiveReports.SectionReport)
            ' Each page gets the total page count, its 1-based page number, its own set and the
            ' full source data; e.g. with 3 sets the pages are numbered 1, 2 and 3.
            For i As Integer = 0 To mPageCounter - 1
                Dim rpt As New rpt施設計画書_モニタリング総括(mPageCounter, i + 1, mlistOfPrintData(i), mData)
                lstRpts.Add(rpt)
            Next
            frm.Show(lstRpts)
        End With
    End Sub
    Private Sub makePrintData()

        ' yLoc is the height already used on the current page; the first page starts below a fixed
        ' header offset.
        Dim yLoc As Double = 0
        Dim sts As New cデータ_施設計画書_印刷セット用
        Dim firstProcess As Boolean

        yLoc += 0.2082677

        ' Only the first set receives the satisfaction values; sets created later by getAndPutData
        ' leave them unset.
        sts.本人満足度 = mData.getData_総括メイン.本人満足度
        sts.家族満足度 = mData.getData_総括メイン.家族満足度

        '総括の行数を取得
        Dim RowsOf総括 As List(Of String) = getStringList(mData.getData_総括メイン.総括, 70, 3)

        '計画書2(総括メインを1ページ目とする) 総括のデータを入れる
        sts.dt総括.Rows.Add(sts.dt総括.NewRow)
        ' One DataTable row holds every summary line on a page; the lines are joined by
        ' appendValue.
        yLoc += base_height
        firstProcess = True
        For i As Integer = 0 To RowsOf総括.Count - 1
            Dim oneRowData As String = RowsOf総括(i)
            ' If the next line does not fit, the set is flushed and a continuation row is opened;
            ' yLoc restarts at one padding plus one line.
            If page_height < (yLoc + interval_11pt) Then
                sts = Me.getAndPutData(sts)
                sts.dt総括.Rows.Add(sts.dt総括.NewRow)
                yLoc = base_height + interval_11pt
                firstProcess = True

                ' When fewer than three lines remain at a break, extra height is reserved as if
                ' three lines were printed. Example: Count 5 with a break at i = 3 leaves 2 lines,
                ' so one more interval_11pt is added.
                If RowsOf総括.Count - i < 3 Then yLoc += interval_11pt * (3 - (RowsOf総括.Count - i))
            Else
                yLoc += interval_11pt
            End If

            ' Always the last row, which is either the row opened before the loop or the
            ' continuation row opened at a break.
            Dim rowIndex As Integer = sts.dt総括.Rows.Count - 1
            sts.dt総括.Rows(rowIndex)("タイトル") = "総括"
            sts.dt総括.Rows(rowIndex)("有無") = ""
            ' firstProcess stops a leading CRLF on the first line of a row; later lines are added
            ' after a CRLF.
            sts.dt総括.Rows(rowIndex)("総括_内容") = appendValue(sts.dt総括.Rows(rowIndex)("総括_内容").ToString, oneRowData, firstProcess)
            ' 分類 tells the report which kind of row it is: 0 for summary rows and 1 for the four
            ' items below.
            sts.dt総括.Rows(rowIndex)("分類") = 0
            firstProcess = False
        Next


        '申し送り事項のデータを入れる
        Dim listOfその他項目_値 As New List(Of List(Of String))
        ' The four texts are wrapped to 60 bytes with at least three lines, and they line up by
        ' index with the 有無 values and titles below.
        listOfその他項目_値.Add(getStringList(mData.getData_総括メイン.利用者の生活に対する意向の変化, 60, 3))
        listOfその他項目_値.Add(getStringList(mData.getData_総括メイン.家族の生活に対する意向の変化, 60, 3))
        listOfその他項目_値.Add(getStringList(mData.getData_総括メイン.再アセスメントの必要性, 60, 3))
        listOfその他項目_値.Add(getStringList(mData.getData_総括メイン.新しい課題, 60, 3))

        Dim listOfその他項目_有無 As New List(Of String)
        listOfその他項目_有無.Add(mData.getData_総括メイン.利用者の生活に対する意向の変化_有無)
        listOfその他項目_有無.Add(mData.getData_総括メイン.家族の生活に対する意向の変化_有無)
        listOfその他項目_有無.Add(mData.getData_総括メイン.再アセスメントの必要性_有無)
        listOfその他項目_有無.Add(mData.getData_総括メイン.新しい課題_有無)

        ' The titles contain CRLF so they print as two-line labels.
        Dim listOfその他項目_タイトル() As String = {"利用者の生活に" & vbCrLf & "対する意向の変化",
                                                    "家族の生活に" & vbCrLf & "対する意向の変化",
                                                    "再アセスメントの" & vbCrLf & "必要性",
                                                    "新しい課題"}

        For i As Integer = 0 To listOfその他項目_値.Count - 1
            Dim listString As List(Of String) = listOfその他項目_値(i)
            ' Each item needs its padding plus three lines up front; if these do not fit, a new
            ' page starts before the item's row is added.
            If page_height < (yLoc + base_height + interval_11pt * 3) Then
                sts = Me.getAndPutData(sts)
                yLoc = 0.04166700000000001
            Else
                yLoc += 0.04166700000000001
            End If
            ' Each item gets its own row, so items never share one.
            sts.dt総括.Rows.Add(sts.dt総括.NewRow)
            firstProcess = True
            For ii As Integer = 0 To listString.Count - 1
                Dim oneRowData As String = listString(ii)

                If page_height < (yLoc + interval_11pt) Then
                    sts = Me.getAndPutData(sts)
                    sts.dt総括.Rows.Add(sts.dt総括.NewRow)
                    yLoc = base_height + interval_11pt
                    firstProcess = True

                    ' Applies the same three-line height reserve as the summary loop.
                    If listString.Count - ii < 3 Then yLoc += interval_11pt * (3 - (listString.Count - ii))
                Else
                    yLoc += interval_11pt
                End If

                Dim rowIndex As Integer = sts.dt総括.Rows.Count - 1

                sts.dt総括.Rows(rowIndex)("タイトル") = listOfその他項目_タイトル(i)
                sts.dt総括.Rows(rowIndex)("有無") = listOfその他項目_有無(i)
                sts.dt総括.Rows(rowIndex)("その他_内容") = appendValue(sts.dt総括.Rows(rowIndex)("その他_内容").ToString, oneRowData, firstProcess)
                sts.dt総括.Rows(rowIndex)("分類") = 1
                firstProcess = False
            Next
        Next

        '計画書2 (foreach計画書2)
        For Each c計画書2 As cデータ_施設計画書_モニタリング総括_印刷用_2 In mData.getlistOf計画書2
            '課題, 目標(短期、長期)行数と目標期間のペア数の最大を取得

            Dim rowsOf課題 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.課題_見出し & vbCrLf & c計画書2.getData_計画書2.課題, True), 28, 5)
            ' Goals are wrapped to 24 bytes with no minimum, and periods to 24 bytes with at least
            ' two lines; the issue column (heading plus body) uses 28 bytes with at least five
            ' lines.
            Dim listOf長期目標 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.長期目標, True), 24, 0)
            Dim listOf短期目標 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.短期目標, True), 24, 0)
            Dim listOf長期目標_期間 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.長期目標_期間, True), 24, 2)
            Dim listOf短期目標_期間 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.短期目標_期間, True), 24, 2)
            ' The block height is the tallest column, where each goal column counts its goal lines
            ' plus the period lines stacked below. Example: issue 5, long 2+2, short 3+2 gives 5.
            Dim lenRowsOf目標 As Integer = Math.Max(Math.Max(rowsOf課題.Count, listOf長期目標.Count + listOf長期目標_期間.Count), listOf短期目標.Count + listOf短期目標_期間.Count)

            ' Shorter columns are re-wrapped with a minimum, padding them with " " lines, so each
            ' goal column's goal plus period lines equals lenRowsOf目標 and its periods fill the
            ' last rows. Example: long goal 2 and period 2 with length 5 re-wraps the goal to 3
            ' lines.
            If lenRowsOf目標 > listOf長期目標.Count + listOf長期目標_期間.Count Then listOf長期目標 = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.長期目標, True), 24, lenRowsOf目標 - listOf長期目標_期間.Count)
            If lenRowsOf目標 > listOf短期目標.Count + listOf短期目標_期間.Count Then listOf短期目標 = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.短期目標, True), 24, lenRowsOf目標 - listOf短期目標_期間.Count)
            If lenRowsOf目標 > rowsOf課題.Count Then rowsOf課題 = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.課題_見出し & vbCrLf & c計画書2.getData_計画書2.課題, True), 28, lenRowsOf目標)


            '残りのスペースが足りなければ改ページ
            If page_height < (yLoc + 0.23622049391269684 + 0.2755905091762543 + 0.22007890045642853 + base_height + interval_9pt * 5) Then
                sts = Me.getAndPutData(sts)
                yLoc = 0.5373364096326828
            Else
                yLoc += 0.7735569035453796
            End If


            '計画書2　1段目
            '計画書2に計画書2に含めるデータを入れる
            sts.dt計画書2_1段目.Rows.Add(sts.dt計画書2_1段目.NewRow)
            firstProcess = True
            ' Set once period lines have been written to the current row, and reset at each page
            ' break, so a continuation row starts without them.
            Dim firstLong As Boolean = False
            Dim firstShort As Boolean = False

            ' A break happens when a line does not fit, or on the row where a period block starts
            ' and its extra padding does not fit; add計画書2 first moves this entry's partial tables
            ' into the set's lists.
            For i As Integer = 0 To lenRowsOf目標 - 1

                '期間の行に切り替わる行は、余白の分も含めて改ページを判定
                If page_height < (yLoc + interval_9pt) OrElse
                    (((i = listOf長期目標.Count AndAlso listOf長期目標_期間.Count > 0) OrElse (i = listOf短期目標.Count AndAlso listOf短期目標_期間.Count > 0)) AndAlso
                     page_height < (yLoc + interval_9pt + base_height)) Then
                    sts.add計画書2()
                    sts = Me.getAndPutData(sts)
                    sts.dt計画書2_1段目.Rows.Add(sts.dt計画書2_1段目.NewRow)
                    yLoc = 0.5373364096326828
                    firstProcess = True
                    firstLong = False
                    firstShort = False
                End If

                Dim rowIndex As Integer = sts.dt計画書2_1段目.Rows.Count - 1

                ' Padding is added at the start of a period block only if the other side's 期間表示 on
                ' this row reads "False". A newly added row holds DBNull, whose text is empty, so
                ' no padding is added on a row's first line.
                If (i = listOf長期目標.Count AndAlso listOf長期目標_期間.Count > 0 AndAlso sts.dt計画書2_1段目.Rows(rowIndex)("期間表示_短期").ToString = False.ToString) OrElse
                    (i = listOf短期目標.Count AndAlso listOf短期目標_期間.Count > 0 AndAlso sts.dt計画書2_1段目.Rows(rowIndex)("期間表示_長期").ToString = False.ToString) Then
                    yLoc += base_height
                End If

                yLoc += interval_9pt
                Dim strOfOneRow課題 As String = ""
                Dim strOfOneRow長期目標 As String = ""
                Dim strOfOneRow短期目標 As String = ""

                ' Columns with fewer lines than lenRowsOf目標 get nothing on the extra rows, because
                ' the append below is skipped.
                If i < rowsOf課題.Count Then strOfOneRow課題 = rowsOf課題(i)
                If i < listOf長期目標.Count Then strOfOneRow長期目標 = listOf長期目標(i)
                If i < listOf短期目標.Count Then strOfOneRow短期目標 = listOf短期目標(i)

                If i < rowsOf課題.Count Then sts.dt計画書2_1段目.Rows(rowIndex)("課題") = appendValue(sts.dt計画書2_1段目.Rows(rowIndex)("課題").ToString, strOfOneRow課題, firstProcess)
                If i < listOf長期目標.Count Then sts.dt計画書2_1段目.Rows(rowIndex)("長期目標") = appendValue(sts.dt計画書2_1段目.Rows(rowIndex)("長期目標").ToString, strOfOneRow長期目標, firstProcess)
                If i < listOf短期目標.Count Then sts.dt計画書2_1段目.Rows(rowIndex)("短期目標") = appendValue(sts.dt計画書2_1段目.Rows(rowIndex)("短期目標").ToString, strOfOneRow短期目標, firstProcess)

                ' On a row's first line, a goal column already inside its period range is marked
                ' not shown. Once a row is marked True, later period lines leave it as it is,
                ' since neither branch applies.
                If firstProcess AndAlso i >= lenRowsOf目標 - listOf長期目標_期間.Count Then
                    sts.dt計画書2_1段目.Rows(rowIndex)("目標表示_長期") = False.ToString
                ElseIf i < lenRowsOf目標 - listOf長期目標_期間.Count Then
                    sts.dt計画書2_1段目.Rows(rowIndex)("目標表示_長期") = True.ToString
                End If
                If firstProcess AndAlso i >= lenRowsOf目標 - listOf短期目標_期間.Count Then
                    sts.dt計画書2_1段目.Rows(rowIndex)("目標表示_短期") = False.ToString
                ElseIf i < lenRowsOf目標 - listOf短期目標_期間.Count Then
                    sts.dt計画書2_1段目.Rows(rowIndex)("目標表示_短期") = True.ToString
                End If

                'listOfSource長期目標期間 短期目標期間も書き込む
                If i > listOf長期目標.Count - 1 AndAlso listOf長期目標_期間.Count > 1 Then
                    Dim listOfIndex As Integer = i - listOf長期目標.Count
                    Dim strOneRow_listOf長期 As String = listOf長期目標_期間(listOfIndex)
                    sts.dt計画書2_1段目.Rows(rowIndex)("長期目標_期間") = appendValue(sts.dt計画書2_1段目.Rows(rowIndex)("長期目標_期間").ToString, strOneRow_listOf長期, If(firstProcess = False AndAlso listOfIndex <> 0, False, True))
                    firstLong = True
                End If
                If i > listOf短期目標.Count - 1 AndAlso listOf短期目標_期間.Count > 1 Then
                    Dim listOfIndex As Integer = i - listOf短期目標.Count
                    Dim strOneRow_listOf短期 As String = listOf短期目標_期間(listOfIndex)
                    sts.dt計画書2_1段目.Rows(rowIndex)("短期目標_期間") = appendValue(sts.dt計画書2_1段目.Rows(rowIndex)("短期目標_期間").ToString, strOneRow_listOf短期, If(firstProcess = False AndAlso listOfIndex <> 0, False, True))
                    firstShort = True
                End If

                ' Booleans stored in these untyped columns read back as "True" or "False", which
                ' the padding check above compares against.
                If firstLong Then
                    sts.dt計画書2_1段目.Rows(rowIndex)("期間表示_長期") = True
                Else
                    sts.dt計画書2_1段目.Rows(rowIndex)("期間表示_長期") = False
                End If
                If firstShort Then
                    sts.dt計画書2_1段目.Rows(rowIndex)("期間表示_短期") = True
                Else
                    sts.dt計画書2_1段目.Rows(rowIndex)("期間表示_短期") = False
                End If

                firstProcess = False    '計画書2_1段のその行数目かを判定するフラグは最初だけなので後は消す
            Next

            '計画書2　2段目
            '計画書2に計画書2に含めるデータを入れる
            Dim listOfサービス内容 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.サービス内容, True), 38, 5)
            Dim listOf担当者 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.提供事業所, True), 28, 5)
            Dim listOf頻度 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.頻度, True), 6, 5)
            Dim listOf期間 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c計画書2.getData_計画書2.期間, True), 6, 5)
            Dim maxLen計画書2_2段() As Integer = {listOfサービス内容.Count, listOf担当者.Count, listOf頻度.Count, listOf期間.Count}
            Dim lenRowsOf計画書2_2段 As Integer = maxLen計画書2_2段.Max

            '計画書2　2段目が入らない場合次のページへ
            If page_height < (yLoc + 0.22007890045642853 + base_height + interval_9pt * 5) Then
                sts.add計画書2()
                sts = Me.getAndPutData(sts)
                yLoc = 0.2755905091762543
            End If
            sts.dt計画書2_2段目.Rows.Add(sts.dt計画書2_2段目.NewRow)
            yLoc += 0.26174590045642854
            firstProcess = True

            For i As Integer = 0 To lenRowsOf計画書2_2段 - 1

                ' Continuation rows behave like those in the goals block, and the new page's yLoc
                ' includes the repeated headers.
                If page_height < (yLoc + interval_9pt) Then
                    sts.add計画書2()
                    sts = Me.getAndPutData(sts)
                    sts.dt計画書2_2段目.Rows.Add(sts.dt計画書2_2段目.NewRow)
                    yLoc = 0.5373364096326828
                    firstProcess = True
                End If

                yLoc += interval_9pt
                Dim strOfOneRowサービス内容 As String = ""
                Dim strOfOneRow担当者 As String = ""
                Dim strOfOneRow頻度 As String = ""
                Dim strOfOneRow期間 As String = ""

                If i < listOfサービス内容.Count Then strOfOneRowサービス内容 = listOfサービス内容(i)
                If i < listOf担当者.Count Then strOfOneRow担当者 = listOf担当者(i)
                If i < listOf頻度.Count Then strOfOneRow頻度 = listOf頻度(i)
                If i < listOf期間.Count Then strOfOneRow期間 = listOf期間(i)

                Dim rowIndex As Integer = sts.dt計画書2_2段目.Rows.Count - 1

                sts.dt計画書2_2段目.Rows(rowIndex)("サービス内容") = appendValue(sts.dt計画書2_2段目.Rows(rowIndex)("サービス内容").ToString, strOfOneRowサービス内容, firstProcess)
                sts.dt計画書2_2段目.Rows(rowIndex)("担当者") = appendValue(sts.dt計画書2_2段目.Rows(rowIndex)("担当者").ToString, strOfOneRow担当者, firstProcess)
                sts.dt計画書2_2段目.Rows(rowIndex)("頻度") = appendValue(sts.dt計画書2_2段目.Rows(rowIndex)("頻度").ToString, strOfOneRow頻度, firstProcess)
                sts.dt計画書2_2段目.Rows(rowIndex)("期間") = appendValue(sts.dt計画書2_2段目.Rows(rowIndex)("期間").ToString, strOfOneRow期間, firstProcess)
                firstProcess = False    '計画書2_1段のその行数目かを判定するフラグは最初だけなので後は消す
            Next

            '評価
            If page_height < (yLoc + 0.11811020225286484 + 0.49330711364746094 + base_height + interval_9pt * 3) Then
                sts.add計画書2()
                sts = Me.getAndPutData(sts)
                yLoc = 0.534974113647461
            Else
                yLoc += 0.6530843159003258
            End If

            ' Each evaluation becomes one row per page: the era-format date with the recorder on a
            ' second line, plus the findings wrapped to 40 bytes with at least three lines.
            For Each cモニタリング総括_詳細 As cデータ_施設計画書_モニタリング総括_印刷用_詳細 In c計画書2.getlistOf詳細
                Dim c評価 As cデータ_施設計画書_モニタリング評価 = cモニタリング総括_詳細.getData_評価
                Dim str評価_記録者 As String = FCLib.fc.d日付関係.和暦YMD(c評価.評価日付, False) & vbCrLf & c評価.GetString記録者
                Dim str本人満足度 As String = c評価.本人満足度
                Dim str家族満足度 As String = c評価.家族満足度
                Dim str達成度 As String = c評価.達成度
                Dim str継続 As String = c評価.継続
                Dim listOf所見 As List(Of String) = getStringList(FCLib.fc.s文字関係.DecodeChar(c評価.所見, True), 40, 3)

                ' A new page begins if one padding plus three lines would not fit below yLoc.
                If page_height < (yLoc + base_height + interval_9pt * 3) Then
                    sts.add計画書2()
                    sts = Me.getAndPutData(sts)
                    yLoc = 0.49330711364746094
                End If

                sts.dt評価.Rows.Add(sts.dt評価.NewRow)
                yLoc += base_height
                firstProcess = True
                ' Date, satisfaction, achievement and continuation are written only on the row's
                ' first line, so a row continued after a break carries only findings.
                For ii As Integer = 0 To listOf所見.Count - 1
                    If page_height < (yLoc + interval_9pt) Then
                        sts.add計画書2()
                        sts = Me.getAndPutData(sts)
                        sts.dt評価.Rows.Add(sts.dt評価.NewRow)
                        yLoc = 0.909974113647461
                        firstProcess = True
                    Else
                        yLoc += interval_9pt
                    End If
                    Dim str所見 As String = listOf所見(ii)
                    Dim rowIndex As Integer = sts.dt評価.Rows.Count - 1
                    sts.dt評価.Rows(rowIndex)("所見") = appendValue(sts.dt評価.Rows(rowIndex)("所見").ToString, str所見, firstProcess)
                    If firstProcess Then
                        sts.dt評価.Rows(rowIndex)("評価日付") = str評価_記録者
                        sts.dt評価.Rows(rowIndex)("本人満足度") = str本人満足度
                        sts.dt評価.Rows(rowIndex)("家族満足度") = str家族満足度
                        sts.dt評価.Rows(rowIndex)("達成度") = str達成度
                        sts.dt評価.Rows(rowIndex)("継続") = str継続
                        firstProcess = False
                    End If
                Next
            Next
            ' Each plan entry's tables are moved into the set's lists, so one page set can hold
            ' several entries in order.
            sts.add計画書2()
        Next
        ' The last set is always stored, so a job has at least one page even with no plan entries.
        getAndPutData(sts)
    End Sub
    ''' <summary>
    ''' Stores the finished set as the next page and returns an empty set; callers must replace
    ''' their reference with the returned set.
    ''' </summary>
    Private Function getAndPutData(data As cデータ_施設計画書_印刷セット用) As cデータ_施設計画書_印刷セット用
        mlistOfPrintData.Add(data)
        mPageCounter += 1
        Return New cデータ_施設計画書_印刷セット用
    End Function

    ''' <summary>
    ''' Builds a multi-line cell from wrapped lines; isFirst decides whether a CRLF goes in front of
    ''' the new line.
    ''' </summary>
    Private Function appendValue(originalValue As String, value As String, isFirst As Boolean) As String
        If isFirst Then
            Return originalValue & value
        Else
            Return originalValue & vbCrLf & value
        End If
    End Function
    ''' <summary>
    ''' Holds one page: the dt tables are working tables for the current plan entry, and the lists
    ''' keep one copy per entry placed on this page.
    ''' </summary>
    Public Class cデータ_施設計画書_印刷セット用
        Public 本人満足度 As String
        Public 家族満足度 As String
        Public dt総括 As DataTable
        Public dt計画書2_1段目 As DataTable
        Public dt計画書2_2段目 As DataTable
        Public dt評価 As DataTable
        Public listOf計画書2_1段目 As List(Of DataTable)
        Public listOf計画書2_2段目 As List(Of DataTable)
        Public listOf計画書2_評価 As List(Of DataTable)

        Public Sub New()
            dt総括 = New DataTable
            dt総括.Columns.Add(New DataColumn("タイトル"))
            dt総括.Columns.Add(New DataColumn("有無"))
            dt総括.Columns.Add(New DataColumn("その他_内容"))
            dt総括.Columns.Add(New DataColumn("総括_内容"))
            dt総括.Columns.Add(New DataColumn("分類"))

            dt計画書2_1段目 = New DataTable
            dt計画書2_1段目.Columns.Add(New DataColumn("課題"))
            dt計画書2_1段目.Columns.Add(New DataColumn("長期目標"))
            dt計画書2_1段目.Columns.Add(New DataColumn("長期目標_期間"))
            dt計画書2_1段目.Columns.Add(New DataColumn("短期目標"))
            dt計画書2_1段目.Columns.Add(New DataColumn("短期目標_期間"))
            dt計画書2_1段目.Columns.Add(New DataColumn("期間表示_長期"))
            dt計画書2_1段目.Columns.Add(New DataColumn("期間表示_短期"))
            dt計画書2_1段目.Columns.Add(New DataColumn("目標表示_長期"))
            dt計画書2_1段目.Columns.Add(New DataColumn("目標表示_短期"))

            dt計画書2_2段目 = New DataTable
            dt計画書2_2段目.Columns.Add(New DataColumn("サービス内容"))
            dt計画書2_2段目.Columns.Add(New DataColumn("担当者"))
            dt計画書2_2段目.Columns.Add(New DataColumn("頻度"))
            dt計画書2_2段目.Columns.Add(New DataColumn("期間"))

            dt評価 = New DataTable
            dt評価.Columns.Add(New DataColumn("評価日付"))
            dt評価.Columns.Add(New DataColumn("本人満足度"))
            dt評価.Columns.Add(New DataColumn("家族満足度"))
            dt評価.Columns.Add(New DataColumn("達成度"))
            dt評価.Columns.Add(New DataColumn("所見"))
            dt評価.Columns.Add(New DataColumn("継続"))

            listOf計画書2_1段目 = New List(Of DataTable)
            listOf計画書2_2段目 = New List(Of DataTable)
            listOf計画書2_評価 = New List(Of DataTable)
        End Sub
        ''' <summary>
        ''' Copies before clearing, so the stored snapshots keep their rows while the working tables
        ''' start empty for the next entry or page.
        ''' </summary>
        Public Sub add計画書2()
            listOf計画書2_1段目.Add(Me.dt計画書2_1段目.Copy)
            listOf計画書2_2段目.Add(Me.dt計画書2_2段目.Copy)
            listOf計画書2_評価.Add(Me.dt評価.Copy)

            dt計画書2_1段目.Clear()
            dt計画書2_2段目.Clear()
            dt評価.Clear()
        End Sub
    End Class
#End Region
    ''' <summary>
    ''' 元になる文字列を、指定した「行毎の最大バイト数」で分割してリストで返す。「最小行数」に満たない分は空白の行を追加する
    ''' </summary>
    ''' <param name="value">元になる文字列</param>
    ''' <param name="maxLengthPerRow">行毎の最大バイト数</param>
    ''' <param name="minRowCount">最小行数</param>
    ''' <returns>分割されたstringリスト</returns>
    Public Shared Function getStringList(ByVal value As String, ByVal maxLengthPerRow As Integer, ByVal minRowCount As Integer) As List(Of String)
        ' Missing text is treated as empty, which still yields one empty line before padding.
        If value Is Nothing Then value = ""

        Dim strSource As String = value
        ' Only CRLF splits the text into lines; empty source lines are kept as "" so blank lines
        ' survive.
        Dim rowList() As String = strSource.Split(New String() {vbCrLf}, StringSplitOptions.None)
        Dim resultList As New List(Of String)
        For Each rowString As String In rowList
            Dim builder As New System.Text.StringBuilder
            If rowString.Length = 0 Then
                resultList.Add(rowString)
            Else
                For i As Integer = 0 To rowString.Length - 1
                    builder.Append(rowString(i))
                    ' A line closes once its byte length reaches the maximum, at the last
                    ' character, or when the next character would push it over. Example: with max
                    ' 6, text measuring 5 closes if the next character would bring it to 7.
                    If fc.s文字関係.ByteLengthFromString(builder.ToString) >= maxLengthPerRow OrElse i = rowString.Length - 1 Then
                        resultList.Add(builder.ToString)
                        builder = New System.Text.StringBuilder
                    ElseIf i < rowString.Length - 1 AndAlso fc.s文字関係.ByteLengthFromString(builder.ToString & rowString(i + 1)) > maxLengthPerRow Then
                        resultList.Add(builder.ToString)
                        builder = New System.Text.StringBuilder
                    End If
                Next
            End If
        Next

        Dim countLoop As Integer = resultList.Count
        ' Pads with single spaces up to minRowCount; lists already that long, or a minimum of 0,
        ' get no padding.
        For i As Integer = countLoop To minRowCount - 1
            resultList.Add(" ")
        Next
        Return resultList
    End Function
End Class
