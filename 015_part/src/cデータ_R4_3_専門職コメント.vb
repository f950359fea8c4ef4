''' <summary>
''' Holds a header record and the child rows that are loaded and saved with it. LoadData reads the
''' header through the base class, then replaces データ行リスト with rows from the row table whose FK_作成ID
''' equals PK_作成ID_入所前, sorted by ソート番号. On save, SaveData_Lock直後 copies the header keys onto every
''' row before passing the list to cデータ_R4_1_インテーク.SaveData複数行. SaveData_Ado refreshes mCashManager
''' for the user only after the base save succeeds.
''' </summary>
Public Class cデータ_R4_3_専門職コメント
    Inherits cデータ_基本
    ''内部変数　リスト
    Public FK_利用者 As String
    Public PK_作成ID_入所前 As String
    Public 作成基準日 As Date
    Public 個人作成番号 As Integer
    Public 年月日 As DateTime
    Public 担当者ID As String

    ''' <summary>
    ''' Held per instance, so LoadData on a record replaces only that record's rows.
    ''' </summary>
    Public データ行リスト As New List(Of cデータ_R4_3_専門職コメント行)


#Region "common definition"
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_3_専門職コメント")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("PK_作成ID_入所前")
        ModifyList("個人作成番号")
    End Sub

    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        ' The row query depends on PK_作成ID_入所前 being filled by this base load, so the base load
        ' must come first.
        Dim rtn As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        ' On failure the old rows in データ行リスト are kept, not cleared.
        If rtn = False Then Return rtn

        データ行リスト = New List(Of cデータ_R4_3_専門職コメント行)(cデータ_基本.MakeList(Of cデータ_R4_3_専門職コメント行)(
            "T_施設利用管理_R4_3_専門職コメント行",
            String.Format("[FK_作成ID] = '{0}'", Replace(PK_作成ID_入所前, "'", "''")),
            "[ソート番号]",
            ""
        ))
        Return rtn
    End Function


    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        ' Stamping the keys here links rows that were added without keys to this header before
        ' they are written.
        For Each itm As cデータ_R4_3_専門職コメント行 In データ行リスト
            itm.FK_利用者 = FK_利用者
            itm.FK_作成ID = PK_作成ID_入所前
        Next

        ' The select statement limits the existing rows to this header, using the same quote
        ' doubling as LoadData: a key ab'c becomes 'ab''c'.
        cデータ_R4_1_インテーク.SaveData複数行(
            adoObj,
            データ行リスト,
            "T_施設利用管理_R4_3_専門職コメント行",
           String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}'", "T_施設利用管理_R4_3_専門職コメント行", FCLib.mAdo.AdoMakeSqlWhere("", False), Replace(PK_作成ID_入所前, "'", "''")),
           "")
        Return True
    End Function

    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean
        ' The cache update is skipped when the base save fails.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        Return True
    End Function

    Public Shared ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            ' UBound of the empty initial array is -1, so the first access fills the cache by
            ' reflection on a new instance. Later calls reuse it.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_R4_3_専門職コメント).GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property

#End Region '#Region "common definition"
End Class


''' <summary>
''' Holds one child row. It is owned by a header through FK_作成ID and ordered by ソート番号.
''' </summary>
Public Class cデータ_R4_3_専門職コメント行
    Inherits cデータ_基本

    ''内部変数　リスト
    Public FK_利用者 As String
    Public FK_作成ID As String
    Public ソート番号 As Integer
    Public 担当者ID As String
    Public 内容 As String

#Region "common definition"
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_3_専門職コメント行")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("FK_作成ID")
        ModifyList("ソート番号")

    End Sub

    Public Shared ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            ' Uses the same lazy reflection cache as the header class, kept separately for this
            ' type.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_R4_3_専門職コメント行).GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property

#End Region '#Region "common definition"


End Class
