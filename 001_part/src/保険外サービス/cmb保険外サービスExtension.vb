' Returns the name part of the combo box's text, or a fixed all-units label when the text is
' empty.
Imports System.Runtime.CompilerServices

Namespace 保険外サービス

	Module cmb保険外サービスExtension

		''' <summary>
		''' 課金単位の名称を取得する
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		<Extension()>
		Public Function 課金単位の名称取得(ByVal cmb As ComboBox) As String
			If cmb.Text Is Nothing OrElse String.IsNullOrEmpty(cmb.Text) Then
				Return "全ての課金単位"
			Else
				' "01.Monthly" gives "Monthly"; when there is no period, IndexOf returns -1, so
				' the whole text is returned.
				Return cmb.Text.Substring(cmb.Text.IndexOf(".") + 1)
			End If
		End Function

	End Module

End Namespace
