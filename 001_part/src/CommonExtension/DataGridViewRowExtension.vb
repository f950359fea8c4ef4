' Reads a row's check-box cell as a Boolean for the grid helpers that act only on checked rows.
Imports System.Runtime.CompilerServices

Namespace CommonExtension

	Module DataGridViewRowExtension

		''' <summary>
		''' 行のチェックボックスがチェックされているかを返す
		''' </summary>
		''' <param name="row"></param>
		''' <param name="checkbox_index">チェックボックスのある列のインデックス値</param>
		''' <returns></returns>
		''' <remarks></remarks>
		<Extension()>
		Public Function IsChecked(ByVal row As DataGridViewRow, ByVal checkbox_index As Integer) As Boolean
			' A value of Nothing gives False, 1 gives True and 0 gives False, matching the 1/0
			' that SwitchCheckBox_AllRows writes.
			Return Convert.ToBoolean(row.Cells(checkbox_index).Value)
		End Function

	End Module

End Namespace
