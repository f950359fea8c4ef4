''' <summary>
''' Record classes for two tables, each holding FK_利用者, FK_作成ID, ソート番号 and its own text fields on
''' top of cデータ_基本. The parameterless constructor chains to the two-argument one with no item list
''' and a fixed table name. That constructor passes both arguments to the base, then calls
''' ModifyList for each of the three key fields.
''' </summary>
Public Class cデータ_R4_介護サービス
    Inherits cデータ_基本
    Public FK_利用者 As String
    Public FK_作成ID As String
    Public ソート番号 As Integer
    Public サービス種別 As String
    Public サービス事業者 As String
    Public 利用期間 As String
    Public 備考 As String
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Sub New()
        ' MyClass.New always calls this class's own two-argument constructor, even from a
        ' subclass.
        MyClass.New(Nothing, "T_施設利用管理_R4_1_インテーク_介護サービス")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' ModifyList runs only after the base constructor has received the item list and table
        ' name.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_作成ID")
        Me.ModifyList("ソート番号")
    End Sub
End Class

Public Class cデータ_R4_1インテーク_同居家族
    Inherits cデータ_基本
    Public FK_利用者 As String
    Public FK_作成ID As String
    Public ソート番号 As Integer
    Public 氏名 As String
    Public 年齢 As String
    Public 続柄 As String
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Sub New()
        ' Same pattern as above, bound to the 同居家族 table.
        MyClass.New(Nothing, "T_施設利用管理_R4_1_インテーク_同居家族")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_作成ID")
        Me.ModifyList("ソート番号")
    End Sub
End Class
