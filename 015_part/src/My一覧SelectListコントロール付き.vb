Imports FCLib

''' <summary>
''' A list (My一覧SelectList1) with extra controls on each shown row, one per column definition
''' (cExtraコントロール_定義: the kind of control, its left and width, a combo's items). Each time a row is
''' drawn the caller gives the value a control shows (_MyRequestボタン値); a click on one raises
''' _MyButtonClick with the row's entry, and a double click on the list _MyListDoubleClick.
''' </summary>
Public Class My一覧SelectListコントロール付き
    Inherits UserControl

    Public WithEvents My一覧SelectList1 As New My一覧SelectList With {.Dock = DockStyle.Fill}

    Public Event _MyRequestボタン値(ByRef value As Object, データ絶対位置_Index As Integer, カラムIndex As Integer, ctl As Control)
    Public Event _MyButtonClick(sender As Object, データ絶対位置_Index As Integer, cd As cComboData, カラムIndex As Integer)
    Public Event _MyListDoubleClick(Index As Integer, ByRef obj As c一覧ComboData)

    Public Class cExtraコントロール_定義
        Public ctl As Control
        Public left As Integer
        Public width As Integer
        Public comboList As cComboData()
    End Class

    ''' <summary>(shown row, column)</summary>
    Private mコントロール(-1, -1) As Control

    Public Sub New()
        Controls.Add(My一覧SelectList1)
    End Sub

    ''' <summary>Makes, for every shown row, one control of each definition's kind, iTop below the row's top.</summary>
    Public Sub _CreateControl(ByVal iDefs() As cExtraコントロール_定義, ByVal iTop As Integer)
        With My一覧SelectList1.MyGradSelectList1
            ReDim mコントロール(._My行数 - 1, iDefs.Length - 1)
            For r As Integer = 0 To ._My行数 - 1
                For c As Integer = 0 To iDefs.Length - 1
                    Dim ctl As Control = CType(Activator.CreateInstance(iDefs(c).ctl.GetType()), Control)
                    ctl.SetBounds(iDefs(c).left, iTop + r * (._My行の高さ + ._My行間), iDefs(c).width, ._My行の高さ)
                    ctl.Visible = False
                    If TypeOf ctl Is ComboBox AndAlso iDefs(c).comboList IsNot Nothing Then CType(ctl, ComboBox).Items.AddRange(iDefs(c).comboList)
                    AddHandler ctl.Click, AddressOf コントロール_Click
                    .Parent.Controls.Add(ctl)
                    ctl.BringToFront()
                    mコントロール(r, c) = ctl
                Next
            Next
        End With
    End Sub

    ''' <summary>Shows or hides every extra control; drawing a row shows those of rows with an entry again.</summary>
    Public Sub _ShowAllButton(ByVal isShow As Boolean)
        For Each ctl As Control In mコントロール
            ctl.Visible = isShow
        Next
    End Sub

    Private Sub 一覧_行情報(相対行番号 As Integer, 絶対行番号 As Integer) Handles My一覧SelectList1._MyPainting行情報
        If 相対行番号 > mコントロール.GetUpperBound(0) Then Return
        For c As Integer = 0 To mコントロール.GetUpperBound(1)
            Dim ctl As Control = mコントロール(相対行番号, c)
            ctl.Visible = 0 <= 絶対行番号 AndAlso 絶対行番号 < My一覧SelectList1.List.Count
            If Not ctl.Visible Then Continue For
            Dim value As Object = Nothing
            RaiseEvent _MyRequestボタン値(value, 絶対行番号, c, ctl)
            If value IsNot Nothing Then ctl.Text = CStr(value)
        Next
    End Sub

    Private Sub コントロール_Click(sender As Object, e As EventArgs)
        For r As Integer = 0 To mコントロール.GetUpperBound(0)
            For c As Integer = 0 To mコントロール.GetUpperBound(1)
                If mコントロール(r, c) Is sender Then
                    Dim idx As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index + r
                    If idx < My一覧SelectList1.List.Count Then RaiseEvent _MyButtonClick(sender, idx, My一覧SelectList1.List(idx), c)
                    Return
                End If
            Next
        Next
    End Sub

    Private Sub 一覧_DoubleClick(Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyListDoubleClick
        RaiseEvent _MyListDoubleClick(Index, obj)
    End Sub
End Class
