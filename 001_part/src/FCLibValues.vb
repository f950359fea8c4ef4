Imports FCLib

''' <summary>
''' What the tool holds while it runs: the login user, the edition (read from the database's name
''' as the programs of each edition name their databases) and which services still have prices to
''' enter for October 2019.
''' </summary>
Public Module FCLibValues

    Public LoginUserId As String = ""

    Public is施設版 As Boolean = False
    Public is高齢者住宅版 As Boolean = False

    Public is複写データあり_付帯単独 As Boolean = False
    Public is複写データあり_居住サービス As Boolean = False
    Public is複写データあり_有料サービス As Boolean = False

    ''' <summary>
    ''' FCLib's 当日 is the clock, so the day given here is not applied.
    ''' </summary>
    Public Sub SetFCLibValues(ByVal iLoginUserId As String, ByVal fc_d日付関係_当日 As String)
        LoginUserId = iLoginUserId
        PropRes.LoginUserId = iLoginUserId
    End Sub

    ''' <summary>
    ''' 施設版 databases are named after their facility (老健, 特養, 小特, 医療院, GH, 特定施設, 地特);
    ''' 高齢者住宅版 ones hold 住宅; any other is 居宅版.
    ''' </summary>
    Public Sub エディション判定()
        Dim db As String = DBConnection.DBName.ToUpper
        is施設版 = {"老健", "特養", "小特", "医療院", "GH", "特定", "地特"}.Any(Function(s) db.Contains(s))
        is高齢者住宅版 = Not is施設版 AndAlso db.Contains("住宅")
    End Sub

    Public ReadOnly Property すべてデータ複写が完了 As Boolean
        Get
            Return Not (is複写データあり_付帯単独 OrElse is複写データあり_居住サービス OrElse is複写データあり_有料サービス)
        End Get
    End Property

End Module
