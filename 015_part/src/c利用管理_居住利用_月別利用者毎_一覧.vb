Imports FCLib

''' <summary>
''' 施設実績管理 → 居住利用, page 4: the month's residence services (cデータ_居住利用) resident by resident, one column
''' a residence service (M_登録情報_居住サービス), as cデータ_月別利用者毎一覧_グリッド表示用 lays them out, with the
''' month's totals. The month is the one the other residence pages share (Selected付帯サービス_基準年月日).
''' </summary>
Public Class c利用管理_居住利用_月別利用者毎_一覧
    Inherits c画面_簡易(Of f利用管理_居住利用_月別利用者毎_一覧)
    Private m基準年月 As Date
    Private DispData As cデータ_月別利用者毎一覧_グリッド表示用

    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        m基準年月 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
        If mAdo.isNullDate(m基準年月) Then m基準年月 = m利用者リスト.RiyosyaListOptionNengetu
        If mAdo.isNullDate(m基準年月) Then m基準年月 = fc.d日付関係.当日()
        m基準年月 = fc.d日付関係.西暦YM_Int2Date月初(fc.d日付関係.西暦YM_Int(m基準年月))
        c統計情報.MakeCombo基準年月(クライアントForm.cmb基準年月, fc.d日付関係.西暦YM_Int(m基準年月))
        AddHandler クライアントForm.cmb基準年月.SelectedIndexChanged, AddressOf cmb基準年月_SelectedIndexChanged
        MakeData()
    End Sub

    Private Sub cmb基準年月_SelectedIndexChanged(sender As Object, e As EventArgs)
        m基準年月 = DateJp.CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー)
        mFirstCare_共通情報.Selected付帯サービス_基準年月日 = m基準年月
        MakeData()
    End Sub

    ''' <summary>Each valid resident with residence services in the month is a row: the services of each day, whether it was a short stay or a stay.</summary>
    Private Sub MakeData()
        cデータ_登録_有料サービス.CreateCash()
        Dim カラム As List(Of cデータ_登録_有料サービス) = cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)
        DispData = New cデータ_月別利用者毎一覧_グリッド表示用(カラム, New List(Of cデータ_登録_有料サービス), cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(fc.d日付関係.西暦YM_Int(m基準年月))
        Dim wSch As New cデータ_利用者_スケジュール情報(m基準年月, fc.d日付関係.月末(m基準年月), 0)
        Dim 行 As New Dictionary(Of String, cデータ_月別利用者毎一覧.取得データリスト)
        For Each o As cCashData In cデータ_居住利用.CashList_居住利用一覧用リスト.Sort_フリガナ(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)
            Dim d As cデータ_居住利用 = CType(o.mData, cデータ_居住利用)
            Dim r As cCashRiyosya = mCashManager.Get利用者情報(d.FK_利用者)
            If r Is Nothing OrElse Not r.IsYuko OrElse Not カラム.Any(Function(c) c.課金コード = d.課金コード) Then Continue For
            Dim l As cデータ_月別利用者毎一覧.取得データリスト = Nothing
            If Not 行.TryGetValue(d.FK_利用者, l) Then
                l = New cデータ_月別利用者毎一覧.取得データリスト With {.名前 = r.simei, .氏名カナ = r.KanaSei & " " & r.KanaMei, .表示用連番 = 行.Count + 1}
                行.Add(d.FK_利用者, l)
            End If
            Dim s As cデータ_利用者_スケジュール情報.cスケジュール情報 = If(0 < d.日付, wSch.Find利用者(d.FK_利用者, fc.d日付関係.西暦YM_Int2Date日指定(d.対象年月, d.日付)), Nothing)
            Dim is短期 As Boolean = s IsNot Nothing AndAlso s.Is短期, is入所 As Boolean = s IsNot Nothing AndAlso s.Is入所
            l.Is短期_月に少なくとも1つ = l.Is短期_月に少なくとも1つ OrElse is短期
            l.Is入所_月に少なくとも1つ = l.Is入所_月に少なくとも1つ OrElse is入所
            l.個別リスト.Add(New cデータ_月別利用者毎一覧.個別データ(d, d.FK_利用者, is短期, is入所, CType(fc.ToInt(d.課金単位, False), cデータ_登録_有料サービス.en課金単位)))
        Next
        For Each l As cデータ_月別利用者毎一覧.取得データリスト In 行.Values
            DispData.Set行データ(l)
        Next
        With クライアントForm
            .MyGridDet.DataSource = DispData.GetDispData()
            .MyGridSum.DataSource = DispData.GetSumTable
        End With
    End Sub
End Class

''' <summary>Page 4's sheet: the month, the residents' rows and the totals.</summary>
Public Class f利用管理_居住利用_月別利用者毎_一覧
    Inherits Form
    Friend cmb基準年月 As New ComboBox With {.Location = New Point(8, 8), .Width = 140, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend MyGridDet As New DataGridView With {.Location = New Point(8, 40), .Size = New Size(990, 480), .ReadOnly = True, .AllowUserToAddRows = False}
    Friend MyGridSum As New DataGridView With {.Location = New Point(8, 528), .Size = New Size(990, 90), .ReadOnly = True, .AllowUserToAddRows = False}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        Controls.AddRange(New Control() {cmb基準年月, MyGridDet, MyGridSum})
    End Sub
End Class
