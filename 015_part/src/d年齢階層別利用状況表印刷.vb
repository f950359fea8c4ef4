' Dialog that gathers the print conditions for the per-age-bracket usage table: a reference date,
' the target services, and bracket settings (minimum, step, maximum, and whether boundaries use 以下
' or 未満). Whenever the bracket inputs change, 階層表示 rebuilds a preview of the brackets into five
' labels through d統計情報印刷.階層データ作成. OK validates every input, fills the 出力条件 Hashtable and closes
' with DialogResult.OK. The caller then reads that table through Get出力条件.
Imports FCLib

Public Class d年齢階層別利用状況表印刷
    '出力条件取得
    Private 出力条件 As Hashtable

    '初期処理
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler_Sub()
        ' The checkbox caption depends on the edition flags. When no flag matches, the designer
        ' text stays.
        If (FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版) Then
            Me.ChkNyusho.Text = "入所"
        ElseIf (m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設) Then
            Me.ChkNyusho.Text = "入居"
        End If

        ' The default reference date is the day before the first of the current month, so a day in
        ' March yields the last day of February.
        Me.MdtKijunbi._My日付 = DateAdd(DateInterval.Day, -1, DateJp.CDate(Today.ToString("yyyy/MM") & "/01"))

        ' These defaults are set before the explicit 階層表示 call below, so the first preview sees
        ' all three values.
        Me.TxtMin.Text = "60"
        Me.TxtHani.Text = "5"
        Me.TxtMax.Text = "101"

        '階層表示
        階層表示()

    End Sub

    '数字のみ
    Private Sub TextBox_KeyPress( _
                                 ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.KeyPressEventArgs _
                                 )

        ' Only digits and backspace are accepted. Every other key is marked handled and dropped.
        If (e.KeyChar < "0"c OrElse
            e.KeyChar > "9"c) AndAlso
            e.KeyChar <> ControlChars.Back Then

            e.Handled = True
        End If
    End Sub

    Private Sub AddHandler_Sub()

        ' All three bracket boxes share one digit-only handler.
        AddHandler Me.TxtMin.KeyPress, AddressOf TextBox_KeyPress
        AddHandler Me.TxtHani.KeyPress, AddressOf TextBox_KeyPress
        AddHandler Me.TxtMax.KeyPress, AddressOf TextBox_KeyPress

    End Sub

    ''' <summary>
    ''' This returns Nothing until OK has passed validation, so read it only after the dialog
    ''' returns DialogResult.OK.
    ''' </summary>
    Public Function Get出力条件() As Hashtable
        Return 出力条件
    End Function

    '階層表示
    Private Sub 階層表示()
        ' The labels are cleared first so that an incomplete input, or a shorter bracket list,
        ' leaves no stale text behind.
        Me.LblKaiso1.Text = ""
        Me.LblKaiso2.Text = ""
        Me.LblKaiso3.Text = ""
        Me.LblKaiso4.Text = ""
        Me.LblKaiso5.Text = ""

        If Me.TxtMin.Text.Equals("") Then Exit Sub
        If Me.TxtHani.Text.Equals("") Then Exit Sub
        If Me.TxtMax.Text.Equals("") Then Exit Sub
        ' These guards repeat the OK checks, but here they fail silently and leave the preview
        ' blank.
        If CInt(Me.TxtMin.Text) >= CInt(Me.TxtMax.Text) Then Exit Sub
        If CInt(Me.TxtHani.Text) = 0 Then Exit Sub

        Dim x As Integer
        Dim lbl As System.Windows.Forms.Label

        ' The two radio states choose the boundary style, and "歳" is passed as the label unit.
        Dim lst As List(Of d統計情報印刷.D階層) = d統計情報印刷.階層データ作成(CInt(Me.TxtMin.Text), CInt(Me.TxtMax.Text), CInt(Me.TxtHani.Text), Me.RbtnIka.Checked, Me.RbtnMiman.Checked, "歳")

        ' When there are more than five brackets, the preview shows the first two, a "：" row, and
        ' the last two.
        If lst.Count > 5 Then
            Me.LblKaiso1.Text = lst(0).名称
            Me.LblKaiso2.Text = lst(1).名称
            Me.LblKaiso3.Text = "　　："
            Me.LblKaiso4.Text = lst(lst.Count - 2).名称
            Me.LblKaiso5.Text = lst(lst.Count - 1).名称
        Else
            For x = 1 To lst.Count
                ' Labels are found by the name LblKaiso1 to LblKaiso5 inside GrpKaiso, so they
                ' must stay direct children of that group.
                lbl = CType(Me.GrpKaiso.Controls("LblKaiso" & x.ToString), System.Windows.Forms.Label)
                lbl.Text = lst(x - 1).名称
            Next
        End If

    End Sub

    'OKボタン
    Private Sub OK_Button_Click( _
                                ByVal sender As Object, _
                                ByVal e As System.EventArgs _
                                ) Handles OK_Button.Click

        '基準日のエラーチェック
        If Not DateJpModule.IsDate(Me.MdtKijunbi._My日付) Then
            MessageBox.Show("基準日を正しく入力してください。")
            Me.MdtKijunbi.Focus()
            Exit Sub
        End If
        ' The DateTime default value counts as an unset date.
        If Me.MdtKijunbi._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then
            MessageBox.Show("基準日を正しく入力してください。")
            Me.MdtKijunbi.Focus()
            Exit Sub
        End If

        'サービス選択のエラーチェック
        If Me.ChkNyusho.Checked = False AndAlso Me.ChkTanki.Checked = False Then
            MessageBox.Show("対象サービスを選択してください。")
            Me.ChkNyusho.Focus()
            Exit Sub
        End If

        '階層設定のエラーチェック
        If Me.TxtMin.Text.Equals("") Then
            MessageBox.Show("最小値を入力してください。")
            Me.TxtMin.Focus()
            Exit Sub
        End If
        If Me.TxtHani.Text.Equals("") Then
            MessageBox.Show("階層範囲を入力してください。")
            Me.TxtHani.Focus()
            Exit Sub
        End If
        If CInt(Me.TxtHani.Text) = 0 Then
            MessageBox.Show("階層範囲には1以上の値を入力してください。")
            Me.TxtHani.Focus()
            Exit Sub
        End If
        If Me.TxtMax.Text.Equals("") Then
            MessageBox.Show("最大値を入力してください。")
            Me.TxtMax.Focus()
            Exit Sub
        End If
        If CInt(Me.TxtMin.Text) >= CInt(Me.TxtMax.Text) Then
            MessageBox.Show("最大値には最小値より大きい値を入力してください。")
            Me.TxtMax.Focus()
            Exit Sub
        End If

        出力条件 = New Hashtable
        ' These keys are what the caller reads. The minimum, step and maximum are stored as text,
        ' and the dates as date values.
        With 出力条件
            .Add("基準日", Me.MdtKijunbi._My日付)

            ' RbtnKijun limits the range to the reference date alone. Otherwise the range is the
            ' whole month that contains it: from the 1st to the day before the 1st of the next
            ' month.
            If Me.RbtnKijun.Checked Then
                .Add("開始日", Me.MdtKijunbi._My日付)
                .Add("終了日", Me.MdtKijunbi._My日付)
            Else
                .Add("開始日", DateJp.CDate(Me.MdtKijunbi._My日付.ToString("yyyy/MM") & "/01"))
                .Add("終了日", DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, DateJp.CDate(Me.MdtKijunbi._My日付.ToString("yyyy/MM") & "/01"))))
            End If

            .Add("入所", Me.ChkNyusho.Checked)
            .Add("短期入所", Me.ChkTanki.Checked)

            .Add("最小値", Me.TxtMin.Text)
            .Add("以下", Me.RbtnIka.Checked)
            .Add("未満", Me.RbtnMiman.Checked)
            .Add("階層範囲", Me.TxtHani.Text)
            .Add("最大値", Me.TxtMax.Text)
        End With

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    'キャンセルボタン
    Private Sub Cancel_Button_Click( _
                                    ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                    ) Handles Cancel_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    '【チェックを入れた時】

    'ラジオボタン：以下
    Private Sub RbtnIka_CheckedChanged( _
                                        ByVal sender As Object, _
                                        ByVal e As System.EventArgs _
                                        ) Handles RbtnIka.CheckedChanged

        ' CheckedChanged fires on both the button being cleared and the one being set. This guard
        ' redraws once per switch.
        If Me.RbtnIka.Checked = True Then
            '階層表示
            階層表示()
        End If
    End Sub

    'ラジオボタン：未満
    Private Sub RbtnMiman_CheckedChanged( _
                                        ByVal sender As Object, _
                                        ByVal e As System.EventArgs _
                                        ) Handles RbtnMiman.CheckedChanged

        If Me.RbtnMiman.Checked = True Then
            '階層表示
            階層表示()
        End If
    End Sub

    '【テキストチェンジに入った時】

    'テキストボックス：最小値
    Private Sub TxtMin_TextChanged( _
                                    ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                    ) Handles TxtMin.TextChanged

        ' Focus() moves input focus to this box and returns whether that worked. The preview is
        ' redrawn only when it returns True.
        If Me.TxtMin.Focus = True Then
            '階層表示
            階層表示()
        End If
    End Sub

    'テキストボックス：最大値
    Private Sub TxtMax_TextChanged( _
                                    ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                    ) Handles TxtMax.TextChanged

        ' The maximum box follows the same focus-then-redraw pattern as the minimum box.
        If Me.TxtMax.Focus = True Then
            '階層表示
            階層表示()
        End If
    End Sub

    'テキストボックス：階層範囲
    Private Sub TxtHani_TextChanged( _
                                    ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                    ) Handles TxtHani.TextChanged

        ' The step box follows the same pattern.
        If Me.TxtHani.Focus = True Then
            '階層表示
            階層表示()
        End If
    End Sub
End Class
