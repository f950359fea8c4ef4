' Helpers called from grid and key-press event handlers, each acting only on the event args it is
' handed. The painting helper draws a 1-based row number right-aligned in each row header. The key
' helpers cancel any key other than a digit or backspace, and one of them also allows the minus
' sign. All of them set Handled to stop the default processing.
Imports System.Runtime.CompilerServices

Namespace CommonExtension

	Module EventArgsExtension

		''' <summary>
		''' DataGridView内の行数を表示する。
		''' </summary>
		''' <param name="e"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub DisplayRowNumbers(ByVal e As DataGridViewCellPaintingEventArgs)
			'DataGridViewのセル以外が描画されるとき
			If e.ColumnIndex < 0 And e.RowIndex >= 0 Then
				'セルを描画する
				e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
				'行番号を描画する範囲を決定する
				Dim indexRect As Rectangle = e.CellBounds
				' Shrinks the header rectangle by 2 pixels on each side so the number stays clear
				' of the border; for example, a 41x22 header leaves a 37x18 text area.
				indexRect.Inflate(-2, -2)
				'行番号を描画する
				Dim rowIndex As String = String.Empty

				' RowIndex is zero-based, so the first row shows "1".
				rowIndex = (e.RowIndex + 1).ToString()
				TextRenderer.DrawText(e.Graphics, rowIndex, e.CellStyle.Font, indexRect, e.CellStyle.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)

				'描画が完了した
				e.Handled = True
			End If
		End Sub

		''' <summary>
		''' 数字のみ入力を受け付けるように設定する
		''' </summary>
		''' <param name="e"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub AllowNumbersOnly(ByVal e As KeyPressEventArgs)
			If Not ((e.KeyChar >= "0"c AndAlso _
				  e.KeyChar <= "9"c) OrElse _
				  e.KeyChar = ControlChars.Back) Then

				'押されたキーが 0～9でない場合は、イベントをキャンセルする
				e.Handled = True
			End If
		End Sub

		''' <summary>
		''' アラビア数字のみ入力を受け付けるように設定する
		''' </summary>
		''' <param name="e"></param>
		''' <remarks></remarks>
		<Extension()>
		Public Sub AllowNumbersMinusOnly(ByVal e As KeyPressEventArgs)
			' Only the key itself is checked, not where it lands, so text such as "1-2" can be
			' typed; Integer.TryParse in the CellErrorCheck methods then marks it as an error.
			If Not ((e.KeyChar >= "0"c AndAlso _
							  e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back OrElse e.KeyChar = "-"c) Then

				'押されたキーが 0～9 ・-でない場合は、イベントをキャンセルする
				e.Handled = True
			End If
		End Sub

	End Module

End Namespace
