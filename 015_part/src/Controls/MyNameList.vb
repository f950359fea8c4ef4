' Puts a name list, a kana index, a header and a footer into one control so a form handles a
' single object. List calls go straight to MySelectList1. Each part's event is caught here and
' raised again under this control's names. ByRef arguments are passed through, so a handler's
' changes reach the part. Clicking, row painting and index selection are the events whose
' arguments change on the way.
Imports System.Drawing

''' <summary>A list of names: a header panel (My3Dパネル1), the kana index (MySelectYomi1), the list (MySelectList1)
''' and a footer panel (My3Dパネル2). Its events are those of the parts, the row painting with the entry's index,
''' _MySelectYomi with the list managers' count: 1 全, 2 あ … 11 わ.</summary>
Partial Public Class MyNameList
    Inherits UserControl

    Public Event _MyClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
    Public Event _MyClick(Index As Integer, ByRef obj As cComboData)
    Public Event _MySelectYomi(Index As Integer)
    Public Event _MySelectYomiColor(ByRef o表面色 As Color, ByRef o明影色 As Color, ByRef o暗影色 As Color)
    Public Event _My行情報_Painting(sender As MyButton, Index As Integer, g As Graphics, Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    Public Event _Myヘッダ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    Public Event _Myフッタ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)

    Public WithEvents My3Dパネル1 As New My3Dパネル With {.Dock = DockStyle.Top, .Height = 24}
    Public WithEvents MySelectYomi1 As New MySelectYomi With {.Dock = DockStyle.Top, .Height = 20}
    Public WithEvents MySelectList1 As New MyGradSelectList With {.Dock = DockStyle.Fill, ._MyIs有効_ホイール = True}
    Public WithEvents My3Dパネル2 As New My3Dパネル With {.Dock = DockStyle.Bottom, .Height = 24}

    Public Sub New()
        ' Docking runs from the last control in the collection to the first. The header docks at
        ' the top first, the kana index below it, then the footer. The fill list docks last and
        ' takes only the space left over.
        Controls.AddRange({MySelectList1, My3Dパネル2, MySelectYomi1, My3Dパネル1})
    End Sub

    Public ReadOnly Property ListCount As Integer
        Get
            Return MySelectList1.List.Count
        End Get
    End Property

    Public Sub ListClear()
        MySelectList1.ListClear()
    End Sub

    Public Sub ListAdd(cd As cComboData)
        MySelectList1.ListAdd(cd)
    End Sub

    Public Sub ListUpd(index As Integer, cd As cComboData)
        MySelectList1.List(index) = cd
    End Sub

    Public Sub ListDel(index As Integer)
        MySelectList1.List.RemoveAt(index)
    End Sub

    Public Sub BeginUpdate()
        MySelectList1.BeginUpdate()
    End Sub

    ''' <summary>Shows the changed list, and the footer again, whose total (全職員数, 全利用者数) the list's owner counted anew.</summary>
    Public Sub EndUpdate()
        MySelectList1.EndUpadte()
        My3Dパネル2.Invalidate()
    End Sub

    Public Property ListIndex As Integer
        Get
            Return MySelectList1.ListIndex
        End Get
        Set(value As Integer)
            MySelectList1.ListIndex = value
        End Set
    End Property

    Private Sub MySelectList1__MyListClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData) Handles MySelectList1._MyListClicking
        ' before is the entry selected before the click, or Nothing when ListIndex is -1 or past
        ' the end. obj goes in both as the current object and as the one about to be clicked.
        ' Those two ByRef arguments therefore share one variable, and a handler's change to
        ' either, like isCancel, goes back to MySelectList1.
        Dim before As cComboData = If(ListIndex >= 0 AndAlso ListIndex < MySelectList1.List.Count, MySelectList1.List(ListIndex), Nothing)
        RaiseEvent _MyClicking(sender, isCancel, obj, before, obj)
    End Sub

    Private Sub MySelectList1__MyListClick(Index As Integer, ByRef obj As cComboData) Handles MySelectList1._MyListClick
        RaiseEvent _MyClick(Index, obj)
    End Sub

    Private Sub MySelectList1__MyPainting(sender As MyButton, g As Graphics, Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MySelectList1._MyPainting
        ' Row buttons are named MyButton1, MyButton2 and so on, counted from 1, and that number is
        ' added to the top row's index. With _My行頭Index 10, MyButton3 gives 10 + 3 − 1 = 12.
        RaiseEvent _My行情報_Painting(sender, MySelectList1._My行頭Index + CInt(Val(Mid(sender.Name, Len("MyButton") + 1))) - 1, g, Status, cd, IsNoDisp, g3dList)
    End Sub

    Private Sub MySelectYomi1__MySelectYomi(Index As Integer) Handles MySelectYomi1._MySelectYomi
        ' The part counts from 0, so 0 becomes 1 (全).
        RaiseEvent _MySelectYomi(Index + 1)
    End Sub

    Private Sub MySelectYomi1__MySelectYomiColor(ByRef o表面色 As Color, ByRef o明影色 As Color, ByRef o暗影色 As Color) Handles MySelectYomi1._MySelectYomiColor
        RaiseEvent _MySelectYomiColor(o表面色, o明影色, o暗影色)
    End Sub

    Private Sub My3Dパネル1__MyPainting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles My3Dパネル1._MyPainting
        RaiseEvent _Myヘッダ_Painting(sender, g, IsNoDisp, g3dList)
    End Sub

    Private Sub My3Dパネル2__MyPainting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles My3Dパネル2._MyPainting
        RaiseEvent _Myフッタ_Painting(sender, g, IsNoDisp, g3dList)
    End Sub
End Class
