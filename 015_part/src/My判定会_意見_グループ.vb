' Shows one My判定会_意見 control per item of Items, stacked down Panel1, and keeps summary labels of
' how many items are judged 不可 or 保留. Assigning Items rebuilds the whole stack and wires each
' control's events back here. Focus events give one control at a time the selected flag. Value
' changes raise _MyIsUpdated and refresh the counts. Text size changes resize the sender and move
' every control below it. _MyLoadData fills Items, and _MySaveData hands the same list back for
' saving.
Imports FCLib

Public Class My判定会_意見_グループ

    Public Event _MyIsUpdated()
    Dim mItems As List(Of My判定会_意見.cMy記録用コントロール_Data)

    Public Property Items As List(Of My判定会_意見.cMy記録用コントロール_Data)
        Get
            Return mItems
        End Get
        Set(value As List(Of My判定会_意見.cMy記録用コントロール_Data))
            mItems = value
            ' Runs backwards so RemoveAt does not shift the indices still to visit; handlers are
            ' unhooked before Dispose so old controls stop calling into this group.
            For i = Panel1.Controls.Count - 1 To 0 Step -1
                If TypeOf Panel1.Controls.Item(i) Is My判定会_意見 = False Then Continue For
                Dim wOld As My判定会_意見 = DirectCast(Panel1.Controls.Item(i), My判定会_意見)
                RemoveHandler wOld._MyTextFocused, AddressOf My記録用コントロール_TextFocused
                RemoveHandler wOld._MyValueChanged, AddressOf My記録用コントロール_ValueChanged
                RemoveHandler wOld._MyTransTextSizeChanged, AddressOf My記録用コントロール_TextSizeChanged
                Panel1.Controls.RemoveAt(i)
                wOld.Dispose()
            Next
            ' A Nothing list leaves the panel empty and returns before show件数, so the count labels
            ' keep their earlier text.
            If value Is Nothing Then Exit Property
            Dim wHeight As Integer = 0
            Dim cHeight_sum As Integer = 0
            Dim YPos As Integer = 0
            Dim mMy記録用コントロール As My判定会_意見
            Dim cHeight As Integer

            For iCount As Integer = 0 To value.Count - 1
                mMy記録用コントロール = New My判定会_意見

                With mMy記録用コントロール
                    .Item = mItems.Item(iCount)
                    ' Each control is cut to the bottom of its text box; e.g. a box at Top 20 with
                    ' Height 40 gives height 60, and the next control starts at Top 60.
                    cHeight = .TransTextbox1.Top + .TransTextbox1.Height
                    .Height = cHeight
                    .Top = YPos
                    YPos += cHeight
                    Call .AddHandler_Sub()
                    AddHandler ._MyTextFocused, AddressOf My記録用コントロール_TextFocused
                    AddHandler ._MyValueChanged, AddressOf My記録用コントロール_ValueChanged
                    AddHandler ._MyTransTextSizeChanged, AddressOf My記録用コントロール_TextSizeChanged
                    .TransTextbox1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_施設利用管理_判定会前_職務別意見", "意見", " And " & SQL_検索_任意のキー("職務", .Item.職務, False), "", Nothing, Nothing)

                    ' On page 1 of the 入所判定管理 tab the opinions are shown disabled.
                    If Run.MinorNo = en.タブシート_番号.施設管理_入所判定管理 AndAlso Run.PageNo = 1 Then
                        .Enabled = False
                    End If

                    Panel1.Controls.Add(mMy記録用コントロール)

                End With
            Next
            show件数()
        End Set
    End Property
    ''' <summary>
    ''' Counts only exact 不可 and 保留 values; every other 判定 adds to the total alone.
    ''' </summary>
    Private Sub show件数()
        Dim 件数_不可 As Integer = 0
        Dim 件数_保留 As Integer = 0
        For i As Integer = 0 To Items.Count - 1
            If Items(i).判定 = "不可" Then 件数_不可 += 1
            If Items(i).判定 = "保留" Then 件数_保留 += 1
        Next
        lbl全体件数.Text = "全体 " & mItems.Count & "件"
        lbl件数_不可.Text = "不可：" & 件数_不可 & "件"
        lbl件数_保留.Text = "保留：" & 件数_保留 & "件"
    End Sub
    Private Sub My記録用コントロール_TextFocused(sender As Object)
        Dim ctl As Control
        For Each ctl In Panel1.Controls
            ' Marks only the sender as selected and clears the flag on every other opinion
            ' control.
            If sender.Equals((ctl)) Then
                DirectCast(ctl, My判定会_意見)._Selected = True
            ElseIf TypeOf ctl Is My判定会_意見 Then
                DirectCast(ctl, My判定会_意見)._Selected = False
            End If
        Next
    End Sub
    Private Sub My記録用コントロール_ValueChanged(ByVal sender As Object, ByVal ctl As Windows.Forms.Control)
        RaiseEvent _MyIsUpdated()
        show件数()
    End Sub
    Private Sub My記録用コントロール_TextSizeChanged(ByVal sender As Object)
        ' Both arrays start empty, so UBound is -1 and the first ReDim makes index 0.
        Dim ctl_order() As Windows.Forms.Control = {}
        Dim Ypos() As Integer = {}
        For Each ctl As Windows.Forms.Control In Panel1.Controls
            If TypeOf ctl Is My判定会_意見 Then
                ReDim Preserve ctl_order(UBound(ctl_order) + 1)
                ctl_order(UBound(ctl_order)) = ctl
                ReDim Preserve Ypos(UBound(ctl_order))
                Ypos(UBound(ctl_order)) = DirectCast(ctl, My判定会_意見).Top
            End If
        Next

        ' Sorting by Top puts the controls in screen order, which the Controls collection need not
        ' keep.
        Array.Sort(Ypos, ctl_order)

        For i = 0 To ctl_order.Length - 1
            If ctl_order(i).Equals(sender) Then
                Dim addedY As Integer = DirectCast(ctl_order(i), My判定会_意見).TransTextbox1.Top + DirectCast(ctl_order(i), My判定会_意見).TransTextbox1.Height
                ctl_order(i).Height = addedY

                ' E.g. a sender at Top 60 that grows to 90 puts the next control at 150, and each
                ' later one directly below the one before.
                Dim addedTop As Integer = ctl_order(i).Top + addedY

                For j = i + 1 To ctl_order.Length - 1
                    ctl_order(j).Top = addedTop
                    addedTop += ctl_order(j).Height
                Next
                Exit For
            End If
        Next
    End Sub
    Public Sub _MyLoadData(ByVal iFK_利用者 As String, ByVal i申込み番号 As Integer)
        Items = My判定会_意見._MyLoadData(iFK_利用者, i申込み番号)
    End Sub

    Public Sub _MySaveData(ByVal adoObj As cAdo)
        My判定会_意見._MySaveData(adoObj, Items)
    End Sub
End Class
