''' <summary>
''' One attendee row for a meeting list. The constructor fills ComboBox2 with a "なし" entry followed
''' by each valid staff member from mCashManager.mSyokuinJoho. It then preselects the logged-in user
''' if present, and clears the selection otherwise. Each selection change shows that person's job
''' type in Label1 and is re-raised as this control's TextChanged. Clicking the delete button
''' disposes the row and raises _MyDelete, so the containing panel can reflow. 更新キー carries the
''' record key between screen and data.
''' </summary>
Public Class MyGyo_R4_判定会議_出席者
    Public 更新キー As String
    Public Event SizeChanged(sender As Object, e As EventArgs)
    Public Event TextChanged(sender As Object, e As EventArgs)
    Private Sub TransTextbox1_SizeChanged(sender As Object, e As EventArgs)
        RaiseEvent SizeChanged(sender, e)
    End Sub
    Public Event _MyDelete(sender As Object, e As EventArgs)
    Private Sub btn削除__MyClick(sender As Object, e As EventArgs) Handles btn削除._MyClick
        Me.Dispose()
        RaiseEvent _MyDelete(sender, e)

    End Sub
    Private Sub ComboBox2_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedValueChanged
        If ComboBox2.SelectedItem IsNot Nothing Then
            Me.Label1.Text = mCashManager.Get職員情報(CType(ComboBox2.SelectedItem, FCLib.cComboData).内部キー).職種(False)
        Else
            Me.Label1.Text = ""
        End If
        RaiseEvent TextChanged(sender, e)
    End Sub
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.Label1.Text = ""
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ComboBox2.Items.Clear()

        ' "なし" always sits at index 0 with an empty key, so staff entries start at index 1.
        Me.ComboBox2.Items.Add(New FCLib.cComboData("なし", ""))
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
            If s IsNot Nothing AndAlso s.IsYuko Then Me.ComboBox2.Items.Add(New FCLib.cComboData(s.Sei & " " & s.Mei, s.SyokuinCode))
        Next

        Dim FLG As Boolean
        Dim index As Integer = 0
        ' index counts items in insertion order so that it equals the matching SelectedIndex. For
        ' example, if the login user is the second staff entry, index is 2 when the match is
        ' found.
        For Each d As FCLib.cComboData In Me.ComboBox2.Items
            If d.内部キー = FCLib.PropRes.LoginUserId Then
                Me.ComboBox2.SelectedIndex = index
                FLG = True
                Exit For
            End If
            index += 1
        Next
        If FLG = False Then
            Me.ComboBox2.SelectedIndex = -1
        End If
    End Sub

    Public Property MyDisable As Boolean = False

End Class
