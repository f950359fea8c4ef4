' Keeps a grid of buttons indexed by shown row and column, added to the parent's controls rather
' than to this control, so they sit over the list at fixed positions while the data scrolls
' beneath them. The list's row-painting event drives their state, and a button's data row is its
' shown row plus the list's first shown index. _CreateButton must run after this control has a
' parent and before the list paints; until then the grid is empty and painting changes nothing.
Imports FCLib

''' <summary>
''' 一覧（My一覧SelectList1）の各行に付帯サービスの列ボタンを重ねた一覧。ボタンの該当/個数は行を描くたびに
''' 呼び出し元に問い合わせ（_MyPost付帯サービスボタン_該当情報）、未設定は "---"、該当は "該当"（2個以上は "該当(n)"）を表示する。
''' 左クリックは _MyButtonClick、右クリックは呼び出し元の文字列でメニューを出し _MyポップアップメニューClicking/Click を通知する。
''' </summary>
Public Class My一覧SelectList_付帯ボタン
    Inherits UserControl

    Public WithEvents My一覧SelectList1 As New My一覧SelectList With {.Dock = DockStyle.Fill}

    ''' <summary>
    ''' Raised before _MyポップアップメニューClick for the chosen text; a handler that sets isCancel to True
    ''' stops the Click event.
    ''' </summary>
    Public Event _MyポップアップメニューClicking(sender As MyButton, menuText As String, itemsIdx As Integer, cd As cComboData, column As Integer, ByRef isCancel As Boolean)
    Public Event _MyポップアップメニューClick(sender As MyButton, menuText As String, itemsIdx As Integer, cd As cComboData, column As Integer)
    Public Event _MyButtonClick(sender As MyButton, itemsIdx As Integer, cd As cComboData, column As Integer)
    ''' <summary>
    ''' The handler fills the ByRef values: is該当 and o個数 choose the 該当 text, a non-empty caption
    ''' replaces it, is無効 disables the button, and the tooltip text is set as given.
    ''' </summary>
    Public Event _MyPost付帯サービスボタン_該当情報(sender As MyButton, 行Idx As Integer, 列Idx As Integer, ByRef is該当 As Boolean, ByRef is無効 As Boolean, ByRef o個数 As Integer, ByRef oキャプション文字列 As String, ByRef oツールチップ文字列 As String)
    ''' <summary>
    ''' Raised on a right click with the button's column; leaving the array Nothing shows no menu.
    ''' </summary>
    Public Event _My呼び出し元からポップアップメニュー文字列の取得(ByRef oポップアップメニュー文字列List() As String, i列番号 As Integer)

    ''' <summary>(表示行, 列) のボタン</summary>
    Private mボタン(-1, -1) As MyButton
    Private mIs表示 As Boolean = True
    Private mTip As New ToolTip

    Public Sub New()
        Controls.Add(My一覧SelectList1)
    End Sub

    Public Property _MyIs付帯_ボタン_表示 As Boolean
        Get
            Return mIs表示
        End Get
        Set(value As Boolean)
            mIs表示 = value
            ' Turning the buttons on only records the flag; they reappear as rows are next
            ' painted, while turning them off hides them all at once.
            If value Then Return
            For Each b As MyButton In mボタン
                b.Visible = False
            Next
        End Set
    End Property

    ''' <summary>表示行ごとに i列数 個のボタンを、親の (iLeft, iTop) から幅 iWidth で並べる</summary>
    Public Sub _CreateButton(i列数 As Integer, iLeft As Integer, iTop As Integer, iWidth As Integer)
        With My一覧SelectList1.MyGradSelectList1
            ReDim mボタン(._My行数 - 1, i列数 - 1)
            For r As Integer = 0 To ._My行数 - 1
                For c As Integer = 0 To i列数 - 1
                    Dim b As New MyButton With {._My文字列 = "---", .Visible = False}
                    ' Spacing follows the list's rows: with row height 20 and gap 2, shown row 3,
                    ' column 1 sits at (iLeft + iWidth, iTop + 66), and iWidth - 2 leaves a gap
                    ' between neighbours.
                    b.SetBounds(iLeft + c * iWidth, iTop + r * (._My行の高さ + ._My行間), iWidth - 2, ._My行の高さ)
                    AddHandler b._MyClick, AddressOf ボタン_Click
                    AddHandler b.MouseUp, AddressOf ボタン_MouseUp
                    Parent.Controls.Add(b)
                    b.BringToFront()
                    mボタン(r, c) = b
                Next
            Next
        End With
    End Sub

    Public Sub Set付帯サービスボタン_該当(btn As MyButton, i個数 As Integer)
        btn._My文字列 = "該当" & If(1 < i個数, "(" & i個数 & ")", "")
    End Sub

    Public Sub Set付帯サービスボタン_未設定(btn As MyButton)
        btn._My文字列 = "---"
    End Sub

    ''' <summary>行が描かれるたびに、その行のボタンを呼び出し元の該当情報で表示しなおす</summary>
    Private Sub 一覧_行情報(相対行番号 As Integer, 絶対行番号 As Integer) Handles My一覧SelectList1._MyPainting行情報
        ' Rows beyond the grid made by _CreateButton get no buttons.
        If 相対行番号 > mボタン.GetUpperBound(0) Then Return
        For c As Integer = 0 To mボタン.GetUpperBound(1)
            Dim b As MyButton = mボタン(相対行番号, c)
            ' A shown row past the last entry hides its buttons, so a short page shows none below
            ' the data.
            b.Visible = mIs表示 AndAlso 0 <= 絶対行番号 AndAlso 絶対行番号 < My一覧SelectList1.List.Count
            If Not b.Visible Then Continue For
            Dim is該当, is無効 As Boolean, n As Integer, caption As String = "", tip As String = ""
            RaiseEvent _MyPost付帯サービスボタン_該当情報(b, 絶対行番号, c, is該当, is無効, n, caption, tip)
            If is該当 Then Set付帯サービスボタン_該当(b, n) Else Set付帯サービスボタン_未設定(b)
            If "" <> caption Then b._My文字列 = caption
            b.Enabled = Not is無効
            mTip.SetToolTip(b, tip)
        Next
    End Sub

    ''' <summary>ボタンの (行の Index, 列)。見つからなければ列は -1</summary>
    Private Function 位置(b As MyButton, ByRef oIdx As Integer) As Integer
        For r As Integer = 0 To mボタン.GetUpperBound(0)
            For c As Integer = 0 To mボタン.GetUpperBound(1)
                If mボタン(r, c) Is b Then
                    ' The same button maps to a different entry after the list scrolls.
                    oIdx = My一覧SelectList1.MyGradSelectList1._My行頭Index + r
                    Return c
                End If
            Next
        Next
        ' oIdx is left unchanged when the button is not in the grid.
        Return -1
    End Function

    Private Sub ボタン_Click(sender As Object, e As EventArgs)
        Dim idx As Integer, c As Integer = 位置(sender, idx)
        If c < 0 OrElse My一覧SelectList1.List.Count <= idx Then Return
        RaiseEvent _MyButtonClick(sender, idx, My一覧SelectList1.List(idx), c)
    End Sub

    Private Sub ボタン_MouseUp(sender As Object, e As MouseEventArgs)
        If e.Button <> MouseButtons.Right Then Return
        Dim b As MyButton = sender
        Dim idx As Integer, c As Integer = 位置(b, idx)
        If c < 0 OrElse My一覧SelectList1.List.Count <= idx Then Return
        Dim menuList() As String = Nothing
        RaiseEvent _My呼び出し元からポップアップメニュー文字列の取得(menuList, c)
        If menuList Is Nothing Then Return
        Dim menu As New ContextMenuStrip
        For Each s As String In menuList
            ' The handler captures this item's text and the row and column, and reads the entry
            ' again when the item is clicked.
            menu.Items.Add(s, Nothing, Sub(ms, me2)
                                           Dim isCancel As Boolean = False
                                           RaiseEvent _MyポップアップメニューClicking(b, s, idx, My一覧SelectList1.List(idx), c, isCancel)
                                           If Not isCancel Then RaiseEvent _MyポップアップメニューClick(b, s, idx, My一覧SelectList1.List(idx), c)
                                       End Sub)
        Next
        menu.Show(b, e.Location)
    End Sub
End Class
