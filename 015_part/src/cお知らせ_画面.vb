' A notice screen whose constructor creates the form and starts an asynchronous JSON download;
' openReadCompleted does the rest when the download finishes. On completion it deserializes the
' items into serviceinfo and parses their dates. It then sorts them newest first, writes a
' stylesheet and an HTML page beside the executable, and points the form's WebBrowser at that
' page. Any exception in that path is logged and swaps in a fallback label and link instead.
Imports System.Net
Imports FCLib

Public Class cお知らせ_画面
	Inherits c画面_基本

	Private WithEvents クライアントForm As fお知らせ_画面

	''' <summary>
	''' Separate from New; it hands the form to Run and marks loading complete.
	''' </summary>
	Public Sub new2()
		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True
	End Sub

	Public Overrides Sub クライアントForm_Myプログラム開始()

	End Sub

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return Nothing
	End Function

	Public Overrides Function Getフォーム_クライアント() As Form
		Return クライアントForm
	End Function

	Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

	End Function

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.リスト表示なし
	End Function

	Public Sub New()
		クライアントForm = New fお知らせ_画面

		' The two settings are joined as plain text to form the request URL.
		Dim url = My.Settings.GetJSonDataURL & My.Settings.GetJSonDataMax
		Dim clsWebClient As New WebClient
		AddHandler clsWebClient.OpenReadCompleted, AddressOf openReadCompleted
		' ORs TLS 1.2 into the process-wide protocols, keeping those already enabled, before the
		' request starts.
		Net.ServicePointManager.SecurityProtocol = Net.ServicePointManager.SecurityProtocol Or SecurityProtocolType.Tls12
		' Returns at once; openReadCompleted runs when the download ends or fails.
		clsWebClient.OpenReadAsync(New Uri(url))


	End Sub

	Private Sub openReadCompleted(sender As Object, e As OpenReadCompletedEventArgs)
		Try
			' The downloaded text is rewritten into a memory stream, because the serializer reads
			' from a stream rewound to position 0.
			Dim ms = New IO.MemoryStream
			Dim writer = New IO.StreamWriter(ms)


			Dim html As String

			' Reading e.Result throws if the download failed, which sends control to the fallback
			' in the Catch.
			Using reader = New IO.StreamReader(e.Result, System.Text.Encoding.UTF8)
				html = reader.ReadToEnd
			End Using

			writer.Write(html)
			writer.Flush()
			ms.Position = 0
			Dim deserializer = New System.Runtime.Serialization.Json.DataContractJsonSerializer(GetType(List(Of serviceinfo)))
			Dim result = CType(deserializer.ReadObject(ms), List(Of serviceinfo))
			For Each s In result
				' date_dt drives both the descending sort and the displayed short date.
				s.date_dt = DateJp.Parse(s.date)
			Next
			Dim result2 = result.OrderByDescending(Of Date)(Function(x) x.date_dt).ToList

			' The stylesheet is rewritten when missing or when it differs from the embedded
			' resource, so changing the resource refreshes the file.
			If Not IO.File.Exists(fc.aシステム関係.実行時のEXEパス & "\osiraseStyle.css") Then
				writeCss()
			Else
				Dim sr2 = New IO.StreamReader(fc.aシステム関係.実行時のEXEパス & "\osiraseStyle.css", System.Text.Encoding.UTF8)
				Dim styletext As String = sr2.ReadToEnd
				sr2.Close()
				If String.Compare(styletext, My.Resources.osiraseStyle) <> 0 Then
					writeCss()
				End If

			End If

			Using sr = New IO.StreamWriter(fc.aシステム関係.実行時のEXEパス & "\osirase.html", False, System.Text.Encoding.UTF8)
				sr.WriteLine("<!DOCTYPE html>")
				sr.WriteLine("<html>")
				sr.WriteLine("<head>")
				sr.WriteLine("<meta charset=""utf-8"">")
				sr.WriteLine("<link rel=""stylesheet"" type=""text/css"" href=""osiraseStyle.css"">")
				sr.WriteLine("</head>")
				sr.WriteLine("<body>")
				For Each s In result2
					sr.WriteLine("<div class=""date-title"">")
					sr.WriteLine($"<div class=""date"">{s.date_dt.ToShortDateString}</div>")
					' Only the title is HTML-encoded; content is inserted as markup.
					sr.WriteLine($"<div class=""title"">{WebUtility.HtmlEncode(s.title)}</div>")
					sr.WriteLine("</div>")

					' Strips target="_blank", then removes each <img tag through its first '>';
					' for example, 'a<img src="x">b' finds t=1 and '>' at 12, and Remove(1, 13)
					' leaves 'ab'.
					Dim content = s.content.Replace("target=""_blank""", "")
					Dim t = content.IndexOf("<img")
					While t <> -1
						Dim z = content.Substring(t)
						Dim z2 = z.IndexOf(">")
						content = content.Remove(t, z2 + 1)
						t = content.IndexOf("<img")
					End While

					sr.WriteLine($"<div class=""content"">{content}</div>")
					sr.WriteLine("<hr>")
				Next

				sr.WriteLine("</body>")
				sr.WriteLine("</html>")

			End Using
			クライアントForm.SuspendLayout()
			クライアントForm.WebBrowser1.SuspendLayout()
			クライアントForm.WebBrowser1.Visible = True
			クライアントForm.WebBrowser1.Url = New Uri(fc.aシステム関係.実行時のEXEパス & "\osirase.html")
			クライアントForm.WebBrowser1.ResumeLayout()
			クライアントForm.ResumeLayout()

		Catch ex As Exception
			' Recreates the form if it was cleared, so the fallback label and link can still be
			' shown.
			PropLog.WriteTextLog("お知らせ画面表示エラー:" & ex.ToString)
			If IsNothing(クライアントForm) Then クライアントForm = New fお知らせ_画面
			クライアントForm.Label2.Visible = True
			クライアントForm.LinkLabel1.Visible = True
			クライアントForm.LinkLabel1.BringToFront()

		End Try
	End Sub

	Private Sub writeCss()
		Dim sr = New IO.StreamWriter(fc.aシステム関係.実行時のEXEパス & "\osiraseStyle.css", False, System.Text.Encoding.UTF8)
		sr.Write(My.Resources.osiraseStyle)
		sr.Close()
	End Sub


End Class

Public Class serviceinfo
	''' <summary>
	''' Raw date text from the JSON; date_dt is filled after deserialization.
	''' </summary>
	Public [date] As String
	Public date_dt As Date
	Public link As String
	Public title As String
	Public content As String
End Class
