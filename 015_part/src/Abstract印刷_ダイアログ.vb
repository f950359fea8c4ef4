''' <summary>
''' Base of the print controllers with a print dialog. DoPrint makes the dialog (Create印刷Dialog) and shows it;
''' on its Load InvokeLoad時Controlセット runs, then Loaded印刷ダイアログ is raised with the dialog as sender.
''' 印刷 runs Dlg印刷_btnOK_Click: the base part reads the screen into fields (InvokeDlg印刷Screen2Field) and
''' closes the dialog with OK (a subclass that exits before calling it keeps the dialog open). Then
''' Abstract印刷.DoPrint prints.
''' </summary>
Public MustInherit Class Abstract印刷_ダイアログ
    Inherits Abstract印刷
    Implements I印刷_計画書系_基本

    Private mParentForm As Form
    Public Event Loaded印刷ダイアログ(ByVal sender As Object, ByVal e As EventArgs) Implements I印刷_計画書系_基本.Loaded印刷ダイアログ

    Public Sub New(ByVal ParentFom As Form)
        mParentForm = ParentFom
    End Sub

    Protected MustOverride Sub Create印刷Dialog()
    Protected MustOverride ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ

    Protected Function Ger表示利用者氏名(ByVal argFK_利用者 As String) As String
        Return mCashManager.Get利用者情報(argFK_利用者).simei
    End Function

    Public Overrides Sub DoPrint() Implements I印刷_計画書系_基本.DoPrint
        If Show印刷Dialog() Then MyBase.DoPrint()
        Dlg印刷.Dispose()
    End Sub

    ''' <summary>
    ''' Makes the dialog and shows it: True when it closed with OK. A print class that overrides DoPrint calls
    ''' it first and reads the dialog's choices after it.
    ''' </summary>
    Protected Function Show印刷Dialog() As Boolean
        Create印刷Dialog()
        Dim dlg As AbstractDlg印刷_ダイアログ = Dlg印刷
        dlg.btnOK.DialogResult = DialogResult.None
        AddHandler dlg.Load, AddressOf Dlg印刷_Load
        AddHandler dlg.btnOK.Click, AddressOf Dlg印刷_btnOK_Click
        Return dlg.ShowDialog(mParentForm) = DialogResult.OK
    End Function

    Private Sub Dlg印刷_Load(ByVal sender As Object, ByVal e As EventArgs)
        InvokeLoad時Controlセット()
        RaiseEvent Loaded印刷ダイアログ(sender, e)
    End Sub

    Protected Overridable Sub InvokeLoad時Controlセット()
    End Sub

    Protected Overridable Sub InvokeDlg印刷Screen2Field()
    End Sub

    Protected Overridable Sub Dlg印刷_btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        InvokeDlg印刷Screen2Field()
        Dlg印刷.DialogResult = DialogResult.OK
    End Sub
End Class
