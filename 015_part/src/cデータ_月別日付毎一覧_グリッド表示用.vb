' Builds one row per day of usage by charge code, then turns the collected data into a display
' detail table, a one-row totals table and a CSV table. The constructor fixes the columns from the
' charge list, and Set行データ is then called once per day. Each call adds one row to the detail table
' and one to each of three parallel CSV tables (amount, quantity, unit price), and adds to running
' totals. The Get functions read that state afterwards, and GetCsvSet relies on the four tables
' sharing row positions.
Imports FCLib

Public Class cデータ_月別日付毎一覧_グリッド表示用
    Private m_dTable As DataTable

    ''' <summary>
    ''' These three tables are clones of the detail schema, so a charge code's column has the same
    ''' name in each.
    ''' </summary>
    Private m_CsvTable_件数 As DataTable
    Private m_CsvTable_金額 As DataTable
    Private m_CsvTable_単価 As DataTable

    Public ReadOnly CstClmName_月日 As String = "月日"
    Public ReadOnly CstClmName_居住者数 As String = "利用者数"
    Public ReadOnly CstClmName_件数 As String = "件数"
    Public ReadOnly CstClmName_金額 As String = "金額"

    ''' <summary>
    ''' Index of the first charge-code column, after the four fixed columns 月日, 利用者数, 件数 and 金額.
    ''' </summary>
    Public ReadOnly CstColStart As Integer = 4


    Private m_MeisaiRow As DataRow
    Private m_CsvRow_金額 As DataRow
    Private m_CsvRow_個数 As DataRow
    Private m_CsvRow_単価 As DataRow

    ''' <summary>
    ''' Detached rows (never added to a table) with the detail schema. Per charge code,
    ''' m_GoukeiKosuRow sums amounts and m_GoukeiKensuRow sums quantities across all days.
    ''' </summary>
    Private m_GoukeiKosuRow As DataRow
    Private m_GoukeiKensuRow As DataRow

    ''' <summary>
    ''' Number of day rows added, the number of counted usage records, and their total amount.
    ''' </summary>
    Private m_行_合計 As Integer = 0
    Private m_件数_合計 As Integer = 0
    Private m_金額_合計 As Integer = 0

    Public Sub New(p_カラム名リスト As List(Of cデータ_登録_有料サービス))
        m_dTable = New DataTable("明細テーブル")   'データテーブル宣言
        MakeColumns(p_カラム名リスト)         'カラムセット

    End Sub

    Sub Set行データ(_日付 As Date, _人数 As Integer, _データ As List(Of cデータ_居住利用))
        MakeRow(_日付, _人数, _データ)
    End Sub

    'カラムセット
    Private Sub MakeColumns(lst As List(Of cデータ_登録_有料サービス))
        'カラム生成
        m_dTable = New DataTable
        Dim Column1 As New DataColumn(CstClmName_月日)
        m_dTable.Columns.Add(Column1)

        Column1 = New DataColumn(CstClmName_居住者数)
        m_dTable.Columns.Add(Column1)

        Column1 = New DataColumn(CstClmName_件数)
        m_dTable.Columns.Add(Column1)

        Column1 = New DataColumn(CstClmName_金額)
        m_dTable.Columns.Add(Column1)

        ' Adding a code that already exists as a column makes Columns.Add throw, so charge codes
        ' must be unique and must not equal the four fixed names.
        For Each ca1 In lst
            Column1 = New DataColumn(ca1.課金コード)
            m_dTable.Columns.Add(Column1)

        Next
        ' The totals rows and CSV clones are made here, after all columns exist, so they carry
        ' every charge-code column.
        m_GoukeiKosuRow = m_dTable.NewRow
        m_GoukeiKensuRow = m_dTable.NewRow
        m_CsvTable_金額 = m_dTable.Clone
        m_CsvTable_件数 = m_dTable.Clone
        m_CsvTable_単価 = m_dTable.Clone
    End Sub

    ''' <summary>
    ''' Starts a fresh row in each of the four tables, with the same date text, for the day being
    ''' built.
    ''' </summary>
    Private Sub InitRow(_日付 As Date)
        m_MeisaiRow = m_dTable.NewRow
        m_MeisaiRow.Item(CstClmName_月日) = _日付.ToString

        m_CsvRow_金額 = m_CsvTable_金額.NewRow
        m_CsvRow_金額.Item(CstClmName_月日) = _日付.ToString

        m_CsvRow_個数 = m_CsvTable_件数.NewRow
        m_CsvRow_個数.Item(CstClmName_月日) = _日付.ToString

        m_CsvRow_単価 = m_CsvTable_単価.NewRow
        m_CsvRow_単価.Item(CstClmName_月日) = _日付.ToString
    End Sub

    ''' <summary>
    ''' 明細データ整形
    ''' </summary>
    Private Sub MakeRow(_日付 As Date, _人数 As Integer, lst As List(Of cデータ_居住利用))

        InitRow(_日付)

        If m_MeisaiRow.Item(CstClmName_月日).ToString <> _日付.ToString Then
            Return
        End If

        ' The 利用者数 column holds the count passed in by the caller, not a count of records.
        m_MeisaiRow(CstClmName_居住者数) = _人数

        m_行_合計 += 1

        For Each ca1 As cデータ_居住利用 In lst

            '個別単価なら
            If fc.ToInt(ca1.課金単位) = 2 OrElse fc.ToInt(ca1.課金単位) = 3 Then
                '個数が0以外なら
                If ToAllInt(ca1.個数.ToString) <> 0 Then

                    ' An unset cell reads as empty text and goes through ToAllInt. Example: 単価 300
                    ' and 個数 2 add 600 to the code's amount total and 2 to its quantity total.
                    m_GoukeiKosuRow.Item(ca1.課金コード) = ToAllInt(ca1.単価.ToString) * ToAllInt(ca1.個数.ToString) + ToAllInt(m_GoukeiKosuRow.Item(ca1.課金コード).ToString)
                    m_GoukeiKensuRow.Item(ca1.課金コード) = ToAllInt(m_GoukeiKensuRow.Item(ca1.課金コード).ToString()) + ToAllInt(ca1.個数.ToString)

                    m_MeisaiRow.Item(ca1.課金コード) = ToAllInt(m_MeisaiRow.Item(ca1.課金コード).ToString) + ToAllInt(ca1.個数.ToString)
                    m_MeisaiRow.Item(CstClmName_金額) = ToAllInt(m_MeisaiRow.Item(CstClmName_金額).ToString) + ToAllInt(ca1.単価.ToString) * ToAllInt(ca1.個数.ToString)
                    ' 件数 counts records, not quantity, so the example above adds 1 here while 金額
                    ' gains 600.
                    m_MeisaiRow.Item(CstClmName_件数) = ToAllInt(m_MeisaiRow.Item(CstClmName_件数).ToString) + 1

                    m_CsvRow_金額.Item(ca1.課金コード) = ToAllInt(m_CsvRow_金額.Item(ca1.課金コード).ToString) + ToAllInt(ca1.単価.ToString) * ToAllInt(ca1.個数.ToString)
                    m_CsvRow_個数.Item(ca1.課金コード) = ToAllInt(m_CsvRow_個数.Item(ca1.課金コード).ToString) + ToAllInt(ca1.個数.ToString)

                    ' 料金計算単位 1 writes the price, 2 writes 都度, and anything else writes empty text.
                    ' A later record with the same code on the same day overwrites this cell.
                    If fc.ToInt(ca1.料金計算単位) = 1 Then
                        m_CsvRow_単価.Item(ca1.課金コード) = ca1.単価
                    ElseIf fc.ToInt(ca1.料金計算単位) = 2 Then
                        m_CsvRow_単価.Item(ca1.課金コード) = "都度"
                    Else
                        m_CsvRow_単価.Item(ca1.課金コード) = ""
                    End If


                    m_件数_合計 += 1
                    m_金額_合計 += ca1.単価 * ca1.個数

                End If
            End If


        Next

        ' All four rows are added together, so row i means the same day in every table.
        m_dTable.Rows.Add(m_MeisaiRow)
        m_CsvTable_金額.Rows.Add(m_CsvRow_金額)
        m_CsvTable_件数.Rows.Add(m_CsvRow_個数)
        m_CsvTable_単価.Rows.Add(m_CsvRow_単価)

    End Sub

    ''' <summary>
    ''' Builds a single totals row on a copy of the detail schema. 月日 shows the day count, and 利用者数
    ''' shows the record count and total amount on two lines.
    ''' </summary>
    Public Function GetGoukeiTable() As DataTable

        Dim dt As DataTable = m_dTable.Clone

        Dim 合計行 As DataRow = dt.NewRow
        合計行(CstClmName_月日) = "表示件数： " & m_行_合計 & "件"

        合計行(CstClmName_居住者数) = "対象月件数： " & m_件数_合計 & "件" & System.Environment.NewLine & _
            "対象月合計： \" & Format(m_金額_合計, "##,##0")

        ' Each code cell shows quantity, then the amount formatted with ##,##0 (1234567 becomes
        ' 1,234,567). A code that was never counted shows 0個 and \0.
        For intIdx As Integer = CstColStart To dt.Columns.Count - 1
            If m_GoukeiKensuRow.Item(intIdx).ToString <> "" Then
                合計行(intIdx) = m_GoukeiKensuRow.Item(intIdx).ToString & "個" & System.Environment.NewLine & "\" & Format(ToAllInt(m_GoukeiKosuRow.Item(intIdx).ToString), "##,##0")
            Else
                合計行(intIdx) = "0個" & System.Environment.NewLine & "\0"
            End If


        Next

        dt.Rows.Add(合計行)

        '件数は表示しない
        dt.Columns.Remove(CstClmName_件数)
        Return dt
    End Function

    ''' <summary>
    ''' Copies each detail row into display text with units appended. A charge code with no quantity
    ''' that day shows --.
    ''' </summary>
    Public Function GetMeisaiTable() As DataTable


        Dim dt As DataTable = m_dTable.Clone

        Dim 表示データ行 As DataRow
        For intjIdx As Integer = 0 To m_dTable.Rows.Count - 1
            表示データ行 = dt.NewRow

            表示データ行(CstClmName_月日) = m_dTable.Rows(intjIdx).Item(CstClmName_月日).ToString.Substring(0, 10)
            表示データ行(CstClmName_居住者数) = m_dTable.Rows(intjIdx).Item(CstClmName_居住者数).ToString & "名"
            表示データ行(CstClmName_件数) = m_dTable.Rows(intjIdx).Item(CstClmName_件数).ToString & "件"
            表示データ行(CstClmName_金額) = "\" & Format(ToAllInt(m_dTable.Rows(intjIdx).Item(CstClmName_金額).ToString), "##,##0")

            For intIdx As Integer = CstColStart To m_dTable.Columns.Count - 1
                If m_dTable.Rows(intjIdx).Item(intIdx).ToString = "" Then
                    表示データ行(intIdx) = "--"
                Else
                    表示データ行(intIdx) = m_dTable.Rows(intjIdx).Item(intIdx).ToString & "個"
                End If

            Next
            dt.Rows.Add(表示データ行)
        Next


        Return dt
    End Function

    ''' <summary>
    ''' Builds a CSV table with three columns per code, in the order 単価, 個数, 金額. For example, code
    ''' A01 gives A01/単価. The list must contain codes that were given to the constructor, or the
    ''' lookups into the CSV tables fail.
    ''' </summary>
    Public Function GetCsvSet(lst As List(Of cデータ_登録_有料サービス)) As DataTable

        Dim dt As New DataTable
        Dim clm As DataColumn
        dt = New DataTable

        clm = New DataColumn(CstClmName_月日)
        dt.Columns.Add(clm)

        clm = New DataColumn(CstClmName_居住者数)
        dt.Columns.Add(clm)

        clm = New DataColumn(CstClmName_件数)
        dt.Columns.Add(clm)

        clm = New DataColumn(CstClmName_金額)
        dt.Columns.Add(clm)
        For Each ca1 In lst
            clm = New DataColumn(ca1.課金コード & "/単価")
            dt.Columns.Add(clm)

            clm = New DataColumn(ca1.課金コード & "/個数")
            dt.Columns.Add(clm)

            clm = New DataColumn(ca1.課金コード & "/金額")
            dt.Columns.Add(clm)

        Next

        Dim drow As DataRow

        For intjIdx As Integer = 0 To m_dTable.Rows.Count - 1
            drow = dt.NewRow

            ' Re-parses the stored date text with DateJp, formats it with the FCLib helper, and
            ' turns hyphens into slashes.
            drow(CstClmName_月日) = fc.d日付関係.西暦YMD(DateJp.Parse(m_dTable.Rows(intjIdx).Item(CstClmName_月日).ToString)).Replace("-", "/")

            drow(CstClmName_居住者数) = m_dTable.Rows(intjIdx).Item(CstClmName_居住者数)
            drow(CstClmName_件数) = m_dTable.Rows(intjIdx).Item(CstClmName_件数)
            drow(CstClmName_金額) = m_dTable.Rows(intjIdx).Item(CstClmName_金額)

            For Each ca1 In lst
                ' Reads the three CSV tables at the same row index as the detail row. This depends
                ' on MakeRow adding to all four tables in step.
                drow(ca1.課金コード & "/単価") = m_CsvTable_単価.Rows(intjIdx).Item(ca1.課金コード)
                drow(ca1.課金コード & "/個数") = m_CsvTable_件数.Rows(intjIdx).Item(ca1.課金コード)
                drow(ca1.課金コード & "/金額") = m_CsvTable_金額.Rows(intjIdx).Item(ca1.課金コード)
            Next

            dt.Rows.Add(drow)
        Next

        Return dt
    End Function


    ''' <summary>
    ''' Every numeric read in this class goes through fc.ToInt with the True option.
    ''' </summary>
    Private Function ToAllInt(ByVal str As String) As Integer
        Return fc.ToInt(str, True)
    End Function
End Class
