' Data record for the table named by mAdo.TBL_KEIKAKUSYO_2; construction hands the item list and
' table name to the base class, then passes four field names to ModifyList.
Imports FCLib

Public Class cデータ_計画書2_詳細
    Inherits cデータ_基本
    Public 姓名 As String
    Public FK_利用者 As String
    Public FK_計画_基準 As Integer

    Public 計画書2番号 As Integer
    Public 課題_見出し As String
    Public 課題 As String
    Public 長期目標 As String
    Public 長期目標_期間 As String
    Public 短期目標 As String
    Public 短期目標_期間 As String
    Public サービス内容 As String
    Public サービス種別 As String
    Public 提供事業所 As String
    Public 頻度 As String
    Public 期間 As String

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports itself rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' Passes Nothing as the item list, leaving its handling to the base constructor.
        Me.New(Nothing, mAdo.TBL_KEIKAKUSYO_2)
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("姓名")
        ModifyList("計画書2番号")

    End Sub

End Class
