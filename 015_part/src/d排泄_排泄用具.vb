''' <summary>
''' 排泄用具の選択：初期値の 排泄用具設定 で登録した用具（選択項目 排泄記録_排泄用具）と、いま選ばれている用具から選ぶ。
''' 排泄用具 は EncodeChar した用具名の配列で、渡すと印が付き、OK で選ばれたものに替わる。
''' </summary>
Public Class d排泄_排泄用具
    Inherits Form

    ''' <summary>
    ''' Starts as an empty array, so Load can add it and look it up even when the caller passes
    ''' nothing.
    ''' </summary>
    Public 排泄用具 As String() = {}
    ''' <summary>The encoded names, one for each line of the list.</summary>
    Private ReadOnly m用具 As New List(Of String)
    Friend WithEvents lst排泄用具 As New CheckedListBox With {.CheckOnClick = True}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "排泄用具"
        ClientSize = New Size(260, 300)
        lst排泄用具.SetBounds(8, 8, 244, 250)
        btnOK.SetBounds(92, 266, 76, 24)
        btnCancel.SetBounds(176, 266, 76, 24)
        Controls.AddRange(New Control() {lst排泄用具, btnOK, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub

    Private Sub d排泄_排泄用具_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' History items are encoded so they compare equal to the encoded names passed in. The
        ' current selection is then appended, so a chosen tool missing from the history is still
        ' listed.
        Dim items As New List(Of String)(MyHistoryCombo.Getヒストリ("排泄記録_排泄用具").Select(Function(c) fc.s文字関係.EncodeChar(c.ToString, True)))
        items.AddRange(排泄用具)
        For Each item As String In items
            ' Skipping empty and duplicate names keeps each m用具 index equal to its list line.
            ' Example: history A, B and 排泄用具 {B, C} give lines A, B checked, C checked.
            If item = "" OrElse m用具.Contains(item) Then Continue For
            m用具.Add(item)
            lst排泄用具.Items.Add(fc.s文字関係.DecodeChar(item), Array.IndexOf(排泄用具, item) >= 0)
        Next
    End Sub

    ''' <summary>
    ''' The click runs before the OK DialogResult closes the form. The checked lines are mapped back
    ''' through m用具 to encoded names, in list order.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        排泄用具 = lst排泄用具.CheckedIndices.Cast(Of Integer).Select(Function(i) m用具(i)).ToArray
    End Sub
End Class
