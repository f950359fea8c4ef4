' A container that stacks MyGyo_R4_同居家族 rows vertically and converts between them and
' cデータ_R4_1インテーク_同居家族 records. _Data2Screen rebuilds every row from a list, Add appends an empty
' row, and _Screen2Data reads the rows back in Controls order. Row events are wired to
' CtlsTextChanged and CtlsSizeChanged, which re-stack rows via setTop and re-raise the panel's own
' TextChanged and SizeChanged. _MyCtls is rebuilt from Controls on each layout pass.
Imports System.Windows.Forms


Public Class MyPanel_R4_同居家族
    Private mParenetGroupBox As System.Windows.Forms.GroupBox
    Private mParenetPanel As System.Windows.Forms.Panel

    Public Property _ParenetGroupBox As GroupBox
        Get
            Return mParenetGroupBox
        End Get
        Set(value As GroupBox)
            mParenetGroupBox = value
        End Set
    End Property
    Public Property _ParenetPanel As Panel
        Get
            Return mParenetPanel
        End Get
        Set(value As Panel)
            mParenetPanel = value
        End Set
    End Property

    Public Event SizeChanged(sender As Object, e As EventArgs)
    Public Event TextChanged(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Snapshot of the rows in Controls order, replaced by _Data2Screen, Add and setTop; it is not
    ''' refreshed when a row disposes itself until setTop runs.
    ''' </summary>
    Public _MyCtls As List(Of MyGyo_R4_同居家族)
    Public Function _Screen2Data(Key As String) As List(Of cデータ_R4_1インテーク_同居家族)
        Dim DataList As New List(Of cデータ_R4_1インテーク_同居家族)

        Dim pForm As Form = クライアントForm
        Dim i As Integer
        Dim row As cデータ_R4_1インテーク_同居家族
        Dim row_gyo As MyGyo_R4_同居家族
        Dim gyoNo As Integer = 1

        For i = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(i) Is MyGyo_R4_同居家族 Then
                row_gyo = Me.Controls(i)
                row = New cデータ_R4_1インテーク_同居家族
                row.更新キー = row_gyo.更新キー
                ' gyoNo counts only row controls, so the sort numbers are 1, 2, 3… with no gaps
                ' even if other controls sit between rows.
                row.ソート番号 = gyoNo
                row.氏名 = row_gyo.txt氏名.Text
                row.年齢 = row_gyo.txt年齢.Text
                row.続柄 = row_gyo.hist続柄._Myデータ取得または設定
                row.FK_作成ID = Key

                DataList.Add(row)
                gyoNo += 1
            End If
        Next
        pForm = Nothing
        Return DataList
    End Function
    Public Sub _Data2Screen(DataList As List(Of cデータ_R4_1インテーク_同居家族))
        _MyCtls = New List(Of MyGyo_R4_同居家族)
        Dim top As Integer
        Me.AutoSize = True
        ' Walks backwards because disposing a child removes it from Controls, which would shift
        ' the indices of a forward loop.
        For j As Integer = Me.Controls.Count - 1 To 0 Step -1
            Dim old As Control = Me.Controls(j)
            If TypeOf old Is MyGyo_R4_同居家族 Then
                Dim old_gyo As MyGyo_R4_同居家族 = DirectCast(old, MyGyo_R4_同居家族)
                RemoveHandler old_gyo.TextChanged, AddressOf CtlsTextChanged
                RemoveHandler old_gyo.SizeChanged, AddressOf CtlsSizeChanged
                ' _MyDelete goes to the same handler as SizeChanged, so deleting a row re-stacks
                ' the remaining rows.
                RemoveHandler old_gyo._MyDelete, AddressOf CtlsSizeChanged
            End If
            old.Dispose()
        Next
        Me.Controls.Clear()


        Dim row_gyo As MyGyo_R4_同居家族

        top = 0
        For Each row In DataList
            row_gyo = New MyGyo_R4_同居家族
            AddHandler row_gyo.TextChanged, AddressOf CtlsTextChanged
            AddHandler row_gyo.SizeChanged, AddressOf CtlsSizeChanged
            AddHandler row_gyo._MyDelete, AddressOf CtlsSizeChanged
            ' Rows are stacked by accumulated height; with rows 25 high, tops are 0, 25, 50.
            row_gyo.Top = top
            row_gyo.Left = 0
            row_gyo.更新キー = row.更新キー
            row_gyo.txt氏名.Text = row.氏名
            row_gyo.txt年齢.Text = row.年齢
            row_gyo.hist続柄._Myデータ取得または設定 = row.続柄
            ' Loads hist続柄's list for its own item name after its value is set, per row.
            row_gyo.hist続柄._Myデータ読込み(row_gyo.hist続柄._Myヒストリ項目名)
            Me.Controls.Add(row_gyo)
            _MyCtls.Add(row_gyo)
            top += row_gyo.Height
        Next

        ' Raised once after all rows exist, so listeners see the finished list rather than one
        ' event per row.
        RaiseEvent TextChanged(Me, EventArgs.Empty)
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Appends an empty row below the existing ones; existing rows are re-stacked from 0 first, so
    ''' with heights 30 and 30 the new row gets top 60.
    ''' </summary>
    Public Sub Add(sender As System.Object, e As System.EventArgs)
        Dim row_gyo As New MyGyo_R4_同居家族
        AddHandler row_gyo.TextChanged, AddressOf CtlsTextChanged
        AddHandler row_gyo.SizeChanged, AddressOf CtlsSizeChanged
        AddHandler row_gyo._MyDelete, AddressOf CtlsSizeChanged


        _MyCtls = New List(Of MyGyo_R4_同居家族)

        Dim top As Integer = 0
        Dim i As Integer
        Dim row As MyGyo_R4_同居家族

        For i = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(i) Is MyGyo_R4_同居家族 Then
                row = Me.Controls(i)
                _MyCtls.Add(row)

                row.Top = top    '位置を決めて 
                top = top + row.Height
            End If
        Next
        row_gyo.Top = top    '位置を決めて 
        _MyCtls.Add(row_gyo)

        Me.Controls.Add(row_gyo)
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
        RaiseEvent TextChanged(Me, EventArgs.Empty)
    End Sub


    ''' <summary>
    ''' By the time _MyDelete arrives the row has already disposed itself and left Controls, so
    ''' setTop closes the gap it left.
    ''' </summary>
    Public Sub CtlsSizeChanged(sender As Object, e As EventArgs)

        Call setTop()

        RaiseEvent SizeChanged(sender, e)
    End Sub
    Public Sub CtlsTextChanged(sender As Object, e As EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Sub setTop()
        Me.Top = 0
        Dim top As Integer
        Dim i As Integer
        Dim row As MyGyo_R4_同居家族


        _MyCtls = New List(Of MyGyo_R4_同居家族)

        top = 0
        ' Height is forced to 0 only when no controls remain; otherwise the height is left as it
        ' is.
        If Me.Controls.Count = 0 Then
            Me.Height = 0
        End If
        For i = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(i) Is MyGyo_R4_同居家族 Then
                row = Me.Controls(i)
                _MyCtls.Add(row)

                row.Top = top    '位置を決めて 
                top = top + row.Height
            End If
        Next
    End Sub


    Public Sub New()
        '
        ' Windows フォーム デザイナで必要です。
        '
        InitializeComponent()

    End Sub

End Class
