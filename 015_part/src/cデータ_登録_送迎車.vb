''' <summary>
''' Holds one 送迎車 record and adapts it to dlg初期値情報_選択肢_設定.IDataItem, so that dialog can edit it like
''' any other choice item. The interface's value accessors map onto 送迎車名, its key accessors onto
''' PK_送迎車, and its sequence setter onto 表示順. Item name and history are not kept. Saving and
''' deleting pass straight to cデータ_基本, which gets the item list and table name from the constructor.
''' </summary>
Public Class cデータ_登録_送迎車
    Inherits cデータ_基本
    Implements dlg初期値情報_選択肢_設定.IDataItem

    Public PK_送迎車 As Integer
    Public 送迎車名 As String
    Public 表示順 As Integer

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New(itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Private Function GetPK() As Integer Implements dlg初期値情報_選択肢_設定.IDataItem.GetPK
        Return PK_送迎車
    End Function

    Private Sub SetPK(value As Integer) Implements dlg初期値情報_選択肢_設定.IDataItem.SetPK
        PK_送迎車 = value
    End Sub

    Private Function GetPKColumnName() As String Implements dlg初期値情報_選択肢_設定.IDataItem.GetPKColumnName
        ' The dialog uses this string as the key column, so it must match the table's column,
        ' which is spelled like the field.
        Return "PK_送迎車"
    End Function

    Private Function Get更新キー() As String Implements dlg初期値情報_選択肢_設定.IDataItem.Get更新キー
        Return Me.更新キー
    End Function

    Private Sub Set更新キー(value As String) Implements dlg初期値情報_選択肢_設定.IDataItem.Set更新キー
        Me.更新キー = value
    End Sub

    Private Function Get項目名() As String Implements dlg初期値情報_選択肢_設定.IDataItem.Get項目名
        ' No item name is stored: callers always get Nothing, and Set項目名 discards whatever it is
        ' given.
        Return Nothing
    End Function

    Private Sub Set項目名(value As String) Implements dlg初期値情報_選択肢_設定.IDataItem.Set項目名
    End Sub

    ''' <summary>
    ''' Only the ascending number is kept, as 表示順. 降順 is ignored here, whereas cデータ_記録設定_選択項目 keeps
    ''' the descending one.
    ''' </summary>
    Private Sub Set登録seq番号(昇順 As Integer, 降順 As Integer) Implements dlg初期値情報_選択肢_設定.IDataItem.Set登録seq番号
        表示順 = 昇順
    End Sub

    Private Function Get選択肢() As String Implements dlg初期値情報_選択肢_設定.IDataItem.Get値
        Return 送迎車名
    End Function

    Private Sub Set選択肢(value As String) Implements dlg初期値情報_選択肢_設定.IDataItem.Set値
        送迎車名 = value
    End Sub

    Private Function Get履歴情報() As Integer Implements dlg初期値情報_選択肢_設定.IDataItem.Get履歴情報
        ' History is not tracked: this always returns 0, and Set履歴情報 drops its value.
        Return 0
    End Function

    Private Sub Set履歴情報(value As Integer) Implements dlg初期値情報_選択肢_設定.IDataItem.Set履歴情報
    End Sub

    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean Implements dlg初期値情報_選択肢_設定.IDataItem.SaveData
        Return MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean Implements dlg初期値情報_選択肢_設定.IDataItem.DeleteData_Ado
        'adoObjを外部から受け取る関数
        Return MyBase.DeleteData_Ado(adoObj)
    End Function
End Class
