' Side window listing insurers: a MyNameList fills the form under a 32-pixel strip that holds the
' 無効表示 check box. Row and header painting go to m事業所リスト, and rows get the key held in
' m保険者リスト.Click保険者_内部キー. Each close request is cancelled, and the form is hidden instead unless
' the owner is closing or Run's close flag is set.
Imports FCLib

''' <summary>
''' The insurer list side window; m保険者リスト fills and draws it. Closing only hides it.
''' </summary>
Public Class f保険者リスト
    Inherits Form

    Friend WithEvents MyNameList1 As New MyNameList With {.Dock = DockStyle.Fill}
    Friend WithEvents chk無効 As New CheckBox With {.Text = "無効表示", .AutoSize = True, .Location = New Point(164, 8)}

    Public Sub New()
        Dim panelオプション As New Panel With {.Dock = DockStyle.Top, .Height = 32}
        panelオプション.Controls.Add(chk無効)
        ' The Fill list is added before the Top strip, so the strip docks first and the list fills
        ' only what is left below it.
        Controls.Add(MyNameList1)
        Controls.Add(panelオプション)
        ClientSize = New Size(244, 637)
        FormBorderStyle = FormBorderStyle.Fixed3D
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        Text = "保険者リスト"
    End Sub

    Private Sub MyNameList1_My行情報_Painting(sender As MyButton, Index As Integer, g As Graphics, Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
        m事業所リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp, m保険者リスト.Click保険者_内部キー)
    End Sub

    Private Sub MyNameList1_Myヘッダ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
        m事業所リスト.事業所リスト_ヘッダ描画(sender, g, Run.Get背景色と枠色(en.タブボタン_番号.各種登録情報), "保険者名")
        IsNoDisp = True
    End Sub

    Private Sub f保険者リスト_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        If e.CloseReason = CloseReason.FormOwnerClosing OrElse Run.Isクローズボタン押下 Then Exit Sub
        Visible = False
        Run.カテゴリ別共通リスト_Notify非表示()
    End Sub
End Class
