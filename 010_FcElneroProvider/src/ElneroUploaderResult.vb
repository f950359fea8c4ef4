''' <summary>
''' ELNERO Uploader の実行結果
''' </summary>
Public Enum ElneroUploaderResult

    ''' <summary>
    ''' 正常に終了しました。
    ''' </summary>
    Success

    ''' <summary>
    ''' クラウドIDが見つかりませんでした。
    ''' </summary>
    CloudIdNotFound

    ''' <summary>
    ''' サーバーの時刻に対してシステム時間が進みすぎています。
    ''' </summary>
    TimeFast

    ''' <summary>
    ''' サーバーの時刻に対してシステム時間が遅れすぎています。
    ''' </summary>
    TimeSlow

    ''' <summary>
    ''' サーバー側でエラーが発生しました。
    ''' </summary>
    ServerError

    ''' <summary>
    ''' プログラムの不備によってエラーが発生しました。
    ''' </summary>
    ProviderError

    ' The names 015 uses for the members above.
    UnregisteredCloudId = CloudIdNotFound
    ''' <summary>
    ''' These aliases share the underlying values of the members above. IsSuccess, GetMessage and
    ''' any equality test therefore treat, for example, ErrorOnServer exactly as ServerError.
    ''' </summary>
    OverOneMonthInAdvance = TimeFast
    OverOneMonthAgo = TimeSlow
    ErrorOnServer = ServerError
    ErrorOnUploader = ProviderError
End Enum

''' <summary>
''' Extension helpers that can be called on any ElneroUploaderResult value, including values written
''' with the alias names.
''' </summary>
Public Module ElneroUploaderResultExtensions

    <System.Runtime.CompilerServices.Extension>
    Public Function IsSuccess(this As ElneroUploaderResult) As Boolean
        Return this = ElneroUploaderResult.Success
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function GetMessage(this As ElneroUploaderResult) As String
        Select Case this
            Case ElneroUploaderResult.TimeFast
                Return "サーバー側よりシステム時間が進みすぎています。"
            Case ElneroUploaderResult.TimeSlow
                Return "サーバー側よりシステム時間が遅れすぎています。"
            Case ElneroUploaderResult.Success
                Return "アップロードは完了しました。"
            Case ElneroUploaderResult.ServerError
                Return "サーバー側でエラーが発生しました。"
            Case ElneroUploaderResult.ProviderError
                Return "アップロードプログラムでエラーが発生しました。"
            Case ElneroUploaderResult.CloudIdNotFound
                Return "サーバーでクラウドIDが登録されていません。"
            ' Reached only by a value outside the six defined ones, such as an integer cast to the
            ' enum. It yields an empty message rather than throwing.
            Case Else
                Return ""
        End Select

    End Function

End Module
