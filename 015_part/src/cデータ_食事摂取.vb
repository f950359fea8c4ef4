''' <summary>
''' A meal, snack or fluid intake record (a row of T_日常業務_食事摂取記録). The amounts are keys of
''' the ComboData_ lists.
''' </summary>
Public Class cデータ_食事摂取
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 対象年月日 As Date
    Public 食事摂取_区分 As String
    Public 食事摂取_時刻 As Date
    Public 食事_主食, 食事_副食, 食事_汁物, 食事_お茶類 As String
    Public おやつ_おやつ, おやつ_飲み物 As String
    Public その他水分摂取_時刻 As Date
    Public その他水分摂取_水分, その他水分摂取_内容 As String
    Public メモ As String
    Public 職員コード As String
    Public 掲載期限日 As Date
    Public 期間_選択項目 As Integer
    ''' <summary>Not stored: filled by the screen.</summary>
    Public 設定画面ID As Integer
    Public 利用者名, 本人_氏名, 職員名 As String

    Private Shared ReadOnly 列() As String = {"FK_利用者", "対象年月日", "食事摂取_区分", "食事摂取_時刻", "食事_主食", "食事_副食", "食事_汁物", "食事_お茶類",
        "おやつ_おやつ", "おやつ_飲み物", "その他水分摂取_時刻", "その他水分摂取_水分", "その他水分摂取_内容", "メモ", "職員コード", "掲載期限日", "期間_選択項目"}

    Public Sub New()
        MyBase.New(Nothing, "T_日常業務_食事摂取記録")
        For Each n As String In 列
            ModifyList(n)
        Next
    End Sub

    ''' <summary>
    ''' Takes the cursor's current row.
    ''' </summary>
    Public Sub New(adoObj As cAdo)
        Me.New()
        LoadData_Ado(adoObj)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>Amounts eaten, in tenths (割): key "10" … "0".</summary>
    Public Shared ReadOnly ComboData_食事_主食 As cComboData() = 割リスト()
    Public Shared ReadOnly ComboData_食事_副食 As cComboData() = 割リスト()
    Public Shared ReadOnly ComboData_食事_汁物 As cComboData() = 割リスト()
    Public Shared ReadOnly ComboData_おやつ_おやつ As cComboData() = 割リスト()
    ''' <summary>Amounts drunk in ml: key "0" … "400".</summary>
    Public Shared ReadOnly ComboData_食事_お茶類 As cComboData() = mlリスト()
    Public Shared ReadOnly ComboData_おやつ_飲み物 As cComboData() = mlリスト()
    Public Shared ReadOnly ComboData_その他_水分摂取 As cComboData() = mlリスト()

    Private Shared Function 割リスト() As cComboData()
        Return (From i In Enumerable.Range(0, 11) Select New cComboData((10 - i) & " 割", CStr(10 - i))).ToArray
    End Function

    Private Shared Function mlリスト() As cComboData()
        Return (From i In Enumerable.Range(0, 9) Select New cComboData((i * 50) & " ml", CStr(i * 50))).ToArray
    End Function

    ''' <summary>
    ''' The key of the entry the combo shows: its selected entry, else the entry of the list whose
    ''' text is the combo's text; "" when none.
    ''' </summary>
    Public Function Get表示文字列から内部キー値(iCombo As MyComboButton, iList As cComboData()) As String
        Dim sel As cComboData = TryCast(iCombo.SelectedItem, cComboData)
        If sel IsNot Nothing Then Return sel.内部キー
        For Each c As cComboData In iList
            If c.ToString = iCombo.Text Then Return c.内部キー
        Next
        Return ""
    End Function
End Class
