' A user control that lays out one day as 24 hour rows starting at 4:00, paints each schedule
' entry as a box over its time span, and edits entries through a text box, two time controls and
' add/change and delete buttons. Items holds the list, kept sorted by start time with
' sort部屋情報Data; its setter also clears the selection and resets the scroll bar. The selection
' lives in mSelectedスケジュール and is set either by a mouse press on the schedule area (through find
' and calc日付To座標) or by a click in the side list (through _Myスケジュール選択), and both paths copy the
' selected entry into the editor fields. Edits and deletions rebuild the side list with
' dispView時間割スケジュール, repaint and raise _MyScheduleChange. Times are kept on the fixed date
' 2099-01-01, so an end earlier than the start marks a span crossing midnight.
Imports FCLib

Public Class Myビュー_R4_一日の過ごし方

#Region " 外部イベント "
    ''' <summary>
    ''' Raised from the mouse-down handler on every press over the schedule area, not only on double
    ''' clicks, with the entry under the pointer or Nothing when empty space was pressed.
    ''' </summary>
    Public Event _MyスケジュールDoubleClick(sender As Myビュー_R4_一日の過ごし方, Selected月間スケジュール As Myビュー_スケジュール_Data)
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' Falls back to 0 when Items yields Nothing, which happens in design mode.
    ''' </summary>
    Public ReadOnly Property 表示中_スケジュール数 As Integer
        Get
            If (Me.Items Is Nothing) Then Return 0
            Return Me.Items.Count
        End Get
    End Property
    ''' <summary>
    ''' 表示データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Items As List(Of Myビュー_スケジュール_Data)
        Get
            ' In design mode no list is created, so callers must tolerate Nothing here; at run
            ' time the getter never returns Nothing because the list is created lazily.
            If fc._Isデザインモード Then Return Nothing

            If (Me.mItems Is Nothing) Then
                Me.mItems = New List(Of Myビュー_スケジュール_Data)
            End If
            Return Me.mItems
        End Get
        Set(value As List(Of Myビュー_スケジュール_Data))
            If fc._Isデザインモード Then Exit Property
            If (Me.mItems Is Nothing) Then
                Me.mItems = New List(Of Myビュー_スケジュール_Data)
            End If
            ' A Nothing value is ignored, and the current list, selection and scroll state are
            ' kept.
            If (value Is Nothing) Then Exit Property
            ' Any non-Nothing list drops the current selection, even when it holds the same
            ' entries.
            Me.Click利用者 = ""
            Me.Clickスケジュール = Nothing
            ' The scroll bar is reset only when the entry count changes. With LargeChange 24 and
            ' Maximum count-1 it becomes enabled only from 25 entries upward; e.g. 10 entries give
            ' Maximum 9, so it stays disabled.
            If (value.Count <> Me.mItems.Count) Then
                Me.mItems = New List(Of Myビュー_スケジュール_Data)
                With Me.VScrollBar1
                    .Value = 0
                    .LargeChange = Me.m1日当りの時間数
                    .Maximum = Math.Max(.Minimum, value.Count - 1)
                    .Enabled = (.LargeChange <= .Maximum)
                End With
            End If
            ' The caller's list object itself is kept and sorted in place below, so the caller
            ' sees the new order, and later Add and RemoveAt calls in this control change that
            ' same list.
            Me.mItems = value
            Me.mItems.Sort(New sort部屋情報Data)
        End Set
    End Property
    Private mItems As List(Of Myビュー_スケジュール_Data)
    ''' <summary>
    ''' Clears the selection first, then selects the first entry whose 更新キー equals the argument and
    ''' repaints; when no key matches, the selection stays Nothing and no repaint happens.
    ''' </summary>
    Public Sub _Myスケジュール選択(iスケジュール_更新キー As String)
        Me.mSelectedスケジュール = Nothing

        For Each scD As Myビュー_スケジュール_Data In Me.Items
            If (scD.更新キー = iスケジュール_更新キー) Then
                Me.mSelectedスケジュール = scD
                Me.Refresh()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Width in pixels of one schedule column; set to 176 in the constructor and also used for box
    ''' widths.
    ''' </summary>
    Private mスケジュールの表示幅 As Integer = 0
    Private m担当者の表示幅 As Integer = 0
    Private m列の幅 As Integer = 0
    ''' <summary>
    ''' Pixel height of one hour row; every y position in painting and hit testing is minutes *
    ''' m行の高さ / 60.
    ''' </summary>
    Private m行の高さ As Integer = 17
    ''' <summary>
    ''' Number of hour rows; set to 24 in the constructor and used for the row lines, the control
    ''' height and the scroll bar page size.
    ''' </summary>
    Private m1日当りの時間数 As Integer = 0
    Private mサービス当りの幅ドット数 As Double
    Private m見出し_時間Width As Integer = 60
    ''' <summary>
    ''' Currently selected entry, compared by reference when editing, deleting and drawing the blue
    ''' outline.
    ''' </summary>
    Private mSelectedスケジュール As Myビュー_スケジュール_Data
    Private mSelected利用者 As String
    ''' <summary>
    ''' Declared without Overrides, so it hides the inherited Refresh: a call through a
    ''' Control-typed reference runs the base method, not this one, which repaints only the three
    ''' picture boxes.
    ''' </summary>
    Public Sub Refresh()
        Me.picゲージ.Refresh()
        Me.pic見出し1.Refresh()
        Me.picスケジュール1.Refresh()
    End Sub
    Public Property Clickスケジュール As Myビュー_スケジュール_Data
        Get
            Return Me.mSelectedスケジュール
        End Get
        Set(value As Myビュー_スケジュール_Data)
            Me.mSelectedスケジュール = value
        End Set
    End Property
    Public Property Click利用者 As String
        Get
            Return Me.mSelected利用者
        End Get
        Set(value As String)
            Me.mSelected利用者 = value
        End Set
    End Property

    ''' <summary>
    ''' Default property, so an instance can be indexed directly. The color string is read from
    ''' color.ini under a key built from the argument; an empty result falls back to "128,128,128"
    ''' before PropIni.ToRGB converts it.
    ''' </summary>
    Default Public ReadOnly Property Colorサービス_文字色(ByVal サービス情報区分 As String) As Color
        Get
            If fc._Isデザインモード Then Return Color.White

            Dim sColor As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_" & サービス情報区分.ToString, "color.ini")
            If ("" = sColor) Then sColor = "128,128,128"
            Return PropIni.ToRGB(sColor)
        End Get
    End Property
    Private mスケジュールToolTipX As Integer = 0
    Private mスケジュールToolTipY As Integer = 0
    ''' <summary>
    ''' Returns White for every input.
    ''' </summary>
    Public ReadOnly Property Colorサービス_表面色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード Then Return Color.White


            Return Color.White
        End Get
    End Property
    Public ReadOnly Property Colorサービス_明影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード Then Return Color.White

            Select Case 性別
                Case en.部屋情報_性別.男, en.部屋情報_性別.女
                Case Else
                    性別 = en.部屋情報_性別.空室
            End Select
            Dim sColor As String = PropIni.GetString("V4床部屋状況表示", "スケジュール明影色_" & 性別.ToString, "color.ini")
            If ("" = sColor) Then sColor = "205,253,255"
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property Colorサービス_暗影色(ByVal 性別 As en.部屋情報_性別) As Color
        Get
            If fc._Isデザインモード Then Return Color.White

            Select Case 性別
                Case en.部屋情報_性別.男, en.部屋情報_性別.女
                Case Else
                    性別 = en.部屋情報_性別.空室
            End Select
            ' Returns the fixed gray C0,C0,C0 whatever 性別 is.
            Return Color.FromArgb(&HC0, &HC0, &HC0)
        End Get
    End Property
