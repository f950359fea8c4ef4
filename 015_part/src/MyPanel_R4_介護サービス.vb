' A panel stacks rows vertically under _ParenetPanel inside _ParenetGroupBox and moves data
' between rows and cデータ_R4_介護サービス lists. _Data2Screen rebuilds all rows from a list, and
' _Screen2Data reads them back in Controls order. Add appends an empty row, and setTop restacks
' rows after a resize or delete. Each layout pass rebuilds _MyCtls from Controls and resizes the
' group box, so both parent properties must be set before these calls. Row events are relayed
' upward as this panel's own SizeChanged and TextChanged.
Imports FCLib

Public Class MyPanel_R4_介護サービス

    Public Property _ParenetGroupBox As GroupBox

    Public Property _ParenetPanel As Panel

    Public _MyCtls As List(Of MyGyo_R4_介護サービス)

    Public Event SizeChanged(sender As Object, e As System.EventArgs)
    Public Event TextChanged(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' Rows are numbered from 1 in Controls order and other controls use no number, so three rows
    ''' get ソート番号 1, 2 and 3. Key is stamped on every row as FK_作成ID.
    ''' </summary>
    Public Function _Screen2Data(ByVal Key As String) As List(Of cデータ_R4_介護サービス)
        Dim retList As New List(Of cデータ_R4_介護サービス)
        Dim Form As Form = Run.クライアントForm
        Dim ソート番号 As Integer = 1
        For Ix As Integer = 0 To Me.Controls.Count - 1
            Dim mygyo As MyGyo_R4_介護サービス
            If TypeOf Me.Controls.Item(Ix) Is MyGyo_R4_介護サービス Then
                mygyo = Me.Controls.Item(Ix)
                Dim Data As New cデータ_R4_介護サービス()
                Data.更新キー = mygyo.更新キー
                Data.ソート番号 = ソート番号
                Data.サービス種別 = mygyo.histサービス種別._Myデータ取得または設定
                Data.サービス事業者 = mygyo.histサービス事業者._Myデータ取得または設定
                Data.利用期間 = mygyo.txt利用期間.Text
                Data.備考 = mygyo.txt備考.Text
                Data.FK_作成ID = Key
                retList.Add(Data)
                ソート番号 += 1
            End If
        Next
        Form = Nothing

        Return retList
    End Function

    Public Sub _Data2Screen(ByVal DataList As List(Of cデータ_R4_介護サービス))
        _MyCtls = New List(Of MyGyo_R4_介護サービス)
        Me.AutoSize = True
        ' The controls are copied to an array before Clear so the old rows can still be disposed
        ' afterwards; controls that are not rows are removed but not disposed.
        Dim oldCtls(Me.Controls.Count - 1) As Control
        Me.Controls.CopyTo(oldCtls, 0)
        Me.Controls.Clear()
        For Each oldCtl As Control In oldCtls
            If TypeOf oldCtl Is MyGyo_R4_介護サービス Then
                oldCtl.Dispose()
            End If
        Next
        ' The panel is placed directly below _ParenetPanel, so both parent properties must be set
        ' beforehand.
        Me.Top = _ParenetPanel.Top + _ParenetPanel.Height
        Me.Left = _ParenetPanel.Left
        Me._ParenetGroupBox.Controls.Add(Me)
        Dim mygyo As MyGyo_R4_介護サービス
        Dim t As Integer = 0
        Dim ix As Integer = 0
        For Each Data As cデータ_R4_介護サービス In DataList
            mygyo = New MyGyo_R4_介護サービス()
            AddHandler mygyo.TextChanged, AddressOf CtlsTextChanged
            AddHandler mygyo.SizeChanged, AddressOf CtlsSizeChanged
            ' Deleting a row is routed to the same relayout as a resize, closing the gap it
            ' leaves.
            AddHandler mygyo._MyDelete, AddressOf CtlsSizeChanged
            mygyo.Top = t
            mygyo.Left = 0
            mygyo.更新キー = Data.更新キー
            mygyo.histサービス種別._Myデータ取得または設定 = Data.サービス種別
            mygyo.histサービス事業者._Myデータ取得または設定 = Data.サービス事業者
            mygyo.txt利用期間.Text = Data.利用期間
            mygyo.txt備考.Text = Data.備考
            mygyo.histサービス種別._Myデータ読込み(mygyo.histサービス種別._Myヒストリ項目名)
            mygyo.histサービス事業者._Myデータ読込み(mygyo.histサービス事業者._Myヒストリ項目名)

            Me.Controls.Add(mygyo)
            _MyCtls.Add(mygyo)

            ' t is the running total of row heights, e.g. rows of 30 and 50 get tops 0 and 30, and
            ' t ends at 80.
            t = t + mygyo.Height

        Next
        ' The group box height is the bottom of _ParenetPanel plus all rows plus a 10 margin, e.g.
        ' 10 + 40 + 80 + 10 = 140.
        _ParenetGroupBox.Height = _ParenetPanel.Top + _ParenetPanel.Height + t + 10

        ' The events are raised once, after every row exists, so listeners see the finished list.
        RaiseEvent TextChanged(Me, System.EventArgs.Empty)

        RaiseEvent SizeChanged(Me, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The event-handler signature lets this be wired directly to a click event.
    ''' </summary>
    Public Sub Add(sender As Object, e As EventArgs)
        Dim mygyo As New MyGyo_R4_介護サービス()
        AddHandler mygyo.TextChanged, AddressOf CtlsTextChanged
        AddHandler mygyo.SizeChanged, AddressOf CtlsSizeChanged
        AddHandler mygyo._MyDelete, AddressOf CtlsSizeChanged

        _MyCtls = New List(Of MyGyo_R4_介護サービス)
        Dim Top As Integer = 0
        Dim ctl As MyGyo_R4_介護サービス

        ' Existing rows are restacked first, so the new row goes at the current bottom.
        For Ix As Integer = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls.Item(Ix) Is MyGyo_R4_介護サービス Then
                ctl = Me.Controls.Item(Ix)
                _MyCtls.Add(ctl)
                ctl.Top = Top
                Top = Top + ctl.Height

            End If

        Next
        mygyo.Top = Top
        _MyCtls.Add(mygyo)
        Me.Controls.Add(mygyo)
        ' Unlike setTop, this uses the panel's own Height rather than the summed row heights.
        _ParenetGroupBox.Height = _ParenetPanel.Top + _ParenetPanel.Height + Me.Height + 10

        RaiseEvent SizeChanged(Me, System.EventArgs.Empty)
        RaiseEvent TextChanged(Me, System.EventArgs.Empty)


    End Sub

    ''' <summary>
    ''' This handles both row resizes and row deletions; the original sender is passed through.
    ''' </summary>
    Public Sub CtlsSizeChanged(sender As Object, e As EventArgs)

        setTop()
        RaiseEvent SizeChanged(sender, e)
    End Sub
    Public Sub CtlsTextChanged(sender As Object, e As EventArgs)

        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Sub setTop()
        Me.Top = _ParenetPanel.Top + _ParenetPanel.Height
        _MyCtls = New List(Of MyGyo_R4_介護サービス)
        Dim Top As Integer = 0
        ' With no rows left, the panel collapses to height 0 and the group box shrinks to the
        ' panel bottom plus 10.
        If Me.Controls.Count = 0 Then
            Me.Height = 0
        End If

        Dim ctl As MyGyo_R4_介護サービス
        For Ix As Integer = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls.Item(Ix) Is MyGyo_R4_介護サービス Then
                ctl = Me.Controls.Item(Ix)
                _MyCtls.Add(ctl)
                ctl.Top = Top
                Top = Top + ctl.Height

            End If
        Next
        ' Same sizing rule as _Data2Screen, using the freshly summed row heights.
        _ParenetGroupBox.Height = _ParenetPanel.Top + _ParenetPanel.Height + Top + 10

    End Sub

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
