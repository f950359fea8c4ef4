''' <summary>
''' Collects print options for the 利用状況推移表 printout: a print date, which categories to include (the
''' resident category, short stay, other), capacities, and several inclusion flags. The constructor
''' sets the resident-category wording by edition, defaults the date to today, and loads saved
''' settings from PropIni_. OK validates the date and the capacity of each checked category, builds
''' the 出力条件 table, saves the settings back, and closes with DialogResult.OK. The caller reads the
''' options through Get出力条件 once the dialog has returned.
''' </summary>
Public Class d利用状況推移表

    ''' <summary>
    ''' Stays an empty table until OK passes validation, so callers should check DialogResult before
    ''' reading keys.
    ''' </summary>
    Private 出力条件 As New Hashtable

    Public Sub New()
        InitializeComponent()

        AddHandler_Sub()

        ' The 特養版, 老健版 and 介護医療院版 editions label the resident category 入所; every other edition
        ' uses 入居.
        If (FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版) Then
            ChkNyusho.Text = "入所"
            LblTeiinNyusho.Text = "入所"
        ElseIf FCLib.fc.Is介護医療院版 Then
            ChkNyusho.Text = "入所"
            LblTeiinNyusho.Text = "入所"
        Else
            ChkNyusho.Text = "入居"
            LblTeiinNyusho.Text = "入居"
        End If

        MdtPrintDate._My日付 = Today

        ' GetIni runs after the date default, so saved capacities and checkboxes are restored, but
        ' the date is always today.
        GetIni()
    End Sub

    Private Sub d利用状況推移表_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.OK_Button.Focus()
    End Sub

    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only digits and Backspace are accepted in the two capacity boxes; every other key is
        ' swallowed by setting Handled.
        If e.KeyChar < "0"c OrElse e.KeyChar > "9"c Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub AddHandler_Sub()
        AddHandler TxtNyushoNinzu.KeyPress, AddressOf TextBox_KeyPress
        AddHandler TxtTankiNinzu.KeyPress, AddressOf TextBox_KeyPress

    End Sub

    Private Sub GetIni()
        TxtNyushoNinzu.Text = PropIni_.印刷オプション_利用状況推移表_入所定員.ToString
        TxtTankiNinzu.Text = PropIni_.印刷オプション_利用状況推移表_短期定員.ToString
        ChkGaihaku.Checked = PropIni_.印刷オプション_利用状況推移表_入院外泊日数を含める
        ChkMuko.Checked = PropIni_.印刷オプション_利用状況推移表_無効の利用者を含む
        ChkShinseichu.Checked = PropIni_.印刷オプション_利用状況推移表_申請中の利用者を含む

    End Sub
    Private Sub SetIni()

        ' A blank box is saved as 0, e.g. "" becomes "0" and then 0, while "12" becomes 12.
        PropIni_.印刷オプション_利用状況推移表_入所定員 = CInt(IIf(TxtNyushoNinzu.Text.Equals(""), "0", TxtNyushoNinzu.Text))
        PropIni_.印刷オプション_利用状況推移表_短期定員 = CInt(IIf(TxtTankiNinzu.Text.Equals(""), "0", TxtTankiNinzu.Text))
        PropIni_.印刷オプション_利用状況推移表_入院外泊日数を含める = ChkGaihaku.Checked
        PropIni_.印刷オプション_利用状況推移表_無効の利用者を含む = ChkMuko.Checked
        PropIni_.印刷オプション_利用状況推移表_申請中の利用者を含む = ChkShinseichu.Checked

    End Sub

    ' OKボタンがクリックされたときの処理
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If Not IsDate(MdtPrintDate._My日付) Then
            MessageBox.Show("印刷日付を正しく入力してください。")
            MdtPrintDate.Focus()
            Return
        End If
        ' A date that formats as 0001/01/01 (Date.MinValue) counts as not entered and is rejected
        ' in the Else branch.
        If Not MdtPrintDate._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then

            If ChkNyusho.Checked Then
                ' A capacity is required only when its category is checked; "" and "0" fail this
                ' test, but "00" passes.
                If TxtNyushoNinzu.Text.Equals("") OrElse TxtNyushoNinzu.Text.Equals("0") Then
                    If (FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版) Then
                        MessageBox.Show("入所の定員を正しく入力してください。")
                    ElseIf FCLib.fc.Is介護医療院版 Then
                        MessageBox.Show("入所の定員を正しく入力してください。")
                    Else
                        MessageBox.Show("入居の定員を正しく入力してください。")
                    End If

                    TxtNyushoNinzu.Focus()
                    Return
                End If
            End If

            If ChkTanki.Checked Then
                If TxtTankiNinzu.Text.Equals("") OrElse TxtTankiNinzu.Text.Equals("0") Then
                    MessageBox.Show("ショートステイの定員を正しく入力してください。")
                    TxtTankiNinzu.Focus()
                    Return
                End If
            End If

            出力条件 = New Hashtable
            ' A fresh table is built on each successful OK, because Hashtable.Add throws on a
            ' duplicate key.
            With 出力条件
                .Add("印刷日付", MdtPrintDate._My日付)
                .Add("入所", ChkNyusho.Checked)
                .Add("短期", ChkTanki.Checked)
                .Add("その他", ChkSonota.Checked)

                ' A blank capacity is stored as the Integer 0; otherwise the raw text is stored as
                ' a String, e.g. "30", so readers must convert it.
                If TxtNyushoNinzu.Text.Equals("") Then
                    .Add("入所定員", 0)
                Else
                    .Add("入所定員", TxtNyushoNinzu.Text)
                End If
                If TxtTankiNinzu.Text.Equals("") Then
                    .Add("短期定員", 0)
                Else
                    .Add("短期定員", TxtTankiNinzu.Text)
                End If

                .Add("外泊含む", ChkGaihaku.Checked)
                .Add("無効含む", ChkMuko.Checked)
                .Add("申請中含む", ChkShinseichu.Checked)
            End With

            ' Settings are persisted only after every check has passed, just before the dialog
            ' closes with OK.
            SetIni()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("印刷日付を正しく入力してください。")
            MdtPrintDate.Focus()
        End If
    End Sub

    ' キャンセルボタンがクリックされたときの処理
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the table from the last successful OK, or the initial empty table if OK never
    ''' succeeded.
    ''' </summary>
    Public Function Get出力条件() As Hashtable
        Return Me.出力条件
    End Function

End Class
