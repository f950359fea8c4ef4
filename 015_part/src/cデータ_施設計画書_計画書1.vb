''' <summary>
''' Facility service plan, sheet 1. A new plan is numbered on save: FK_計画_基準 over all plans,
''' 計画書番号 per resident.
''' </summary>
Partial Public Class cデータ_施設計画書_計画書1
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public 区分認定状況 As String
    Public 介護利用状況_継続 As Boolean
    Public 介護利用状況_初回 As Boolean
    Public 介護利用状況_紹介 As Boolean
    Public 生活援助中心その他 As String
    Public 生活援助中心 As String
    Public 意向 As String
    Public 方針 As String
    Public 意見 As String
    Public 介護区分 As String
    Public 利用者_住所 As String
    Public ケアマネ特記 As String
    Public 被保険者番号 As String
    Public 計画作成者コード As String
    Public S計画変更日 As Date
    Public 初回計画作成日 As Date
    Public 有効FROM As Date
    Public 有効TO As Date
    Public 認定日 As Date
    Public 計画作成者_職種 As String
    Public 利用者_氏名 As String
    Public 利用者_性別 As String
    Public 支援事業所_番号 As String
    Public サービス種類 As String
    Public Is短期入所療養介護計画 As Boolean

    '■ Not stored: the plan's base date, the provider's address and the print title.
    Public 計画基準日 As Date
    ''' <summary>
    ''' 支援事業所_住所 and _タイトル start as "" rather than Nothing.
    ''' </summary>
    Public 支援事業所_住所 As String = ""
    Public _タイトル As String = ""

    ''' <summary>The resident's name, stored as 利用者_氏名.</summary>
    Public Property 姓名 As String
        Get
            ' 姓名 and 利用者_氏名 share one field, so setting either changes the value saved.
            Return 利用者_氏名
        End Get
        Set(value As String)
            利用者_氏名 = value
        End Set
    End Property

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_施設サービス計画_計画書1")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ' Only these four fields are passed to ModifyList here.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_計画_基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("利用者_氏名")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
            ' FK_計画_基準 is numbered over the whole table with no filter. 計画書番号 on the next line is
            ' filtered by FK_利用者, so each resident's plan numbers run separately. FK_利用者 must
            ' therefore be set before a new plan is saved.
            FK_計画_基準 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "FK_計画_基準", True, "")
            計画書番号 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "計画書番号", False, mV4_Ado.SQL_検索_FK_利用者(FK_利用者))
        End If
        ' The base step runs after both numbers are assigned.
        Return MyBase.SaveData_Lock直後(adoObj, isNew)
    End Function
End Class
