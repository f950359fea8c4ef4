''' <summary>
''' The helper groups of fc. Each is a structure whose members work on the arguments alone, so a
''' variable of its type (fc.s文字関係, or a program's own) needs no New.
''' </summary>
Public Module xData
End Module