#End Region


    Public Sub New()
        Me.InitializeComponent()

        ' The hour count must be set before the sizes below, since the control height and the
        ' scroll bar page size derive from it.
        Me.m1日当りの時間数 = 24

        Me.mスケジュールの表示幅 = 176
        Me.m担当者の表示幅 = 0

        ' With the 担当者 width at 0 this is 176, and m列の幅 takes the same value; the drawing area is
        ' two such columns wide.
        Me.mサービス当りの幅ドット数 = (Me.mスケジュールの表示幅 + Me.m担当者の表示幅) * 1
        Me.m列の幅 = Me.mサービス当りの幅ドット数

        Dim col_width As Integer = 67
        Me.m見出し_時間Width = col_width

        '-------------------------------------------------------------------
        Dim iOffsetTop As Integer = 8
        Dim 時間見出しHeight As Integer = 134
        Dim 表示幅 As Integer = Me.m列の幅 * 2 + col_width
        Me.picゲージ.Left = 280
        Me.picゲージ.Width = 表示幅
        Me.picゲージ.Top = 0
        Me.picゲージ.Height = 19
        ' Worked layout: 表示幅 = 176*2 + 67 = 419 and the control height is 17*24 + 19 + 8 = 435.
        ' Panel1 then gets 435 - 19 + 8 = 424 and picスケジュール1 gets 424 - 8*2 = 408, exactly 24 rows
        ' of 17 pixels.
        Dim lngHeight As Integer = Me.m行の高さ * Me.m1日当りの時間数 + picゲージ.Height + iOffsetTop
        Me.Width = 表示幅
        Me.Height = lngHeight
        Me.BackColor = Color.FromArgb(235, 235, 235)

        With Me.Panel1
            .Left = 280
            .Width = 表示幅
            .Top = Me.picゲージ.Height
            .Height = lngHeight - .Top + iOffsetTop
            .BackColor = Color.FromArgb(235, 235, 235)
        End With

        With Me.pic見出し1
            .Left = 0
            .Top = 0
            .Height = Me.Panel1.Height
            .Width = col_width
            .BackColor = Color.FromArgb(235, 235, 235)
        End With

        With Me.picスケジュール1
            .Left = Me.pic見出し1.Width
            .Top = iOffsetTop
            .Width = 表示幅 - .Left - Me.VScrollBar1.Width
            .Height = Me.pic見出し1.Height - iOffsetTop * 2
            .BackColor = Color.FromArgb(235, 235, 235)
        End With

        ' The scroll bar starts hidden and disabled with a page of 12 rows; the Items setter later
        ' sets the page to 24 and enables it only for long lists.
        With Me.VScrollBar1
            .Left = Me.Panel1.Width - Me.VScrollBar1.Width
            .Top = Me.pic見出し1.Top
            .Height = Me.picスケジュール1.Height
            .Value = 0
            .Minimum = 0
            .LargeChange = Fix(Me.m1日当りの時間数 / 2)
            .SmallChange = 1
            .Enabled = False
            .BringToFront()
            .Visible = False
        End With
    End Sub
    Private Sub Myビュー_日常業務デイ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Paints the strip above the time column: a gradient, a one-pixel blue bottom rule and the
    ''' caption at x 35.
    ''' </summary>
    Private Sub picゲージ_Paint(sender As Object, e As PaintEventArgs) Handles picゲージ.Paint
        Dim g As Graphics = e.Graphics

        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, Me.picゲージ.Width, Me.picゲージ.Height, Color.FromArgb(216, 220, 224), Color.FromArgb(231, 235, 238))
        fc.gグラフィック関係.draw直線(g, 0, picゲージ.Height - 1, Me.picゲージ.Width, Me.picゲージ.Height - 1, Color.FromArgb(39, 160, 241), 1)
        Dim lngLeft As Integer = 0
        Dim lngTop As Integer = 4

        lngLeft = 35

        fc.gグラフィック関係.draw文字列(g, lngLeft, lngTop, "時刻", Color.Black)

    End Sub
    Private Sub pic見出し1_Paint(sender As Object, e As PaintEventArgs) Handles pic見出し1.Paint
        Dim g As Graphics = e.Graphics

        Dim lngLeft As Integer = 30
        Dim lngY As Integer
        Dim lngTop As Integer = Me.picスケジュール1.Top
        Dim lngWidth As Integer = m見出し_時間Width
        Dim lngHeight As Integer
        lngHeight = Me.m行の高さ

        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, Me.pic見出し1.Width, Me.pic見出し1.Height, Color.FromArgb(235, 235, 235), Color.FromArgb(235, 235, 235), 1)

        For I As Integer = 0 To 24
            If (0 = (I Mod 2)) Then
                Dim val_HM As String = fc.d日付関係.時間HM(DateAdd(DateInterval.Hour, I, DateJp.CDate("2099/12/31 4:00")))
                ' The -6 lifts the text so it sits across the row line; e.g. I = 2 gives 8 + 34 -
                ' 6 = 36 for the 6:00 label.
                lngY = lngTop + I * lngHeight - 6
                fc.gグラフィック関係.draw文字列(g, lngLeft, lngY, val_HM)
            End If
            ' Only the 24 real rows get a colored stripe on the right edge; position 24 carries
            ' just the closing label.
            If (I < 24) Then
                Dim lngY2 As Integer = lngTop + I * lngHeight

                Dim iColor As Color = Color.Yellow
                ' Stripe colors: I < 2 or I >= 18 (4:00-6:00 and 22:00-4:00) are blue, I < 4 or I
                ' >= 14 (6:00-8:00 and 18:00-22:00) light green, and 8:00-18:00 yellow.
                If (I < 2 OrElse 18 <= I) Then
                    iColor = Color.Blue
                ElseIf (I < 4 OrElse 14 <= I) Then
                    iColor = Color.FromArgb(&H80, &HFF, &H80)
                End If
                fc.gグラフィック関係.draw直線(g, Me.pic見出し1.Width - 1, lngY2, Me.pic見出し1.Width - 1, lngY2 + lngHeight - 1, iColor, 1)
            End If
        Next
    End Sub
    Private Sub picスケジュール1_MouseDoubleClick(sender As Object, e As MouseEventArgs)
    End Sub
    ''' <summary>
    ''' Maps an entry's span to a box in picスケジュール1 coordinates. Left is 0 for an empty iサービス情報区分,
    ''' the only value find and the paint handler pass, otherwise one column width to the right.
    ''' </summary>
    Private Sub calc日付To座標(ByVal iサービス情報区分 As String, ByVal i開始時間 As DateTime, ByVal i終了時間 As DateTime, ByRef oLeft As Integer, ByRef oTop As Integer, ByRef oWidth As Integer, ByRef oHeight As Integer)
        oLeft = 0
        If ("" <> iサービス情報区分) Then
            oLeft = Me.mスケジュールの表示幅 + Me.m担当者の表示幅
        End If
        ' Minutes since 4:00 of the start's own date, scaled to pixels; e.g. 6:00 gives 120
        ' minutes, 120*17/60 = 34, the top of the third row.
        oTop = DateDiff(DateInterval.Minute, DateJp.CDate(fc.d日付関係.西暦YMD(i開始時間) & " 4:00"), i開始時間)
        oTop = oTop * Me.m行の高さ / 60
        ' Starts from 0:00 to 3:59 lie before 4:00 of their date and give a negative offset, so a
        ' full day of rows is added; e.g. 2:00 gives -120 minutes, -34 pixels, plus 408 = 374, the
        ' row for 2:00.
        If ("00:00" <= fc.d日付関係.時間HM(i開始時間) AndAlso fc.d日付関係.時間HM(i開始時間) < "04:00") Then
            oTop = oTop + Me.m行の高さ * 24		'時間程度なので、
        End If
        ' An end earlier than the start is read as crossing midnight: the start goes on 2099-01-01
        ' and the end on the following day, so 22:00 to 1:00 gives 180 minutes. The "24:00" test
        ' is a string comparison that holds for any HH:mm start.
        If (i終了時間 < i開始時間) AndAlso "24:00" >= fc.d日付関係.時間HM(i開始時間) Then
            Dim date1, date2 As DateTime
            date1 = DateJp.CDate("2099-01-01 " & fc.d日付関係.時間HM(i開始時間))
            Dim nowDate As DateTime = DateJp.CDate("2099-01-01")
            nowDate = DateSerial(Year(nowDate), Month(nowDate), fc.d日付関係.日付D_Int(nowDate) + 1)
            date2 = DateJp.CDate(fc.d日付関係.西暦YMD(nowDate) & " " & fc.d日付関係.時間HM(i終了時間))
            oHeight = DateDiff(DateInterval.Minute, date1, date2)
        Else
            oHeight = DateDiff(DateInterval.Minute, i開始時間, i終了時間)
        End If
        ' Pixel height minus one so stacked boxes don't touch, but at least 1; 180 minutes give 51
        ' - 1 = 50.
        oHeight = Math.Max(1, CInt(oHeight * Me.m行の高さ / 60) - 1)
        ' With the constructor's widths this is 176*2 - 4 = 348.
        oWidth = Me.mスケジュールの表示幅 * 2 + Me.m担当者の表示幅 - 4
    End Sub
    Private Sub picスケジュール1_MouseLeave(sender As Object, e As EventArgs) Handles picスケジュール1.MouseLeave
        Me.ToolTip1.Hide(Me.picスケジュール1)
    End Sub
    ''' <summary>
    ''' Hit tests the press and repaints so the outline moves, then raises the event before the
    ''' editor fields are filled, so handlers see the new selection but the old field contents.
    ''' </summary>
    Private Sub picスケジュール1_MouseDown(sender As Object, e As MouseEventArgs) Handles picスケジュール1.MouseDown
        Me.pic見出し1.Refresh()

        Me.mSelectedスケジュール = Me.find(e.X, e.Y)
        Me.picスケジュール1.Refresh()
        RaiseEvent _MyスケジュールDoubleClick(Me, Me.mSelectedスケジュール)

        ' Pressing empty space blanks the editor, using the mask "  :  " for both times, and
        ' disables both buttons.
        If (Me.mSelectedスケジュール Is Nothing) Then
            Me.TextBox1.Text = ""
            Me.time開始時間.TextBox1.Text = "  :  "
            Me.time終了時間.TextBox1.Text = "  :  "
            Me.btnスケジュールの新規変更.Enabled = False
            Me.btnスケジュールの削除.Enabled = False
            lst種類別_時間割スケジュール.Refresh()
        Else
            Me.TextBox1.Text = Me.mSelectedスケジュール.内容
            Me.time開始時間.TextBox1.Text = fc.d日付関係.時間HM(Me.mSelectedスケジュール.開始時間)
            Me.time終了時間.TextBox1.Text = fc.d日付関係.時間HM(Me.mSelectedスケジュール.終了時間)
            Me.btnスケジュールの新規変更.Enabled = True
            Me.btnスケジュールの削除.Enabled = True
        End If
    End Sub
    Private Sub picスケジュール1_MouseMove(sender As Object, e As MouseEventArgs) Handles picスケジュール1.MouseMove
        Dim n As Integer = Fix(e.Y / Me.m行の高さ)
        Dim newIndex As Integer = Me.VScrollBar1.Value + n
        If (Me.Items.Count = 0) Then
            '登録がない
            Me.ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If
        Me.picスケジュール1.Focus()

        Dim sc_data As Myビュー_スケジュール_Data = find(e.X, e.Y)
        If (sc_data Is Nothing) Then
            Me.ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If
        ' The tooltip is reissued only when the pointer has moved since the last show, tracked in
        ' mスケジュールToolTipX/Y, and is placed 5 pixels right of and 10 below the pointer.
        If (e.X <> Me.mスケジュールToolTipX OrElse e.Y <> Me.mスケジュールToolTipY) Then
            Me.mスケジュールToolTipX = e.X
            Me.mスケジュールToolTipY = e.Y
            Dim toolTipStr As String = ""
            With sc_data
            End With
            Me.ToolTip1.Show(toolTipStr, Me.picスケジュール1, e.X + 5, e.Y + 10)
        End If
    End Sub
    ''' <summary>
    ''' Returns the first entry in Items order whose box from calc日付To座標 contains the point, edges
    ''' included; since Items is sorted by start, the earlier-starting entry wins where boxes
    ''' overlap. Nothing when no box matches.
    ''' </summary>
    Private Function find(ByVal x As Integer, ByVal y As Integer) As Myビュー_スケジュール_Data
        For Each item As Myビュー_スケジュール_Data In Me.Items
            Dim lngLeft, lngTop, lngWidth, lngHeight As Integer
            lngLeft = 0 : lngTop = 0 : lngWidth = 0 : lngHeight = 0
            calc日付To座標("", item.開始時間, item.終了時間, lngLeft, lngTop, lngWidth, lngHeight)
            If (lngLeft <= x AndAlso x <= lngLeft + lngWidth AndAlso lngTop <= y AndAlso y <= lngTop + lngHeight) Then
                Return item
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Paint order matters: background frame, light lines on the row boundaries, dark lines one
    ''' pixel above them, then entry boxes on top, each followed by its selection outline.
    ''' </summary>
    Private Sub picスケジュール1_Paint(sender As Object, e As PaintEventArgs) Handles picスケジュール1.Paint
        If fc._Isデザインモード Then Exit Sub
        Dim g As Graphics = e.Graphics

        Dim g3D As New g3D_Data
        With g3D
            .Isグラデーション = False
            .表面色 = Color.FromArgb(&HE6, &HE6, &HE6)
            .明影色 = Color.White
            .暗影色 = Color.FromArgb(&H99, &H99, &H99)
        End With
        fc.gグラフィック関係.draw3D矩形(g, 0, 0, Me.picスケジュール1.Width - 1, Me.picスケジュール1.Height - 1, g3D)
        '
        '   横時間線
        '
        Dim lngY As Integer
        For I As Integer = 1 To Me.m1日当りの時間数 - 1 + 1
            lngY = I * Me.m行の高さ
            fc.gグラフィック関係.draw直線(g, 0, lngY, Me.picスケジュール1.Width - 1 - 1, lngY, g3D.明影色, 1)
        Next
        Dim iアイコン幅(0) As Integer
        iアイコン幅(0) = Me.mスケジュールの表示幅

        Dim lngLeft As Integer = 280
        '
        '   横時間線
        '
        For I As Integer = 1 To Me.m1日当りの時間数 - 1 + 1
            lngY = I * Me.m行の高さ - 1
            fc.gグラフィック関係.draw直線(g, 0, lngY, Me.picスケジュール1.Width - 1, lngY, g3D.暗影色, 1)
        Next
        If Me.Items Is Nothing Then Exit Sub
        ' One font is shared by all boxes and disposed after the loop.
        Dim font9 As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        '-------------------------------------------------------------------------------------------
        For I As Integer = 0 To Me.Items.Count - 1
            Dim stingIndex As Integer = I
            Dim lngBoxLeft As Integer
            Dim lngBoxTop As Integer = 0
            Dim lngBoxWidth As Integer = 0
            Dim lngBoxHeight As Integer = 0
            If stingIndex < Me.Items.Count Then
                ' 今回表示時と同一データ
                lngBoxLeft = 0
                Call calc日付To座標("", Me.Items(stingIndex).開始時間, Me.Items(stingIndex).終了時間, lngBoxLeft, lngBoxTop, lngBoxWidth, lngBoxHeight)
                Dim col表面色 As Color = Color.White

                col表面色 = Color.FromArgb(255, 255, 204)

                g3D = New g3D_Data
                With g3D
                    .文字フォント = font9
                    .表面色 = col表面色
                    .暗影色 = Color.Gray
                    .明影色 = Color.White
                    .文字表示位置 = en.表示位置.右上
                    .文字列 = Me.Items(stingIndex).内容
                    .文字色 = Color.Black
                End With
                ' Each box is drawn as a raised button on a pale yellow face with 内容 in the top
                ' right corner.
                fc.gグラフィック関係.draw3Dボタン(g, lngBoxLeft, lngBoxTop, lngBoxLeft + lngBoxWidth, lngBoxTop + lngBoxHeight, g3D)
                ' The selected entry gets a blue outline shrunk by one pixel in width and height,
                ' with the height kept at least 1, so it stays inside the box.
                If (Me.Items(stingIndex).Equals(Me.mSelectedスケジュール)) Then
                    lngBoxHeight = Math.Max(1, lngBoxHeight - 1)
                    lngBoxWidth -= 1
                    fc.gグラフィック関係.draw四角形(g, lngBoxLeft, lngBoxTop, lngBoxLeft + lngBoxWidth, lngBoxTop + lngBoxHeight, Color.Blue, 1)
                End If
            End If
        Next
        font9.Dispose()

        '-------------------------------------------------------------------------------------------

    End Sub
    Private Sub VScrollBar1_ValueChanged(sender As Object, e As EventArgs) Handles VScrollBar1.ValueChanged
        Me.picスケジュール1.Refresh()
        Me.pic見出し1.Refresh()
    End Sub
    Private Sub Myビュー_日常業務デイ_MouseWheel(sender As Object, e As MouseEventArgs) Handles MyBase.MouseWheel

    End Sub
    ''' <summary>
    ''' A wheel event reported outside the control's bounds hands focus back to the parent and does
    ''' not scroll.
    ''' </summary>
    Private Sub Panel1_MouseWheel(sender As Object, e As MouseEventArgs) Handles Panel1.MouseWheel
        If e.X < 0 OrElse Me.Width < e.X OrElse e.Y < 0 OrElse Me.Height < e.Y Then
            Me.Parent.Focus()
            Exit Sub
        End If
        ' One notch is 120 delta, mapped to one row with the sign flipped; e.g. Delta -240, toward
        ' the user, adds 2 to Value.
        Dim lngValue As Integer = CInt(e.Delta * 1 / 120) * -1 + Me.VScrollBar1.Value
        If (lngValue < Me.VScrollBar1.Minimum) Then
            lngValue = Me.VScrollBar1.Minimum
        End If
        ' Value may go no higher than Maximum - LargeChange + 1, the largest value the scroll bar
        ' itself lets a user reach; e.g. Maximum 29 and LargeChange 24 cap Value at 6.
        If (lngValue + Me.VScrollBar1.LargeChange > Me.VScrollBar1.Maximum + 1) Then
            lngValue = Me.VScrollBar1.Maximum - Me.VScrollBar1.LargeChange + 1
        End If
        Me.VScrollBar1.Value = lngValue
    End Sub

#Region " イベント "

    ''' <summary>
    ''' スケジュール内容変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Event _MyScheduleChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' スケジュール内容の新規・変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnスケジュールの新規変更_Click(sender As Object, e As EventArgs) Handles btnスケジュールの新規変更.Click
        With Me
            Dim nowAdd As Boolean = True
            ' The selection is matched by reference, so only the entry that is the same object as
            ' mSelectedスケジュール is updated; the loop does not stop at the match.
            For Each editData As Myビュー_スケジュール_Data In Me.Items
                If (Me.mSelectedスケジュール Is editData) Then
                    editData.内容 = .TextBox1.Text
                    ' Only the HH:mm part of each time control is kept and placed on 2099-01-01,
                    ' so an end control holding a next-day date still yields an end earlier than
                    ' the start, which calc日付To座標 reads as crossing midnight.
                    editData.開始時間 = DateJp.CDate("2099-01-01 " & fc.d日付関係.時間HM(DateJp.CDate(.time開始時間.Text)))
                    editData.終了時間 = DateJp.CDate("2099-01-01 " & fc.d日付関係.時間HM(DateJp.CDate(.time終了時間.Text)))
                    nowAdd = False
                End If
            Next

            ' With no selection, or a selection no longer in Items, a new entry with a fresh GUID
            ' key is appended instead.
            If (nowAdd) Then
                Dim addItem As New Myビュー_スケジュール_Data
                addItem.更新キー = Guid.NewGuid.ToString
                addItem.内容 = .TextBox1.Text
                addItem.開始時間 = DateJp.CDate("2099-01-01 " & fc.d日付関係.時間HM(DateJp.CDate(time開始時間.Text)))
                addItem.終了時間 = DateJp.CDate("2099-01-01 " & fc.d日付関係.時間HM(DateJp.CDate(time終了時間.Text)))
                Me.Items.Add(addItem)
            End If

            ' dispView時間割スケジュール sorts Items before the repaint, so both the boxes and the list
            ' follow start order.
            Me.dispView時間割スケジュール()
            Me.picスケジュール1.Refresh()
            RaiseEvent _MyScheduleChange(sender, e)
        End With
    End Sub
    ''' <summary>
    ''' スケジュール内容の削除処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnスケジュールの削除_Click(sender As Object, e As EventArgs) Handles btnスケジュールの削除.Click
        ' Removes only the first entry that is the selected object; with no selection nothing is
        ' removed, yet the list is still rebuilt and the change event still raised.
        For I As Integer = 0 To Me.Items.Count - 1
            If (Me.mSelectedスケジュール Is Me.Items(I)) Then
                Me.Items.RemoveAt(I)
                Exit For
            End If
        Next

        Me.dispView時間割スケジュール()
        Me.picスケジュール1.Refresh()
        RaiseEvent _MyScheduleChange(sender, e)
    End Sub

    ''' <summary>
    ''' Runs whenever either time control or the text box changes. The add/change button is enabled
    ''' only when both times parse and the text is not empty; the interval label shows the minutes
    ''' between start and end, or just "分" when a time does not parse.
    ''' </summary>
    Private Sub クライアントForm_ValueChanged(sender As Object, e As EventArgs) Handles time開始時間._MyChange, time終了時間._MyChange, TextBox1.TextChanged
        Dim Enabled As Boolean = True
        With Me
            .mypanel間隔._My文字列 = "分"
            If (DateJpModule.IsDate(.time開始時間.Text)) AndAlso (DateJpModule.IsDate(.time終了時間.Text)) Then
                Dim date1 As DateTime = DateJp.CDate("2099-01-01 " & .time開始時間.Text)
                Dim date2 As DateTime = DateJp.CDate("2099-01-01 " & .time終了時間.Text)
                ' When the end is earlier than the start, the end control's text is rewritten with
                ' the following day's date so the interval is counted across midnight.
                If (date2 < date1) Then
                    'クロス時間対応
                    Dim nowDate As DateTime = DateJp.CDate("2099-01-01")
                    nowDate = DateSerial(Year(nowDate), Month(nowDate), fc.d日付関係.日付D_Int(nowDate) + 1)
                    .time終了時間.Text = fc.d日付関係.西暦YMD(nowDate) & " " & fc.d日付関係.時間HM(date2)
                    date2 = DateJp.CDate(fc.d日付関係.西暦YMD(nowDate) & " " & .time終了時間.Text)
                End If
                ' e.g. 9:00 to 10:30 shows "90分".
                Dim intMinute As Long = DateDiff(DateInterval.Minute, date1, date2)
                .mypanel間隔._My文字列 = CStr(intMinute) & "分"
                .mypanel間隔.Refresh()
            Else
                Enabled = False
            End If
            If (.TextBox1.Text = "") Then
                Enabled = False
            End If
            .btnスケジュールの新規変更.Enabled = Enabled
        End With
    End Sub


