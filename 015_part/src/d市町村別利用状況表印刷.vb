''' <summary>
''' Collects the output conditions for a per-municipality usage report: a base date, whether to
''' cover only that day or its whole month, and which services to include. The constructor relabels
''' the first service checkbox by edition and sets the default date. OK validates the input, fills a
''' Hashtable and closes with DialogResult.OK. The caller then reads that table through Get出力条件,
''' which stays Nothing when the dialog was cancelled.
''' </summary>
Public Class d市町村別利用状況表印刷
    Private 出力条件 As Hashtable

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        If FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版 Then
            Me.ChkNyusho.Text = "入所"
        ElseIf FCLib.fc.Is介護医療院版 Then
            Me.ChkNyusho.Text = "入所"
        Else
            If m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then
                Me.ChkNyusho.Text = "入居"
            End If
        End If

        '初期値を設定
        Me.MdtKijunbi._My日付 = DateAdd(DateInterval.Day, -1, DateJp.CDate(Today.ToString("yyyy/MM") & "/01"))

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If IsDate(MdtKijunbi._My日付) = False Then
            MessageBox.Show("基準日を正しく入力してください。")
            Me.MdtKijunbi.Focus()
            Exit Sub
        Else
            If MdtKijunbi._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then
                '日付をクリアすると、「0000/00/00」にならず、「0001/01/01」になるため
                MessageBox.Show("基準日を正しく入力してください。")
                Me.MdtKijunbi.Focus()
                Exit Sub
            End If
        End If


        ' At least one of the two services must be selected.
        If Not Me.ChkNyusho.Checked AndAlso _
           Not Me.ChkTanki.Checked Then

            MessageBox.Show("対象サービスを選択してください。")

            Me.ChkNyusho.Focus()
            Exit Sub

        End If

        With Me

            Me.出力条件 = New Hashtable

            With Me.出力条件

                .Add("基準日", MdtKijunbi._My日付)

                If RbtnKijun.Checked = True Then
                    .Add("開始日", MdtKijunbi._My日付)
                    .Add("終了日", MdtKijunbi._My日付)
                Else
                    ' For a base date on the 15th, the range runs from the 1st of that month to
                    ' the 1st of the next month minus one day, which is the month's last day.
                    .Add("開始日", DateJp.CDate(MdtKijunbi._My日付.ToString("yyyy/MM") & "/01"))
                    .Add("終了日", DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, DateJp.CDate(MdtKijunbi._My日付.ToString("yyyy/MM") & "/01"))))
                End If

                .Add("入所", ChkNyusho.Checked)
                .Add("短期入所", ChkTanki.Checked)

            End With

            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()

        End With

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Public Function Get出力条件() As Hashtable

        Get出力条件 = 出力条件

    End Function

End Class
