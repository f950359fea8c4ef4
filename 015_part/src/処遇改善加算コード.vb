''' <summary>
''' Holds one service kind's five addition codes (Ⅰ to Ⅴ) and three integer rates as unvalidated
''' public fields. ToString writes all nine values on a single labelled line.
''' </summary>
Public Class 処遇改善加算コード
    Public サービス種類 As String
    Public 加算Ⅰコード As String
    Public 加算Ⅱコード As String
    Public 加算Ⅲコード As String
    Public 加算Ⅳコード As String
    Public 加算Ⅴコード As String
    ''' <summary>
    ''' Only tiers Ⅰ to Ⅲ have a rate field, while Ⅳ and Ⅴ carry codes only.
    ''' </summary>
    Public 加算率Ⅰ As Integer
    Public 加算率Ⅱ As Integer
    Public 加算率Ⅲ As Integer
    Public Overrides Function ToString() As String
        Return String.Format("{0} Ⅰ:{1} Ⅱ:{2} Ⅲ:{3} Ⅳ:{4} Ⅴ:{5} 加算率Ⅰ:{6} Ⅱ:{7} Ⅲ:{8}", _
                             サービス種類, _
                             加算Ⅰコード, _
                             加算Ⅱコード, _
                             加算Ⅲコード, _
                             加算Ⅳコード, _
                             加算Ⅴコード, _
                             加算率Ⅰ, _
                             加算率Ⅱ, _
                             加算率Ⅲ)
    End Function

End Class
