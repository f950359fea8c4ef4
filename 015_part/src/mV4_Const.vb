''' <summary>
''' Holds a shared service-name label for the over-30-days short-term case.
''' </summary>
Friend Module mV4_Const
    '訪問リハビリのほか使用
    Public Const サービス名称_短期系_30日超 As String = "30日超"


End Module
