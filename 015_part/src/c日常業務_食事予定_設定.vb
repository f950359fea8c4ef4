Imports FCLib
Imports FcReports
Imports GrapeCity.ActiveReports

''' <summary>
''' 食事予定 (施設日常業務, f日常業務_食事予定_設定): the residents staying on the chosen day (date対象年月日), one row
''' each, with their meal plan of that day (cデータ_登録_食事予定, T_日常業務_食事予定_食事毎, 年月日 yyyy/MM/dd): the
''' 食事内容 / 主食形態 / 副食形態 of the meal chosen by the radio buttons, chosen in the grid from the 食種 master
''' (区分 0, 1, 2). 保存 writes the rows, ケア情報から一括作成 fills them from each resident's latest ケア情報, 表示設定
''' narrows and sorts them (dlg日常業務_食事予定_設定_表示設定), 印刷 prints the 食事予定表 and the 食数表 to the preview.
''' </summary>
Public Class c日常業務_食事予定_設定
    Inherits c画面_簡易(Of f日常業務_食事予定_設定)

    Private Shared ReadOnly 食事 As String() = {"朝食", "昼食", "夕食"}
    Private Shared ReadOnly 形態 As String() = {"食事内容", "主食形態", "副食形態"}
    Private Shared ReadOnly ケア情報形態 As String() = {"食事区分", "主食形態", "副食形態"}
    ''' <summary>The 食種 master (valid ones) by 区分 (0 食事内容, 1 主食形態, 2 副食形態): PK_食種 → 名称.</summary>
    Private m食種 As New Dictionary(Of Integer, Dictionary(Of Integer, String))
    Private m表示設定 As New dlg日常業務_食事予定_設定_表示設定.DialogData
    ''' <summary>The day's saved plans by resident.</summary>
    Private m保存済 As New Dictionary(Of String, cデータ_登録_食事予定)

    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        For k As Integer = 0 To 2
            m食種(k) = New Dictionary(Of Integer, String) From {{0, ""}}
        Next
        For Each d In cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_食種)(cデータ_登録_食種.TBL_NAME(), "[無効] = 1", "[PK_食種] ASC")
            If m食種.ContainsKey(d.区分) Then m食種(d.区分)(d.PK_食種) = d.名称
        Next
        Using dlg = New表示設定()
            m表示設定 = dlg.DlgData
        End Using
        With クライアントForm
            .date対象年月日._My日付 = fc.d日付関係.当日(False).Date
            .My日付表示パネル1._My日付 = .date対象年月日._My日付
            列作成()
            AddHandler .date対象年月日._MyTextChanged, AddressOf 対象日_Changed
            For Each r In {.rdoSyokujiJikanAsa, .rdoSyokujiJikanHiru, .rdoSyokujiJikanYu}
                AddHandler r.CheckedChanged, Sub() 列表示()
            Next
            AddHandler .view食事予定.CellClick, AddressOf view食事予定_CellClick
            AddHandler .view食事予定.CellFormatting, AddressOf view食事予定_CellFormatting
            AddHandler .view食事予定.DataError, Sub(s, e) e.ThrowException = False
            AddHandler .view食事予定.CellValueChanged, Sub() IsUpdate = True
            AddHandler .view食事予定.EditingControlShowing, AddressOf view食事予定_EditingControlShowing
            AddHandler .btn食事一括設定.Click, AddressOf btn食事一括設定_Click
            AddHandler .btn表示設定.Click, AddressOf btn表示設定_Click
        End With
        表示()
    End Sub

    ''' <summary>The resident and room, then a 食種 column for each meal and form, named as the data class's field.</summary>
    Private Sub 列作成()
        With クライアントForm.view食事予定
            .Columns.Clear()
            .Columns.Add("氏名", "利用者名")
            .Columns.Add("部屋", "部屋")
            For Each m In 食事
                For k As Integer = 0 To 2
                    Dim src As New DataTable
                    src.Columns.Add("key", GetType(Integer))
                    src.Columns.Add("value", GetType(String))
                    For Each p In m食種(k)
                        src.Rows.Add(p.Key, p.Value)
                    Next
                    .Columns.Add(New DataGridViewComboBoxColumn With {.Name = 列名(m, k), .HeaderText = m & " " & 形態(k), .DataSource = src,
                                 .ValueMember = "key", .DisplayMember = "value", .Width = 150})
                Next
            Next
            .Columns("氏名").ReadOnly = True
            .Columns("部屋").ReadOnly = True
        End With
        列表示()
    End Sub

    Private Shared Function 列名(meal As String, k As Integer) As String
        Return meal & "_" & 形態(k) & "_食種"
    End Function

    Private ReadOnly Property 選択食事 As String
        Get
            With クライアントForm
                Return If(.rdoSyokujiJikanHiru.Checked, "昼食", If(.rdoSyokujiJikanYu.Checked, "夕食", "朝食"))
            End With
        End Get
    End Property

    ''' <summary>The chosen meal's columns, those that 表示設定 keeps (all when it names none).</summary>
    Private Sub 列表示()
        For Each m In 食事
            For k As Integer = 0 To 2
                クライアントForm.view食事予定.Columns(列名(m, k)).Visible = m = 選択食事 AndAlso
                    (m表示設定.Column_CheckedList.Count = 0 OrElse m表示設定.Column_CheckedList.Contains(形態(k)))
            Next
        Next
    End Sub

    Private ReadOnly Property 対象日 As Date
        Get
            Return クライアントForm.date対象年月日._My日付.Date
        End Get
    End Property

    ''' <summary>The residents staying on the day (their booking of the day), as 表示設定 narrows and sorts them, with the day's saved plans.</summary>
    Private Sub 表示()
        Dim 日 As Date = 対象日
        クライアントForm.My日付表示パネル1._My日付 = 日
        m保存済.Clear()
        Dim ado As New cAdo(False)
        ado.GetRs("Select * From [" & cデータ_登録_食事予定.TBL_NAME() & "] Where [年月日] = @p0 And [レコード削除情報] Is Null", fc.d日付関係.西暦YMD(日))
        Do Until ado.EOF
            Dim d As New cデータ_登録_食事予定
            d.LoadData_Ado(ado)
            m保存済(d.FK_利用者) = d
            ado.MoveNext()
        Loop
        Dim 予約 As New Dictionary(Of String, cデータ_予約情報)
        For Each a As cAdo In New SelectAll("T_施設利用管理_部屋予約", "", "[開始日]")
            Dim r As New cデータ_予約情報
            r.LoadData_Ado(a)
            If r.FK_利用者 <> "" AndAlso r.開始日.Date <= 日 AndAlso 日 <= r.終了日.Date Then 予約(r.FK_利用者) = r
        Next
        Dim rows As New List(Of cデータ_食事予定表_印刷用)
        For Each r In 予約.Values
            Dim p = 利用者行(r, 日)
            If 表示対象(p, r) Then rows.Add(p)
        Next
        Dim 部屋順 = Function(p As cデータ_食事予定表_印刷用) If(m表示設定.Sort_RiyosyaShimeiKana, p.ソート用カナ, p.部屋名称 & " " & p.ベッド)
        Select Case m表示設定.Search_Mode
            Case dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.ユニット
                rows = rows.OrderBy(Function(p) p.ユニット).ThenBy(部屋順).ToList
            Case Else
                rows = rows.OrderBy(Function(p) p.棟名).ThenBy(Function(p) p.ソート用フロア番号).ThenBy(部屋順).ToList
        End Select
        With クライアントForm.view食事予定
            .Rows.Clear()
            For Each p In rows
                Dim i As Integer = .Rows.Add()
                .Rows(i).Tag = p
                .Rows(i).Cells("氏名").Value = p.表示用_利用者名
                .Rows(i).Cells("部屋").Value = p.表示用_部屋
                Dim d As cデータ_登録_食事予定 = Nothing
                m保存済.TryGetValue(p.FK_利用者, d)
                For Each m In 食事
                    For k As Integer = 0 To 2
                        Dim v As Integer = If(d Is Nothing, 0, CInt(GetType(cデータ_登録_食事予定).GetField(列名(m, k)).GetValue(d)))
                        .Rows(i).Cells(列名(m, k)).Value = If(m食種(k).ContainsKey(v), v, 0)
                    Next
                Next
            Next
        End With
        クライアントForm.lblSearch.Text = m表示設定.ToString
        クライアントForm.btn印刷.Enabled = 0 < クライアントForm.view食事予定.Rows.Count
        IsUpdate = False
    End Sub

    ''' <summary>Another day: the plans changed are offered for saving first (as on leaving the sheet).</summary>
    Private Sub 対象日_Changed(sender As Object, e As EventArgs)
        If IsUpdate Then Click_保存ボタン(Nothing, Nothing)
        表示()
    End Sub

    ''' <summary>A resident's row: name, room (its floor from the code's 2nd character, its unit from 備考) and booking.</summary>
    Private Function 利用者行(r As cデータ_予約情報, 日 As Date) As cデータ_食事予定表_印刷用
        Dim 利用者 = mCashManager.Get利用者情報(r.FK_利用者)
        Dim room = mCashManager.Get部屋情報(r.FK_部屋コード)
        Dim p As New cデータ_食事予定表_印刷用 With {.FK_利用者 = r.FK_利用者, .年月日 = fc.d日付関係.西暦YMD(日),
            .氏名 = 利用者.simei, .カナ = 利用者.simeiKana, .ソート用カナ = 利用者.simeiKana, .表示用_利用者名 = 利用者.simei,
            .棟名 = room.棟名, .部屋名称 = room.部屋名称, .ベッド = If(r.FK_部屋コード, "").Substring(If(r.FK_部屋コード, "").IndexOf("."c) + 1),
            .ユニット = room.備考, .入所区分 = If(r._pIs利用はショートステイ, "ショート", "入所")}
        Dim コード As String = If(room.コード, "")
        If 2 <= コード.Length AndAlso Char.IsDigit(コード(1)) Then
            p.ソート用フロア番号 = CInt(コード.Substring(1, 1))
            p.フロア = p.ソート用フロア番号 & "階"
        End If
        p.表示用_部屋 = If(p.部屋名称 <> "", p.部屋名称, r.FK_部屋コード)
        Return p
    End Function

    ''' <summary>表示設定: the checked floors ("棟名 N階") or units (none checked: all), the 入所区分 and the kana.</summary>
    Private Function 表示対象(p As cデータ_食事予定表_印刷用, r As cデータ_予約情報) As Boolean
        With m表示設定
            If .Search_CheckedList.Count > 0 Then
                Dim key As String = If(.Search_Mode = dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.ユニット, p.ユニット, p.棟名 & " " & p.ソート用フロア番号 & "階")
                If Not .Search_CheckedList.Contains(key) Then Return False
            End If
            Select Case .Search_NyusyoKbn
                Case en.入所区分.入所
                    If r._pIs利用はショートステイ Then Return False
                Case en.入所区分.ショート
                    If Not r._pIs利用はショートステイ Then Return False
            End Select
            Return String.IsNullOrEmpty(.Search_RiyosyaShimeiKana) OrElse If(p.カナ, "").Contains(.Search_RiyosyaShimeiKana)
        End With
    End Function

    ''' <summary>A 食種 cell shows its 食種's name (Mono's combo cell would show the number).</summary>
    Private Sub view食事予定_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        Dim col = クライアントForm.view食事予定.Columns(e.ColumnIndex)
        If Not TypeOf col Is DataGridViewComboBoxColumn OrElse Not TypeOf e.Value Is Integer Then Return
        Dim name As String = Nothing
        If m食種(Array.IndexOf(形態, col.Name.Split("_"c)(1))).TryGetValue(CInt(e.Value), name) Then
            e.Value = name
            e.FormattingApplied = True
        End If
    End Sub

    ''' <summary>A 食種 chosen in the open list is the cell's value at once (Mono's list tells the grid nothing).</summary>
    Private Sub view食事予定_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
        Dim cmb = TryCast(e.Control, ComboBox)
        If cmb Is Nothing Then Return
        RemoveHandler cmb.SelectionChangeCommitted, AddressOf 食種_SelectionChangeCommitted
        AddHandler cmb.SelectionChangeCommitted, AddressOf 食種_SelectionChangeCommitted
    End Sub

    Private Sub 食種_SelectionChangeCommitted(sender As Object, e As EventArgs)
        クライアントForm.view食事予定.CurrentCell.Value = CType(sender, ComboBox).SelectedValue
    End Sub

    ''' <summary>The grid edits only by program: a 食種 cell clicked opens its list.</summary>
    Private Sub view食事予定_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        With クライアントForm.view食事予定
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse .Columns(e.ColumnIndex).ReadOnly Then Return
            .BeginEdit(True)
        End With
    End Sub

    ''' <summary>保存 (through the screen's confirmation): each row with a saved plan or any 食種 chosen is written for its day.</summary>
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        With クライアントForm.view食事予定
            .EndEdit()
            For Each row As DataGridViewRow In .Rows
                Dim p = CType(row.Tag, cデータ_食事予定表_印刷用)
                Dim d As cデータ_登録_食事予定 = Nothing
                If Not m保存済.TryGetValue(p.FK_利用者, d) Then d = New cデータ_登録_食事予定 With {.FK_利用者 = p.FK_利用者, .年月日 = p.年月日}
                Dim 入力あり As Boolean = False
                For Each m In 食事
                    For k As Integer = 0 To 2
                        Dim v As Integer = CInt(Val(If(row.Cells(列名(m, k)).Value, 0)))
                        GetType(cデータ_登録_食事予定).GetField(列名(m, k)).SetValue(d, v)
                        入力あり = 入力あり OrElse v <> 0
                    Next
                Next
                If (d.更新キー <> "" OrElse 入力あり) AndAlso Not d.SaveData(False) Then Return False
            Next
        End With
        表示()
        Return True
    End Function

    ''' <summary>Each row takes the 食種 of its resident's latest ケア情報 made on or before the day.</summary>
    Private Sub btn食事一括設定_Click(sender As Object, e As EventArgs)
        Dim 日 As String = fc.d日付関係.西暦YMD(対象日)
        For Each row As DataGridViewRow In クライアントForm.view食事予定.Rows
            Dim p = CType(row.Tag, cデータ_食事予定表_印刷用)
            Dim ado As New cAdo(False)
            ado.GetRs("Select Top 1 * From [" & cデータ_登録_ケア情報.TBL_NAME() & "] Where [FK_利用者] = @p0 And [作成日] <= @p1 And [レコード削除情報] Is Null Order By [作成日] Desc", p.FK_利用者, 日)
            If ado.EOF Then Continue For
            Dim c As New cデータ_登録_ケア情報
            c.LoadData_Ado(ado)
            For Each m In 食事
                For k As Integer = 0 To 2
                    Dim v As Integer = CInt(GetType(cデータ_登録_ケア情報).GetField("FK食種_" & ケア情報形態(k) & "_" & m).GetValue(c))
                    If m食種(k).ContainsKey(v) Then row.Cells(列名(m, k)).Value = v
                Next
            Next
        Next
    End Sub

    ''' <summary>The settings dialog with the form columns, holding the saved settings (none saved: its defaults).</summary>
    Private Function New表示設定() As dlg日常業務_食事予定_設定_表示設定
        Dim dlg As New dlg日常業務_食事予定_設定_表示設定
        dlg.DlgData.Column_NameList.AddRange(形態)
        dlg.SetDefaultValue()
        Return dlg
    End Function

    Private Sub btn表示設定_Click(sender As Object, e As EventArgs)
        Using dlg = New表示設定()
            If dlg.ShowDialog() <> DialogResult.OK Then Return
            m表示設定 = dlg.DlgData
        End Using
        列表示()
        表示()
    End Sub

    ''' <summary>The rows shown (their 食種 as in the grid) as the 食事予定表, and their counts per 食種 as the 食数表, in one preview.</summary>
    Public Overrides Function InvokePrintData() As Boolean
        クライアントForm.view食事予定.EndEdit()
        Dim 予定 As New List(Of cデータ_食事予定表_印刷用)
        For Each row As DataGridViewRow In クライアントForm.view食事予定.Rows
            Dim p = CType(row.Tag, cデータ_食事予定表_印刷用).Clone
            For Each m In 食事
                For k As Integer = 0 To 2
                    Dim v As Integer = CInt(Val(If(row.Cells(列名(m, k)).Value, 0)))
                    GetType(cデータ_食事予定表_印刷用).GetProperty(列名(m, k)).SetValue(p, v.ToString)
                    GetType(cデータ_食事予定表_印刷用).GetProperty("表示用_" & m & 形態(k)).SetValue(p, If(m食種(k).ContainsKey(v), m食種(k)(v), ""))
                Next
            Next
            予定.Add(p)
        Next
        Dim 帳票 As New List(Of SectionReport) From {New rpt食事予定表(対象日, m表示設定, 予定), New rpt食数表(対象日, m表示設定, 食数(予定))}
        Dim pv As New c印刷プレビューActiveReports(AR_en.印刷_方向.横, "食事予定表", fcReport印刷.Get印刷設定(), False, False)
        pv.Show(帳票)
        Return True
    End Function

    ''' <summary>Per group of the report (floor or unit; all in one otherwise), per form: each 食種's breakfasts, lunches and dinners, then the form's total.</summary>
    Private Function 食数(予定 As List(Of cデータ_食事予定表_印刷用)) As List(Of cデータ_食数表_印刷用)
        Dim ret As New List(Of cデータ_食数表_印刷用)
        Dim isフロア As Boolean = m表示設定.Search_Mode = dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.フロア
        For Each g In 予定.GroupBy(Function(p) If(isフロア, p.棟名 & " " & p.フロア, p.ユニット))
            Dim 先頭 = g.First
            For k As Integer = 0 To 2
                Dim 計(2) As Integer
                For Each s In m食種(k).Where(Function(x) x.Key <> 0)
                    Dim n(2) As Integer
                    For i As Integer = 0 To 2
                        Dim 列 As String = 列名(食事(i), k)
                        n(i) = g.Count(Function(p) CStr(GetType(cデータ_食事予定表_印刷用).GetProperty(列).GetValue(p)) = s.Key.ToString)
                        計(i) += n(i)
                    Next
                    ret.Add(New cデータ_食数表_印刷用(形態(k), s.Value, n(0).ToString, n(1).ToString, n(2).ToString, False, 先頭.棟名, 先頭.フロア, 先頭.ユニット))
                Next
                ret.Add(New cデータ_食数表_印刷用(形態(k), "合計", 計(0).ToString, 計(1).ToString, 計(2).ToString, True, 先頭.棟名, 先頭.フロア, 先頭.ユニット))
            Next
        Next
        Return ret
    End Function
End Class
