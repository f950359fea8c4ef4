' Builds paths in the running executable's folder for the two files the form needs. The
' description path comes from a file it first writes out from the embedded resource. The
' registration path points at a program that is only located here, never written.
Imports FCLib

Public Class LantaTecResourceManager
	Private Const SMART_VALDERIA_DESCRIPTION_FILE_NAME As String = "LantaTecDescription.rtf"
	Private Const SMART_VALDERIA_REGISTER_FILE_NAME As String = "WelroNo.exe"

	''' <summary>
	''' スマート伝送の説明を書き込んでそのPATHを返す
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Shared Function GetLantaTecDescription() As String
		Const filename As String = SMART_VALDERIA_DESCRIPTION_FILE_NAME
		Dim dir As String = fc.aシステム関係.実行時のEXEパス()
		Dim z_path As String = String.Format("{0}\{1}", dir, filename)
		' Passing False overwrites any existing file on every call; write errors are swallowed, so
		' the path is returned even when nothing was written.
		Try
			Using reader = New IO.StreamWriter(z_path, False)
				reader.Write(My.Resources.LantaTecDescription)
			End Using
		Catch ex As Exception

		End Try

		GetLantaTecDescription = z_path
	End Function

	''' <summary>
	''' スマート伝送の登録アプリのEXEパスを返す
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Shared Function GetLantaTecRegister() As String
		' The path is only composed, not checked; a missing program shows up when the form's
		' Process.Start fails.
		Dim dir As String = fc.aシステム関係.実行時のEXEパス()
		Return String.Format("{0}\{1}", dir, SMART_VALDERIA_REGISTER_FILE_NAME)
	End Function
End Class
