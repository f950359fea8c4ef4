''' <summary>The list (My一覧SelectList) of the 付帯 services of a day's work screen.</summary>
Partial Public Class My一覧SelectList_日常業務_付帯
    Inherits My一覧SelectList
End Class
