' Holds a nested record that pairs a checked flag with an item name, for rows of
' checkbox-and-label search options.
Imports FCLib

''' <summary>
''' アセスメント検索条件の、行表示される各checkboxとlabel
''' </summary>
Public Class cケア記録_検索行表示Ctl
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1720")> _
	Public Class Checked_List
		Public Checked As Boolean
		Public Item_Name As String
	End Class

End Class
