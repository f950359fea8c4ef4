' Carries the bank account form data for the currently selected user and saves or deletes it
' through the base class. For a new record, the lock step enforces a five-account limit per user
' and assigns the next key. The save step then stamps FK_利用者. Both steps read
' mFirstCare_共通情報.Selected利用者Key, so that selection must stay the same between them.
Option Explicit On

Public Class cデータ_預り金_金融機関画面
    Inherits cデータ_基本

    Private Const TARGET_TBL_NAME As String = "M_施設利用管理_預り金_金融機関情報"

    Public ログ更新情報 As String
    Public 更新キー As String
    Public PK_利用者 As String
    Public 銀行コード As String
    Public 銀行名 As String
    Public 支店コード As String
    Public 支店名 As String
    Public 口座番号 As String
    Public 口座名義 As String
    Public 預金種類 As String

    Public PK_金融機関 As Integer
    Public FK_利用者 As String

    Public 備考 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public Sub New()
        ' Starts with no item list and targets the bank account table constant.
        Me.New(Nothing, TARGET_TBL_NAME)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Call MyBase.ModifyList("FK_利用者")
        Call MyBase.ModifyList("PK_金融機関")
        Call MyBase.ModifyList("銀行コード")
        Call MyBase.ModifyList("支店コード")
        Call MyBase.ModifyList("銀行名")
        Call MyBase.ModifyList("支店名")
        Call MyBase.ModifyList("預金種類")
        Call MyBase.ModifyList("口座番号")
        Call MyBase.ModifyList("口座名義")
        Call MyBase.ModifyList("備考")
    End Sub

    ''' <summary>
    ''' データクリア
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ClearData()
        Call MyBase.ClearData()
    End Sub

    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean

        If isNew = True Then
            '×５件以上登録不可
            Dim cnt As Integer = adoObj.GetRs_SelectCount(TARGET_TBL_NAME, "FK_利用者 = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "'", "", False)
            If cnt >= 5 Then
                ' ExclusionException carries a user-facing message saying another user may already
                ' have registered the fifth account.
                Throw New ExclusionException("金融機関情報は、ご利用者様に対して５件まで登録・管理できます。" & vbCrLf & "別のユーザーが5件目を登録した可能性があります。")
            End If
            ' Only new records get a key from Get最大_PK on PK_金融機関, so existing rows keep the key
            ' they were loaded with.
            Me.PK_金融機関 = m預り金_共通情報.Get最大_PK(Nothing, TARGET_TBL_NAME, "PK_金融機関", True, "")
        End If

        Return True

    End Function

    ''' <summary>
    ''' 保存
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean

        'USER_KEY(新規時のみ)
        If isNew = True Then
            ' Existing records keep the FK_利用者 they were loaded with; only new ones take the
            ' current selection.
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        Return True

    End Function

    Public Overrides Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean

        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        Return True

    End Function

End Class

''' <summary>
''' Thrown for the per-user limit, so callers can tell a concurrent-registration conflict from other
''' failures; its constructors simply forward to Exception.
''' </summary>
Public Class ExclusionException
    Inherits Exception
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub
End Class
