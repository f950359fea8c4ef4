''' <summary>
''' A modal dialog for editing 区分支給限度額. The caller sets the three public fields before showing it.
''' Load fills the text box and labels, and each edit is re-validated by TextChanged, which enables
''' OK only when the entry meets both lower bounds. OK parses the text back into 区分支給限度額 and closes
''' with DialogResult.OK. Cancel leaves the field untouched.
''' </summary>
Public Class dlg区分支給限度額変更
    Public 現在の要介護度 As String
    Public 区分支給限度額 As Integer
    Public 単位数_区分支給限度内 As Integer

    Const msg給付管理対象内超過 As String = "（給付管理対象内）未満の値は設定できません。" & vbCrLf &
                                             "「給付管理」の値を修正してから、区分支給限度額を変更して下さい。"

    ''' <summary>
    ''' A blank box is stored as Integer.MinValue rather than 0, so the caller can tell "cleared"
    ''' apart from a typed number.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        '00/06/20 無条件で 0円(undef)にできるように
        If String.IsNullOrEmpty(txt区分支給限度額.Text) Then
            区分支給限度額 = Integer.MinValue
        Else
            区分支給限度額 = CType(txt区分支給限度額.Text, Integer)
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        txt区分支給限度額.ImeMode = ImeMode.Disable
        ' Together with the digit-only KeyPress filter, this caps typed values at 99999, so the
        ' Integer conversions cannot overflow.
        txt区分支給限度額.MaxLength = 5
        lblvalidate.Text = ""
    End Sub

    Private Sub dlg区分支給限度額変更_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblGendoGaku.Text = cV4_請求_基本.Get支給限度額by要介護度(現在の要介護度)
        lblYokaigo.Text = 現在の要介護度 & "の区分支給限度額"

        ' Zero or negative values, including Integer.MinValue from an earlier blank, are shown as
        ' an empty box.
        If 区分支給限度額 <= 0 Then
            txt区分支給限度額.Text = ""
        Else
            txt区分支給限度額.Text = 区分支給限度額
        End If
    End Sub

    Private Sub txt区分支給限度額_TextChanged(sender As Object, e As EventArgs) Handles txt区分支給限度額.TextChanged

        Dim tmp_value As Integer = 0

        ' A blank entry is judged against the care-level default limit instead of a typed value.
        If String.IsNullOrEmpty(txt区分支給限度額.Text) Then
            '要介護度での支給限度額未満
            '単位数_区分支給限度内未満 with OK無効
            If check設定値が給付管理対象内未満(cV4_請求_基本.Get支給限度額by要介護度(現在の要介護度)) Then
                '空白に変更された場合：給付管理より少ない場合エラー
                OK_Button.Enabled = False
                lblvalidate.Text = 単位数_区分支給限度内 & msg給付管理対象内超過
            Else
                OK_Button.Enabled = True
                lblvalidate.Text = ""
            End If
        Else
            tmp_value = CType(txt区分支給限度額.Text, Integer)
            ' OK stays disabled unless both checks pass. For example, with a default of 16765 and
            ' 18000 units, entering 17000 passes the first check but fails the second.
            OK_Button.Enabled = False
            lblvalidate.Text = ""
            If True = (tmp_value < cV4_請求_基本.Get支給限度額by要介護度(現在の要介護度)) Then
                '要介護度での支給限度額未満
                lblvalidate.Text = cV4_請求_基本.Get支給限度額by要介護度(現在の要介護度) & "未満の値は設定できません。"
            Else
                If True = check設定値が給付管理対象内未満(tmp_value) Then
                    lblvalidate.Text = 単位数_区分支給限度内 & msg給付管理対象内超過
                Else
                    OK_Button.Enabled = True
                End If
            End If
        End If
    End Sub

    Public Function check設定値が給付管理対象内未満(ByVal value As Integer) As Boolean
        ' The comparison is strict, so a value equal to 単位数_区分支給限度内 is accepted.
        Return value < 単位数_区分支給限度内
    End Function

    Private Sub txt区分支給限度額_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt区分支給限度額.KeyPress
        ' Only digits and Backspace are let through as typed characters.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso Not e.KeyChar = ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
End Class