#End Region

    ''' <summary>
    ''' スケジュール(週間スケジュールリスト(小))を表示する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub dispView時間割スケジュール()
        ' Sorts Items in place, then rebuilds the side list; each row shows "HH:mm-HH:mm" and the
        ' first 15 characters of 内容, with 更新キー as the internal key the list click handler looks
        ' up.
        Me.Items.Sort(New sort部屋情報Data)
        With Me
            .lbl週間スケジュール_件数.Text = CStr(Me.Items.Count) & " 件"
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            Dim idxSelect As Integer = 0
            With .lst種類別_時間割スケジュール
                .ListClear()
                .BeginUpdate()
                For Each scData As Myビュー_スケジュール_Data In Me.Items
                    Dim s_list As String = fc.d日付関係.時間HM(scData.開始時間) _
                            & "-" & fc.d日付関係.時間HM(scData.終了時間) _
                            & " " & Mid(scData.内容, 1, 15)
                    .ListAdd(New cComboData(s_list, scData.更新キー))
                Next
                .EndUpadte()
            End With
        End With
    End Sub
    ''' <summary>
    ''' An empty internal key is ignored. Otherwise the entry is selected by key and the editor is
    ''' filled exactly as after a mouse press; when no entry has the key, the editor fields are left
    ''' unchanged.
    ''' </summary>
    Private Sub lst種類別_時間割スケジュール__MyListClick(Index As Integer, ByRef obj As cComboData) Handles lst種類別_時間割スケジュール._MyListClick
        With obj
            Dim selectKey As String = .内部キー
            If ("" = selectKey) Then Exit Sub
            With Me
                ._Myスケジュール選択(selectKey)
                For Each scData As Myビュー_スケジュール_Data In .Items
                    If (scData.更新キー = selectKey) Then
                        If (Me.mSelectedスケジュール Is Nothing) Then
                            Me.TextBox1.Text = ""
                            Me.time開始時間.TextBox1.Text = "  :  "
                            Me.time終了時間.TextBox1.Text = "  :  "
                            Me.btnスケジュールの新規変更.Enabled = False
                            Me.btnスケジュールの削除.Enabled = False
                            lst種類別_時間割スケジュール.Refresh()
                        Else
                            Me.TextBox1.Text = Me.mSelectedスケジュール.内容
                            Me.time開始時間.TextBox1.Text = fc.d日付関係.時間HM(Me.mSelectedスケジュール.開始時間)
                            Me.time終了時間.TextBox1.Text = fc.d日付関係.時間HM(Me.mSelectedスケジュール.終了時間)
                            Me.btnスケジュールの新規変更.Enabled = True
                            Me.btnスケジュールの削除.Enabled = True
                        End If

                        Exit For
                    End If
                Next
            End With
        End With
    End Sub

    Private Class sort部屋情報Data
        Implements IComparer(Of Myビュー_スケジュール_Data)

        Public Sub New()

        End Sub
        ''' <summary>
        ''' Orders by 開始時間 only, with Nothing before any entry; entries with the same start compare
        ''' equal, and List.Sort does not keep their original order.
        ''' </summary>
        Public Function Compare(x As Myビュー_スケジュール_Data, y As Myビュー_スケジュール_Data) As Integer Implements IComparer(Of Myビュー_スケジュール_Data).Compare
            If (x Is Nothing AndAlso y Is Nothing) Then
                Return 0
            ElseIf (x Is Nothing AndAlso (Not y Is Nothing)) Then
                Return -1
            ElseIf ((Not x Is Nothing) AndAlso y Is Nothing) Then
                Return 1
            Else
                If (x.開始時間 < y.開始時間) Then
                    Return -1
                ElseIf (y.開始時間 < x.開始時間) Then
                    Return 1
                Else
                    Return 0
                End If
            End If
        End Function

    End Class

    ''' <summary>
    ''' One schedule row of the table named in the parameterless constructor; when edited through
    ''' this control its times carry only a time of day on a fixed date.
    ''' </summary>
    Public Class Myビュー_スケジュール_Data
        Inherits cデータ_基本

        Public Overrides Function GetDataClassType() As System.Type
            Return Me.GetType
        End Function

        Public Sub New()
            Call Me.New(Nothing, "T_施設利用管理_R4_1_インテーク_一日の過ごし方")
        End Sub
        Public Sub New(itemList As List(Of cItemData), tblName As String)
            MyBase.New(itemList, tblName)

            ' The names of FK_利用者, FK_作成ID and 個人作成番号 are passed to the base class's ModifyList.
            Me.ModifyList(NameOf(FK_利用者))
            Me.ModifyList(NameOf(FK_作成ID))
            Me.ModifyList(NameOf(cデータ_R4_1_インテーク.個人作成番号))
        End Sub

        ''' <summary>
        ''' Replaces any entry with the same non-empty key, then appends a new entry; an empty key
        ''' gets a new GUID and so never replaces. Remove inside the For Each is followed at once by
        ''' Exit For, so enumeration does not continue over the changed list.
        ''' </summary>
        Public Sub Addスケジュール情報(ioリスト As List(Of Myビュー_スケジュール_Data), i更新キー As String, iサービス情報区分 As String, iサービス名称 As String, i担当者名 As String, i開始時間 As DateTime, i終了時間 As DateTime)
            If ("" <> i更新キー) Then
                For Each dd As Myビュー_スケジュール_Data In ioリスト
                    With dd
                        If (.更新キー = i更新キー) Then
                            ioリスト.Remove(dd)
                            Exit For
                        End If
                    End With
                Next
            End If

            Dim addItem As New Myビュー_スケジュール_Data
            With addItem
                .更新キー = i更新キー
                If ("" = .更新キー) Then .更新キー = System.Guid.NewGuid.ToString
                .内容 = iサービス名称
                .開始時間 = i開始時間
                .終了時間 = i終了時間
            End With
            ioリスト.Add(addItem)
        End Sub
        ''' <summary>
        ''' Maps the fields of c施設DB_時間割_データ onto the other overload, the service name becoming 内容
        ''' and the service start and end times becoming the entry's times.
        ''' </summary>
        Public Sub Addスケジュール情報(ioリスト As List(Of Myビュー_スケジュール_Data), i時間割_データ As c施設DB_時間割_データ)
            With i時間割_データ
                Me.Addスケジュール情報(ioリスト, .更新キー, .FK_利用者, .対象_サービス名称, .対象_サービス担当者, .サービス開始日時, .サービス終了日時)
            End With
        End Sub

        Public FK_利用者 As String
        Public FK_作成ID As String
        Public 内容 As String
        ''' <summary>
        ''' An 終了時間 earlier than 開始時間 marks an entry that crosses midnight.
        ''' </summary>
        Public 開始時間 As DateTime
        Public 終了時間 As DateTime
    End Class
End Class
