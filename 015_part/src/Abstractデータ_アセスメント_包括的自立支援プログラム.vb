''' <summary>
''' Abstract base that passes an item list and table name to cデータ_基本, then calls ModifyList on five
''' column names; each subclass must supply PrintKeikakusyo.
''' </summary>
Public MustInherit Class Abstractデータ_アセスメント_包括的自立支援プログラム
    Inherits cデータ_基本
    Public FK_利用者 As String
    Public 利用者氏名 As String
    Public 登録seq番号 As Integer

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' These calls run after MyBase.New, so the base has already received itemList and tblName.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")
        Me.ModifyList("作成番号")
        Me.ModifyList("作成年月日")
    End Sub

    Public MustOverride Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)

End Class
