' Two WinForms user controls that show one care-plan goal beside the monitoring evaluations
' recorded against it. The goal block's Data2Screen shows the long- and short-term goal texts and
' loads the matching evaluation records into row controls. disp行 then sorts those rows by
' evaluation date, following the shared radio button, and rebuilds the row panel. GetMaxBox sets
' the block's height from its labels' 入力行数 or from the total row height, and PadSpace shares out
' the spare height before Set行位置 stacks the rows. Clicks on the goal labels and on the rows are
' raised again as events that carry this block, and the row where a row was clicked.
Imports FCLib

Partial Public Class My施設計画書_モニタリング_評価_目標
    Inherits My詳細行_基本

    ''' <summary>
    ''' Orders rows by 評価日付; for example, with rows dated 1 and 3, True puts the row dated 3 first
    ''' and False puts the row dated 1 first.
    ''' </summary>
    Class compareモニタリング評価
        Implements IComparer(Of My施設計画書_モニタリング_評価_行)

        Dim mIs降順 As Boolean

        Public Sub New(ByVal Is降順 As Boolean)
            mIs降順 = Is降順
        End Sub
        ''' <summary>
        ''' DirectCast throws InvalidCastException if a row's mData is not a cデータ_施設計画書_モニタリング評価.
        ''' </summary>
        Public Function Compare(xm As My施設計画書_モニタリング_評価_行, ym As My施設計画書_モニタリング_評価_行) As Integer Implements IComparer(Of My施設計画書_モニタリング_評価_行).Compare
            Dim x = DirectCast(xm.mData, cデータ_施設計画書_モニタリング評価).評価日付
            Dim y = DirectCast(ym.mData, cデータ_施設計画書_モニタリング評価).評価日付
            If mIs降順 Then
                If x > y Then Return -1
                If x < y Then Return 1
            Else
                If x < y Then Return -1
                If x > y Then Return 1
            End If
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' The rows that came from the last Data2Screen; disp行 keeps these and disposes any other panel
    ''' control.
    ''' </summary>
    Private list評価 As List(Of My施設計画書_モニタリング_評価_行)

    ''' <summary>
    ''' The radio button is stored and read again on every disp行, so its Checked state at that
    ''' moment sets the sort direction.
    ''' </summary>
    Sub New(ByRef rbButon As RadioButton)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mData = New cデータ_施設計画書_計画書2_行
        rb降順 = rbButon
        AddHandler lbl長期目標.Click, AddressOf Me.pEvent目標Click
        AddHandler lbl短期目標.Click, AddressOf Me.pEvent目標Click
    End Sub
    Public ReadOnly Property get件数 As Integer
        Get
            Return list評価.Count
        End Get
    End Property
    ''' <summary>
    ''' Running top offset, reset and advanced by Set行位置 as it stacks rows.
    ''' </summary>
    Dim m行追加位置 As Integer = 0
    Public Overrides Sub Data2Screen()
        m行追加位置 = 0
        Dim dt = CType(mData, cデータ_施設計画書_計画書2_行)
        Me.lbl長期目標.Text = fc.s文字関係.DecodeChar(dt.長期目標, True)
        Me.lbl短期目標.Text = fc.s文字関係.DecodeChar(dt.短期目標, True)
        ' A goal with no 最終更新日 gets disabled labels, so their clicks never raise Event目標Click.
        If mData.最終更新日 = Nothing Then
            lbl短期目標.Enabled = False
            lbl長期目標.Enabled = False
        End If
        list評価 = New List(Of My施設計画書_モニタリング_評価_行)
        ' Fetches only the evaluations whose plan standard key and 計画書2 key both match this goal's
        ' record.
        Dim list = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング評価)("T_サービス計画_施設サービス計画_モニタリング評価",
                                                                          String.Format("[FK_計画_基準] = {0} AND " &
                                                                                        "[FK_計画書2] = {1} ",
                                                                                        dt.FK_計画_基準,
                                                                                        dt.PK_計画書2), "", "")
        For Each it In list
            Dim row = New My施設計画書_モニタリング_評価_行
            row.mData = it
            list評価.Add(row)
        Next

        disp行()

    End Sub
    ''' <summary>
    ''' Every old control leaves the panel; the rows are added back in sorted order, and that order
    ''' is what Set行位置 stacks by.
    ''' </summary>
    Public Sub disp行()
        Dim oldRows(画面_Pnl追加行.Controls.Count - 1) As Control
        画面_Pnl追加行.Controls.CopyTo(oldRows, 0)
        画面_Pnl追加行.Controls.Clear()
        For Each old In oldRows
            ' TryCast gives Nothing for a control that is not a row, and Contains(Nothing) is
            ' False, so such a control, like the placeholder, is disposed.
            If Not list評価.Contains(TryCast(old, My施設計画書_モニタリング_評価_行)) Then old.Dispose()
        Next
        If get件数 > 0 Then
            list評価.Sort(New compareモニタリング評価(Me.rb降順.Checked))
            For Each row In list評価
                row.Data2Screen()
                For Each ctr As Control In row.Controls
                    ' Removing the handler first keeps a row shown again by a later disp行 from
                    ' holding two handlers and raising the event twice per click.
                    RemoveHandler ctr.Click, AddressOf pEventモニタリングClick
                    AddHandler ctr.Click, AddressOf pEventモニタリングClick
                Next
                画面_Pnl追加行.Controls.Add(row)
            Next
        Else
            ' With no evaluations, a blank placeholder row is shown. Its clicks act as goal
            ' clicks, and because it is not in list評価 the next disp行 disposes it.
            Dim row As My施設計画書_モニタリング_評価_行
            row = New My施設計画書_モニタリング_評価_行
            row.Data2Screen()
            For Each ctr As Control In row.Controls
                RemoveHandler ctr.Click, AddressOf pEventモニタリングClick
                AddHandler ctr.Click, AddressOf pEvent目標Click
            Next
            row.lbl評価日付.ForeColor = Color.Red
            row.lbl評価日付.Text = "モニタリング未登録"
            画面_Pnl追加行.Controls.Add(row)
        End If
        ' GetMaxBox must fix this block's height before PadSpace shares it out among the rows.
        GetMaxBox()
        PadSpace()
    End Sub
    Event Event目標Click(sender As My施設計画書_モニタリング_評価_目標, e As EventArgs)
    Event EventモニタリングClick(sender As My施設計画書_モニタリング_評価_目標, sender_sub As My施設計画書_モニタリング_評価_行, e As EventArgs)
    Sub pEvent目標Click(sender As Object, e As EventArgs)
        RaiseEvent Event目標Click(Me, e)
    End Sub
    Sub pEventモニタリングClick(sender As Object, e As EventArgs)
        ' Expects the sender to be a Label placed directly on a row; any other sender or parent
        ' throws InvalidCastException.
        RaiseEvent EventモニタリングClick(Me, CType(CType(sender, Label).Parent, My施設計画書_モニタリング_評価_行), e)
    End Sub

    Dim rb降順 As RadioButton
    ''' <summary>
    ''' Each row after the first moves up 1 pixel so that neighbouring borders overlap; for example,
    ''' heights 50 and 40 give tops of 0 and 49.
    ''' </summary>
    Private Sub Set行位置()
        m行追加位置 = 0
        Dim cnt As Integer = 1
        For cnt1 As Integer = 0 To 画面_Pnl追加行.Controls.Count - 1
            Dim row = CType(画面_Pnl追加行.Controls(cnt1), My施設計画書_モニタリング_評価_行)

            row.Top = m行追加位置
            If cnt1 > 0 Then
                row.Top -= 1
            End If
            m行追加位置 = row.Top + row.Height
            cnt += 1
        Next
    End Sub
    ''' <summary>
    ''' Uses TransTextbox copies of the direct Label children to measure text lines, and list(0)
    ''' carries the resulting height, with a floor of 2 lines.
    ''' </summary>
    Private Sub GetMaxBox()

        '最大入力行を探す
        Dim list As New List(Of TransTextbox)
        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                Dim ctrT As New TransTextbox
                ctrT.Size = CType(ctr, Label).Size
                ctrT.Font = CType(ctr, Label).Font
                ctrT._MyText = CType(ctr, Label).Text
                ctrT.TextBox1.Padding = CType(ctr, Label).Padding
                list.Add(ctrT)
            End If
        Next

        Dim Max入力行数 As Integer = 0
        For Each ctr In list
            'グループ
            If ctr.入力行数 > Max入力行数 Then
                Max入力行数 = ctr.入力行数
            End If
        Next
        If Max入力行数 < 2 Then Max入力行数 = 2
        list(0).グループ最大行数 = Max入力行数
        list(0).ChangeHeight()
        Dim 行の高さ計 As Integer = 0
        For Each ctr In 画面_Pnl追加行.Controls
            If TypeOf ctr Is My施設計画書_モニタリング_評価_行 Then
                行の高さ計 += CType(ctr, My施設計画書_モニタリング_評価_行).Height

            End If
        Next
        ' The block takes the larger of the measured goal height and the total row height.
        If 行の高さ計 >= list(0).Height Then
            list(0).Height = 行の高さ計
        Else
            画面_Pnl追加行.Height = 行の高さ計
        End If

        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                CType(ctr, Label).Height = list(0).Height
            End If
        Next
        Me.Height = list(0).Height
        画面_Pnl追加行.Height = list(0).Height
    End Sub

    Private Sub PadSpace()
        Dim 行の高さ計 As Integer = 0
        For i As Integer = 0 To 画面_Pnl追加行.Controls.Count - 1
            行の高さ計 += 画面_Pnl追加行.Controls(i).Height
        Next

        ' Example: block height 200, rows of 60 and 70. Each row gets 35, and 端数 is 200 − 70 − 130
        ' = 0. Each row but the last also gets 1 pixel to make up for Set行位置's overlap, so 96 +
        ' 105 − 1 = 200.
        Dim 一行の足し分 As Integer = CType(Math.Floor((Me.Height - 行の高さ計) / 画面_Pnl追加行.Controls.Count), Integer)

        Dim 端数 As Integer = Me.Height - (一行の足し分 * 画面_Pnl追加行.Controls.Count) - 行の高さ計
        For i As Integer = 0 To 画面_Pnl追加行.Controls.Count - 1
            画面_Pnl追加行.Controls(i).Height += 一行の足し分
            If i = 画面_Pnl追加行.Controls.Count - 1 Then
                画面_Pnl追加行.Controls(i).Height += 端数
            Else
                画面_Pnl追加行.Controls(i).Height += 1
            End If
            ' Stretches every child of the row to the row's new height.
            For Each c As Control In 画面_Pnl追加行.Controls(i).Controls
                c.Height = 画面_Pnl追加行.Controls(i).Height

            Next

        Next
        Set行位置()

    End Sub


