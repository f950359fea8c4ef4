''' <summary>
''' One editable attachment row with a file list, a document-name box and four checkboxes; every
''' child change is forwarded as the row's TextChanged, and deletion is reported through _MyDelete.
''' </summary>
Public Class MyGyo_R4_添付ファイル
	Public 更新キー As String
	Public 添付ファイルKey As String
	Public Event TextChanged(sender As Object, e As EventArgs)
	Public Event SizeChanged(sender As Object, e As EventArgs)

	Public Event _MyDelete(sender As Object, e As EventArgs)

	Private mIsDisabled As Boolean = False
	Public Property _IsDisabled() As Boolean
		Get
			Return mIsDisabled
		End Get
		Set(ByVal value As Boolean)
			mIsDisabled = value
			'### 「編集不可」フラグ設定 ########################################
			If value = True Then
				MyFiles1._IsDisabled = True
				hist書類名.Enabled = False
				btn削除.Visible = False
				chk不要.Enabled = False
				chk受領.Enabled = False
				chk提出依頼.Enabled = False
				chk確認.Enabled = False
			End If
		End Set
	End Property

	Private Sub btn削除__MyClick(sender As Object, e As EventArgs) Handles btn削除._MyClick
		' Dispose goes first because it takes the row out of its parent's Controls, so a _MyDelete
		' handler that walks those Controls no longer sees it.
		Me.Dispose()
		RaiseEvent _MyDelete(sender, e)
		RaiseEvent TextChanged(sender, e)
	End Sub

	Private Sub TransTextbox1_TextChanged(sender As Object, e As EventArgs) Handles _
		MyFiles1._MyChanged, _
		hist書類名._MyTextChanged, _
		chk不要.CheckedChanged, _
		chk提出依頼.CheckedChanged, _
		chk受領.CheckedChanged, _
		chk確認.CheckedChanged
		RaiseEvent TextChanged(sender, e)
	End Sub
End Class
