Imports System.Text
Imports System.Runtime.CompilerServices

Namespace CommonExtension

	Module DataGridViewExtension
		''' <summary>
		''' Both styles are single shared instances, so changing BackColor here recolors every cell
		''' they were assigned to.
		''' </summary>
		Dim readOnlyCellStyle As New DataGridViewCellStyle
		Dim inputRequiredCellStyle As New DataGridViewCellStyle

		Sub New()
			'ReadOnlyセルスタイル
			readOnlyCellStyle.BackColor = Color.LightGray

			'必須入力セルスタイル(半角英数が該当)
			inputRequiredCellStyle.BackColor = Color.Honeydew
		End Sub

		''' <summary>
		''' ReadOnlyとなっているセルに色を付ける(Celll_Formatting使用)
		''' </summary>
		''' <param name="dgv"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub PaintReadOnlyCells(ByVal dgv As DataGridView)
			' Only rows present at call time are colored; rows added later need another call.
			For Each row As DataGridViewRow In dgv.Rows
				For Each cell As DataGridViewCell In row.Cells
					If cell.ReadOnly Then
						cell.Style = readOnlyCellStyle
					End If
				Next
			Next
		End Sub

		''' <summary>
		''' 指定された列のうち、ReadOnlyとなっていないセルに色を付ける(Celll_Formatting使用)
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="targetColumnsIndex">色を付ける列のインデックスを格納したリスト</param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub PaintInputRequiredColumns(ByVal dgv As DataGridView, ByVal targetColumnsIndex As List(Of Integer))
			For Each row As DataGridViewRow In dgv.Rows
				' Every index must exist in every row, or Cells(index) throws.
				For Each str_index As Integer In targetColumnsIndex
					If Not row.Cells(str_index).ReadOnly Then
						row.Cells(str_index).Style = inputRequiredCellStyle
					End If
				Next
			Next
		End Sub

		''' <summary>
		''' CellValueChangedを実行させるためにCommitEditを実行する
		''' </summary>
		''' <param name="dgv"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CommitCell(ByVal dgv As DataGridView)
			' A checkbox edit stays uncommitted until the cell loses focus, so CellValueChanged
			' would not fire without this commit.
			If dgv.IsCurrentCellDirty Then
				dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
			End If
		End Sub

		''' <summary>
		''' 指定された列の値が変更された時にグリッドを更新する
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="columnindex">Refreshの対象としたい列のインデックス</param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub RefreshGrid(ByVal dgv As DataGridView, ByVal e As DataGridViewCellEventArgs, ByVal columnindex As Integer)
			If e.ColumnIndex = columnindex Then
				dgv.Refresh()
			End If
		End Sub

		''' <summary>
		''' DataErrorを通知する。
		''' <para>DataGridView内で数値・整数のみを許可する設定の列にTextBoxを指定する際は必ず通知すると良い。
		''' 即時的なエラーを回避できる。</para>
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub NotifyDataError(ByVal dgv As DataGridView, ByVal e As DataGridViewDataErrorEventArgs)
			If e.Exception IsNot Nothing Then
				' The column name, the 1-based row number and the exception text fill the message;
				' nothing is shown when Exception is Nothing.
				MessageBox.Show(String.Format(Messages.n行目セルの入力値は無効です, dgv.Columns(e.ColumnIndex).Name, e.RowIndex + 1, e.Exception.Message), "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				e.Cancel = False
			End If
		End Sub

		''' <summary>
		''' DataGridViewのエラーテキストの内容を行ヘッダーで表示する
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub DisplayErrorOnRow(ByVal dgv As DataGridView, ByVal e As DataGridViewRowErrorTextNeededEventArgs)
			' A negative row index is ignored so that Rows(e.RowIndex) cannot throw.
			If e.RowIndex < 0 Then Exit Sub

			Dim errorFlag As Boolean = False
			' One fixed row message appears if any cell has non-blank ErrorText; cell texts are
			' not combined.
			For Each cell As DataGridViewCell In dgv.Rows(e.RowIndex).Cells
				If Not String.IsNullOrWhiteSpace(cell.ErrorText) Then
					errorFlag = True
					Exit For
				End If
			Next

			If Not errorFlag Then
				e.ErrorText = String.Empty
			Else
				e.ErrorText = "エラー項目があります。"
			End If
		End Sub

		''' <summary>
		''' CellErrorEventから呼ばれる入力チェックSub。文字列が入力されているかのチェックを行う。
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex">チェックを行う列のインデックスを格納したList</param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CellErrorCheck_CellTextIsEmpty(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer))
			' Only the first matching index is applied, and a column that is not listed leaves
			' e.ErrorText unchanged.
			For Each index As Integer In targetColumnsIndex
				If e.ColumnIndex = index Then
					Dim cellvalue As String = Convert.ToString(dgv(e.ColumnIndex, e.RowIndex).Value)

					If String.IsNullOrWhiteSpace(cellvalue) Then
						e.ErrorText = "必須入力項目です。"
					Else
						e.ErrorText = String.Empty
					End If

					Exit For
				End If
			Next
		End Sub

		''' <summary>
		''' CellErrorEventから呼ばれる入力チェックSub。文字列が入力されているかのチェックを行う。但しReadOnlyセルは除く。
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex">チェックを行う列のインデックスを格納したList</param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CellErrorCheck_CellTextIsEmptyNotReadOnly(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer))
			For Each index As Integer In targetColumnsIndex
				If e.ColumnIndex = index Then
					Dim cellvalue As String = Convert.ToString(dgv(e.ColumnIndex, e.RowIndex).Value)

					' ReadOnly cells always get an empty ErrorText, which clears any earlier error
					' on them.
					If (Not dgv(e.ColumnIndex, e.RowIndex).ReadOnly) AndAlso String.IsNullOrWhiteSpace(cellvalue) Then
						e.ErrorText = "必須入力項目です。"
					Else
						e.ErrorText = String.Empty
					End If

					Exit For
				End If
			Next
		End Sub

		''' <summary>
		''' CellErrorEventから呼ばれる入力チェックSub。文字列が数値に変換できるかのチェックを行う。
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex">チェックを行う列のインデックスを格納したList</param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CellErrorCheck_IsNotNumeric(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer))
			For Each index As Integer In targetColumnsIndex
				If e.ColumnIndex = index Then
					Dim cellvalue As String = Convert.ToString(dgv(e.ColumnIndex, e.RowIndex).Value)

					' Blank cells leave e.ErrorText untouched, so an empty value is left to the
					' required-input check.
					If String.IsNullOrWhiteSpace(cellvalue) Then
						Exit Sub
					End If

					Dim num As Integer = 0

					' Only 0 to 2147483647 pass; "-1", "1.5", "1,000" and larger values fail.
					If Integer.TryParse(cellvalue, num) AndAlso num >= 0 Then
						e.ErrorText = String.Empty
					Else
						e.ErrorText = "整数を入力してください。"
					End If
					Exit For
				End If
			Next
		End Sub

		''' <summary>
		''' CellErrorEventから呼ばれる入力チェックSub。文字列がマイナスも含めた数値に変換できるかのチェックを行う。
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex">チェックを行う列のインデックスを格納したList</param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CellErrorCheck_IsNotNumericArrowMinus(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer))
			For Each index As Integer In targetColumnsIndex
				If e.ColumnIndex = index Then
					Dim cellvalue As String = Convert.ToString(dgv(e.ColumnIndex, e.RowIndex).Value)

					If String.IsNullOrWhiteSpace(cellvalue) Then
						Exit Sub
					End If

					Dim num As Integer = 0

					' A leading sign is allowed here, so "-3" passes, while decimals and
					' out-of-range values still fail.
					If Integer.TryParse(cellvalue, num) Then
						e.ErrorText = String.Empty
					Else
						e.ErrorText = "整数を入力してください。"
					End If
					Exit For
				End If
			Next
		End Sub

		''' <summary>
		''' 行でチェックされている場合だけチェックを行う
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex"></param>
		''' <param name="checkbox_index"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CheckedRow_CellErrorCheck_CellTextIsEmpty(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer), ByVal checkbox_index As Integer)
			' Unchecked rows, including a Nothing value, are skipped and their ErrorText is left
			' unchanged.
			If dgv.Rows(e.RowIndex).IsChecked(checkbox_index) Then
				dgv.CellErrorCheck_CellTextIsEmpty(e, targetColumnsIndex)
			End If
		End Sub

		''' <summary>
		''' 行でチェックされている場合だけチェックを行う。ReadOnlyセルは除く
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex"></param>
		''' <param name="checkbox_index"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CheckedRow_CellErrorCheck_CellTextIsEmptyNotReadOnly(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer), ByVal checkbox_index As Integer)
			If dgv.Rows(e.RowIndex).IsChecked(checkbox_index) Then
				dgv.CellErrorCheck_CellTextIsEmptyNotReadOnly(e, targetColumnsIndex)
			End If
		End Sub

		''' <summary>
		''' 行でチェックされている場合だけチェックを行う
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex"></param>
		''' <param name="checkbox_index"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CheckedRow_CellErrorCheck_IsNotNumeric(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer), ByVal checkbox_index As Integer)
			If dgv.Rows(e.RowIndex).IsChecked(checkbox_index) Then
				dgv.CellErrorCheck_IsNotNumeric(e, targetColumnsIndex)
			End If
		End Sub

		''' <summary>
		''' 行でチェックされている場合だけチェックを行う(マイナス記号許可)
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="e"></param>
		''' <param name="targetColumnsIndex"></param>
		''' <param name="checkbox_index"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub CheckedRow_CellErrorCheck_IsNotNumericArrowMinus(ByVal dgv As DataGridView, ByVal e As DataGridViewCellErrorTextNeededEventArgs, ByVal targetColumnsIndex As List(Of Integer), ByVal checkbox_index As Integer)
			If dgv.Rows(e.RowIndex).IsChecked(checkbox_index) Then
				dgv.CellErrorCheck_IsNotNumericArrowMinus(e, targetColumnsIndex)
			End If
		End Sub

		''' <summary>
		''' 全ての行をチェックしエラーが存在するかどうかを返す
		''' </summary>
		''' <param name="dgv"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		<Extension()>
		Public Function DetectErrorOnRows(ByVal dgv As DataGridView) As Boolean
			If dgv.Rows.Count = 0 Then
				DetectErrorOnRows = False
				Exit Function
			End If

			For Each row As DataGridViewRow In dgv.Rows
				' The first cell in grid order with an error is made current, and True is returned
				' at once.
				If Not String.IsNullOrEmpty(row.ErrorText) Then
					dgv.Focus()

					For Each cell As DataGridViewCell In row.Cells
						If Not String.IsNullOrEmpty(cell.ErrorText) Then
							dgv.FixBug_UnableToInputChars(cell)

							Return True
						End If
					Next
				End If
			Next

			Return False
		End Function

		''' <summary>
		''' エラーの発生したセルにtrueを返す。
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="currectCell"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub FixBug_UnableToInputChars(ByVal dgv As DataGridView, ByVal currectCell As DataGridViewCell)
			If currectCell Is Nothing Then Exit Sub

			Dim dt As DataTable = Nothing

			' Only DataView or DataTable sources are handled; any other source leaves the grid
			' unchanged.
			If dgv.DataSource Is Nothing Then
				Exit Sub
			ElseIf TypeOf (dgv.DataSource) Is DataView Then
				dt = CType(dgv.DataSource, DataView).Table
			ElseIf TypeOf (dgv.DataSource) Is DataTable Then
				dt = CType(dgv.DataSource, DataTable)
			Else
				Exit Sub
			End If

			If Type.GetType("Mono.Runtime") IsNot Nothing Then
				' Mono's grid moves neither the current cell nor its open editor with the rows that are
				' inserted and removed under them, so the blank row's 対象 box would be written into this
				' row. On Mono the open editor is closed (what was typed in it is written, an unchanged
				' one is dropped) and the cell entered again, which the blank row does on .NET; the
				' editor opens again only while the grid has the focus, as EditOnEnter does.
				Dim columnIndex As Integer = currectCell.ColumnIndex
				Dim rowIndex As Integer = currectCell.RowIndex
				' An editor removed while it has the focus hands it to the next control (the sort
				' buttons), so the grid takes it first.
				If dgv.EditingControl IsNot Nothing AndAlso dgv.EditingControl.ContainsFocus Then dgv.Focus()
				If TypeOf dgv Is DataGridViewEx Then DirectCast(dgv, DataGridViewEx).変わっていない編集を閉じる()
				dgv.EndEdit()
				dgv.CurrentCell = dgv(columnIndex, rowIndex)
				If dgv.EditMode = DataGridViewEditMode.EditOnEnter AndAlso dgv.ContainsFocus Then dgv.BeginEdit(True)
				Exit Sub
			End If

			' These are DataTable positions, which match grid rows only while the source is
			' neither sorted nor filtered.
			dt.Rows.InsertAt(dt.NewRow, currectCell.RowIndex)

			dgv.CurrentCell = dgv(0, currectCell.RowIndex - 1)

			dt.Rows.RemoveAt(currectCell.RowIndex - 1)

			dgv.CurrentCell = currectCell
		End Sub

		''' <summary>
		''' 選択された行があるかの有無を返す。
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="checkbox_index">チェックボックスのある列のインデックス値</param>
		''' <returns></returns>
		''' <remarks></remarks>
		<Extension()>
		Public Function HasCheckedRows(ByVal dgv As DataGridView, ByVal checkbox_index As Integer) As Boolean
			For Each row As DataGridViewRow In dgv.Rows
				' The result is True as soon as one checked row is found.
				If row.IsChecked(checkbox_index) Then Return True
			Next

			Return False
		End Function

		''' <summary>
		''' 全ての行のチェックをON/OFFする
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="checkbox_index">チェックボックスのある列のインデックス値</param>
		''' <param name="checked"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub SwitchCheckBox_AllRows(ByVal dgv As DataGridView, ByVal checkbox_index As Integer, ByVal [checked] As Boolean)
			dgv.BeginControlUpdate()

			' 1 or 0 is written rather than a Boolean, so the column must accept integers.
			Dim value As Integer = 0

			If [checked] Then value = 1

			If dgv.DataSource Is Nothing Then
				For Each row As DataGridViewRow In dgv.Rows
					row.Cells(checkbox_index).Value = value
				Next
			ElseIf TypeOf (dgv.DataSource) Is DataTable Then
				Dim dt As DataTable = CType(dgv.DataSource, DataTable)

				' Every table row is changed, including rows hidden by a filter, whereas the
				' DataView branch changes only the rows in the view.
				For Each row As DataRow In dt.Rows
					row.BeginEdit()
					row(checkbox_index) = value
					row.EndEdit()
				Next
			ElseIf TypeOf (dgv.DataSource) Is DataView Then
				Dim dv As DataView = CType(dgv.DataSource, DataView)

				For i As Integer = 0 To dv.Count - 1
					dv(i).BeginEdit()
					dv(i)(checkbox_index) = value
					dv(i).EndEdit()
				Next
			End If

			dgv.EndControlUpdate()

			' If CurrentCell is Nothing, this call does nothing.
			dgv.FixBug_UnableToInputChars(dgv.CurrentCell)
		End Sub

		''' <summary>
		''' DataViewを使用して複数列をキーにソートする
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="sortItems">任意のソート項目</param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub SortByDataView(ByVal dgv As DataGridView, ByVal sortItems As List(Of String))
			If dgv.DataSource Is Nothing Then
				Exit Sub
			End If

			Dim sortstrBuilder As New StringBuilder
			Dim index As Integer = 0

			For Each str As String In sortItems
				' For {"A","B"} the built string is "{0} ASC,{1} ASC", which formats to "A ASC,B
				' ASC".
				sortstrBuilder.Append("{" & index & "} " & "ASC")

				index += 1

				If index < sortItems.Count Then
					sortstrBuilder.Append(",")
				End If
			Next

			If TypeOf (dgv.DataSource) Is DataView Then
				CType(dgv.DataSource, DataView).Sort = String.Format(sortstrBuilder.ToString, sortItems.ToArray)
			ElseIf TypeOf (dgv.DataSource) Is DataTable Then
				Dim dv As DataView = CType(dgv.DataSource, DataTable).DefaultView
				dv.Sort = String.Format(sortstrBuilder.ToString, sortItems.ToArray)
				' The grid is rebound to a new sorted copy, so later edits go to the copy rather
				' than the original table.
				dgv.DataSource = dv.ToTable
			End If
		End Sub

		''' <summary>
		''' 削除予約された行を削除する
		''' </summary>
		''' <param name="dgv"></param>
		''' <param name="targetRowsIndex"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub DeleteTargetRows(ByVal dgv As DataGridView, ByVal targetRowsIndex As List(Of Integer))
			If TypeOf dgv Is DataGridViewEx Then DirectCast(dgv, DataGridViewEx).変わっていない編集を閉じる()
			dgv.BeginControlUpdate()
			' The grid is always shown at the end, even if it was hidden before the call.
			dgv.Hide()

			' The caller's list is sorted in place. Each removal shifts later rows up by one, so
			' for {5,2} row 2 is removed and then row 5-1=4. A repeated index removes the next row
			' as well.
			targetRowsIndex.Sort()

			If dgv.DataSource Is Nothing Then
				Dim index As Integer = 0
				For Each row_index As Integer In targetRowsIndex
					dgv.Rows.RemoveAt(row_index - index)
					index += 1
				Next
			ElseIf TypeOf (dgv.DataSource) Is DataView Then
				Dim dv As DataView = CType(dgv.DataSource, DataView)

				Dim index As Integer = 0
				For Each row_index As Integer In targetRowsIndex
					' Indexes here are positions in the view, not in the table.
					dv.Delete(row_index - index)
					index += 1
				Next
			ElseIf TypeOf (dgv.DataSource) Is DataTable Then
				Dim dt As DataTable = CType(dgv.DataSource, DataTable)

				Dim index As Integer = 0
				For Each row_index As Integer In targetRowsIndex
					dt.Rows.RemoveAt(row_index - index)
					index += 1
				Next
			End If

			dgv.Show()
			dgv.EndControlUpdate()
		End Sub

	End Module

End Namespace
