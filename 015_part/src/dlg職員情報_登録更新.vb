' Fetches staff information from TMS and passes it to a BackgroundWorker that imports it. 職員情報取込開始
' hides the close button and progress label, then fills the cloud code, cloud id, updater name and
' log text fields. GetStaffInfoResponse reads the cloud code and cloud id, so they must be set
' before it is awaited. Each failed check ends the run through Terminate with a message. A valid
' non-empty list sizes the progress bar and is handed to RunWorkerAsync.
Imports Microsoft.VisualBasic
Imports FCLib
Imports FcElneroProvider
Imports FcElneroProvider.RenkeiModels
Imports GrapeCity.ActiveReports.Viewer
Imports FcReports.Standard

''' <summary>
''' 職員情報登録更新ダイアログ
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlg職員情報_登録更新
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TMSから職員情報を取得し、取り込み処理を開始する
    ''' </summary>
    Private Async Sub 職員情報取込開始()
        btnClose.Visible = False
        lblProgress.Visible = False

        ' RunWorkerAsync cannot start a worker that is already running, so a busy worker stops the
        ' run here.
        If bw.IsBusy Then
            Terminate("ビジー状態のため、取り込み処理を行えませんでした。", True)
            Return
        End If

        txtMsg.Text = "TMSから職員情報を取り込んでいます…"

        ' The cloud code is the two PropDB parts joined together, and the cloud id is derived from
        ' it.
        mCLOUD_CODE = PropDB.FC_クラウドコード1 & PropDB.FC_クラウドコード2
        mCLOUD_ID = GetCloudId(mCLOUD_CODE)
        mUPDATE_USER = "職員情報更新API（" & Environment.MachineName & "）"
        mLOG_INFO = Date.Now.ToString("yyyy/MM/dd HH:mm:ss") & ":" & mUPDATE_USER

        If String.IsNullOrEmpty(mCLOUD_ID) Then
            Terminate("クラウドIDを取得することができませんでした。", True)
            Return
        End If

        Dim response As GetStaffInfo_Response = Await GetStaffInfoResponse()

        If response Is Nothing Then
            Terminate("レスポンスオブジェクトがNullのため、取り込み処理を行えませんでした。", True)
            Return
        End If

        ' A response code of "NG" ends the run with the response's message.
        If response.response_code = "NG" Then
            Terminate("戻り値がNGであったため、取り込み処理を行えませんでした。（" & response.response_message & "）", True)
            Return
        End If

        If response.staff_list Is Nothing Then
            Terminate("職員リストオブジェクトがNullであったため、取り込み処理を行えませんでした。（" & response.response_message & "）", True)
            Return
        End If

        If response.staff_list.Count = 0 Then
            ' An empty list ends the run with False, unlike the error cases above, which pass
            ' True.
            Terminate("更新対象はありませんでした。", False)
            Return
        End If

        prg.Minimum = 0
        ' The maximum equals the number of staff, so a worker that reports one step per staff
        ' member fills the bar exactly.
        prg.Maximum = response.staff_list.Count
        prg.Value = 0
        lblProgress.Text = ""

        bw.WorkerReportsProgress = True
        bw.WorkerSupportsCancellation = True
        ' The whole response is passed as the worker's argument.
        bw.RunWorkerAsync(response)
    End Sub

    ''' <summary>
    ''' TMSから職員情報を取得する
    ''' </summary>
    Private Async Function GetStaffInfoResponse() As Task(Of GetStaffInfo_Response)
        Dim renkei As New RenkeiStaff()
        Dim response As GetStaffInfo_Response = Await renkei.GetStaffInfo(mCLOUD_CODE, mCLOUD_ID)
        Return response
    End Function

End Class
