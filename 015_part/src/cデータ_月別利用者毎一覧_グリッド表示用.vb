' Turns per-resident monthly charge data into two parallel tables: a CSV table with unit price,
' count and amount columns for each charge code, and a grid table with one formatted text cell per
' code. The constructor fixes both column sets from the charge list. Each Set行データ call then adds
' one resident row to both tables and adds that row's figures into two running total rows.
' GetSumTable and its variants turn those totals into a one-row summary, and the
' GetDispData/GetCsvData functions return sorted copies. Charges are filtered by the service-type
' mode given to the constructor, but each resident's monthly total ignores that filter.
Imports FCLib.fc
Imports FCLib.mAdo
Imports FCLib.en
Imports GrapeCity.ActiveReports.Extensibility
Imports 施設版.cデータ_登録_有料サービス
Imports 施設版.cデータ_月別利用者毎一覧

Public Class cデータ_月別利用者毎一覧_グリッド表示用
    Private m_DataTable As DataTable
    Private m_DisplayTable As DataTable
    Private m_sumTable As DataTable
    ''' <summary>
    ''' Grid rows in the order they were added, kept so sorted copies can be built later;
    ''' GetSortData reorders this list in place.
    ''' </summary>
    Private m_dList As List(Of DataRow)
    ''' <summary>
    ''' CSV rows matching m_dList one to one, sorted by the same comparers.
    ''' </summary>
    Private m_CSV_List As List(Of DataRow)

    Private m_カラムリスト As List(Of cデータ_登録_有料サービス)
    Private m_カラム非表示 As List(Of cデータ_登録_有料サービス)
    ''' <summary>
    ''' Mode checked by Checkサービス種類 for every charge entry in MakeRow; it decides which entries fill
    ''' the row cells and the totals.
    ''' </summary>
    Private w画面モードによる絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み = enサービス種類による絞込み.全てが対象

    ''' <summary>
    ''' Suffixes appended to a charge code to name its three CSV columns, e.g. a code K gives K／単価,
    ''' K／個数 and K／金額.
    ''' </summary>
    Public Const Const金額 As String = "／金額"
    Public Const Const個数 As String = "／個数"
    Public Const Const単価 As String = "／単価"
    Public ReadOnly ConstClmName_居住者_住宅版 As String = "居住者名"
    Public ReadOnly ConstClmName_居室情報_住宅版 As String = "居室情報"
    Public ReadOnly ConstClmName_家賃_住宅版 As String = "家賃"
    Public ReadOnly ConstClmName_当月請求合計 As String = "当月請求合計"
    Public Const ConstClmName_居室連番 As String = "居室連番"
    Public Const ConstClmName_氏名カナ As String = "氏名カナ"
    Public ReadOnly ConstClmName_Yobo As String = "予防"

    ''' <summary>
    ''' Rows of the grid table that are never added to it and that gather totals per column across
    ''' all MakeRow calls. Unset cells read back as an empty string, and grid columns are String, so
    ''' each sum is stored as text and re-parsed by ToAllInt on the next addition.
    ''' </summary>
    Private m_合計金額_Row As DataRow
    Private m_合計個数_Row As DataRow

	''' <summary>
	''' Rebuilds the summary from the running totals on every read, so it covers all rows added so
	''' far; the two properties below do exactly the same.
	''' </summary>
	Public ReadOnly Property GetSumTable() As DataTable
		Get
            Call makeGoukei()
            Return m_sumTable
		End Get
	End Property
    Public ReadOnly Property GetSumTable_絞込あり() As DataTable
        Get
            Call makeGoukei()
            Return m_sumTable
        End Get
    End Property
    Public ReadOnly Property GetSumTable_絞込なし() As DataTable
        Get
            Call makeGoukei()
            Return m_sumTable
        End Get
    End Property
    Public ReadOnly Property col_start() As Integer
        Get
            Return 3
        End Get
    End Property

    ''' <summary>
    ''' Column sets are fixed here. Every 課金コード that later arrives in row data must be in p_カラムリスト,
    ''' or the DataRow indexer in MakeRow fails on the unknown column name.
    ''' </summary>
    Public Sub New(p_カラムリスト As List(Of cデータ_登録_有料サービス), p_カラム非表示 As List(Of cデータ_登録_有料サービス), p_画面モードによる絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み)
        m_カラムリスト = p_カラムリスト
        m_カラム非表示 = p_カラム非表示
        w画面モードによる絞り込み条件 = p_画面モードによる絞り込み条件
        Call MakeColumns(p_カラムリスト)
        m_dList = New List(Of DataRow)()
        m_CSV_List = New List(Of DataRow)()
    End Sub
    Public Sub Set行データ(_データ As 取得データリスト)
        Call MakeRow(_データ)
    End Sub
    ''' <summary>
    ''' Both tables share the name, room, monthly total, optional rent, 予防, kana and 居室連番 columns.
    ''' They differ in the per-code block: one column per code in the grid, three in the CSV table.
    ''' Columns created without a type are String, so the grid can hold formatted text.
    ''' </summary>
    Private Sub MakeColumns(ByVal lst As List(Of cデータ_登録_有料サービス))
        m_DisplayTable = New DataTable()
        Dim col As DataColumn

        col = New DataColumn(ConstClmName_居住者_住宅版)
        m_DisplayTable.Columns.Add(col)
        col = New DataColumn(ConstClmName_居室情報_住宅版)
        m_DisplayTable.Columns.Add(col)
        col = New DataColumn(ConstClmName_当月請求合計)
        m_DisplayTable.Columns.Add(col)
        ' The rent column is left out when any of the three edition flags is set; MakeRow and
        ' makeGoukei test the same flags, so they never touch a missing column.
        If Is老健版 OrElse Is特養版 OrElse Is介護医療院版 Then
        Else
            col = New DataColumn(ConstClmName_家賃_住宅版)
            m_DisplayTable.Columns.Add(col)
        End If

        For Each cs As cデータ_登録_有料サービス In lst
            col = New DataColumn(cs.課金コード)
            m_DisplayTable.Columns.Add(col)
        Next
        col = New DataColumn(ConstClmName_Yobo, Type.GetType("System.Boolean"))
		m_DisplayTable.Columns.Add(col)

		col = New DataColumn(ConstClmName_氏名カナ)
		m_DisplayTable.Columns.Add(col)

		col = New DataColumn(ConstClmName_居室連番, Type.GetType("System.Int32"))
		m_DisplayTable.Columns.Add(col)

		m_DataTable = New DataTable()
        col = New DataColumn(ConstClmName_居住者_住宅版)
        m_DataTable.Columns.Add(col)
        col = New DataColumn(ConstClmName_居室情報_住宅版)
        m_DataTable.Columns.Add(col)
        col = New DataColumn(ConstClmName_当月請求合計)
        m_DataTable.Columns.Add(col)
        If Is老健版 OrElse Is特養版 OrElse Is介護医療院版 Then
        Else
            col = New DataColumn(ConstClmName_家賃_住宅版)
            m_DataTable.Columns.Add(col)
        End If
        For Each cs As cデータ_登録_有料サービス In lst
            col = New DataColumn(cs.課金コード & Const単価)
            m_DataTable.Columns.Add(col)
            col = New DataColumn(cs.課金コード & Const個数)
            m_DataTable.Columns.Add(col)
            col = New DataColumn(cs.課金コード & Const金額)
            m_DataTable.Columns.Add(col)
        Next
        col = New DataColumn(ConstClmName_Yobo)
        m_DataTable.Columns.Add(col)
		col = New DataColumn(ConstClmName_氏名カナ)
		m_DataTable.Columns.Add(col)
		col = New DataColumn(ConstClmName_居室連番, Type.GetType("System.Int32"))
		m_DataTable.Columns.Add(col)

        ' Totals rows come from the grid table, so their per-code columns use the bare 課金コード
        ' names.
        m_合計金額_Row = m_DisplayTable.NewRow()
        m_合計個数_Row = m_DisplayTable.NewRow()

        m_sumTable = m_DisplayTable.Clone()

    End Sub

    ''' <summary>
    ''' Builds one CSV row and one grid row for a resident. Each charge entry is first checked
    ''' against the filter. Entries that pass fill the row and the totals, while every entry's _金額
    ''' goes into the resident's monthly total whether it passes or not.
    ''' </summary>
    Private Sub MakeRow(ByVal lst As 取得データリスト)
        Dim newRow As DataRow = m_DataTable.NewRow()
        newRow(ConstClmName_居住者_住宅版) = lst.名前
        newRow(ConstClmName_居室情報_住宅版) = lst.居室情報
		newRow(ConstClmName_居室連番) = lst.表示用連番
		If Is老健版 OrElse Is特養版 OrElse Is介護医療院版 Then
        Else
            newRow(ConstClmName_家賃_住宅版) = lst.居住利用_家賃
        End If

        newRow(ConstClmName_氏名カナ) = lst.氏名カナ
        newRow(ConstClmName_Yobo) = lst.Is予防
        Dim newRow表示用 As DataRow
        '行目
        Dim 行目 As Boolean
        ' Starts from rent and grows by each entry's _金額, filtered or not, e.g. rent 50000 plus
        ' entries of 3000 and 1200 gives 54200.
        Dim 当月請求合計 As Integer = lst.居住利用_家賃
        行目 = False
        For Each d As 個別データ In lst.個別リスト
            Dim dd As cデータ_居住利用 = d.Data
            ' 課金単位 1 entries are checked against the resident's month-level flags and write their
            ' cells outright. A second entry with the same code replaces the row's values, while
            ' the totals row still adds both amounts.
            If 1 = ToInt(d.Data.課金単位, False) Then
                If Checkサービス種類(lst.Is短期_月に少なくとも1つ, lst.Is入所_月に少なくとも1つ) Then
                    m_合計金額_Row(dd.課金コード) = dd._金額 + ToAllInt(m_合計金額_Row(dd.課金コード).ToString())

                    ' When 料金計算単位 is 1, the unit price shown is 日割り単価 only if it is set and
                    ' non-zero, otherwise 単価. When it is 2 the literal 都度 is shown, and any other
                    ' value leaves the cell empty.
                    If 1 = ToInt(d.Data.料金計算単位, False) Then

                        If Not d.Data._Is日割り単価_未設定 Then

                            If 0 = Null2Int(d.Data.日割り単価) Then
                                newRow(dd.課金コード & Const単価) = d.Data.単価
                            Else
                                newRow(dd.課金コード & Const単価) = d.Data.日割り単価
                            End If
                        Else
                            newRow(dd.課金コード & Const単価) = d.Data.単価
                        End If

                    ElseIf 2 = ToInt(d.Data.料金計算単位, False) Then
                        newRow(dd.課金コード & Const単価) = "都度"
                    Else
                        newRow(dd.課金コード & Const単価) = ""
                    End If

                    newRow(dd.課金コード & Const金額) = dd._金額
                    ' Days are written only when positive; an empty count later makes the grid
                    ' cell show the amount alone.
                    If 0 < dd.居住日数 Then
                        newRow(dd.課金コード & Const個数) = dd.居住日数
                    Else
                        newRow(dd.課金コード & Const個数) = ""
                    End If
                    行目 = True
                End If
                当月請求合計 += dd._金額 'この計算にはサービス種類による絞込が関与しない。（居室料金は必ず表示するので）
            ElseIf 2 = ToInt(d.Data.課金単位, False) OrElse 3 = ToInt(d.Data.課金単位, False) Then
                ' 課金単位 2 and 3 entries are checked against the entry's own date-level flags, and
                ' several entries with one code add up: two entries at 500 with counts 2 and 3
                ' give amount 2500 and count 5.
                If Checkサービス種類(d.Is短期_日付単位, d.Is入所_日付単位) Then
                    If 1 = ToInt(d.Data.料金計算単位, False) Then
                        newRow(dd.課金コード & Const単価) = d.Data.単価
                    ElseIf 2 = ToInt(d.Data.料金計算単位, False) Then
                        newRow(dd.課金コード & Const単価) = "都度"
                    Else
                        newRow(dd.課金コード & Const単価) = ""
                    End If
                    ' The totals here use 単価 × 個数 rather than _金額, unlike the 課金単位 1 branch.
                    m_合計金額_Row(dd.課金コード) = ToAllInt(dd.単価.ToString()) * ToAllInt(dd.個数.ToString()) + ToAllInt(m_合計金額_Row(dd.課金コード).ToString())
                    m_合計個数_Row(dd.課金コード) = dd.個数 + ToAllInt(m_合計個数_Row(dd.課金コード).ToString())
                    ' A zero count writes nothing to the row but still marks the row as having
                    ' data.
                    If 0 = ToAllInt(dd.個数.ToString()) Then
                    Else
                        newRow(dd.課金コード & Const金額) = ToAllInt(newRow(dd.課金コード & Const金額).ToString()) + (ToAllInt(dd.単価.ToString()) * ToAllInt(dd.個数.ToString()))
                        newRow(dd.課金コード & Const個数) = dd.個数 + ToAllInt(newRow(dd.課金コード & Const個数).ToString())
                    End If
                    行目 = True
                End If
                当月請求合計 += dd._金額 'この計算にはサービス種類による絞込が関与しない。（居室料金は必ず表示するので）
            End If
        Next

        ' Exiting here also skips the rent and monthly-total additions below, so a resident with
        ' no passing entry adds nothing to either table or to the totals.
        If Not 行目 Then Exit Sub 'cカートのデータが無い場合にも、行が出力されてしまうので処理を終了させる。
        Const 個 As String = "個"

        'CSVに表示するデータの列には、フィルター条件は適用しない！！

        m_DataTable.Rows.Add(newRow)


        '++++++++++++++++++++++++++++++++
        'ここからは表示のための処理
        '++++++++++++++++++++++++++++++++
        newRow表示用 = m_DisplayTable.NewRow()
        newRow表示用(ConstClmName_氏名カナ) = newRow(ConstClmName_氏名カナ)
        newRow表示用(ConstClmName_Yobo) = lst.Is予防
        newRow表示用(ConstClmName_居住者_住宅版) = newRow(ConstClmName_居住者_住宅版)
        newRow表示用(ConstClmName_居室情報_住宅版) = newRow(ConstClmName_居室情報_住宅版)
        newRow表示用(ConstClmName_居室連番) = newRow(ConstClmName_居室連番)

        If Is老健版 OrElse Is特養版 OrElse Is介護医療院版 Then
        Else
            ' Money is shown as a backslash plus Format's grouped digits, e.g. 123456 becomes
            ' \123,456.
            newRow表示用(ConstClmName_家賃_住宅版) = "\" & Format(ToAllInt(newRow(ConstClmName_家賃_住宅版).ToString()), "##,##0")
            m_合計金額_Row(ConstClmName_家賃_住宅版) = ToAllInt(m_合計金額_Row(ConstClmName_家賃_住宅版).ToString()) + lst.居住利用_家賃
        End If

        For Each cs As cデータ_登録_有料サービス In m_カラムリスト

            ' An empty amount means no entry with this code passed the filter for this resident,
            ' so the grid cell stays empty.
            If newRow(cs.課金コード & Const金額).ToString = "" Then
                'サービス種類で抽出条件があった場合は、クリアされる。
            Else
                ' Per-count codes show the amount and the count on two lines, e.g. \2,500 then 5個.
                ' 課金単位 1 codes show the days in parentheses when a day count exists.
                If 2 = ToInt(cs.課金単位, False) OrElse 3 = ToInt(cs.課金単位, False) Then
                    newRow表示用(cs.課金コード) = "\" & Format(ToAllInt(newRow(cs.課金コード & Const金額).ToString()), "##,##0") & System.Environment.NewLine & newRow(cs.課金コード & Const個数).ToString() & 個
                ElseIf 1 = ToInt(cs.課金単位, False) Then
                    If newRow(cs.課金コード & Const個数).ToString() <> "" Then
                        newRow表示用(cs.課金コード) = "\" & Format(ToAllInt(newRow(cs.課金コード & Const金額).ToString()), "##,##0") & System.Environment.NewLine & "(" & newRow(cs.課金コード & Const個数).ToString() & ")"
                    Else
                        newRow表示用(cs.課金コード) = "\" & Format(ToAllInt(newRow(cs.課金コード & Const金額).ToString()), "##,##0")
                    End If
                End If
            End If
        Next

        m_合計金額_Row(ConstClmName_当月請求合計) = ToAllInt(m_合計金額_Row(ConstClmName_当月請求合計).ToString()) + 当月請求合計
        newRow表示用(ConstClmName_当月請求合計) = "\" & Format(当月請求合計, "##,##0")
        ' newRow is already in m_DataTable, so this write updates the CSV row in place.
        newRow(ConstClmName_当月請求合計) = 当月請求合計

        m_DisplayTable.Rows.Add(newRow表示用)

        m_dList.Add(newRow表示用)
        m_CSV_List.Add(newRow)
    End Sub
    Private Function Checkサービス種類(Is短期 As Boolean, Is入所 As Boolean) As Boolean
        Return Checkサービス種類(w画面モードによる絞り込み条件, Is短期, Is入所)
    End Function
    ''' <summary>
    ''' 全てが対象 and 入所とショートステイ let every entry through. The two short-stay modes require Is短期, the two
    ''' 入所 modes require Is入所, and any other mode value passes.
    ''' </summary>
    Public Shared Function Checkサービス種類(p画面モードによる絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み, Is短期 As Boolean, Is入所 As Boolean) As Boolean
        Select Case p画面モードによる絞り込み条件
            Case enサービス種類による絞込み.全てが対象, enサービス種類による絞込み.入所とショートステイ
                '処理なし
            Case enサービス種類による絞込み.ショートステイのみ
                If Is短期 Then
                Else
                    Return False
                End If
            Case enサービス種類による絞込み.入所のみ
                If Is入所 Then
                Else
                    Return False
                End If
            Case enサービス種類による絞込み.無指定とショートステイ
                If Is短期 Then
                Else
                    Return False
                End If
            Case enサービス種類による絞込み.無指定と入所
                If Is入所 Then
                Else
                    Return False
                End If
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Builds a fresh one-row summary on each call. It holds a row-count label, the rent total only
    ''' when the room-rent setting is on and the edition has a rent column, and the overall monthly
    ''' total. Per code it shows an amount, plus a count line for 課金単位 2 and 3, with unset totals
    ''' shown as \0 and 0個.
    ''' </summary>
    Private Sub makeGoukei()
        m_sumTable = m_DisplayTable.Clone()
        Dim sumRow As DataRow = m_sumTable.NewRow()

        sumRow(ConstClmName_居住者_住宅版) = "表示件数： " & m_DisplayTable.Rows.Count.ToString() & "件"

        If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
            If Is老健版 OrElse Is特養版 OrElse Is介護医療院版 Then
            Else
                sumRow(ConstClmName_家賃_住宅版) = "\" & Format(ToAllInt(m_合計金額_Row(ConstClmName_家賃_住宅版).ToString()), "##,##0")
            End If
        End If

        sumRow(ConstClmName_当月請求合計) = "\" & Format(ToAllInt(m_合計金額_Row(ConstClmName_当月請求合計).ToString()), "##,##0")

        For Each cs As cデータ_登録_有料サービス In m_カラムリスト

            Dim kinkei As String
            If 2 = ToInt(cs.課金単位, False) OrElse 3 = ToInt(cs.課金単位, False) Then
                kinkei = ""
                If Not m_合計金額_Row(cs.課金コード).ToString = "" Then
                    kinkei &= "\" & Format(ToAllInt(m_合計金額_Row(cs.課金コード).ToString()), "##,##0") & System.Environment.NewLine
                Else
                    kinkei = kinkei & "\0" & System.Environment.NewLine
                End If
                If Not m_合計個数_Row(cs.課金コード).ToString = "" Then
                    kinkei &= m_合計個数_Row(cs.課金コード).ToString() & "個"
                Else
                    kinkei &= "0個"
                End If
                sumRow(cs.課金コード) = kinkei
            ElseIf 1 = ToInt(cs.課金単位, False) Then
                If Not m_合計金額_Row(cs.課金コード).ToString = "" Then
                    sumRow(cs.課金コード) = "\" & Format(ToAllInt(m_合計金額_Row(cs.課金コード).ToString()), "##,##0")
                Else
                    sumRow(cs.課金コード) = "\0"
                End If
            End If

        Next

        m_sumTable.Rows.Add(sumRow)

    End Sub
    ''' <summary>
    ''' Default and name order both use cCashComparer ascending; the 居室順 functions use the 居室連番
    ''' comparer below.
    ''' </summary>
    Public Function GetDispData() As DataTable
        Return GetSortData(New cCashComparer(Of DataRow)(ソート順.昇順), m_dList, m_DisplayTable)
    End Function
    Public Function GetCsvData() As DataTable
        Return GetSortData(New cCashComparer(Of DataRow)(ソート順.昇順), m_CSV_List, m_DataTable)
    End Function

    Public Function GetDispData_名前順() As DataTable
        Return GetSortData(New cCashComparer(Of DataRow)(ソート順.昇順), m_dList, m_DisplayTable)
    End Function
    Public Function GetDispData_居室順() As DataTable
        Return GetSortData(New cソート_居室情報登録順(), m_dList, m_DisplayTable)
    End Function
    Public Function GetCsvData_名前順() As DataTable
        Return GetSortData(New cCashComparer(Of DataRow)(ソート順.昇順), m_CSV_List, m_DataTable)
    End Function
    Public Function GetCsvData_居室順() As DataTable
        Return GetSortData(New cソート_居室情報登録順(), m_CSV_List, m_DataTable)
    End Function
    ''' <summary>
    ''' Orders rows by their integer 居室連番 and puts Nothing first. Rows with equal numbers compare as
    ''' equal, and List.Sort does not keep their earlier relative order.
    ''' </summary>
    Private Class cソート_居室情報登録順
        Implements IComparer(Of DataRow)

        Public Function Compare(ByVal x As DataRow, ByVal y As DataRow) As Integer Implements IComparer(Of DataRow).Compare
            'Nothingは前に詰める
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            End If
            If CInt(x(ConstClmName_居室連番)) < CInt(y(ConstClmName_居室連番)) Then Return -1
            If CInt(x(ConstClmName_居室連番)) > CInt(y(ConstClmName_居室連番)) Then Return 1
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' Sorts the stored list itself, not a copy, then imports each row into an empty clone of the
    ''' table, so the result is detached from the live tables. Later calls start from the last sort
    ''' order.
    ''' </summary>
    Private Function GetSortData(T As IComparer(Of DataRow), lst As List(Of DataRow), tb As DataTable) As DataTable
        Dim tList As List(Of DataRow) = lst
        tList.Sort(T)
        Dim sortT As DataTable = tb.Clone

        For i As Integer = 0 To tList.Count - 1
            sortT.ImportRow(tList(i))
        Next

        Return sortT
    End Function

    ''' <summary>
    ''' Number parsing for cell text and totals goes through this helper, which calls FCLib's ToInt
    ''' with True; the filter checks call ToInt with False.
    ''' </summary>
    Private Function ToAllInt(ByVal str As String) As Integer
        Return FCLib.fc.ToInt(str, True)
    End Function
End Class
