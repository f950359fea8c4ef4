''' <summary>
''' Panel that lays out attendee rows in two columns and converts between them and
''' cデータ_R4_4_判定会議_出席者 records. _Data2Screen rebuilds all rows from data, and Add appends one empty
''' row. Both of these, and the reflow after a row changes size or deletes itself, place rows
''' left/right by even/odd index and move down one row height after each odd index. Row events are
''' re-raised as the panel's own SizeChanged and TextChanged. _MyCtls is rebuilt on each pass to
''' mirror the rows in Controls order.
''' </summary>
Public Class MyPanel_R4_判定会議_出席者
    Public Event SizeChanged(sender As Object, e As EventArgs)
    Public Event TextChanged(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Rebuilt from scratch by _Data2Screen, Add and setTop, so it reflects the rows as of the last
    ''' layout pass.
    ''' </summary>
    Public _MyCtls As List(Of MyGyo_R4_判定会議_出席者)

    ''' <summary>
    ''' ソート番号 is assigned 1, 2, 3… in Controls order, counting only attendee rows. Every record gets
    ''' the same FK_作成ID from Key, and an empty panel yields an empty list.
    ''' </summary>
    Public Function _Screen2Data(Key As String) As List(Of cデータ_R4_4_判定会議_出席者)
        Dim ret As List(Of cデータ_R4_4_判定会議_出席者) = New List(Of cデータ_R4_4_判定会議_出席者)
        Dim Form As Form = Run.クライアントForm
        Dim cnt As Integer = 1
        For idx = 0 To Me.Controls.Count - 1
            If TypeOf (Me.Controls(idx)) Is MyGyo_R4_判定会議_出席者 Then
                Dim ctls As MyGyo_R4_判定会議_出席者 = CType(Me.Controls(idx), MyGyo_R4_判定会議_出席者)
                Dim data As cデータ_R4_4_判定会議_出席者 = New cデータ_R4_4_判定会議_出席者
                data.更新キー = ctls.更新キー
                data.ソート番号 = cnt
                data.出席者ID = m改善報告.cmbScreen2Data(ctls.ComboBox2)
                data.FK_作成ID = Key
                ret.Add(data)
                cnt += 1
            End If
        Next

        Form = Nothing
        Return ret
    End Function

    Public Sub _Data2Screen(DataList As List(Of cデータ_R4_4_判定会議_出席者))
        '20211029 追記
        _MyCtls = New List(Of MyGyo_R4_判定会議_出席者)

        Me.AutoSize = True
        ' The controls are copied out first because Clear only detaches them; the row controls are
        ' then disposed explicitly, while any other controls are removed without being disposed.
        Dim oldCtls(Me.Controls.Count - 1) As Control
        Me.Controls.CopyTo(oldCtls, 0)
        Me.Controls.Clear()
        For Each oldCtl As Control In oldCtls
            If TypeOf oldCtl Is MyGyo_R4_判定会議_出席者 Then oldCtl.Dispose()
        Next
        Dim index As Integer
        Dim topIdx As Integer = 0
        index = 0
        For idx = 0 To DataList.Count - 1
            Dim d As cデータ_R4_4_判定会議_出席者 = DataList(idx)
            Dim ctls As New MyGyo_R4_判定会議_出席者
            AddHandler ctls.TextChanged, AddressOf Me.CtlsTextChanged
            AddHandler ctls.SizeChanged, AddressOf Me.CtlsSizeChanged
            ' A deleted row disposes itself, which removes it from Controls; routing _MyDelete to
            ' CtlsSizeChanged then reflows the remaining rows.
            AddHandler ctls._MyDelete, AddressOf Me.CtlsSizeChanged
            ctls.Top = topIdx
            ' Example: rows 0 and 1 share Top 0 at Left 0 and Left Width; row 2 starts the next
            ' line at Top Height.
            If (idx Mod 2 = 0) Then
                ctls.Left = 0
            Else
                ctls.Left = ctls.Width
            End If
            ctls.更新キー = d.更新キー
            ' Only the row holding the logged-in user keeps MyDisable False.
            If d.出席者ID <> FCLib.PropRes.LoginUserId Then
                ctls.MyDisable = True
            End If
            m改善報告.cmbData2Screen(ctls.ComboBox2, d.出席者ID)

            Me.Controls.Add(ctls)
            _MyCtls.Add(ctls)
            If (idx Mod 2 = 1) Then topIdx += ctls.Height
            System.Diagnostics.Debug.Print(String.Format("No:{0},Top:{1},Left:{2},Height:{3}", idx, ctls.Top, ctls.Left, ctls.Height))
        Next
        ' Raised once after all rows are added, rather than per row.
        RaiseEvent TextChanged(Me, EventArgs.Empty)
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Existing rows are re-laid out before the new row is placed, so its position follows from
    ''' their count. Example: with 3 rows, topIdx ends at one row height and the count is odd, so
    ''' the new row goes right of row 2 at Top Height.
    ''' </summary>
    Public Sub Add(sender As Object, e As EventArgs)
        Dim c追加 As New MyGyo_R4_判定会議_出席者
        AddHandler c追加.TextChanged, AddressOf Me.CtlsTextChanged
        AddHandler c追加.SizeChanged, AddressOf Me.CtlsSizeChanged
        AddHandler c追加._MyDelete, AddressOf Me.CtlsSizeChanged
        '_MyCtlsリストは.Add時に常に一番後ろに追加される。
        _MyCtls = New List(Of MyGyo_R4_判定会議_出席者)

        Dim topIdx As Integer = 0
        For idx = 0 To Me.Controls.Count - 1
            If TypeOf (Me.Controls(idx)) Is MyGyo_R4_判定会議_出席者 Then
                Dim prev As MyGyo_R4_判定会議_出席者 = CType(Me.Controls(idx), MyGyo_R4_判定会議_出席者)
                _MyCtls.Add(prev)
                prev.Top = topIdx
                If (idx Mod 2 = 0) Then
                    prev.Left = 0
                Else
                    prev.Left = prev.Width
                    topIdx += prev.Height
                End If
            End If
        Next
        c追加.Top = topIdx
        If _MyCtls.Count Mod 2 = 0 Then
            c追加.Left = 0
        Else
            c追加.Left = c追加.Width
        End If

        _MyCtls.Add(c追加)

        Me.Controls.Add(c追加)

        RaiseEvent SizeChanged(Me, EventArgs.Empty)
        RaiseEvent TextChanged(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Runs for both row resizes and row deletions, so positions are recomputed before the outer
    ''' form is told the size changed.
    ''' </summary>
    Public Sub CtlsSizeChanged(sender As Object, e As EventArgs)
        setTop()
        RaiseEvent SizeChanged(sender, e)
    End Sub
    Public Sub CtlsTextChanged(sender As Object, e As EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Sub setTop()
        '位置調整
        _MyCtls = New List(Of MyGyo_R4_判定会議_出席者)
        Dim topIdx As Integer = 0
        ' With no controls left, the height is set to 0 so the empty panel collapses.
        If Me.Controls.Count = 0 Then
            Me.Height = 0
        End If
        For idx = 0 To Me.Controls.Count - 1
            If TypeOf (Me.Controls(idx)) Is MyGyo_R4_判定会議_出席者 Then
                Dim prev As MyGyo_R4_判定会議_出席者 = CType(Me.Controls(idx), MyGyo_R4_判定会議_出席者)
                _MyCtls.Add(prev)
                prev.Top = topIdx
                If (idx Mod 2 = 0) Then
                    prev.Left = 0
                Else
                    prev.Left = prev.Width
                    topIdx += prev.Height
                End If
            End If
        Next
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
