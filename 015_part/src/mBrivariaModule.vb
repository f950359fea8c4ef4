Imports FCLib

''' <summary>
''' Helpers of the facility screens: the own facility's name, the editions licensed, and the history menus of
''' the text fields.
''' </summary>
Partial Module mBrivariaModule
    Public Function Get自社事業所名称() As String
        Return mCashManager.Get自社情報().事業所名称
    End Function

    Public Function Is認証_GH() As Boolean
        Return m認証.Is認証_生活介護版_GH
    End Function

    Public Function Is認証_特定施設() As Boolean
        Return m認証.Is認証_生活介護版_特定施設
    End Function

    ''' <summary>
    ''' Each text field of the list (TextBox, or the TextBox of a TransTextbox) gets the menu of the texts entered
    ''' before in its column of the table: the column is its Tag before the first ",".
    ''' </summary>
    Public Sub SetContextMenu(ByVal iTblName As String, ByVal iItemList As IEnumerable(Of cItemData))
        For Each item As cItemData In iItemList
            Dim box As TextBox = TryCast(item.画面_コントロール, TextBox)
            If TypeOf item.画面_コントロール Is TransTextbox Then box = CType(item.画面_コントロール, TransTextbox).TextBox1
            If box Is Nothing Then Continue For
            Dim col As String = fc.s文字関係.Mid_指定文字直前まで(CStr(item.画面_コントロール.Tag), ",")
            If col <> "" Then box.ContextMenuStrip = New cMyContextMenu(iTblName, col, "", "", Nothing, Nothing)
        Next
    End Sub
End Module
