' This control keeps its own Items list and mirrors it into the inner MyGradSelectList1 list,
' which does the row drawing and selection. Callers fill Items with BeginUpdate and the List*
' methods, then call EndUpdate, which copies Items into the inner list and shows or hides the
' per-row overlay controls. The _Create* methods lay one checkbox, button or text box over each
' visible row, and each maps back to an item by adding _My行頭Index to its row position. The inner
' list's painting event writes item values into those overlays with mIgnoreEvent set, so their
' change handlers stay quiet, and the inner list's click events are raised again with the data
' cast to c一覧ComboData.
Imports FCLib

Public Class My一覧SelectList
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Event _MyListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As c一覧ComboData)
    Public Event _MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    Public Event _MyListClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    Public Event _MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    Public Event _MyPainting行情報(ByVal 相対行番号 As Integer, ByVal 絶対行番号 As Integer)
    Public Event _MyPainted(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByVal g3dList As Collection)
    Public Event _MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    Public Event _MyButtonClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)

    ''' <summary>
    ''' Holds the entries behind every row. It may be Nothing until the List getter or one of the
    ''' List* methods creates it.
    ''' </summary>
    Public Items As List(Of c一覧ComboData)
    Public Property List() As List(Of c一覧ComboData)
        Get
            ' In design mode the getter returns Nothing, even when Items is already set.
            If fc._Isデザインモード Then Return Nothing
            If Items Is Nothing Then Items = New List(Of c一覧ComboData)
            Return Items
        End Get
        Set(ByVal value As List(Of c一覧ComboData))
            Items = value
        End Set
    End Property
    Public Sub ListClear()
        ' BeginUpdate runs through here, so Items is never Nothing by the time EndUpdate
        ' enumerates it.
        If Items Is Nothing Then Items = New List(Of c一覧ComboData)
        Items.Clear()
    End Sub
    Public Sub ListAdd(ByVal value As c一覧ComboData)
        If Items Is Nothing Then Items = New List(Of c一覧ComboData)
        Items.Add(value)
    End Sub
    ''' <summary>
    ''' The value argument is not used, only Index is. An Index at or past Count is ignored, but a
    ''' negative Index reaches RemoveAt, which throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub ListDel(ByVal value As c一覧ComboData, ByVal Index As Integer)
        If Items Is Nothing Then
            Items = New List(Of c一覧ComboData)
        Else
            If Index < Items.Count Then Items.RemoveAt(Index)
        End If
    End Sub
    Public Sub ListUpd(ByVal value As c一覧ComboData, ByVal Index As Integer)
        If Items Is Nothing Then
            Items = New List(Of c一覧ComboData)
        Else
            If Index < Items.Count Then
                ' The identity check must come before Items(Index) is overwritten, because
                ' afterwards it would compare against the new value and never match the old inner
                ' entry.
                Dim tInnerMatch As Boolean = (Index < MyGradSelectList1.List.Count) AndAlso (MyGradSelectList1.List(Index) Is Items(Index))
                Items(Index) = value
                ' The inner list keeps its own entries from EndUpdate, so the inner row is written
                ' too when it still holds the same entry.
                ' ListDel removes from Items only, so the inner list keeps the row until the next
                ' EndUpdate.
                If tInnerMatch Then MyGradSelectList1.List(Index) = value
            End If
        End If
    End Sub

    ''' <summary>
    ''' The selected row lives only in the inner list. This property just passes reads and writes
    ''' through to it.
    ''' </summary>
    Public Property ListIndex() As Integer
        Set(ByVal value As Integer)
            MyGradSelectList1.ListIndex = value
        End Set
        Get
            Return MyGradSelectList1.ListIndex
        End Get
    End Property
    Public SelectedIndex As Integer = -1
    Public SelectedItem As c一覧ComboData
    ''' <summary>
    ''' Only Items is cleared here. The inner list keeps showing its old rows until EndUpdate copies
    ''' the new ones across.
    ''' </summary>
    Public Sub BeginUpdate()
        ListClear()
    End Sub
    ''' <summary>
    ''' Rebuilds the inner list from Items, then sets each overlay row visible only if an item lies
    ''' behind it. For example, with _My行数 8, _My行頭Index 0 and 5 items, rows 0 to 4 are shown and
    ''' rows 5 to 7 are hidden. A negative _My行頭Index hides every row.
    ''' </summary>
    Public Sub EndUpdate()
        With MyGradSelectList1
            .BeginUpdate()
            .ListClear()
            Dim co As c一覧ComboData
            For Each co In Items
                .ListAdd(co)
            Next
            .EndUpadte()
            .Refresh()

            ' The overlay arrays were sized from _My行数 when the _Create* methods ran, so the row
            ' count must not grow after that, or this indexing runs past the array.
            For RowIndex As Integer = 0 To ._My行数 - 1
                'チェックボックス
                If mCheckBox_List IsNot Nothing Then mCheckBox_List(RowIndex).Visible = (._My行頭Index >= 0 AndAlso (RowIndex + ._My行頭Index < Items.Count()))

                'ボタン
                If mButton_List IsNot Nothing Then mButton_List(RowIndex).Visible = (._My行頭Index >= 0 AndAlso (RowIndex + ._My行頭Index < Items.Count()))

                'テキスト１
                If mText1_List IsNot Nothing Then mText1_List(RowIndex).Visible = (._My行頭Index >= 0 AndAlso (RowIndex + ._My行頭Index < Items.Count()))

                'テキスト２
                If mText2_List IsNot Nothing Then mText2_List(RowIndex).Visible = (._My行頭Index >= 0 AndAlso (RowIndex + ._My行頭Index < Items.Count()))
            Next
        End With
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The override refreshes only the inner list, so the Me.Refresh calls in this class repaint
    ''' the inner list and not the base control.
    ''' </summary>
    Public Overrides Sub Refresh()
        MyGradSelectList1.Refresh()
    End Sub
    Public Property _My行頭Index() As Integer
        Get
            Return MyGradSelectList1._My行頭Index
        End Get
        Set(ByVal value As Integer)
            MyGradSelectList1._My行頭Index = value
        End Set
    End Property

    ''' <summary>
    ''' When this is set, painting keeps each checkbox hidden while still copying its Checked state
    ''' from the item.
    ''' </summary>
    Public Property _Myチェックボックスを非表示にする As Boolean
    '***************************************************
    'チェックボックス制御
    '***************************************************
    Dim mCheckBox_List() As CheckBox
    Dim mCheckBox_X As Integer = Nothing
    ''' <summary>
    ''' This is True only while the painting handler writes Checked and Text values into the
    ''' overlays, so those writes do not reach the SelectList_* handlers and raise user events.
    ''' </summary>
    Private mIgnoreEvent As Boolean
    Public Property _CheckBox_X() As Integer
        Get
            Return mCheckBox_X
        End Get
        Set(ByVal value As Integer)
            mCheckBox_X = value
        End Set
    End Property

    ''' <summary>
    ''' Call this after the inner list has a parent, its row count and heights, and _CheckBox_X have
    ''' been set. The boxes are added to the parent, not to the inner list, so their positions are
    ''' in the parent's coordinates.
    ''' </summary>
    Public Sub _CreateCheckBox()
        '行数分のコントロールを作成
        ReDim mCheckBox_List(MyGradSelectList1._My行数 - 1)

        For RowIndex As Integer = 0 To MyGradSelectList1._My行数 - 1
            'インスタンスを生成する
            mCheckBox_List(RowIndex) = New CheckBox
            'メンバーを追加
            With mCheckBox_List(RowIndex)
                .Left = Me._CheckBox_X
                .Width = 13
                .Height = 13
                ' The box is centred vertically within its row. With a row height of 17, a gap of
                ' 2 and row 3, Top is (17-13)/2 = 2 plus 19*3 = 57, giving 59. With a row height
                ' of 18, (18-13)/2 = 2.5, and CInt rounds that to the even number 2.
                .Top = CInt((MyGradSelectList1._My行の高さ - .Height) / 2) + ((MyGradSelectList1._My行の高さ + MyGradSelectList1._My行間) * RowIndex)
                .Visible = False
                ' The boxes stay disabled, so the user cannot tick them directly. Checked changes
                ' only in code, from the click-toggle path or from painting.
                .Enabled = False
                AddHandler .CheckedChanged, AddressOf SelectList_CheckBoxClick
                MyGradSelectList1.Parent.Controls.Add(mCheckBox_List(RowIndex))
                .BringToFront()
            End With
        Next
    End Sub

    ''' <summary> チェックボックスをクリック時の処理  </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SelectList_CheckBoxClick(ByVal sender As Object, ByVal e As System.EventArgs)
        'イベントを無視する設定であればリターン
        If Me.mIgnoreEvent Then Exit Sub

        ' Each box is found by a linear scan. IsChecked is written back to the item because the
        ' next paint copies IsChecked into the box, and would otherwise undo the change.
        Dim tSelectRow As Integer = MyGradSelectList1._My行頭Index
        For i As Integer = 0 To mCheckBox_List.Length - 1
            If sender.Equals(mCheckBox_List(i)) Then
                '現在表示のIndex+行頭のIndex=選択行
                Me.Items(tSelectRow + i).IsChecked = Me.mCheckBox_List(i).Checked

                RaiseEvent _MyCheckBoxClick(tSelectRow + i, Me.List(tSelectRow + i))
                Me.Refresh()
                Exit For
            End If
        Next
    End Sub

    Private Sub MyGradSelectList1_MyListClick(ByVal Index As Integer, ByRef obj As cComboData) Handles MyGradSelectList1._MyListClick
        ' The Index stays an absolute item index. The entries came from Items through EndUpdate,
        ' so the cast holds. Because a cast result is passed ByRef, a handler that reassigns obj
        ' does not change the inner list's reference.
        RaiseEvent _MyListClick(Index, CType(obj, c一覧ComboData))
    End Sub

    Private Sub MyGradSelectList1_MyListDoubleClick(ByVal Index As Integer, ByRef obj As cComboData) Handles MyGradSelectList1._MyListDoubleClick
        RaiseEvent _MyListDoubleClick(Index, CType(obj, c一覧ComboData))
    End Sub
    ''' <summary>
    ''' When this is set, clicking a row toggles its checkbox instead of selecting the row, and
    ''' checked rows are painted in the selected colours.
    ''' </summary>
    Public Isチェックされたら選択行とみなす As Boolean

    Private Sub MyGradSelectList1_MyListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData) Handles MyGradSelectList1._MyListClicking
        If Isチェックされたら選択行とみなす Then
            With MyGradSelectList1

                Dim tSelectRow As Integer = ._My行頭Index
                ' The clicked absolute index minus the top index gives the visible row. For
                ' example, BeforeClick_SelectedIndex 12 with _My行頭Index 10 gives checkbox 2. This
                ' needs _CreateCheckBox to have run.
                Dim tchb As CheckBox = mCheckBox_List(.BeforeClick_SelectedIndex - tSelectRow)
                If Not tchb Is Nothing Then
                    ' Outside painting mIgnoreEvent is False, so this toggle fires
                    ' SelectList_CheckBoxClick. That handler stores IsChecked and raises
                    ' _MyCheckBoxClick.
                    tchb.Checked = Not tchb.Checked
                End If

                ' This is returned ByRef to the inner list, which handles the cancellation.
                isCancel = True
            End With
        End If
    End Sub

    Private Sub MyGradSelectList1_MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As FCLib.en.ボタン_表示状態, ByRef cd As FCLib.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyGradSelectList1._MyPainting
        '描画が呼ばれる➡再入する
        '描画スレッドの時間差で、チェックBOXとの描画OFFを一致させるため再入する。
        '描画される前にCheckBOXを表示：非表示にする
        Me.mIgnoreEvent = True

        ' The row is read from the button name: the text after "MyButton" goes through fc.ToInt
        ' and then has 1 subtracted, so MyButton3 gives row 2.
        Dim Index As Integer = fc.ToInt(Mid(sender.Name, Len("MyButton") + 1), False) - 1
        If (Items IsNot Nothing) AndAlso (Index + MyGradSelectList1._My行頭Index < Items.Count) AndAlso (Me.mCheckBox_List IsNot Nothing) Then
            ' The absolute item is the visible row plus _My行頭Index. With _My行頭Index 10 and row 2
            ' it reads Items(12). Rows past the end of Items are skipped.
            Me.mCheckBox_List(Index).Checked = Items(Index + MyGradSelectList1._My行頭Index).IsChecked

            '非表示設定なら
            Me.mCheckBox_List(Index).Visible = (Not Me._Myチェックボックスを非表示にする)

            'チェック有効なら
            If Isチェックされたら選択行とみなす AndAlso Me.mCheckBox_List(Index).Checked Then
                ' IsNoDisp is returned ByRef, and this control then draws the row itself: a 3D
                ' rectangle in the selected colours, then each text item at its own X position and
                ' y 3.
                IsNoDisp = True

                Dim tData As New g3D_Data
                'チェックオンの場合でも選択色で
                tData.表面色 = sender._My選択中_表面色
                tData.明影色 = sender._My選択中_左上枠色
                tData.暗影色 = sender._My選択中_右下枠色
                fc.gグラフィック関係.draw3D矩形(g, 0, 0, sender.Width, sender.Height, tData)

                ' Several tData fields are set on each pass, but only the text, X position, colour
                ' and font are passed to draw文字列.
                For Each tt As FCLib.cComboData.ComboTextItem In cd.表示テキスト情報
                    tData.文字列 = tt.表示テキスト
                    tData.文字表示X座標 = tt.表示位置
                    tData.文字表示位置 = en.表示位置.中央左寄
                    tData.文字フォント = sender._My文字列フォント
                    tData.文字色 = sender._My選択中_文字色
                    tData.表面色 = sender._My選択中_表面色
                    tData.明影色 = sender._My選択中_左上枠色
                    tData.暗影色 = sender._My選択中_右下枠色
                    fc.gグラフィック関係.draw文字列(g, tData.文字表示X座標, 3, tData.文字列, tData.文字色, tData.文字フォント)
                Next
            End If
        End If

        If (Items IsNot Nothing) AndAlso (Index + MyGradSelectList1._My行頭Index < Items.Count) AndAlso (Me.mButton_List IsNot Nothing) Then
            ' The overlay text is refreshed from the item on every paint, which keeps it in line
            ' after scrolling changes _My行頭Index.
            mButton_List(Index).Text = Items(Index + MyGradSelectList1._My行頭Index).CaptionButton
        End If

        If (Items IsNot Nothing) AndAlso (Index + MyGradSelectList1._My行頭Index < Items.Count) AndAlso (Me.mText1_List IsNot Nothing) Then
            mText1_List(Index).Text = Items(Index + MyGradSelectList1._My行頭Index).Text1Value
        End If

        If (Items IsNot Nothing) AndAlso (Index + MyGradSelectList1._My行頭Index < Items.Count) AndAlso (Me.mText2_List IsNot Nothing) Then
            mText2_List(Index).Text = Items(Index + MyGradSelectList1._My行頭Index).Text2Value
        End If
        ' This is raised after this control's own drawing. cd and IsNoDisp are ByRef parameters of
        ' the same type, so an outer handler's changes go back to the inner list.
        RaiseEvent _MyPainting(sender, g, Status, cd, IsNoDisp, g3dList)

        '各行の情報を通知する
        RaiseEvent _MyPainting行情報(Index, Index + MyGradSelectList1._My行頭Index)
        Me.mIgnoreEvent = False
    End Sub


    '***************************************************
    '   ボタン制御
    '***************************************************
    Dim mButton_List() As Button
    Dim mButton_X As Integer = Nothing
    Public Property _Button_X() As Integer
        Get
            Return mButton_X
        End Get
        Set(ByVal value As Integer)
            mButton_X = value
        End Set
    End Property

    ''' <summary>
    ''' Each button is 45 by 18 and lines up with the top of its row rather than being centred. With
    ''' a row height of 17 and a gap of 2, row 2 sits at Top 38. Set _Button_X before calling this.
    ''' </summary>
    Public Sub _CreateButton()
        '行数分のコントロールを作成
        ReDim mButton_List(MyGradSelectList1._My行数 - 1)

        For RowIndex As Integer = 0 To MyGradSelectList1._My行数 - 1
            'インスタンスを生成する
            mButton_List(RowIndex) = New Button

            'メンバーを追加
            With mButton_List(RowIndex)
                .Font = New Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                .Left = Me._Button_X
                .Width = 45
                .Height = 18
                .Top = 0 + ((MyGradSelectList1._My行の高さ + MyGradSelectList1._My行間) * RowIndex)
                .Visible = False
                AddHandler .Click, AddressOf SelectList_ButtonClick
                MyGradSelectList1.Parent.Controls.Add(mButton_List(RowIndex))
                .BringToFront()
            End With
        Next
    End Sub

    Private Sub SelectList_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)

        'イベントを無視する設定であればリターン
        If Me.mIgnoreEvent Then Exit Sub

        Dim tSelectRow As Integer = MyGradSelectList1._My行頭Index
        ' The absolute item index is the button's row plus _My行頭Index at the moment of the click.
        For i As Integer = 0 To mButton_List.Length - 1
            If sender.Equals(mButton_List(i)) Then
                '現在表示のIndex+行頭のIndex=選択行
                RaiseEvent _MyButtonClick(tSelectRow + i, Me.List(tSelectRow + i))
                Exit For
            End If
        Next
    End Sub

    '***************************************************
    '   テキスト１制御
    '***************************************************
    Public Event _MyText1Changed(ByVal Index As Integer, ByRef obj As c一覧ComboData)

    Dim mText1_List() As TextBox
    Dim mText1_X As Integer = Nothing
    ''' <summary>
    ''' This width is 0 unless _Text1_幅 is set before _CreateText1 runs.
    ''' </summary>
    Dim mText1_幅 As Integer = Nothing
    Public Property _Text1_X() As Integer
        Get
            Return mText1_X
        End Get
        Set(ByVal value As Integer)
            mText1_X = value
        End Set
    End Property
    Public Property _Text1_幅() As Integer
        Get
            Return mText1_幅
        End Get
        Set(ByVal value As Integer)
            mText1_幅 = value
        End Set
    End Property

    Public Sub _CreateText1()
        '行数分のコントロールを作成
        ReDim mText1_List(MyGradSelectList1._My行数 - 1)

        For RowIndex As Integer = 0 To MyGradSelectList1._My行数 - 1
            'インスタンスを生成する
            mText1_List(RowIndex) = New TextBox

            'メンバーを追加
            With mText1_List(RowIndex)
                .Font = New Drawing.Font("ＭＳ ゴシック", 10, FontStyle.Regular)
                .Left = Me._Text1_X
                .Width = mText1_幅
                .Height = 18
                .Top = 0 + ((MyGradSelectList1._My行の高さ + MyGradSelectList1._My行間) * RowIndex)
                .Visible = False
                AddHandler .TextChanged, AddressOf SelectList_Text1Changed

                MyGradSelectList1.Parent.Controls.Add(mText1_List(RowIndex))
                .BringToFront()
            End With
        Next
    End Sub

    ''' <summary>
    ''' Text set by painting is suppressed by mIgnoreEvent, so only user edits raise
    ''' _MyText1Changed. The edit is not copied into Text1Value here, so the next paint restores the
    ''' item's text unless the handler stores it.
    ''' </summary>
    Private Sub SelectList_Text1Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        'イベントを無視する設定であればリターン
        If Me.mIgnoreEvent Then Exit Sub

        Dim tSelectRow As Integer = MyGradSelectList1._My行頭Index
        For i As Integer = 0 To mText1_List.Length - 1
            If sender.Equals(mText1_List(i)) Then
                RaiseEvent _MyText1Changed(tSelectRow + i, Me.List(tSelectRow + i))
                Exit For
            End If
        Next
    End Sub

    '***************************************************
    '   テキスト２制御
    '***************************************************
    Public Event _MyText2Changed(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    Dim mText2_List() As TextBox
    Dim mText2_X As Integer = Nothing
    ''' <summary>
    ''' This width is 0 unless _Text2_幅 is set before _CreateText2 runs.
    ''' </summary>
    Dim mText2_幅 As Integer = Nothing
    Public Property _Text2_X() As Integer
        Get
            Return mText2_X
        End Get
        Set(ByVal value As Integer)
            mText2_X = value
        End Set
    End Property
    Public Property _Text2_幅() As Integer
        Get
            Return mText2_幅
        End Get
        Set(ByVal value As Integer)
            mText2_幅 = value
        End Set
    End Property

    ''' <summary>
    ''' This works like _CreateText1 but uses the _Text2_X and _Text2_幅 values and its own handler.
    ''' </summary>
    Public Sub _CreateText2()
        '行数分のコントロールを作成
        ReDim mText2_List(MyGradSelectList1._My行数 - 1)

        For RowIndex As Integer = 0 To MyGradSelectList1._My行数 - 1
            'インスタンスを生成する
            mText2_List(RowIndex) = New TextBox

            'メンバーを追加
            With mText2_List(RowIndex)
                .Font = New Drawing.Font("ＭＳ ゴシック", 10, FontStyle.Regular)

                .Left = Me._Text2_X
                .Width = mText2_幅
                .Height = 18
                .Top = 0 + ((MyGradSelectList1._My行の高さ + MyGradSelectList1._My行間) * RowIndex)
                .Visible = False
                AddHandler .TextChanged, AddressOf SelectList_Text2Changed

                MyGradSelectList1.Parent.Controls.Add(mText2_List(RowIndex))
                .BringToFront()
            End With
        Next
    End Sub

    ''' <summary>
    ''' As with text 1, a handler must store the edit in Text2Value, or the next paint writes the
    ''' old value back into the box.
    ''' </summary>
    Private Sub SelectList_Text2Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        'イベントを無視する設定であればリターン
        If Me.mIgnoreEvent Then Exit Sub

        Dim tSelectRow As Integer = MyGradSelectList1._My行頭Index
        For i As Integer = 0 To mText2_List.Length - 1
            If sender.Equals(mText2_List(i)) Then
                RaiseEvent _MyText2Changed(tSelectRow + i, Me.List(tSelectRow + i))
                Exit For
            End If
        Next
    End Sub


    Dim m行の高さ As Integer = 17
    ''' <summary>
    ''' The getter reads the inner list's value. Overlay controls that already exist keep their old
    ''' Top positions, so they need to be created again after the row height changes.
    ''' </summary>
    Public Property _My行の高さ As Integer
        Get
            Return MyGradSelectList1._My行の高さ
        End Get
        Set(ByVal value As Integer)
            m行の高さ = value
            MyGradSelectList1._My行の高さ = value
            MyGradSelectList1.Refresh()
        End Set
    End Property
End Class
