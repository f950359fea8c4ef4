Imports FCLib

''' <summary>
''' 請求 → 利用者請求: the residents' invoices of a month (the month's residents with results), calculated by
''' c印刷_利用者請求書 over the office's service types, then printed (請求書, 領収書 and their copies) to the preview,
''' listed (c印刷_利用者請求_一覧表) to the preview, or written as CSV (利用者請求個別CSVCreator).
''' The chosen month is the one the TMS upload reads (Selected利用者請求_対象年月日).
''' </summary>
Public Class c画面_利用者請求
    Inherits c画面_簡易(Of f画面_利用者請求)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        With クライアントForm
            Dim 当月 As Date = fc.d日付関係.月初(fc.d日付関係.当日())
            For i As Integer = 0 To 12
                Dim d As Date = 当月.AddMonths(-i)
                .cmb対象年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(d, False), fc.d日付関係.西暦YM_Int(d)))
            Next
            ' The month chosen before, else last month (whose services are over).
            Dim 選択 As Integer = If(mAdo.isNullDate(mFirstCare_共通情報.Selected利用者請求_対象年月日), 1, 0)
            If 選択 = 0 Then
                選択 = Math.Max(0, .cmb対象年月.Items.Cast(Of cComboData).ToList.FindIndex(Function(c) c.内部キー & "" = CStr(fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected利用者請求_対象年月日))))
            End If
            .cmb対象年月.SelectedIndex = 選択
            AddHandler .cmb対象年月.SelectedIndexChanged, Sub() mFirstCare_共通情報.Selected利用者請求_対象年月日 = 対象年月の月初()
            mFirstCare_共通情報.Selected利用者請求_対象年月日 = 対象年月の月初()
            AddHandler .btn請求計算.Click, AddressOf btn請求計算_Click
            AddHandler .btn印刷.Click, AddressOf btn印刷_Click
            AddHandler .btn請求一覧印刷.Click, AddressOf btn請求一覧印刷_Click
            AddHandler .btnCSV.Click, AddressOf btnCSV_Click
        End With
    End Sub

    Private Function 対象年月の月初() As Date
        Return fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(CType(クライアントForm.cmb対象年月.SelectedItem, cComboData).内部キー & "", False))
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

    ''' <summary>The invoices calculated, as the boxes ask, to the print preview.</summary>
    Private Sub btn印刷_Click(sender As Object, e As EventArgs)
        With クライアントForm
            c印刷_利用者請求書.Is印刷_請求書 = .chk請求書.Checked
            c印刷_利用者請求書.Is印刷_請求書控 = .chk請求書控.Checked
            c印刷_利用者請求書.Is印刷_領収書 = .chk領収書.Checked
            c印刷_利用者請求書.Is印刷_領収書控 = .chk領収書控.Checked
        End With
        c印刷_利用者請求書.請求日 = fc.d日付関係.当日()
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

    ''' <summary>The invoices calculated as CSV, to the file the save dialog names; their 請求日 is today's, as the print's.</summary>
    Private Sub btnCSV_Click(sender As Object, e As EventArgs)
        c印刷_利用者請求書.請求日 = fc.d日付関係.当日(True)
        Call New 利用者請求個別CSVCreator().exec()
    End Sub
End Class

''' <summary>The invoice sheet: the month, the calculation, the kinds of sheet to print and the print, list and CSV buttons.</summary>
Public Class f画面_利用者請求
    Inherits Form
    Friend cmb対象年月 As New ComboBox With {.Location = New Point(12, 12), .Width = 140, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend btn請求計算 As New Button With {.Text = "請求計算", .Location = New Point(164, 11), .Width = 100}
    Friend chk請求書 As New CheckBox With {.Text = "請求書", .Location = New Point(12, 48), .AutoSize = True, .Checked = True}
    Friend chk請求書控 As New CheckBox With {.Text = "請求書(控)", .Location = New Point(100, 48), .AutoSize = True}
    Friend chk領収書 As New CheckBox With {.Text = "領収書", .Location = New Point(200, 48), .AutoSize = True}
    Friend chk領収書控 As New CheckBox With {.Text = "領収書(控)", .Location = New Point(288, 48), .AutoSize = True}
    Friend btn印刷 As New Button With {.Text = "印刷", .Location = New Point(12, 80), .Width = 100, .Enabled = False}
    Friend btn請求一覧印刷 As New Button With {.Text = "請求一覧印刷", .Location = New Point(124, 80), .Width = 100, .Enabled = False}
    Friend btnCSV As New Button With {.Text = "CSV", .Location = New Point(236, 80), .Width = 100, .Enabled = False}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ClientSize = New Size(1020, 667)
        Controls.AddRange(New Control() {cmb対象年月, btn請求計算, chk請求書, chk請求書控, chk領収書, chk領収書控, btn印刷, btn請求一覧印刷, btnCSV})
    End Sub
End Class
