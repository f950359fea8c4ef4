''' <summary>
''' One stay (admission to discharge) of a resident, a row of T_利用者情報_入退所管理. The resident
''' screen keeps a list of them and saves it with the resident.
''' </summary>
Public Class cデータ_入退所情報
    Inherits cデータ_基本

    Public FK_利用者 As String = ""
    Public 氏名 As String = ""
    Public 入所日 As Date
    Public 入所前の状況 As String = ""
    Public 退所日 As Date
    Public 退所後の状況 As String = ""
    ''' <summary>Whether the row is in the table (read from it or saved): saving updates it instead of inserting.</summary>
    Private mIs読込み済み As Boolean

    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_利用者情報_入退所管理"
        End Get
    End Property

    ''' <summary>The fields that are columns of the table.</summary>
    Public Shared ReadOnly Property MyPublicFieldList As Reflection.FieldInfo()
        Get
            Return (From n In {"更新キー", "FK_利用者", "氏名", "入所日", "入所前の状況", "退所日", "退所後の状況"} Select GetType(cデータ_入退所情報).GetField(n)).ToArray
        End Get
    End Property

    Public Sub New()
        MyBase.New(Nothing, _TBL名)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' The resident's stays, in order of admission.
    ''' </summary>
    Public Shared Function f_LoadLists(adoObj As cAdo, iFK_利用者 As String) As List(Of cデータ_入退所情報)
        Dim ret As New List(Of cデータ_入退所情報)
        For Each ado As cAdo In New SelectAll(_TBL名, mV4_Ado.SQL_検索_FK_利用者(iFK_利用者), "[入所日]", adoObj)
            Dim d As New cデータ_入退所情報
            ado.Load_1レコード(d, MyPublicFieldList)
            ret.Add(d)
        Next
        f_Set読込み済みフラグ(ret)
        Return ret
    End Function

    ''' <summary>
    ''' Writes the stays under the resident's key and name (new ones inserted, the others updated)
    ''' and marks the removed ones that were in the table deleted.
    ''' </summary>
    Public Shared Sub f_SaveLists(adoObj As cAdo, iFK_利用者 As String, i氏名 As String, iList As List(Of cデータ_入退所情報), i削除List As List(Of cデータ_入退所情報))
        For Each d As cデータ_入退所情報 In iList
            d.FK_利用者 = iFK_利用者
            d.氏名 = i氏名
            If d.mIs読込み済み Then
                adoObj.GetRs_Update(_TBL名, mV4_Ado.SQL_検索_更新キー(d.更新キー))
                If adoObj.EOF Then Continue For
                adoObj.Save_1レコード(d, MyPublicFieldList)
            Else
                adoObj.GetRs_Update(_TBL名, "1 = 0")
                If "" = d.更新キー Then d.更新キー = Guid.NewGuid.ToString
                adoObj.Append()
                adoObj.Save_1レコード(d, MyPublicFieldList)
            End If
        Next
        For Each d As cデータ_入退所情報 In i削除List
            If Not d.mIs読込み済み Then Continue For
            adoObj.GetRs_Update(_TBL名, mV4_Ado.SQL_検索_更新キー(d.更新キー))
            adoObj.Delete()
            adoObj.Update()
        Next
    End Sub

    Public Shared Sub f_Set読込み済みフラグ(iList As List(Of cデータ_入退所情報))
        For Each d As cデータ_入退所情報 In iList
            d.mIs読込み済み = True
        Next
    End Sub

    ''' <summary>
    ''' The stay that contains the date (a stay without discharge date is open), or Nothing.
    ''' </summary>
    Public Shared Function f_find入退所期間情報(iList As List(Of cデータ_入退所情報), i対象年月日 As Date) As cデータ_入退所情報
        If iList Is Nothing Then Return Nothing
        Dim d As Date = i対象年月日.Date
        For Each x As cデータ_入退所情報 In iList
            If mAdo.isNullDate(x.入所日) OrElse d < x.入所日.Date Then Continue For
            If mAdo.isNullDate(x.退所日) OrElse d <= x.退所日.Date Then Return x
        Next
        Return Nothing
    End Function
End Class
