''' <summary>
''' Reads the care records the search conditions select.
''' </summary>
Public Class cケア記録_データ_取得
End Class
