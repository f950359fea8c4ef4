''' <summary>
''' The attending doctor's opinion (主治医意見書).
''' </summary>
Public Class cデータ_主治医意見書
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 作成番号 As Integer
    Public 記入年月日 As Date
    Public 身長 As String
    Public 体重 As String
    Public 身体状態_皮膚疾患_程度 As String
    Public 身体状態_麻痺_右上肢_程度 As String
    Public 身体状態_麻痺_右下肢_程度 As String
    Public 身体状態_麻痺_左上肢_程度 As String
    Public 身体状態_麻痺_左下肢_程度 As String
    Public 身体状態_麻痺_その他_程度 As String
    Public 身体状態_関節拘縮_程度 As String
    Public 身体状態_関節痛み_程度 As String
    Public 身体状態_筋力低下_程度 As String
    Public 身体状態_褥瘡_程度 As String

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_主治医意見書")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("作成番号")
        Me.ModifyList("記入年月日")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>A new opinion is numbered per resident.</summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            作成番号 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "作成番号", False, mV4_Ado.SQL_検索_FK_利用者(FK_利用者))
        End If
        Return MyBase.SaveData_Lock直後(adoObj, isNew)
    End Function
End Class
