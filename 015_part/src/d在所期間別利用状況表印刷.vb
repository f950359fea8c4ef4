' Dialog that collects a reference date, a minimum, a band width, a maximum and a choice between
' the 以下 and 未満 radio buttons. Whenever these inputs change, 階層表示 previews the resulting band
' names in five labels. OK validates the inputs, saves them in 出力条件 and closes with
' DialogResult.OK, so callers should read Get出力条件 only after that result. Until then the method
' returns Nothing.
Imports System.Windows.Forms
Imports System.Collections.Generic


Public Class d在所期間別利用状況表印刷

    Private 出力条件 As Hashtable

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        'テキストボックス入力制限必要な場合
        AddHandler_Sub()

        ' The first day of the current month minus one day gives the last day of the previous
        ' month; if run mid-March, this yields the last day of February.
        MdtKijunbi._My日付 = DateAdd(DateInterval.Day, -1, FCLib.DateJp.CDate(Today.ToString("yyyy/MM") & "/01"))
        TxtMin.Text = "1"
        TxtHani.Text = "1"
        TxtMax.Text = "15"
        ' TextChanged handlers fire while these defaults are set, but focusing cannot succeed
        ' before the form is shown, so the preview is built explicitly here.
        Call 階層表示()

    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Only typed digits and Backspace pass; pasted text is not filtered, which is why later
        ' code re-parses with TryParse.
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub AddHandler_Sub()
        AddHandler TxtMin.KeyPress, AddressOf TextBox_KeyPress
        AddHandler TxtHani.KeyPress, AddressOf TextBox_KeyPress
        AddHandler TxtMax.KeyPress, AddressOf TextBox_KeyPress

    End Sub

    ''' <summary>
    ''' Returns Nothing until OK has passed validation.
    ''' </summary>
    Public Function Get出力条件() As Hashtable
        Return 出力条件
    End Function

    Private Sub 階層表示()

        Dim kaiso As Integer
        Dim wlbl As Windows.Forms.Label
        Dim rKaisolist As List(Of d統計情報印刷.D階層)
        Dim wMin As Integer
        Dim wMax As Integer
        Dim wHani As Integer

        ' Labels are cleared first so any invalid input below leaves an empty preview rather than
        ' stale names.
        LblKaiso1.Text = ""
        LblKaiso2.Text = ""
        LblKaiso3.Text = ""
        LblKaiso4.Text = ""
        LblKaiso5.Text = ""

        If TxtMin.Text.Equals("") Then
            Exit Sub

        End If

        If TxtHani.Text.Equals("") Then
            Exit Sub

        End If

        If TxtMax.Text.Equals("") Then
            Exit Sub
        End If


        If Not Integer.TryParse(TxtMin.Text, wMin) OrElse Not Integer.TryParse(TxtMax.Text, wMax) OrElse Not Integer.TryParse(TxtHani.Text, wHani) Then
            Exit Sub
        End If

        If wMin >= wMax Then
            Exit Sub
        End If


        If wHani = 0 Then
            Exit Sub
        End If

        ' The band unit passed is 年.
        rKaisolist = d統計情報印刷.階層データ作成(CInt(TxtMin.Text), CInt(TxtMax.Text), CInt(TxtHani.Text), RbtnIka.Checked, RbtnMiman.Checked, "年")

        ' More than five bands do not fit, so the first two, a filler and the last two are shown.
        ' With seven bands, this shows entries 0 and 1, the filler, then entries 5 and 6.
        If rKaisolist.Count > 5 Then
            LblKaiso1.Text = rKaisolist(0).名称
            LblKaiso2.Text = rKaisolist(1).名称
            LblKaiso3.Text = "　　："
            LblKaiso4.Text = rKaisolist(rKaisolist.Count - 2).名称
            LblKaiso5.Text = rKaisolist(rKaisolist.Count - 1).名称
        Else

            For kaiso = 1 To rKaisolist.Count
                ' Labels are found by name inside GrpKaiso, so they must stay named LblKaiso1 to
                ' LblKaiso5 within that group.
                wlbl = GrpKaiso.Controls.Item("LblKaiso" & kaiso.ToString)
                wlbl.Text = rKaisolist(kaiso - 1).名称
            Next
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click


        If DateJpModule.IsDate(MdtKijunbi._My日付) = False Then
            MessageBox.Show("基準日を正しく入力してください。")
            MdtKijunbi.Focus()
            Exit Sub
        ElseIf MdtKijunbi._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then
            MessageBox.Show("基準日を正しく入力してください。")
            MdtKijunbi.Focus()
            Exit Sub
        End If

        If TxtMin.Text.Equals("") Then
            MessageBox.Show("最小値を入力してください。")
            TxtMin.Focus()
            Exit Sub
        End If

        If TxtHani.Text.Equals("") Then
            MessageBox.Show("階層範囲を入力してください。")
            TxtHani.Focus()
            Exit Sub
        End If

        If TxtMax.Text.Equals("") Then
            MessageBox.Show("最大値を入力してください。")
            TxtMax.Focus()
            Exit Sub
        End If


        If CInt(TxtMin.Text) >= CInt(TxtMax.Text) Then
            MessageBox.Show("最大値には最小値より大きい値を入力してください。")
            TxtMax.Focus()
            Exit Sub
        End If

        Dim wHani As Integer
        ' Only an exact zero is rejected here.
        If Integer.TryParse(TxtHani.Text, wHani) AndAlso wHani = 0 Then
            MessageBox.Show("階層範囲には1以上の値を入力してください。")
            TxtHani.Focus()
            Exit Sub
        End If


        出力条件 = New Hashtable
        With 出力条件
            .Add("基準日", MdtKijunbi._My日付)
            ' Min, band width and max are stored as the raw text, not as numbers, so consumers
            ' must convert them.
            .Add("最小値", TxtMin.Text)
            .Add("以下", RbtnIka.Checked)
            .Add("未満", RbtnMiman.Checked)
            .Add("階層範囲", TxtHani.Text)
            .Add("最大値", TxtMax.Text)
        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RbtnIka_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnIka.CheckedChanged
        ' Both radio buttons raise CheckedChanged on a switch, so only the newly checked one
        ' refreshes to avoid a double rebuild.
        If RbtnIka.Checked Then
            Call 階層表示()
        End If
    End Sub

    Private Sub RbtnMiman_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnMiman.CheckedChanged
        If RbtnMiman.Checked Then
            Call 階層表示()
        End If
    End Sub

    Private Sub TxtMin_TextChanged(sender As Object, e As EventArgs) Handles TxtMin.TextChanged

        ' Focus is called as a method: it moves focus to this box and returns whether that
        ' succeeded, and the preview refreshes only then.
        If TxtMin.Focus Then
            Call 階層表示()
        End If

    End Sub

    Private Sub TxtMax_TextChanged(sender As Object, e As EventArgs) Handles TxtMax.TextChanged

        If TxtMax.Focus Then
            Call 階層表示()
        End If

    End Sub

    Private Sub TxtHani_TextChanged(sender As Object, e As EventArgs) Handles TxtHani.TextChanged

        If TxtHani.Focus Then
            Call 階層表示()
        End If

    End Sub
End Class
