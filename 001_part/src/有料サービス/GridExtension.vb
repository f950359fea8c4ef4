' Extends a DataGridView bound to a DataView of service charges so users can enter new prices for
' many charges at once. データソース設定 loads rows through a query that depends on the shared _サービス区分 and
' _is住宅版 fields. It then runs セル設定, which hides the day-count columns and sets ReadOnly per row;
' every sort method runs セル設定 again. Cell-leave handlers tick rows and write tax-included prices
' into the column right after each base price, and the bulk copy and tax-class methods reuse the
' same calculation. 更新用のインスタンスリストを作成 turns included rows into update field instances. ColumnIndex
' must match the column order of both the grid and the bound view.
Imports 一括登録ツール.Utility
Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.有料サービス._grid有料サービスExtension.grid有料サービスExtension
Imports FCLib

Namespace 有料サービス

    ''' <summary>
    ''' gridControlの拡張関数
    ''' </summary>
    Public Module _grid有料サービスExtension

        Public Class grid有料サービスExtension

#Region "メンバー定数･変数"

            ''' <summary>
            ''' Charge-unit codes read from the 課金単位 cell. 月単位 (1) is the only value that unlocks
            ''' the four day-count base price cells, and 随時 (3) maps to the unit name 回 when saving.
            ''' </summary>
            Public Enum 課金単位
                不明 = 0
                月単位
                日単位
                随時
            End Enum

            ''' <summary>
            ''' Codes from the 料金計算単位 cell: 指定 (2) moves editing from 新価格_本体 to 新価格初期値_本体, and any
            ''' other value does the reverse.
            ''' </summary>
            Public Enum 料金計算単位
                不明 = 0
                固定
                指定
            End Enum

            ''' <summary>
            ''' Member names are compared as strings with the 税区分 cell text. The integer values
            ''' index the combo box items in 税区分一括設定, so member order must match the combo list
            ''' order.
            ''' </summary>
            Public Enum 税区分index
                空白 = 0
                非課税
                課税
                軽減税率 'VB.netでコードを書く分には軽減税率と軽減税率食事関連は等価です
                軽減税率食事関連
            End Enum

            ''' <summary>
            ''' Each value serves both as a grid column index and as an item index into the bound
            ''' DataView. Every new base price column is followed directly by its tax-included
            ''' column because the tax calculation writes to col + 1: 15→16, 17→18, 19→20, 21→22,
            ''' 23→24 and 25→26.
            ''' </summary>
            Public Enum ColumnIndex
                checkbox = 0
                課金名称 = 1
                名称カナ = 2
                課金コード = 3
                課金単位 = 4
                料金計算単位 = 5
                税区分 = 6
                旧価格_税込み = 7
                旧価格_28日 = 8
                旧価格_29日 = 9
                旧価格_30日 = 10
                旧価格_31日 = 11
                旧価格_初期値 = 12
                複写不要 = 13
                矢印 = 14
                新価格_本体 = 15
                新価格_税込み = 16
                新価格_本体_28日 = 17
                新価格_税込み_28日 = 18
                新価格_本体_29日 = 19
                新価格_税込み_29日 = 20
                新価格_本体_30日 = 21
                新価格_税込み_30日 = 22
                新価格_本体_31日 = 23
                新価格_税込み_31日 = 24
                新価格初期値_本体 = 25
                新価格初期値_税込み = 26
                課金名称_修正前 = 27
                名称カナ_修正前 = 28
                表示順SEQ = 29
            End Enum

            ''' <summary>
            ''' Column lists are filled by their accessor on the first call while still empty.
            ''' Callers get the shared list itself, so any change they make to it persists for every
            ''' later caller.
            ''' </summary>
            Private Shared _必須入力項目 As New List(Of Integer)
            Private Shared _数値入力項目 As New List(Of Integer)
            Private Shared _修正前項目 As New List(Of Integer)

            ''' <summary>
            ''' Shared by all grids and set before データソース設定. It selects the grid query, decides
            ''' whether the day-count columns are hidden and whether day-count prices are written
            ''' into update fields.
            ''' </summary>
            Public Shared _サービス区分 As サービス区分
            ''' <summary>
            ''' Used only as an argument to the grid query.
            ''' </summary>
            Public Shared _is住宅版 As Boolean = False

#End Region

#Region "メソッド"

            ''' <summary>
            ''' Holds name, kana, tax class and new base price; セル設定 passes this list to
            ''' PaintInputRequiredColumns.
            ''' </summary>
            Public Shared Function 必須入力項目() As List(Of Integer)
                If _必須入力項目.Count = 0 Then
                    _必須入力項目.Add(ColumnIndex.課金名称)
                    _必須入力項目.Add(ColumnIndex.名称カナ)
                    _必須入力項目.Add(ColumnIndex.税区分)
                    _必須入力項目.Add(ColumnIndex.新価格_本体)
                End If
                Return _必須入力項目
            End Function

            ''' <summary>
            ''' Lists only the base price columns, since the tax-included columns are filled by
            ''' calculation rather than typed.
            ''' </summary>
            Public Shared Function 数値項目() As List(Of Integer)
                If _数値入力項目.Count = 0 Then
                    _数値入力項目.Add(ColumnIndex.新価格_本体)
                    _数値入力項目.Add(ColumnIndex.新価格初期値_本体)
                    _数値入力項目.Add(ColumnIndex.新価格_本体_28日)
                    _数値入力項目.Add(ColumnIndex.新価格_本体_29日)
                    _数値入力項目.Add(ColumnIndex.新価格_本体_30日)
                    _数値入力項目.Add(ColumnIndex.新価格_本体_31日)
                End If
                Return _数値入力項目
            End Function

            ''' <summary>
            ''' Holds the two hidden columns that keep the name and kana as loaded, which the query
            ''' fills with copies of the current values.
            ''' </summary>
            Public Shared Function 修正前項目() As List(Of Integer)

                If _修正前項目.Count = 0 Then
                    _修正前項目.Add(ColumnIndex.課金名称_修正前)
                    _修正前項目.Add(ColumnIndex.名称カナ_修正前)
                End If

                Return _修正前項目
            End Function

            ''' <summary>
            ''' Returns a new, empty dictionary on every call, so 入力項目の変更を検出 gets no key/value
            ''' column pairs to compare.
            ''' </summary>
            Public Shared Function 必須入力項目と修正前項目のペア() As Dictionary(Of Integer, Integer)
                Dim ret As New Dictionary(Of Integer, Integer)()
                Return ret
            End Function

#End Region

        End Class

#Region "メソッド"

        ''' <summary>
        ''' DoubleBufferedプロパティを無理やり有効にする
        ''' </summary>
        ''' <param name="dgv"></param>
        <System.Runtime.CompilerServices.Extension>
        Public Sub DoubleBuffered有効化(ByVal dgv As DataGridView)
            'DoubledBufferedをtrueにすると描写速度が5～10倍くらい向上する
            Dim pi As System.Reflection.PropertyInfo
            Dim t As Type = GetType(DataGridView)
            ' DoubleBuffered is a non-public instance property, so reflection with the NonPublic
            ' flag is used to reach it from outside the control.
            pi = t.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            pi.SetValue(dgv, True, Nothing)
        End Sub

        ''' <summary>
        ''' RowHeaderCellをDataGridViewErrorIconLeftAlingedRowHeaderCell()に変更する
        ''' </summary>
        ''' <param name="dgv"></param>
        <System.Runtime.CompilerServices.Extension>
        Public Sub RowHeaderCellを変更(ByVal dgv As DataGridView)
            ' Only rows created from the template after this assignment get the new header cell
            ' type, so this must run before rows are bound.
            dgv.RowTemplate.HeaderCell = New DgvErrorIconLeftAlingedRowHeaderCell()
        End Sub

        ''' <summary>
        ''' データソースの設定
        ''' </summary>
        ''' <param name="dgv">対象のgridControl</param>
        <System.Runtime.CompilerServices.Extension>
        Public Sub データソース設定(ByVal dgv As DataGridView,
                                    Optional 課金単位 As String = "")
            Dim previousSort As String = String.Empty

            ' The current sort string is saved so that a reload keeps the user's ordering; the
            ' cast expects any existing source to be a DataView.
            If dgv.DataSource IsNot Nothing Then previousSort = CType(dgv.DataSource, DataView).Sort

            ' The optional 課金単位 argument goes to the query together with the two shared fields,
            ' and the resulting view replaces the old one entirely.
            Dim src As DataView = DBConnection.SafelyExecuteQuery(Query_M_登録情報_有料サービス.selectForGrid(_サービス区分, _is住宅版, 課金単位)).DefaultView

            If Not String.IsNullOrWhiteSpace(previousSort) Then src.Sort = previousSort

            ' Binding creates fresh rows with default cell states, so セル設定 must follow to reapply
            ' column visibility, ReadOnly flags and painting.
            dgv.DataSource = src
            セル設定(dgv)
            dgv.Focus()
        End Sub

        ''' <summary>
        ''' Reapplies column visibility and per-row ReadOnly flags for the current rows, then paints
        ''' read-only and required cells.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Sub セル設定(ByVal dgv As DataGridView)
            ' Only 有料サービス grids lose the day-count columns; the helper itself checks the same
            ' condition again.
            If _サービス区分 = サービス区分.有料サービス Then サービス指定による列の非表示(dgv)
            ''Readoly変更
            '保険外サービスの場合、課金単位によって金額のReadOnlyを設定
            課金単位による金額のReadOnly(dgv)
            料金計算単位による金額のReadOnly(dgv)

            dgv.PaintReadOnlyCells()
            dgv.PaintInputRequiredColumns(必須入力項目)
        End Sub

        Private Sub サービス指定による列の非表示(ByVal dgv As DataGridView)
            If _サービス区分 = サービス区分.有料サービス Then
                ' These are the same twelve columns that 日割単価列の表示切替 toggles: four old day prices
                ' plus the new base and tax-included prices for 28 to 31 days.
                dgv.Columns(ColumnIndex.旧価格_28日).Visible = False
                dgv.Columns(ColumnIndex.旧価格_29日).Visible = False
                dgv.Columns(ColumnIndex.旧価格_30日).Visible = False
                dgv.Columns(ColumnIndex.旧価格_31日).Visible = False
                dgv.Columns(ColumnIndex.新価格_本体_28日).Visible = False
                dgv.Columns(ColumnIndex.新価格_本体_29日).Visible = False
                dgv.Columns(ColumnIndex.新価格_本体_30日).Visible = False
                dgv.Columns(ColumnIndex.新価格_本体_31日).Visible = False
                dgv.Columns(ColumnIndex.新価格_税込み_28日).Visible = False
                dgv.Columns(ColumnIndex.新価格_税込み_29日).Visible = False
                dgv.Columns(ColumnIndex.新価格_税込み_30日).Visible = False
                dgv.Columns(ColumnIndex.新価格_税込み_31日).Visible = False
            End If
        End Sub

        Private Sub 課金単位による金額のReadOnly(ByVal dgv As DataGridView)
            For Each row As DataGridViewRow In dgv.Rows
                ' A monthly unit (1) unlocks the four day-count base cells, and every other code,
                ' including 不明 (0), locks them. The tax-included day cells are not touched here.
                Dim unit As Integer = fc.ToInt(row.Cells(ColumnIndex.課金単位).Value.ToString(), False)

                If unit = 課金単位.月単位 Then
                    row.Cells(ColumnIndex.新価格_本体_28日).ReadOnly = False
                    row.Cells(ColumnIndex.新価格_本体_29日).ReadOnly = False
                    row.Cells(ColumnIndex.新価格_本体_30日).ReadOnly = False
                    row.Cells(ColumnIndex.新価格_本体_31日).ReadOnly = False
                Else
                    row.Cells(ColumnIndex.新価格_本体_28日).ReadOnly = True
                    row.Cells(ColumnIndex.新価格_本体_29日).ReadOnly = True
                    row.Cells(ColumnIndex.新価格_本体_30日).ReadOnly = True
                    row.Cells(ColumnIndex.新価格_本体_31日).ReadOnly = True
                End If
            Next
        End Sub

        Private Sub 料金計算単位による金額のReadOnly(ByVal dgv As DataGridView)
            For Each row As DataGridViewRow In dgv.Rows
                ' For example, li = 2 (指定) leaves only the default base price editable, while li =
                ' 1 (固定) or 0 leaves only 新価格_本体 editable.
                Dim li As Integer = fc.ToInt(row.Cells(ColumnIndex.料金計算単位).Value.ToString(), False)

                '指定回数
                If li = 料金計算単位.指定 Then
                    ' Exactly one of the base price or the default price stays editable per row.
                    row.Cells(ColumnIndex.新価格_本体).ReadOnly = True
                    row.Cells(ColumnIndex.新価格初期値_本体).ReadOnly = False
                Else
                    row.Cells(ColumnIndex.新価格_本体).ReadOnly = False
                    row.Cells(ColumnIndex.新価格初期値_本体).ReadOnly = True
                End If
            Next
        End Sub

        ''' <summary>
        ''' コードの値で一覧を並び替える 
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Sub 課金コードでソート(ByVal dgv As DataGridView)
            Dim columns As New List(Of String)
            ' The sort uses the bound DataPropertyName. セル設定 runs again afterwards because
            ' ReadOnly is set per grid row, and after reordering a different charge sits in each
            ' row.
            columns.Add(dgv.Columns(ColumnIndex.課金コード).DataPropertyName)

            dgv.SortByDataView(columns)
            セル設定(dgv)
        End Sub

        ''' <summary>
        ''' カナの値で一覧を並び替える
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Sub カナ名称でソート(ByVal dgv As DataGridView)
            Dim columns As New List(Of String)
            ' Sorts on the kana column's data property and then reapplies the per-row cell
            ' settings, just as the code sort does.
            columns.Add(dgv.Columns(ColumnIndex.名称カナ).DataPropertyName)

            dgv.SortByDataView(columns)
            セル設定(dgv)
        End Sub

        ''' <summary>
        ''' 表示順で一覧を並び替える
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Sub 表示順でソート(ByVal dgv As DataGridView)
            Dim columns As New List(Of String)
            ' Sorts on the hidden display-order column and then reapplies the per-row cell
            ' settings.
            columns.Add(dgv.Columns(ColumnIndex.表示順SEQ).DataPropertyName)

            dgv.SortByDataView(columns)
            セル設定(dgv)
        End Sub

        ''' <summary>
        ''' 価格を入力してセルからフォーカスが遷移した時に自動でその行にチェックをつける処理
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Sub 新価格入力でチェックをつける(ByVal dgv As DataGridView,
                                                ByVal e As DataGridViewCellEventArgs)
            'ヘッダー行の処理を避ける
            If e.RowIndex < 0 Then Exit Sub

            '新価格の列以外は離脱
            Dim selection As Integer = If(e.ColumnIndex = ColumnIndex.新価格_本体 OrElse
                e.ColumnIndex = ColumnIndex.新価格初期値_本体, 0, 1)
            ' Selection is 0 only for 新価格_本体 and 新価格初期値_本体, so entries in the day-count price
            ' columns never tick the row.
            If selection <> 0 Then Exit Sub

            Dim c As DataGridViewCell = dgv(e.ColumnIndex, e.RowIndex)
            If Not String.IsNullOrWhiteSpace(Convert.ToString(c.Value)) Then

                ' Item 0 is the 対象 tick-box column of the bound view. The grid row index is used
                ' as the view position, which matches because the grid is bound to this view.
                CType(dgv.DataSource, DataView)(e.RowIndex).Item(0) = 1

                'チェックボックスのチェックを事前にはずされた場合に表示の切り替えがうまくいかない場合があるため、再描画する
                dgv.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' 価格からフォーカスが遷移した時に自動で税込み価格を速やかに計算する
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Sub 新価格入力で税込み価格を自動計算する(ByVal dgv As DataGridView,
                                                  ByVal e As DataGridViewCellEventArgs)
            'ヘッダー行の処理を避ける
            If e.RowIndex < 0 Then Exit Sub

            ' s is 0 for the six base price columns and for 税区分; any other column leaves the
            ' prices untouched.
            Dim s As Integer = If(e.ColumnIndex = ColumnIndex.新価格_本体 OrElse
                 e.ColumnIndex = ColumnIndex.新価格_本体_28日 OrElse
                 e.ColumnIndex = ColumnIndex.新価格_本体_29日 OrElse
                 e.ColumnIndex = ColumnIndex.新価格_本体_30日 OrElse
                 e.ColumnIndex = ColumnIndex.新価格_本体_31日 OrElse
                 e.ColumnIndex = ColumnIndex.新価格初期値_本体 OrElse
                 e.ColumnIndex = ColumnIndex.税区分, 0, 1)
            If s <> 0 Then Exit Sub

            ' A tax class change can affect every tax-included price in the row, so all six pairs
            ' are recalculated, while a price edit recalculates only its own pair.
            If e.ColumnIndex = ColumnIndex.税区分 Then
                指定した行の金額すべてを自動計算する(dgv, e.RowIndex)
            Else
                指定した本体価格の税込み価格を自動計算する(dgv, e.RowIndex, e.ColumnIndex)
            End If

        End Sub

        ''' <summary>
        ''' 入力項目の色々を検出して、編集中かどうかを判定する。
        ''' </summary>
        ''' <returns>編集中かどうか</returns>
        <System.Runtime.CompilerServices.Extension>
        Public Function 入力項目の変更を検出(ByVal dgv As DataGridView) As Boolean
            For Each row As DataGridViewRow In dgv.Rows
                For Each kv As KeyValuePair(Of Integer, Integer) In 必須入力項目と修正前項目のペア()
                    ' Compares the trimmed text of each key column with its paired column and
                    ' returns True at the first row that differs. With an empty pair map, no
                    ' comparison runs and the result is False.
                    If Convert.ToString(row.Cells(kv.Key).Value).Trim() <> Convert.ToString(row.Cells(kv.Value).Value).Trim() Then
                        Return True
                    End If
                Next
            Next
            Return False
        End Function

        ''' <summary>
        ''' Builds one text entry for each row that has row-level error text, listing its
        ''' missing-value and integer errors, then formats the list through
        ''' generateCollectionMessage with an entry limit.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function エラー項目を洗い出しエラーメッセージを生成(ByVal dgv As DataGridView) As String
            'エラーが発生している行と列を探してエラーのリストを作る
            ' This counts error cells across all rows, not per row.
            Dim errCellCount As Integer = 0
            Dim errDescCount As Integer = 0
            ' One entry per erroneous row; errDescCount stays 0 unless at least ten error cells
            ' are found.
            Dim descList As New List(Of String)

            For Each row As DataGridViewRow In dgv.Rows
                'エラーが発生していれば
                If Not String.IsNullOrEmpty(row.ErrorText) Then
                    '該当箇所を洗い出す
                    Dim descBuilder As New System.Text.StringBuilder
                    ' The header uses the 1-based row number and the charge name, so row index 4
                    ' gives 5行目 followed by the name in brackets.
                    descBuilder.Append($"{row.Index + 1}行目（{row.Cells(ColumnIndex.課金名称).Value}）")
                    For Each cell As DataGridViewCell In row.Cells
                        If Not String.IsNullOrEmpty(cell.ErrorText) Then
                            Dim errText = cell.ErrorText
                            errCellCount += 1
                            ' Only these two error texts add a detail line, so any other cell
                            ' error is counted but adds no text.
                            If errText = "必須入力項目です。" Then
                                descBuilder.Append(Environment.NewLine & $"「{dgv.Columns(cell.ColumnIndex).HeaderText}」が入力されていません。")
                            ElseIf errText = "整数を入力してください。" Then
                                descBuilder.Append(Environment.NewLine & $"「{dgv.Columns(cell.ColumnIndex).HeaderText}」には整数を入力してください。")
                            End If
                            ' This records the number of error entries up to and including the one
                            ' where the tenth error cell was found, which is passed on as the limit.
                            If errCellCount = 10 Then errDescCount = descList.Count + 1
                        End If
                    Next
                    ' The entry is added even when no cell matched, and in that case it holds only
                    ' the row header.
                    descList.Add(descBuilder.ToString)
                End If
            Next

            ' Example: rows with 4, 4 and 3 error cells reach the tenth cell in the third row
            ' while descList holds 2 entries, so errDescCount is 3. With fewer than ten error
            ' cells, the limit passed is 10.
            If errDescCount = 0 Then
                Return descList.generateCollectionMessage("", "　…　以下{0}件のエラーがあります。", 10)
            Else
                Return descList.generateCollectionMessage("", "　…　以下{0}件のエラーがあります。", errDescCount)
            End If
        End Function

        <System.Runtime.CompilerServices.Extension>
        Public Sub 日割単価列の表示切替(ByVal dgv As DataGridView, ByVal 表示する As Boolean)
            ' Lets the caller show or hide the twelve day-count columns at will, independent of
            ' the service kind.
            dgv.Columns(ColumnIndex.旧価格_28日).Visible = 表示する
            dgv.Columns(ColumnIndex.旧価格_29日).Visible = 表示する
            dgv.Columns(ColumnIndex.旧価格_30日).Visible = 表示する
            dgv.Columns(ColumnIndex.旧価格_31日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_本体_28日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_税込み_28日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_本体_29日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_税込み_29日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_本体_30日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_税込み_30日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_本体_31日).Visible = 表示する
            dgv.Columns(ColumnIndex.新価格_税込み_31日).Visible = 表示する
        End Sub

        <System.Runtime.CompilerServices.Extension>
        Public Sub 価格の一括複写(ByVal dgv As DataGridView)
            ' Works on DataView positions, so the grid row with the same index must show the same
            ' record.
            For i = 0 To CType(dgv.DataSource, DataView).Count - 1
                ' BeginEdit and EndEdit group the up to six assignments into a single row edit.
                CType(dgv.DataSource, DataView)(i).BeginEdit()

                ' Only blank new prices are filled, so values already typed are kept. The base
                ' price receives 旧価格_税込み, and each day-count and default base price receives its
                ' matching old value.
                If String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体).ToString) Then _
                    CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.旧価格_税込み)
                If String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_28日).ToString) Then _
                    CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_28日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.旧価格_28日)
                If String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_29日).ToString) Then _
                    CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_29日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.旧価格_29日)
                If String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_30日).ToString) Then _
                    CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_30日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.旧価格_30日)
                If String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_31日).ToString) Then _
                    CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_31日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.旧価格_31日)
                If String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格初期値_本体).ToString) Then _
                    CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格初期値_本体) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.旧価格_初期値)

                CType(dgv.DataSource, DataView)(i).EndEdit()

                ' Tax-included prices are recalculated only when a tax class is already set;
                ' otherwise they are left as they were.
                If Not String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.税区分).ToString()) Then
                    指定した行の金額すべてを自動計算する(dgv, i)
                End If
            Next
            dgv.FixBug_UnableToInputChars(dgv.CurrentCell)
        End Sub

        <System.Runtime.CompilerServices.Extension>
        Public Sub 税区分一括設定(ByVal dgv As DataGridView, ByVal 税区分 As 税区分index)

            For i = 0 To CType(dgv.DataSource, DataView).Count - 1
                ' Rows that already have a tax class keep it, and only empty ones are filled.
                If String.IsNullOrEmpty(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.税区分).ToString) Then
                    Dim c As DataGridViewComboBoxCell = dgv.Rows(i).Cells(ColumnIndex.税区分)
                    CType(dgv.DataSource, DataView)(i).BeginEdit()
                    ' The enum's integer selects the combo item by position, so 課税 (2) takes the
                    ' third item in the list.
                    CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.税区分) = c.Items(税区分)
                    CType(dgv.DataSource, DataView)(i).EndEdit()

                    ' 課税 recalculates through the normal path. 軽減税率 and 軽減税率食事関連 trigger no
                    ' recalculation in this method.
                    If 税区分 = 税区分index.課税 Then
                        指定した行の金額すべてを自動計算する(dgv, i)
                    ElseIf 税区分 = 税区分index.非課税 Then
                        ' 非課税に一括変更した場合、金額の税込みも同時に入力する（事後修正が面倒）
                        If Not String.IsNullOrWhiteSpace(CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体).ToString()) Then
                            ' Each tax-included cell copies its base cell as it is, blank or not,
                            ' because the check above looks only at 新価格_本体.
                            CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_税込み) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体)
                            CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_税込み_28日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_28日)
                            CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_税込み_29日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_29日)
                            CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_税込み_30日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_30日)
                            CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_税込み_31日) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格_本体_31日)
                            CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格初期値_税込み) = CType(dgv.DataSource, DataView)(i).Item(ColumnIndex.新価格初期値_本体)
                        End If
                    End If
                End If
            Next
            dgv.FixBug_UnableToInputChars(dgv.CurrentCell)
        End Sub

        ''' <summary>
        ''' Collects one update field instance per included row, carrying the new prices, the names,
        ''' the tax class, the unit name, the grid row index and a log string.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function 更新用のインスタンスリストを作成(ByVal dgv As DataGridView) As List(Of Update_M_登録情報_有料サービス.Fields)

            Dim lst As New List(Of Update_M_登録情報_有料サービス.Fields)

            For Each row As DataGridViewRow In dgv.Rows
                ' A row is included when it is ticked and has no row error, or when 複写不要 is
                ' ticked, whatever its errors.
                If (row.IsChecked(ColumnIndex.checkbox) AndAlso String.IsNullOrEmpty(row.ErrorText)) OrElse row.IsChecked(ColumnIndex.複写不要) Then
                    Dim fld As New Update_M_登録情報_有料サービス.Fields

                    fld.ログ更新情報 = ログ更新情報生成(row)

                    ' 課金コード
                    fld.課金コード = Convert.ToString(row.Cells(ColumnIndex.課金コード).Value)

                    '保険外サービス
                    ' フリガナ 
                    fld.名称カナ = Convert.ToString(row.Cells(ColumnIndex.名称カナ).Value)
                    ' 課金名称
                    fld.課金名称 = Convert.ToString(row.Cells(ColumnIndex.課金名称).Value)
                    ' 金額
                    fld.金額 = fc.ToInt(row.Cells(ColumnIndex.新価格_税込み).Value.ToString, True)
                    ' Prices are converted by fc.ToInt with True, unlike the False used when
                    ' reading unit codes.
                    fld.金額_本体 = fc.ToInt(row.Cells(ColumnIndex.新価格_本体).Value.ToString, True)

                    ' Day-count prices are set only for grids other than 有料サービス; for 有料サービス those
                    ' fields are not assigned here.
                    If Not _サービス区分 = サービス区分.有料サービス Then
                        '保険外サービスの場合、月末日ごとの金額をセット
                        '28日
                        fld.月単位_月末が28日のときの金額 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_税込み_28日).Value), True)
                        fld.月単位_月末が28日のときの金額_本体 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_本体_28日).Value), True)
                        '29日
                        fld.月単位_月末が29日のときの金額 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_税込み_29日).Value), True)
                        fld.月単位_月末が29日のときの金額_本体 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_本体_29日).Value), True)
                        '30日
                        fld.月単位_月末が30日のときの金額 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_税込み_30日).Value), True)
                        fld.月単位_月末が30日のときの金額_本体 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_本体_30日).Value), True)
                        '31日
                        fld.月単位_月末が31日のときの金額 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_税込み_31日).Value), True)
                        fld.月単位_月末が31日のときの金額_本体 = fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.新価格_本体_31日).Value), True)
                    End If

                    'デフォルト金額
                    fld.デフォルト金額 = fc.ToInt(row.Cells(ColumnIndex.新価格初期値_税込み).Value.ToString, True)
                    fld.デフォルト金額_本体 = fc.ToInt(row.Cells(ColumnIndex.新価格初期値_本体).Value.ToString, True)
                    ' 税区分
                    If InStr(Convert.ToString(row.Cells(ColumnIndex.税区分).Value), 税区分index.軽減税率.ToString) > 0 Then
                        ' 軽減税率（持ち帰り含む）
                        fld.税区分 = 税区分index.軽減税率.ToString
                        ' 軽減税率（食事供与関連)
                        If Not Convert.ToString(row.Cells(ColumnIndex.税区分).Value) = 税区分index.軽減税率.ToString Then
                            fld.税区分_軽減税率_食事関連項目 = "1"
                        End If
                    Else
                        ' Any other class, such as 課税 or 非課税, is stored exactly as the cell text.
                        fld.税区分 = Convert.ToString(row.Cells(ColumnIndex.税区分).Value)
                    End If

                    ' Joins the machine name and the login user id with a backslash.
                    fld.更新ユーザー情報 = My.Computer.Name & "\" & FCLibValues.LoginUserId

                    '課金単位名称
                    Select Case fc.ToInt(Convert.ToString(row.Cells(ColumnIndex.課金単位).Value), False)
                        Case 課金単位.月単位
                            fld.課金単位名称 = "月"
                        Case 課金単位.日単位
                            fld.課金単位名称 = "日"
                        Case 課金単位.随時
                            fld.課金単位名称 = "回"
                    End Select

                    'グリッドの行インデックスを対応するフィールドインスタンスのプロパティに渡す
                    fld.グリッド行インデックス = row.Index

                    'フィールドインスタンスのプロパティに渡す
                    If row.IsChecked(ColumnIndex.複写不要) Then fld.複写不要 = True

                    lst.Add(fld)
                End If
            Next

            Return lst
        End Function

        ''' <summary>
        ''' 指定した行の金額すべてを自動計算する
        ''' </summary>
        ''' <param name="dgv">対象のDataGridView</param>
        ''' <param name="row">処理を行う行</param>
        <System.Runtime.CompilerServices.Extension>
        Public Sub 指定した行の金額すべてを自動計算する(ByVal dgv As DataGridView,
                                         ByVal row As Integer)
            指定した本体価格の税込み価格を自動計算する(dgv, row, ColumnIndex.新価格_本体)
            指定した本体価格の税込み価格を自動計算する(dgv, row, ColumnIndex.新価格_本体_28日)
            指定した本体価格の税込み価格を自動計算する(dgv, row, ColumnIndex.新価格_本体_29日)
            指定した本体価格の税込み価格を自動計算する(dgv, row, ColumnIndex.新価格_本体_30日)
            指定した本体価格の税込み価格を自動計算する(dgv, row, ColumnIndex.新価格_本体_31日)
            指定した本体価格の税込み価格を自動計算する(dgv, row, ColumnIndex.新価格初期値_本体)
        End Sub

        ''' <summary>
        ''' 指定した本体価格の税込み価格を自動計算する
        ''' </summary>
        ''' <param name="dgv">対象のDataGridView</param>
        ''' <param name="row">計算する価格の行位置</param>
        ''' <param name="col">計算する価格の列位置</param>
        ''' <remarks></remarks>
        <System.Runtime.CompilerServices.Extension>
        Public Sub 指定した本体価格の税込み価格を自動計算する(ByVal dgv As DataGridView,
                                             ByVal row As Integer,
                                             ByVal col As Integer)

            ' Reads from the bound DataView rather than the grid cell, so the calculation uses
            ' values already committed to the view.
            Dim i本体価格 As String = Convert.ToString(CType(dgv.DataSource, DataView).Item(row).Item(col))
            Dim i税区分 As String = Convert.ToString(CType(dgv.DataSource, DataView).Item(row).Item(ColumnIndex.税区分))

            ' A blank base price or blank tax class clears the tax-included cell at col + 1.
            If Not String.IsNullOrWhiteSpace(i本体価格) AndAlso Not String.IsNullOrWhiteSpace(Convert.ToString(i税区分)) Then
                Dim i本体価格_i As Integer

                ' 数値セル以外は更新しない
                If Not Integer.TryParse(i本体価格, i本体価格_i) Then
                    ' Text that is not a whole number leaves col + 1 unchanged, so any earlier
                    ' result stays in place.
                    Exit Sub
                End If
                Dim i税込み金額 As Integer
                ' 税込み価格をセット
                指定した金額の税込み価格を自動計算する(i本体価格_i, i税区分, i税込み金額)

                ' Example: column 15 (新価格_本体) holding 1000 with 非課税 writes 1000 into column 16
                ' (新価格_税込み).
                CType(dgv.DataSource, DataView).Item(row).Item(col + 1) = i税込み金額
            Else
                CType(dgv.DataSource, DataView).Item(row).Item(col + 1) = String.Empty
            End If

            'チェックボックスのチェックを事前にはずされた場合に表示の切り替えがうまくいかない場合があるため、再描画する
            dgv.Refresh()
        End Sub

        ''' <summary>
        ''' 指定した金額の税込み価格を自動計算する
        ''' </summary>
        ''' <param name="i本体価格"></param>
        ''' <param name="i税区分"></param>
        ''' <param name="i税込み金額"></param>
        ''' <remarks></remarks>
        Private Sub 指定した金額の税込み価格を自動計算する(ByVal i本体価格 As Integer,
                                            ByVal i税区分 As String,
                                            ByRef i税込み金額 As Integer)
            ' Starts at 0, so a tax class matching none of the cases, such as 空白 text, yields 0.
            Dim wi税込み金額 As Integer = 0
            '税区分による自動計算
            If InStr(i税区分, 税区分index.軽減税率.ToString) > 0 Then
                '軽減税率による税込み金額計算
                wi税込み金額 = Calc軽減税込金額(i本体価格)
            Else
                Select Case i税区分
                    ' Tax-free charges use the base price unchanged, and 課税 goes through Calc税込金額.
                    Case 税区分index.非課税.ToString
                        wi税込み金額 = i本体価格
                    Case 税区分index.課税.ToString
                        wi税込み金額 = Calc税込金額(i本体価格)
                End Select
            End If

            i税込み金額 = wi税込み金額
        End Sub

        ''' <summary>
        ''' ログ用情報文字列作成
        ''' </summary>
        ''' <param name="row">gridControlの行</param>
        ''' <returns></returns>
        Private Function ログ更新情報生成(ByVal row As DataGridViewRow) As String

            '　ログ更新情報
            Dim information As String = "<新規追加>"

            ' This fixed label is placed just before the $ separator in every log string this
            ' method builds.
            Dim 更新したプログラムのパス_デバッグ用 = "各種登録情報_保険外サービス一括登録"

            ' The result reads as timestamp:computer:version:更新したプログラムのパス_デバッグ用$<新規追加>.
            ' The initial value only ends up as the last part.
            information = fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日(False)) & ":" & fc.nネットワーク関係.コンピュータ名() & ":" &
                fc.aシステム関係.バージョン番号_簡易() & ":" &
                更新したプログラムのパス_デバッグ用 & "$" &
                information

            Return information

        End Function

#End Region

    End Module
End Namespace
