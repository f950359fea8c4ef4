''' <summary>
''' When _Show利用者リスト is True, calls m利用者リスト.Show利用者リスト with True on load and with False on close,
''' pairing the two calls around the dialog's lifetime.
''' </summary>
Public Class Dlg印刷_利用者情報_注意事項

    ''' <summary>
    ''' Set this before the dialog is shown. It is read on load and again on close, so changing it
    ''' while open leaves the True and False calls unpaired.
    ''' </summary>
    Public Property _Show利用者リスト As Boolean = False

    '***********************************************
    '   処理概要：初期処理
    '***********************************************
    Private Sub Dlg印刷_利用者情報_注意事項_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me._Show利用者リスト Then
            m利用者リスト.Show利用者リスト(True)
        End If
    End Sub

    '***********************************************
    '   処理概要：ダイアログが閉じる直前の処理
    '***********************************************
    Private Sub Dlg印刷_利用者情報_注意事項_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me._Show利用者リスト Then
            m利用者リスト.Show利用者リスト(False)
        End If
    End Sub

End Class
