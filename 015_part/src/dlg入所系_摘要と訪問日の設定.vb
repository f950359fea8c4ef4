' A modal dialog that exchanges data with its caller only through the Shared fields. Load copies
' those fields into the combo box and date controls, and OK_Button_Click writes the controls back
' into the same fields. Cancel writes nothing, so the caller's values stay as they were. The
' caller must fill 摘要理由リスト and the date fields before showing the dialog. When fc.Is介護医療院版 is set,
' only the 退所前/退所後 groups are shown and saved; otherwise the visit, 入所日, 退院日 and MyDate1 controls
' are used.
Imports FCLib

Public Class dlg入所系_摘要と訪問日の設定

    Public Shared スケジュール内容 As String
    ''' <summary>
    ''' 選択済み_摘要理由 works both ways: on load it picks the preselected combo item, and on OK it returns
    ''' the chosen 内部キー.
    ''' </summary>
    Public Shared 選択済み_摘要理由 As String
    Public Shared 摘要理由リスト As List(Of cComboData)

    Public Shared 訪問日1 As Date
    Public Shared 訪問日2 As Date
    Public Shared 訪問日3 As Date

    Public Shared 短期集中リハビリ加算用_入所日 As Date
    Public Shared 地域連携診療計画加算用_退院日 As Date

    Public Shared 入所前後訪問指導加算_訪問日 As Date

    '退所前訪問指導加算の訪問日.
    Public Shared 退所前訪問指導加算_訪問日1 As Date
    Public Shared 退所前訪問指導加算_訪問日2 As Date

    '退所後訪問指導加算の訪問日.
    Public Shared 退所後訪問指導加算_訪問日 As Date


    Public Shared 対象年月 As Integer

    Public Shared Is多床室摘要理由あり As Boolean
    Public Shared Is訪問相談援助加算あり As Boolean
    Public Shared Is短期集中リハビリあり As Boolean
    Public Shared Is地域連携診療計画あり As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' A reason is required only when the 多床室 flag is set. When the flag is off, GroupBox1 is
        ' disabled, so the preselected item cannot change.
        If Is多床室摘要理由あり AndAlso ComboBox1.SelectedItem Is Nothing Then
            MsgBox("摘要理由を選択してください")
            Exit Sub
        End If

        ' If nothing is selected, 選択済み_摘要理由 keeps the value the caller passed in.
        If ComboBox1.SelectedItem IsNot Nothing Then
            選択済み_摘要理由 = CType(ComboBox1.SelectedItem, cComboData).内部キー
        End If


        If fc.Is介護医療院版 Then

            ' Dates are packed forward so slot 1 is filled whenever either is. For example, if
            ' date 1 is blank and date 2 is the 10th, the result is 訪問日1 = the 10th and 訪問日2 =
            ' Nothing.
            If Not mAdo.isNullDate(Date退所前訪問指導加算_訪問日1._My日付) Then
                退所前訪問指導加算_訪問日1 = Date退所前訪問指導加算_訪問日1._My日付
                退所前訪問指導加算_訪問日2 = Date退所前訪問指導加算_訪問日2._My日付
            Else
                If Not mAdo.isNullDate(Date退所前訪問指導加算_訪問日2._My日付) Then
                    退所前訪問指導加算_訪問日1 = Date退所前訪問指導加算_訪問日2._My日付
                    退所前訪問指導加算_訪問日2 = Nothing
                Else
                    退所前訪問指導加算_訪問日1 = Nothing
                    退所前訪問指導加算_訪問日2 = Nothing
                End If
            End If

            退所後訪問指導加算_訪問日 = Date退所後訪問指導加算_訪問日._My日付

        Else
            '訪問相談援助の訪問日.
            If Is訪問相談援助加算あり Then
                訪問日1 = date訪問日1._My日付
                訪問日2 = date訪問日2._My日付
                訪問日3 = Date訪問日3._My日付

            End If


            ' When a flag is off, its hidden control is not read, and the shared field keeps its
            ' incoming value.
            If Is短期集中リハビリあり Then
                短期集中リハビリ加算用_入所日 = date入所日._My日付
            End If

            If Is地域連携診療計画あり Then
                地域連携診療計画加算用_退院日 = date退院日._My日付
            End If

            入所前後訪問指導加算_訪問日 = MyDate1._My日付

        End If


        ' The caller should read the Shared fields only after getting DialogResult.OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg入所系_摘要設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sel As cComboData = Nothing

        For Each v As cComboData In 摘要理由リスト
            ComboBox1.Items.Add(v)

            ' Items match on 内部キー. If several items match, the last one wins; if none match,
            ' nothing is selected.
            If v.内部キー = 選択済み_摘要理由 Then
                sel = v
            End If
        Next

        If sel IsNot Nothing Then
            ComboBox1.SelectedItem = sel
        End If


        Label1.Text = スケジュール内容
        If fc.Is介護医療院版 Then
            GroupBox6.Visible = False
            GroupBox2.Visible = False
            GroupBox3.Visible = False
            GroupBox4.Visible = False
            GroupBox5.Visible = False
            Grp退所前訪問指導加算.Visible = True
            Grp退所後訪問指導加算.Visible = True
            ' Moves the two visible groups up into GroupBox6's position and stacks them 6 pixels
            ' apart.
            Grp退所前訪問指導加算.Top = GroupBox6.Top
            Grp退所後訪問指導加算.Top = Grp退所前訪問指導加算.Top + Grp退所前訪問指導加算.Height + 6

            ' Null dates are skipped so an empty field does not overwrite the control's own
            ' default.
            If Not mAdo.isNullDate(退所前訪問指導加算_訪問日1) Then
                Date退所前訪問指導加算_訪問日1._My日付 = 退所前訪問指導加算_訪問日1
            End If
            If Not mAdo.isNullDate(退所前訪問指導加算_訪問日2) Then
                Date退所前訪問指導加算_訪問日2._My日付 = 退所前訪問指導加算_訪問日2
            End If
            If Not mAdo.isNullDate(退所後訪問指導加算_訪問日) Then
                Date退所後訪問指導加算_訪問日._My日付 = 退所後訪問指導加算_訪問日
            End If
            GroupBox1.Enabled = Is多床室摘要理由あり

        Else
            ' In the 特養 edition the same groups are reused, with their captions changed.
            If fc.Is特養版 Then
                GroupBox2.Text = "退所前訪問相談援助加算の摘要(入所中2回まで)"
                GroupBox3.Text = "退所後訪問相談援助加算の摘要(退所後1回のみ)"
            End If

            GroupBox1.Enabled = Is多床室摘要理由あり

            Dim 今月 As Date = fc.d日付関係.西暦YM_Int2Date月初(対象年月)

            If Not mAdo.isNullDate(訪問日1) Then
                date訪問日1._My日付 = 訪問日1
            End If
            If Not mAdo.isNullDate(訪問日2) Then
                date訪問日2._My日付 = 訪問日2
            End If
            If Not mAdo.isNullDate(訪問日3) Then
                Date訪問日3._My日付 = 訪問日3
            End If

            Dim cnt As Integer = 78
            If Is短期集中リハビリあり Then
                If Not mAdo.isNullDate(短期集中リハビリ加算用_入所日) Then
                    date入所日._My日付 = 短期集中リハビリ加算用_入所日
                End If
            Else
                ' In this branch the flag is False, so the whole container panel is hidden.
                date入所日.Parent.Visible = Is短期集中リハビリあり
                cnt = cnt + date入所日.Parent.Height
            End If

            If Is地域連携診療計画あり Then
                ' Unlike the other dates, this one is assigned without a null-date check.
                date退院日._My日付 = 地域連携診療計画加算用_退院日
            Else
                date退院日.Parent.Visible = Is地域連携診療計画あり
                cnt = cnt + date退院日.Parent.Height
            End If

            MyDate1._My日付 = 入所前後訪問指導加算_訪問日
            If fc.Is特養版 Then
                ' The container is hidden, but OK still saves MyDate1 into 入所前後訪問指導加算_訪問日.
                MyDate1.Parent.Visible = False
            End If
        End If
    End Sub
End Class
