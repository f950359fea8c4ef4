Imports FCLib

''' <summary>
''' A daily-work page that lists one resident's records of one kind (the care record's data class of that kind,
''' TData) for a month: the resident chosen in the resident list, the month in cmb対象年月; each row shows the
''' record's time, its reporter and its content as the care record shows them. The per-resident pages of
''' vitals and excretion are such pages.
''' </summary>
Public MustInherit Class c日常業務_利用者別記録一覧(Of TForm As {f日常業務_利用者別記録一覧, New}, TData As {cデータ_基本, Iデータ_レポート, New})
    Inherits c画面_簡易(Of TForm)

    Private m日付列 As String
    Private mFK_利用者 As String = ""

    ''' <summary>日付列: the column of the record's day, by which the month is chosen.</summary>
    Protected Sub New(日付列 As String)
        MyBase.New(en.XXリスト表示.利用者情報リスト)
        m日付列 = 日付列
        Dim 当月 As Date = fc.d日付関係.当日(False).Date
        当月 = 当月.AddDays(1 - 当月.Day)
        For i As Integer = 0 To 12
            Dim m As Date = 当月.AddMonths(-i)
            クライアントForm.cmb対象年月.Items.Add(New cComboData(m.ToString("yyyy年MM月"), m.ToString("yyyy/MM/dd")))
        Next
        クライアントForm.cmb対象年月.SelectedIndex = 0
        AddHandler クライアントForm.cmb対象年月.SelectedIndexChanged, Sub() 一覧表示()
        If mFirstCare_共通情報.Selected利用者Key <> "" Then カテゴリ別共通リスト_Click(mFirstCare_共通情報.Selected利用者Key)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        mFK_利用者 = PK_Key
        クライアントForm.lbl氏名.Text = mCashManager.Get利用者情報(PK_Key).simei
        一覧表示()
    End Sub

    ''' <summary>The resident's records of the chosen month, oldest first.</summary>
    Private Sub 一覧表示()
        クライアントForm.dgv記録.Rows.Clear()
        If mFK_利用者 = "" Then Return
        Dim 月初 As Date = CDate(CType(クライアントForm.cmb対象年月.SelectedItem, cComboData).内部キー)
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs(mAdo.AdoMakeSqlSelectAll(New TData().SQL_TblName, "[FK_利用者] = @p0 And [" & m日付列 & "] >= @p1 And [" & m日付列 & "] < @p2", False), mFK_利用者, 月初, 月初.AddMonths(1))
        Dim list As New List(Of TData)
        Do Until ado.EOF
            Dim d As New TData
            d.LoadData_Ado(ado)
            list.Add(d)
            ado.MoveNext()
        Loop
        For Each d As TData In list.OrderBy(Function(x) x.GetDateソート用日付)
            クライアントForm.dgv記録.Rows.Add(d.GetString記録日時, d.GetString記録者, d.GetString内容)
        Next
        クライアントForm.lbl件数.Text = list.Count & " 件"
    End Sub
End Class

''' <summary>The per-resident list page: the resident's name, the month, the records (時刻, 記録者, 内容) and their count.</summary>
Public Class f日常業務_利用者別記録一覧
    Inherits Form

    Friend WithEvents lbl氏名 As New Label With {.Location = New Point(12, 12), .Size = New Size(300, 24)}
    Friend WithEvents cmb対象年月 As New ComboBox With {.Location = New Point(320, 10), .Size = New Size(140, 24), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents lbl件数 As New Label With {.Location = New Point(480, 12), .Size = New Size(100, 24)}
    Friend WithEvents dgv記録 As New DataGridView With {.Location = New Point(12, 44), .Size = New Size(900, 520), .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

    Public Sub New()
        ClientSize = New Size(930, 580)
        dgv記録.Columns.Add("記録日時", "記録日時")
        dgv記録.Columns.Add("記録者", "記録者")
        dgv記録.Columns.Add("内容", "内容")
        dgv記録.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        dgv記録.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgv記録.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        Controls.AddRange(New Control() {lbl氏名, cmb対象年月, lbl件数, dgv記録})
    End Sub
End Class
