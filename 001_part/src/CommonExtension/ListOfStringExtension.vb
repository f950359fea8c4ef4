' Builds one message text from a list of lines: an optional heading, at most maxDisplayCount lines
' each followed by a blank line, and an optional footer.
Imports System.Text
Imports System.Runtime.CompilerServices

Namespace CommonExtension

	Public Module ListOfStringExtension
		<Extension()>
		Function generateCollectionMessage(ByVal mainMessage As List(Of String), Optional ByVal topMessage As String = "", Optional ByVal bottomMessage As String = "", Optional ByVal maxDisplayCount As Integer = 10) As String
			Dim stb As New StringBuilder

			If Not String.IsNullOrWhiteSpace(topMessage) Then
				stb.AppendLine(topMessage)
				stb.AppendLine()
			End If

			Dim index As Integer = 0
			For Each message As String In mainMessage
				If index >= maxDisplayCount Then
					Exit For
				End If

				stb.AppendLine(message)
				stb.AppendLine()
				index += 1
			Next

			' With 13 lines and the default limit of 10, the footer's {0} becomes 3; with 10 or
			' fewer lines no footer is added.
			If Not String.IsNullOrWhiteSpace(bottomMessage) AndAlso mainMessage.Count > maxDisplayCount Then
				stb.AppendLine(String.Format(bottomMessage, mainMessage.Count - maxDisplayCount))
			End If

			generateCollectionMessage = stb.ToString
		End Function

	End Module

End Namespace
