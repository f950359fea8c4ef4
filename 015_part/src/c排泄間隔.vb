''' <summary>
''' Pairs two entries. 排泄間隔 is the DateDiff minute count from 開始データ to 終了データ, negative when the end
''' is earlier, and Add appends a new pair to the list and returns it.
''' </summary>
Public Class c排泄間隔
    Public 開始データ As c排泄_Data
    Public 終了データ As c排泄_Data
    Public ReadOnly Property 排泄間隔() As Integer
        Get
            Return DateDiff(DateInterval.Minute, 開始データ.記録日時, 終了データ.記録日時)
        End Get
    End Property
    Public Shared Function Add(ByVal io1 As c排泄_Data, ByVal io2 As c排泄_Data, ByRef io排泄間隔_リスト As List(Of c排泄間隔)) As c排泄間隔
        Dim onew As New c排泄間隔
        With onew
            .開始データ = io1
            .終了データ = io2
        End With
        io排泄間隔_リスト.Add(onew)
        Return onew
    End Function
End Class
