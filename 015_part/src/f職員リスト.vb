' Hosts a staff name list below a 63-high options strip in a fixed-size side window. Each paint of
' the list's rows, header and footer is handed to m職員リスト, which draws with the colours Run gives
' for Run.MajorNo, and IsNoDisp is then set to True. Every close request is cancelled. The window
' is hidden, and Run told, only when the owner is not closing and Run.Isクローズボタン押下 is not set.
Imports FCLib

''' <summary>
''' The staff list side window; m職員リスト fills and draws it. Closing only hides it.
''' </summary>
Public Class f職員リスト
    Inherits Form

    Friend WithEvents MyNameList1 As New MyNameList With {.Dock = DockStyle.Fill}
    Friend WithEvents chk無効 As New CheckBox With {.Text = "無効表示", .AutoSize = True, .Location = New Point(164, 28)}
    Friend WithEvents cmb職種 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(6, 27), .Size = New Size(150, 20)}
    ''' <summary>
    ''' The base-month label, its combo and the two arrow buttons start hidden, leaving only the
    ''' job-type combo and the invalid check box in view.
    ''' </summary>
    Friend WithEvents lbl基準年月 As New Label With {.Text = "基準年月", .Location = New Point(4, 8), .AutoSize = True, .Visible = False}
    Friend WithEvents cmb基準年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(63, 4), .Size = New Size(120, 20), .Visible = False}
    Friend WithEvents MyBtnLeft As New MyButton With {._My文字列 = "<<", .Location = New Point(4, 3), .Size = New Size(22, 16), .Visible = False}
    Friend WithEvents MyBtnRight As New MyButton With {._My文字列 = ">>", .Location = New Point(216, 3), .Size = New Size(22, 16), .Visible = False}

    Public Sub New()
        Dim panelオプション As New Panel With {.Dock = DockStyle.Top, .Height = 63}
        panelオプション.Controls.AddRange(New Control() {MyBtnLeft, MyBtnRight, lbl基準年月, cmb基準年月, cmb職種, chk無効})
        ' Adding the Fill list before the Top panel puts the panel later in the collection.
        ' Docking then lays the panel out first and the list fills only the space left under it.
        ' Reversing the order would let the list run under the panel.
        Controls.Add(MyNameList1)
        Controls.Add(panelオプション)
        ClientSize = New Size(244, 637)
        FormBorderStyle = FormBorderStyle.Fixed3D
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        Text = "職員リスト"
    End Sub

    Private Sub MyNameList1_My行情報_Painting(sender As MyButton, Index As Integer, g As Graphics, Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
        m職員リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' Whatever Disp行情報 left in IsNoDisp, it is set to True once the row has been drawn.
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_Myヘッダ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
        ' Header and footer are drawn with the background and frame colours Run returns for the
        ' current Run.MajorNo.
        m職員リスト.職員リスト_ヘッダ描画(sender, g, Run.Get背景色と枠色(Run.MajorNo))
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_Myフッタ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myフッタ_Painting
        m職員リスト.職員リスト_フッタ描画(sender, g, Run.Get背景色と枠色(Run.MajorNo))
        IsNoDisp = True
    End Sub

    Private Sub f職員リスト_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The cancel is set before any test, so the window stays open in every case. On an owner
        ' close or with the close-button flag set, it is neither hidden nor reported.
        e.Cancel = True
        If e.CloseReason = CloseReason.FormOwnerClosing OrElse Run.Isクローズボタン押下 Then Exit Sub
        Visible = False
        ' Run is told only after Visible is cleared.
        Run.カテゴリ別共通リスト_Notify非表示()
    End Sub
End Class
