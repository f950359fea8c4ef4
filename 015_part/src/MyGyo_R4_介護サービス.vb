' A single removable row of entries, holding its own 更新キー and re-raising changes from its child
' controls. The row resizes itself to fit the taller of its two text boxes, then raises
' SizeChanged. Text changes in any of its four inputs are raised as its own TextChanged. The
' delete button disposes the row first and then raises _MyDelete. On load, each text box gets a
' context menu bound to the same table name that cデータ_R4_介護サービス uses.
Imports FCLib

Public Class MyGyo_R4_介護サービス

    Public 更新キー As String
    Public Event SizeChanged(sender As Object, e As System.EventArgs)

    Public Event _MyDelete(sender As Object, e As System.EventArgs)

    Private Sub btn削除__MyClick(sender As Object, e As EventArgs) Handles btn削除._MyClick
        ' Dispose runs before _MyDelete is raised, so the panel's relayout handler no longer finds
        ' this row among its controls.
        Me.Dispose()
        RaiseEvent _MyDelete(sender, e)
    End Sub

    Private Sub txt利用期間_SizeChanged(sender As Object, e As EventArgs) Handles txt利用期間.SizeChanged
        ' Both text boxes share this formula, so whichever one grows sets the row height, e.g. Top
        ' 3 with heights 20 and 45 gives 3 + 45 + 5 = 53.
        Me.Height = txt利用期間.Top + GetIntBigger(txt利用期間.Height, txt備考.Height) + 5
        RaiseEvent SizeChanged(sender, e)
    End Sub

    Private Sub txt備考_SizeChanged(sender As Object, e As EventArgs) Handles txt備考.SizeChanged
        Me.Height = txt利用期間.Top + GetIntBigger(txt利用期間.Height, txt備考.Height) + 5
        RaiseEvent SizeChanged(sender, e)
    End Sub


    Public Event TextChanged(sender As Object, e As System.EventArgs)


    ''' <summary>
    ''' One handler serves four sources, so sender is the inner control, not the row.
    ''' </summary>
    Private Sub txt利用期間_TextChanged(sender As Object, e As EventArgs) Handles txt利用期間.TextChanged, txt備考.TextChanged, histサービス事業者._MyTextChanged, histサービス種別._MyTextChanged
        RaiseEvent TextChanged(sender, e)
    End Sub

    Private Sub MyGyo_R4_介護サービス_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.txt利用期間.TextBox1.ContextMenuStrip = New cMyContextMenu("T_施設利用管理_R4_1_インテーク_介護サービス", "利用期間", "", "", Nothing, Nothing)
        Me.txt備考.TextBox1.ContextMenuStrip = New cMyContextMenu("T_施設利用管理_R4_1_インテーク_介護サービス", "備考", "", "", Nothing, Nothing)
    End Sub
    Private Shared Function GetIntBigger(ByVal a As Integer, ByVal b As Integer) As Integer
        Return Math.Max(a, b)
    End Function
End Class
