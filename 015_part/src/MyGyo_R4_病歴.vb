''' <summary>
''' One row of a medical-history list that sets its own height to fit the taller of its two text
''' boxes. It re-raises size, text and delete events so that the containing panel can re-stack its
''' rows and track edits.
''' </summary>
Public Class MyGyo_R4_病歴
    Public 更新キー As String
    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyDelete(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub txt発症時期_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt治療状況.SizeChanged, txt発症時日時.SizeChanged
        '変更時にコントロールのサイズを変更する。
        If Me.txt治療状況.Height > Me.txt発症時日時.Height Then
            Me.Height = Me.txt治療状況.Top + Me.txt治療状況.Height + 5
        Else
            Me.Height = Me.txt発症時日時.Top + Me.txt発症時日時.Height + 5
        End If
        RaiseEvent SizeChanged(sender, e)
    End Sub
    Private Sub btn削除__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn削除._MyClick
        Me.Dispose()


        ' The panel handles this event with CtlsSizeChanged, which re-stacks the rows that remain.
        RaiseEvent _MyDelete(sender, e)
        RaiseEvent TextChanged(sender, e)
    End Sub
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub txt発症時期_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt治療状況.TextChanged, txt発症時日時.TextChanged, hist病名._MyTextChanged, hist医療機関._MyTextChanged
        RaiseEvent TextChanged(sender, e)
    End Sub

    Private Sub MyGyo_R4_介護サービス_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '【要注意テーブル項目】
        txt発症時日時.TextBox1.ContextMenuStrip = New cMyContextMenu("T_施設利用管理_R4_1_インテーク_病歴", "発症日時", "", "", Nothing, Nothing)
        txt治療状況.TextBox1.ContextMenuStrip = New cMyContextMenu("T_施設利用管理_R4_1_インテーク_病歴", "治療状況", "", "", Nothing, Nothing)
    End Sub

End Class
