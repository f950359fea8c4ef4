''' <summary>
''' Defines three record classes on cデータ_基本 for the tables M_記録設定_排泄アイコン, M_記録設定_経過記録 and
''' M_記録設定_選択項目. Each class has a parameterless constructor that passes Nothing as the item list,
''' together with its fixed table name. It also has a constructor that takes both values. Only the
''' 排泄アイコン class fills itself from a cAdo row, through SetData. Only the 選択項目 class implements
''' dlg初期値情報_選択肢_設定.IDataItem, mapping the dialog's key, name, value and history accessors onto its
''' own fields and passing save and delete to the base class.
''' </summary>
Public Class cデータ_記録設定_排泄アイコン
    Inherits cデータ_基本

    Public セットNo As Integer
    Public セット名 As String
    Public 排泄用具 As String
    Public 排尿量 As String
    Public 排尿形態 As String
    Public 排便量 As String
    Public 排便形態 As String
    Public コメント As String
    Public 失禁 As String
    Public フィールド1 As String
    Public フィールド2 As String
    Public フィールド3 As String
    Public フィールド4 As String
    Public フィールド5 As String
    Public フィールド6 As String

    Public 登録seq番号 As Integer

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function


    Public Sub New()
        ' The base class receives Nothing for the item list and only the table name, so both
        ' values come from this default.
        Me.New(Nothing, "M_記録設定_排泄アイコン")
    End Sub

    Public Sub New(itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Copies the cAdo object's current row into the fields by column name. セットNo is read as an
    ''' integer and every other column as a string. 登録seq番号 is not loaded here, so it keeps its
    ''' prior value.
    ''' </summary>
    Public Sub SetData(ByVal ado As FCLib.cAdo)
        Me.セットNo = ado.GetInt("セットNo")
        セット名 = ado.GetString("セット名")
        排泄用具 = ado.GetString("排泄用具")
        排尿量 = ado.GetString("排尿量")
        排尿形態 = ado.GetString("排尿形態")
        排便量 = ado.GetString("排便量")
        排便形態 = ado.GetString("排便形態")
        コメント = ado.GetString("コメント")
        失禁 = ado.GetString("失禁")
        フィールド1 = ado.GetString("フィールド1")
        フィールド2 = ado.GetString("フィールド2")
        フィールド3 = ado.GetString("フィールド3")
        フィールド4 = ado.GetString("フィールド4")
        フィールド5 = ado.GetString("フィールド5")
        フィールド6 = ado.GetString("フィールド6")
    End Sub
End Class


Public Class cデータ_記録設定_経過記録
    Inherits cデータ_基本

    Public 項目名 As String
    Public FK_選択項目 As String
    Public 文例 As String
    Public 登録seq番号 As Integer
    Public 場所 As String

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function


    Public Sub New()
        ' Binds the record to M_記録設定_経過記録, with no item list.
        Me.New(Nothing, "M_記録設定_経過記録")
    End Sub

    Public Sub New(itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

End Class


Public Class cデータ_記録設定_選択項目
    Inherits cデータ_基本
    Implements dlg初期値情報_選択肢_設定.IDataItem

    Public 項目名 As String
    Public PK_選択項目 As Integer
    Public 値 As String
    Public 登録seq番号 As Integer
    Public 履歴情報 As Integer

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function


    Public Sub New()
        Me.New(Nothing, "M_記録設定_選択項目")
    End Sub

    Public Sub New(itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Private Function GetPK() As Integer Implements dlg初期値情報_選択肢_設定.IDataItem.GetPK
        Return PK_選択項目
    End Function

    Private Sub SetPK(value As Integer) Implements dlg初期値情報_選択肢_設定.IDataItem.SetPK
        PK_選択項目 = value
    End Sub

    Private Function GetPKColumnName() As String Implements dlg初期値情報_選択肢_設定.IDataItem.GetPKColumnName
        ' The dialog uses this as the key column name, so it must stay equal to the table column
        ' matching PK_選択項目.
        Return "PK_選択項目"
    End Function

    Private Function Get更新キー() As String Implements dlg初期値情報_選択肢_設定.IDataItem.Get更新キー
        Return Me.更新キー
    End Function

    Private Sub Set更新キー(value As String) Implements dlg初期値情報_選択肢_設定.IDataItem.Set更新キー
        Me.更新キー = value
    End Sub

    Private Function Get項目名() As String Implements dlg初期値情報_選択肢_設定.IDataItem.Get項目名
        ' Unlike cデータ_登録_送迎車, this class stores the item name, so the dialog can read it back and
        ' set it.
        Return 項目名
    End Function

    Private Sub Set項目名(value As String) Implements dlg初期値情報_選択肢_設定.IDataItem.Set項目名
        Me.項目名 = value
    End Sub

    ''' <summary>
    ''' Stores the descending number and ignores the ascending one, the reverse of cデータ_登録_送迎車. For
    ''' example, Set登録seq番号(1, 5) leaves 登録seq番号 at 5.
    ''' </summary>
    Private Sub Set登録seq番号(昇順 As Integer, 降順 As Integer) Implements dlg初期値情報_選択肢_設定.IDataItem.Set登録seq番号
        登録seq番号 = 降順
    End Sub

    Private Function Get選択肢() As String Implements dlg初期値情報_選択肢_設定.IDataItem.Get値
        Return 値
    End Function

    Private Sub Set選択肢(value As String) Implements dlg初期値情報_選択肢_設定.IDataItem.Set値
        値 = value
    End Sub

    Private Function Get履歴情報() As Integer Implements dlg初期値情報_選択肢_設定.IDataItem.Get履歴情報
        ' History is stored here, so a value given to Set履歴情報 is returned unchanged.
        Return 履歴情報
    End Function

    Private Sub Set履歴情報(value As Integer) Implements dlg初期値情報_選択肢_設定.IDataItem.Set履歴情報
        Me.履歴情報 = value
    End Sub

    ''' <summary>
    ''' Saving adds nothing of its own. The call and its optional table-name and unique-key defaults
    ''' go straight to cデータ_基本.
    ''' </summary>
    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean Implements dlg初期値情報_選択肢_設定.IDataItem.SaveData
        Return MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
    End Function

    ''' <summary>
    ''' The caller supplies the cAdo object, and the base class does the delete with it.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean Implements dlg初期値情報_選択肢_設定.IDataItem.DeleteData_Ado
        Return MyBase.DeleteData_Ado(adoObj)
    End Function
End Class
