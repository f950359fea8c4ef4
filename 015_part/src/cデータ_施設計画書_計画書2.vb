''' <summary>
''' Facility service plan, sheet 2: the rows (cデータ_施設計画書_計画書2_行) of the plan with this
''' FK_計画_基準, kept in the shared 行データ_リスト that the sheet-2 screen fills and reads.
''' </summary>
Partial Public Class cデータ_施設計画書_計画書2
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public FK_計画_基準 As Integer
    Public Shared 行データ_リスト As New List(Of cデータ_施設計画書_計画書2_行)

    Public Sub New()
        ' Its head is the plan's sheet-1 row (the screen finds it by that row's 更新キー); the rows are sheet 2's.
        Me.New(Nothing, mAdo.TBL_KEIKAKUSYO_1)
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_計画_基準")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Private Shared Function find行(ByVal iFK_計画_基準 As Integer) As String
        Return mV4_Ado.SQL_検索_任意のキー("FK_計画_基準", iFK_計画_基準)
    End Function

    Public Overrides Sub LoadData_直後の処理()
        行データ_リスト = MakeList(Of cデータ_施設計画書_計画書2_行)(mAdo.TBL_KEIKAKUSYO_2, find行(FK_計画_基準), "[計画書2番号]").ToList
    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()
        行データ_リスト = New List(Of cデータ_施設計画書_計画書2_行)
    End Sub

    ''' <summary>
    ''' Sheet 2 is its rows: the plan's stored rows that are no longer listed are deleted and the
    ''' listed rows written.
    ''' </summary>
    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
        Dim keys As New List(Of String)
        For Each r As cデータ_施設計画書_計画書2_行 In 行データ_リスト
            keys.Add(r.更新キー)
        Next
        Dim stored As cデータ_施設計画書_計画書2_行() = MakeList(Of cデータ_施設計画書_計画書2_行)(mAdo.TBL_KEIKAKUSYO_2, find行(FK_計画_基準), "")
        For Each old As cデータ_施設計画書_計画書2_行 In stored
            If Not keys.Contains(old.更新キー) Then old.DeleteData(mAdo.TBL_KEIKAKUSYO_2, "")
        Next
        ' A row the screen added (its key made there) is new: it then gets its PK_計画書2.
        For Each r As cデータ_施設計画書_計画書2_行 In 行データ_リスト
            If Not r.SaveData(Not stored.Any(Function(o) o.更新キー = r.更新キー), mAdo.TBL_KEIKAKUSYO_2, "") Then Return False
        Next
        Return True
    End Function
End Class
