''' <summary>
''' One entry of a resident's deposit ledger (T_施設利用管理_預り金台帳) for one of the resident's bank accounts
''' (FK_金融機関, the account's PK_金融機関): its date, income, expense, description and note. A new entry takes
''' the next PK_台帳 and the selected resident and account when saved.
''' </summary>
Public Class cデータ_預り金_台帳
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public FK_金融機関 As Integer
    Public PK_台帳 As Integer
    Public 年月日 As Date
    Public 収入 As Integer
    Public 支出 As Integer
    Public 摘要 As String
    Public 備考 As String

    Public Sub New()
        Me.New(Nothing, TBL_AZUKARI_DAITYO)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("FK_金融機関")
        ModifyList("PK_台帳")
    End Sub

    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        If isNew Then
            PK_台帳 = m預り金_共通情報.Get最大_PK(adoObj, TBL_AZUKARI_DAITYO, "PK_台帳", True)
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            FK_金融機関 = m預り金_共通情報.Selected金融機関Key
        End If
        Return True
    End Function
End Class
