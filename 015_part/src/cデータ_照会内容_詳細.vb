''' <summary>
''' Holds one detail row of table TBL_KEIKAKUSYO_5_SYOSAI: plan and user keys, two sequence numbers,
''' person name, and the inquiry target, date and content plus the responder name, date and answer,
''' all as strings. The two Get…年月日 properties only store and return their own backing strings. The
''' parameterless constructor chains with Nothing and that table, and the list-based constructor
''' passes both keys, the name and both sequence numbers to ModifyList.
''' </summary>
Public Class cデータ_照会内容_詳細

    Inherits cデータ_基本

    Public FK_計画_基準 As Integer
    Public FK_利用者 As String
    Public 基本seq番号 As Integer
    Public 詳細seq番号 As Integer
    Public 姓名 As String
    Public 照会先 As String
    Public 照会年月日ver3 As String
    Public 照会内容 As String
    Public 回答者氏名 As String
    Public 回答年月日ver3 As String
    Public 回答内容 As String

    Private _Get照会年月日 As String
    Public Property Get照会年月日 As String
        Get
            Return _Get照会年月日
        End Get
        Set(ByVal vNewValue As String)
            _Get照会年月日 = vNewValue
        End Set
    End Property


    Private _Get回答年月日 As String
    Public Property Get回答年月日 As String
        Get
            Return _Get回答年月日
        End Get
        Set(ByVal vNewValue As String)
            _Get回答年月日 = vNewValue
        End Set
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.new(Nothing, mAdo.TBL_KEIKAKUSYO_5_SYOSAI)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)

        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_計画_基準")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("姓名")
        Me.ModifyList("基本seq番号")
        Me.ModifyList("詳細seq番号")
    End Sub

End Class
