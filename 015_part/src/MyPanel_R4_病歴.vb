''' <summary>
''' Keeps a vertical stack of history rows directly under a parent panel inside a parent group box,
''' and converts between those rows and a list of data records. _Data2Screen rebuilds the rows from
''' data, Add appends an empty row, and setTop re-stacks the rows after a resize or delete; each of
''' these resizes the group box to fit. The parent group box and parent panel properties must be set
''' before any of those three runs, because all of them read both. Row events are passed outward as
''' this panel's own SizeChanged and TextChanged.
''' </summary>
Public Class MyPanel_R4_病歴
    Private mParenetGroupBox As GroupBox
    Private mParenetPanel As Panel

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Property _ParenetGroupBox() As GroupBox
        Get
            Return mParenetGroupBox
        End Get
        Set(ByVal value As GroupBox)
            mParenetGroupBox = value
        End Set
    End Property
    Public Property _ParenetPanel() As Panel
        Get
            Return mParenetPanel
        End Get
        Set(ByVal value As Panel)
            mParenetPanel = value
        End Set
    End Property

    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Rebuilt from Controls by _Data2Screen, Add and setTop, so it follows the current row order.
    ''' </summary>
    Public _MyCtls As List(Of MyGyo_R4_病歴)

    '画面 ->データ
    Public Function _Screen2Data(ByVal Key As String, ByVal iKubun As String) As List(Of cデータ_R4_病歴)
        Dim retData As New List(Of cデータ_R4_病歴)

        Dim frmForm As Form = Run.クライアントForm

        Dim i As Integer
        Dim data As cデータ_R4_病歴
        Dim ctl As MyGyo_R4_病歴
        ' Sort numbers start at 1 and follow Controls order, so the first row gets 1 and the
        ' second gets 2; non-row controls are skipped and use no number.
        i = 1
        For cnt As Integer = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(cnt) Is MyGyo_R4_病歴 Then
                ctl = DirectCast(Me.Controls(cnt), MyGyo_R4_病歴)
                data = New cデータ_R4_病歴
                data.更新キー = ctl.更新キー
                data.ソート番号 = i
                data.発症日時 = ctl.txt発症時日時.Text
                data.病名 = ctl.hist病名._Myデータ取得または設定
                data.治療状況 = ctl.txt治療状況.Text
                data.医療機関 = ctl.hist医療機関._Myデータ取得または設定
                data.区分 = iKubun
                data.FK_作成ID = Key
                retData.Add(data)
                i = i + 1
            End If
        Next
        frmForm = Nothing
        Return retData
    End Function
    'データ -> 画面
    Public Sub _Data2Screen(ByVal DataList As List(Of cデータ_R4_病歴))
        Dim cmp As MyGyo_R4_病歴
        Dim Data As cデータ_R4_病歴

        Me._MyCtls = New List(Of MyGyo_R4_病歴)
        Me.AutoSize = True
        ' Disposing a child removes it from Controls, so the controls are copied into an array and
        ' cleared first instead of being disposed while the live collection is walked.
        Dim oldCtls(Me.Controls.Count - 1) As Control
        Me.Controls.CopyTo(oldCtls, 0)
        Me.Controls.Clear()
        For Each oldCtl As Control In oldCtls
            oldCtl.Dispose()
        Next
        ' Places this panel directly below the parent panel; for example, a panel at Top 10 with
        ' Height 30 puts this at 40.
        Me.Top = mParenetPanel.Top + mParenetPanel.Height
        Me.Left = mParenetPanel.Left
        mParenetGroupBox.Controls.Add(Me)

        Dim y As Integer = 0
        Dim idx As Integer = 0
        For Each Data In DataList
            cmp = New MyGyo_R4_病歴
            AddHandler cmp.TextChanged, AddressOf CtlsTextChanged
            AddHandler cmp.SizeChanged, AddressOf CtlsSizeChanged
            ' A delete goes to the size handler so that the remaining rows close the gap.
            AddHandler cmp._MyDelete, AddressOf CtlsSizeChanged
            cmp.Top = y
            cmp.Left = 0
            cmp.更新キー = Data.更新キー
            cmp.txt発症時日時.Text = Data.発症日時
            cmp.hist病名._Myデータ取得または設定 = Data.病名
            cmp.txt治療状況.Text = Data.治療状況
            cmp.hist医療機関._Myデータ取得または設定 = Data.医療機関

            cmp.hist病名._Myデータ読込み(cmp.hist病名._Myヒストリ項目名)
            cmp.hist医療機関._Myデータ読込み(cmp.hist医療機関._Myヒストリ項目名)
            Me.Controls.Add(cmp)
            _MyCtls.Add(cmp)

            ' Each row starts where the previous one ends, so after the loop y is the total height
            ' of the stack.
            y = y + cmp.Height
        Next

        ' The group box reaches the panel's bottom plus all rows plus a margin of 10; for example,
        ' 40 + 120 + 10 = 170.
        mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + y + 10

        RaiseEvent TextChanged(Me, System.EventArgs.Empty)
        RaiseEvent SizeChanged(Me, System.EventArgs.Empty)

    End Sub
    Public Sub Add(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ctl As New MyGyo_R4_病歴
        AddHandler ctl.TextChanged, AddressOf CtlsTextChanged
        AddHandler ctl.SizeChanged, AddressOf CtlsSizeChanged
        AddHandler ctl._MyDelete, AddressOf CtlsSizeChanged

        _MyCtls = New List(Of MyGyo_R4_病歴)
        Dim ytop As Integer = 0

        ' Existing rows are re-stacked from 0 first, so the new row lands right after the last
        ' one.
        For i As Integer = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(i) Is MyGyo_R4_病歴 Then
                Dim aCtl As MyGyo_R4_病歴 = DirectCast(Me.Controls(i), MyGyo_R4_病歴)
                _MyCtls.Add(aCtl)
                aCtl.Top = ytop
                ytop = ytop + aCtl.Height
            End If

        Next
        ctl.Top = ytop
        _MyCtls.Add(ctl)
        Me.Controls.Add(ctl)
        ' This uses the panel's own Height, whereas the other methods use the summed row heights.
        mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + Me.Height + 10

        RaiseEvent SizeChanged(Me, System.EventArgs.Empty)
        RaiseEvent TextChanged(Me, System.EventArgs.Empty)
    End Sub
    Public Sub CtlsSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        setTop()
        RaiseEvent SizeChanged(sender, e)
    End Sub
    Public Sub CtlsTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Sub setTop()
        Dim ytop As Integer

        Me.Top = mParenetPanel.Top + mParenetPanel.Height
        _MyCtls = New List(Of MyGyo_R4_病歴)
        ytop = 0
        ' When no rows are left, the panel collapses to zero height.
        If Me.Controls.Count = 0 Then Me.Height = 0
        For i As Integer = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(i) Is MyGyo_R4_病歴 Then
                Dim aCtl As MyGyo_R4_病歴 = DirectCast(Me.Controls(i), MyGyo_R4_病歴)
                _MyCtls.Add(aCtl)
                aCtl.Top = ytop
                ytop = ytop + aCtl.Height
            End If

        Next
        mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + ytop + 10
    End Sub

End Class
