''' <summary>
''' Data record bound through cデータ_基本 to table K_VI_NURSE_連携. It holds a server ID, IP address, user
''' ID, password and a last-upload timestamp. cデータ_登録_ViNurse病棟 reads this table by VI_NURSE_サーバID
''' to fill its Bound_IPアドレス.
''' </summary>
Public Class cデータ_登録_ViNurseサーバ
    Inherits cデータ_基本

    Public Shared ReadOnly Property TBL_NAME As String
        Get
            Return "K_VI_NURSE_連携"
        End Get
    End Property
    Public VI_NURSE_サーバID As Integer
    Public IPアドレス As String
    Public ユーザID As String
    Public パスワード As String
    Public 前回アップロード日時_利用者 As DateTime

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Passes TBL_NAME so the base class works on K_VI_NURSE_連携 with the given item list.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData))
        MyBase.New(itemList, TBL_NAME)
    End Sub

    ''' <summary>
    ''' データクラスのTypeを取得します
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
