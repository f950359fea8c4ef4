' Shows a person's emergency contacts as a vertical stack of MyGyo_R4_緊急連絡先 rows and reads them
' back as cデータ_R4_緊急連絡先 records. _Data2Screen disposes the old rows, builds one row per record,
' places this panel just below _ParenetPanel inside _ParenetGroupBox and grows the group box to
' fit. Add appends a blank row, and setTop re-stacks the rows after a row resizes or raises
' _MyDelete. _Screen2Data walks the rows in control order and numbers them from 1. _ParenetPanel
' and _ParenetGroupBox must be set before _Data2Screen, Add or setTop runs, because all three read
' them.
Imports System
Imports System.Collections.Generic
Imports System.Windows.Forms
Public Class MyPanel_R4_緊急連絡先

    Private mParenetGroupBox As GroupBox
    Public Property _ParenetGroupBox As GroupBox
        Get
            Return mParenetGroupBox
        End Get
        Set(value As GroupBox)
            mParenetGroupBox = value
        End Set
    End Property
    Private mParenetPanel As Panel
    Public Property _ParenetPanel As Panel
        Get
            Return mParenetPanel
        End Get
        Set(value As Panel)
            mParenetPanel = value
        End Set
    End Property
    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Rebuilt from the current rows by _Data2Screen, Add and setTop, so it matches Controls after
    ''' any of them.
    ''' </summary>
    Public _MyCtls As List(Of MyGyo_R4_緊急連絡先)

    Public Function _Screen2Data(ByVal Key As String) As List(Of cデータ_R4_緊急連絡先)
        Dim myCtls As List(Of cデータ_R4_緊急連絡先) = New List(Of cデータ_R4_緊急連絡先)

        Dim f As Form = Run.クライアントForm
        With f

            ' Sort numbers start at 1 and count only row controls, so three rows get 1, 2 and 3
            ' even if other controls sit between them.
            Dim row As Integer = 1
            For i = 0 To Controls.Count - 1
                If TypeOf Controls(i) Is MyGyo_R4_緊急連絡先 Then
                    Dim ctl As MyGyo_R4_緊急連絡先 = Controls(i)
                    Dim c As cデータ_R4_緊急連絡先 = New cデータ_R4_緊急連絡先
                    c.更新キー = ctl.更新キー
                    c.ソート番号 = row
                    c.連絡先_氏名 = ctl.TextBox6.Text
                    c.連絡先_続柄 = ctl.MyHistoryCombo4._Myデータ取得または設定
                    c.連絡先_電話番号 = ctl.tel連絡先１._My電話番号
                    c.連絡先_携帯番号 = ctl.MyTel5._My電話番号
                    c.連絡先_住所_郵便番号 = ctl.zip連絡先1._My郵便番号
                    c.連絡先_住所_都道府県 = ctl.hist都道府県_連絡先1._Myデータ取得または設定
                    c.連絡先_住所_市区町村 = ctl.hist市区町村_連絡先1._Myデータ取得または設定
                    c.連絡先_住所_その他 = ctl.txt住所1_連絡先1.Text
                    c.連絡先_住所_その他2 = ctl.txt住所2_連絡先1.Text
                    ' Every record gets the caller's Key, tying all contacts to one parent record.
                    c.FK_作成ID = Key
                    myCtls.Add(c)
                    row += 1
                End If
            Next

        End With
        Return myCtls
    End Function

    ''' <summary>
    ''' Replaces all rows with one row per record; an empty list leaves no rows and sizes the group
    ''' box to the panel's bottom plus 10.
    ''' </summary>
    Public Sub _Data2Screen(ByVal DataList As List(Of cデータ_R4_緊急連絡先))
        _MyCtls = New List(Of MyGyo_R4_緊急連絡先)
        Me.AutoSize = True
        ' The rows are copied out and the collection cleared before disposing, so nothing is
        ' disposed while Controls is being enumerated.
        Dim 旧Ctls As New List(Of Control)
        For Each oc As Control In Controls
            旧Ctls.Add(oc)
        Next
        Controls.Clear()
        For Each oc As Control In 旧Ctls
            oc.Dispose()
        Next
        Me.Top = mParenetPanel.Top + mParenetPanel.Height
        Me.Left = mParenetPanel.Left
        mParenetGroupBox.Controls.Add(Me)
        Dim 上詰め As Integer = 0
        Dim row As Integer = 0

        For Each d As cデータ_R4_緊急連絡先 In DataList
            Dim ctl As MyGyo_R4_緊急連絡先 = New MyGyo_R4_緊急連絡先
            ' _MyDelete goes to the size handler, so a deleted row triggers setTop and the
            ' remaining rows close the gap.
            AddHandler ctl.TextChanged, AddressOf CtlsTextChanged
            AddHandler ctl.SizeChanged, AddressOf CtlsSizeChanged
            AddHandler ctl._MyDelete, AddressOf CtlsSizeChanged
            ' Rows stack from the top: heights 40 and 40 give tops 0 and 40, and 上詰め ends at 80.
            ctl.Top = 上詰め
            ctl.Left = 0
            ctl.更新キー = d.更新キー
            ctl.TextBox6.Text = d.連絡先_氏名
            ctl.MyHistoryCombo4._Myデータ取得または設定 = d.連絡先_続柄
            ctl.tel連絡先１._My電話番号 = d.連絡先_電話番号
            ctl.MyTel5._My電話番号 = d.連絡先_携帯番号
            ctl.zip連絡先1._My郵便番号 = d.連絡先_住所_郵便番号
            ctl.hist都道府県_連絡先1._Myデータ取得または設定 = d.連絡先_住所_都道府県
            ctl.hist市区町村_連絡先1._Myデータ取得または設定 = d.連絡先_住所_市区町村
            ctl.txt住所1_連絡先1.Text = d.連絡先_住所_その他
            ctl.txt住所2_連絡先1.Text = d.連絡先_住所_その他2
            ' History lists are loaded after the values are set, from each combo's own item name.
            ctl.MyHistoryCombo4._Myデータ読込み(ctl.MyHistoryCombo4._Myヒストリ項目名)
            ctl.hist都道府県_連絡先1._Myデータ読込み(ctl.hist都道府県_連絡先1._Myヒストリ項目名)
            ctl.hist市区町村_連絡先1._Myデータ読込み(ctl.hist市区町村_連絡先1._Myヒストリ項目名)
            Controls.Add(ctl)
            _MyCtls.Add(ctl)
            上詰め += ctl.Height

        Next

        ' Group box height is the parent panel's bottom, plus its rows' heights, plus a 10 px margin.
        ' With panel Top 20, Height 30 and rows totalling 100, the height is 160.
        Me.mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + 上詰め + 10
        RaiseEvent TextChanged(Me, EventArgs.Empty)
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Existing rows are re-stacked in control order, and the new blank row goes below the last
    ''' one.
    ''' </summary>
    Public Sub Add(sender As Object, e As EventArgs)
        Dim ctl As MyGyo_R4_緊急連絡先 = New MyGyo_R4_緊急連絡先
        AddHandler ctl.TextChanged, AddressOf CtlsTextChanged
        AddHandler ctl.SizeChanged, AddressOf CtlsSizeChanged
        AddHandler ctl._MyDelete, AddressOf CtlsSizeChanged

        _MyCtls = New List(Of MyGyo_R4_緊急連絡先)
        Dim top As Integer = 0
        For i = 0 To Controls.Count - 1
            If TypeOf Controls(i) Is MyGyo_R4_緊急連絡先 Then
                Dim c As MyGyo_R4_緊急連絡先 = Controls(i)
                _MyCtls.Add(c)
                c.Top = top
                top += c.Height
            End If
        Next
        ctl.Top = top
        _MyCtls.Add(ctl)
        Controls.Add(ctl)
        Me.mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + Me.Height + 10
        RaiseEvent SizeChanged(Me, EventArgs.Empty)
        RaiseEvent TextChanged(Me, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Re-stacks first, then forwards the child's sender and args unchanged.
    ''' </summary>
    Public Sub CtlsSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        setTop()
        RaiseEvent SizeChanged(sender, e)
    End Sub
    Public Sub CtlsTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Sub setTop()
        Me.Top = mParenetPanel.Top + mParenetPanel.Height
        _MyCtls = New List(Of MyGyo_R4_緊急連絡先)
        Dim top As Integer = 0
        ' With no controls the loop does nothing, so the height is set to 0 and the group box
        ' shrinks to the panel's bottom plus 10.
        If Controls.Count = 0 Then
            Me.Height = 0
        End If
        For i = 0 To Controls.Count - 1
            If TypeOf Controls(i) Is MyGyo_R4_緊急連絡先 Then
                Dim c As MyGyo_R4_緊急連絡先 = Controls(i)
                _MyCtls.Add(c)
                c.Top = top
                top += c.Height
            End If
        Next
        Me.mParenetGroupBox.Height = mParenetPanel.Top + mParenetPanel.Height + top + 10
    End Sub


    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
