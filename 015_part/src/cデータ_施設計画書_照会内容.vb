''' <summary>
''' Facility service plan: the inquiry (照会内容) sheet. Its rows (cデータ_照会内容_詳細) hang on
''' FK_利用者 and 基本seq番号; a new sheet is numbered on save.
''' </summary>
Partial Public Class cデータ_施設計画書_照会内容
    Inherits Abstractデータ_サービス計画_施設サービス計画_4_5_6

    Public FK_利用者 As String
    Public 計画書番号 As Integer
    Public 基本seq番号 As Integer
    Public FK_計画_基準 As Integer
    Public 回数 As Integer
    Public 作成年月日 As Date
    Public 開催日 As String
    Public 計画書4開催日 As Date
    Public 計画書4回数 As Integer
    Public 計画書4開始時間 As Date
    Public 計画書4終了時間 As Date

    ''' <summary>
    ''' When this is set, a new sheet takes its 計画書番号 from this plan during the save lock.
    ''' </summary>
    Public 新規_データ_施設計画書_計画書1 As cデータ_施設計画書_計画書1
    ''' <summary>
    ''' This starts as an empty array rather than Nothing, so SaveData's row loop runs zero times
    ''' for a sheet with no rows.
    ''' </summary>
    Public 詳細行データ() As cデータ_照会内容_詳細 = {}
    ''' <summary>Rows taken off the sheet; SaveData deletes them.</summary>
    Public 削除行データ As List(Of cデータ_基本)

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_施設サービス計画_計画書5_基本")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ' Only these eight columns are passed to ModifyList. 回数, 作成年月日 and 開催日 are not.
        For Each s As String In {"FK_利用者", "計画書番号", "基本seq番号", "FK_計画_基準", "計画書4開催日", "計画書4回数", "計画書4開始時間", "計画書4終了時間"}
            Me.ModifyList(s)
        Next
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Overrides ReadOnly Property FK計画Keyフィールド As Integer
        Get
            Return FK_計画_基準
        End Get
    End Property

    Public Overrides ReadOnly Property my計画書番号 As Integer
        Get
            Return 計画書番号
        End Get
    End Property

    ''' <summary>The print dialog's entry, as the sheet lists it: plan and meeting number, the meeting's date and times.</summary>
    Public Overrides Function InvokeComboDataBy計画書毎() As cComboData
        ' The text is plan number, meeting count, date and times, keyed by 更新キー. For example, plan
        ' 3 and meeting 2 give "03-02 …". A negative count shows "00", and a null date prints a
        ' blank date to fill in.
        Return New cComboData(Get短期入所用で作成() & Format(計画書番号, "0#") & "-" & Format(Math.Max(0, 計画書4回数), "0#") & " " &
            If(mAdo.isNullDate(計画書4開催日), "　　  年  月  日", fc.d日付関係.和暦YMD(計画書4開催日, False)) & " " &
            Format(DateJp.CDate(計画書4開始時間), "HH:mm") & "～" & Format(DateJp.CDate(計画書4終了時間), "HH:mm"), 更新キー)
    End Function

    Public Overrides Sub LoadData_直後の処理()
        詳細行データ = MakeList(Of cデータ_照会内容_詳細)(mAdo.TBL_KEIKAKUSYO_5_SYOSAI,
            mV4_Ado.SQL_検索_FK_利用者(FK_利用者) & " And " & mV4_Ado.SQL_検索_任意のキー("基本seq番号", 基本seq番号), "[詳細seq番号]").ToArray
    End Sub

    Public Overrides Sub ClearData()
        ' The rows are emptied too, so a cleared sheet carries none of the previous rows into the
        ' next save.
        MyBase.ClearData()
        詳細行データ = {}
    End Sub

    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
            ' The resident is the one currently selected, not whatever FK_利用者 held.
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            基本seq番号 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "基本seq番号", False, mV4_Ado.SQL_検索_FK_利用者(FK_利用者))
            ' Without a new sheet 1, 計画書番号 keeps its current value.
            If 新規_データ_施設計画書_計画書1 IsNot Nothing Then 計画書番号 = 新規_データ_施設計画書_計画書1.計画書番号
        End If
        Return MyBase.SaveData_Lock直後(adoObj, isNew)
    End Function

    ''' <summary>After the sheet, the removed rows are deleted and the rows are written under its keys.</summary>
    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
        ' The rows are touched only after the sheet itself has saved. The keys they copy below are
        ' set by then.
        If Not MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey) Then Return False
        If 削除行データ IsNot Nothing Then
            For Each d As cデータ_基本 In 削除行データ
                ' A row without 更新キー was never stored, so it is skipped. The list is then cleared
                ' so a second save does not delete again.
                If d.更新キー <> "" Then d.DeleteData(mAdo.TBL_KEIKAKUSYO_5_SYOSAI, "")
            Next
            削除行データ.Clear()
        End If
        For Each d As cデータ_照会内容_詳細 In 詳細行データ
            d.FK_利用者 = FK_利用者
            d.FK_計画_基準 = FK_計画_基準
            d.基本seq番号 = 基本seq番号
            ' For a new sheet, every row's key is cleared, so each row is saved as new under the
            ' new sheet's keys.
            If isNew Then d.更新キー = ""
            ' The first failing row ends the loop with False. Rows saved before it are not undone
            ' here.
            If Not d.SaveData(d.更新キー = "", mAdo.TBL_KEIKAKUSYO_5_SYOSAI, "") Then Return False
        Next
        Return True
    End Function
End Class
