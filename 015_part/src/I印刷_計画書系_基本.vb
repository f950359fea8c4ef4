''' <summary>
''' The print class of a plan screen.
''' </summary>
Public Interface I印刷_計画書系_基本
End Interface
