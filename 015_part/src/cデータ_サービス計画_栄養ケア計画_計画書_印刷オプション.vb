''' <summary>
''' Holds two print option texts, the issuer signature field text and the user consent field text,
''' which are set together by the constructor and can be read or replaced through the matching
''' properties.
''' </summary>
Public Class cデータ_サービス計画_栄養ケア計画_計画書_印刷オプション

    Private m交付者署名欄文章 As String
    Private m利用者同意欄文章 As String

    Public Property 交付署名欄文章 As String
        Get
            Return m交付者署名欄文章
        End Get
        Set(value As String)
            m交付者署名欄文章 = value
        End Set
    End Property
    Public Property 利用者同意欄文章 As String
        Get
            Return m利用者同意欄文章
        End Get
        Set(value As String)
            m利用者同意欄文章 = value
        End Set
    End Property
    Public Sub New(交付者署名欄文章 As String, 利用者同意欄文章 As String)
        Me.交付署名欄文章 = 交付者署名欄文章
        Me.利用者同意欄文章 = 利用者同意欄文章
    End Sub

End Class