End Class

Partial Public Class My施設計画書_モニタリング_評価_行
    Inherits My詳細行_基本
    ''' <summary>
    ''' The line count measured for this row, at least 5; it is exposed through get最大行数.
    ''' </summary>
    Private グループ最大行数 As Integer
    Public ReadOnly Property get最大行数 As Integer
        Get
            Return グループ最大行数
        End Get
    End Property
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mData = New cデータ_施設計画書_モニタリング評価
        ' Integer.MinValue marks a row whose data was not loaded; Data2Screen then gives it a
        ' white background.
        DirectCast(mData, cデータ_施設計画書_モニタリング評価).FK_計画書2 = Integer.MinValue
    End Sub
    Public Overrides Sub Data2Screen()
        Dim dt = CType(mData, cデータ_施設計画書_モニタリング評価)
        ' Shows the date in 和暦 on the first line and the evaluator's name on the second.
        Me.lbl評価日付.Text = fc.d日付関係.和暦YMD(dt.評価日付, False) & vbCrLf & mCashManager.Get職員情報(dt.評価者).氏名
        Me.lbl本人満足度.Text = dt.本人満足度
        Me.lbl家族満足度.Text = dt.家族満足度
        Me.lbl達成度.Text = dt.達成度
        Me.lbl所見.Text = fc.s文字関係.DecodeChar(dt.所見, True)
        Me.lbl継続.Text = dt.継続



        ' 実施記録 entries are shown in Honeydew, other loaded records in LemonChiffon, and the
        ' placeholder row in White.
        If dt.記録区分 = en.モニタリング記録区分.実施記録.ToString Then
            Me.BackColor = Color.Honeydew
        ElseIf dt.FK_計画書2 <> Integer.MinValue Then
            Me.BackColor = Color.LemonChiffon
        Else
            Me.BackColor = Color.White
        End If
        GetMaxBox()
    End Sub
    Private Sub GetMaxBox()

        '最大入力行を探す
        Dim list As New List(Of TransTextbox)
        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                Dim ctrT As New TransTextbox
                ctrT.Size = CType(ctr, Label).Size
                ctrT.Font = CType(ctr, Label).Font
                ctrT._MyText = CType(ctr, Label).Text
                ctrT.TextBox1.Padding = CType(ctr, Label).Padding
                list.Add(ctrT)
            End If
        Next
        Dim Max入力行数 As Integer = 0
        For Each ctr As TransTextbox In list
            If Not TypeOf ctr Is TransTextbox Then
            Else
                'グループ
                If ctr.入力行数 > Max入力行数 Then
                    Max入力行数 = ctr.入力行数
                End If
            End If

        Next
        ' Rows are never shorter than 5 lines, even when every label is short.
        If Max入力行数 < 5 Then Max入力行数 = 5
        グループ最大行数 = Max入力行数
        list(0).グループ最大行数 = Max入力行数
        list(0).ChangeHeight()
        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                CType(ctr, Label).Height = list(0).Height
            End If
        Next

        Me.Height = list(0).Height
    End Sub

End Class
