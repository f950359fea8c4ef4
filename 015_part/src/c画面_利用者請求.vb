Imports FCLib

''' <summary>
''' 請求 → 利用者請求: the residents' invoices of a month (the month's residents with results), calculated by
''' c印刷_利用者請求書 over the office's service types, then printed (請求書, 領収書 and their copies) to the preview,
''' listed (c印刷_利用者請求_一覧表) to the preview, or written as CSV (利用者請求個別CSVCreator).
''' The chosen month is the one the TMS upload reads (Selected利用者請求_対象年月日). The invoice's choices are shown when
''' the sheet opens and handed to c印刷_利用者請求書 before 印刷 and CSV, each kept where the print reads it: the dates and
''' 医療費控除 flags in its shared choices, the debit-date wording and the issuer block in M_登録情報_自社 (stored before
''' the print), the receipt-date and window-envelope options in firstCare.ini.
''' </summary>
Public Class c画面_利用者請求
    Inherits c画面_簡易(Of f画面_利用者請求)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        With クライアントForm
            Dim 当月 As Date = fc.d日付関係.月初(fc.d日付関係.当日())
            For i As Integer = 0 To 12
                Dim d As Date = 当月.AddMonths(-i)
                .cmb請求対象年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(d, False), fc.d日付関係.西暦YM_Int(d)))
            Next
            ' The month chosen before, else last month (whose services are over).
            Dim 選択 As Integer = If(mAdo.isNullDate(mFirstCare_共通情報.Selected利用者請求_対象年月日), 1, 0)
            If 選択 = 0 Then
                選択 = Math.Max(0, .cmb請求対象年月.Items.Cast(Of cComboData).ToList.FindIndex(Function(c) c.内部キー & "" = CStr(fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected利用者請求_対象年月日))))
            End If
            .cmb請求対象年月.SelectedIndex = 選択
            AddHandler .cmb請求対象年月.SelectedIndexChanged, Sub() mFirstCare_共通情報.Selected利用者請求_対象年月日 = 対象年月の月初()
            mFirstCare_共通情報.Selected利用者請求_対象年月日 = 対象年月の月初()
            AddHandler .btn請求計算.Click, AddressOf btn請求計算_Click
            AddHandler .btn印刷.Click, AddressOf btn印刷_Click
            AddHandler .btn請求一覧印刷.Click, AddressOf btn請求一覧印刷_Click
            AddHandler .btnCSV.Click, AddressOf btnCSV_Click
            .date請求日._My日付 = If(mAdo.isNullDate(c印刷_利用者請求書.請求日), fc.d日付関係.当日(True), c印刷_利用者請求書.請求日)
            .date領収日._My日付 = c印刷_利用者請求書.領収日
            .chk領収日を印字する.Checked = PropIni_.印刷オプション_利用者請求_領収日を印字する <> "0"
            .chk領収日空欄元号印字.Checked = c印刷_利用者請求書.領収日空欄元号印字
            .date引落日._My日付 = c印刷_利用者請求書.引き落とし日
            .chk医療費控除の金額を印刷する.Checked = c印刷_利用者請求書.Is印刷_医療費控除_金額
            .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked = c印刷_利用者請求書.Is印刷_医療費控除_文言印刷
            .chk窓付き封筒対応.Checked = PropIni_.印刷オプション_利用者請求_窓付き封筒対応
            Dim 自社 As cデータ_登録_自社情報 = mCashManager.Get自社情報()
            Dim 前 As String = "", 後 As String = "", is印字 As Boolean
            自社.Get利用者請求_口座引き落とし日関連(前, 後, is印字)
            .chk引き落とし日印字.Checked = is印字 : .txt引き落とし日文言１.Text = 前 : .txt引き落とし日文言２.Text = 後
            Dim 番号 As String = "", 名称 As String = "", 郵便番号 As String = "", 都道府県 As String = "", 市区町村 As String = "", 住所1 As String = "", 住所2 As String = "", 電話番号 As String = ""
            自社.Get請求書用_名称や住所など(番号, 名称, 郵便番号, 都道府県, 市区町村, 住所1, 住所2, 電話番号, m施設長氏名)
            .txt名称.Text = 名称 : .my郵便番号.s_Disp値_警告メッセージ抑制あり(郵便番号)
            .hist都道府県._Myデータ取得または設定 = 都道府県 : .hist市区町村._Myデータ取得または設定 = 市区町村
            .txt住所1.Text = 住所1 : .txt住所2.Text = 住所2 : .My電話番号._My電話番号 = 電話番号
            .txt請求書_備考.Text = 自社.請求_請求書備考 : .txt領収書_備考.Text = 自社.請求_領収書備考
        End With
    End Sub

    ' The director's name, stored with the issuer block: the sheet has no box for it and hands the stored one back.
    Private m施設長氏名 As String = ""

    ''' <summary>The print's shared choices and its two options from the sheet, as 印刷 and CSV read them.</summary>
    Private Sub Set印刷の選択()
        With クライアントForm
            c印刷_利用者請求書.Is印刷_請求書 = .chk請求書.Checked
            c印刷_利用者請求書.Is印刷_請求書控 = .chk請求書_控.Checked
            c印刷_利用者請求書.Is印刷_領収書 = .chk領収書.Checked
            c印刷_利用者請求書.Is印刷_領収書控 = .chk領収書_控.Checked
            c印刷_利用者請求書.請求日 = .date請求日._My日付
            c印刷_利用者請求書.領収日 = .date領収日._My日付
            PropIni_.印刷オプション_利用者請求_領収日を印字する = If(.chk領収日を印字する.Checked, "1", "0")
            c印刷_利用者請求書.領収日空欄元号印字 = .chk領収日空欄元号印字.Checked
            c印刷_利用者請求書.Is印刷_引き落とし日 = .chk引き落とし日印字.Checked
            c印刷_利用者請求書.引き落とし日文言_前 = .txt引き落とし日文言１.Text
            c印刷_利用者請求書.引き落とし日 = .date引落日._My日付
            c印刷_利用者請求書.引き落とし日文言_後 = .txt引き落とし日文言２.Text
            c印刷_利用者請求書.Is印刷_医療費控除_金額 = .chk医療費控除の金額を印刷する.Checked
            c印刷_利用者請求書.Is印刷_医療費控除_文言印刷 = .chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked
            PropIni_.印刷オプション_利用者請求_窓付き封筒対応 = .chk窓付き封筒対応.Checked
        End With
    End Sub

    Private Function 対象年月の月初() As Date
        Return fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー & "", False))
    End Function

    ''' <summary>The invoice calculation of the month's residents with results; the print, list and CSV buttons follow it.</summary>
    Private Sub btn請求計算_Click(sender As Object, e As EventArgs)
        Dim 対象年月 As Integer = fc.d日付関係.西暦YM_Int(対象年月の月初())
        Dim 利用者リスト As New List(Of cデータ_請求手順_利用者別)
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs("Select Distinct [FK_利用者] From [T_実績管理_月間個人実績_月単位] Where [対象年月] = @p0 And [レコード削除情報] Is Null", 対象年月)
        Do Until ado.EOF
            利用者リスト.Add(New cデータ_請求手順_利用者別 With {.FK_利用者 = ado.GetString("FK_利用者")})
            ado.MoveNext()
        Loop
        クライアントForm.btn印刷.Enabled = False
        クライアントForm.btn請求一覧印刷.Enabled = False
        クライアントForm.btnCSV.Enabled = False
        If 0 = 利用者リスト.Count Then
            MsgBox("請求する利用者がいません。")
            Return
        End If
        Dim サービス種類 As New Dictionary(Of String, Boolean)
        For Each s As String In mCashManager.mServiceSyuruiCodeWithHokengai
            サービス種類(s) = True
        Next
        Dim calc As New c印刷_利用者請求書
        calc.Exec利用者請求書印刷_請求計算(対象年月, c画面_国保連or包括.Remake請求JOB_利用者請求データ(対象年月, 利用者リスト.ToArray), サービス種類, True, False)
        If Not c印刷_利用者請求書.Is処理完了 Then Return
        Dim n As Integer = If(c印刷_利用者請求書.請求書データ_リスト, New List(Of cデータ_請求_利用者請求書)).Count
        クライアントForm.btn印刷.Enabled = 0 < n
        クライアントForm.btn請求一覧印刷.Enabled = 0 < n
        クライアントForm.btnCSV.Enabled = 0 < n
        MsgBox("請求計算が終了しました。 (" & n & " 名)")
    End Sub

    ''' <summary>The invoices calculated, as the boxes and the sheet's choices ask, to the print preview; the debit-date
    ''' wording and the issuer block are stored first.</summary>
    Private Sub btn印刷_Click(sender As Object, e As EventArgs)
        Set印刷の選択()
        With クライアントForm
            Dim 自社 As cデータ_登録_自社情報 = mCashManager.Get自社情報()
            自社.Set利用者請求_口座引き落とし日関連(.txt引き落とし日文言１.Text, .txt引き落とし日文言２.Text, .chk引き落とし日印字.Checked)
            自社.Set請求書用_名称や住所など(.txt名称.Text, .my郵便番号._My郵便番号, .hist都道府県._Myデータ取得または設定, .hist市区町村._Myデータ取得または設定,
                                      .txt住所1.Text, .txt住所2.Text, .My電話番号._My電話番号, .txt請求書_備考.Text, .txt領収書_備考.Text, m施設長氏名)
        End With
        Dim pv As New c印刷プレビュー(en.印刷_方向.縦, "利用者請求書")
        Dim calc As New c印刷_利用者請求書
        calc.Exec利用者請求書印刷_印刷処理()
        If c印刷_利用者請求書.Is処理完了 Then pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub

    ''' <summary>The list of the invoices calculated (each resident's amounts and the total) to the print preview.</summary>
    Private Sub btn請求一覧印刷_Click(sender As Object, e As EventArgs)
        Dim pv As New c印刷プレビュー(en.印刷_方向.縦, "利用者請求一覧表")
        Call New c印刷_利用者請求_一覧表().Exec利用者請求一覧表_印刷(fc.d日付関係.西暦YM_Int(cデータ_請求_利用者請求書.請求対象年月), c印刷_利用者請求書.請求書データ_リスト, c印刷_利用者請求書.請求計算結果_利用者リスト)
        pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub

    ''' <summary>The invoices calculated as CSV, to the file the save dialog names; their 請求日 is the sheet's, as the print's.</summary>
    Private Sub btnCSV_Click(sender As Object, e As EventArgs)
        Set印刷の選択()
        Call New 利用者請求個別CSVCreator().exec()
    End Sub
End Class

''' <summary>The invoice sheet: the month, the calculation, the kinds of sheet to print and the print, list and CSV buttons;
''' below them the invoice's choices (left) and its issuer block (right), each input captioned as its name reads.</summary>
Public Class f画面_利用者請求
    Inherits Form
    Friend cmb請求対象年月 As New ComboBox With {.Location = New Point(12, 12), .Width = 140, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend btn請求計算 As New Button With {.Text = "請求計算", .Location = New Point(164, 11), .Width = 100}
    Friend chk請求書 As New CheckBox With {.Text = "請求書", .Location = New Point(12, 48), .AutoSize = True, .Checked = True}
    Friend chk請求書_控 As New CheckBox With {.Text = "請求書(控)", .Location = New Point(100, 48), .AutoSize = True}
    Friend chk領収書 As New CheckBox With {.Text = "領収書", .Location = New Point(200, 48), .AutoSize = True}
    Friend chk領収書_控 As New CheckBox With {.Text = "領収書(控)", .Location = New Point(288, 48), .AutoSize = True}
    Friend btn印刷 As New Button With {.Text = "印刷", .Location = New Point(12, 80), .Width = 100, .Enabled = False}
    Friend btn請求一覧印刷 As New Button With {.Text = "請求一覧印刷", .Location = New Point(124, 80), .Width = 100, .Enabled = False}
    Friend btnCSV As New Button With {.Text = "CSV", .Location = New Point(236, 80), .Width = 100, .Enabled = False}
    Friend date請求日 As New MyDate With {.Width = 140}
    Friend date領収日 As New MyDate With {.Width = 140}
    Friend chk領収日を印字する As New CheckBox With {.Text = "領収日を印字する", .AutoSize = True}
    Friend chk領収日空欄元号印字 As New CheckBox With {.Text = "領収日空欄元号印字", .AutoSize = True}
    Friend chk引き落とし日印字 As New CheckBox With {.Text = "引き落とし日印字", .AutoSize = True}
    Friend txt引き落とし日文言１ As New TextBox With {.Width = 330}
    Friend date引落日 As New MyDate With {.Width = 140}
    Friend txt引き落とし日文言２ As New TextBox With {.Width = 330}
    Friend chk医療費控除の金額を印刷する As New CheckBox With {.Text = "医療費控除の金額を印刷する", .AutoSize = True}
    Friend chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言 As New CheckBox With {.Text = "医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります 文言", .AutoSize = True}
    Friend chk窓付き封筒対応 As New CheckBox With {.Text = "窓付き封筒対応", .AutoSize = True}
    Friend txt名称 As New TextBox With {.Width = 340}
    Friend my郵便番号 As New cMy郵便番号 With {.Width = 90}
    Friend hist都道府県 As New MyHistoryCombo With {.Width = 160}
    Friend hist市区町村 As New MyHistoryCombo With {.Width = 200}
    Friend txt住所1 As New TextBox With {.Width = 340}
    Friend txt住所2 As New TextBox With {.Width = 340}
    Friend My電話番号 As New MyTel With {.Width = 160}
    Friend radio請求書_備考 As New RadioButton With {.Text = "請求書 備考", .AutoSize = True, .Checked = True}
    Friend radio領収書_備考 As New RadioButton With {.Text = "領収書 備考", .AutoSize = True}
    Friend txt請求書_備考 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Size = New Size(340, 150)}
    Friend txt領収書_備考 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Size = New Size(340, 150), .Visible = False}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ClientSize = New Size(1020, 667)
        Controls.AddRange(New Control() {cmb請求対象年月, btn請求計算, chk請求書, chk請求書_控, chk領収書, chk領収書_控, btn印刷, btn請求一覧印刷, btnCSV})
        配置(12, ("請求日", date請求日), ("領収日", date領収日), ("", chk領収日を印字する), ("", chk領収日空欄元号印字), ("", chk引き落とし日印字),
             ("引き落とし日文言１", txt引き落とし日文言１), ("引落日", date引落日), ("引き落とし日文言２", txt引き落とし日文言２),
             ("", chk医療費控除の金額を印刷する), ("", chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言), ("", chk窓付き封筒対応))
        Dim y As Integer = 配置(520, ("名称", txt名称), ("郵便番号", my郵便番号), ("都道府県", hist都道府県), ("市区町村", hist市区町村),
                              ("住所1", txt住所1), ("住所2", txt住所2), ("電話番号", My電話番号), ("備考", radio請求書_備考))
        radio領収書_備考.Location = New Point(770, y - 30)
        txt請求書_備考.Location = New Point(650, y) : txt領収書_備考.Location = txt請求書_備考.Location
        Controls.AddRange(New Control() {radio領収書_備考, txt請求書_備考, txt領収書_備考})
        ' The two remarks share one place: the radio button picked shows its own.
        AddHandler radio請求書_備考.CheckedChanged, Sub()
                                                     txt請求書_備考.Visible = radio請求書_備考.Checked
                                                     txt領収書_備考.Visible = Not radio請求書_備考.Checked
                                                 End Sub
    End Sub

    ' Rows from y 124 at x, each input beside its caption (130 to its right) or, a box or button with none, at x; the y below the last row.
    Private Function 配置(x As Integer, ParamArray rows As (Caption As String, Input As Control)()) As Integer
        Dim y As Integer = 124
        For Each r In rows
            If r.Caption <> "" Then Controls.Add(New Label With {.Text = r.Caption, .Location = New Point(x, y + 3), .AutoSize = True})
            r.Input.Location = New Point(If(r.Caption = "", x, x + 130), y)
            Controls.Add(r.Input)
            y += 30
        Next
        Return y
    End Function
End Class
