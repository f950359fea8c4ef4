Imports FCLib

''' <summary>
''' バイタル page 0 (一覧設定): the residents staying on the chosen day, each with the vitals set for them on this page
''' (cデータ_バイタル, 設定画面ID 一覧設定) at the chosen time. A row double-clicked opens dバイタル_一覧設定 to set them;
''' 保存 (the screen's confirmation) writes the rows set through cデータ_バイタル.Saveデータ, with the progress-record,
''' caution and mail entries the dialog asked for, and shows the day again.
''' </summary>
Public Class cV4_日常業務_バイタル_一覧設定
    Inherits c画面_簡易(Of fV4_日常業務_バイタル_一覧設定)

    Private Shared ReadOnly m設定画面ID As String = CStr(CInt(en.設定画面ID.一覧設定))
    ''' <summary>One row a resident of the day, in the order shown.</summary>
    Private mList As New List(Of cデータ_バイタル)
    Private m記録日時 As Date
    ''' <summary>The day and time last shown: the page opens on them again (at first: today's latest set on this page, else now).</summary>
    Private Shared m前回記録日時 As Date

    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        If m前回記録日時 = Nothing Then
            Dim 本日 As Date = fc.d日付関係.当日(False).Date
            Dim ado As New cAdo(False)
            ado.GetRs("Select Max([記録日時]) As [記録日時] From [T_日常業務_バイタル] Where [設定画面ID] = @p0 And [記録日時] >= @p1 And [記録日時] < @p2 And [レコード削除情報] Is Null", m設定画面ID, 本日, 本日.AddDays(1))
            m前回記録日時 = If(ado.EOF OrElse ado.GetString("記録日時") = "", fc.d日付関係.当日(False), ado.GetDate("記録日時"))
        End If
        With クライアントForm
            .date対象年月日._My日付 = m前回記録日時.Date
            .time記録時刻.Text = fc.d日付関係.時間HM(m前回記録日時)
            AddHandler .date対象年月日._MyTextChanged, AddressOf 記録日時_Changed
            AddHandler .time記録時刻._MyChange, AddressOf 記録日時_Changed
            AddHandler .dgv一覧.CellDoubleClick, AddressOf dgv一覧_CellDoubleClick
            AddHandler .btn利用者別設定.Click, Sub() Run.DispatchPage(Run.MajorNo, Run.MinorNo, en.画面PageNo_バイタル.利用者別設定画面)
        End With
        表示()
    End Sub

    ''' <summary>Another day or time (a whole HH:mm): the rows set are offered for saving first, as on leaving the sheet.</summary>
    Private Sub 記録日時_Changed(sender As Object, e As EventArgs)
        Dim t As String = クライアントForm.time記録時刻.Text
        If t.Length <> 5 OrElse Not IsDate(t) Then Return
        If IsUpdate Then Click_保存ボタン(Nothing, Nothing)
        表示()
    End Sub

    ''' <summary>The residents staying on the day (by their bookings), with what is saved for them at the time.</summary>
    Private Sub 表示()
        With クライアントForm
            m記録日時 = DateJp.CDate(fc.d日付関係.西暦YMD(.date対象年月日._My日付) & " " & .time記録時刻.Text)
            m前回記録日時 = m記録日時
            Dim 保存済 As List(Of cデータ_バイタル) = Nothing
            cデータ_バイタル.Loadデータ(保存済, m設定画面ID, m記録日時)
            mList = New List(Of cデータ_バイタル)
            Dim スケジュール As New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(m記録日時))
            For Each s In スケジュール.Get部屋情報と外泊情報リスト_全利用者分(m記録日時.Date)
                If Not mCashManager.Get利用者情報(s.FK_利用者).IsYuko Then Continue For
                Dim d = 保存済.FirstOrDefault(Function(x) x.FK_利用者 = s.FK_利用者)
                If d Is Nothing Then d = New cデータ_バイタル With {.FK_利用者 = s.FK_利用者}
                cデータ_バイタル.Add利用者(mList, d.更新キー, d.FK_利用者, m記録日時, m設定画面ID, d.体重, d.脈拍, d.呼吸, d.血圧_高, d.血圧_低, d.体温, d.酸素, d.コメント)
                cデータ_バイタル.Find利用者(mList, d.FK_利用者, m記録日時, m設定画面ID).職員コード = d.職員コード
            Next
            mList = mList.OrderBy(Function(x) x.本人_フリガナ).ThenBy(Function(x) x.FK_利用者).ToList
            .dgv一覧.Rows.Clear()
            For Each d In mList
                .dgv一覧.Rows(.dgv一覧.Rows.Add()).Tag = d
                行表示(.dgv一覧.Rows.Count - 1)
            Next
            .lbl件数.Text = mList.Count & " 名"
        End With
        IsUpdate = False
    End Sub

    Private Sub 行表示(i As Integer)
        Dim d = CType(クライアントForm.dgv一覧.Rows(i).Tag, cデータ_バイタル)
        Dim 血圧 As String = If(d.血圧_高 = "" AndAlso d.血圧_低 = "", "", d.血圧_高 & "/" & d.血圧_低)
        Dim 記録者 As String = If(d.職員コード = "", "", mCashManager.Get職員情報(d.職員コード).氏名)
        クライアントForm.dgv一覧.Rows(i).SetValues(d.本人_氏名, 体重表示(d.体重), d.脈拍, d.呼吸, 血圧, d.体温, d.酸素, d.コメント, 記録者)
    End Sub

    ''' <summary>A weight as the dialog takes it: none (0, as Loadデータ reads an empty one) is "".</summary>
    Private Shared Function 体重表示(体重 As String) As String
        Return If(Val(体重) = 0, "", CStr(Val(体重)))
    End Function

    ''' <summary>The row's resident and vitals in dバイタル_一覧設定; when set, the row takes them (to be saved).</summary>
    Private Sub dgv一覧_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then Return
        Dim d = CType(クライアントForm.dgv一覧.Rows(e.RowIndex).Tag, cデータ_バイタル)
        Dim r As cCashRiyosya = mCashManager.Get利用者情報(d.FK_利用者)
        With mCashManager.m初期値情報
            dバイタル_一覧設定.脈拍_基準_上限値 = .バイタル_初期値_脈拍_適正上限値 : dバイタル_一覧設定.脈拍_基準_下限値 = .バイタル_初期値_脈拍_適正下限値
            dバイタル_一覧設定.呼吸_基準_上限値 = .バイタル_初期値_呼吸_適正上限値 : dバイタル_一覧設定.呼吸_基準_下限値 = .バイタル_初期値_呼吸_適正下限値
            dバイタル_一覧設定.血圧_基準_上限値 = .バイタル_初期値_血圧_適正上限値 : dバイタル_一覧設定.血圧_基準_下限値 = .バイタル_初期値_血圧_適正下限値
            dバイタル_一覧設定.血圧低_基準_上限値 = .バイタル_初期値_血圧低_適正上限値 : dバイタル_一覧設定.血圧低_基準_下限値 = .バイタル_初期値_血圧低_適正下限値
            dバイタル_一覧設定.体温_基準_上限値 = .バイタル_初期値_体温_適正上限値 : dバイタル_一覧設定.体温_基準_下限値 = .バイタル_初期値_体温_適正下限値
            dバイタル_一覧設定.酸素_基準_上限値 = .バイタル_初期値_酸素_適正上限値 : dバイタル_一覧設定.酸素_基準_下限値 = .バイタル_初期値_酸素_適正下限値
        End With
        dバイタル_一覧設定.記録日時 = m記録日時
        dバイタル_一覧設定.FK_利用者 = d.FK_利用者
        dバイタル_一覧設定.利用者名 = r.simei
        dバイタル_一覧設定.性別と年齢 = r.seibetu & " " & fc.d日付関係.年齢(r.birth) & "歳"
        dバイタル_一覧設定.体重 = 体重表示(d.体重)
        dバイタル_一覧設定.脈拍 = d.脈拍 : dバイタル_一覧設定.呼吸 = d.呼吸
        dバイタル_一覧設定.血圧_高 = d.血圧_高 : dバイタル_一覧設定.血圧_低 = d.血圧_低
        dバイタル_一覧設定.体温 = d.体温 : dバイタル_一覧設定.酸素 = d.酸素 : dバイタル_一覧設定.コメント = d.コメント
        dバイタル_一覧設定.支援経過など_報告者 = d.職員コード
        dバイタル_一覧設定.Is登録状況反映済み = d.Is登録状況反映済み
        dバイタル_一覧設定.Is注意事項にも登録 = d.Is注意事項にも登録
        dバイタル_一覧設定.Is連絡メールにも通知 = d.Is連絡メールにも通知
        dバイタル_一覧設定.連絡メール_グループ名 = d.連絡メール_グループ
        dバイタル_一覧設定.支援経過など_報告連絡内容 = d.支援経過など_報告連絡内容
        Using dlg As New dバイタル_一覧設定
            If dlg.ShowDialog(クライアントForm) <> DialogResult.OK Then Return
        End Using
        cデータ_バイタル.Add利用者(mList, "", d.FK_利用者, m記録日時, m設定画面ID, dバイタル_一覧設定.体重, dバイタル_一覧設定.脈拍, dバイタル_一覧設定.呼吸,
            dバイタル_一覧設定.血圧_高, dバイタル_一覧設定.血圧_低, dバイタル_一覧設定.体温, dバイタル_一覧設定.酸素, dバイタル_一覧設定.コメント)
        d.職員コード = dバイタル_一覧設定.支援経過など_報告者
        d.職員名 = dバイタル_一覧設定.支援経過など_報告者_氏名
        d.Is登録状況反映済み = dバイタル_一覧設定.Is登録状況反映済み
        d.Is支援経過にも登録 = dバイタル_一覧設定.Is支援経過にも登録
        d.Is注意事項にも登録 = dバイタル_一覧設定.Is注意事項にも登録
        d.Is連絡メールにも通知 = dバイタル_一覧設定.Is連絡メールにも通知
        d.連絡メール_グループ = dバイタル_一覧設定.連絡メール_グループ名
        d.支援経過など_分類 = dバイタル_一覧設定.支援経過など_分類
        d.支援経過など_報告連絡内容 = dバイタル_一覧設定.支援経過など_報告連絡内容
        行表示(e.RowIndex)
        IsUpdate = True
    End Sub

    ''' <summary>保存: the rows set are written under the lock, then the day is read and shown again.</summary>
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        Dim 更新 = mList.Where(Function(x) x.Is更新あり).ToList
        If 0 < 更新.Count AndAlso Not fc.AdoObj_Upd.LockありのDB更新(Function(adoObj) 更新Proc(adoObj, 更新)) Then Return False
        表示()
        Return True
    End Function

    Private Function 更新Proc(adoObj As cAdo, 更新 As List(Of cデータ_バイタル)) As Boolean
        adoObj.GetRs_Update("T_日常業務_バイタル", mV4_Ado.SQL_検索_更新キー(""))
        cデータ_バイタル.Saveデータ(adoObj, 更新)
        Dim 登録日時 As Date = fc.d日付関係.当日(False)
        For Each d In 更新
            If (d.Is支援経過にも登録 OrElse d.Is注意事項にも登録 OrElse d.Is連絡メールにも通知) AndAlso
                Not mBrivariaModule.DB経過記録や注意事項への保存Proc(d.Is支援経過にも登録, d.Is注意事項にも登録, d.Is連絡メールにも通知, d.FK_利用者, d.記録日時.Date, d.記録日時,
                    "バイタル記録", d.職員コード, d.支援経過など_報告連絡内容, cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(adoObj), d.連絡メール_グループ, 登録日時, adoObj) Then Return False
            登録日時 = 登録日時.AddSeconds(1)
        Next
        cデータ_バイタル.Reset更新あり(更新)
        Return True
    End Function
End Class

''' <summary>The vitals list page: the day and time, the residents of the day with their vitals, 保存 and the per-resident page.</summary>
Public Class fV4_日常業務_バイタル_一覧設定
    Inherits Form

    Friend WithEvents date対象年月日 As New MyDate With {.Location = New Point(60, 10), .Size = New Size(160, 24)}
    Friend WithEvents time記録時刻 As New MyTime With {.Location = New Point(290, 10), .Size = New Size(60, 24)}
    Friend WithEvents lbl件数 As New Label With {.Location = New Point(370, 14), .Size = New Size(80, 20)}
    Friend WithEvents btn保存 As New Button With {.Text = "保存", .Tag = "保存", .Location = New Point(470, 8), .Size = New Size(90, 28)}
    Friend WithEvents btn利用者別設定 As New Button With {.Text = "利用者別設定", .Location = New Point(570, 8), .Size = New Size(110, 28)}
    Friend WithEvents dgv一覧 As New DataGridView With {.Location = New Point(12, 44), .Size = New Size(900, 520), .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

    Public Sub New()
        ClientSize = New Size(1020, 667)
        For Each c In {"利用者名", "体重", "脈拍", "呼吸", "血圧(高/低)", "体温", "酸素", "コメント", "記録者"}
            dgv一覧.Columns.Add(c, c)
        Next
        dgv一覧.Columns("コメント").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Controls.AddRange(New Control() {New Label With {.Text = "記録日", .Location = New Point(12, 14), .Size = New Size(48, 20)},
            New Label With {.Text = "時刻", .Location = New Point(240, 14), .Size = New Size(48, 20)}, date対象年月日, time記録時刻, lbl件数, btn保存, btn利用者別設定, dgv一覧})
    End Sub
End Class
