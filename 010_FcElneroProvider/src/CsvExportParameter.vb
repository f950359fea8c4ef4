''' <summary>
''' One export window: rows updated after PreviousUploadDateTime, up to and including
''' CurrentUploadDateTime.
''' </summary>
Friend Class CsvExportParameter

    ''' <summary>
    ''' csv生成時刻。前回生成時刻と重なりが無いようにする
    ''' </summary>
    Public Property CurrentUploadDateTime As Date

    ''' <summary>
    ''' 前回の生成時刻。null なら初回の生成。
    ''' </summary>
    Public Property PreviousUploadDateTime As Date?

    ''' <summary>
    ''' 最初の取得であるか？
    ''' </summary>
    Public ReadOnly Property IsFirst As Boolean
        Get
            Return PreviousUploadDateTime Is Nothing
        End Get
    End Property

    ''' <summary>
    ''' 全ての行を取得する
    ''' </summary>
    Public Property AllRows As Boolean

End Class
