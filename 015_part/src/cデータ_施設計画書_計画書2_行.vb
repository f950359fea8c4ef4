''' <summary>
''' Holds one row of table TBL_KEIKAKUSYO_2 as public fields: identifying keys and person name, then
''' text columns for issue, goals with their periods, service content, kind, provider, frequency and
''' period. The parameterless constructor chains with Nothing and that table. The list-based
''' constructor passes five key and name fields to ModifyList. When isNew, SaveData_Lock直後 fills
''' PK_計画書2 from Get最大_計画基準番号_改 and always returns True.
''' </summary>
Public Class cデータ_施設計画書_計画書2_行
    Inherits cデータ_基本

    Public 姓名 As String
    Public FK_利用者 As String
    Public FK_計画_基準 As Integer
    Public PK_計画書2 As Integer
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


    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.new(Nothing, mAdo.TBL_KEIKAKUSYO_2)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)

        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_計画_基準")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("姓名")
        Me.ModifyList("計画書2番号")
        Me.ModifyList("PK_計画書2")


    End Sub

    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew = True Then
            Me.PK_計画書2 = Get最大_計画基準番号_改(adoObj, mAdo.TBL_KEIKAKUSYO_2, "PK_計画書2", True, "")
        End If

        Return True
    End Function

End Class
