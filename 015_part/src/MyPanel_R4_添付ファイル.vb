' Stacks attachment rows vertically in a panel placed directly below _ParenetPanel inside
' _ParenetGroupBox, and grows the group box to fit them. _Data2Screen rebuilds the rows from data,
' Add appends a blank row, and _Screen2Data reads them back in Controls order with fresh sort
' numbers and keys. Row deletions and resizes return through CtlsSizeChanged, which restacks via
' setTop, while text changes bubble up unchanged. Both parent properties must be set before
' _Data2Screen, Add or setTop run.
Partial Public Class MyPanel_R4_添付ファイル

	''' <summary>
	''' Group box that receives this panel and whose Height is recalculated after every layout
	''' change.
	''' </summary>
	Private mParenetGroupBox As GroupBox
    Public Property _ParenetGroupBox() As GroupBox
        Get
            Return mParenetGroupBox
        End Get
        Set(ByVal value As GroupBox)
            mParenetGroupBox = value
        End Set
    End Property
	''' <summary>
	''' Anchor control: this panel is placed at its bottom edge, and that edge plus the rows' height
	''' sets the group box height.
	''' </summary>
	Private mParenetPanel As Panel
    Public Property _ParenetPanel() As Panel
        Get
            Return mParenetPanel
        End Get
        Set(ByVal value As Panel)
            mParenetPanel = value
        End Set
    End Property
	Public Event SizeChanged(sender As Object, e As EventArgs)
	Public Event TextChanged(sender As Object, e As EventArgs)

	''' <summary>
	''' Rebuilt from scratch by _Data2Screen, Add and setTop, so it lists only the rows present at
	''' the latest of those calls.
	''' </summary>
	Public _MyCtls As List(Of MyGyo_R4_添付ファイル)

    Public Function _Screen2Data(Key As String) As List(Of cデータ_R4_添付ファイル)
        Dim result As New List(Of cデータ_R4_添付ファイル)
        Dim frm As Form = Run.クライアントForm
        Dim seq As Integer = 1
        ' Only row controls advance seq, so rows are numbered 1, 2, 3 in Controls order; with Key
        ' "K" the second row's key ends in "_K_2", and that key is also written back to the row.
        For cn As Integer = 0 To Controls.Count - 1
            If TypeOf Controls(cn) Is MyGyo_R4_添付ファイル Then
                Dim ctl As MyGyo_R4_添付ファイル = Controls(cn)
                Dim data As New cデータ_R4_添付ファイル
                data.更新キー = ctl.更新キー
                data.ソート番号 = seq
                data.添付ファイルKey = "R4インテーク添付ファイル_" & Selected利用者Key & "_" & Key & "_" & seq
                ctl.添付ファイルKey = data.添付ファイルKey

                data.書類名 = ctl.hist書類名._Myデータ取得または設定
                data.不要 = ctl.chk不要.Checked
                data.提出依頼 = ctl.chk提出依頼.Checked
                data.受領 = ctl.chk受領.Checked
                data.確認返却 = ctl.chk確認.Checked

                data.FK_作成ID = Key
                result.Add(data)
                seq += 1
            End If
        Next
        frm = Nothing
        Return result
    End Function

	Public Sub _Data2Screen(DataList As List(Of cデータ_R4_添付ファイル), Optional IsDisabled As Boolean = False)
		_MyCtls = New List(Of MyGyo_R4_添付ファイル)
        AutoSize = True
        ' Copied to an array first so the old rows can be disposed after Clear without walking the
        ' collection being emptied.
        Dim oldCtls(Controls.Count - 1) As Control
        Controls.CopyTo(oldCtls, 0)
        Controls.Clear()
        For Each oldCtl As Control In oldCtls
            oldCtl.Dispose()
        Next

        Top = mParenetPanel.Top + mParenetPanel.Height
        Left = mParenetPanel.Left
        mParenetGroupBox.Controls.Add(Me)

        Dim TotalHeight As Integer = 0
        Dim Row As Integer = 0
        For Each data As cデータ_R4_添付ファイル In DataList
            Dim ctl As New MyGyo_R4_添付ファイル
            AddHandler ctl.TextChanged, AddressOf CtlsTextChanged
            AddHandler ctl.SizeChanged, AddressOf CtlsSizeChanged
            ' Deletion goes to the size handler so the remaining rows close the gap.
            AddHandler ctl._MyDelete, AddressOf CtlsSizeChanged
            ctl.Top = TotalHeight
            ctl.Left = 0

			ctl.更新キー = data.更新キー
            ctl.MyFiles1._LoadData(data.添付ファイルKey)
            ctl.hist書類名._Myデータ読込み("")
            ctl.hist書類名._Myデータ取得または設定 = data.書類名
            ctl.chk不要.Checked = data.不要
            ctl.chk提出依頼.Checked = data.提出依頼
            ctl.chk受領.Checked = data.受領
            ctl.chk確認.Checked = data.確認返却
            ' Applied after the values are loaded, so a disabled row still shows its data.
            ctl._IsDisabled = IsDisabled
			Controls.Add(ctl)
			_MyCtls.Add(ctl)

            TotalHeight += ctl.Height
            Row += 1

		Next
        ' Example: panel Top 20, Height 30 and two 40-pixel rows give 20 + 30 + 80 + 10 = 140; an
        ' empty list leaves only the panel bottom plus 10.
        mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + TotalHeight + 10

        RaiseEvent TextChanged(Me, EventArgs.Empty)
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
    End Sub

    Public Sub Add(sender As Object, e As EventArgs)

		Dim ctl As New MyGyo_R4_添付ファイル
		AddHandler ctl.TextChanged, AddressOf CtlsTextChanged
		AddHandler ctl.SizeChanged, AddressOf CtlsSizeChanged
		AddHandler ctl._MyDelete, AddressOf CtlsSizeChanged

		_MyCtls = New List(Of MyGyo_R4_添付ファイル)
		Dim Hei As Integer = 0
		' Existing rows are restacked from 0 first, so the new row lands directly under the last
		' one.
		For cn As Integer = 0 To Me.Controls.Count - 1
			If TypeOf Me.Controls(cn) Is MyGyo_R4_添付ファイル Then
				Dim ctl2 As MyGyo_R4_添付ファイル = Me.Controls(cn)
				_MyCtls.Add(ctl2)
				ctl2.Top = Hei
				Hei += ctl2.Height
			End If
		Next
		ctl.Top = Hei

		_MyCtls.Add(ctl)
		Controls.Add(ctl)
        ' Uses this panel's own Height instead of a summed total, depending on the AutoSize set in
        ' _Data2Screen to make it follow the rows.
        mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + Me.Height + 10
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
        RaiseEvent TextChanged(Me, EventArgs.Empty)
	End Sub

	Public Sub CtlsSizeChanged(sender As Object, e As EventArgs)
        setTop()
		RaiseEvent SizeChanged(sender, e)
	End Sub
	Public Sub CtlsTextChanged(sender As Object, e As EventArgs)
		RaiseEvent TextChanged(sender, e)
	End Sub

    Public Sub setTop()

        Me.Top = mParenetPanel.Top + mParenetPanel.Height
        _MyCtls = New System.Collections.Generic.List(Of MyGyo_R4_添付ファイル)
        Dim Hei As Integer = 0
        ' With no children the panel is collapsed to zero height.
        If Me.Controls.Count = 0 Then
            Me.Height = 0
        End If
        For cn As Integer = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(cn) Is MyGyo_R4_添付ファイル Then
                Dim ctl As MyGyo_R4_添付ファイル = Controls(cn)
                _MyCtls.Add(ctl)
                ctl.Top = Hei
                Hei += ctl.Height
            End If
        Next

        mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + Hei + 10

    End Sub

    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
