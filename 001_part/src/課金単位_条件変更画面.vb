''' <summary>
''' The display condition of the paid and residence services: one charge unit, or all.
''' </summary>
Public Class 課金単位_条件変更画面
    Dim p As Params

    Public Class Params
        ''' <summary>
        ''' The code M_登録情報_居住サービス.[課金単位] holds ("1" 月単位, "2" 日単位, "3" 随時); "" is every unit.
        ''' </summary>
        Public 課金単位 As String = String.Empty
        Public 課金単位の名称 As String = 保険外サービス.一括登録ツールテキスト.全ての課金単位
        Public 表示条件の変更を適用 As Boolean = False
    End Class

    Sub New(p As Params)
        InitializeComponent()
        cmb課金単位.SelectedIndex = Math.Max(0, cmb課金単位.FindString(p.課金単位 & "."))
        ' Kept so the button writes its results into the caller's own Params object.
        Me.p = p
    End Sub

    Private Sub btn変更_Click(sender As Object, e As EventArgs) Handles btn変更.Click
        ' Only this button sets the flag, so closing the window any other way leaves it False.
        p.表示条件の変更を適用 = True
        p.課金単位 = Convert.ToString(cmb課金単位.SelectedItem).Split("."c)(0)
        p.課金単位の名称 = 保険外サービス.cmb保険外サービスExtension.課金単位の名称取得(cmb課金単位)
        Me.Close()
    End Sub
End Class
