' Data record for table K_VI_NURSE_連携_病棟, one ward per server ID. Read-only Bound_ properties
' expose the ward code and name, and Bound_IPアドレス is filled from the server table after each load.
' New records get a GUID 更新キー before the base save runs; the lock step returns True, and save and
' delete otherwise defer to cデータ_基本.
Imports FCLib

Public Class cデータ_登録_ViNurse病棟
    Inherits cデータ_基本

    Public Shared ReadOnly Property TBL_NAME As String
        Get
            Return "K_VI_NURSE_連携_病棟"
        End Get
    End Property
    Public VI_NURSE_サーバID As Integer
    Public VI_NURSE_病棟コード As String
    Public VI_NURSE_病棟名 As String

    Public Property Bound_IPアドレス As String
    Public ReadOnly Property Bound_病棟コード As String
        Get
            Return VI_NURSE_病棟コード
        End Get
    End Property
    Public ReadOnly Property Bound_病棟名 As String
        Get
            Return VI_NURSE_病棟名
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData))
        MyBase.New(itemList, TBL_NAME)
    End Sub

    ''' <summary>
    ''' データクラスのTypeを取得します
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Overrides Sub LoadData_直後の処理()
        Dim db As cAdo = fc.AdoObj_Upd

        ' Looks up the server row by ID and copies its IP address. For example, VI_NURSE_サーバID = 3
        ' gives the filter [VI_NURSE_サーバID] = 3. This uses fc.AdoObj_Upd rather than an object
        ' passed in.
        db.GetRs_SelectAll(cデータ_登録_ViNurseサーバ.TBL_NAME, String.Format("[VI_NURSE_サーバID] = {0}", VI_NURSE_サーバID), "")
        Bound_IPアドレス = db.GetString("IPアドレス")
    End Sub

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean

        ' A key is generated only for new records whose 更新キー is still empty, so a key set
        ' beforehand is kept and is present on the first write.
        If isNew Then
            If 更新キー = "" Then
                更新キー = Guid.NewGuid.ToString
            End If
        End If

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        Return True
    End Function
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        Return True
    End Function
End Class
