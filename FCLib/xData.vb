''' <summary>
''' The helper groups of fc. Each is a class of shared members that work on the arguments alone, reached
''' as fc.s文字関係.X or through a program's own variable of its type (which needs no New).
''' </summary>
Public Module xData
End Module
