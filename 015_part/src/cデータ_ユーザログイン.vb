''' <summary>
''' A staff member's login settings (password, rights) in M_登録情報_職員, edited by the login-user
''' settings screen; the rights check boxes bind to the 権限_ fields by their tags.
''' </summary>
Public Class cデータ_ユーザログイン
    Inherits cデータ_基本

    Public パスワード As String
    Public パスワード変更日 As String
    Public 日誌の閲覧 As String
    Public 職員区分43 As String
    Public 権限_Admin, 権限_お薬手帳管理, 権限_居宅サービス提供版, 権限_居宅介護支援版, 権限_夜間訪問, 権限_療養指導, 権限_通所介護, 権限_小規模多 As Boolean
    Public 権限_訪問介護, 権限_訪問入浴, 権限_認知通所, 権限_福祉用具, 権限_訪問リハ, 権限_通所リハ As Boolean
    Public 権限_短期老健, 権限_保健施設, 権限_短期生活, 権限_福祉施設, 権限_小規模特養, 権限_特定施設, 権限_地域特定, 権限_短期特定 As Boolean
    Public 権限_認知GH, 権限_短期認知GH, 権限_短期医療院, 権限_介護医療院, 権限_高齢者専用住宅版 As Boolean

    Public Sub New()
        Me.New(Nothing, "M_登録情報_職員")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("パスワード変更日")
        ModifyList("職員区分43")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
