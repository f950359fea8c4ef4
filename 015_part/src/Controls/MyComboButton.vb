' Draws itself as one 3D face and steps SelectedIndex forward on each left click. Every selection
' change, whether from a click, SelectedItem, Text or the right-click number, goes through the
' SelectedIndex setter. That setter repaints and raises SelectedIndexChanged and TextChanged only
' when the index really changes. OnPaint picks the face from mIndex and, with nothing selected,
' from mIsOver.
Imports System.Drawing

''' <summary>A button that steps through its Items (cComboData) on each click, showing the one selected.
''' With no selection it shows _My非選択時_文字列; the first click from there picks the default value
''' when one is set. With Is直接値入力あり a right click asks for a number, shown with 直接値入力_単位.</summary>
Partial Public Class MyComboButton
    Inherits Control

    Public Event SelectedIndexChanged(sender As Object, e As EventArgs)

    Private mItems As New List(Of cComboData)
    ''' <summary>The forms' designers set Nothing (no items at design time): the list stays, empty.</summary>
    Public Property Items As List(Of cComboData)
        Get
            Return mItems
        End Get
        Set(value As List(Of cComboData))
            ' Setting Nothing gives an empty list, so the getter never returns Nothing.
            mItems = If(value, New List(Of cComboData))
        End Set
    End Property
    Public Property _MyTag As String
    Public Property _MyIs非選択状態なし As Boolean
    ''' <summary>Clicking past the last item comes back to no selection.</summary>
    Public Property _MyIsクリックのトグル条件に非選択状態あり As Boolean
    ''' <summary>A cComboData (matched by 内部キー) or an index.</summary>
    Public Property _My非選択状態から始めてクリックされたときのデフォルト値 As Object
    Public Property _My非選択時_文字列 As String = ""
    Public Property Is直接値入力あり As Boolean
    Public Property 直接値入力_単位 As String
    ''' <summary>
    ''' Index 9999 matches only in a list of at least 10000 items, so by default no item gets this
    ''' colour.
    ''' </summary>
    Public Property _My指定の文字列で文字色を変更するSelectedIndex As Integer = 9999
    Public Property _My指定の文字列で文字色を変更する文字色 As Color
    Public Property _My非選択_表面色 As Color = Color.White
    Public Property _My非選択_明影色 As Color = Color.White
    Public Property _My非選択_暗影色 As Color = Color.Gray
    Public Property _My非選択_文字色 As Color = Color.Black
    Public Property _My選択時_表面色 As Color = Color.Gray
    Public Property _My選択時_明影色 As Color = Color.Gray
    Public Property _My選択時_暗影色 As Color = Color.White
    Public Property _My選択時_文字色 As Color = Color.White
    Public Property _Myフォーカス_表面色 As Color = Color.White
    Public Property _Myフォーカス_明影色 As Color = Color.White
    Public Property _Myフォーカス_暗影色 As Color = Color.Gray
    Public Property _Myフォーカス_文字色 As Color = Color.Black
    Private mIndex As Integer = -1, mIsOver As Boolean

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property SelectedIndex As Integer
        Get
            Return mIndex
        End Get
        Set(value As Integer)
            ' Indexes past the end become -1: with 3 items, 3 gives -1. Values below -1 are stored
            ' as they are, and SelectedItem and Text treat any negative index as none.
            If Items Is Nothing OrElse value >= Items.Count Then value = -1
            If value = mIndex Then Return
            mIndex = value
            Invalidate()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            OnTextChanged(EventArgs.Empty)
        End Set
    End Property

    ''' <summary>The item selected, or Nothing; set by the item or by one with its 内部キー.</summary>
    Public Property SelectedItem As cComboData
        Get
            Return If(mIndex < 0, Nothing, Items(mIndex))
        End Get
        Set(value As cComboData)
            ' Matches the same instance or an equal 内部キー, taking the first such item; a new
            ' cComboData with a known key thus selects the list's item, and no match gives -1.
            SelectedIndex = If(value Is Nothing OrElse Items Is Nothing, -1, Items.FindIndex(Function(c) c Is value OrElse c.内部キー = value.内部キー))
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            Return If(mIndex < 0, "", Items(mIndex).ToString)
        End Get
        Set(value As String)
            SelectedIndex = If(Items Is Nothing, -1, Items.FindIndex(Function(c) c.ToString = value))
        End Set
    End Property

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If e.Button = MouseButtons.Right AndAlso Is直接値入力あり Then
            If Items Is Nothing Then Items = New List(Of cComboData)
            ' Cancel returns an empty string, which is not numeric, so nothing changes.
            Dim v As String = InputBox("数値を入力してください", , If(SelectedItem Is Nothing, "", SelectedItem.内部キー))
            If IsNumeric(v) Then
                ' The item is added only when its key is new: 12 with unit 回 adds caption 12回 and
                ' key 12.
                If Items.FindIndex(Function(c) c.内部キー = v) < 0 Then Items.Add(New cComboData(v & 直接値入力_単位, v))
                ' Selection goes by key through SelectedItem, picking the item just added or the
                ' existing one.
                SelectedItem = New cComboData(v, v)
            End If
        ElseIf e.Button = MouseButtons.Left AndAlso Items IsNot Nothing AndAlso Items.Count > 0 Then
            Dim d As Object = _My非選択状態から始めてクリックされたときのデフォルト値
            ' From no selection, a default cComboData selects by key and a numeric default selects
            ' by index; a default that is not found, or an index past the end, leaves the
            ' selection at none. Without a default, the next branch picks item 0.
            If mIndex < 0 AndAlso TypeOf d Is cComboData Then
                SelectedItem = CType(d, cComboData)
            ElseIf mIndex < 0 AndAlso d IsNot Nothing AndAlso IsNumeric(d) Then
                SelectedIndex = CInt(d)
            ElseIf mIndex + 1 < Items.Count Then
                SelectedIndex = mIndex + 1
            Else
                ' Past the last item: with 3 items at index 2, the next click gives -1 when the
                ' toggle flag is on and 非選択状態なし is off, otherwise 0.
                SelectedIndex = If(_MyIsクリックのトグル条件に非選択状態あり AndAlso Not _MyIs非選択状態なし, -1, 0)
            End If
        End If
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        mIsOver = True : Invalidate() : MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        mIsOver = False : Invalidate() : MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim d As g3D_Data
        If mIndex < 0 Then
            ' Hover changes only the surface colour, and only with nothing selected.
            d = Face(If(mIsOver, _Myフォーカス_表面色, _My非選択_表面色), _My非選択_明影色, _My非選択_暗影色, _My非選択時_文字列, _My非選択_文字色, 0)
        Else
            d = Face(_My選択時_表面色, _My選択時_明影色, _My選択時_暗影色, Text, If(mIndex = _My指定の文字列で文字色を変更するSelectedIndex, _My指定の文字列で文字色を変更する文字色, _My選択時_文字色), 0)
        End If
        Draw3D(e.Graphics, ClientRectangle, d, Font)
    End Sub
End Class
