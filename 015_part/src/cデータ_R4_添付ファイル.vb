''' <summary>
''' A data record of public fields for the table named in the constructor, with a parameterless form
''' that fixes the table to T_施設利用管理_R4_1_インテーク_添付ファイル.
''' </summary>
Public Class cデータ_R4_添付ファイル
    Inherits cデータ_基本
    Public FK_利用者 As String 
    Public FK_作成ID As String     'キー
    Public ソート番号 As Integer


    'T_施設利用管理_R4_インテーク_介護サービス
    Public 書類名 As String
    Public 添付ファイルKey As String
    Public 備考 As String
    Public 不要 As Boolean
    Public 提出依頼 As Boolean
    Public 受領 As Boolean
    Public 確認返却 As Boolean

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Sub New()
        ' Chains with Nothing as the item list, so every instance made this way uses this fixed
        ' table name.
        Me.New(Nothing, "T_施設利用管理_R4_1_インテーク_添付ファイル")
    End Sub

    Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("FK_作成ID")
        ModifyList("ソート番号")


    End Sub

End Class
