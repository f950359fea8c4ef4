' Escapes text for a single-quoted string literal by doubling quotes and backslashes; the LIKE
' variant also removes %, _, [, ] and ^.
Imports System.Runtime.CompilerServices

Namespace CommonExtension
Public Module StringExtension

	<Extension()>
	Public Function Sanitize(str As String) As String
		Return str.Replace("'", "''").Replace("\", "\\")
	End Function

	<Extension()>
	Public Function SanitizeLike(str As String) As String
		Return str.Sanitize() _
			.Replace("%", "") _
			.Replace("_", "") _
			.Replace("[", "") _
			.Replace("]", "") _
			.Replace("^", "")
	End Function

End Module
End Namespace
