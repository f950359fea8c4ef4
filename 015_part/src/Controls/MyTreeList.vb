' Items holds the top-level rows. Refresh flattens them into mRows and ListBox1.Items together,
' with a group followed by its children while it is open, so list index i always names mRows(i).
' Drawing, click and double click all look rows up by that shared index. A click on a row with
' children flips Is展開あり, rebuilds the list and restores the selection. A double click passes the
' row's cComboData ByRef to the handler.
Imports System.Drawing

''' <summary>A list of rows, some of them groups (展開行) holding 子リスト: a group shows as "name (n名)", and
''' its members under it while Is展開あり (a click on the group opens or closes it). A double click raises
''' _MyListDoubleClick with the row's key. Items (Nothing: empty) is shown anew when set.</summary>
Partial Public Class MyTreeList
    Inherits UserControl

    ''' <summary>
    ''' Whether a row opens on click depends on its 子リスト count, not on this kind.
    ''' </summary>
    Public Enum 行_種別_展開行など
        通常行
        展開行
    End Enum

    Public Class TreeView_Data
        Public ReadOnly 種別 As 行_種別_展開行など, 表示テキスト As String, 単位 As String, 表示色 As Color, 内部キー As String
        Public Is展開あり As Boolean
        ''' <summary>
        ''' Children are shown one level deep: Refresh indents them with a full-width space but does
        ''' not descend into their own 子リスト.
        ''' </summary>
        Public 子リスト As New List(Of TreeView_Data)

        Public Sub New(種別 As 行_種別_展開行など, text As String, 単位 As String, color As Color, fontSize As Integer, key As String)
            Me.種別 = 種別 : 表示テキスト = text : Me.単位 = 単位 : 表示色 = color : 内部キー = key
        End Sub

        Public Sub New(text As String, key As String)
            ' This is a plain black row with an empty 単位.
            Me.New(行_種別_展開行など.通常行, text, "", Color.Black, 0, key)
        End Sub
    End Class

    Public Event _MyListDoubleClick(Index As Integer, ByRef cd As cComboData)
    Public WithEvents ListBox1 As New ListBox With {.Dock = DockStyle.Fill, .DrawMode = DrawMode.OwnerDrawFixed, .IntegralHeight = False}
    Private mItems As List(Of TreeView_Data)
    Private ReadOnly mRows As New List(Of TreeView_Data)

    Public Sub New()
        Controls.Add(ListBox1)
    End Sub

    Public Property Items As List(Of TreeView_Data)
        Get
            Return mItems
        End Get
        Set(value As List(Of TreeView_Data))
            ' Setting Items rebuilds the list at once; Nothing shows an empty list.
            mItems = value : Refresh()
        End Set
    End Property

    Public Property ListIndex As Integer
        Get
            Return ListBox1.SelectedIndex
        End Get
        Set(value As Integer)
            ListBox1.SelectedIndex = value
        End Set
    End Property

    Public Sub ItemsAdd(d As TreeView_Data)
        ' The first add onto an empty control creates the list.
        If mItems Is Nothing Then mItems = New List(Of TreeView_Data)
        mItems.Add(d) : Refresh()
    End Sub

    Public Sub ItemsDel(d As TreeView_Data)
        mItems.Remove(d) : Refresh()
    End Sub

    ''' <summary>Lays the rows out again from Items.</summary>
    Public Overrides Sub Refresh()
        mRows.Clear() : ListBox1.Items.Clear()
        For Each d As TreeView_Data In If(mItems, New List(Of TreeView_Data))
            ' For example, group "A棟" with 3 children and 単位 "名" reads "A棟 (3名)"; a row without
            ' children shows its text alone.
            AddRow(d, If(d.子リスト.Count > 0, d.表示テキスト & " (" & d.子リスト.Count & d.単位 & ")", d.表示テキスト))
            If d.Is展開あり Then d.子リスト.ForEach(Sub(c) AddRow(c, "　" & c.表示テキスト))
        Next
        MyBase.Refresh()
    End Sub

    Private Sub AddRow(d As TreeView_Data, text As String)
        mRows.Add(d) : ListBox1.Items.Add(New cComboData(text, d.内部キー))
    End Sub

    Private Sub ListBox1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ListBox1.DrawItem
        e.DrawBackground()
        ' Index -1 comes with an empty list; the background is still cleared.
        If e.Index < 0 Then Return
        ' Selected rows use the highlight text colour; other rows use their own 表示色.
        Dim fore As Color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, mRows(e.Index).表示色)
        TextRenderer.DrawText(e.Graphics, ListBox1.Items(e.Index).ToString, e.Font, e.Bounds, fore, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        ' Only rows with children toggle; a click on a plain row or a child row leaves the list
        ' alone.
        If ListIndex < 0 OrElse mRows(ListIndex).子リスト.Count = 0 Then Return
        Dim i As Integer = ListIndex
        ' Refresh clears ListBox1.Items, which drops the selection, so i is saved first. Rows
        ' above the group do not change, so index i still points at the same group.
        mRows(i).Is展開あり = Not mRows(i).Is展開あり : Refresh() : ListIndex = i
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        If ListIndex < 0 Then Return
        ' cd goes ByRef, so a handler that replaces it changes only this local.
        Dim cd As cComboData = CType(ListBox1.Items(ListIndex), cComboData)
        RaiseEvent _MyListDoubleClick(ListIndex, cd)
    End Sub
End Class
