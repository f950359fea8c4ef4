''' <summary>
''' A resident's insurance certificate (a row of M_利用者情報_被保険者証).
''' </summary>
Public Class cデータ_利用者_被保
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 要介護状態区分等 As String
    Public 認定申請_状態 As String
    Public 認定の有効期間_開始 As Date
    Public 認定の有効期間_終了 As Date
    Public 表示_有効期間_開始 As Date
    Public 表示_有効期間_終了 As Date
    Public 支援事業者_番号1 As String
    Public 支援事業者_名称1_届出年月日 As Date
    Public 地域包括支援センター事業者番号 As String

    Public Sub New()
        Me.New(Nothing, "M_利用者情報_被保険者証")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        For Each n As String In {"FK_利用者", "保険者番号", "被保険者番号", "要介護状態区分等", "認定申請_状態", "認定の有効期間_開始", "認定の有効期間_終了",
                                 "表示_有効期間_開始", "表示_有効期間_終了", "支援事業者_番号1", "支援事業者_名称1_届出年月日", "地域包括支援センター事業者番号"}
            ModifyList(n)
        Next
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' The row is written, then the cache is told the resident changed (as the other rows of a resident tell it).
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True
    End Function
End Class
