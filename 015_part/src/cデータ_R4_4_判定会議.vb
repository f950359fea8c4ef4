' One 判定会議 record plus its attendee rows, the attendees held in a shared list. The constructor
' marks FK_利用者, PK_作成ID_入所前 and 個人作成番号 through ModifyList. LoadData reads the main row, then that
' sheet's attendees where 区分 is '利用', ordered by ソート番号. On save, SaveData_Lock直後 stamps and writes
' the attendees, and SaveData_Ado refreshes the cached user management data after the base save.
Imports FCLib

Public Class cデータ_R4_4_判定会議
	Inherits cデータ_基本

	Public FK_利用者 As String
	Public PK_作成ID_入所前 As String
	Public 作成基準日 As Date

	Public 個人作成番号 As Integer
	'↓インテーク画面から反映
	Public 利用状態 As String
	Public 区分 As String

	Public 開催日 As Date
	Public 会議録 As String
	Public 判定結果 As String
	Public 判定理由 As String
	''' <summary>
	''' Shared, so one list serves every instance; each successful LoadData replaces it, and the
	''' screen overwrites it before saving.
	''' </summary>
	Public Shared データ出席者リスト As New List(Of cデータ_R4_4_判定会議_出席者)

	Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}

	Public Overrides Function GetDataClassType() As Type
		Return Me.GetType()
	End Function
	Public Sub New()
		Me.New(Nothing, "T_施設利用管理_R4_4_判定会議")
	End Sub

	Sub New(itemList As List(Of cItemData), tblName As String)
		MyBase.New(itemList, tblName)
		ModifyList("FK_利用者")
		ModifyList("PK_作成ID_入所前")
		ModifyList("個人作成番号")
	End Sub
	Public Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean
		' If the main row fails to load, the attendee list is left as it was.
		If Not MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr) Then Return False

		データ出席者リスト = New List(Of cデータ_R4_4_判定会議_出席者)(cデータ_基本.MakeList(Of cデータ_R4_4_判定会議_出席者)("T_施設利用管理_R4_4_判定会議_出席者", String.Format("[FK_作成ID] = '{0}' And [区分] = '利用'", Me.PK_作成ID_入所前), "[ソート番号]"))

		Return True
	End Function

	Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
		' Every attendee, including rows just added on screen, gets this sheet's user, PK and '利用'
		' before writing, so the select below finds them.
		For Each dt As cデータ_R4_4_判定会議_出席者 In データ出席者リスト
			With dt
				.FK_利用者 = FK_利用者
				.FK_作成ID = Me.PK_作成ID_入所前
				.区分 = "利用"
			End With
		Next
		' The select covers the stored attendee rows of this sheet with 区分 '利用', and it is handed
		' to SaveData複数行 together with the current list.
		cデータ_R4_1_インテーク.SaveData複数行(Of cデータ_R4_4_判定会議_出席者)(adoObj, データ出席者リスト, "T_施設利用管理_R4_4_判定会議_出席者", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}' And [区分] = '利用'", "T_施設利用管理_R4_4_判定会議_出席者", mAdo.AdoMakeSqlWhere(""), PK_作成ID_入所前), "")


		Return True
	End Function

	Public Overrides Function SaveData_Ado(adoObj As cAdo, Optional isNew As Boolean = False) As Boolean

		If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

		Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
		Return True

	End Function




	Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
		Get
			' An empty array has an upper bound of -1, so reflection runs only on the first call,
			' and its public fields are cached for later calls.
			If UBound(mPublicFieldList) < 0 Then
				mPublicFieldList = (New cデータ_R4_4_判定会議).GetType.GetFields()
			End If
			Return mPublicFieldList
		End Get
	End Property

End Class
