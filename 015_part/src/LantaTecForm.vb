' A form that shows an RTF description and enables its Next button once all four check boxes are
' ticked. On Next, it first checks the cloud code flag set in the constructor. It then asks for
' confirmation in a LantaTecDialogForm. After OK, it starts the registration program and waits for
' it to close. Paths to both the description and the program come from LantaTecResourceManager.
Imports FCLib

Public Class LantaTecForm
	''' <summary>
	''' スマート伝送のご案内
	''' </summary>
	Private _valderiaWebURL As String = "https://www.vendor.example/lantatec/"

	''' <summary>
	''' Set only in the constructor, so Button1_Click uses the cloud codes as they were when the
	''' form was created.
	''' </summary>
	Private _existsCloudCode As Boolean = False

	''' <summary>
	''' チェックボックスの最大数
	''' </summary>
	''' <remarks></remarks>
	Private Const CHECKBOX_MAX_COUNT As Integer = 4


	Public Sub New()

		' この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
		Me.Button1.Enabled = False

		' The description is first written to disk by GetLantaTecDescription and then loaded from
		' the returned path; on any failure a message is shown and the form still opens with an
		' empty box.
		Try
			Me.richTextBox1.LoadFile(LantaTecResourceManager.GetLantaTecDescription())
			Me.richTextBox1.DetectUrls = True
			' Selecting everything applies the 8-pixel indent to the whole text, and the next line
			' collapses the selection so nothing stays highlighted.
			Me.richTextBox1.SelectAll()
			Me.richTextBox1.SelectionIndent = 8
			Me.richTextBox1.Select(Me.richTextBox1.SelectionStart, 0)
		Catch ex As Exception
			MessageBox.Show("ご案内の読み込みに失敗しました")
		End Try

		' Both codes must be non-empty; if either is Nothing or "", the flag stays False.
		If Not String.IsNullOrEmpty(PropDB.FC_クラウドコード1) _
			AndAlso Not String.IsNullOrEmpty(PropDB.FC_クラウドコード2) Then
			_existsCloudCode = True
		End If
	End Sub

	''' <summary>
	''' チェックの数を計算する
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function CalcCheckedCount() As Integer
		' Gives 0 to 4, one for each ticked box.
		Dim z_cnt = 0

		If Me.CheckBox1.Checked Then
			z_cnt += 1
		End If

		If Me.CheckBox2.Checked Then
			z_cnt += 1
		End If

		If Me.CheckBox3.Checked Then
			z_cnt += 1
		End If

		If Me.CheckBox4.Checked Then
			z_cnt += 1
		End If


		Return z_cnt
	End Function


	''' <summary>
	''' 次へボタンの制御をする
	''' </summary>
	''' <remarks></remarks>
	Private Function RefreshNextButtonEnableState() As Integer
		Dim cnt = CalcCheckedCount()
		' With CHECKBOX_MAX_COUNT at 4, only all four ticked enables Next; for example, three
		' ticked gives 3 < 4 and disables it.
		If cnt < CHECKBOX_MAX_COUNT Then
			Me.Button1.Enabled = False

			Return 0
		End If

		Me.Button1.Enabled = True
	End Function


	Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
		' This check comes before the count and the dialog, so a missing code stops the flow with
		' only this message.
		If Not _existsCloudCode Then
			Dim message = $"「認証番号の設定」でクラウドコードが未登録です。{Environment.NewLine}《維持管理》〈TOP〉画面の「認証番号の設定」でご登録ください。{Environment.NewLine}{Environment.NewLine}クラウドコードがご不明の場合は、「維持管理」の{Environment.NewLine}「FAXお問い合わせ票」にてご連絡ください。"
			MessageBox.Show(message)

			Exit Sub
		End If

		Dim cnt = CalcCheckedCount()
		If cnt > CHECKBOX_MAX_COUNT Then
			Exit Sub
		End If

		' Using disposes the dialog; any result other than OK ends the click without launching
		' anything.
		Using confrimDialog = New LantaTecDialogForm()
			confrimDialog.ShowDialog(Me)
			If confrimDialog.DialogResult <> Windows.Forms.DialogResult.OK Then
				Exit Sub
			End If

			Try
				' WaitForExit holds this handler until the registration program closes; a start
				' failure only shows a message.
				Dim p = Process.Start(LantaTecResourceManager.GetLantaTecRegister())
				p.WaitForExit()
			Catch ex As Exception
				MessageBox.Show("申込みフォームの起動に失敗しました")
			End Try
		End Using
	End Sub

	Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles richTextBox1.LinkClicked
		System.Diagnostics.Process.Start(e.LinkText)
	End Sub

	''' <summary>
	''' Each of the four check box handlers re-evaluates the Next button after every tick change.
	''' </summary>
	Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
		RefreshNextButtonEnableState()
	End Sub

	Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
		RefreshNextButtonEnableState()
	End Sub

	Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
		RefreshNextButtonEnableState()
	End Sub

	Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
		RefreshNextButtonEnableState()
	End Sub

	Private Sub ValderiaWeb_LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ValderiaWeb_LinkLabel.LinkClicked
		System.Diagnostics.Process.Start(_valderiaWebURL)
	End Sub
End Class
