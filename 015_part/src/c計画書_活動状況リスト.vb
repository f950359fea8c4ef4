' Shows a day of half-hour activity entries as a fixed column of 24 history combo boxes over the
' Items array, which holds one string per 30-minute slot. The boxes are cloned from the one combo
' passed in. The host supplies the top visible hour through _MyNeedViewTop時間, and refreshControl
' copies Items from that hour onward into the rows. Typing flows back into Items and out through
' _MyValueChanged. The scroll bar moves in steps of two slots, and the slot time of the focused
' row is remembered so that focus can follow the same time after a scroll. Bulk loading is wrapped
' in BeginUpdate and EndUpdate.
Imports FCLib

Public Class c計画書_活動状況リスト
    ''' <summary>
    ''' Raised after typing changes a slot; idx is the Items index, which is the row position plus
    ''' the scroll value.
    ''' </summary>
    Public Event _MyValueChanged(ByVal sender As c計画書_活動状況リスト, ByVal idx As Integer, ByVal changedData As String)
    Public Event _MyListVScrollChange(ByVal sender As Object, ByVal topListIndex As Integer)
    ''' <summary>
    ''' The handler must fill the ByRef argument with the top visible hour, and every mapping
    ''' between row position and slot time depends on it; if no handler sets it, it stays 0.
    ''' </summary>
    Public Event _MyNeedViewTop時間(ByRef oTop時間_60分単位 As Integer)

    ''' <summary>
    ''' One entry per half-hour slot; BeginUpdate resizes it to 48 entries (0 to 47), covering 24
    ''' hours.
    ''' </summary>
    Public Items(48) As String
    Private mListIndex As Integer = -1
    Public Property ListIndex As Integer
        Set(value As Integer)
            If mListIndex = value Then Return
            ' Values outside -1 to Items.Length - 1 are ignored and the previous index is kept.
            If (-1 <= value) AndAlso (value < Items.Length) Then mListIndex = value
        End Set
        Get
            Return mListIndex
        End Get
    End Property
    ''' <summary>
    ''' Last accepted scroll value, used to tell the scroll direction when an odd value has to be
    ''' rounded to even.
    ''' </summary>
    Private mBefore_Scrl_Value As Integer = 0
    '-----------------------------------------------------------------------------------------------
    Private mContainer As Panel
    Private WithEvents mScrl As VScrollBar
    Private WithEvents hist活動状況30分 As MyHistoryCombo
    Private hist活動状況30分コントロールリスト As New List(Of MyHistoryCombo)
    '-----------------------------------------------------------------------------------------------
    Private mIs活動状況コントロール移動中 As Boolean = False
    Private mTopIdxOf活動状況コントロール As Integer = -1
    ''' <summary>
    ''' Time of day of the focused slot, counted from 0:00; LostFocus pushes it two days ahead so
    ''' that no visible row can match it.
    ''' </summary>
    Private mフォーカス時_活動状況コントロール時間_30分単位 As Date

    '行数及び高さの変更は、mCashManager.Cf_GamenPosition保存時にresetCount.txtを作成しておき変更を反映する事
    Private m行数 As Integer = 24
    Private m行の高さ As Integer = 17
    Private m背景色 As Color = Color.FromArgb(249, 253, 255) '背景色を決定
    Private m選択色 As Color = Color.FromArgb(245, 235, 235)
    '-----------------------------------------------------------------------------------------------
    Public Sub New(ByVal panelBase As Panel, ByVal scrlBase As VScrollBar, ByVal hist活動状況 As MyHistoryCombo)
        mContainer = panelBase
        mScrl = scrlBase
        ' The supplied combo becomes row 1 and the template that every other row copies.
        hist活動状況30分コントロールリスト.Add(hist活動状況)
        initControls()
    End Sub

    Private Sub initControls()

        ' 24 rows of 17 pixels give a 408-pixel container.
        mContainer.Height = m行の高さ * m行数

        Dim ctl As Control
        ctl = hist活動状況30分コントロールリスト(0)
        ctl.BackColor = m背景色

        '-----------------------------------------------------------
        AddHandler hist活動状況30分コントロールリスト(0)._MyTextChanged, AddressOf Event_TextChanged


        Dim name As String
        Dim strQuery As String()
        hist活動状況30分コントロールリスト(0)._Myデータ読込み("")
        ' Drops the template name's last character so the new rows are named base & 2 to base &
        ' 24; Event_TextChanged reads the row number back from this suffix, so it expects the
        ' template name to end in a single digit for row 1.
        name = Mid(ctl.Name, 1, Len(ctl.Name) - 1)

        Dim hei As Integer = m行の高さ
        Dim i As Integer
        For i = 2 To m行数
            ' ctl is reassigned to each new row, so every row is placed one row height below the
            ' one before it.
            ctl = createControls(New MyHistoryCombo, name & i, ctl.Left, ctl.Top + hei + 0, ctl.Width, ctl.Height)
            hist活動状況30分コントロールリスト.Add(ctl)
        Next
        ' Every row, the template included, takes the template font and reports focus changes of
        ' its inner ComboBox.
        For i = 0 To hist活動状況30分コントロールリスト.Count - 1
            ctl = hist活動状況30分コントロールリスト(i)
            ctl.Font = hist活動状況30分コントロールリスト(0).Font

            Dim hist As MyHistoryCombo = ctl
            AddHandler hist.ComboBox1.GotFocus, AddressOf s_活動状況コントロールGetFocus_EventHandler
            AddHandler hist.ComboBox1.LostFocus, AddressOf s_活動状況コントロールLostFocus_EventHandler
        Next
    End Sub
    ''' <summary>
    ''' Adds a new combo to the container at the given bounds, copies the template's colour and
    ''' history settings so that all rows behave alike, and hooks its text change to
    ''' Event_TextChanged.
    ''' </summary>
    Private Function createControls(ByVal ctl As Control, ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As Control
        Dim ctl2 As MyHistoryCombo = ctl


        mContainer.Controls.Add(ctl)
        ctl2.Name = name
        ctl2.Left = left
        ctl2.Top = top
        ctl2.Width = width
        ctl2.Height = height
        ctl2.BringToFront()

        '以下はまとめて設定する事
        ctl2.BackColor = Me.hist活動状況30分コントロールリスト(0).BackColor

        Dim ctlHist As MyHistoryCombo

        ctlHist = ctl2

        ctlHist._Myヒストリ項目名 = Me.hist活動状況30分コントロールリスト(0)._Myヒストリ項目名
        ctlHist._MyMax漢字文字数 = Me.hist活動状況30分コントロールリスト(0)._MyMax漢字文字数


        ctlHist._Myかな漢字モード = Me.hist活動状況30分コントロールリスト(0)._Myかな漢字モード
        ctlHist._Myデータ読込み("")

        '-----------------------------------------------------------
        AddHandler ctlHist._MyTextChanged, AddressOf Event_TextChanged

        ctlHist = Nothing
        '-----------------------------------------------------------


        Return ctl

    End Function

    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mScrl.ValueChanged
        ' During BeginUpdate the scroll value is reset from code, so only the display is redrawn;
        ' no events are raised and focus does not move.
        If mIsNoInvalidateFlag Then refreshControl() : Return
        ' Keeps the value even so the top row always starts on a full hour: stepping from 4 to 5
        ' becomes 6, and stepping back from 6 to 5 becomes 4. Assigning Value raises ValueChanged
        ' again for the rounded value.
        If mScrl.Value <> 0 And mScrl.Value Mod 2 = 1 Then
            If mScrl.Value > mBefore_Scrl_Value Then mScrl.Value += 1 Else mScrl.Value -= 1
        End If
        mBefore_Scrl_Value = mScrl.Value
        RaiseEvent _MyListVScrollChange(sender, mScrl.Value)
        refreshControl()

        Dim iTop As Integer = 0
        RaiseEvent _MyNeedViewTop時間(iTop)
        ' Turns the remembered slot time into a row position: focus at 9:30 with top hour 8 gives
        ' (570 - 480) / 30 = 3, the fourth row.
        Dim idx As Integer = ((DateDiff(DateInterval.Minute, FCLib.DateJp.CDate("0:00"), mフォーカス時_活動状況コントロール時間_30分単位) - iTop * 60) / 30)
        ' If the slot has scrolled out of view, or no row had focus, the scroll bar takes focus
        ' instead.
        If (0 <= idx) AndAlso (idx < hist活動状況30分コントロールリスト.Count) Then
            mIs活動状況コントロール移動中 = True
            hist活動状況30分コントロールリスト(idx).ComboBox1.Focus()
            mIs活動状況コントロール移動中 = False
        Else
            mIs活動状況コントロール移動中 = True
            mScrl.Focus()
            mIs活動状況コントロール移動中 = False
        End If
    End Sub
    Public Sub SetVScroll_TopIndex(ByVal topIndex As Integer)
        mScrl.Value = topIndex
    End Sub

    Private mIsNoInvalidateFlag As Boolean = False
    ''' <summary>
    ''' Suspends normal scroll handling, empties Items by resizing it to 48 slots, and resets the
    ''' scroll bar to the top; EndUpdate must follow.
    ''' </summary>
    Public Sub BeginUpdate()
        mIsNoInvalidateFlag = True
        ReDim Items(47)
        With mScrl
            .Minimum = 0
            .Value = 0
            ' With Maximum 35 and LargeChange 12, the user can reach a value of at most 24, so the
            ' top row 24 plus 23 more rows ends at slot 47, the last entry of Items.
            .Maximum = 35
            .SmallChange = 2
            .LargeChange = 12
        End With
    End Sub
    Public Sub EndUpdate()
        mIsNoInvalidateFlag = False
        refreshControl()
    End Sub
    Public Sub ClearLines()
        For i As Integer = 0 To Items.Length - 1
            Items(i) = ""
        Next
        refreshControl()
    End Sub
    ''' <summary>
    ''' Row i shows Items(topHour * 2 + i), and rows whose slot falls outside Items keep their old
    ''' text; mIsDisableEvent stops each write from feeding back through Event_TextChanged.
    ''' </summary>
    Private Sub refreshControl()
        For idxOf活動状況コントロール As Integer = 0 To hist活動状況30分コントロールリスト.Count - 1
            Dim idx As Integer = 0
            RaiseEvent _MyNeedViewTop時間(idx)
            idx = idx * 2 + idxOf活動状況コントロール
            If (0 <= idx) AndAlso (idx < Items.Length) Then
                mIsDisableEvent = True
                hist活動状況30分コントロールリスト(idxOf活動状況コントロール)._Myデータ取得または設定 = Items(idx)
                If "" <> hist活動状況30分コントロールリスト(idxOf活動状況コントロール)._Myデータ取得または設定 Then
                    idxOf活動状況コントロール = idxOf活動状況コントロール
                End If
                hist活動状況30分コントロールリスト(idxOf活動状況コントロール).Refresh()
                mIsDisableEvent = False
            End If
        Next

    End Sub
    Private mIsDisableEvent As Boolean = False
    ''' <summary>
    ''' Maps an edited ComboBox back to its slot: sender is the inner ComboBox, and the name of its
    ''' parent row ends in the row number.
    ''' </summary>
    Private Sub Event_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsDisableEvent Then Return
        Dim c As Control
        c = sender
        Dim name As String = c.Parent.Name
        Dim idxOfコントロール As Integer = 0
        ' Tries a two-digit suffix first: a row whose name ends in 12 gives index 11, while a name
        ' ending in a letter and 5 fails the two-character test and falls back to its last
        ' character, giving index 4.
        If fc.s文字関係.Is数値(Mid(name, Len(name) - 1), True, True) Then
            idxOfコントロール = fc.ToInt(Mid(name, Len(name) - 1), False) - 1
        Else
            idxOfコントロール = fc.ToInt(Mid(name, Len(name) - 0), False) - 1
        End If
        ' The scroll value counts slots, so adding it gives the Items index; edits that map beyond
        ' the last slot are dropped.
        idxOfコントロール += mScrl.Value

        If (0 <= idxOfコントロール) And (idxOfコントロール < Items.Length) Then
        Else
            Return
        End If


        Items(idxOfコントロール) = CType(sender, ComboBox).Text
        RaiseEvent _MyValueChanged(Me, idxOfコントロール, Items(idxOfコントロール))
    End Sub
    'ヒストリ保存--------------------------------------------------------------------------------
    Public Sub ヒストリ保存()
        ' Gathers each distinct text currently shown in the rows, in order of first appearance,
        ' and saves each one once through the first row's history.
        Dim reuslt As New List(Of String)
        For Each ヒストリコンボ As MyHistoryCombo In hist活動状況30分コントロールリスト
            Dim isContains As Boolean = False
            For Each resultStr As String In reuslt
                If resultStr = ヒストリコンボ._Myデータ取得または設定 Then
                    isContains = True
                    Exit For
                End If
            Next
            If Not isContains Then reuslt.Add(ヒストリコンボ._Myデータ取得または設定)
        Next
        For Each resultStr As String In reuslt
            hist活動状況30分コントロールリスト(0)._Myデータ保存(resultStr)
        Next
    End Sub
    ''' <summary>
    ''' Adds each non-empty entry of the array to the history through the first row; empty entries
    ''' are skipped.
    ''' </summary>
    Public Sub 週間計画書データからのヒストリ保存(iHistoryData() As String)
        For i As Integer = 0 To iHistoryData.Length - 1
            Dim result As String = iHistoryData(i)

            If "" <> result Then
                hist活動状況30分コントロールリスト(0)._Myデータ保存(result)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Records the slot time of the focused row: at top hour 8, row index 3 becomes 8 * 60 + 3 * 30
    ''' = 570 minutes, which is 9:30.
    ''' </summary>
    Private Sub s_活動状況コントロールGetFocus_EventHandler(sender As Object, e As System.EventArgs)
        If mIs活動状況コントロール移動中 Then Return

        With CType(sender, Control)
            For i As Integer = 0 To hist活動状況30分コントロールリスト.Count - 1
                If .Equals(hist活動状況30分コントロールリスト(i).ComboBox1) Then
                    Dim iScrollBarOffset時間_60分単位 As Integer = 0
                    RaiseEvent _MyNeedViewTop時間(iScrollBarOffset時間_60分単位)
                    mフォーカス時_活動状況コントロール時間_30分単位 = DateAdd(DateInterval.Minute, iScrollBarOffset時間_60分単位 * 60 + i * 30, FCLib.DateJp.CDate("0:00"))

                    Exit For
                End If
            Next
        End With
    End Sub
    Private Sub s_活動状況コントロールLostFocus_EventHandler(sender As Object, e As System.EventArgs)
        If mIs活動状況コントロール移動中 Then Return
        ' Two days past midnight lies beyond every slot, so the next scroll finds no row for it
        ' and focuses the scroll bar.
        Dim staticDefault As DateTime = DateAdd(DateInterval.Day, 2, FCLib.DateJp.CDate("0:00"))
        mフォーカス時_活動状況コントロール時間_30分単位 = staticDefault
    End Sub
End Class
