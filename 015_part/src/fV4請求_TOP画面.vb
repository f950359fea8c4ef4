''' <summary>
''' Client form that c請求_TOP画面 creates, configures and passes to Run.
''' </summary>
Public Class fV4請求_TOP画面

End Class
