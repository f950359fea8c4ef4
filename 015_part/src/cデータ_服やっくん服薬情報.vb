''' <summary>
''' The rest of a medication record's list entry: it has no publication period or image.
''' </summary>
Partial Public Class cデータ_服やっくん服薬情報
    Public ReadOnly Property GetString職種() As String Implements Iデータ_ケア記録.GetString職種
        Get
            ' The job type is resolved through mCashManager from this record's 職員コード on every
            ' read.
            Return mCashManager.Get職員情報(職員コード).職種(True)
        End Get
    End Property
    Public ReadOnly Property GetString利用者名() As String Implements Iデータ_ケア記録.GetString利用者名
        Get
            ' The display name is looked up through mCashManager using FK_利用者.
            Return mCashManager.Get利用者情報(FK_利用者).simei
        End Get
    End Property
    Public ReadOnly Property GetStringソート用利用者名() As String Implements Iデータ_ケア記録.GetStringソート用利用者名
        Get
            ' Sorting uses the kana reading of the same user's name, so lists order by reading
            ' rather than by the displayed name.
            Return mCashManager.Get利用者情報(FK_利用者).simeiKana_Trimなし
        End Get
    End Property
    Public ReadOnly Property GetInteger掲載期間() As Integer Implements Iデータ_ケア記録.GetInteger掲載期間
        Get
            Return 0
        End Get
    End Property
    Public ReadOnly Property GetDateソート用掲載期限日() As Date Implements Iデータ_ケア記録.GetDateソート用掲載期限日
        Get
            ' Every record returns the same minimum date, so sorting by deadline puts them all
            ' together at the earliest end.
            Return Date.MinValue
        End Get
    End Property
    Public ReadOnly Property GetImage掲載() As Image Implements Iデータ_ケア記録.GetImage掲載
        Get
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property GetImage内容() As Image Implements Iデータ_ケア記録.GetImage内容
        Get
            Return Nothing
        End Get
    End Property
End Class
