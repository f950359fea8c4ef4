''' <summary>
''' Record for one emergency contact, linked to a user and a creation ID and ordered by a sort
''' number; by default it is bound to the intake emergency-contact table.
''' </summary>
Public Class cデータ_R4_緊急連絡先 : Inherits cデータ_基本
    Public FK_利用者 As String
    Public FK_作成ID As String
    Public ソート番号 As Integer

    Public 連絡先_氏名 As String
    Public 連絡先_続柄 As String
    Public 連絡先_電話番号 As String
    Public 連絡先_携帯番号 As String
    Public 連絡先_住所_郵便番号 As String
    Public 連絡先_住所_都道府県 As String
    Public 連絡先_住所_市区町村 As String
    Public 連絡先_住所_その他 As String
    Public 連絡先_住所_その他2 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_1_インテーク_緊急連絡先")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        'ヘッダ項目を除外
        ModifyList("FK_利用者")
        ModifyList("FK_作成ID")
        ModifyList("ソート番号")
    End Sub
End Class
