' A modal dialog that collects the conditions for printing an admission and discharge list: a
' print date, a target period, and which of the two lists to output. The constructor sets the
' labels for the installed edition and defaults the period to the whole previous month. OK checks
' the inputs in order and stops at the first failure, showing a message and focusing that field.
' Only when every check passes does it build the condition table and close with OK. The caller
' reads that table through Get出力条件 after the dialog returns.
Imports FCLib.fc

Public Class d入退所者一覧表印刷
    'フォームスタートアップ
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナに必要です。
        Me.InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        If Is特養版 OrElse Is老健版 OrElse Is介護医療院版 Then
            Me.Text = "入退所者一覧表印刷"
            Me.ChkNyusho.Text = "入所者一覧表"
            Me.ChkTaisho.Text = "退所者一覧表"
        ElseIf m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then
            Me.Text = "入退居者一覧表印刷"
            Me.ChkNyusho.Text = "入居者一覧表"
            Me.ChkTaisho.Text = "退居者一覧表"
        End If

        Me.MdtPrintDate._My日付 = Today
        ' The start is the first of this month minus one month, and the end is the first of this
        ' month minus one day. If today is 15 March, the period runs from 1 February to the last
        ' day of February.
        Me.MdtFrom._My日付 = DateAdd(DateInterval.Month, -1, FCLib.DateJp.CDate(Today.ToString("yyyy/MM") & "/01"))
        Me.MdtTo._My日付 = DateAdd(DateInterval.Day, -1, FCLib.DateJp.CDate(Today.ToString("yyyy/MM") & "/01"))


    End Sub

    '入力
    Dim 出力条件 As Collections.Hashtable

    'OKボタンをクリック
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click

        If Not IsDate(Me.MdtPrintDate._My日付) Then
            MessageBox.Show("印刷日付を正しく入力してください。")
            Me.MdtPrintDate.Focus()
            Return
        End If
        ' DateTime.MinValue formats as 0001/01/01 and passes IsDate, so it is rejected by this
        ' separate check.
        If Me.MdtPrintDate._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then
            MessageBox.Show("印刷日付を正しく入力してください。")
            Me.MdtPrintDate.Focus()
            Return
        End If

        If Not IsDate(Me.MdtFrom._My日付) Then
            MessageBox.Show("対象期間の開始日を正しく入力してください。")
            Me.MdtFrom.Focus()
            Return
        End If
        If Me.MdtFrom._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then
            MessageBox.Show("対象期間の開始日を正しく入力してください。")
            Me.MdtFrom.Focus()
            Return
        End If

        If Not IsDate(Me.MdtTo._My日付) Then
            MessageBox.Show("対象期間の終了日を入力してください。")
            Me.MdtTo.Focus()
            Return
        End If
        If Me.MdtTo._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then
            MessageBox.Show("対象期間の終了日を正しく入力してください。")
            Me.MdtTo.Focus()
            Return
        End If

        ' A start equal to the end is accepted, giving a one-day period.
        If Me.MdtFrom._My日付 > Me.MdtTo._My日付 Then
            MessageBox.Show("対象期間の終了日には開始日より後の日付を入力してください。")
            Me.MdtTo.Focus()
            Return
        End If

        If Me.ChkNyusho.Checked = False AndAlso Me.ChkTaisho.Checked = False Then
            MessageBox.Show("出力内容を選択してください。")
            Me.ChkNyusho.Focus()
            Return
        End If

        '出力条件を取得
        Me.出力条件 = New Collections.Hashtable
        With Me.出力条件
            ' Callers must read the values with these exact keys. At least one of the 入所 and 退所
            ' flags is True by this point.
            .Add("印刷日付", Me.MdtPrintDate._My日付)
            .Add("開始日", Me.MdtFrom._My日付)
            .Add("終了日", Me.MdtTo._My日付)
            .Add("入所", Me.ChkNyusho.Checked)
            .Add("退所", Me.ChkTaisho.Checked)
        End With

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    'キャンセルボタンをクリック
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click

        ' Cancel leaves 出力条件 as it was.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    '入力を戻す
    Public Function Get出力条件() As Collections.Hashtable

        ' This returns Nothing until OK has passed validation. Each later successful OK replaces
        ' the table with a new one.
        Return Me.出力条件

    End Function

End Class
