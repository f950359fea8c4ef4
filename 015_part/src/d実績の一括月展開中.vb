''' <summary>
''' A progress dialog that runs a caller-supplied update delegate once and then closes itself. The
''' caller sets the コールバック用 fields and addrUpdateProc before showing it. Load resets the label and
''' progress bar and starts Timer1, whose tick passes those fields, the label and the bar to the
''' delegate, then stores the returned count in 処理件数.
''' </summary>
Public Class d実績の一括月展開中
    ''' <summary>
    ''' Passed ByRef to the delegate, so the delegate reads and writes this same field; the cancel
    ''' button sets it to True.
    ''' </summary>
    Public Isキャンセル As Boolean
    Public タイトル As String
    Public 処理件数 As Integer

    ' 外部から以下の内容を設定してほしい.
    Public コールバック用_Is一括月展開で提供票データを再作成 As Boolean
    Public コールバック用_対象年月_FK_利用者リスト As List(Of String)
    Public コールバック用_継続支援加算Orサービス提供体制強化加算 As Integer

    ''' <summary>
    ''' 呼び出し元でセットされる更新処理
    ''' </summary>
    Public addrUpdateProc As dbUpdateProc

    ''' <summary>
    ''' 呼び出し元ではプロセス処理の件数をカウントして, 戻り値として返す.
    ''' </summary>
    Public Delegate Function dbUpdateProc(ByRef IsCancel As Boolean, _
                                          ByVal i対象年月_FK_利用者リスト As List(Of String), _
                                          ByVal is一括月展開で提供票データを再作成 As Boolean, _
                                          ByVal lblメッセージ As System.Windows.Forms.Label, _
                                          ByVal bar進行状況 As System.Windows.Forms.ProgressBar, _
                                          ByVal i継続支援加算Orサービス提供体制強化加算 As Integer) As Integer

    Private Sub d最新のプログラムをローカルサーバーからダウンロード_Load(sender As System.Object, _
                                                        e As System.EventArgs) Handles MyBase.Load
        Me.lblMsg.Text = "しばらくお待ちください"
        Me.Refresh()
        Me.pbar進行状況.Maximum = 100
        Me.pbar進行状況.Value = 0
        ' The bar starts at 10 of 100 before any work is done.
        Me.pbar進行状況.Increment(10)
        Me.pbar進行状況.Refresh()
        Me.Text = Me.タイトル & "です..."
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, _
                            e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the tick run only once, after Load has finished.
        Timer1.Enabled = False

        ' 実際の処理
        Me.処理件数 = Me.addrUpdateProc.Invoke(Me.Isキャンセル, _
                                                       Me.コールバック用_対象年月_FK_利用者リスト, _
                                                       Me.コールバック用_Is一括月展開で提供票データを再作成, _
                                                       Me.lblMsg, _
                                                       Me.pbar進行状況, _
                                                       Me.コールバック用_継続支援加算Orサービス提供体制強化加算)
        Me.Close()
    End Sub

    Private Sub btnキャンセルClick(sender As Object, e As EventArgs) Handles btnキャンセル.Click
        ' Only a Yes answer sets the flag.
        If MsgBox("キャンセルしますか?", vbYesNo) = vbYes Then
            Isキャンセル = True
        End If
    End Sub

End Class
