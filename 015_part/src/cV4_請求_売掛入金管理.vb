Imports FCLib

''' <summary>
''' 請求 → 売掛入金管理: the month's receivables (T_請求管理_売掛入金管理, cV4_データ_売掛入金) resident by resident, a list
''' screen whose rows carry their 売掛入金管理_データ as the program's printing reads them. 請求額の取込み makes or
''' updates each resident's receivable from the month's invoices (c印刷_利用者請求書: the insured part and the rest);
''' 入金 records a payment of the chosen resident under the resident's payment method. Each save recalculates the
''' carry-overs (Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり). 口座振替依頼 writes the month's 口座自動引落
''' receivables as the 自社's 集金代行会社's request file; 振替結果の消込み reads the bank's result file back into them. 一覧印刷 and 年額レポート open
''' their print dialogs and preview the pages built from every receivable.
''' </summary>
Public Class cV4_請求_売掛入金管理
    Inherits c一覧表示_基本クラス
    Private WithEvents クライアントForm As fV4_請求_売掛入金管理
    Private m全データ As New List(Of cV4_データ_売掛入金)

    Public Sub New()
        クライアントForm = New fV4_請求_売掛入金管理
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        With クライアントForm
            Dim 当月 As Date = fc.d日付関係.月初(fc.d日付関係.当日())
            For i As Integer = 0 To 12
                .cmb対象年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(当月.AddMonths(-i), False), fc.d日付関係.西暦YM_Int(当月.AddMonths(-i))))
            Next
            .cmb対象年月.SelectedIndex = 1 ' last month, whose invoices are out
            AddHandler .cmb対象年月.SelectedIndexChanged, Sub() Reload一覧()
            AddHandler .btn請求額の取込み.Click, AddressOf btn請求額の取込み_Click
            AddHandler .btn入金.Click, AddressOf btn入金_Click
            AddHandler .btn口座振替依頼.Click, AddressOf btn口座振替依頼_Click
            AddHandler .btn振替結果の消込み.Click, AddressOf btn振替結果の消込み_Click
            AddHandler .My一覧SelectList1._MyListClick, Sub(i As Integer, ByRef obj As c一覧ComboData) クライアントForm.My一覧SelectList1.SelectedItem = obj ' the row 入金 takes
            AddHandler .btn一覧印刷.Click, AddressOf btn一覧印刷_Click
            AddHandler .btn年額レポート.Click, AddressOf btn年額レポート_Click
        End With
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl表示件数 As Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    Private ReadOnly Property 対象年月 As Integer
        Get
            Return fc.ToInt(CType(クライアントForm.cmb対象年月.SelectedItem, cComboData).内部キー & "", False)
        End Get
    End Property

    Public Overrides Sub InitContorols()
        Make初期データリスト()
    End Sub

    ''' <summary>Every stored receivable (recalculated), the rows of the chosen month in the list.</summary>
    Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
        m全データ = cV4_データ_売掛入金.Load全データ読込みと再計算による更新あり()
        一覧データリスト = New List(Of c一覧表示_データクラス)
        For Each d As cV4_データ_売掛入金 In m全データ.Where(Function(x) x.対象年月 = 対象年月)
            Dim ld As New c一覧表示_データクラス With {.売掛入金管理_データ = d}
            データセット_キャッシュ利用者(mCashManager.Get利用者情報(d.FK_利用者), ld)
            一覧データリスト.Add(ld)
        Next
        データセット_現在情報更新()
    End Sub

    Private Sub Reload一覧()
        Make初期データリスト()
        Reload画面上のリスト(True)
    End Sub

    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        With id.売掛入金管理_データ
            Create表示項目(cd, .氏名, 0, Color.Black)
            Create表示項目(cd, "請求 " & Format(.合計_当月請求金額, "#,##0"), 200, Color.Black)
            Create表示項目(cd, "入金 " & Format(.合計_回収済み金額, "#,##0"), 360, Color.Black)
            Create表示項目(cd, "未収 " & Format(.当月時点_未収分累計, "#,##0"), 520, Color.Black)
            Dim 状態 As String = "", 色 As Color
            .Get状態_画面と印刷用_表示色も含む(状態, 色)
            Create表示項目(cd, 状態, 680, 色)
        End With
    End Sub

    ''' <summary>The month's invoices of the residents with results, as receivables (made where none is, else their amounts).</summary>
    Private Sub btn請求額の取込み_Click(sender As Object, e As EventArgs)
        Dim 利用者リスト As New List(Of cデータ_請求手順_利用者別)
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs("Select Distinct [FK_利用者] From [T_実績管理_月間個人実績_月単位] Where [対象年月] = @p0 And [レコード削除情報] Is Null", 対象年月)
        Do Until ado.EOF
            利用者リスト.Add(New cデータ_請求手順_利用者別 With {.FK_利用者 = ado.GetString("FK_利用者")})
            ado.MoveNext()
        Loop
        If 0 = 利用者リスト.Count Then
            MsgBox("請求する利用者がいません。")
            Return
        End If
        Dim 請求書 As List(Of cデータ_請求_利用者請求書) = cTMS_請求計算.Exec請求計算(対象年月, c画面_国保連or包括.Remake請求JOB_利用者請求データ(対象年月, 利用者リスト.ToArray), True)
        For Each s As cデータ_請求_利用者請求書 In 請求書
            Dim cr As cCashRiyosya = mCashManager.Get利用者情報(s.FK_利用者)
            If cr Is Nothing Then Continue For
            Dim n As New cV4_データ_売掛入金 With {.FK_利用者 = s.FK_利用者, .対象年月 = 対象年月}
            Dim d As cV4_データ_売掛入金 = cV4_データ_売掛入金.Insertデータが存在しないときだけ(m全データ, n)
            If d Is n Then d.Is新規作成 = True
            d.Set初期設定(cr, "", "", 対象年月, fc.d日付関係.当日(False), 0, s.合計_請求額 - s.合計_利用者_保険外課金分, s.合計_利用者_保険外課金分)
            d.Is更新あり = True
        Next
        cV4_データ_売掛入金.Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(m全データ, "")
        Reload一覧()
    End Sub

    ''' <summary>A payment of the chosen resident: the amount and day under the resident's payment method.</summary>
    Private Sub btn入金_Click(sender As Object, e As EventArgs)
        Dim k As String = Get選択済みキー情報()
        If "" = k Then
            MsgBox("利用者を選択してください。")
            Return
        End If
        Dim d As cV4_データ_売掛入金 = 一覧データリスト(fc.ToInt(k, False)).売掛入金管理_データ
        Dim 金額 As Integer = fc.ToInt(クライアントForm.txt入金額.Text, True)
        Select Case d._p支払い方法
            Case cV4_データ_売掛入金.en支払い方法.口座自動引落 : d.自動引落し_回収済み金額 = 金額
            Case cV4_データ_売掛入金.en支払い方法.指定口座振込 : d.口座振込み_回収済み金額 = 金額
            Case cV4_データ_売掛入金.en支払い方法.現金集金 : d.現金集金_回収済み金額 = 金額
            Case Else : d.その他_回収済み金額 = 金額
        End Select
        d.Set支払い方法_回収日(クライアントForm.dt入金日._My日付)
        d.Is更新あり = True
        cV4_データ_売掛入金.Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(m全データ, "")
        Reload一覧()
    End Sub

    ''' <summary>The month's 口座自動引落 receivables not yet cleared, checked, written where the file dialog says (the
    ''' 自社's file name offered, debited on its 振替日 of the month after or the one after that), then 振替依頼情報出力済み.</summary>
    Private Sub btn口座振替依頼_Click(sender As Object, e As EventArgs)
        Dim jj As cデータ_登録_自社情報 = mCashManager.mJisyaJoho
        If Not cV4_データ_売掛入金.Check自社_自動引落し情報(jj) Then Return
        Dim 依頼 As New List(Of cV4_データ_売掛入金)
        For Each d As cV4_データ_売掛入金 In 一覧データリスト.Select(Function(x) x.売掛入金管理_データ)
            If d._p支払い方法 <> cV4_データ_売掛入金.en支払い方法.口座自動引落 OrElse d._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報消し込み済み Then Continue For
            If Not d.Check利用者_自動引落し情報(jj) Then
                MsgBox(d.氏名 & " さんの自動引落し情報に誤りがあります。" & vbCr & cV4_データ_売掛入金.エラー詳細_利用者_自動引落し情報)
                Return
            End If
            依頼.Add(d)
        Next
        If 0 = 依頼.Count Then
            MsgBox("口座自動引落の請求がありません。")
            Return
        End If
        Dim 月 As Date = fc.d日付関係.西暦YM_Int2Date月初(対象年月).AddMonths(1 + fc.ToInt(jj.振替月_区分, False)) ' 0.翌月 / 1.翌々月
        Dim 振替年月日 As New Date(月.Year, 月.Month, Math.Min(jj.振替日, Date.DaysInMonth(月.Year, 月.Month)))
        Using dlg As New SaveFileDialog With {.FileName = If("" = jj.引落しファイル名 & "", c集金代行業者_0基本._CreateInstance(jj, 対象年月, 振替年月日, True)._pデフォルト_口座振替出力用Textのファイル名, jj.引落しファイル名)}
            If DialogResult.OK <> dlg.ShowDialog() OrElse Not cV4_データ_売掛入金.Write口座振替用テキストデータ(依頼, 振替年月日, dlg.FileName) Then Return
        End Using
        依頼.ForEach(Sub(d) d._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み)
        依頼.ForEach(Sub(d) d.Is更新あり = True)
        cV4_データ_売掛入金.Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(m全データ, "")
        Reload一覧()
    End Sub

    ''' <summary>The bank's result file of the month, picked in the file dialog, checked, then its rows cleared and saved.</summary>
    Private Sub btn振替結果の消込み_Click(sender As Object, e As EventArgs)
        If Not cV4_データ_売掛入金.Check自社_自動引落し情報(mCashManager.mJisyaJoho) Then Return
        Dim 業者 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 対象年月, Nothing, False)
        Dim 結果 As List(Of cV4_データ_売掛入金) = Nothing, 中止 As Boolean
        Using dlg As New OpenFileDialog With {.Filter = "振替結果 (" & 業者._pデフォルト_消込み用Textのファイル名 & ")|" & 業者._pデフォルト_消込み用Textのファイル名}
            If DialogResult.OK <> dlg.ShowDialog() Then Return
            If Not cV4_データ_売掛入金.f_Verify自動引落し_振替結果消込用Textファイル(業者, IO.File.ReadAllLines(dlg.FileName, Text.Encoding.GetEncoding("shift_jis")), True).isチェックOK Then Return
            If cV4_データ_売掛入金.Read口座振替消し込み用テキストデータ(対象年月, 一覧データリスト.Select(Function(x) x.売掛入金管理_データ).ToList, dlg.FileName, 結果, 中止) Then
                MsgBox(結果.Count & " 名分の振替結果を消し込みました")
            End If
        End Using
        Reload一覧()
    End Sub

#Region "一覧印刷・年額レポート"
    Private m印刷タイプ As String

    ''' <summary>The payment methods the print dialogs offer: all, or one by its name (as the prints compare it).</summary>
    Private Shared Function 支払い方法_リスト() As List(Of cComboData)
        Dim l As New List(Of cComboData) From {New cComboData("全て", "")}
        For Each s As String In [Enum].GetNames(GetType(cV4_データ_売掛入金.en支払い方法))
            l.Add(New cComboData(s, s))
        Next
        Return l
    End Function

    Private Sub btn一覧印刷_Click(sender As Object, e As EventArgs)
        cDlg印刷_売掛入金管理一覧.支払い方法_リスト = 支払い方法_リスト()
        ' The months offered are built around the last end month chosen: till one is, the sheet's month.
        If cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_終了 = Nothing Then cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_終了 = fc.d日付関係.西暦YM_Int2Date月初(対象年月)
        m印刷タイプ = "売掛入金管理一覧表"
        Run.Show利用者一覧リスト付き_ダイアログ(New cDlg印刷_売掛入金管理一覧, True, False)
    End Sub

    Private Sub btn年額レポート_Click(sender As Object, e As EventArgs)
        cDlg印刷_売掛入金管理_年額レポート.支払い方法_リスト = 支払い方法_リスト()
        m印刷タイプ = "売掛入金管理年額レポート"
        Run.Show利用者一覧リスト付き_ダイアログ(New cDlg印刷_売掛入金管理_年額レポート, True, False)
    End Sub

    ''' <summary>
    ''' Every resident's row as the prints read it: the resident and the chosen month's receivable (a new one under the
    ''' resident's payment method where none is), of the payment method given ("" all).
    ''' </summary>
    Private Function 全利用者_一覧リスト(i支払い方法 As String) As List(Of c一覧表示_データクラス)
        Dim l As New List(Of c一覧表示_データクラス)
        For Each cr As cCashRiyosya In mCashManager.mRiyosya
            If cr Is Nothing Then Continue For
            Dim d As cV4_データ_売掛入金 = m全データ.FirstOrDefault(Function(x) x.FK_利用者 = cr.PK_Key AndAlso x.対象年月 = 対象年月)
            If d Is Nothing Then
                d = New cV4_データ_売掛入金
                d.Set初期設定(cr, "", "", 対象年月, Nothing)
            End If
            If "" <> i支払い方法 AndAlso d._p支払い方法.ToString <> i支払い方法 Then Continue For
            Dim ld As New c一覧表示_データクラス With {.売掛入金管理_データ = d}
            データセット_キャッシュ利用者(cr, ld)
            l.Add(ld)
        Next
        Return l
    End Function

    ''' <summary>After a print dialog's プレビュー: its pages built from every receivable and shown in the preview.</summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値._Still処理中 Then Return
        Using New cWaitカーソル(クライアントForm, True)
            If m印刷タイプ = "売掛入金管理一覧表" Then
                cV4_データ_売掛入金.PrintMain売掛入金管理一覧_印刷処理(m全データ, 全利用者_一覧リスト(""), cDlg印刷_売掛入金管理一覧.選択済み利用者Key,
                    fc.d日付関係.西暦YM_Int(cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_開始), fc.d日付関係.西暦YM_Int(cDlg印刷_売掛入金管理一覧.選択済み対象年月_1日_終了),
                    cDlg印刷_売掛入金管理一覧.選択済み支払い方法, PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷, Not PropIni.PrintOption売掛入金管理印刷_一覧表で0円は印刷する)
            Else
                Dim タイプ As Integer = Array.IndexOf({"事業所全体", "全利用者", "指定利用者"}, cDlg印刷_売掛入金管理_年額レポート.選択済みオプション_事業所全体_全利用者_指定利用者)
                cV4_データ_売掛入金.PrintMain売掛入金管理年額レポート_印刷処理(タイプ, m全データ, 全利用者_一覧リスト(cDlg印刷_売掛入金管理_年額レポート.選択済み支払い方法),
                    cDlg印刷_売掛入金管理_年額レポート.選択済み対象年月1日, cDlg印刷_売掛入金管理_年額レポート.選択済み利用者Key)
            End If
        End Using
        With New c印刷プレビュー(If(m印刷タイプ = "売掛入金管理一覧表", en.印刷_方向.横, en.印刷_方向.縦), m印刷タイプ) ' the yearly report's page is 1790 wide and fills an A4's height
            .Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        End With
    End Sub
#End Region
End Class

''' <summary>The receivables sheet: the month, the list, the invoices' import, a payment's amount and day, the auto-debit files.</summary>
Public Class fV4_請求_売掛入金管理
    Inherits Form
    Friend cmb対象年月 As New ComboBox With {.Location = New Point(8, 8), .Width = 140, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend btn請求額の取込み As New Button With {.Text = "請求額の取込み", .Location = New Point(160, 7), .Width = 130}
    Friend lbl表示件数 As New Label With {.Location = New Point(300, 12), .AutoSize = True}
    Friend My一覧SelectList1 As New My一覧SelectList With {.Location = New Point(8, 40), .Size = New Size(990, 520)}
    Friend lbl入金額 As New Label With {.Text = "入金額", .Location = New Point(8, 574), .AutoSize = True}
    Friend txt入金額 As New TextBox With {.Location = New Point(56, 570), .Width = 100}
    Friend lbl入金日 As New Label With {.Text = "入金日", .Location = New Point(168, 574), .AutoSize = True}
    Friend dt入金日 As New MyDate With {.Location = New Point(216, 570), .Width = 140, ._My日付 = fc.d日付関係.当日(True)}
    Friend btn入金 As New Button With {.Text = "入金", .Location = New Point(366, 569), .Width = 100}
    Friend btn口座振替依頼 As New Button With {.Text = "口座振替依頼", .Location = New Point(600, 569), .Width = 130, .Height = 25}
    Friend btn振替結果の消込み As New Button With {.Text = "振替結果の消込み", .Location = New Point(740, 569), .Width = 150, .Height = 25}
    Friend btn一覧印刷 As New Button With {.Text = "一覧印刷", .Location = New Point(640, 7), .Width = 110}
    Friend btn年額レポート As New Button With {.Text = "年額レポート", .Location = New Point(760, 7), .Width = 110}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        Controls.AddRange(New Control() {cmb対象年月, btn請求額の取込み, lbl表示件数, My一覧SelectList1, lbl入金額, txt入金額, lbl入金日, dt入金日, btn入金, btn口座振替依頼, btn振替結果の消込み, btn一覧印刷, btn年額レポート})
    End Sub
End Class
