' Extension methods that drive the equipment-price grid. データソース設定 runs the selectForGrid query,
' binds its DataView while keeping the previous sort, and then calls セル設定 to lock and colour
' cells; the sort helpers call セル設定 again after reordering. Edit handlers tick a row when a new
' price is typed, flag prices above the cap, and bulk-fill prices and tax categories. On save,
' エラー項目を洗い出しエラーメッセージを生成 turns error text into a message, and 更新用のインスタンスリストを作成 turns the checked
' rows without errors into update records with a log entry. The nested class holds the column
' positions and the shared lists that pair each editable column with its original-value copy.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text
Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.CommonExtension.DataGridViewExtension
Imports 一括登録ツール.CommonExtension.ListOfStringExtension
Imports 一括登録ツール.福祉用具貸与品情報._grid福祉用具Extension.grid福祉用具Extension

Namespace 福祉用具貸与品情報
Public Module _grid福祉用具Extension
    <Extension()>
    Public Sub DoubleBuffered有効化(dgv As DataGridView)
        Dim dgvType As Type = GetType(DataGridView)
        ' DoubleBuffered is a protected Control property, so it can only be set through
        ' reflection; enabling it reduces repaint flicker.
        Dim pi As PropertyInfo = dgvType.GetProperty("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic)
        pi.SetValue(dgv, True, Nothing)
    End Sub

    <Extension()>
    Public Sub RowHeaderCellを変更(dgv As DataGridView)
        ' Only rows created from the template after this call get the new header cell, so it has
        ' to run before data is bound.
        dgv.RowTemplate.HeaderCell = New DgvErrorIconLeftAlingedRowHeaderCell
    End Sub

    <Extension()>
    Public Sub データソース設定(dgv As DataGridView, Optional FK_サービス事業者 As String = "", Optional 貸与品の種類コード As String = "")
        Dim Sort_Propaty As String = String.Empty
        ' The DataSource is assumed to be a DataView, as set below; its sort string is kept so a
        ' reload keeps the user's ordering.
        If dgv.DataSource IsNot Nothing Then
            Sort_Propaty = CType(dgv.DataSource, DataView).Sort
        End If

        Dim dv As DataView = DBConnection.SafelyExecuteQuery(Query_M_登録情報_福祉用具.selectForGrid(FK_サービス事業者, 貸与品の種類コード)).DefaultView
        If Not String.IsNullOrWhiteSpace(Sort_Propaty) Then
            dv.Sort = Sort_Propaty
        End If

        dgv.DataSource = dv
        ' ReadOnly state and colours are per cell and are not part of the bound data, so they are
        ' reapplied after every rebind.
        Call dgv.セル設定()

        dgv.Focus()
    End Sub

    ''' <summary>
    ''' ReadOnlyCell塗る,必須項目塗る.
    ''' </summary>
    <Extension()>
    Public Sub セル設定(dgv As DataGridView)
        税区分はブランクでなければReadOnly(dgv)

        ' This runs after the tax cells are locked above, so the painting helpers see those cells
        ' as already read-only.
        Call PaintReadOnlyCells(dgv)
        Call PaintInputRequiredColumns(dgv, 必須入力項目)
    End Sub

    ''' <summary>
    ''' A tax category loaded from the database cannot be changed; only rows that loaded blank stay
    ''' editable. For example, a row loaded with '非課税' is locked, while a NULL row can still be
    ''' chosen.
    ''' </summary>
    Private Sub 税区分はブランクでなければReadOnly(dgv As DataGridView)
        For Each row As DataGridViewRow In dgv.Rows
            If Not String.IsNullOrWhiteSpace(Convert.ToString(row.Cells(ColumnIndex.税区分_修正前).Value)) Then
                row.Cells(ColumnIndex.税区分).ReadOnly = True
            End If
        Next
    End Sub

    ''' <summary>'商品コード'(M_登録情報_福祉用具.[商品コード])で昇順ソート。
    ''' </summary>
    <Extension()>
    Public Sub 商品コードでソート(dgv As DataGridView)
        ' The first column is the primary key and the rest break ties, in this order.
        Dim sortPropatyList As New List(Of String)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.商品コード).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.商品名カナ).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.貸与品の種類コード).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.上限一覧年月).DataPropertyName)

        dgv.SortByDataView(sortPropatyList)
        ' Cell state is set per grid row and sorting moves data to other rows, so it is reapplied.
        Call dgv.セル設定()
    End Sub

    ''' <summary>'商品名カナ'(M_登録情報_福祉用具.[商品名_カナ])で昇順ソート。
    ''' </summary>
    <Extension()>
    Public Sub 商品名カナでソート(dgv As DataGridView)
        Dim sortPropatyList As New List(Of String)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.商品名カナ).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.商品コード).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.貸与品の種類コード).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.上限一覧年月).DataPropertyName)

        dgv.SortByDataView(sortPropatyList)
        Call dgv.セル設定()
    End Sub

    ''' <summary>'貸与品の種類名'(M_登録情報_福祉用具.[貸与品の種類])でソート。
    ''' </summary>
    <Extension()>
    Public Sub 貸与品の種類コードでソート(dgv As DataGridView)
        Dim sortPropatyList As New List(Of String)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.貸与品の種類コード).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.商品コード).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.商品名カナ).DataPropertyName)
        sortPropatyList.Add(dgv.Columns(ColumnIndex.上限一覧年月).DataPropertyName)

        dgv.SortByDataView(sortPropatyList)
        Call dgv.セル設定()
    End Sub

    <Extension()>
    Public Sub 新価格入力でチェックをつける(dgv As DataGridView, e As DataGridViewCellEventArgs)
        ' Only edits to the new-price column in data rows count; RowIndex is -1 for the header
        ' row.
        If e.ColumnIndex = ColumnIndex.新価格 AndAlso e.RowIndex >= 0 Then
        Else
            Exit Sub
        End If

        Dim cell As DataGridViewCell
        cell = dgv(e.ColumnIndex, e.RowIndex)

        If Not String.IsNullOrWhiteSpace(Convert.ToString(cell.Value)) Then
            ' The tick is written into the bound DataView's checkbox column rather than the cell;
            ' clearing the price never removes it.
            CType(dgv.DataSource, DataView)(e.RowIndex)(ColumnIndex.checkbox) = 1
            dgv.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' 入力項目が変更されたならTrue.
    ''' </summary>
    <Extension()>
    Public Function 入力項目の変更を検出(dgv As DataGridView) As Boolean
        ' Each editable column is compared with its _修正前 copy after Trim; Convert.ToString turns
        ' NULL into "", so NULL against an empty string is not a change, and neither is 'abc '
        ' against 'abc'.
        For Each row As DataGridViewRow In dgv.Rows
            For Each kvp As KeyValuePair(Of Integer, Integer) In 必須入力項目と修正前項目のペア()
                If Not Convert.ToString(row.Cells(kvp.Key).Value).Trim = Convert.ToString(row.Cells(kvp.Value).Value).Trim Then
                    Return True
                End If
            Next
        Next

        Return False
    End Function

    <Extension()>
    Public Sub 上限価格以下の価格でない場合エラー表示(dgv As DataGridView, e As DataGridViewCellErrorTextNeededEventArgs)
        ' Only ticked rows are validated, and an existing error text is left as it is.
        If Not dgv.Rows(e.RowIndex).IsChecked(ColumnIndex.checkbox) Then Exit Sub

        If e.ColumnIndex = ColumnIndex.新価格 Then
            If Not String.IsNullOrEmpty(e.ErrorText) Then Exit Sub ' 早期決着
            Dim s As String = Convert.ToString(dgv(e.ColumnIndex, e.RowIndex).Value)
            Dim i As Integer = 0
            ' Non-integer or negative input is left to other validation and keeps its current
            ' error text.
            If Integer.TryParse(s, i) AndAlso i >= 0 Then
            Else
                Exit Sub
            End If

            'インサート後のセル再描画の際に呼ばれalertが出るのをさけるため、このタイミングでエラーテキストをクリア.
            e.ErrorText = String.Empty

            Dim 上限額 As Integer = 0
            ' A blank or unparsable cap leaves 上限額 at 0, which disables the check. With a cap of
            ' 1200, 1500 is flagged and 1200 is not.
            Integer.TryParse(Convert.ToString(dgv(ColumnIndex.貸与価格の上限_円, e.RowIndex).Value), 上限額)

            If 上限額 <> 0 AndAlso i > 上限額 Then
                e.ErrorText = "上限価格以下の価格を設定してください。"
            End If
        End If
    End Sub

    ''' <summary>エラー項目を洗い出しエラーメッセージを返す.戻り値が""ならエラーなし.
    ''' </summary>
    <Extension()>
    Public Function エラー項目を洗い出しエラーメッセージを生成(dgv As DataGridView) As String
        Dim 事前エラーセル数 As Integer = 0
        Dim 事前エラーあり行数Index As Integer = 0
        Dim エラー詳細リスト As New List(Of String)

        For Each row As DataGridViewRow In dgv.Rows
            ' Only rows carrying a row-level ErrorText are reported, so cell errors on a row
            ' without one are not listed.
            If String.IsNullOrEmpty(row.ErrorText) Then Continue For

            Dim sb As New StringBuilder
            ' The row number is 1-based for display, followed by the product name.
            sb.Append(String.Format("{0}行目（{1}）", row.Index + 1, row.Cells(ColumnIndex.商品名).Value))

            For Each cell As DataGridViewCell In row.Cells
                If Not String.IsNullOrEmpty(cell.ErrorText) Then
                    事前エラーセル数 += 1
                    ' Other error texts still count toward the cell total but add no detail line.
                    Select Case cell.ErrorText
                        Case "必須入力項目です。"
                            sb.Append(Environment.NewLine & String.Format("「{0}」が入力されていません。", dgv.Columns(cell.ColumnIndex).HeaderText))
                        Case "整数を入力してください。"
                            sb.Append(Environment.NewLine & String.Format("「{0}」には整数を入力してください。", dgv.Columns(cell.ColumnIndex).HeaderText))
                        Case "上限価格以下の価格を設定してください。"
                            sb.Append(Environment.NewLine & String.Format("「{0}」には上限価格以下の価格を設定してください。", dgv.Columns(cell.ColumnIndex).HeaderText))
                    End Select

                    ' This counts error cells, not rows. Once the tenth error cell is reached, the
                    ' number of error rows listed up to and including its row replaces 10 as the limit passed below.
                    If 事前エラーセル数 = 10 Then
                        事前エラーあり行数Index = エラー詳細リスト.Count + 1
                    End If
                End If
            Next
            エラー詳細リスト.Add(sb.ToString())
        Next

        If 事前エラーあり行数Index = 0 Then
            Return エラー詳細リスト.generateCollectionMessage("", "　…　以下{0}件のエラーがあります。", 10)
        Else
            Return エラー詳細リスト.generateCollectionMessage("", "　…　以下{0}件のエラーがあります。", 事前エラーあり行数Index)
        End If
    End Function

    <Extension()>
    Public Sub 価格の一括複写(dgv As DataGridView)
        Dim dv As DataView = DirectCast(dgv.DataSource, DataView)

        For i As Integer = 0 To dv.Count - 1 Step 1
            ' A blank, NULL (DBNull prints as "") or "0" new price receives the current price; any
            ' other value is kept.
            If String.IsNullOrWhiteSpace(dv(i)(ColumnIndex.新価格).ToString) OrElse dv(i)(ColumnIndex.新価格).ToString = "0" Then
                dv(i).BeginEdit()
                dv(i)(ColumnIndex.新価格) = dv(i)(ColumnIndex.現行価格)
                dv(i).EndEdit()
            End If
        Next
        dgv.FixBug_UnableToInputChars(dgv.CurrentCell)
    End Sub

    <Extension()>
    Public Sub 税区分一括設定(dgv As DataGridView)
        Dim dv As DataView = DirectCast(dgv.DataSource, DataView)

        For i As Integer = 0 To dv.Count - 1 Step 1
            If String.IsNullOrEmpty(dv(i)(ColumnIndex.税区分).ToString) Then
                ' Grid row i is assumed to line up with view row i, and the combo's items are
                ' assumed to follow the 税区分index order, so index 課税 picks that item.
                Dim dgvCmboBoxCell As DataGridViewComboBoxCell = DirectCast(dgv.Rows(i).Cells(ColumnIndex.税区分), DataGridViewComboBoxCell)
                dv(i).BeginEdit()
                dv(i)(ColumnIndex.税区分) = dgvCmboBoxCell.Items(税区分index.課税)
                dv(i).EndEdit()
            End If
        Next
        dgv.FixBug_UnableToInputChars(dgv.CurrentCell)
    End Sub

    <Extension()>
    Public Function 更新用のインスタンスリストを作成(dgv As DataGridView) As List(Of Update_M_登録情報_福祉用具.Fields)
        Dim result As New List(Of Update_M_登録情報_福祉用具.Fields)

        For Each row As DataGridViewRow In dgv.Rows
            ' Only ticked rows with no row-level error text become update records.
            If row.IsChecked(ColumnIndex.checkbox) AndAlso String.IsNullOrEmpty(row.ErrorText) Then
            Else
                Continue For
            End If

            Dim w As New Update_M_登録情報_福祉用具.Fields
            w.ログ更新情報 = ログ更新情報生成(row)
            ' Local time in the culture's default format, with slashes replaced by hyphens.
            w.レコード更新情報 = DateTime.Now.ToString.Replace("/", "-")

            w.有効フラグ = Convert.ToString(row.Cells(ColumnIndex.無効).Value)
            w.商品名_カナ = Convert.ToString(row.Cells(ColumnIndex.商品名カナ).Value)
            w.商品名 = Convert.ToString(row.Cells(ColumnIndex.商品名).Value)
            w.価格_201910 = Convert.ToString(row.Cells(ColumnIndex.新価格).Value)
            ' The 201910 start month is set only when a 厚労省 row was joined; the same value is
            ' written into the log entry.
            If Convert.ToBoolean(row.Cells(ColumnIndex.M_登録情報_福祉用具_厚労省の有無).Value) Then w.価格適用開始年月_201910 = "20191001"
            ' Removes a full-width bracketed note, turning '課税（内税）' back into '課税' as stored; the
            ' Replace then covers empty brackets, which the regex needs at least one character to
            ' match.
            w.税区分 = System.Text.RegularExpressions.Regex.Replace(Convert.ToString(row.Cells(ColumnIndex.税区分).Value), "（.+?）", "").Replace("（）", "")


            w.更新ユーザー情報 = My.Computer.Name & "\" & FCLibValues.LoginUserId
            w.更新キー = Convert.ToString(row.Cells(ColumnIndex.更新キー).Value)

            w.旧レコード更新情報 = Convert.ToString(row.Cells(ColumnIndex.レコード更新情報).Value)
            w.旧更新ユーザー情報 = Convert.ToString(row.Cells(ColumnIndex.更新ユーザー情報).Value)

            ' Keeps the grid row position so results can be traced back to their row.
            w.グリッド行インデックス = row.Index

            result.Add(w)
        Next

        Return result
    End Function

    ''' <summary>
    ''' Puts a new entry in front of the stored log, in the form time:machine:version:tool$changes,
    ''' then a tab, then the old log. Each change is written as column=old→new and joined with ';'.
    ''' When nothing changed and no 厚労省 row exists, the old log is returned untouched.
    ''' </summary>
    Private Function ログ更新情報生成(row As DataGridViewRow) As String
        Dim sb As New StringBuilder

        Dim originalMessage As String = row.Cells(ColumnIndex.ログ更新情報).Value.ToString

        sb.Append(DateTime.Now.ToString.Replace("/", "-"))
        sb.Append(":")
        sb.Append(My.Computer.Name)
        sb.Append(":")
        sb.Append(Assembly.GetEntryAssembly.GetName.Version.ToString)
        sb.Append(":")
        sb.Append("福祉用具貸与品情報 一括登録ツール")
        sb.Append("$")

        Dim isChanged As Boolean = False
        Dim isFirstChange As Boolean = True
        For Each kvp As KeyValuePair(Of Integer, Integer) In 必須入力項目と修正前項目のペア()
            If Not Convert.ToString(row.Cells(kvp.Key).Value).Trim = Convert.ToString(row.Cells(kvp.Value).Value).Trim Then
                isChanged = True
                If isFirstChange Then
                    isFirstChange = False
                Else
                    sb.Append(";")
                End If
                sb.Append(row.Cells(kvp.Key).DataGridView.Columns(kvp.Key).DataPropertyName)
                sb.Append("=")
                sb.Append(row.Cells(kvp.Value).Value)
                sb.Append("→")
                sb.Append(row.Cells(kvp.Key).Value)
            End If
        Next

        ' A joined 厚労省 row always counts as a change, because saving sets the start month to
        ' 20191001.
        If Convert.ToBoolean(row.Cells(ColumnIndex.M_登録情報_福祉用具_厚労省の有無).Value) Then
            isChanged = True
            If isFirstChange Then
                isFirstChange = False
            Else
                sb.Append(";")
            End If
            sb.Append(row.Cells(ColumnIndex.上限一覧年月).DataGridView.Columns(ColumnIndex.上限一覧年月).DataPropertyName)
            sb.Append("=")
            sb.Append(row.Cells(ColumnIndex.上限一覧年月).Value)
            sb.Append("→")
            sb.Append("20191001")
        End If

        sb.Append(ControlChars.Tab)
        sb.Append(originalMessage)

        If isChanged Then
            Dim newMessage As String = sb.ToString
            ' Length is measured in code page 932 bytes. Each loop pass removes the second-to-last
            ' character, so the final character is kept and the oldest log text is cut first. For
            ' example, 995 bytes gives 6 passes and 6 characters removed, possibly more than
            ' needed when a character takes two bytes.
            Dim nowByteLength As Integer = Encoding.GetEncoding(932).GetByteCount(newMessage)
            If nowByteLength > 990 Then
                For i As Integer = nowByteLength To 990 Step -1
                    newMessage = newMessage.Remove(newMessage.Count - 2, 1)
                Next
            End If

            Return newMessage
        Else
            Return originalMessage
        End If
    End Function

    '************************************************************
    Public Class grid福祉用具Extension

        ''' <summary>
        ''' Positions of the tax-category combo items.
        ''' </summary>
        Public Enum 税区分index
            空白
            非課税
            課税
        End Enum

        ''' <summary>
        ''' Grid column positions, which follow the select-list order of selectForGrid.
        ''' </summary>
        Public Enum ColumnIndex
            checkbox
            商品名
            商品名カナ
            商品コード
            上限一覧年月
            現行価格
            矢印
            新価格
            税区分
            平均貸与価格_円
            貸与価格の上限_円
            貸与品の種類コード
            貸与品の種類
            提供事業所

            提供事業所名
            無効
            登録コード
            商品名_修正前
            商品名カナ_修正前
            新価格_修正前
            税区分_修正前
            有効フラグ_修正前
            更新キー
            ''' <summary>
            ''' Holds 'True' or 'False' text from the query, read with Convert.ToBoolean.
            ''' </summary>
            M_登録情報_福祉用具_厚労省の有無
            レコード更新情報
            更新ユーザー情報
            ログ更新情報
        End Enum

        ''' <summary>
        ''' Filled on the first call and shared by all grids afterwards.
        ''' </summary>
        Private Shared _必須入力項目 As New List(Of Integer)
        Public Shared Function 必須入力項目() As List(Of Integer)
            If _必須入力項目.Count = 0 Then
                _必須入力項目.Add(ColumnIndex.商品名)
                _必須入力項目.Add(ColumnIndex.商品名カナ)
                _必須入力項目.Add(ColumnIndex.新価格)
                _必須入力項目.Add(ColumnIndex.税区分)
            End If

            Return _必須入力項目
        End Function

        Private Shared _数値入力項目 As New List(Of Integer)
        Public Shared Function 数値項目() As List(Of Integer)
            If _数値入力項目.Count = 0 Then
                _数値入力項目.Add(ColumnIndex.新価格)
            End If

            Return _数値入力項目
        End Function

        Private Shared _修正前項目 As New List(Of Integer)
        Public Shared Function 修正前項目() As List(Of Integer)
            If _修正前項目.Count = 0 Then
                _修正前項目.Add(ColumnIndex.商品名_修正前)
                _修正前項目.Add(ColumnIndex.商品名カナ_修正前)
                _修正前項目.Add(ColumnIndex.新価格_修正前)
                _修正前項目.Add(ColumnIndex.税区分_修正前)
            End If

            Return _修正前項目
        End Function

        ''' <summary>
        ''' Pairs the two lists by position, so 商品名 pairs with 商品名_修正前, 新価格 with 新価格_修正前, and so on.
        ''' Both lists must have the same length, or indexing the shorter one fails.
        ''' </summary>
        Public Shared Function 必須入力項目と修正前項目のペア() As Dictionary(Of Integer, Integer)
            Dim result As New Dictionary(Of Integer, Integer)
            Dim list_Cnt As Integer = Convert.ToInt32(IIf((必須入力項目.Count > 修正前項目.Count), 必須入力項目.Count, 修正前項目.Count))
            For i As Integer = 0 To list_Cnt - 1 Step 1
                result.Add(必須入力項目(i), 修正前項目(i))
            Next

            Return result
        End Function
    End Class

End Module
End Namespace
