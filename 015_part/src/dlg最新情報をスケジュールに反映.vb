''' <summary>
''' Dialog that lets the user choose which of three kinds of latest information (外泊, 食事 and
''' schedule) to apply. The caller sets the public flags and message before the form loads. Load
''' uses them to enable, pre-check or disable the three checkboxes and to fill their labels. OK
''' stays enabled only while at least one box is checked, and the choice comes back through
''' DialogResult and the checkbox states.
''' </summary>
Public Class dlg最新情報をスケジュールに反映
    Public Is外泊情報あり As Boolean
    Public Is食事情報あり As Boolean
    Public Isスケジュール情報あり As Boolean
    Public Msgスケジュール情報 As String
    Public Is予定スケジュールが暫定 As Boolean
    Public Isスケジュールが空でない As Boolean
    Private mIsデイスケジュールあり As Boolean
    Public Property Isデイスケジュールあり As Boolean
        Get
            Return mIsデイスケジュールあり
        End Get
        Set(value As Boolean)
            mIsデイスケジュールあり = value
            ' Setting True also marks schedule information as present, so Load enables the
            ' schedule checkbox; setting False leaves Isスケジュール情報あり unchanged.
            If value = True Then Isスケジュール情報あり = True
        End Set
    End Property

    Private mIsショートステイあり As Boolean
    Public Property Isショートステイあり As Boolean
        Get
            Return mIsショートステイあり
        End Get
        Set(value As Boolean)
            mIsショートステイあり = value
            ' Like Isデイスケジュールあり, True also sets Isスケジュール情報あり, so set this before Load runs.
            If value = True Then Isスケジュール情報あり = True
        End Set
    End Property

    Public Isショートステイ_摘要理由は必須 As Boolean

    Public 摘要理由_リスト As List(Of String)
    Public 部屋情報_リスト As List(Of cデータ_予約情報)
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub chkスケジュール情報を反映Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Shared handler for all three checkboxes, so unchecking the last checked box disables OK
        ' and checking any box re-enables it.
        Me.OK_Button.Enabled = Me.chk外泊情報を反映.Checked _
                            OrElse Me.chk食事情報を反映.Checked _
                            OrElse Me.chkスケジュール情報を反映.Checked
    End Sub
    Private Sub dlg最新情報をスケジュールに反映_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbl外泊情報を反映.Text = ""
        Me.lbl食事情報を反映.Text = ""
        Me.lblスケジュール情報を反映.Text = ""

        If Me.Is外泊情報あり = True Then
            Me.chk外泊情報を反映.Enabled = True
            Me.chk外泊情報を反映.Checked = True
        Else
            Me.chk外泊情報を反映.Enabled = False
            Me.lbl外泊情報を反映.Text = "(反映する外泊情報はありません)"
        End If

        If Me.Is食事情報あり = True Then
            Me.chk食事情報を反映.Enabled = True
            Me.chk食事情報を反映.Checked = True
        Else
            Me.chk食事情報を反映.Enabled = False
            Me.lbl食事情報を反映.Text = "(反映する食事情報はありません)"
        End If

        If Me.Isスケジュール情報あり = True Then
            ' A provisional schedule cannot be applied: the box is disabled and unchecked, though
            ' the label still shows the message.
            If Me.Is予定スケジュールが暫定 = True Then
                Me.chkスケジュール情報を反映.Enabled = False
                Me.chkスケジュール情報を反映.Checked = False
            Else
                Me.chkスケジュール情報を反映.Enabled = True
                ' Pre-checked only when the current schedule is empty, so an existing schedule is
                ' not overwritten unless the user opts in.
                If Me.Isスケジュールが空でない = False Then
                    Me.chkスケジュール情報を反映.Checked = True
                Else
                    Me.chkスケジュール情報を反映.Checked = False

                End If
            End If

            Me.lblスケジュール情報を反映.Text = Me.Msgスケジュール情報
            'Msgが "" ならば「デイスケをクリア」
            If "" = Me.Msgスケジュール情報 Then
                Me.lblスケジュール情報を反映.Text = "(デイスケジュールをクリアします)"
            End If
        Else
            ' There is no new schedule information, but an existing schedule can still be cleared
            ' if the user checks the box, which starts unchecked.
            If Me.Isスケジュールが空でない = True Then
                Me.chkスケジュール情報を反映.Enabled = True
                Me.chkスケジュール情報を反映.Checked = False
                Me.lblスケジュール情報を反映.Text = "(「入所」以外のスケジュール情報をクリアします)"
            Else
                Me.chkスケジュール情報を反映.Enabled = False
                Me.lblスケジュール情報を反映.Text = "(反映するスケジュール情報はありません)"
            End If
        End If
        If Me.chk外泊情報を反映.Checked _
                OrElse Me.chk食事情報を反映.Checked _
                OrElse Me.chkスケジュール情報を反映.Checked Then
            '確定できる
        Else
            ' Nothing was pre-checked, so OK starts disabled until the user checks a box.
            Me.OK_Button.Enabled = False

        End If
        ' Handlers are attached after the initial states are set, so the Checked assignments above
        ' do not fire them.
        AddHandler Me.chkスケジュール情報を反映.CheckedChanged, AddressOf Me.chkスケジュール情報を反映Click
        AddHandler Me.chk外泊情報を反映.CheckedChanged, AddressOf Me.chkスケジュール情報を反映Click
        AddHandler Me.chk食事情報を反映.CheckedChanged, AddressOf Me.chkスケジュール情報を反映Click
    End Sub
End Class
