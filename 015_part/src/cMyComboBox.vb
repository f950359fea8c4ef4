''' <summary>
''' A ComboBox forced to drop-down-list style at layout. When its list closes, focus moves to the
''' first visible, enabled PictureBox, TextBox or CheckBox placed directly on its form.
''' </summary>
Public Class cMyComboBox
    Inherits ComboBox
    ''' <summary>
    ''' ドロップダウンが閉じたとき、入れ物の中に他のコントロールがあれば、フォーカスをそちらに移動する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ev_dropdownclosed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DropDownClosed
        Dim tmp As Control = searchCtl(Me)
        If tmp IsNot Nothing Then tmp.Focus()
    End Sub

    ''' <summary>
    ''' 自分の入れ物から、焦点の当たる要素を探す
    ''' </summary>
    ''' <param name="iCtl">入れ物を指定する</param>
    ''' <returns>焦点の当たる要素がある場合は、そのコントロールを返す</returns>
    ''' <remarks>
    ''' 再帰的に実行する
    ''' </remarks>
    Private Function searchCtl(ByVal iCtl As Control) As Control
        ' Climbs Parent links until it reaches the Form, so the scan starts at the form rather
        ' than at the combo's own container.
        If TypeOf iCtl IsNot Form Then Return searchCtl(iCtl.Parent)

        ' Only direct children of the form are scanned, in Controls order; controls inside panels
        ' are not reached.
        For Each cItem As Control In iCtl.Controls
            ' Matching types fall through the empty cases to the checks below; every other type is
            ' skipped.
            Select Case True
                Case TypeOf cItem Is PictureBox
                Case TypeOf cItem Is TextBox
                Case TypeOf cItem Is CheckBox
                Case Else : Continue For
            End Select
            If Not cItem.Visible OrElse Not cItem.Enabled Then Continue For

            Return cItem
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' DropDownStyleが変更されてしまっている問題の暫定措置
    ''' </summary>
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        ' Set after the base layout, so it overrides any style given in the designer.
        Me.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub
End Class
