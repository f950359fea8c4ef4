' Handles mouse clicks, selection and horizontal resize or move of schedule boxes drawn on a
' PictureBox. MouseMove with no button pressed checks the box under the cursor and sets the drag
' mode (left edge, right edge or none) and the cursor. MouseDown reads that mode, builds the
' selection list (Ctrl adds or removes boxes) and stores the drag anchor in mDragPoint. MouseMove
' with the left button then applies the x offset from that anchor to each selected box. MouseUp
' clears the copy-source list and the drag mode.
Imports FCLib

Public Class c表示用スケジュール_短期系と福祉用具
    Inherits c表示用スケジュール_共通

    Public Overrides Function MouseDown(isKikan As Boolean, pic表示画面 As PictureBox, button As MouseButtons, x As Integer, y As Integer) As c表示用スケジュール_共通
        Dim スケジュール As c表示用スケジュール_共通
        Dim f As Boolean
        Dim fIsContained As Boolean

        スケジュール = findスケジュールInポイント(True, x, y)
        ' Clicking empty space clears both lists, deselects every box and returns Nothing.
        If スケジュール Is Nothing Then
            選択中スケジュールリスト = Nothing
            複写元スケジュールリスト = Nothing
            For Each sc In 表示用スケジュールリスト
                sc.Isボタン_状態 = en.ボタン_状態.un_selected
            Next
            pic表示画面.Refresh()
            Return Nothing
        End If

        If button = MouseButtons.Left Then

            'CTRLキーを押していたら、リストに追加
            f = My.Computer.Keyboard.CtrlKeyDown
            Debug.Print("CNTL key(短期系と福祉用具):" & f)

            ' A new selection starts when none exists, Ctrl is up, or the press is on an edge, so
            ' an edge resize acts on the clicked box alone.
            If 選択中スケジュールリスト Is Nothing OrElse f = False OrElse IsInDrag = en.Mouseドラッグ状態.In_右枠 OrElse IsInDrag = en.Mouseドラッグ状態.In_左枠 Then
                '通常クリック
                選択中スケジュールリスト = New List(Of c表示用スケジュール_共通)
                For Each sc In 表示用スケジュールリスト
                    sc.Isボタン_状態 = en.ボタン_状態.un_selected
                Next
            End If

            'すでに選択されている？
            fIsContained = False
            For Each sc In 選択中スケジュールリスト
                If sc.更新キー = スケジュール.更新キー Then fIsContained = True : Exit For
            Next

            ' A Ctrl-click on an already selected box deselects it instead of adding it.
            If スケジュール.Isボタン_状態 = en.ボタン_状態.selected AndAlso f = True Then
                '選択中で、CTRLが押されていたら外す
                スケジュール.Isボタン_状態 = en.ボタン_状態.un_selected
                If fIsContained Then 選択中スケジュールリスト.Remove(スケジュール)
            Else
                '追加または新規作成
                If fIsContained = False Then 選択中スケジュールリスト.Add(スケジュール)
                スケジュール.Isボタン_状態 = en.ボタン_状態.selected
                ' An edge mode set earlier by hovering is kept, and only not_in_Drag becomes a
                ' whole-box move.
                If IsInDrag = en.Mouseドラッグ状態.not_in_Drag Then
                    IsInDrag = en.Mouseドラッグ状態.In_枠外
                End If
                ' This anchor is what MouseMove measures each step's offset from.
                mDragPoint.X = x
                mDragPoint.Y = y
            End If

            pic表示画面.Refresh()
        ElseIf button = MouseButtons.Right Then
            Debug.Print("週間ビュー：右ボタンクリック！！")
        End If

        Return スケジュール
    End Function

    Public Overrides Sub MouseUp(pic表示画面 As PictureBox, button As MouseButtons, x As Integer, y As Integer)

        'CTRLキーを押していたら、リストに追加
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            ' With Ctrl held on release, the boxes in the copy-source list are appended to the
            ' display list. The copy-source list is then cleared either way.
            If 複写元スケジュールリスト IsNot Nothing Then
                For Each s In 複写元スケジュールリスト
                    表示用スケジュールリスト.Add(s)
                Next


            End If
        End If

        複写元スケジュールリスト = Nothing

        '全てのスケジュールボタンの状態を戻す
        For Each sc In 表示用スケジュールリスト
            With sc
                ' Only the drag mode is reset here, and only while looping over at least one box.
                If IsInDrag <> en.Mouseドラッグ状態.not_in_Drag Then
                    IsInDrag = en.Mouseドラッグ状態.not_in_Drag
                End If
            End With
        Next

        pic表示画面.Refresh()
    End Sub

    Public Overrides Function MouseMove(isKikan As Boolean, pic表示画面 As PictureBox, button As MouseButtons, x As Integer, y As Integer, Optional isNoAction_Top As Boolean = False, Optional isNoAction_Bottom As Boolean = False) As c表示用スケジュール_共通
        Dim スケジュール As c表示用スケジュール_共通
        Dim fDiff As Integer
        Dim dDiff As Integer
        Dim スケジュールtop, スケジュールbottom, スケジュールcenter As c表示用スケジュール_共通
        Dim コメント As String()

        Dim スケジュール選択 As c表示用スケジュール_共通 = findスケジュールInポイント(True, x, y)
        ' In the period view, only the hit box is returned, and the cursor and boxes stay
        ' unchanged.
        If isKikan = True Then Return スケジュール選択

        If スケジュール選択 IsNot Nothing Then

            ' The mode is probed only with no button down, so it stays fixed for the whole drag.
            If button = MouseButtons.None Then

                ' Edge bands are three pixels wide over the full height, e.g. left 100, width 50
                ' gives 99..101 for the left edge and 148..150 for the right.
                If スケジュール選択.left - 1 <= x And x <= スケジュール選択.left + 1 And スケジュール選択.top <= y And y <= スケジュール選択.top + スケジュール選択.height Then
                    IsInDrag = en.Mouseドラッグ状態.In_左枠
                    pic表示画面.Cursor = Cursors.VSplit

                ElseIf スケジュール選択.left + スケジュール選択.width - 1 - 1 <= x And x <= スケジュール選択.left + スケジュール選択.width - 1 + 1 And スケジュール選択.top <= y And y <= スケジュール選択.top + スケジュール選択.height Then
                    IsInDrag = en.Mouseドラッグ状態.In_右枠
                    pic表示画面.Cursor = Cursors.VSplit

                Else
                    IsInDrag = en.Mouseドラッグ状態.not_in_Drag
                    pic表示画面.Cursor = Cursors.Hand
                End If

            End If

        Else
            pic表示画面.Cursor = Cursors.Default

        End If

        If 選択中スケジュールリスト Is Nothing Then Return スケジュール選択

        If button = MouseButtons.Left Then

            fDiff = 0
            dDiff = 0

            ' Left snaps to x and width grows by anchor minus x, keeping the right edge still,
            ' e.g. anchor 100, x 95 gives left 95 and width +5.
            If IsInDrag = en.Mouseドラッグ状態.In_左枠 Then
                コメント = {"Top ドラッグ中！！ x=", CStr(x), " y=", CStr(y), " SelCnt=", CStr(選択中スケジュールリスト.Count)}
                Debug.Print(String.Concat(コメント))
                For Each スケジュールtop In 選択中スケジュールリスト
                    スケジュール = スケジュールtop
                    スケジュール選択 = スケジュールtop
                    '両方動く
                    fDiff = mDragPoint.X - x
                    スケジュールtop.left = x : スケジュールtop.width += fDiff
                Next
                pic表示画面.Refresh()
                mDragPoint.X = x
                mDragPoint.Y = y
                pic表示画面.Cursor = Cursors.VSplit

            ElseIf IsInDrag = en.Mouseドラッグ状態.In_右枠 Then
                For Each スケジュールbottom In 選択中スケジュールリスト
                    スケジュール = スケジュールbottom
                    スケジュール選択 = スケジュールbottom
                    ' This moves the right edge (left+width-1) onto x, e.g. left 100, width 50, x
                    ' 160 gives fDiff -11 and width 61.
                    fDiff = (スケジュールbottom.left + スケジュールbottom.width) - 1 - x
                    スケジュールbottom.width -= fDiff
                Next
                pic表示画面.Refresh()
                mDragPoint.X = x
                mDragPoint.Y = y
                pic表示画面.Cursor = Cursors.VSplit

            ElseIf IsInDrag = en.Mouseドラッグ状態.In_枠外 Then
                For Each スケジュールcenter In 選択中スケジュールリスト
                    スケジュール = スケジュールcenter
                    ' Every selected box shifts by x minus anchor, e.g. anchor 200, x 210 moves
                    ' each left by +10. The anchor is updated after the loop so all boxes get the
                    ' same offset.
                    fDiff = mDragPoint.X - x  'マイナスなら右、プラスなら左
                    スケジュールcenter.left -= fDiff
                Next
                pic表示画面.Refresh()
                pic表示画面.Cursor = Cursors.Hand
                mDragPoint.X = x
                mDragPoint.Y = y
            End If
        End If

        ' Returns the box under the cursor, or after an edge drag the last selected box processed.
        Return スケジュール選択
    End Function

End Class
