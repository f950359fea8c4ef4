' A dialog collects a print date and a target period, checks them, and stores them in a Hashtable
' that the caller reads through Get出力条件 after DialogResult.OK. The period comes either from a
' fiscal year that starts on April 1, or from a base month plus a length of 1 to 12 months. The
' constructor fills the three combo boxes, and each one gets an "（指定なし）" entry at index 0 that the
' validation rejects. The radio-button handlers enable the combos of the chosen mode and reset the
' other mode's combos to that entry.
Imports System.Windows.Forms
Imports FCLib

Public Class d入退所者数集計表印刷
    Dim 出力条件 As Hashtable

    Public Sub New()
        Call Me.InitializeComponent()
        Me.MdtPrintDate._My日付 = Today '現在の日付で初期化

        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then
            Me.Text = "入退所者数集計表印刷"
        Else
            ' If none of the checked flags is true, the title set in the designer is kept.
            If Is認証_生活介護版_GH OrElse Is認証_生活介護版_特定施設 Then Me.Text = "入退居者数集計表印刷"
        End If

        '受領年度（コンボボックス）
        Dim dt As Date
        ' In January to March the current fiscal year began on April 1 of the previous calendar
        ' year, so a February date in year Y gives Y-1/04/01.
        If Today.Month >= 1 AndAlso Today.Month <= 3 Then
            dt = FCLib.DateJp.CDate(Today.Year - 1 & "/04/01")
        Else
            dt = FCLib.DateJp.CDate(Today.Year & "/04/01")
        End If
        Me.CmbNendo.Items.Clear()
        Me.CmbNendo.Items.Add(New FCLib.cComboData("（指定なし）", Nothing))
        ' Adds one entry per fiscal year, newest first, down to and including the year that starts
        ' at this fixed lower bound.
        Do While dt >= #4/1/2018#
            ' The key is the date's ToString, which OK_Button_Click parses back with DateJp.CDate,
            ' so both sides must agree on the format.
            Me.CmbNendo.Items.Add(New FCLib.cComboData(fc.d日付関係.和暦Y(dt, False) & "度", dt.ToString))
            dt = DateAdd(DateInterval.Year, -1, dt)
        Loop
        '基準年月（コンボボックス）
        Call 利用者リスト_make基準年月コンボ(Me.CmbKijunbi, Today, False)
        '期間（コンボボックス）
        Me.CmbKikan.Items.Clear()
        Me.CmbKikan.Items.Add(New FCLib.cComboData("（指定なし）", Nothing))
        ' The keys "1" to "12" become w期間 through CInt.
        For idx As Integer = 1 To 12
            Me.CmbKikan.Items.Add(New FCLib.cComboData(idx.ToString & "ヶ月", idx.ToString))
        Next

        If Me.CmbNendo.Items.Count > 0 Then Me.CmbNendo.SelectedIndex = 0
        If Me.CmbKijunbi.Items.Count > 0 Then Me.CmbKijunbi.SelectedIndex = 0
        If Me.CmbKikan.Items.Count > 0 Then Me.CmbKikan.SelectedIndex = 0

    End Sub

    Private Sub RbtnNendo_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnNendo.CheckedChanged
        If Me.RbtnNendo.Checked Then
            Me.CmbNendo.Enabled = True
            Me.CmbKijunbi.Enabled = False
            Me.CmbKikan.Enabled = False

            If Me.CmbKijunbi.Items.Count > 0 Then Me.CmbKijunbi.SelectedIndex = 0
            If Me.CmbKikan.Items.Count > 0 Then Me.CmbKikan.SelectedIndex = 0
        End If
    End Sub

    Private Sub RbtnKikan_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnKikan.CheckedChanged
        If Me.RbtnKikan.Checked Then
            Me.CmbNendo.Enabled = False
            Me.CmbKijunbi.Enabled = True
            Me.CmbKikan.Enabled = True

            If Me.CmbNendo.Items.Count > 0 Then Me.CmbNendo.SelectedIndex = 0
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If IsDate(Me.MdtPrintDate._My日付) = False Then
            MessageBox.Show("印刷日付を正しく入力してください。")
            Call Me.MdtPrintDate.Focus()
            Return
        Else
            ' A default Date value passes IsDate, so an empty value is rejected by comparing its
            ' text.
            If Me.MdtPrintDate._My日付.ToString("yyyy/MM/dd").Equals("0001/01/01") Then
                MessageBox.Show("印刷日付を正しく入力してください。")
                Call Me.MdtPrintDate.Focus()
                Return
            End If
        End If

        If Me.RbtnNendo.Checked = True Then
            ' A value of -1 (nothing selected) and index 0 (the "（指定なし）" entry) are both refused.
            If Me.CmbNendo.SelectedIndex <= 0 Then
                MessageBox.Show("対象期間の年度を選択してください。")
                Me.CmbNendo.Focus()
                Return

            End If
        End If

        If Me.RbtnKikan.Checked = True Then
            If Me.CmbKijunbi.SelectedIndex <= 0 Then
                MessageBox.Show("対象期間の基準月を選択してください。")
                Me.CmbKijunbi.Focus()
                Return

            End If
            If Me.CmbKikan.SelectedIndex <= 0 Then
                MessageBox.Show("対象期間の期間を選択してください。")
                Me.CmbKikan.Focus()
                Return

            End If
        End If

        '基準日変数
        Dim w基準日 As Date
        Dim w終了日 As Date
        Dim w期間 As Integer

        If Me.RbtnNendo.Checked Then
            w基準日 = DateJp.CDate(DirectCast(Me.CmbNendo.SelectedItem, FCLib.cComboData).内部キー)
            ' The end date is one year later minus one day, so a 4/1 start ends on 3/31.
            w終了日 = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Year, 1, w基準日))
        Else
            w期間 = CInt(DirectCast(Me.CmbKikan.SelectedItem, FCLib.cComboData).内部キー)
            w基準日 = DateJp.CDate(DirectCast(Me.CmbKijunbi.SelectedItem, FCLib.cComboData).内部キー)
            ' The end date is w期間 months after the base date minus one day, so a 4/1 key with 3ヶ月
            ' gives 6/30.
            w終了日 = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, w期間, w基準日))
        End If

        出力条件 = New Hashtable
        ' A new table is built on each successful OK, and the "年度" and "期間" flags are mutually
        ' exclusive.
        With 出力条件
            .Add("印刷日付", Me.MdtPrintDate._My日付)
            .Add("年度", Me.RbtnNendo.Checked)
            .Add("期間", Me.RbtnKikan.Checked)
            .Add("開始日", w基準日)
            .Add("終了日", w終了日)
        End With

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns Nothing until OK has passed validation.
    ''' </summary>
    Public Function Get出力条件() As Hashtable
        Return Me.出力条件
    End Function
End Class
