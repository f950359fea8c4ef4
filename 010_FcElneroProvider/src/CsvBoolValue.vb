''' <summary>
''' CSV ブール値の表現方法
''' </summary>
Public Enum CsvBoolValue
    ''' <summary>
    ''' True, False
    ''' </summary>
    TrueFalse

    ''' <summary>
    ''' 1, 0
    ''' </summary>
    OneZero
End Enum
