' Holds one row of the simple-mail table and moves it to and from a cAdo recordset by reflection,
' matching each public field of the class to a column of the same name. LoadData_Ado and
' SaveData_Ado share the cached field list from MyPublicFieldList. The body is stored encoded:
' saving encodes and trims it, and loading decodes it.
Imports System.Reflection
Imports FCLib.fc
Imports FCLib.DateJp
Imports FCLib

Public Class cデータ_連絡メール : Inherits cデータ_基本

#Region " 自クラス固有の データメンバー "
    Public タイトル As String
    Public 内容 As String
    Public 送信者ID As String
    Public 送信者名 As String
    Public 送信日時 As Date
    Public 同報送信フラグ As Boolean
    Public 受信者ID As String
    Public 受信者名 As String
    Public 既読日時 As Date
    Public 表示色 As String
    Public グループ名 As String


#End Region

    Sub New()
        Me.New(Nothing, "T_日常業務_簡易メール情報")
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        If itemList Is Nothing Then
        End If
    End Sub

    ' このクラスのデータメンバーの数だけ必要
    Private Shared mPublicFieldList As FieldInfo() = {}
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType

    End Function
    ''' <summary>
    ''' The list is filled from mClassPool on first use, while the cached array is still empty, and
    ''' then reused by every instance.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFieldList() As FieldInfo()
        Get
            ' このクラスのデータメンバーの数だけ必要
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(New cデータ_連絡メール().GetType)
            Return mPublicFieldList
        End Get
    End Property

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim rtn As Boolean
        Dim fi As FieldInfo
        For Each fi In MyPublicFieldList
            ' The field's .NET type name picks the reader: Date fields report DateTime, and any
            ' type other than Boolean, DateTime or Int32 is read as a string.
            Select Case LCase(fi.FieldType.Name)
                Case LCase("Boolean")
                    fi.SetValue(Me, adoObj.GetBoolean(fi.Name))
                Case LCase("DateTime")
                    fi.SetValue(Me, adoObj.GetDate(fi.Name))
                Case LCase("Int32")
                    fi.SetValue(Me, adoObj.GetInt(fi.Name))
                Case Else
                    fi.SetValue(Me, adoObj.GetString(fi.Name))
            End Select
        Next
        ' 更新キー is read on its own after the field loop.
        Me.更新キー = adoObj.GetString("更新キー")
        内容 = fc.s文字関係.DecodeChar(内容, True)
        Return rtn
    End Function
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        ' When isNew is set or the object has no key yet, a new record is appended and given a
        ' fresh GUID key. Otherwise the current record of adoObj is overwritten.
        If isNew OrElse "" = Me.更新キー Then
            adoObj.Append()
            Me.更新キー = System.Guid.NewGuid().ToString()
            adoObj.SetString("更新キー", 更新キー)
        End If
        Dim rtn As Boolean

        ' The body is encoded, then cut to 1000 half-width characters, and the encoded text
        ' replaces 内容 on this object, so 内容 read after saving holds the encoded form.
        Dim InputStr As String = fc.s文字関係.EncodeChar(内容, True)
        内容 = fc.s文字関係.Mid_半角文字数指定(InputStr, 1000, False)

        Dim fi As FieldInfo
        For Each fi In MyPublicFieldList
            Select Case LCase(fi.FieldType.Name)
                Case LCase("Boolean")
                    adoObj.SetBoolean(fi.Name, fi.GetValue(Me))
                Case LCase("DateTime")
                    adoObj.SetDate(fi.Name, DateJp.CDate(fi.GetValue(Me)))
                Case LCase("Int32")
                    adoObj.SetInt(fi.Name, fi.GetValue(Me))
                Case Else
                    adoObj.SetString(fi.Name, fi.GetValue(Me))
            End Select
        Next
        adoObj.Update()

        Return rtn
    End Function

End Class
