Imports FCLib

''' <summary>
''' The menu of a text field: the texts entered before in its column of the table (newest first, each once),
''' a click puts the text in at the cursor. iAndWhere narrows the rows (" And …"); iTitle heads the menu.
''' </summary>
Public Class cMyContextMenu
    Inherits ContextMenuStrip
    Private mTbl, mCol, mAndWhere, mTitle As String
    Private Const c最大件数 As Integer = 20

    Public Sub New(ByVal iTblName As String, ByVal iColName As String, ByVal iAndWhere As String, Optional ByVal iTitle As String = "",
                   Optional ByVal iCombo1 As Control = Nothing, Optional ByVal iCombo2 As Control = Nothing)
        mTbl = iTblName : mCol = iColName : mAndWhere = iAndWhere : mTitle = iTitle
    End Sub

    Protected Overrides Sub OnOpening(e As System.ComponentModel.CancelEventArgs)
        Items.Clear()
        If mTitle <> "" Then Items.Add(mTitle).Enabled = False
        Dim texts As New List(Of String)
        For Each r As cAdo In New SelectAll(mTbl, "[" & mCol & "] Is Not Null" & mAndWhere, "[レコード更新情報] Desc")
            Dim s As String = r.GetString(mCol)
            If s = "" OrElse texts.Contains(s) Then Continue For
            texts.Add(s)
            If texts.Count = c最大件数 Then Exit For
        Next
        For Each s As String In texts
            Items.Add(Strings.Left(Replace(s, vbCrLf, " "), 40)).Tag = s
        Next
        e.Cancel = (texts.Count = 0)
        MyBase.OnOpening(e)
    End Sub

    Protected Overrides Sub OnItemClicked(e As ToolStripItemClickedEventArgs)
        MyBase.OnItemClicked(e)
        Dim box As TextBox = TryCast(SourceControl, TextBox)
        If box Is Nothing OrElse e.ClickedItem.Tag Is Nothing Then Exit Sub
        box.SelectedText = CStr(e.ClickedItem.Tag)
    End Sub
End Class
