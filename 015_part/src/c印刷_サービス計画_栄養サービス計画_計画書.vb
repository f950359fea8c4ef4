' Builds and previews the printed nutrition care plan for one user, paging its free-text sections
' and short-term goal table by hand. DoPrint shows the dialog, then makeReport lays out the
' sections in order while the field currentHeight tracks how far down the current page the layout
' has reached. getStrings_栄養ケア計画書 reads that height to split text into page-sized chunks, and
' addReportList closes a page whenever a chunk fills it. Each page's list of section reports is
' then wrapped in a base report numbered against the page total. The signature and seal checkboxes
' and the two consent texts are restored on load and saved back afterwards.
Imports FCLib
Imports FcReports.AR_fc
Imports FcReports.AR_en
Imports GrapeCity.ActiveReports

Public Class c印刷_サービス計画_栄養サービス計画_計画書
    Inherits Abstract印刷_ダイアログ

    ''' <summary>
    ''' Key of the user whose name is shown in the dialog; it is set once in the constructor.
    ''' </summary>
    Private mFK_利用者 As String
    Private dlg印刷_計画書 As Dlg印刷_サービス計画_栄養サービス計画_計画書
    ''' <summary>
    ''' Plan data passed in by the caller and read by makeReport for every section.
    ''' </summary>
    Private mData As cデータ_サービス計画_栄養ケア計画_計画書
    Private mIsCmb制御_OFF As Boolean = False

    Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String, ByVal argmData As cデータ_サービス計画_栄養ケア計画_計画書)
        MyBase.New(ParentFom)
        mFK_利用者 = argFK_利用者
        mData = argmData
        ' The user label can only be filled once the dialog exists, so the constructor subscribes
        ' to the base class's load event instead of touching the dialog here.
        AddHandler Loaded印刷ダイアログ, AddressOf Printer_Loaded印刷ダイアログ
    End Sub

    Private Sub Printer_Loaded印刷ダイアログ(ByVal sender As Object, ByVal e As EventArgs)
        With dlg印刷_計画書
            .lbl利用者.Text = Ger表示利用者氏名(mFK_利用者)
            .lbl利用者.Height = .lbl利用者.PreferredHeight ' Mono draws no text in a label lower than its text's line: measured after the text is set
            'コントロール制御
            Call AddHandler_Sub()
        End With
    End Sub

    Public Sub AddHandler_Sub()
        With dlg印刷_計画書

        End With
    End Sub

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))

    End Sub
    Protected Overrides ReadOnly Property Its印刷方向 As FCLib.en.印刷_方向
        Get
            Return FCLib.en.印刷_方向.A4_縦
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "栄養ケア計画書"
        End Get
    End Property

    Protected Overrides Sub Dlg印刷_btnOK_Click(sender As Object, e As EventArgs)
        MyBase.Dlg印刷_btnOK_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Returns without printing if the dialog is not confirmed. Otherwise makeReport fills
    ''' ListOfReportList with one list of section reports per page. Each list is wrapped in an
    ''' rpt栄養ケア計画書_base with its 1-based page number and the page total, so three page lists give
    ''' pages 1/3, 2/3 and 3/3.
    ''' </summary>
    Public Overrides Sub DoPrint()
        If Not Show印刷Dialog() Then Exit Sub
        Dim preview As New FcReports.c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.A4_縦,
                                印刷ドキュメント名, fcReport印刷.Get印刷設定(), False, False)

        With dlg印刷_計画書

            Dim list As New List(Of SectionReport)


            ' The print option carries the cached signature and consent texts. By this point
            ' InvokeDlg印刷Screen2Field has presumably copied any text edited in the dialog into
            ' that cache.
            Dim printOption As New cデータ_サービス計画_栄養ケア計画_計画書_印刷オプション(mCashManager.m初期値情報.栄養ケア_交付者署名欄文章,
                                                                         mCashManager.m初期値情報.栄養ケア_利用者同意欄文章)

            makeReport(mData, printOption)
            For i As Integer = 0 To ListOfReportList.Count - 1
                Dim repL As List(Of SectionReport) = ListOfReportList(i)
                Dim report As New rpt栄養ケア計画書_base(mData, printOption, repL, i + 1, ListOfReportList.Count)
                list.Add(report)
            Next

            preview.Show(list)
        End With

    End Sub

    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()
        Screen2Field_同意欄文章()

        '状態のSave
        Dim value As Integer = 0
        ' The four branches cover every combination of the two checkboxes, so the stored value is
        ' always 1 to 4. For example, signature checked and seal unchecked stores 2.
        If dlg印刷_計画書.cb交付者署名欄.Checked _
            AndAlso dlg印刷_計画書.cb押印欄.Checked Then
            value = 署名欄押印欄有無.署名欄有_押印欄有
        ElseIf dlg印刷_計画書.cb交付者署名欄.Checked _
            AndAlso Not dlg印刷_計画書.cb押印欄.Checked Then
            value = 署名欄押印欄有無.署名欄有_押印欄無
        ElseIf Not dlg印刷_計画書.cb交付者署名欄.Checked _
            AndAlso dlg印刷_計画書.cb押印欄.Checked Then
            value = 署名欄押印欄有無.署名欄無_押印欄有
        ElseIf Not dlg印刷_計画書.cb交付者署名欄.Checked _
            AndAlso Not dlg印刷_計画書.cb押印欄.Checked Then
            value = 署名欄押印欄有無.署名欄無_押印欄無
        End If
        ' Persisted so that the next load of the dialog can restore the same checkbox state.
        PropIni.計画書_栄養ケア = value
    End Sub

    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()
        Load時Controlセット_同意欄文章()
        '状態のload
        Select Case PropIni.計画書_栄養ケア
            Case 0, 1
                dlg印刷_計画書.cb交付者署名欄.Checked = True
                dlg印刷_計画書.cb押印欄.Checked = True
            Case 2
                dlg印刷_計画書.cb交付者署名欄.Checked = True
                dlg印刷_計画書.cb押印欄.Checked = False
            Case 3
                dlg印刷_計画書.cb交付者署名欄.Checked = False
                dlg印刷_計画書.cb押印欄.Checked = True
            Case 4
                dlg印刷_計画書.cb交付者署名欄.Checked = False
                dlg印刷_計画書.cb押印欄.Checked = False
        End Select

    End Sub

    Protected Property 初期値情報_利用者同意欄文章 As String
        Get
            Return mCashManager.m初期値情報.栄養ケア_利用者同意欄文章
        End Get
        Set(value As String)
            mCashManager.m初期値情報.栄養ケア_利用者同意欄文章 = value
        End Set
    End Property
    Protected ReadOnly Property 利用者同意欄文章_フィールド名 As String
        Get
            Return "栄養ケア_利用者同意欄文章"
        End Get
    End Property

    Protected ReadOnly Property 利用者同意欄文章_未設定時文字列 As String
        Get
            Return "上記計画書の説明を受け内容の同意をしました。"
        End Get
    End Property
    Protected Property 初期値情報_交付者署名欄文章 As String
        Get
            Return mCashManager.m初期値情報.栄養ケア_交付者署名欄文章
        End Get
        Set(value As String)
            mCashManager.m初期値情報.栄養ケア_交付者署名欄文章 = value
        End Set
    End Property
    Protected ReadOnly Property 交付者署名欄文章_フィールド名 As String
        Get
            Return "栄養ケア_交付者署名欄文章"
        End Get
    End Property

    Protected ReadOnly Property 交付者署名欄文章_未設定時文字列 As String
        Get
            Return "上記計画書の交付をし内容の説明をしました。"
        End Get
    End Property

    ''' <summary>
    ''' Writes a text to the in-memory initial values and to the database only when it differs from
    ''' the cached value. An unchanged dialog therefore causes no update.
    ''' </summary>
    Protected Sub Screen2Field_同意欄文章()
        With dlg印刷_計画書
            If 初期値情報_利用者同意欄文章 <> .txt同意欄文章.Text Then
                初期値情報_利用者同意欄文章 = .txt同意欄文章.Text
                Call Save同意欄_交付欄_文章To初期値情報(利用者同意欄文章_フィールド名, .txt同意欄文章.Text)
            End If
            If 初期値情報_交付者署名欄文章 <> .txt交付欄文章.Text Then
                初期値情報_交付者署名欄文章 = .txt交付欄文章.Text
                Call Save同意欄_交付欄_文章To初期値情報(交付者署名欄文章_フィールド名, .txt交付欄文章.Text)
            End If
        End With

    End Sub
    ''' <summary>
    ''' An empty cached text falls back to the fixed default sentence. A user who clears the box
    ''' therefore sees the default again on the next load.
    ''' </summary>
    Protected Sub Load時Controlセット_同意欄文章()
        With dlg印刷_計画書
            If 初期値情報_利用者同意欄文章 <> "" Then
                .txt同意欄文章.Text = 初期値情報_利用者同意欄文章
            Else
                .txt同意欄文章.Text = 利用者同意欄文章_未設定時文字列
            End If
            If 初期値情報_交付者署名欄文章 <> "" Then
                .txt交付欄文章.Text = 初期値情報_交付者署名欄文章
            Else
                .txt交付欄文章.Text = 交付者署名欄文章_未設定時文字列
            End If
        End With

    End Sub

    ''' <summary>
    ''' Updates the single named column of the M_初期値情報 row selected by the cached update key. Single
    ''' quotes in the key are doubled for the SQL literal.
    ''' </summary>
    Protected Sub Save同意欄_交付欄_文章To初期値情報(Field As String, Text As String)
        Dim 更新キー As String = Convert.ToString(mCashManager.m初期値情報.更新キー) & ""
        With FCLib.fc.AdoObj_Upd
            .GetRs_Update("M_初期値情報",
                  String.Format("[更新キー] =  '{0}'", 更新キー.Replace("'", "''")))
            .SetString(Field, Text)
            .Update()
        End With
    End Sub
    ''' <summary>
    ''' Values stored in PropIni.計画書_栄養ケア; 0 is the state before any value was saved.
    ''' </summary>
    Enum 署名欄押印欄有無
        バージョンアップ前 = 0
        署名欄有_押印欄有 = 1
        署名欄有_押印欄無 = 2
        署名欄無_押印欄有 = 3
        署名欄無_押印欄無 = 4
    End Enum


    Protected Overrides ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ
        Get
            Return dlg印刷_計画書
        End Get
    End Property

    Protected Overrides Sub Create印刷Dialog()
        dlg印刷_計画書 = New Dlg印刷_サービス計画_栄養サービス計画_計画書

        ' Both boxes default to checked. The handler is attached afterwards, so these assignments
        ' do not trigger it.
        dlg印刷_計画書.cb交付者署名欄.Checked = True
        dlg印刷_計画書.cb押印欄.Checked = True

        AddHandler dlg印刷_計画書.cb交付者署名欄.CheckedChanged, AddressOf cb交付者署名欄_CheckedChanged
    End Sub
    Private Sub cb交付者署名欄_CheckedChanged(ByVal sender As Object, e As EventArgs)
        ' Unchecking the signature box both disables and hides its group box.
        dlg印刷_計画書.gb交付者署名欄.Enabled = dlg印刷_計画書.cb交付者署名欄.Checked
        dlg印刷_計画書.gb交付者署名欄.Visible = dlg印刷_計画書.cb交付者署名欄.Checked
    End Sub


    ''' <summary>
    ''' Usable page height. All the heights below, and currentHeight, are measured in the same unit.
    ''' </summary>
    Private Const PageHeight As Double = 9.8

    Private Const base_space As Double = 0.0694444
    Private Const interval_10pt As Double = 0.1354167
    Private Const interval_8pt As Double = 0.1145833
    Private Const height_利用者情報 As Double = 0.5984252
    Private Const height_同意欄 As Double = 1.822179
    Private Const ヘッダ_短期目標 As Double = 0.2834646
    Private Const 最低行数_短期目標_セル毎 As Integer = 8

    Private Const height_余白_短 As Double = 0.074803
    Private Const height_余白_長 As Double = 0.116143

    ''' <summary>
    ''' Running height already used on the current page. makeReport and make短期目標ReportList advance
    ''' it, and getStrings_栄養ケア計画書 reads it to decide how much text still fits. It must therefore be
    ''' updated before each section's text is split.
    ''' </summary>
    Private currentHeight As Double = 0

    ''' <summary>
    ''' One entry per printed page, each holding that page's section reports in order.
    ''' </summary>
    Private ListOfReportList As New System.Collections.Generic.List(Of System.Collections.Generic.List(Of GrapeCity.ActiveReports.SectionReport))
    ''' <summary>
    ''' Section reports of the page currently being filled; addReportList moves it into
    ''' ListOfReportList and starts a new one.
    ''' </summary>
    Private ListOfReport As New System.Collections.Generic.List(Of GrapeCity.ActiveReports.SectionReport)

    ''' <summary>
    ''' Lays out the sections in print order: user basics, wishes, needs, long-term goals,
    ''' short-term goals, notes, then the consent block. The starting height 0.6678696 accounts for
    ''' the user-basics section.
    ''' </summary>
    Private Sub makeReport(データ As cデータ_サービス計画_栄養ケア計画_計画書,
                           印刷オプション As cデータ_サービス計画_栄養ケア計画_計画書_印刷オプション)

        With データ
            ListOfReport.Add(New rpt_s栄養ケア_利用者基本(データ, Nothing))
            currentHeight = 0.6678696

            Dim dtTxt As rpt_s栄養ケア_通常テーブル
            dtTxt = New rpt_s栄養ケア_通常テーブル

            ' Text is wrapped at width 80 and padded to at least 4 lines. Each returned entry is a
            ' chunk that fits in the rest of a page.
            Dim list As List(Of String) = getStrings_栄養ケア計画書(.利用者及び家族の意向, 80, interval_10pt, 4)

            '他の場所とサイズが異なるので注意
            For i As Integer = 0 To list.Count - 1
                ' Each chunk is counted as at least two 10pt lines. For example, a one-line chunk
                ' still adds 2 × 0.1354167 = 0.2708334.
                currentHeight = currentHeight + interval_10pt * Math.Max(get行数(list(i)), 2)

                Dim ミリ余白ある As Double
                Dim isダメ As Boolean
                ミリ余白ある = PageHeight - (currentHeight)
                ' Every chunk except the last ends its page, since getStrings cut it there. After
                ' the last chunk, a page break is added only if at most 0.5416668 of the page
                ' remains. For example, at height 9.3 the remaining 0.5 forces a break.
                isダメ = Not ((i = list.Count - 1 AndAlso ミリ余白ある <= 0.5416668))
                If i >= list.Count - 1 Then
                    isダメ = isダメ = False
                End If

                With dtTxt
                    ._AddRowデータ(" 利用者および家族" & vbNewLine & " の意向", list(i), isダメ.ToString)
                End With
                If isダメ Then
                    currentHeight = 0
                    dtTxt = addReportList(Of rpt_s栄養ケア_通常テーブル)(dtTxt)
                End If
            Next
            currentHeight = currentHeight + base_space

            Dim txt低リスク As String = "　低栄養状態のリスク　（　低　　中　　高　　）"
            ' Two leading blank lines precede the needs text. The risk level is passed only with
            ' the first chunk (i = 0).
            list = getStrings_栄養ケア計画書(vbNewLine & vbNewLine & .解決すべき課題, 80, interval_10pt, 4)

            For i As Integer = 0 To list.Count - 1

                currentHeight = currentHeight + interval_10pt *
                    Math.Max(get行数(list(i)), 2)
                Dim ミリ余白ある As Double
                Dim isダメ As Boolean
                ミリ余白ある = PageHeight - (currentHeight)
                isダメ = Not ((i = list.Count - 1 AndAlso ミリ余白ある <= 0.5416668))
                If i >= list.Count - 1 Then
                    isダメ = isダメ = False
                End If

                With dtTxt
                    ._AddRowデータ(" 解決すべき課題" & vbNewLine & " （ニーズ）",
                                   list(i), isダメ.ToString, IIf(i = 0, データ.低栄養状態のリスク, "").ToString, (i = 0).ToString)
                End With
                If isダメ Then
                    currentHeight = 0
                    dtTxt = addReportList(Of rpt_s栄養ケア_通常テーブル)(dtTxt)
                End If
            Next
            currentHeight = currentHeight + base_space

            list = getStrings_栄養ケア計画書(.長期目標と期間, 80, interval_10pt, 4)
            For i As Integer = 0 To list.Count - 1
                currentHeight = currentHeight + get行数(list(i)) * interval_10pt

                Dim ミリ余白ある As Double
                Dim isダメ As Boolean
                ミリ余白ある = PageHeight - (currentHeight)
                ' Long-term goals use a larger threshold, 1.5110456, which leaves more room for
                ' what follows before breaking.
                Dim isダメ判定用サイズ As Double = 1.5110456
                isダメ = Not ((i = list.Count - 1 AndAlso ミリ余白ある <= isダメ判定用サイズ))
                If i >= list.Count - 1 Then
                    isダメ = isダメ = False
                End If

                With dtTxt
                    ._AddRowデータ(" 長期目標と期間",
                                   list(i), isダメ.ToString)
                End With
                If isダメ Then
                    currentHeight = 0
                    dtTxt = addReportList(Of rpt_s栄養ケア_通常テーブル)(dtTxt)
                End If
            Next

            ' Only a table that received rows after the last page break is added, so no empty
            ' table is printed.
            If dtTxt.DataSource.Rows.Count > 0 Then
                ListOfReport.Add(dtTxt)
            End If


            make短期目標ReportList()

            '新しい計画書始まるまで"スし開け
            currentHeight = currentHeight + base_space

            Dim dt特記事項 As rpt_s栄養ケア_通常テーブル
            dt特記事項 = New rpt_s栄養ケア_通常テーブル

            ' Notes are padded to at least 5 lines. A break after the last chunk happens only when
            ' strictly less than 1.938322 remains.
            list = getStrings_栄養ケア計画書(.特記事項, 80, interval_10pt, 5)

            'この項目だけ他の場所よりサイズが小さいことに注意

            For i As Integer = 0 To list.Count - 1
                currentHeight = currentHeight + get行数(list(i)) * interval_10pt
                Dim ミリ余白ある As Double
                Dim isダメ As Boolean
                ミリ余白ある = PageHeight - (currentHeight)
                isダメ = Not ((i = list.Count - 1 AndAlso ミリ余白ある < 1.938322))
                If i >= list.Count - 1 Then
                    isダメ = isダメ = False
                End If

                With dt特記事項
                    ._AddRowデータ(" 特記事項",
                                   list(i), isダメ.ToString)
                End With
                If isダメ Then
                    currentHeight = 0
                    dt特記事項 = addReportList(Of rpt_s栄養ケア_通常テーブル)(dt特記事項)
                End If
            Next
            If dt特記事項.DataSource.Rows.Count > 0 Then
                ListOfReport.Add(dt特記事項)
            End If
        End With

        If 印刷オプション IsNot Nothing Then
            With 印刷オプション

                ' The long margin-and-rule spacer is inserted only if some section precedes the
                ' consent block.
                If (ListOfReport.Count > 0) Then
                    ListOfReport.Add(New rpt_s栄養ケア_余白と罫線(height_余白_長,
                                                          False))
                    currentHeight = currentHeight + height_余白_長
                End If

                ListOfReport.Add(New rpt_s栄養ケア_同意欄(.交付署名欄文章,
                                                     .利用者同意欄文章,
                                                     Me.dlg印刷_計画書.cb交付者署名欄.Checked,
                                                     Me.dlg印刷_計画書.cb押印欄.Checked))
            End With
        End If

        ' The last, possibly partial, page is added here. Pages closed earlier were already added
        ' by addReportList.
        ListOfReportList.Add(ListOfReport)


    End Sub

    ''' <summary>
    ''' Adds one table per category in a fixed order: goals, nutrition counselling, then
    ''' multi-disciplinary work. Each table's rows hold five columns wrapped independently. The
    ''' table is split across pages with addReportList, and the same currentHeight is advanced
    ''' throughout.
    ''' </summary>
    Private Sub make短期目標ReportList()

        If (ListOfReport.Count > 0) Then
            ListOfReport.Add(New rpt_s栄養ケア_余白と罫線(height_余白_短, False))
            currentHeight = currentHeight + height_余白_短
        End If

        currentHeight = currentHeight + ヘッダ_短期目標

        For Each partition As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類 In
                {cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.課題解決のための目標,
                 cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養食事相談,
                 cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など}
            Dim reportList As New rpt_s栄養ケア_短期目標_各行
            Dim rowList = cデータ_サービス計画_栄養ケア計画_計画書.行データ_リスト(partition)

            Dim rowHeight As Double = base_space
            reportList.addタイトル(partition)

            For i As Integer = 0 To rowList.Count - 1
                Dim row As cデータ_サービス計画_栄養ケア計画_計画書_短期目標 = rowList(i)
                Dim isダメ As Boolean = False
                With row

                    ' Column widths 16, 56, 14, 6 and 6. The first two columns use the 10pt line
                    ' height and the rest use the 8pt one.
                    Dim 短期目標estList = getStrings_栄養ケア計画書(.短期目標と期間, 16, interval_10pt)
                    Dim 栄養estList = getStrings_栄養ケア計画書(.栄養ケアの具体的内容, 56, interval_10pt)
                    Dim 担当者ListS = getStrings_栄養ケア計画書(.担当者, 14, interval_8pt)
                    Dim 頻度listS = getStrings_栄養ケア計画書(.頻度, 6, interval_8pt)
                    Dim 期間listS = getStrings_栄養ケア計画書(.期間, 6, interval_8pt)

                    ' The row is printed as chunk lines j = 0 to maxLineCount - 1. get内容 gives an
                    ' empty string where a column has fewer chunks.
                    Dim maxLineCount As Integer =
                        Math.Max(Math.Max(Math.Max(短期目標estList.Count, 栄養estList.Count),
                                          Math.Max(担当者ListS.Count, 頻度listS.Count)), 期間listS.Count)

                    currentHeight = currentHeight + base_space
                    For j As Integer = 0 To maxLineCount - 1
                        Dim 短期目標 As String = get内容(短期目標estList, j)
                        Dim 栄養サービスの内容 As String = get内容(栄養estList, j)
                        Dim 担当者 As String = get内容(担当者ListS, j)
                        Dim 頻度 As String = get内容(頻度listS, j)
                        Dim 期間 As String = get内容(期間listS, j)

                        Dim 短期目標行数 As Integer = get行数(短期目標)
                        Dim 栄養サービスの内容行数 As Integer = get行数(栄養サービスの内容)
                        Dim 担当者行数 As Integer = get行数(担当者)
                        Dim 頻度行数 As Integer = get行数(頻度)
                        Dim 期間行数 As Integer = get行数(期間)

                        Dim 最低行数 = IIf(partition = cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など, 5, 最低行数_短期目標_セル毎)

                        ' A line's height is its tallest column. For example, 3 lines at 10pt
                        ' (0.40625) against 4 lines at 8pt (0.4583332) gives 0.4583332.
                        Dim AddHeight As Double = Math.Max(Math.Max(Math.Max(interval_10pt * 短期目標行数, interval_10pt * 栄養サービスの内容行数),
                                                                    Math.Max(interval_8pt * 担当者行数, interval_8pt * 頻度行数)),
                                                           interval_8pt * 期間行数)

                        rowHeight = rowHeight + AddHeight

                        currentHeight = currentHeight + AddHeight
                        Const EmptyHeight = 7 * interval_8pt

                        ' The last row of a category is padded until it reaches 7 × interval_8pt +
                        ' 0.2476378 = 1.0497209. For example, a row of 0.4756945 whose tallest
                        ' column is 10pt takes five 10pt blank lines to reach 1.152778.
                        If i = rowList.Count - 1 AndAlso Not (isダメ) AndAlso rowHeight < (EmptyHeight + 0.2476378) Then
                            Dim CurrentEmpty As Double = 0.0
                            ' AddHeight is one of the five products, so the padding step matches
                            ' the line height of the column that set it.
                            If AddHeight = interval_10pt * 短期目標行数 OrElse
                                AddHeight = interval_10pt * 栄養サービスの内容行数 Then
                                CurrentEmpty = interval_10pt
                            ElseIf AddHeight = interval_8pt * 担当者行数 OrElse
                                AddHeight = interval_8pt * 頻度行数 OrElse
                                AddHeight = interval_8pt * 期間行数 Then
                                CurrentEmpty = interval_8pt
                            End If

                            Do Until rowHeight >= (EmptyHeight + 0.2476378)
                                rowHeight = rowHeight + CurrentEmpty
                                currentHeight = currentHeight + CurrentEmpty
                                If CurrentEmpty = interval_10pt Then
                                    短期目標 = 短期目標 & vbNewLine & " "
                                    栄養サービスの内容 = 栄養サービスの内容 & vbNewLine & " "
                                ElseIf CurrentEmpty = interval_8pt Then
                                    担当者 = 担当者 & vbNewLine & " "
                                    頻度 = 頻度 & vbNewLine & " "
                                    期間 = 期間 & vbNewLine & " "
                                End If

                            Loop
                        End If
                        ' The last line of a category's last row breaks the page when the
                        ' remaining space is at most this amount plus 最低行数 10pt lines. That is
                        ' 1.2371215 for 8 lines or 0.8308714 for 5.
                        Const 罫線の厚み込み最小計画書1行限界 = 0.1537879

                        Dim ミリ余白ある As Double = PageHeight - (currentHeight)

                        'サイズのダメだったら移動                                                                    ↓改行油対策　201908
                        Dim isダメ最終行 As Boolean = PageHeight - (currentHeight) < interval_8pt OrElse
                            (j = maxLineCount - 1 AndAlso i = rowList.Count - 1 AndAlso
                            ミリ余白ある <= 罫線の厚み込み最小計画書1行限界 + (interval_10pt * 最低行数))

                        ' For the final chunk of a row the flag equals isダメ最終行; for earlier chunks
                        ' it is its negation.
                        isダメ = Not (isダメ最終行)
                        If j >= maxLineCount - 1 Then
                            isダメ = isダメ = False
                        End If

                        reportList._AddRowデータ(短期目標, 栄養サービスの内容,
                                       担当者, 頻度, 期間, isダメ.ToString)
                        ' After a break the new page starts at 0 for the last category. For the
                        ' other two categories it starts at the header height, which is counted
                        ' again.
                        If isダメ Then
                            If partition = cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など Then
                                currentHeight = 0
                            Else
                                currentHeight = ヘッダ_短期目標
                            End If
                            reportList = addReportList(Of rpt_s栄養ケア_短期目標_各行)(reportList)
                        End If

                        If isダメ Then isダメ = True
                    Next j
                End With
            Next

            If reportList.DataSource.Rows.Count > 0 Then
                ListOfReport.Add(reportList)
            End If
        Next partition
    End Sub

    ''' <summary>
    ''' Returns the chunk at index, or an empty string when the column has no chunk there.
    ''' </summary>
    Private Function get内容(strList As List(Of String), index As Integer) As String
        If (strList.Count > index) Then
            Return strList(index)
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Counts CRLF-separated lines. An empty string counts as 1.
    ''' </summary>
    Private Function get行数(str As String) As Integer
        Return str.Split(New String() {vbNewLine}, StringSplitOptions.None).Length
    End Function
    ''' <summary>
    ''' Appends " " lines until the text has at least lineCount lines. Text already that long is
    ''' returned unchanged.
    ''' </summary>
    Private Function appendLine(value As String, lineCount As Integer) As String
        Dim currentLineCount As Integer = value.Split(New String() {vbNewLine}, StringSplitOptions.None).Length
        Do Until currentLineCount >= lineCount
            value = value & vbNewLine & " "
            currentLineCount = currentLineCount + 1
        Loop
        Return value
    End Function

    ''' <summary>
    ''' Splits the text on CRLF and wraps each line where FCLib's ByteLengthFromString reaches
    ''' maxLengthPerRow, checking the next character before it overflows. Empty lines become " ",
    ''' and the result is padded to minimumLine lines. The lines are then grouped into page chunks
    ''' starting from currentHeight + base_space.
    ''' </summary>
    Public Function getStrings_栄養ケア計画書(ByVal value As String, ByVal maxLengthPerRow As Integer,
                                 interval_size As Double,
                                 Optional ByVal minimumLine As Integer = 0) As List(Of String)
        Dim splitList As String() = value.Split(New String() {vbNewLine}, StringSplitOptions.None)
        Dim FullList As New List(Of String)
        For Each val As String In splitList
            Dim str As New System.Text.StringBuilder
            If val.Length = 0 Then
                FullList.Add(" ")
            Else
                For i As Integer = 0 To val.Length - 1
                    str.Append(val(i))

                    ' A row ends when it reaches the width or at the line's last character.
                    If FCLib.fc.s文字関係.ByteLengthFromString(str.ToString) >=
                        maxLengthPerRow OrElse
                        i = val.Length - 1 Then
                        FullList.Add(str.ToString)
                        str = New System.Text.StringBuilder
                    Else
                        If i < val.Length - 1 Then
                            ' A row is also ended early if adding the next character would exceed
                            ' the width, so a wide character never straddles the limit.
                            If FCLib.fc.s文字関係.ByteLengthFromString(str.ToString & val(i + 1)) > maxLengthPerRow Then
                                FullList.Add(str.ToString)
                                str = New System.Text.StringBuilder
                            End If
                        End If
                    End If
                Next
            End If
        Next

        If minimumLine > 0 Then
            For i As Integer = FullList.Count To minimumLine - 1
                FullList.Add(" ")
            Next
        End If

        Dim retList As New List(Of String)
        Dim str2 As New System.Text.StringBuilder
        Dim height As Double = currentHeight
        height = height + base_space
        For i As Integer = 0 To FullList.Count - 1
            ' When the next line would pass PageHeight, a chunk is closed. For example, from
            ' currentHeight 9.0 with 10pt lines, five lines fit (height 9.7465) and the sixth
            ' would reach 9.8819, so it starts a new chunk.
            If PageHeight < height + interval_size Then
                retList.Add(str2.ToString)
                str2 = New System.Text.StringBuilder
                ' A new chunk starts at the top of a page, below only base_space.
                height = base_space
            End If
            ' A CRLF separates lines within a chunk but is not added at the start of a new chunk.
            If i > 0 AndAlso height > base_space Then
                str2.Append(vbNewLine)
            End If
            str2.Append(FullList(i))
            height = height + interval_size
            If i = FullList.Count - 1 Then
                retList.Add(str2.ToString)
            End If
        Next
        Return retList

    End Function

    ''' <summary>
    ''' Adds the filled table to the current page, closes that page into ListOfReportList, and
    ''' starts an empty page list. It returns a fresh report of the same type for the next rows.
    ''' </summary>
    Private Function addReportList(Of T As {GrapeCity.ActiveReports.SectionReport, New})(ByRef report As T) As T
        ListOfReport.Add(report)
        ListOfReportList.Add(ListOfReport)
        ListOfReport = New System.Collections.Generic.List(Of GrapeCity.ActiveReports.SectionReport)
        Return New T
    End Function
End Class

''' <summary>
''' Holds a creation date and a staff code, both set only through the constructor.
''' </summary>
Public Class cデータ_サービス計画_栄養ケア計画_S_A_M_印刷オプション
    Property 作成年月日 As Date
    Property 記入者_職員コード As String
    Public Sub New(ByVal 作成年月日 As Date, ByVal 記入者_職員コード As String)
        Me.作成年月日 = 作成年月日
        Me.記入者_職員コード = 記入者_職員コード
    End Sub
End Class
