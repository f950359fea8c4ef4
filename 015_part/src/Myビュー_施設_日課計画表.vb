' Implements a user control that draws a one-day plan sheet. A header strip holds the column
' titles, a left strip labels the hours from 4:00 to 4:00, and a grid of 24 hour rows has two
' service/staff column pairs. Items stores and sorts the schedule entries. calc日付To座標 turns an
' entry's times into a rectangle. Painting and the hit test in find both use that mapping, so a
' drawn box and its clickable area match. Mouse down stores the hit entry in mSelectedスケジュール,
' repaints it with a blue outline and raises the event. Mouse move shows a tooltip for the entry
' under the pointer. The layout fields are fixed in the constructor and read by every paint
' handler.
Imports FCLib

Public Class Myビュー_施設_日課計画表
#Region "イベント"
    Public Event _MyスケジュールDoubleClick(ByVal sender As Myビュー_施設_日課計画表, Selected月間スケジュール As Myビュー_スケジュール_Data)
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Returns 0 instead of failing when Items yields Nothing, which happens only in design mode.
    ''' </summary>
    Public ReadOnly Property 表示中_スケジュール数() As Integer
        Get
            If Items Is Nothing Then Return 0
            Return Items.Count
        End Get
    End Property

    Private mItems As List(Of Myビュー_スケジュール_Data)
    ''' <summary>
    ''' Outside design mode the getter never returns Nothing, because it creates an empty list on
    ''' first access. find, the paint handler and the mouse handlers depend on this when they
    ''' iterate without a null check.
    ''' </summary>
    Public Property Items() As List(Of Myビュー_スケジュール_Data)
        Get
            '問題：デザイナーでのロード時に落ちる。
            If fc._Isデザインモード() Then
                Return Nothing
            End If

            If mItems Is Nothing Then
                mItems = New List(Of Myビュー_スケジュール_Data)
            End If
            Return mItems
        End Get
        Set(ByVal value As List(Of Myビュー_スケジュール_Data))
            '問題：デザイナーでのロード時に落ちる。
            If fc._Isデザインモード() Then
                Exit Property
            End If

            If mItems Is Nothing Then
                mItems = New List(Of Myビュー_スケジュール_Data)
            End If
            ' A Nothing value leaves the current list and selection untouched.
            If value Is Nothing Then Exit Property

            ' Loading new data drops both click selections without raising any event.
            Click利用者 = ""
            Clickスケジュール = Nothing

            '-------------------------------------------
            '部屋数が異なる=>別の事業所
            If value.Count <> mItems.Count Then
                mItems = New List(Of Myビュー_スケジュール_Data)
                With VScrollBar1
                    .Value = 0
                    .LargeChange = m1日当りの時間数
                    .Maximum = Math.Max(.Minimum, value.Count - 1)
                    .Enabled = (.LargeChange <= .Maximum)
                End With
            End If

            ' The caller's list instance itself is kept and sorted in place, so the caller sees
            ' its own list reordered.
            mItems = value
            mItems.Sort(New sort部屋情報Data)
        End Set
    End Property

    ''' <summary>
    ''' Orders Nothing first, then by サービス情報区分, then by サービス名称, using VB string comparison. An empty
    ''' category sorts before any non-empty one, so entries for the left column pair come first.
    ''' </summary>
    Private Class sort部屋情報Data
        Implements System.Collections.Generic.IComparer(Of Myビュー_スケジュール_Data)
        Public Function Compare(ByVal x As Myビュー_スケジュール_Data, ByVal y As Myビュー_スケジュール_Data) As Integer Implements System.Collections.Generic.IComparer(Of Myビュー_スケジュール_Data).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x.サービス情報区分 < y.サービス情報区分 Then
                Return -1
            ElseIf x.サービス情報区分 > y.サービス情報区分 Then
                Return 1
            ElseIf x.サービス名称 < y.サービス名称 Then
                Return -1
            ElseIf x.サービス名称 > y.サービス名称 Then
                Return 1
            End If
            Return 0
        End Function
    End Class
    ''' <summary>
    ''' Clears the selection, then selects the first entry whose 更新キー matches and repaints. When
    ''' nothing matches, no repaint happens, so the cleared selection shows only at the next paint.
    ''' </summary>
    Public Sub _Myスケジュール選択(ByVal iスケジュール_更新キー As String)
        mSelectedスケジュール = Nothing
        For Each Data As Myビュー_スケジュール_Data In Items
            If Data.更新キー = iスケジュール_更新キー Then
                mSelectedスケジュール = Data
                Refresh()
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Repaints only the three picture boxes. The Overloads keyword means calls through a
    ''' base-class reference reach the base Refresh instead.
    ''' </summary>
    Public Overloads Sub Refresh()
        picゲージ.Refresh()
        pic見出し1.Refresh()
        picスケジュール1.Refresh()
    End Sub
    Private mSelectedスケジュール As Myビュー_スケジュール_Data
    ''' <summary>
    ''' Setで通知を行わない
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Clickスケジュール() As Myビュー_スケジュール_Data
        Get
            Return mSelectedスケジュール
        End Get
        Set(ByVal value As Myビュー_スケジュール_Data)
            mSelectedスケジュール = value
        End Set
    End Property
    Private mSelected利用者 As String
    ''' <summary>
    ''' Only stored here. The Items setter resets it to an empty string.
    ''' </summary>
    Public Property Click利用者() As String
        Get
            Return mSelected利用者
        End Get
        Set(ByVal value As String)
            mSelected利用者 = value
        End Set
    End Property
    ''' <summary>
    ''' Looks up the text color for a category under the key "ベッド文字色_" plus the category in
    ''' color.ini. When the setting is empty, it falls back to gray 128,128,128.
    ''' </summary>
    Default Public ReadOnly Property Colorサービス_文字色(ByVal サービス情報区分 As String) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Dim s As String = PropIni.GetString("V4床部屋状況表示", "ベッド文字色_" & サービス情報区分.ToString, "color.ini")
                If "" = s Then s = "128,128,128"
                Return PropIni.ToRGB(s, 255)
            End If
        End Get
    End Property
    Public ReadOnly Property Colorサービス_表面色(ByVal 性別 As en.部屋情報_性別) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Return Color.White
            End If
        End Get
    End Property
    Public ReadOnly Property Colorサービス_明影色(ByVal 性別 As en.部屋情報_性別) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                ' Folds any 性別 other than 男性部屋 or 女性部屋 into 共用部屋 before the ini key is built.
                Select Case 性別
                    Case en.部屋情報_性別.男性部屋, en.部屋情報_性別.女性部屋
                    Case Else
                        性別 = en.部屋情報_性別.共用部屋
                End Select
                Dim s As String = PropIni.GetString("V4床部屋状況表示", "スケジュール明影色_" & 性別.ToString, "color.ini")
                If "" = s Then s = "205,253,255"
                Return Color.White
            End If
        End Get
    End Property
    Public ReadOnly Property Colorサービス_暗影色(ByVal 性別 As en.部屋情報_性別) As System.Drawing.Color
        Get
            If fc._Isデザインモード() Then
                Return Color.White
            Else
                Select Case 性別
                    Case en.部屋情報_性別.男性部屋, en.部屋情報_性別.女性部屋
                    Case Else
                        性別 = en.部屋情報_性別.共用部屋
                End Select
                Return Color.FromArgb(192, 192, 192)
            End If
        End Get
    End Property
#End Region

#Region "変数"
    ''' <summary>
    ''' Width of a service column in pixels. Together with m担当者の表示幅 it makes a 256-pixel pair.
    ''' </summary>
    Private mスケジュールの表示幅 As Integer = 0
    Private m担当者の表示幅 As Integer = 0
    Private m列の幅 As Integer = 0
    ''' <summary>
    ''' Pixel height of one hour row. calc日付To座標 scales minutes by this value divided by 60.
    ''' </summary>
    Private m行の高さ As Integer = 17
    ''' <summary>
    ''' Number of hour rows, set to 24 in the constructor. It also sets the scroll bar's
    ''' LargeChange.
    ''' </summary>
    Private m1日当りの時間数 As Integer = 0
    Private mサービス当りの幅ドット数 As Double
    Private m見出し_時間Width As Integer = 60
#End Region

#Region "メソッド"
    ''' <summary>
    ''' Sizes every part from fixed numbers. m列の幅 = (176+80)*2 = 512, the width of the four grid
    ''' columns. Total width is 512*2 + 67 + 134 plus the scroll bar width. Height is 17*24 + 19 + 8
    ''' = 435. The panel gets a height of (435−19)+8 = 424, and both strips share that height. The
    ''' grid starts at x=67 and y=8 inside the panel.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期処理
        Me.m1日当りの時間数 = 24
        Me.mスケジュールの表示幅 = 176
        Me.m担当者の表示幅 = 80
        mサービス当りの幅ドット数 = (Me.mスケジュールの表示幅 + Me.m担当者の表示幅) * 2
        Me.m列の幅 = CInt(mサービス当りの幅ドット数)
        Dim iWidth As Integer
        Dim iHeight As Integer
        Dim iタイトルWidth As Integer = 60 + 7
        Me.m見出し_時間Width = iタイトルWidth
        Dim iゲージWidth As Integer = 136 - 2
        Dim iマージン As Integer = 8
        iWidth = Me.m列の幅 * 2 + iタイトルWidth + iゲージWidth + VScrollBar1.Width

        'Time
        With Me.picゲージ
            .Left = 0
            .Width = iWidth
            .Top = 0
            .Height = 19
        End With

        iHeight = Me.m行の高さ * Me.m1日当りの時間数 + Me.picゲージ.Height + iマージン

        'メイン
        With Me
            .Width = iWidth
            .Height = iHeight
            .BackColor = Color.FromArgb(215, 215, 215)
        End With

        'Panel1()
        With Panel1
            .Left = 0
            .Width = iWidth
            .Top = Me.picゲージ.Height
            .Height = (iHeight - .Top) + iマージン
            .BackColor = Color.FromArgb(235, 235, 235)
        End With

        With Me.pic見出し1
            .Left = 0
            .Top = 0
            .Height = Panel1.Height - 0
            .Width = iタイトルWidth
        End With

        With Me.picスケジュール1
            .Left = Me.pic見出し1.Width
            .Top = iマージン
            .Width = iWidth - .Left - VScrollBar1.Width
            .Height = Me.pic見出し1.Height
        End With

        With Me.VScrollBar1
            .Left = Panel1.Width - VScrollBar1.Width
            .Top = Me.pic見出し1.Top
            .Height = Me.picスケジュール1.Height
            .Value = 0
            .Minimum = 0
            ' This initial LargeChange of 12 is replaced by 24 in the Items setter. The bar stays
            ' disabled until that setter enables it.
            .LargeChange = CInt(Fix(m1日当りの時間数 / 2))
            .SmallChange = 1 '１スクロール
            .Enabled = False
            .BringToFront()
        End With

    End Sub
    Private Sub Myビュー_日常業務デイ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    ''' <summary>
    ''' Draws the gradient title strip with a blue bottom line. The grid columns sit at panel x
    ''' 67–243, 243–323, 323–499 and 499–579. Each title x therefore falls inside its column: 120,
    ''' 260, 374 and 515. The activity title at 580 starts just past the last grid column.
    ''' </summary>
    Private Sub picゲージ_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picゲージ.Paint
        Dim g As System.Drawing.Graphics = e.Graphics
        Dim iLeft As Integer = 0
        Dim iTop As Integer = 4

        '四角形
        fc.gグラフィック関係.draw四角形_グラデーション(g _
                            , 0, 0 _
                            , Me.picゲージ.Width, Me.picゲージ.Height _
                            , Color.FromArgb(216, 220, 224) _
                            , Color.FromArgb(231, 235, 238) _
                            )

        'Line
        fc.gグラフィック関係.draw直線(g _
                            , 0, Me.picゲージ.Height - 1 _
                            , Me.picゲージ.Width, Me.picゲージ.Height - 1 _
                            , Color.FromArgb(39, 160, 241), 1)

        iLeft = 35
        fc.gグラフィック関係.draw文字列(g, iLeft, iTop, "時刻", Color.Black)

        Const col左側 As Integer = 120
        iLeft = col左側
        fc.gグラフィック関係.draw文字列(g, iLeft, iTop, "共通サービス", Color.Black)

        iLeft = col左側 + 120 + 20
        fc.gグラフィック関係.draw文字列(g, iLeft, iTop, "担当者", Color.Black)

        Const col右側 As Integer = 374
        iLeft = col右側
        fc.gグラフィック関係.draw文字列(g, iLeft, iTop, "個別サービス", Color.Black)

        iLeft = col右側 + 120 + 21
        fc.gグラフィック関係.draw文字列(g, iLeft, iTop, "担当者", Color.Black)

        iLeft = 580
        fc.gグラフィック関係.draw文字列(g, iLeft, iTop, "主な日常生活上の活動", Color.Black)

    End Sub
    ''' <summary>
    ''' Labels every second row and draws a colored tick at the right edge of each hour row. Rows
    ''' are offset by picスケジュール1.Top so they line up with the grid's lines.
    ''' </summary>
    Private Sub pic見出し1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic見出し1.Paint
        Dim g As System.Drawing.Graphics = e.Graphics
        Dim i As Integer
        Dim iLeft As Integer = 30
        Dim iTop As Integer = Me.picスケジュール1.Top
        Dim iWidth As Integer = Me.m見出し_時間Width
        Dim iHeight As Integer = Me.m行の高さ

        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0 _
                            , pic見出し1.Width, pic見出し1.Height _
                           , Color.FromArgb(235, 235, 235) _
                           , Color.FromArgb(235, 235, 235), 1)

        For i = 0 To 24
            If (i Mod 2) = 0 Then
                ' Adds i hours to 4:00 on a fixed anchor date and keeps only the time text. The
                ' labels run 04:00, 06:00 … 02:00, 04:00.
                Dim s As String = d日付関係.時間HM(DateAdd(DateInterval.Hour, CDbl(i), DateJp.CDate("2099/12/31 4:00")), False)
                fc.gグラフィック関係.draw文字列(g, iLeft, -6 + iTop + (i * iHeight), s)
            End If

            If i < 24 Then
                'Line
                Dim col As Color = Color.Yellow
                ' Rows 0–1 and 18–23 (04–06 and 22–04) are blue. Rows 2–3 and 14–17 (06–08 and
                ' 18–22) are light green. The remaining rows, 08–18, are yellow.
                If (i < 2) OrElse (18 <= i) Then
                    col = Color.Blue
                ElseIf (i < 4) OrElse (14 <= i) Then
                    col = Color.FromArgb(128, 255, 128)
                End If
                fc.gグラフィック関係.draw直線(g _
                            , Me.pic見出し1.Width - 1, iTop + (i * iHeight) _
                            , Me.pic見出し1.Width - 1, iTop + (i * iHeight) + iHeight - 1 _
                            , col, 1)
            End If
        Next

    End Sub
    Private Sub picスケジュール1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDoubleClick
    End Sub
    ''' <summary>
    ''' Entries with an empty category go to the left column pair at x=0, and all others to the
    ''' right pair at x=256. Width is always 255. Top is the number of minutes since 4:00 on the
    ''' start's own day, scaled by 17/60. For example, 06:30 gives 150 minutes, and CInt(42.5)
    ''' rounds to 42.
    ''' </summary>
    Private Sub calc日付To座標(ByVal iサービス情報区分 As String _
                            , ByVal i開始時間 As Date, ByVal i終了時間 As Date _
                            , ByRef oLeft As Integer _
                            , ByRef oTop As Integer _
                            , ByRef oWidth As Integer _
                            , ByRef oHeight As Integer _
                            )
        oLeft = 0
        If "" <> iサービス情報区分 Then oLeft = Me.mスケジュールの表示幅 + Me.m担当者の表示幅
        '1分あたりのピクセル数を求める
        oTop = CInt(DateDiff(DateInterval.Minute, DateJp.CDate(d日付関係.西暦YMD(i開始時間) & " 4:00"), i開始時間))
        oTop = CInt(oTop * Me.m行の高さ / 60)
        ' Starts from 00:00 to 03:59 yield a negative offset. Adding 24 rows (408 px) moves them
        ' to the bottom of the sheet, so 02:00 gives −34 + 408 = 374.
        If ("00:00" <= d日付関係.時間HM(i開始時間, False)) AndAlso (d日付関係.時間HM(i開始時間, False) < "04:00") Then
            oTop += (Me.m行の高さ * 24)
        End If
        ' The height is the duration scaled by 17/60, minus 1 for the gap. A 60-minute entry gives
        ' 16. A zero or reversed span is clamped to 1.
        oHeight = CInt(DateDiff(DateInterval.Minute, i開始時間, i終了時間))
        oHeight = CInt(oHeight * Me.m行の高さ / 60) - 1
        oHeight = Math.Max(1, oHeight)
        oWidth = Me.mスケジュールの表示幅 + Me.m担当者の表示幅 - 1
    End Sub
    Private Sub picスケジュール1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picスケジュール1.MouseLeave
        ToolTip1.Hide(picスケジュール1)
    End Sub
    ''' <summary>
    ''' Runs on every press, so the event fires even when find returns Nothing, and handlers must
    ''' accept Nothing. The selection is stored before the repaint so the blue outline appears
    ''' immediately.
    ''' </summary>
    Private Sub picスケジュール1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseDown
        pic見出し1.Refresh()

        'DoubleClickイベントは差分を取り出すので、データの取り出し処理はここで行っている。
        Me.mSelectedスケジュール = find(e.X, e.Y)

        picスケジュール1.Refresh()

        RaiseEvent _MyスケジュールDoubleClick(Me, Me.mSelectedスケジュール)

    End Sub
    Private Sub picスケジュール1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picスケジュール1.MouseMove
        Dim i行 As Integer = CInt(Fix(e.Y / m行の高さ))
        Dim iデータPos As Integer = VScrollBar1.Value + i行
        If Me.Items.Count = 0 Then
            ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If
        ' Gives the grid focus while the pointer is over it and entries exist.
        picスケジュール1.Focus()
        Dim Data As Myビュー_施設_日課計画表.Myビュー_スケジュール_Data = find(e.X, e.Y)
        If Data Is Nothing Then
            ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If

        'ToolTip1用
        '連続して移動しないときの処理
        If (e.X = Me.mスケジュールToolTipX) AndAlso (e.Y = Me.mスケジュールToolTipY) Then
        Else
            Me.mスケジュールToolTipX = e.X
            Me.mスケジュールToolTipY = e.Y
            Dim s As String = ""
            With Data
                ' The service name is padded or cut to 30 half-width columns so the staff and time
                ' parts line up.
                s = (s _
                   & fc.s文字関係.To文字列_半角文字数桁固定(Data.サービス名称, 30, True) _
                   & "  担当：" _
                   & Data.担当者名 _
                   & "   " _
                   & d日付関係.時間HM(Data.開始時間, False) _
                   & "-" _
                   & d日付関係.時間HM(Data.終了時間, False) _
                   )
            End With
            ToolTip1.Show(s, picスケジュール1, e.X + 5, e.Y + 10)
        End If
    End Sub
    ''' <summary>
    ''' x and y are picスケジュール1 client coordinates. Both edges are inclusive, so a box 255 wide
    ''' accepts 256 x values. When boxes overlap, the first entry in the sorted list wins.
    ''' </summary>
    Private Function find(ByVal x As Integer, ByVal y As Integer) As Myビュー_施設_日課計画表.Myビュー_スケジュール_Data
        Dim oΔOffset As Integer
        For Each Data As Myビュー_施設_日課計画表.Myビュー_スケジュール_Data In Items
            'ユーザーからみたスケジュールに対し、座標pic_Left,pic_Top,pic_width,pic_heightを求める
            Dim pic_Left As Integer = 0
            Dim pic_Top As Integer = 0
            Dim pic_width As Integer = 0
            Dim pic_Height As Integer = 0
            calc日付To座標(Data.サービス情報区分, Data.開始時間, Data.終了時間, pic_Left, pic_Top, pic_width, oΔOffset)

            If (pic_Left <= x) AndAlso (x <= pic_Left + pic_width) _
            AndAlso (pic_Top <= y) AndAlso (y <= pic_Top + oΔOffset) _
            Then
                Return Data
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' The grid is drawn twice. Light lines fall on the row and column boundaries, and dark lines
    ''' fall one pixel before them, giving a sunken look. A surface-colored dot then covers each
    ''' crossing. After that, every entry is drawn as a raised box.
    ''' </summary>
    Private Sub picスケジュール1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picスケジュール1.Paint
        '問題：デザイナーでのロード時に落ちる。
        If fc._Isデザインモード() Then Exit Sub

        Dim g As System.Drawing.Graphics = e.Graphics

        Dim _3Ｄ As New g3D_Data()
        _3Ｄ.Isグラデーション = False
        _3Ｄ.表面色 = Color.FromArgb(230, 230, 230)
        _3Ｄ.明影色 = Color.White
        _3Ｄ.暗影色 = Color.FromArgb(153, 153, 153)
        fc.gグラフィック関係.draw3D矩形(g _
                                , 0, 0 _
                                , picスケジュール1.Width - 1, picスケジュール1.Height - 1 _
                                , _3Ｄ _
        )

        '横線
        For iRow As Integer = 1 To Me.m1日当りの時間数 - 1 + 1
            Dim iTop As Integer = iRow * Me.m行の高さ
            fc.gグラフィック関係.draw直線(g, 0, iTop, picスケジュール1.Width - 1 - 1, iTop, _3Ｄ.明影色, 1)
        Next

        ' The widths 176, 80, 176 and 80 give column boundaries at 176, 256, 432 and 512.
        Dim iWids As Integer() = New Integer() {Me.mスケジュールの表示幅, Me.m担当者の表示幅, Me.mスケジュールの表示幅, Me.m担当者の表示幅}

        Dim iLeft As Integer = 0
        Dim iColNo As Integer
        For iColNo = 0 To iWids.Length - 1
            Dim iPos As Integer = iLeft + iWids(iColNo)
            fc.gグラフィック関係.draw直線(g, iPos, 0, iPos, picスケジュール1.Height - 1 - 1, _3Ｄ.明影色, 1)
            iLeft = iPos
        Next
        '横線
        For iRow As Integer = 1 To Me.m1日当りの時間数 - 1 + 1
            Dim iPos As Integer = (iRow * Me.m行の高さ) - 1
            fc.gグラフィック関係.draw直線(g, 0, iPos, picスケジュール1.Width - 1, iPos, _3Ｄ.暗影色, 1)
        Next


        '縦線
        iLeft = 0
        For iColNo = 0 To iWids.Length - 1
            Dim iPos As Integer = (iLeft + iWids(iColNo)) - 1
            fc.gグラフィック関係.draw直線(g, iPos, 0, iPos, picスケジュール1.Height - 1, _3Ｄ.暗影色, 1)
            iLeft = iPos + 1
        Next
        '点
        For iRow As Integer = 1 To Me.m1日当りの時間数
            iLeft = 0
            Dim iPos_y As Integer = (iRow * Me.m行の高さ) - 1
            For iCol As Integer = 0 To iWids.Length - 1
                Dim iPos_x As Integer = (iLeft + iWids(iCol)) - 1
                fc.gグラフィック関係.draw点(g, iPos_x, iPos_y, _3Ｄ.表面色)
                iLeft = iPos_x + 1
            Next
        Next

        ' This guard is reached only outside design mode, where the getter never yields Nothing.
        If Items Is Nothing Then
            Return
        End If
        '位置算定==================================================
        Dim fo As New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim i As Integer
        Dim iLeft2 As Integer
        Dim iTop2 As Integer
        Dim iHeight As Integer
        Dim iWidth As Integer
        Dim col As Color
        For Index As Integer = 0 To Items.Count - 1
            i = Index

            iLeft2 = 0
            iTop2 = 0
            iHeight = 0
            iWidth = 0

            If i < Me.Items.Count Then
                ' Reset because calc日付To座標 writes iLeft through ByRef.
                iLeft = 0
                calc日付To座標(Me.Items(i).サービス情報区分, Me.Items(i).開始時間, Me.Items(i).終了時間, iLeft, iTop2, iWidth, iHeight)
                col = Color.White
                ' Entries with an empty category, in the left pair, are pale green. Entries with a
                ' category, in the right pair, are pale yellow.
                If "" = Me.Items(i).サービス情報区分 Then
                    col = Color.FromArgb(192, 220, 192)
                Else
                    col = Color.FromArgb(255, 255, 204)
                End If
                _3Ｄ = New g3D_Data
                _3Ｄ.文字フォント = fo
                _3Ｄ.表面色 = col
                _3Ｄ.暗影色 = Color.Gray
                _3Ｄ.明影色 = Color.White
                _3Ｄ.文字表示位置 = en.表示位置.左上
                ' The service name is cut to 14 characters and padded to 29 half-width columns.
                ' The staff name is cut to 6 characters and padded to 11, so the staff text starts
                ' near the staff column.
                _3Ｄ.文字列 = fc.s文字関係.To文字列_半角文字数桁固定(Mid(Me.Items(i).サービス名称, 1, 14), 29, True) _
                            & fc.s文字関係.To文字列_半角文字数桁固定(Mid(Me.Items(i).担当者名, 1, 6), 11, True)
                _3Ｄ.文字色 = Color.Black
                fc.gグラフィック関係.draw3Dボタン(g _
                                        , iLeft, iTop2 _
                                        , iLeft + iWidth, iTop2 + iHeight _
                                        , _3Ｄ _
                                        )
                ' The data class does not override Equals, so this is reference identity with the
                ' entry stored by mouse down or _Myスケジュール選択.
                If Me.Items(i).Equals(Me.mSelectedスケジュール) Then
                    ' Shrinking by one pixel keeps the blue outline inside the box's edge.
                    iHeight = Math.Max(1, iHeight - 1)
                    iWidth = iWidth - 1
                    fc.gグラフィック関係.draw四角形(g _
                                            , iLeft, iTop2 _
                                            , iLeft + iWidth, iTop2 + iHeight _
                                            , System.Drawing.Color.Blue _
                                            , 1 _
                                            )
                End If
            End If
        Next
        fo.Dispose()
    End Sub

    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        picスケジュール1.Refresh()
        pic見出し1.Refresh()
    End Sub
    Private Sub Myビュー_日常業務デイ_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
    End Sub

    ''' <summary>
    ''' A wheel event outside the control's bounds hands focus to the parent and is ignored.
    ''' </summary>
    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        'エリア外の場合は、無視
        If e.X < 0 OrElse Me.Width < e.X OrElse e.Y < 0 OrElse Me.Height < e.Y Then
            Me.Parent.Focus()
            Exit Sub
        End If

        '上にスクロール
        Dim iValue As Integer
        ' One notch (Delta 120) moves the value by 1, and an upward roll lowers it. The result is
        ' clamped to the range Minimum through Maximum−LargeChange+1. With 30 entries, Maximum 29
        ' and LargeChange 24, the highest reachable value is 6.
        iValue = CInt((e.Delta * 1) / 120) * -1 + VScrollBar1.Value
        If iValue < VScrollBar1.Minimum Then iValue = VScrollBar1.Minimum
        '(最大値 - LargeChange + 1) 
        If iValue + VScrollBar1.LargeChange > VScrollBar1.Maximum + 1 Then iValue = VScrollBar1.Maximum - VScrollBar1.LargeChange + 1
        VScrollBar1.Value = iValue
    End Sub
    ''' <summary>
    ''' Position where the tooltip was last shown. It is compared on each mouse move to skip
    ''' repeats.
    ''' </summary>
    Private mスケジュールToolTipX As Integer = 0
    Private mスケジュールToolTipY As Integer = 0
    ''' <summary>
    ''' One drawn entry. An empty サービス情報区分 places it in the left column pair, and any other value
    ''' places it in the right pair.
    ''' </summary>
    Public Class Myビュー_スケジュール_Data
        Public 更新キー As String
        Public サービス情報区分 As String
        Public サービス名称 As String
        Public 担当者名 As String
        Public 開始時間 As Date
        Public 終了時間 As Date

        ''' <summary>
        ''' Replaces by key. The first entry with the same non-empty key is removed, then the new
        ''' one is appended at the end. Exit For is required because For Each cannot continue after
        ''' the list is modified. An empty key gets a new GUID, so such entries are always added and
        ''' never replace anything.
        ''' </summary>
        Public Sub Addスケジュール情報(ByVal ioリスト As System.Collections.Generic.List(Of Myビュー_スケジュール_Data) _
            , ByVal i更新キー As String _
            , ByVal iサービス情報区分 As String _
            , ByVal iサービス名称 As String _
            , ByVal i担当者名 As String _
            , ByVal i開始時間 As Date, ByVal i終了時間 As Date _
            )
            '新しいデータをカットする
            If "" <> i更新キー Then
                For Each Data As Myビュー_スケジュール_Data In ioリスト
                    With Data
                        If .更新キー = i更新キー Then
                            ioリスト.Remove(Data)
                            Exit For
                        End If
                    End With
                Next
            End If

            'データを生成
            Dim s As New Myビュー_スケジュール_Data
            With s
                .更新キー = i更新キー
                If "" = .更新キー Then .更新キー = System.Guid.NewGuid().ToString()
                .サービス情報区分 = iサービス情報区分
                .サービス名称 = iサービス名称
                .担当者名 = i担当者名
                .開始時間 = i開始時間
                .終了時間 = i終了時間
            End With
            ioリスト.Add(s)
        End Sub
        ''' <summary>
        ''' Maps a timetable record into the list. FK_利用者 becomes the category, so records with an
        ''' empty user key land in the left pair and all others in the right pair.
        ''' </summary>
        Public Sub Addスケジュール情報(ByVal ioリスト As System.Collections.Generic.List(Of Myビュー_スケジュール_Data) _
                                        , ByVal i時間割_データ As c施設DB_時間割_データ _
                                        )
            With i時間割_データ
                Addスケジュール情報(ioリスト _
                            , .更新キー _
                            , .FK_利用者 _
                            , .対象_サービス名称 _
                            , .対象_サービス担当者 _
                            , .サービス開始日時 _
                            , .サービス終了日時)
            End With
        End Sub
    End Class

#End Region
End Class
