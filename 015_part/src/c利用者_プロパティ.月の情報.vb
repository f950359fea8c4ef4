''' <summary>
''' The month's resident, the rows of 居住サービス already expanded, and the flags the room expansion sets.
''' </summary>
Partial Public Class c利用者_プロパティ
    Public _利用者キャッシュ As cCashRiyosya
    Public DB居住サービス_既存の展開済みデータ_リスト As New List(Of cデータ_居住利用)
    Public 特定施設_医療機関連携加算_算定方法 As cV4_請求_利用者情報.en医療連携加算_算定方法
    ''' <summary>Set by the room expansion when a day's room booking is not confirmed.</summary>
    Public Is部屋の予約確定なし As Boolean
    ''' <summary>The month's room schedule was made by the old version and cannot be applied.</summary>
    Public _Is部屋情報の内容は旧バージョン As Boolean

    ''' <summary>The information of day i日目 of the month (the default property under its other name).</summary>
    Public ReadOnly Property g_日付_一行の情報(ByVal i日目 As Integer) As c利用者_一日単位の情報
        Get
            Return mArr日々の情報(i日目)
        End Get
    End Property
End Class
