''' <summary>
''' Pairs a warning message with the entry it concerns and the user's kana name from the cache,
''' which supply the sort keys that c排泄警告Comparer uses.
''' </summary>
Public Class c排泄警告Class
    ''' <summary>
    ''' Every 記録なし member is 0 and every other member is 1, so sorting by kind puts the 記録なし kinds
    ''' ahead of the 間隔 kinds.
    ''' </summary>
    Public Enum 排泄警告種類
        排尿_記録なし = 0
        排尿_間隔_狭 = 1
        排尿_間隔_広 = 1
        排便_記録なし = 0
        排便_間隔_狭 = 1
        排便_間隔_広 = 1
    End Enum
    Public メッセージ As String
    Public 排泄データ As New c排泄_Data
    Public ソート用利用者名 As String
    Public Overrides Function ToString() As String
        Return String.Format("{0} {1}", Me.ソート用利用者名, Me.メッセージ)
    End Function
    Public ソート用警告種類 As 排泄警告種類
    Public Sub New(ByVal oメッセージ As String, ByVal o排泄データ As c排泄_Data, ByVal oソート用利用者_FK As String, ByVal oソート用警告種類 As 排泄警告種類)
        Me.メッセージ = oメッセージ
        Me.排泄データ = o排泄データ
        Me.ソート用利用者名 = mCashManager.Get利用者情報(oソート用利用者_FK).simeiKana_Trimなし

        Me.ソート用警告種類 = oソート用警告種類
    End Sub
End Class
