' Drives a bulk-edit grid for extra-cost services. It loads rows from a query into a
' DataView-bound DataGridView, locks and colours cells, re-sorts, fills prices and tax categories
' in bulk, recomputes tax-inclusive prices, summarises cell errors and turns selected rows into
' update records. The nested class holds the column positions and lazily built column lists that
' the module's extension methods share. After every load or sort, セル設定 runs again so per-row
' read-only state and colouring fit the rows now shown. Column positions also serve as field
' positions in the bound DataView, so the grid's column order and the query's field order must
' stay in step.
Imports FCLib
Imports System.Text
Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.保険外サービス._grid保険外サービスExtension.grid保険外サービスExtension

Namespace 保険外サービス
Public Module _grid保険外サービスExtension
    Public Class grid保険外サービスExtension
        ''' <summary>
        ''' Shared lists start empty and are filled on the first call to their accessor below, so
        ''' each is built once per process and then reused.
        ''' </summary>
        Private Shared _必須入力項目 As New List(Of Integer)
        Private Shared _数値入力項目 As New List(Of Integer)
        Private Shared _修正前項目 As New List(Of Integer)
        ''' <summary>
        ''' Grid column positions. The same numbers index fields of the bound DataView rows, for
        ''' example v(i)(ColumnIndex.新価格_本体).
        ''' </summary>
        Public Enum ColumnIndex
            checkbox = 0
            課金名称 = 1
            名称カナ = 2
            課金コード = 3
            分類 = 4
            料金計算単位 = 5
            税区分 = 6
            旧価格_税込み = 7
            複写不要 = 8
            矢印 = 9
            新価格_本体 = 10
            新価格_税込み = 11
            課金名称_修正前 = 12
            名称カナ_修正前 = 13
        End Enum

        ''' <summary>
        ''' Codes held in the 料金計算単位 column. Only 都度 (3) changes behaviour, by locking the price
        ''' cell.
        ''' </summary>
        Public Enum 料金計算単位
            不明 = 0
            回毎 = 1
            時間毎 = 2
            都度 = 3
        End Enum

        ''' <summary>
        ''' Positions in the tax combo's item list, used as an index when filling defaults. The
        ''' member names are also compared as text against the cell value when computing prices.
        ''' </summary>
        Public Enum 税区分index
            空白 = 0
            非課税 = 1
            課税 = 2
            課税_軽減税率対象 = 3
            課税_軽減税率対象_食事関連 = 4
        End Enum
        Public Shared Function 必須入力項目() As List(Of Integer)
            If _必須入力項目.Count = 0 Then
                _必須入力項目.Add(ColumnIndex.課金名称)
                _必須入力項目.Add(ColumnIndex.名称カナ)
                _必須入力項目.Add(ColumnIndex.新価格_本体)
                _必須入力項目.Add(ColumnIndex.税区分)
            End If
            Return _必須入力項目
        End Function

        Public Shared Function 数値項目() As List(Of Integer)
            If _数値入力項目.Count = 0 Then
                _数値入力項目.Add(ColumnIndex.新価格_本体)
            End If
            Return _数値入力項目
        End Function
        Public Shared Function 修正前項目() As List(Of Integer)
            If _修正前項目.Count = 0 Then
                _修正前項目.Add(ColumnIndex.課金名称_修正前)
                _修正前項目.Add(ColumnIndex.名称カナ_修正前)
            End If
            Return _修正前項目
        End Function
        ''' <summary>
        ''' Pairs each required column with the "before edit" column at the same position, stopping
        ''' at the shorter list. With 4 required and 2 before-edit columns this gives 課金名称→課金名称_修正前
        ''' and 名称カナ→名称カナ_修正前. Price and tax category are never compared.
        ''' </summary>
        Public Shared Function 必須入力項目と修正前項目のペア() As Dictionary(Of Integer, Integer)
            Dim cnt As Integer
            Dim d As New Dictionary(Of Integer, Integer)
            cnt = Convert.ToInt32(IIf(必須入力項目.Count < 修正前項目.Count, 必須入力項目.Count, 修正前項目.Count))
            For i = 0 To cnt - 1
                d.Add(必須入力項目()(i), 修正前項目()(i))
            Next
            Return d
        End Function
        Public Shared _サービス区分 As String = "付帯または単独サービス"
    End Class

    ''' <summary>
    ''' The columns that the form names: the row's changed (ticked) flag, its error flag (the
    ''' 複写不要 box, a row that is always saved, checked beside the tick as the sibling screens check
    ''' theirs) and the price typed in.
    ''' </summary>
    Public Enum Grid_保険外サービス_列定義
        変更行 = grid保険外サービスExtension.ColumnIndex.checkbox
        エラー発生有 = grid保険外サービスExtension.ColumnIndex.複写不要
        単価 = grid保険外サービスExtension.ColumnIndex.新価格_本体
    End Enum

    ''' <summary>
    ''' DoubleBuffered is a protected property of Control, so it is set through reflection to reduce
    ''' flicker when many cells repaint.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub DoubleBuffered有効化(dgv As DataGridView)
        Dim pi As Reflection.PropertyInfo
        Dim info = GetType(DataGridView)
        pi = info.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        pi.SetValue(dgv, True, Nothing)
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub RowHeaderCellを変更(dgv As DataGridView)
        dgv.RowTemplate.HeaderCell = New DgvErrorIconLeftAlingedRowHeaderCell
    End Sub

    ''' <summary>
    ''' Re-queries the data while keeping the user's sort. The old view's Sort string is saved
    ''' before the DataSource is replaced and applied to the new view. Cell settings are applied
    ''' only after binding, because they act on the rows created for the new data.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub データソース設定(dgv As DataGridView)
        Dim strDataView As String = String.Empty
        If dgv.DataSource IsNot Nothing Then
            strDataView = CType(dgv.DataSource, DataView).Sort
        End If
        Dim dv As DataView = DBConnection.SafelyExecuteQuery(Query_M_登録情報_保険外サービス.selectForGrid).DefaultView

        If Not String.IsNullOrWhiteSpace(strDataView) Then
            dv.Sort = strDataView
        End If

        dgv.DataSource = dv
        dgv.セル設定
        dgv.Focus()
    End Sub
    <System.Runtime.CompilerServices.Extension()>
    Public Sub セル設定(dgv As DataGridView)
        dgv.料金計算単位による金額のReadOnly
        dgv.PaintReadOnlyCells
        dgv.PaintInputRequiredColumns(grid保険外サービスExtension.必須入力項目)
    End Sub
    <System.Runtime.CompilerServices.Extension()>
    Private Sub 料金計算単位による金額のReadOnly(dgv As DataGridView)
        For Each r As DataGridViewRow In dgv.Rows
            Dim val As Integer = fc.ToInt(r.Cells(ColumnIndex.料金計算単位).Value.ToString, False)
            If val = 料金計算単位.都度 Then
                r.Cells(ColumnIndex.料金計算単位).Value = "3.都度（各スケジュールで設定）"
                r.Cells(ColumnIndex.新価格_本体).ReadOnly = True
            Else
                r.Cells(ColumnIndex.新価格_本体).ReadOnly = False
            End If
        Next


    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub 課金コードでソート(dgv As DataGridView)
        Dim l As New List(Of String)
        l.Add(dgv.Columns(ColumnIndex.課金コード).DataPropertyName)
        dgv.SortByDataView(l)
        dgv.セル設定
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub カナ名称でソート(dgv As DataGridView)
        Dim l As New List(Of String)
        l.Add(dgv.Columns(ColumnIndex.名称カナ).DataPropertyName)
        dgv.SortByDataView(l)
        dgv.セル設定
    End Sub

    ''' <summary>
    ''' Sorts by category first, then by charge code inside each category.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub 分類でソート(dgv As DataGridView)
        Dim l As New List(Of String)
        l.Add(dgv.Columns(ColumnIndex.分類).DataPropertyName)
        l.Add(dgv.Columns(ColumnIndex.課金コード).DataPropertyName)
        dgv.SortByDataView(l)
        dgv.セル設定
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub 新価格入力でチェックをつける(dgv As DataGridView, e As DataGridViewCellEventArgs)
        If e.ColumnIndex <> ColumnIndex.新価格_本体 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim c As DataGridViewCell = dgv(e.ColumnIndex, e.RowIndex)
        If Not String.IsNullOrWhiteSpace(Convert.ToString(c.Value)) Then
            Dim v = CType(dgv.DataSource, DataView)
            v.Item(e.RowIndex).Item(0) = 1
            dgv.Refresh
        End If
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub 新価格入力で税込み価格を自動計算する(dgv As DataGridView, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        If e.ColumnIndex <> ColumnIndex.新価格_本体 AndAlso e.ColumnIndex <> ColumnIndex.税区分 Then
            Exit Sub
        End If
        指定した行の税込み価格を自動計算する(dgv, e.RowIndex)
    End Sub

    ''' <summary>
    ''' Returns True at the first row where a name or kana differs from its before-edit copy after
    ''' trimming. It is not an extension method and is called with the grid as an argument.
    ''' </summary>
    Public Function 入力項目の変更を検出(dgv As DataGridView) As Boolean
        For Each r As DataGridViewRow In dgv.Rows
            For Each kv As KeyValuePair(Of Integer, Integer) In grid保険外サービスExtension.必須入力項目と修正前項目のペア
                If Convert.ToString(r.Cells(kv.Key).Value).Trim <> Convert.ToString(r.Cells(kv.Value).Value).Trim Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function

    <Runtime.CompilerServices.Extension()>
    Public Function エラー項目を洗い出しエラーメッセージを生成(dgv As DataGridView) As String
        Dim errRowCounter As Integer = 0
        Dim errorCount As Integer = 0
        Dim errRowCounterAtMaximumErrorsPerRow As Integer = 0
        Dim listOfErrorMessagePerRow As New List(Of String)
        For Each r As DataGridViewRow In dgv.Rows
            errRowCounter += 1
            If Not String.IsNullOrEmpty(r.ErrorText) Then
                Dim sb As New StringBuilder
                sb.Append($"{r.Index + 1}行目（{r.Cells(ColumnIndex.課金名称).Value}）")
                For Each c As DataGridViewCell In r.Cells
                    If Not String.IsNullOrEmpty(c.ErrorText) Then
                        errorCount += 1
                        Select Case c.ErrorText
                            Case "必須入力項目です。"
                                sb.Append($"{Environment.NewLine}「{dgv.Columns(c.ColumnIndex).HeaderText}」が入力されていません。")
                            Case "整数を入力してください。"
                                sb.Append($"{Environment.NewLine}「{dgv.Columns(c.ColumnIndex).HeaderText}」には整数を入力してください。")
                        End Select
                        If errorCount = 10 Then
                            errRowCounterAtMaximumErrorsPerRow = errRowCounter
                        End If
                    End If
                Next
                listOfErrorMessagePerRow.Add(sb.ToString)
            End If
        Next
        If errRowCounterAtMaximumErrorsPerRow = 0 Then
            Return listOfErrorMessagePerRow.generateCollectionMessage("", "　…　以下{0}件のエラーがあります。", 10)
        Else
            Return listOfErrorMessagePerRow.generateCollectionMessage("", "　…　以下{0}件のエラーがあります。", errRowCounterAtMaximumErrorsPerRow)
        End If
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Sub 価格の一括複写(dgv As DataGridView)
        Dim v = CType(dgv.DataSource, DataView)
        For i = 0 To v.Count - 1
            If String.IsNullOrWhiteSpace(v(i)(ColumnIndex.新価格_本体).ToString) Then
                v.Item(i).BeginEdit()
                v.Item(i).Item(ColumnIndex.新価格_本体) = v.Item(i).Item(ColumnIndex.旧価格_税込み)
                If Not String.IsNullOrWhiteSpace(v.Item(i).Item(ColumnIndex.税区分).ToString) Then
                    指定した行の税込み価格を自動計算する(dgv, i)
                End If
                v.Item(i).EndEdit()
            End If
        Next
        dgv.FixBug_UnableToInputChars(dgv.CurrentCell)
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub 税区分一括設定(dgv As DataGridView)
        Dim v = CType(dgv.DataSource, DataView)
        For i = 0 To v.Count - 1
            If String.IsNullOrEmpty(v(i)(ColumnIndex.税区分).ToString) Then
                Dim cmb = CType(dgv.Rows(i).Cells(ColumnIndex.税区分), DataGridViewComboBoxCell)
                v.Item(i).BeginEdit()
                v.Item(i).Item(ColumnIndex.税区分) = cmb.Items(税区分index.非課税)
                If Not String.IsNullOrWhiteSpace(v(i)(ColumnIndex.新価格_本体).ToString) Then
                    v(i)(ColumnIndex.新価格_税込み) = v(i)(ColumnIndex.新価格_本体)
                End If
                v.Item(i).EndEdit()
            End If
        Next
        dgv.FixBug_UnableToInputChars(dgv.CurrentCell)
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Function 更新用のインスタンスリストを作成(dgv As DataGridView) As List(Of Update_M_登録情報_保険外サービス.Fields)
        Dim l As New List(Of Update_M_登録情報_保険外サービス.Fields)
        For Each r As DataGridViewRow In dgv.Rows
            ' AndAlso binds tighter than OrElse. A row is taken when it is ticked with no row
            ' error, or whenever its 複写不要 box is ticked, errors or not.
            If r.IsChecked(ColumnIndex.checkbox) AndAlso String.IsNullOrEmpty(r.ErrorText) OrElse r.IsChecked(ColumnIndex.複写不要) Then
                Dim f As New Update_M_登録情報_保険外サービス.Fields
                f.ログ更新情報 = ログ更新情報生成(r)
                f.課金コード = Convert.ToString(r.Cells(ColumnIndex.課金コード).Value)
                f.名称カナ = Convert.ToString(r.Cells(ColumnIndex.名称カナ).Value)
                f.課金名称 = Convert.ToString(r.Cells(ColumnIndex.課金名称).Value)
                f.金額 = Convert.ToString(r.Cells(ColumnIndex.新価格_税込み).Value)
                f.金額_本体 = Convert.ToString(r.Cells(ColumnIndex.新価格_本体).Value)
                f.税区分 = Convert.ToString(r.Cells(ColumnIndex.税区分).Value)
                f.更新ユーザー情報 = My.Computer.Name & "\" & FCLibValues.LoginUserId
                ' The unit name is always written as "回", whatever the row's calculation unit.
                f.課金単位名称 = "回"
                ' Keeps the grid row position so results for each record can be matched back to
                ' its row.
                f.グリッド行インデックス = r.Index
                If r.IsChecked(ColumnIndex.複写不要) Then f.複写不要 = True
                l.Add(f)
            End If
        Next
        Return l
    End Function

    ''' <summary>
    ''' 指定した行の税込み価格を自動計算する
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub 指定した行の税込み価格を自動計算する(dgv As DataGridView, rowIndex As Integer)
        ' rowIndex indexes the DataView, which holds the rows in the grid's displayed order. Blank
        ' price or tax category writes an empty tax-inclusive price. A price that is not an
        ' integer leaves the cell unchanged.
        Dim price As String = Convert.ToString(CType(dgv.DataSource, DataView)(rowIndex)(ColumnIndex.新価格_本体))
        Dim item As String = Convert.ToString(CType(dgv.DataSource, DataView)(rowIndex)(ColumnIndex.税区分))
        Dim price_zeikomi As String = String.Empty

        If Not String.IsNullOrWhiteSpace(price) AndAlso Not String.IsNullOrWhiteSpace(Convert.ToString(item)) Then
            Dim n As Integer
            If Not Integer.TryParse(price, n) Then
                Exit Sub
            End If

            ' Example: 非課税 with price "1000" stores "1000". 課税 goes through Utility.Calc税込金額. Any
            ' other category, including the reduced-rate ones, leaves the result empty.
            If item = 税区分index.非課税.ToString Then
                price_zeikomi = price
            ElseIf item = 税区分index.課税.ToString Then
                Dim price_zeikomi_int As Integer = Utility.Calc税込金額(n)
                price_zeikomi = price_zeikomi_int.ToString
            End If
        End If
        CType(dgv.DataSource, DataView)(rowIndex)(ColumnIndex.新価格_税込み) = price_zeikomi
        dgv.Refresh
    End Sub

    Private Function ログ更新情報生成(row As DataGridViewRow) As String
        Dim ログ更新情報 As String = "<新規追加>"
        Dim 更新したプログラムのパス_デバッグ用 As String = "各種登録情報_保険外サービス一括登録"
        ログ更新情報 = fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日(False)) & ":" & fc.nネットワーク関係.コンピュータ名 & ":" & fc.aシステム関係.バージョン番号_簡易 & ":" & 更新したプログラムのパス_デバッグ用 & "$" & ログ更新情報
        Return ログ更新情報
    End Function

End Module
End Namespace
