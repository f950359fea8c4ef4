Namespace 福祉用具貸与品情報

	''' <summary>
	''' The combo boxes of the display-condition window: providers of rental equipment and kinds of
	''' equipment ("3.特殊寝台"), each with a blank first line that stands for all.
	''' </summary>
	Module cmb福祉用具Extension

		Public Sub サービス事業者データソース設定(ByVal cmb As ComboBox)
			Dim dt As DataTable = DBConnection.SafelyExecuteQuery(Query_M_登録情報_サービス事業者.Select_PK_名称())
			If dt Is Nothing Then Exit Sub
			dt.Rows.InsertAt(dt.NewRow, 0)
			cmb.DisplayMember = Query_M_登録情報_サービス事業者.名称
			cmb.ValueMember = Query_M_登録情報_サービス事業者.PKサービス事業者
			cmb.DataSource = dt
		End Sub

		''' <summary>
		''' The code M_登録情報_福祉用具.[貸与品の種類] holds: "3.特殊寝台" gives "1003", the blank line "".
		''' </summary>
		Public Function 貸与品の種類コード生成(ByVal cmb As ComboBox) As String
			Dim text As String = Convert.ToString(cmb.SelectedItem)
			If text = "" Then Return String.Empty
			Return (1000 + CInt(text.Substring(0, text.IndexOf(".")))).ToString
		End Function

		Public Function 貸与品の種類名称取得(ByVal cmb As ComboBox) As String
			Dim text As String = Convert.ToString(cmb.SelectedItem)
			If text = "" Then Return 一括登録ツールテキスト.全ての種類
			Return text.Substring(text.IndexOf(".") + 1)
		End Function

		Public Function 事業所名称取得(ByVal cmb As ComboBox) As String
			If Convert.ToString(cmb.SelectedValue) = "" Then Return 一括登録ツールテキスト.全ての事業所
			Return cmb.Text
		End Function

	End Module

End Namespace
