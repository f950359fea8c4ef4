''' <summary>
''' Orders warnings by ソート用警告種類 ascending, then by entry time with the newest first: for two 排尿_間隔_狭
''' warnings at 09:00 and 10:00, x=09:00 compares as 1, which puts 10:00 first.
''' </summary>
Public Class c排泄警告Comparer
    Implements IComparer(Of c排泄警告Class)

    Public Function Compare(ByVal x As c排泄警告Class, ByVal y As c排泄警告Class) As Integer _
        Implements IComparer(Of c排泄警告Class).Compare

        Dim キー1 As Integer = x.ソート用警告種類
        Dim キー2 As Integer = y.ソート用警告種類
        If キー1 = キー2 Then
            Select Case x.排泄データ.記録日時
                Case Is = y.排泄データ.記録日時
                    Return 0
                Case Is < y.排泄データ.記録日時
                    Return 1
                Case Is > y.排泄データ.記録日時
                    Return -1
                Case Else
                    Return 0
            End Select
        Else
            If キー1 < キー2 Then
                Return -1
            ElseIf キー1 > キー2 Then
                Return 1
            Else

            End If
        End If
        Return 0
    End Function

End Class
