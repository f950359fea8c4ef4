' Holds one T_施設利用管理_R4_4_判定会議_出席者 row, created empty or loaded from an item list.
Option Strict On

Public Class cデータ_R4_4_判定会議_出席者
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public FK_作成ID As String
    Public ソート番号 As Integer
    Public 出席者ID As String
    Public コメント As String
    Public 区分 As String

#Region "必須メソッド"
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function
#End Region

    '新規データ作成用
    Public Sub New()
        ' New records reuse the load constructor with Nothing as the item list.
        Me.New(Nothing, "T_施設利用管理_R4_4_判定会議_出席者")
    End Sub

    'ロード用
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Only four of the six fields go through ModifyList; 出席者ID and コメント do not.
        ModifyList("FK_利用者")
        ModifyList("FK_作成ID")
        ModifyList("ソート番号")
        ModifyList("区分")
    End Sub

End Class
