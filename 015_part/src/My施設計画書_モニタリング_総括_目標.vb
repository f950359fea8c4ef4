' Shows the monitoring evaluations for one plan row as a stack of row controls beside the
' long-term and short-term goal labels, and returns their summary details for saving or printing.
' Data2Screen loads the evaluations for the row's keys and builds one row control per evaluation,
' each with its own summary detail. It then calls disp行, which sorts the rows by evaluation date,
' fills the panel and sizes everything through GetMaxBox and PadSpace. get件数, disp行 and the get総括
' methods read list評価, so Data2Screen must run first.
Imports FCLib

Public Class My施設計画書_モニタリング_総括_目標
    Inherits My詳細行_基本
    ''' <summary>
    ''' Re-raises the CheckedChanged event of any row's print checkbox, so the owner needs only one
    ''' subscription.
    ''' </summary>
    Public Shadows Event EventCheckBoxCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Its Checked state chooses descending date order each time disp行 sorts.
    ''' </summary>
    Private rb降順 As RadioButton
    Private mFK_モニタリング総括_メイン As Integer
    ''' <summary>
    ''' Holds one row per loaded evaluation. It stays Nothing until Data2Screen runs, and it never
    ''' holds the placeholder row.
    ''' </summary>
    Private list評価 As List(Of My施設計画書_モニタリング_総括_行)

    Public Sub New(ByRef rbButon As RadioButton, ByVal _FK_モニタリング総括_メイン As Integer)


        InitializeComponent()
        mData = New cデータ_施設計画書_計画書2_行
        rb降順 = rbButon
        mFK_モニタリング総括_メイン = _FK_モニタリング総括_メイン

    End Sub
    Public ReadOnly Property get件数() As Integer
        Get
            ' Throws if called before Data2Screen has created the list.
            Return (list評価.Count)
        End Get
    End Property
    Public Overrides Sub Data2Screen()


        m行追加位置 = 0
        With CType(mData, cデータ_施設計画書_計画書2_行)
            lbl長期目標.Text = fc.s文字関係.DecodeChar(.長期目標, True)
            lbl短期目標.Text = fc.s文字関係.DecodeChar(.短期目標, True)

            list評価 = New List(Of My施設計画書_モニタリング_総括_行)
            ' Loads every evaluation whose plan-base key and 計画書2 key match this plan row.
            Dim l評価 As List(Of cデータ_施設計画書_モニタリング評価) = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング評価)("T_サービス計画_施設サービス計画_モニタリング評価", String.Format("[FK_計画_基準] = {0} AND [FK_計画書2] = '{1}' ", .FK_計画_基準, .PK_計画書2), "", "")
            Dim e As My施設計画書_モニタリング_総括_行
            Dim m As cデータ_施設計画書_モニタリング評価
            For Each d As cデータ_基本 In l評価
                m = CType(d, cデータ_施設計画書_モニタリング評価)
                e = New My施設計画書_モニタリング_総括_行(mFK_モニタリング総括_メイン)
                e.mData = d
                ' Loads the existing summary detail for this evaluation under this summary. When
                ' none exists, its FK_計画書2 stays at Integer.MinValue, which marks the detail as
                ' new.
                e.mData_総括_詳細.LoadData("", String.Format(" [FK_計画_基準] = {0} AND [FK_計画書2] = '{1}' AND [FK_モニタリング評価] = {2} AND [FK_モニタリング総括_メイン] = {3} ", _
                                                    m.FK_計画_基準, m.FK_計画書2, m.PK_モニタリング評価, mFK_モニタリング総括_メイン), "")
                ' A new detail for an evaluation-record entry starts out marked for printing.
                ' Other record types, and details already saved, keep their stored flag.
                If m.記録区分 = en.モニタリング記録区分.評価記録.ToString AndAlso e.mData_総括_詳細.FK_計画書2 = Integer.MinValue Then
                    e.mData_総括_詳細.印刷対象 = 1
                End If
                list評価.Add(e)
            Next
            disp行()

        End With
    End Sub
    Public Sub disp行()

        画面_Pnl追加行.Controls.Clear()
        If get件数() > 0 Then
            list評価.Sort(New compareモニタリング評価(rb降順.Checked))
            For Each 行 As My施設計画書_モニタリング_総括_行 In list評価
                行.Data2Screen()
                ' Removing the handler before adding it keeps one subscription per checkbox when
                ' disp行 runs again on the same rows.
                RemoveHandler 行.chk印刷対象.CheckedChanged, AddressOf pEventCheckBoxCheckedChanged
                AddHandler 行.chk印刷対象.CheckedChanged, AddressOf pEventCheckBoxCheckedChanged
                画面_Pnl追加行.Controls.Add(行)
            Next
        Else
            ' With no evaluations, one disabled placeholder row is shown. The panel then always
            ' has at least one control, which PadSpace divides by.
            Dim d As New My施設計画書_モニタリング_総括_行(mFK_モニタリング総括_メイン)
            d.Data2Screen()
            d.chk印刷対象.Enabled = False
            d.lbl評価日付.ForeColor = Color.Red
            d.lbl評価日付.Text = "モニタリング未登録"
            画面_Pnl追加行.Controls.Add(d)

        End If
        GetMaxBox()
        PadSpace()
    End Sub
    Public Sub pEventCheckBoxCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent EventCheckBoxCheckedChanged(sender, e)
    End Sub
    Private m行追加位置 As Integer = 0

    ''' <summary>
    ''' Stacks the rows from the top, moving each row after the first up by 1 pixel so that adjacent
    ''' borders overlap.
    ''' </summary>
    Private Sub Set行位置()
        m行追加位置 = 0
        Dim rCount As Integer = 1
        Dim cont As My施設計画書_モニタリング_総括_行
        For i = 0 To 画面_Pnl追加行.Controls.Count - 1
            cont = CType(画面_Pnl追加行.Controls(i), My施設計画書_モニタリング_総括_行)
            cont.Top = m行追加位置
            If i > 0 Then cont.Top -= 1
            m行追加位置 = cont.Top + cont.Height
            cont.adjustCheckBoxLoaction()
            rCount += 1
        Next
    End Sub
    Private Sub GetMaxBox()

        ' Copies each Label into a TransTextbox only to measure how many lines its text needs.
        ' This relies on at least one Label being a direct child of the control.
        Dim list As New List(Of TransTextbox)
        For Each cont In Me.Controls

            If TypeOf cont Is Label = False Then Continue For
            Dim T As New TransTextbox
            T.Size = New Size(CType(cont, Label).Size.Width + 3, CType(cont, Label).Size.Height)
            T.Font = CType(cont, Label).Font
            T._MyText = CType(cont, Label).Text
            T.TextBox1.Padding = CType(cont, Label).Padding
            list.Add(T)
        Next


        Dim Max行数 As Integer = 0
        For Each T In list
            If T.入力行数 > Max行数 Then Max行数 = T.入力行数

        Next
        ' Every goal cell is given a height of at least two lines.
        If Max行数 < 2 Then Max行数 = 2

        list(0).グループ最大行数 = Max行数
        list(0).ChangeHeight()

        Dim 画面_Pnl追加行_H As Integer = 0
        For Each cont In 画面_Pnl追加行.Controls
            If TypeOf cont Is My施設計画書_モニタリング_総括_行 Then
                画面_Pnl追加行_H += CType(cont, My施設計画書_モニタリング_総括_行).Height
            End If
        Next

        ' Whichever is taller, the measured label height or the total height of the rows, becomes
        ' the height of the labels, the panel and the control.
        If 画面_Pnl追加行_H >= list(0).Height Then
            list(0).Height = 画面_Pnl追加行_H
        Else
            画面_Pnl追加行.Height = 画面_Pnl追加行_H
        End If
        For Each cont In Me.Controls
            If TypeOf cont Is Label = False Then Continue For

            CType(cont, Label).Height = list(0).Height

        Next
        Me.Height = list(0).Height
        画面_Pnl追加行.Height = list(0).Height

    End Sub


    Private Sub PadSpace()
        Dim totalHeight As Integer = 0
        Dim rowCount As Integer = 0
        For i = 0 To 画面_Pnl追加行.Controls.Count - 1
            totalHeight += 画面_Pnl追加行.Controls(i).Height
        Next
        ' Spreads the spare height evenly over the rows. For example, with Me.Height 100, rows
        ' totalling 80 and 3 rows, rowCount is 6 and LastRow is 2. The first two rows each get 7
        ' (6 plus 1) and the last gets 8, giving 102. Set行位置 then overlaps the rows twice by 1
        ' pixel, so they span exactly 100.
        rowCount = Math.Floor((Me.Height - totalHeight) / 画面_Pnl追加行.Controls.Count)
        Dim LastRow As Integer = Me.Height - (rowCount * 画面_Pnl追加行.Controls.Count) - totalHeight
        For i = 0 To 画面_Pnl追加行.Controls.Count - 1
            画面_Pnl追加行.Controls(i).Height += rowCount
            If i = 画面_Pnl追加行.Controls.Count - 1 Then
                画面_Pnl追加行.Controls(i).Height += LastRow
            Else
                画面_Pnl追加行.Controls(i).Height += 1
            End If
            Dim cont As Control
            ' Each child control of a row is stretched to the row's new height.
            For Each cont In 画面_Pnl追加行.Controls(i).Controls
                cont.Height = 画面_Pnl追加行.Controls(i).Height
            Next
        Next

        Set行位置()
    End Sub


    ''' <summary>
    ''' Updates every loaded row from its screen state and returns all the details, for saving. The
    ''' list is empty when there are no evaluations.
    ''' </summary>
    Public Function get総括_詳細() As List(Of cデータ_施設計画書_モニタリング総括_02詳細)
        Dim rList As New List(Of cデータ_施設計画書_モニタリング総括_02詳細)
        Dim cont As My施設計画書_モニタリング_総括_行
        For Each cont In list評価
            setDataFromScreen(cont)
            rList.Add(cont.mData_総括_詳細)
        Next
        Return rList
    End Function
    ''' <summary>
    ''' Returns only the rows whose print checkbox is checked, each paired with its evaluation and
    ''' wrapped together with this plan row's data.
    ''' </summary>
    Public Function get総括_詳細_印刷() As cデータ_施設計画書_モニタリング総括_印刷用_2
        Dim rList As New List(Of cデータ_施設計画書_モニタリング総括_印刷用_詳細)

        Dim cont As My施設計画書_モニタリング_総括_行
        Dim Temp As cデータ_施設計画書_モニタリング総括_印刷用_詳細
        For Each cont In list評価
            If cont.chk印刷対象.Checked = False Then Continue For
            setDataFromScreen(cont)
            Temp = New cデータ_施設計画書_モニタリング総括_印刷用_詳細(cont.mData, cont.mData_総括_詳細)
            rList.Add(Temp)
        Next
        Dim R As New cデータ_施設計画書_モニタリング総括_印刷用_2(mData, rList)
        Return R
    End Function
    Public Sub setDataFromScreen(ByRef 行 As My施設計画書_モニタリング_総括_行)
        ' A new detail has no keys yet, so it takes them from the plan row, the evaluation and
        ' this summary. The print flag is copied from the checkbox every time.
        If 行.mData_総括_詳細.FK_計画書2 = Integer.MinValue Then

            行.mData_総括_詳細.FK_計画_基準 = CType(mData, cデータ_施設計画書_計画書2_行).FK_計画_基準
            行.mData_総括_詳細.FK_計画書2 = CType(mData, cデータ_施設計画書_計画書2_行).PK_計画書2

            行.mData_総括_詳細.FK_モニタリング評価 = CType(行.mData, cデータ_施設計画書_モニタリング評価).PK_モニタリング評価
            行.mData_総括_詳細.FK_モニタリング総括_メイン = mFK_モニタリング総括_メイン

        End If
        行.mData_総括_詳細.印刷対象 = IIf(行.chk印刷対象.Checked, 1, 0)

    End Sub
    Class compareモニタリング評価
        Implements System.Collections.Generic.IComparer(Of My施設計画書_モニタリング_総括_行)

        Private mIs降順 As Boolean
        Public Sub New(ByVal Is降順 As Boolean)
            mIs降順 = Is降順
        End Sub
        ''' <summary>
        ''' Compares by evaluation date only. Equal dates return 0, so their relative order after
        ''' List.Sort is not fixed.
        ''' </summary>
        Public Function Compare(ByVal x As My施設計画書_モニタリング_総括_行, ByVal y As My施設計画書_モニタリング_総括_行) As Integer Implements System.Collections.Generic.IComparer(Of My施設計画書_モニタリング_総括_行).Compare
            Dim d1 As Date = CType(x.mData, cデータ_施設計画書_モニタリング評価).評価日付
            Dim d2 As Date = CType(y.mData, cデータ_施設計画書_モニタリング評価).評価日付
            Dim ans As Integer = 0

            If mIs降順 Then
                If d1 > d2 Then
                    ans = -1
                ElseIf d1 < d2 Then
                    ans = 1
                End If
            Else
                If d1 < d2 Then
                    ans = -1
                ElseIf d1 > d2 Then
                    ans = 1
                End If
            End If
            Return ans
        End Function

    End Class
End Class
