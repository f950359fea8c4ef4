''' <summary>The row-heading panel of an approach table of the rehabilitation plan; the screen's
''' ScrollableFixedHeaderPanel scrolls it with the table.</summary>
Partial Public Class リハビリ実施計画書アプローチPanel
    Inherits Panel
End Class
