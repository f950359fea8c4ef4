''' <summary>
''' A dialog that runs a yearly sales aggregation or reuses the previous run, then opens the print
''' dialog d年次報告資料印刷 with the period and run time. The three pre* fields hold the last period and
''' run time. Load fills them from K_管理情報 through GetKanriJoho. A new run overwrites them and writes
''' them back through SetKanriJoho. Is処理中 stops a second click from starting another aggregation
''' while one is running.
''' </summary>
Public Class d年次報告集計処理

    '200915 ---
    Private preKikanFrom As Date = New Date
    Private preKikanTo As Date = New Date
    Private preShukeibi As Date = New Date
    Private Is処理中 As Boolean = False
    '------------- -

    '200915 管理情報マスタを取得する処理を追加
    Private Sub GetKanriJoho()
        With fc.AdoObj_Seq
            '条件が固定なので、合わせてWHERE句もセット
            '200924 ---
            .GetRs(String.Format("Select [年次報告集計_集計開始日], [年次報告集計_集計終了日], [年次報告集計_集計日] From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))

            ' With no row, the three dates keep their initial New Date values, so Load treats that
            ' as no previous run.
            If .EOF Then
                'データがなかった場合
            Else
                preKikanFrom = .GetDate("年次報告集計_集計開始日")
                preKikanTo = .GetDate("年次報告集計_集計終了日")
                preShukeibi = .GetDate("年次報告集計_集計日")
            End If
        End With
        '----------- -
    End Sub

    '200915 処理終了時に管理情報マスタに処理した情報を保存する処理を追加
    Private Sub SetKanriJoho()
        ' The update opens the K_管理情報 rows whose [レコード削除情報] is null and writes the three dates
        ' before Update.
        With fc.AdoObj_Upd
            '200924 ---
            .GetRs_Update("K_管理情報", "[レコード削除情報] Is Null")
            .SetDate("年次報告集計_集計開始日", preKikanFrom)
            .SetDate("年次報告集計_集計終了日", preKikanTo)
            .SetDate("年次報告集計_集計日", preShukeibi)
            .Update()
        End With
        '--------------- -
    End Sub

    Private Sub d年次報告集計処理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '200915 ---
        GetKanriJoho()
        ' With no stored run date there is nothing to reuse, so the reuse option is disabled and
        ' the calculate option is checked below.
        If mAdo.isNullDate(preShukeibi) Then
            GrpShori.Text = "前回の年次集計計算情報はありません。"
            LblLast.Visible = False
            RbtnSaiRiyo.Enabled = False
        Else
            GrpShori.Text = "前回の年次集計計算情報があります。"
            LblLast.Visible = True
            LblLast.Text = String.Format("{0}～{1}　集計日時：{2}",
                                          fc.d日付関係.和暦YM(preKikanFrom, False),
                                          fc.d日付関係.和暦YM(preKikanTo, False),
                                          fc.d日付関係.和暦YMDHM(preShukeibi))
            RbtnSaiRiyo.Enabled = True
        End If
        RbtnKeisan.Checked = True

        Is処理中 = False

        Dim 開始日 As Date                                      '一番新しい年度の日付を格納
        Dim 終了日 As Date = New Date(2018, 4, 1)               '令和を追加した

        ' The fiscal year starts in April, so January to March belong to the year that began the
        ' previous April. A February date yields April 1 of the previous calendar year.
        If Today.Month >= 1 AndAlso Today.Month <= 3 Then
            開始日 = (Today.Year - 1).ToString & "/04/01"
        Else
            開始日 = Today.Year.ToString & "/04/01"
        End If

        CmbNendo.Items.Clear()
        CmbNendo.Items.Add(New FCLib.cComboData("（指定なし）", Nothing))
        ' The loop steps back one year at a time and includes 終了日 itself, because it stops only
        ' once 開始日 is earlier than it.
        Do Until 開始日 < 終了日
            ' Each item's key is the April 1 date as a string, which OK_Button_Click later reads
            ' back as the start month.
            CmbNendo.Items.Add(New FCLib.cComboData(fc.d日付関係.和暦Y(開始日, False).Replace("平成31年", "令和元年") & "度", 開始日.ToString))
            開始日 = DateAdd(DateInterval.Year, -1, 開始日)
        Loop

        m利用者リスト.利用者リスト_make基準年月コンボ(CmbKijunbi, Today, False)
        ' Index 0 of every combo is the "（指定なし）" sentinel, so the checks in OK_Button_Click reject
        ' any index of zero or less.
        CmbKijunbi.Items.Insert(0, New FCLib.cComboData("（指定なし）", Nothing))
        CmbKikan.Items.Clear()
        CmbKikan.Items.Add(New FCLib.cComboData("（指定なし）", Nothing))
        For I As Integer = 1 To 12
            CmbKikan.Items.Add(New FCLib.cComboData(I.ToString & "ヶ月", I.ToString))
        Next I

        If CmbNendo.Items.Count > 0 Then CmbNendo.SelectedIndex = 0
        If CmbKijunbi.Items.Count > 0 Then CmbKijunbi.SelectedIndex = 0
        If CmbKikan.Items.Count > 0 Then CmbKikan.SelectedIndex = 0
        '------------ -
    End Sub

    Private Sub RbtnSaiRiyo_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnSaiRiyo.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so each handler acts only when
        ' its own button becomes checked.
        If RbtnSaiRiyo.Checked Then
            GrpKikan.Enabled = False
        End If
    End Sub

    Private Sub RbtnKeisan_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnKeisan.CheckedChanged
        If RbtnKeisan.Checked Then
            GrpKikan.Enabled = True
        End If
    End Sub

    Private Sub RbtnNendo_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnNendo.CheckedChanged
        If RbtnNendo.Checked Then
            CmbNendo.Enabled = True
            CmbKijunbi.Enabled = False
            CmbKikan.Enabled = False
            ' Switching to fiscal-year mode resets the month and length combos to the sentinel.
            ' Otherwise stale choices would remain there.
            If CmbKijunbi.Items.Count > 0 Then CmbKijunbi.SelectedIndex = 0
            If CmbKikan.Items.Count > 0 Then CmbKikan.SelectedIndex = 0
        End If
    End Sub

    Private Sub RbtnKikan_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnKikan.CheckedChanged
        If RbtnKikan.Checked Then
            CmbNendo.Enabled = False
            CmbKijunbi.Enabled = True
            CmbKikan.Enabled = True
            If CmbNendo.Items.Count > 0 Then CmbNendo.SelectedIndex = 0
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        '200915 ---
        Dim fm As d年次報告資料印刷

        ' This ignores a click that arrives while an aggregation is still running.
        If Is処理中 Then Exit Sub
        If RbtnSaiRiyo.Checked Then
            ' Reuse skips validation and saving, and the print dialog receives the period and time
            ' loaded at startup.
            Call c売上データ集計.Get売上データ()
        Else
            Dim 集計期間 As Integer
            Dim 開始年月 As Date

            If RbtnNendo.Checked Then
                If CmbNendo.SelectedIndex <= 0 Then
                    MessageBox.Show("対象期間の年度を選択してください。")
                    Exit Sub
                End If
                開始年月 = CType(CmbNendo.SelectedItem, FCLib.cComboData).内部キー
                集計期間 = 12
            Else
                If CmbKijunbi.SelectedIndex <= 0 Then
                    MessageBox.Show("対象期間の基準月を選択してください。")
                    Exit Sub
                End If
                If CmbKikan.SelectedIndex <= 0 Then
                    MessageBox.Show("対象期間の期間を選択してください。")
                    Exit Sub
                End If
                開始年月 = CType(CmbKijunbi.SelectedItem, FCLib.cComboData).内部キー
                集計期間 = CType(CmbKikan.SelectedItem, FCLib.cComboData).内部キー
            End If
            '---------------------------- -
            Is処理中 = True
            ' If the aggregation fails, the flag is cleared and nothing is saved, so the previous
            ' run info stays intact.
            If Not c売上データ集計.売上データ集計(開始年月, 集計期間, True, True) Then
                Is処理中 = False
                Exit Sub
            End If

            preKikanFrom = 開始年月
            ' The end date is the start plus the period in months, minus one day. A start of April
            ' 1 with 12 months gives the next April 1, minus a day, which is March 31.
            preKikanTo = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 集計期間, 開始年月))

            ' The run time is saved together with the period, so the next Load can offer reuse of
            ' this run.
            preShukeibi = Now
            SetKanriJoho()
            GrpShori.Text = "前回の年次集計計算情報があります。"
            LblLast.Visible = True
            LblLast.Text = String.Format("{0}～{1} 集計日：{2}",
                                          fc.d日付関係.和暦YM(preKikanFrom, False),
                                          fc.d日付関係.和暦YM(preKikanTo, False),
                                          fc.d日付関係.和暦YMD(preShukeibi, False))
            '--------------- -

            RbtnSaiRiyo.Enabled = True
        End If
        Is処理中 = False
        fm = New d年次報告資料印刷
        fm.SetParentForm(Me)
        fm.SetPrintParameter(preKikanFrom, preKikanTo, preShukeibi)
        ' Cancelling the print dialog also closes this form. Any other result returns to it.
        If fm.ShowDialog() = DialogResult.Cancel Then
            Me.Close()
        End If
    End Sub

End Class
