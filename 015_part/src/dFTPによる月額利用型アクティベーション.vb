' Runs a one-time monthly activation check. Load resets the shared result fields and starts a
' one-second timer. The first tick validates the stored authorization number, downloads the
' matching activation file and reads its text into New認証番号. It then overwrites and deletes the
' local copy and closes the form. Callers read Isアクティベーション成功 and New認証番号 after the form has
' closed.
Imports FCLib
Imports FCLib.fc
Public Class dFTPによる月額利用型アクティベーション

    Public Shared Isアクティベーション成功 As Boolean
    Public Shared New認証番号 As String
    Public Shared 入力_認証時の事業所番号 As String
    Private licenseGenrator As MelviNo.LicenseGenerater = New MelviNo.LicenseGenerater

	Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

		' Disabled first so the activation runs only once.
		Me.Timer1.Enabled = False

		Dim M_ローカル_download_dir As String = fc.aシステム関係.実行時のEXEパス() & "\download"

		mローカルのEXE自動アップデート.最新のFC圧縮EXE_パス = mローカルのEXE自動アップデート.f_EX_ファイル名の取得()
		mローカルのEXE自動アップデート.空のDownloadフォルダを作成(M_ローカル_download_dir)

		Dim act_file As String
		Dim download_filename As String

		Dim s As String
		Dim ss() As String
		ss = Split(PropDB.FC_認証番号, "-")
		' Pads the split result to seven elements so that ss(1) and ss(2) can always be indexed,
		' even when the number has fewer hyphen-separated parts.
		ReDim Preserve ss(6)

		If False = fc.s文字関係.Is数値(ss(1), True, True) OrElse False = fc.s文字関係.Is数値(ss(2), True, True) Then
			GoTo label_error
		Else
			' Second and third parts must be exactly seven and six digits, e.g. "A-1234567-123456"
			' passes.
			If 7 = Len(ss(1)) AndAlso 6 = Len(ss(2)) Then
				'すべてOK
			Else
				GoTo label_error
			End If
		End If

		'新ファイル名の生成
		download_filename = licenseGenrator.generateMonthlyActivationFileName(PropDB.FC_認証時の事業所番号(False), ss(1), ss(2))
        ' A non-empty office number supplied before the form opens replaces the stored one in the
        ' file name.
        If 入力_認証時の事業所番号 <> "" Then
            download_filename = licenseGenrator.generateMonthlyActivationFileName(入力_認証時の事業所番号, ss(1), ss(2))
        End If
        Dim sucsess As Boolean = mダウンロード_アップロード.DownloadFile("http://download.example/fc-soft/activate_v7/activate_data/", download_filename, "activate_user", "PASSWORD_PLACEHOLDER", M_ローカル_download_dir & "\" & download_filename)
		' Download failure closes without a message, leaving the success flag False.
		If (False = sucsess) Then
			Me.Close()
			Exit Sub
		End If

		act_file = M_ローカル_download_dir & "\" & download_filename

		If False = fc.fファイル関係.Isファイルが存在(act_file) Then
			Me.Close()
			Exit Sub
		End If

		s = String.Format("日付：{0}", fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日(False)))

		Try
			' File text becomes the new authorization number, then the file is overwritten with a
			' date line before deletion.
			New認証番号 = My.Computer.FileSystem.ReadAllText(act_file)
            My.Computer.FileSystem.WriteAllText(act_file, s, False)

		Catch ex As Exception
			MsgBox("ファイルが書込めません")
			Me.Close()
			Exit Sub
		End Try

		'ファイル削除
		If fc.fファイル関係.Isファイルが存在(act_file) Then
			fc.fファイル関係.ファイルを削除(act_file)
		End If

		Isアクティベーション成功 = True
        Me.Close()
		Exit Sub

label_error:
		MsgBox("アクティベーション(認証)が失敗しました。")
		Me.Close()

	End Sub

	Private Sub dFTPによる月額利用型アクティベーション_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		Isアクティベーション成功 = False
		New認証番号 = ""

		' The activation work waits for the first tick, one second after Load.
		Me.Timer1.Interval = 1000
		Me.Timer1.Enabled = True

	End Sub
End Class
