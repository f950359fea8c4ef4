' Draws a month grid for outing and overnight-stay management: bed rows down the side, grouped
' into floor and room headers, days across the top, reservations as 3D bars, and outings and stays
' overlaid on those bars. A caller assigns Items, a list of rooms, each carrying its reservations.
' The setter sorts that list and passes it to 表示用_Items, which applies the 絞込み_ filter fields to
' build the list that the paint handlers read. Items_外出外泊 supplies the outing overlays. Mouse
' handlers hit-test with find, find_外出外泊スケジュール and find_外泊空床利用予約, store the hovered cell in
' mEvent日付 and mEvent行Idx, and raise the events declared below. After changing a filter field,
' callers must call Refresh for the filter to take effect.
Imports FCLib

Public Class Myビュー_日常業務_外出外泊管理
#Region "イベント"
    ''' <summary>
    ''' 行idx is an index into Items, not into the filtered 表示用_Items, and 日付 is the 1-based day of
    ''' the displayed month.
    ''' </summary>
    Public Event _Myビュー背景DoubleClick(行idx As Integer, 日付 As Integer)
    Public Event _My予約情報DoubleClick(sender As Myビュー_日常業務_外出外泊管理, Selected予約スケジュール As cデータ_予約情報)
    Public Event _My外出外泊Click(sender As Myビュー_日常業務_外出外泊管理, Selected外出外泊スケジュール As cデータ_外出外泊)
    Public Event _My外出外泊DoubleClick(sender As Myビュー_日常業務_外出外泊管理, Selected外出外泊スケジュール As cデータ_外出外泊)
#End Region

    ''' <summary>
    ''' Backing list for Items. The getter creates it on first use, so outside design mode Items
    ''' never returns Nothing.
    ''' </summary>
    Private mItems As List(Of Myビュー_部屋情報_Data)

    ''' <summary>
    ''' Floor filter, compared with 建物情報 &amp; vbTab &amp; フロア, the same form as the combo values
    ''' built by Makeフロア情報リスト. An empty string turns it off.
    ''' </summary>
    Public 絞込み_フロア情報 As String = ""
    ''' <summary>
    ''' Number of days, starting at 対象日, on which a bed must have no reservation to stay visible. 0
    ''' turns the filter off.
    ''' </summary>
    Public 絞込み_期間 As Integer = 0
    ''' <summary>
    ''' Sex filter. The default value 0 (Nothing for an enum) turns it off.
    ''' </summary>
    Public 絞込み_性別 As en.部屋情報_性別 = 0
    ''' <summary>
    ''' Matched against each user's YomiIndex. 0 turns it off.
    ''' </summary>
    Public 絞込み_よみ As Integer = 0
    ''' <summary>
    ''' Prefix matched against the user's simeiKana. Nothing or an empty string turns it off.
    ''' </summary>
    Public 絞込み_氏名ｶﾅ As String

    ''' <summary>部屋情報リスト</summary>
    Public Property Items As List(Of Myビュー_部屋情報_Data)
        Get
            ' In the designer no data is shown, so both accessors return or exit early.
            If fc._Isデザインモード() Then Return Nothing
            If mItems Is Nothing Then mItems = New List(Of Myビュー_部屋情報_Data)
            Return mItems
        End Get
        Set(Value As List(Of Myビュー_部屋情報_Data))
            If fc._Isデザインモード() Then Exit Property
            If mItems Is Nothing Then mItems = New List(Of Myビュー_部屋情報_Data)
            ' Assigning Nothing leaves the current rows, selection and scroll position unchanged.
            If Value Is Nothing Then Exit Property
            ' Any new assignment, including the early return in the count check below, clears the
            ' selected user and the selected reservation.
            Click利用者 = ""
            Clickスケジュール = Nothing
            ' The scroll bar is reset only when the row count changes, so reloading the same
            ' number of rooms keeps the scroll position. Example: 40 rows gives Maximum 39 with
            ' LargeChange 15, which enables the bar. 10 rows gives Maximum 9, and 15 > 9 disables
            ' it.
            If Not Value.Count = mItems.Count Then
                mItems = New List(Of Myビュー_部屋情報_Data)
                With Me.VScrollBar1
                    .Value = 0
                    .LargeChange = m表示部屋数         ' 何行表示されるか
                    .Maximum = Math.Max(.Minimum, Value.Count - 1) ' 宣言上は最大2だが、[-1]を行わないと数しか入らない(LargeChange)
                    ' Y = LargeChange / (Maximum-Minimum+LargeChange) * H
                    .Enabled = (.LargeChange <= .Maximum)
                End With
            End If
            ' The caller's list is kept by reference and sorted in place by building, floor, room
            ' and code. The assignment to 表示用_Items then applies the filters to it.
            mItems = Value
            mItems.Sort(New sort部屋情報Data)
            Me.表示用_Items = mItems
        End Set
    End Property

    Private m表示用_Items As List(Of Myビュー_部屋情報_Data)
    Public Property 表示用_Items As List(Of Myビュー_部屋情報_Data)
        Get
            If fc._Isデザインモード() Then Return Nothing
            Return m表示用_Items
        End Get
        Set(Value As List(Of Myビュー_部屋情報_Data))
            ' Assigning Nothing keeps the previous filtered list.
            If Value Is Nothing Then Exit Property

            ' 絞り込み条件に該当する行だけを表示用リストに追加する
            Me.m表示用_Items = New List(Of Myビュー_部屋情報_Data)

            ' A row is added only if it passes every active filter. Each filter that fails skips
            ' the row with Continue For.
            For Each myビュー_部屋情報 In Value
                ' 全部
                If "" = Me.絞込み_フロア情報 AndAlso
                     0 = Me.絞込み_期間 AndAlso
                        Nothing = Me.絞込み_性別 AndAlso
                        String.IsNullOrEmpty(Me.絞込み_氏名ｶﾅ) AndAlso
                        0 = Me.絞込み_よみ Then

                    Me.m表示用_Items.Add(myビュー_部屋情報)
                    Continue For
                End If

                ' Keeps the row if at least one of its reservations belongs to a user with the
                ' requested YomiIndex. Each reservation triggers one cache lookup.
                If 0 < Me.絞込み_よみ Then
                    Dim 頭文字 As String = ""

                    Dim buf As Boolean = False
                    For Each rsv In myビュー_部屋情報.予約情報リスト
                        Dim U = mCashManager.Get利用者情報(rsv.FK_利用者)
                        If U.YomiIndex = Me.絞込み_よみ Then
                            buf = True
                            Exit For
                        End If
                    Next
                    If Not buf Then Continue For
                End If

                ' Keeps the row if any reservation's user kana starts with the filter text. A
                ' Nothing kana is treated as "" and so never matches.
                If Not String.IsNullOrEmpty(Me.絞込み_氏名ｶﾅ) Then
                    Dim buf As Boolean = False
                    For Each rsv In myビュー_部屋情報.予約情報リスト
                        Dim U = mCashManager.Get利用者情報(rsv.FK_利用者)
                        If (If(U.simeiKana, "")).StartsWith(絞込み_氏名ｶﾅ) Then
                            buf = True
                            Exit For
                        End If
                    Next
                    If Not buf Then Continue For
                End If

                ' Exact match on building, tab and floor, so a value built any other way filters
                ' out every row.
                If Not "" = Me.絞込み_フロア情報 Then
                    If Not myビュー_部屋情報.建物情報 + vbTab + myビュー_部屋情報.フロア = Me.絞込み_フロア情報 Then Continue For
                End If

                ' Vacancy filter: each day from 対象日 to 対象日 + 期間 - 1 must have no reservation on
                ' this bed. Example: 期間 3 with 対象日 on the 10th checks the 10th, 11th and 12th, and
                ' one reservation on the 11th hides the row.
                Dim buf2 As Boolean = False
                If 0 < Me.絞込み_期間 Then
                    If myビュー_部屋情報.ベッド名称 = "B123" Then
                        myビュー_部屋情報 = myビュー_部屋情報
                    End If
                    buf2 = True
                    For index = 0 To Me.絞込み_期間 - 1
                        Dim dd = DateAdd(DateInterval.Day, index, Me.対象日)    ' DateJP
                        Dim buf = myビュー_部屋情報.Get予約情報Array(New List(Of Myビュー_部屋情報_Data) From {myビュー_部屋情報}, myビュー_部屋情報.コード, dd)
                        If 0 < buf.Length Then
                            buf2 = False
                            Exit For
                        End If
                    Next
                    If Not buf2 Then Continue For
                End If

                ' 部屋行をクリック(選択)するとその部屋に入れる人に絞り込む。
                buf2 = False
                ' Sex filter over the whole room: every row in Value sharing this row's building,
                ' floor and room, this row included, must have at least one reservation on 対象日,
                ' and every one of those reservations must match 絞込み_性別. Any empty bed or
                ' mismatched reservation in the room hides this row.
                If Not Nothing = Me.絞込み_性別 Then
                    If myビュー_部屋情報.部屋 = "3号室" Then
                        myビュー_部屋情報 = myビュー_部屋情報
                    End If

                    Dim YMD = fc.d日付関係.日付D_Int(対象日)
                    buf2 = True
                    For Each myビュー_部屋情報0 In Value
                        If myビュー_部屋情報.建物情報 = myビュー_部屋情報0.建物情報 AndAlso
                            myビュー_部屋情報.フロア = myビュー_部屋情報0.フロア AndAlso
                            myビュー_部屋情報.部屋 = myビュー_部屋情報0.部屋 Then

                            Dim buf = myビュー_部屋情報0.Get予約情報Array(New List(Of Myビュー_部屋情報_Data) From {myビュー_部屋情報0}, myビュー_部屋情報0.コード, 対象日)
                            If 0 = buf.Length Then
                                buf2 = False
                                Exit For
                            End If

                            For Each rsv In buf
                                ' Exit For leaves only this inner loop, but buf2 stays False, so
                                ' the row is still rejected after the outer scan ends.
                                If Not rsv.en性別 = Me.絞込み_性別 Then
                                    buf2 = False
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                    If Not buf2 Then Continue For
                End If

                ' Reached only when every active filter has passed.
                Me.m表示用_Items.Add(myビュー_部屋情報)
            Next

        End Set
    End Property

    ''' <summary>
    ''' Reapplies the current filters from Items to 表示用_Items, then repaints the gauge, the headers
    ''' and the schedule. Call this after changing 絞込み_ fields.
    ''' </summary>
    Public Sub Refresh()
        Me.表示用_Items = Me.Items
        Me.picゲージ.Refresh()
        Me.pic見出し1.Refresh()
        Me.picスケジュール1.Refresh()
    End Sub

    ''' <summary>
    ''' Width in pixels of one day column, copied from m1日当りのドット数 in the constructor. Mouse x
    ''' coordinates are divided by it to find the day.
    ''' </summary>
    Private mDayWidth As Integer = 0
    ''' <summary>
    ''' Height in pixels of one bed row. Mouse y coordinates are divided by it to find the row.
    ''' </summary>
    Private mDayHeight As Integer = 17
    ''' <summary>
    ''' Number of bed rows visible at once. It also sets the scroll bar's LargeChange and the number
    ''' of rows painted.
    ''' </summary>
    Private m表示部屋数 As Integer = 15

    ''' <summary>
    ''' Pixels per day as a Double, so hour positions can use a fraction of it (21 / 24 = 0.875
    ''' pixels per hour).
    ''' </summary>
    Private m1日当りのドット数 As Double
    Private m見出し_フロアWidth As Integer = 50
    ''' <summary>
    ''' Replaced with 120 on every header paint, which also moves the tooltip threshold in
    ''' pic部屋1_MouseMove and the start of the bed column.
    ''' </summary>
    Private m見出し_部屋Width As Integer = 80

    '
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        Me.InitializeComponent()
        m1日当りのドット数 = 21
        mDayWidth = m1日当りのドット数

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim hh As Integer
        Dim ww As Integer
        Dim 見出し幅 As Integer = 245
        ' Room for 31 day columns plus the header and the scroll bar: 21 * 31 + 245 = 896 pixels
        ' before the scroll bar width is added.
        ww = mDayWidth * 31 + 見出し幅 + VScrollBar1.Width
        With Me.picゲージ
            .Left = 0
            .Width = ww
            .Top = 0
            ' 上にNクリック文字を上げる
            .Height = 38
            .BackColor = Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        End With
        ' 15 rows of 17 pixels under the 38-pixel gauge, which is 293 pixels.
        hh = mDayHeight * m表示部屋数 + Me.picゲージ.Height
        With Me
            .Width = ww
            .Height = hh
            .BackColor = Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        End With
        With Me.Panel1
            .Left = 0
            .Width = ww
            .Top = Me.picゲージ.Height
            .Height = hh - .Top
            .BackColor = Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        End With
        ' Panel内
        With pic見出し1
            .Left = 0
            .Top = 0
            .Height = Me.Panel1.Height
            .Width = 見出し幅
            .BackColor = Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        End With
        With picスケジュール1
            ' The schedule area starts right after the 245-pixel header, so x = 0 in the schedule
            ' mouse handlers is the left edge of day 1.
            .Left = Me.pic見出し1.Width
            .Top = Me.pic見出し1.Top
            .Width = ww - .Left - VScrollBar1.Width
            .Height = Me.pic見出し1.Height
        End With
        With VScrollBar1
            .Left = Me.Panel1.Width - VScrollBar1.Width
            .Top = Me.pic見出し1.Top
            .Height = Me.picスケジュール1.Height
            .Value = 0
            .Minimum = 0
            ' Starting value of Fix(15 / 2) = 7. The Items setter replaces it with m表示部屋数 when the
            ' row count changes.
            .LargeChange = Fix(m表示部屋数 / 2)
            .SmallChange = 1
            .Enabled = False
        End With
        ' Set through the property so the setter also positions the time marker.
        If fc._Isデザインモード() Then
            Me.対象日 = Now
        Else
            Me.対象日 = fc.d日付関係.当日(False)
        End If

    End Sub
    ' コントロールを作成する際の、色の設定
#Region "色の設定"

    ''' <summary>
    ''' Every colour property returns White in the designer. At run time the floor colours are fixed
    ''' greys.
    ''' </summary>
    Public ReadOnly Property Colorフロア文字色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Color.Black
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property Colorフロア表面色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property Colorフロア明影色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property Colorフロア暗影色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
            Return Color.White
        End Get
    End Property

    Default Public ReadOnly Property Color部屋文字色(性別 As en.部屋情報_性別) As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Color.Black
            Return Color.White
        End Get
    End Property
    ''' <summary>
    ''' Reads the key "部屋表面色_" plus the enum name of the sex from the V4空床管理 section of color.ini.
    ''' When the read returns "", the default string below is passed to PropIni.ToRGB instead.
    ''' </summary>
    Public ReadOnly Property Color部屋表面色(性別 As en.部屋情報_性別) As Color
        Get
            If (Not fc._Isデザインモード()) Then
                Dim buf = PropIni.GetString("V4空床管理", "部屋表面色_" & 性別.ToString(), "color.ini")
                If "" = buf Then
                    buf = "164,203,247"
                End If
                Return PropIni.ToRGB(buf, 255)
            End If
            Return Color.White
        End Get
    End Property
    ''' <summary>
    ''' Same lookup as Color部屋表面色, using the 部屋明影色_ key and its own default.
    ''' </summary>
    Public ReadOnly Property Color部屋明影色(性別 As en.部屋情報_性別) As Color
        Get
            If (Not fc._Isデザインモード()) Then
                Dim buf = PropIni.GetString("V4空床管理", "部屋明影色_" & 性別.ToString(), "color.ini")
                If "" = buf Then
                    buf = "205,253,255"
                End If
                Return PropIni.ToRGB(buf, 255)
            End If
            Return Color.White
        End Get
    End Property
    ''' <summary>
    ''' Same lookup as Color部屋表面色, using the 部屋暗影色_ key and its own default.
    ''' </summary>
    Public ReadOnly Property Color部屋暗影色(性別 As en.部屋情報_性別) As Color
        Get
            If (Not fc._Isデザインモード()) Then
                Dim buf = PropIni.GetString("V4空床管理", "部屋暗影色_" & 性別.ToString(), "color.ini")
                If "" = buf Then
                    buf = "123,152,185"
                End If
                Return PropIni.ToRGB(buf, 255)
            End If
            Return Color.White
        End Get
    End Property

    Public ReadOnly Property Colorベッド文字色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Color.Black
            Return Color.White
        End Get
    End Property
    ''' <summary>
    ''' Bed cells reuse the floor button colours.
    ''' </summary>
    Public ReadOnly Property Colorベッド表面色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Me.Colorフロア表面色
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property Colorベッド明影色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Me.Colorフロア明影色
            Return Color.White
        End Get
    End Property
    Public ReadOnly Property Colorベッド暗影色() As Color
        Get
            If (Not fc._Isデザインモード()) Then Return Me.Colorフロア暗影色
            Return Color.White
        End Get
    End Property

    Public Function Colorスケジュール文字色(is予約確定 As Boolean, 性別 As en.部屋情報_性別) As Color
        Return Color.Black
    End Function
    ''' <summary>
    ''' Delegates to the vacancy management view so reservation bars share one colour scheme in both
    ''' views. is入所 is True when 利用形態 does not contain "ショート".
    ''' </summary>
    Public Shared Function Colorスケジュール表面色(is予約確定 As Boolean, 性別 As en.部屋情報_性別, is入所 As Boolean) As Color
        Return Myビュー_施設利用管理_空床管理.Colorスケジュール表面色(is予約確定, 性別, is入所)
    End Function
    ''' <summary>空床管理と色合わせ</summary>
    Public Shared Function Colorスケジュール明影色(is予約確定 As Boolean, 性別 As en.部屋情報_性別, is入所 As Boolean) As Color
        Return Myビュー_施設利用管理_空床管理.Colorスケジュール明影色(is予約確定, 性別, is入所)
    End Function
    Public Shared Function Colorスケジュール暗影色(is予約確定 As Boolean, 性別 As en.部屋情報_性別, is入所 As Boolean) As Color
        Return Myビュー_施設利用管理_空床管理.Colorスケジュール暗影色(is予約確定, 性別, is入所)
    End Function

#End Region

    Private mビュー_開始時間 As Integer = 0

    Public ReadOnly Property _Myビュー開始時間 As Integer
        Get
            Return mビュー_開始時間
        End Get
    End Property

    Private m対象日 As DateTime  ' DateJp
    Public Property 対象日() As DateTime ' DateJp
        Get
            Return Me.m対象日
        End Get
        Set(Value As DateTime)
            ' The value is passed through fc.d日付関係.西暦YMD and DateJp.CDate before it is stored. The
            ' time marker is then repositioned for today, so it stays visible only while 対象日 is in
            ' the current month.
            Me.m対象日 = DateJp.CDate(fc.d日付関係.西暦YMD(Value))    ' DateJP
            Me.Set時間軸(fc.d日付関係.当日(False))
        End Set
    End Property

    Private Sub Myビュー_日常業務デイ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Draws the day number and the weekday initial for each day from 1 to the last day of 対象日's
    ''' month. The hovered day gets a white background, and 対象日's own day gets light grey (240)
    ''' unless it is also hovered.
    ''' </summary>
    Private Sub picゲージ_Paint(sender As Object, e As PaintEventArgs) Handles picゲージ.Paint
        Dim g = e.Graphics

        Dim LEFT座標 As Integer = 0
        Dim TOP座標 As Integer = 7

        Dim 年月日 As Date = Me.対象日

        Dim 表示月の末日 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(年月日)) ' DateJp
        For index As Integer = 1 To 表示月の末日
            Dim i日付の個数 = index

            ' Column text x = schedule left + (day - 1) * 21 + Fix(11 / 2) + 3. For day 1 that is
            ' 245 + 0 + 5 + 3 = 253.
            LEFT座標 = picスケジュール1.Left + (index - 1) * Me.mDayWidth +
                CType(Fix((Me.mDayWidth - 10) / 2), Integer) + 3

            Dim 背景色 = Color.White
            If index = Me.mEvent日付 OrElse
                        index = fc.d日付関係.日付D_Int(年月日) Then
                If index <> Me.mEvent日付 Then
                    背景色 = Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
                End If
                Dim 塗り左端 = picスケジュール1.Left + (index - 1) * Me.mDayWidth
                fc.gグラフィック関係.draw四角形_塗りつぶし(g, 塗り左端, 4, 塗り左端 + Me.mDayWidth - 1, picゲージ.Height - 1, 背景色, 背景色, 1)
            End If


            ' A space is prepended and only the last two characters are kept, which right-aligns
            ' the day: 1 becomes " 1" and 12 stays "12".
            Dim MM As String = " " & i日付の個数

            Dim 日付文字色 = Color.Black
            If index <> Me.mEvent日付 AndAlso
                       index = fc.d日付関係.日付D_Int(年月日) Then
                ' 当日
            End If
            fc.gグラフィック関係.draw文字列(g, LEFT座標 - 5, TOP座標, Mid(MM, Len(MM) - 2 + 1), 日付文字色)  ' 1=1ｹﾀ目から

            Dim 曜日文字色 = Color.Black
            If index <> Me.mEvent日付 AndAlso
                       index = fc.d日付関係.日付D_Int(年月日) Then
                '当日
            End If

            ' Only the first character of the weekday string is kept. "土" is drawn in blue and "日"
            ' in dark red.
            Dim YOUBI As String = Mid(fc.d日付関係.曜日_String(DateSerial(Year(年月日), Month(年月日), index)), 1, 1)

            If YOUBI = "土" Then
                曜日文字色 = Color.Blue
                If index <> Me.mEvent日付 AndAlso
                        index = fc.d日付関係.日付D_Int(年月日) Then
                    '当日
                End If
            ElseIf YOUBI = "日" Then
                曜日文字色 = Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
                If index <> Me.mEvent日付 AndAlso
                        index = fc.d日付関係.日付D_Int(年月日) Then
                    '当日
                End If
            End If
            Dim keta = 0
            ' Single-digit days are drawn 2 pixels further right so the weekday sits under the
            ' digit.
            If index < 10 Then keta = 2
            fc.gグラフィック関係.draw文字列(g, LEFT座標 - 5 + keta, TOP座標 + 14, YOUBI, 曜日文字色)  ' 1=1ｹﾀ目から

        Next
    End Sub

#Region "部屋見出し"

    Private Sub pic部屋1_MouseLeave(sender As Object, e As EventArgs) Handles pic見出し1.MouseLeave
        Me.ToolTip1.Hide(Me.pic見出し1)
    End Sub

    ' 部屋
    Private Sub pic部屋1_MouseMove(sender As Object, e As MouseEventArgs) Handles pic見出し1.MouseMove
        ' Converts the pointer to a data row: Fix(Y / 17) plus the scroll offset. For Y = 40 at
        ' scroll 3, that is 2 + 3 = 5.
        Dim ClickRowIdx As Integer = Fix(e.Y / Me.mDayHeight)
        Dim idx As Integer = Me.VScrollBar1.Value + ClickRowIdx
        ' The bed-name tooltip appears only over existing rows in the bed column, to the right of
        ' the floor and room columns.
        If (0 > idx) OrElse
                (idx >= Me.表示用_Items.Count) OrElse
                (e.X <= Me.m見出し_フロアWidth + Me.m見出し_部屋Width) Then
            Me.m部屋ToolTipX = 0
            Me.ToolTip1.Hide(Me.pic見出し1)
            Return
        End If

        Me.pic見出し1.Focus()

        ' The tooltip is shown again only when the pointer coordinates change from the last ones
        ' recorded.
        If (((e.X <> Me.m部屋ToolTipX) OrElse (e.Y <> Me.m部屋ToolTipY))) Then
            Me.m部屋ToolTipX = e.X
            Me.m部屋ToolTipY = e.Y
            Dim buf As String = ""
            With Me.表示用_Items(idx)

                buf = .ベッド名称
            End With
            Me.ToolTip1.Show(buf, Me.pic見出し1, e.X + 5, e.Y + 10)
        End If
    End Sub
    ''' <summary>
    ''' Three passes over the visible rows draw the floor, room and bed columns. Each pass runs one
    ''' index past the last visible row so that the final open group gets drawn.
    ''' </summary>
    Private Sub pic部屋1_Paint(sender As Object, e As PaintEventArgs) Handles pic見出し1.Paint
        If fc._Isデザインモード() Then Exit Sub
        If Me.表示用_Items Is Nothing Then Return
        Dim g = e.Graphics

        ' フォント指定
        Dim 描画フォント = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

        Dim size文字列のHeight As Integer
        Dim 上端 As Integer
        Dim size文字列のWidth As Integer
        ' vbTab serves as a "no group yet" marker, because it never equals a real key. The first
        ' row only opens a group.
        Dim 前回_フロア名 As String = vbTab
        上端 = 0
        size文字列のHeight = 0
        Dim i As Integer
        For index As Integer = 0 To Me.m表示部屋数
            i = VScrollBar1.Value + index

            ' A group is drawn when the key changes or when the rows run out. Example: rows 0 to 2
            ' on floor A and row 3 on floor B. At index 3, floor A is drawn from y = 0 with height
            ' 51, and 上端 becomes 51 for floor B.
            If index = Me.m表示部屋数 OrElse
                        Me.表示用_Items.Count <= i Then
                ' 最後のフロアを描画する
            ElseIf vbTab = 前回_フロア名 OrElse
                            前回_フロア名 = Me.表示用_Items.Item(i).建物情報 & vbTab & Me.表示用_Items.Item(i).フロア Then
                GoTo 次のフロア見出し
            End If

            Dim sp文字 As New g3D_Data
            sp文字.Isグラデーション = False
            sp文字.表面色 = Me.Colorフロア表面色
            sp文字.明影色 = Me.Colorフロア明影色
            sp文字.暗影色 = Me.Colorフロア暗影色
            sp文字.文字フォント = 描画フォント
            sp文字.文字色 = Colorフロア文字色
            sp文字.文字表示位置 = en.表示位置.左上


            ' 前回_フロア名 holds building, tab and floor, so s(0) is the building code and s(1) is the
            ' floor.
            Dim s() As String = Split(前回_フロア名, vbTab)
            sp文字.文字列 = c登録_NewType_部屋情報画面.Get建物名称(s(0)) & "" & s(1) & "階"
            ' Math.Max(0, 上端 - 1) makes every group after the first overlap the previous one by
            ' one pixel.
            fc.gグラフィック関係.draw3Dボタン(g, 0, Math.Max(0, 上端 - 1), Me.m見出し_フロアWidth + 0, 上端 + size文字列のHeight - 1, sp文字)

            上端 = index * Me.mDayHeight - 0
            size文字列のHeight = 0


次のフロア見出し:
            If index = Me.m表示部屋数 OrElse
                        Me.表示用_Items.Count <= i Then Exit For

            前回_フロア名 = Me.表示用_Items.Item(i).建物情報 & vbTab & Me.表示用_Items.Item(i).フロア
            size文字列のHeight = size文字列のHeight + Me.mDayHeight
        Next index

        前回_フロア名 = vbTab
        上端 = 0
        size文字列のHeight = 0
        Dim 表示対象の予約情報list As New List(Of en.部屋情報_性別)

        Dim 表示対象Items As List(Of Myビュー_部屋情報_Data)

        For index As Integer = 0 To Me.m表示部屋数
            i = Me.VScrollBar1.Value + index

            ' Rooms are grouped by the 部屋 value alone, so equal room names on adjacent rows merge
            ' even across floors.
            If index = Me.m表示部屋数 OrElse
                        Me.表示用_Items.Count <= i Then
                ' 最後の部屋を描画する
            ElseIf vbTab = 前回_フロア名 OrElse
                            前回_フロア名 = Me.表示用_Items.Item(i).部屋 Then
                GoTo 次の部屋見出し
            End If

            If 0 < size文字列のHeight Then
                Dim sp文字 As New g3D_Data
                sp文字.Isグラデーション = False
                Dim 性別 As en.部屋情報_性別 = 1
                ' A room takes the colour of a sex only when every reservation in it during the
                ' month has that one sex. Mixed or empty rooms fall back to sex value 1.
                If 表示対象の予約情報list.Count = 1 Then
                    性別 = 表示対象の予約情報list(0)
                End If
                sp文字.表面色 = Me.Color部屋表面色(性別)
                sp文字.明影色 = Me.Color部屋明影色(性別)
                sp文字.暗影色 = Me.Color部屋暗影色(性別)
                sp文字.文字フォント = 描画フォント
                sp文字.文字色 = Me.Color部屋文字色(性別)
                sp文字.文字表示位置 = en.表示位置.右下
                sp文字.文字列 = " " & fc.s文字関係.Mid_半角文字数指定(前回_フロア名, 16, False)
                ' Sets the room column width used by this paint and by later mouse hit tests.
                Me.m見出し_部屋Width = 120
                fc.gグラフィック関係.draw3Dボタン(g, Me.m見出し_フロアWidth + 1, 上端, Me.m見出し_フロアWidth + Me.m見出し_部屋Width + 0, 上端 + size文字列のHeight - 1, sp文字)
            End If

            上端 = index * Me.mDayHeight
            size文字列のHeight = 0
            表示対象の予約情報list = New List(Of en.部屋情報_性別)

次の部屋見出し:
            If index = Me.m表示部屋数 OrElse
                        Me.表示用_Items.Count <= i Then Exit For

            表示対象Items = New List(Of Myビュー_部屋情報_Data) From {Me.表示用_Items.Item(i)}

            ' Collects the distinct sexes of this row's reservations on each day of the month,
            ' which means one Get予約情報Array call per row per day.
            For nissu As Integer = 1 To DateTime.DaysInMonth(Year(Me.対象日), Month(Me.対象日))
                Dim 対象日 = DateSerial(Year(Me.対象日), Month(Me.対象日), nissu)
                Dim 作成した予約情報配列 = 表示対象Items(0).Get予約情報Array(表示対象Items, 表示対象Items(0).コード, 対象日)
                For Each edit予約情報 In 作成した予約情報配列
                    If Not 表示対象の予約情報list.Contains(edit予約情報.en性別) Then _
                        表示対象の予約情報list.Add(edit予約情報.en性別)
                Next
            Next

            前回_フロア名 = Me.表示用_Items.Item(i).部屋
            size文字列のHeight = size文字列のHeight + Me.mDayHeight
        Next index

        size文字列のWidth = pic見出し1.Width - (Me.m見出し_フロアWidth + Me.m見出し_部屋Width)

        前回_フロア名 = vbTab
        上端 = 0
        size文字列のHeight = 0
        For index As Integer = 0 To Me.m表示部屋数
            i = VScrollBar1.Value + index

            If index = Me.m表示部屋数 OrElse
                        Me.表示用_Items.Count <= i Then
                ' 最終行
            Else
                ' 通常表示
            End If

            ' Each bed is drawn one iteration late, because 上端 and the height are reset every
            ' iteration. That is why the highlight test below compares i - 1 with the hovered row.
            If 0 < size文字列のHeight Then
                Dim sp部屋 As New g3D_Data
                sp部屋.Isグラデーション = False

                sp部屋.表面色 = Me.Colorベッド表面色
                If i - 1 = Me.mEvent行Idx Then
                    sp部屋.表面色 = Color.AliceBlue
                End If
                sp部屋.明影色 = Me.Colorベッド明影色
                sp部屋.暗影色 = Me.Colorベッド暗影色
                sp部屋.文字フォント = 描画フォント
                sp部屋.文字色 = Me.Colorベッド文字色
                sp部屋.文字表示位置 = en.表示位置.左上
                sp部屋.文字列 = 前回_フロア名
                fc.gグラフィック関係.draw3Dボタン(g, (Me.m見出し_フロアWidth + Me.m見出し_部屋Width) + 1, 上端, Me.m見出し_フロアWidth + Me.m見出し_部屋Width + size文字列のWidth - 1, 上端 + size文字列のHeight - 1, sp部屋)
            End If

            上端 = index * Me.mDayHeight
            size文字列のHeight = 0

            If index = Me.m表示部屋数 OrElse
                        Me.表示用_Items.Count <= i Then Exit For

            前回_フロア名 = fc.s文字関係.Mid_半角文字数指定(Me.表示用_Items.Item(i).ベッド名称, 11, True)
            size文字列のHeight = size文字列のHeight + Me.mDayHeight
        Next index

        '最終行分を塗る
        For index As Integer = 0 To Me.m表示部屋数 - 1
            i = VScrollBar1.Value + index
            If Me.表示用_Items.Count <= i Then
                Dim sp部屋 As New g3D_Data
                sp部屋.Isグラデーション = False
                sp部屋.表面色 = Me.Colorベッド表面色
                sp部屋.明影色 = Me.Colorベッド表面色
                sp部屋.暗影色 = Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
                sp部屋.文字フォント = 描画フォント
                sp部屋.文字色 = Me.Colorベッド表面色
                sp部屋.文字表示位置 = en.表示位置.左上
                sp部屋.文字列 = ""
                fc.gグラフィック関係.draw3Dボタン(g, 0, Me.mDayHeight * index + 0, pic見出し1.Width - 1, Me.mDayHeight * (index) + Me.mDayHeight - 1, sp部屋)
            End If
        Next

        描画フォント.Dispose()
    End Sub
#End Region 'End Of 部屋見出し　Region

#Region "スケジュール枠"

    ''' <summary>
    ''' Checked in this order: an outing or stay under the pointer comes first, then the reservation
    ''' already selected by MouseDown, which fires before a double click, then the empty background
    ''' cell.
    ''' </summary>
    Private Sub picスケジュール1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles picスケジュール1.MouseDoubleClick
        Dim ClickRowIdx As Integer = Fix(e.Y / Me.mDayHeight)
        Dim idx As Integer = Me.VScrollBar1.Value + ClickRowIdx
        Dim buf予約list = Me.find(e.X, e.Y)
        Dim 予約 = find_外出外泊スケジュール(e.X, e.Y, buf予約list)
        If 0 = 予約.Length Then
            If Not Me.mSelectedスケジュール Is Nothing Then
                RaiseEvent _My予約情報DoubleClick(Me, Me.mSelectedスケジュール)
                Return
            End If
        Else
            ' A reservation of another user that shares the clicked cell takes precedence over the
            ' outing. Otherwise the outing with the latest reservation start, the last one in sort
            ' order, is reported.
            Dim buf外泊 = find_外泊空床利用予約(e.X, e.Y, buf予約list, 予約)
            If buf外泊 Is Nothing Then
                Dim 外出外泊 = 予約(予約.Length - 1)
                RaiseEvent _My外出外泊DoubleClick(Me, 外出外泊)
            Else
                RaiseEvent _My予約情報DoubleClick(Me, buf外泊)
            End If
            Return
        End If

        ' The background event needs a valid hovered row and a day no greater than the month's
        ' length. The hovered display row is mapped back to its index in Items through Equals, and
        ' the first match wins.
        If 0 <= mEvent行Idx AndAlso Me.mEvent行Idx < Me.表示用_Items.Count AndAlso
                        Me.mEvent日付 <= fc.d日付関係.日付D_Int(fc.d日付関係.月末(Me.対象日)) Then
            For ClickRowIdx = 0 To Me.Items.Count - 1
                If Me.表示用_Items(mEvent行Idx).Equals(Me.Items(ClickRowIdx)) Then
                    RaiseEvent _Myビュー背景DoubleClick(ClickRowIdx, Me.mEvent日付)
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the hover state (day 0, row -1) so the gauge and headers repaint without highlights.
    ''' </summary>
    Private Sub picスケジュール1_MouseLeave(sender As Object, e As EventArgs) Handles picスケジュール1.MouseLeave
        ToolTip1.Hide(picスケジュール1)
        mEvent日付 = 0
        mEvent行Idx = -1

        Me.picゲージ.Refresh()
        Me.pic見出し1.Refresh()

    End Sub

    ''' <summary>
    ''' Sets the selection, or raises _My外出外泊Click, using the same hit order as the double-click
    ''' handler.
    ''' </summary>
    Private Sub picスケジュール1_MouseDown(sender As Object, e As MouseEventArgs) Handles picスケジュール1.MouseDown
        mSelected利用者 = ""
        Me.pic見出し1.Refresh()
        Dim rsvs = Me.find(e.X, e.Y)
        If 0 = rsvs.Count Then
            mSelectedスケジュール = Nothing
        Else
            Dim 外出外泊s = Me.find_外出外泊スケジュール(e.X, e.Y, rsvs)
            If 0 = 外出外泊s.Length Then
                ' With several reservations under the pointer, the first one in the row's 予約情報リスト
                ' order is selected.
                mSelectedスケジュール = rsvs(0)
            Else
                Dim buf外泊 As cデータ_予約情報 = Nothing
                ' find_外泊空床利用予約 builds its cell from mEvent行Idx and mEvent日付, so it runs only
                ' after MouseMove has recorded a row.
                If 0 <= mEvent行Idx Then buf外泊 = find_外泊空床利用予約(e.X, e.Y, rsvs, 外出外泊s)
                If buf外泊 Is Nothing Then
                    Dim 選択外出外泊 = 外出外泊s(外出外泊s.Length - 1)
                    ' Only the chosen outing keeps Is選択枠表示, and the flag on every other displayed
                    ' outing is cleared. In this branch mSelectedスケジュール keeps its previous value.
                    For Each 外出外泊 In Me.表示用Items_外出外泊
                        外出外泊.Is選択枠表示 = 外出外泊.Equals(選択外出外泊)
                    Next
                    RaiseEvent _My外出外泊Click(Me, 選択外出外泊)
                Else
                    mSelectedスケジュール = buf外泊
                End If
            End If
        End If
        Me.picスケジュール1.Refresh()
    End Sub

    Private mSelectedスケジュール As cデータ_予約情報
    Private mSelected利用者 As String
    Private mItems_外出外泊 As List(Of cデータ_外出外泊)
    Private m表示用Items_外出外泊 As List(Of cデータ_外出外泊)
    Private mSelected外出外泊 As cデータ_外出外泊
    ''' <summary>
    ''' 1-based day column under the pointer. It can exceed the month's length near the right edge,
    ''' and 0 means the pointer is outside the schedule.
    ''' </summary>
    Private mEvent日付 As Integer = 0
    ''' <summary>
    ''' Data row index (scroll offset plus visible row) under the pointer. -1 means none.
    ''' </summary>
    Private mEvent行Idx As Integer = -1
    ''' <summary>
    ''' The last pointer position at which each tooltip was shown, used to avoid re-showing it for
    ''' the same point.
    ''' </summary>
    Private m部屋ToolTipX As Integer = 0
    Private m部屋ToolTipY As Integer = 0
    Private mスケジュールToolTipX As Integer = 0
    Private mスケジュールToolTipY As Integer = 0

    Public Property Clickスケジュール As cデータ_予約情報
        Get
            Return mSelectedスケジュール
        End Get
        Set(value As cデータ_予約情報)
            mSelectedスケジュール = value

        End Set
    End Property

    Public Property Click利用者 As String
        Get
            Return mSelected利用者
        End Get
        Set(value As String)
            mSelected利用者 = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value becomes an empty list. The display list is set to the same instance, so
    ''' Is選択枠表示 flags and later edits are seen through both properties.
    ''' </summary>
    Public Property Items_外出外泊 As List(Of cデータ_外出外泊)
        Get
            Return mItems_外出外泊
        End Get
        Set(value As List(Of cデータ_外出外泊))
            If (value Is Nothing) Then
                mItems_外出外泊 = New List(Of cデータ_外出外泊)()
                m表示用Items_外出外泊 = mItems_外出外泊
                Exit Property
            End If
            mItems_外出外泊 = value
            m表示用Items_外出外泊 = mItems_外出外泊
        End Set
    End Property

    Public Property 表示用Items_外出外泊 As List(Of cデータ_外出外泊)
        Get
            Return m表示用Items_外出外泊
        End Get
        Set(value As List(Of cデータ_外出外泊))
            m表示用Items_外出外泊 = value
        End Set
    End Property

    Public Property Click外出外泊 As cデータ_外出外泊
        Get
            Return mSelected外出外泊
        End Get

        Set(value As cデータ_外出外泊)
            mSelected外出外泊 = value
        End Set
    End Property

    Public ReadOnly Property _MyEvent日付 As Integer
        Get
            Return mEvent日付
        End Get
    End Property
    ''' <summary>クリックした行で期間中で最も後ろの利用者を取得</summary>
    Private Function find_外泊空床利用予約(x As Integer, y As Integer, w予約リスト As List(Of cデータ_予約情報), Optional 外泊ArrSortedBy開始日時 As cデータ_外出外泊() = Nothing) As cデータ_予約情報
        If 外泊ArrSortedBy開始日時 Is Nothing Then
            外泊ArrSortedBy開始日時 = find_外出外泊スケジュール(x, y, w予約リスト)
        End If

        If 0 = 外泊ArrSortedBy開始日時.Length Then Return Nothing

        Dim pos As New PointF(x, y)

        ' 対象行の対象日のスケジュール矩形
        Dim 対象日 As DateTime
        ' When the hovered column is beyond the month's last day, the first day of the next month
        ' is used instead.
        Dim mae As Boolean = DateTime.DaysInMonth(Me.対象日.Year, Me.対象日.Month) >= mEvent日付

        If mae Then
            対象日 = New DateTime(Me.対象日.Year, Me.対象日.Month, mEvent日付)
        Else
            ' 月末
            対象日 = New DateTime(Me.対象日.Year, Me.対象日.Month, 1).AddMonths(1)
        End If
        Dim Top As Integer = (mEvent行Idx - Me.VScrollBar1.Value) * mDayHeight
        Dim Height As Integer = Me.mDayHeight - 1
        Dim Left As Integer
        Dim Width As Integer

        ' A one-day cell: left = (day - 1) * 21 and width = 20. For day 5, left is 84, so the
        ' diagonal runs from (84, top) to (104, top + 16).
        calc日付To座標Left_Width(対象日, 対象日, Left, Width)

        ' 対象日の右上側の三角形
        Dim rc午後 = {
            New PointF(Left, Top),       ' 左上
            New PointF(Left + Width, Top),       ' 右上
            New PointF(Left + Width, Top + Height)    ' 右下
        }
        ' 対象日の左下側の三角形
        Dim rc午前 = {
            New PointF(Left, Top),       ' 左上
            New PointF(Left, Top + Height),    ' 左下
            New PointF(Left + Width, Top + Height)    ' 右下
        }


        ' The diagonal splits the day cell in two: a reservation that starts on the day matches
        ' only in the upper-right (afternoon) triangle, and one that ends on the day matches only
        ' in the lower-left (morning) triangle. Any reservation spanning the day matches anywhere
        ' in the cell.
        For Each rsv As cデータ_予約情報 In w予約リスト
            Dim p As Boolean = False    ' 期間中の人
            For Each 外出外泊 As cデータ_外出外泊 In 外泊ArrSortedBy開始日時
                If 外出外泊.FK_利用者 = rsv.FK_利用者 Then
                    p = True
                End If
            Next
            If p Then
                ' クリックした人は期間中の人の場合：クリックは無視
                Continue For
            ElseIf rsv.開始日 = 対象日 Then
                ' 対象行は開始　かつ　クリック座標は　午後対象でない？
                If Not mGraphic.IsInPolygon(rc午後, pos) Then
                    Continue For
                End If
            ElseIf rsv.終了日 = 対象日 AndAlso mae Then
                ' 対象行は終了　かつ　クリック座標は　午前対象でない？
                If Not mGraphic.IsInPolygon(rc午前, pos) Then
                    Continue For
                End If
            Else
                ' 中間は　クリック座標がスケジュール矩形に１点でも当たっていればOK
            End If
            Return rsv
        Next
        Return Nothing

    End Function
    ''' <summary>
    ''' Day column = Fix(X / 21) + 1, so X = 100 gives day 5. The gauge and headers are repainted
    ''' only when the hovered cell changes.
    ''' </summary>
    Private Sub picスケジュール1_MouseMove(sender As Object, e As MouseEventArgs) Handles picスケジュール1.MouseMove
        Dim ClickRowIdx As Integer = Fix(e.Y / Me.mDayHeight)
        Dim mIdx As Integer = Me.VScrollBar1.Value + ClickRowIdx
        Dim ClickColIdx_Col As Integer = Fix(e.X / Me.mDayWidth) + 1
        If (Me.mEvent日付 <> ClickColIdx_Col) OrElse
                (Me.mEvent行Idx <> mIdx) Then
            Me.mEvent日付 = ClickColIdx_Col
            Me.mEvent行Idx = mIdx
            Me.picゲージ.Refresh()
            Me.pic見出し1.Refresh()
        End If
        If (0 > mIdx) OrElse
                (mIdx >= Me.表示用_Items.Count) Then
            Me.ToolTip1.Hide(Me.picスケジュール1)
            Return
        End If

        Me.picスケジュール1.Focus()

        Dim rsvs = Me.find(e.X, e.Y)

        If 0 = rsvs.Count Then
            Me.ToolTip1.Hide(Me.picスケジュール1)
            Exit Sub
        End If

        If (e.X <> Me.mスケジュールToolTipX) OrElse
                 (e.Y <> Me.mスケジュールToolTipY) Then
            Me.mスケジュールToolTipX = e.X
            Me.mスケジュールToolTipY = e.Y
            Dim 並び基準日 As DateTime = DateSerial(Me.対象日.Year, Me.対象日.Month, ClickColIdx_Col)
            ' Orders the tooltip lines with cデータ_予約情報.Compare, using the displayed outings and the
            ' hovered date as the reference.
            rsvs.Sort(Function(x As cデータ_予約情報, y As cデータ_予約情報)
                          Dim r = cデータ_予約情報.Compare(x, y, Me.表示用Items_外出外泊, 並び基準日, True)
                          Return r
                      End Function)
            ' クリックした位置と重なっている予約外出外泊を取得
            Dim 外泊外出s = Me.find_外出外泊スケジュール(e.X, e.Y, Nothing)
            Dim sbTooltip As New System.Text.StringBuilder()
            For Each rsv In rsvs
                If sbTooltip.Length > 0 Then
                    sbTooltip.AppendLine()
                End If

                Dim 重なっている外出外泊 As New List(Of cデータ_外出外泊)
                For Each 外出外泊 In 外泊外出s
                    If 外出外泊.FK_利用者 = rsv.FK_利用者 Then
                        ' Lists under each reservation only that user's outings whose periods
                        ' overlap the reservation's.
                        If fc.d日付関係.Isお互いの期間が重なっている(rsv.開始日時, rsv.終了日時, 外出外泊.開始日時, 外出外泊.終了日時, True) Then
                            重なっている外出外泊.Add(外出外泊)
                        End If
                    End If
                Next

                sbTooltip.Append(GetTooltipText(rsv, 重なっている外出外泊.ToArray()))
            Next

            Me.ToolTip1.Show(sbTooltip.ToString(), Me.picスケジュール1, e.X + 5, e.Y + 10)
        End If
    End Sub
    ''' <summary>
    ''' Builds a line of the form "name start(迎)～end(送)". Under it comes one line per outing, "【外出
    ''' HH:MM～HH:MM】destination", where 外出 shows times only and 外泊 shows month, day and time. The
    ''' first line of any comment follows, indented.
    ''' </summary>
    Private Function GetTooltipText(予約情報 As cデータ_予約情報, 外出外泊Array As cデータ_外出外泊()) As String
        Dim sb As New System.Text.StringBuilder()

        With 予約情報
            Dim endDay As String
            Dim startDay As String
            Dim mukaeAdd As String = ""
            Dim okuriAdd As String = ""
            ' (迎) marks a pickup and (送) a drop-off. A 迎送2回 reservation gets both marks.
            If .en送迎区分 = en.送迎加算_タイプ.迎1回 OrElse
                                                .en送迎区分 = en.送迎加算_タイプ.迎送2回 Then
                mukaeAdd = "(迎)"
            End If
            If .en送迎区分 = en.送迎加算_タイプ.送1回 OrElse
                                                .en送迎区分 = en.送迎加算_タイプ.迎送2回 Then
                okuriAdd = "(送)"
            End If
            startDay = fc.d日付関係.和暦YMD(.開始日, False)
            If DateJpModule.IsDate(.開始時刻) Then
                startDay = startDay & " " & .開始時刻
            End If
            endDay = "(無期限)"
            ' The end date #12/31/2099# stands for an open-ended stay and is shown as (無期限).
            If Not #12/31/2099# = .終了日 Then
                endDay = fc.d日付関係.和暦YMD(.終了日, False)
                If DateJpModule.IsDate(.終了時刻) Then
                    endDay = endDay & " " & .終了時刻
                End If
            End If
            sb.Append(.利用者名 & " " & startDay & mukaeAdd & "～" & endDay & okuriAdd)

            For Each 外出外泊 As cデータ_外出外泊 In 外出外泊Array

                With 外出外泊
                    Dim 種別 As String = IIf(.Is外出, "外出", "外泊")
                    If .Is外出 Then
                        種別 = 種別 & " " & fc.d日付関係.時間HM(.開始日時, False) & "～" & fc.d日付関係.時間HM(.終了日時, False)
                    Else
                        種別 = 種別 & " " & fc.d日付関係.和暦MM月DD日空白HH_colon_MM(.開始日時) & "～" & fc.d日付関係.和暦MM月DD日空白HH_colon_MM(.終了日時)
                    End If
                    sb.AppendLine()
                    sb.Append(" ")
                    sb.AppendFormat("【{0}】{1}", 種別, .外出外泊先)

                    ' The comment is cut to 54 half-width characters and split on CRLF. ReDim
                    ' Preserve then keeps only the first line.
                    Dim コメント() As String = Split(fc.s文字関係.Mid_半角文字数指定(.コメント, 54, True), vbCrLf)
                    ReDim Preserve コメント(0)
                    If Not String.IsNullOrEmpty(コメント(0)) Then
                        sb.AppendLine()
                        sb.Append("　")
                        sb.Append(コメント(0))
                    End If
                End With

            Next

        End With

        Return sb.ToString()
    End Function
    ''' <summary>月の初日を始点とする 座標・幅</summary>
    Private Sub calc日時To時間あたりのドット数(開始日時 As DateTime, 終了日時 As DateTime, ByRef ioLeft As Integer, ByRef ioWidth As Integer)
        Dim t1日当りのドット数 As Double = Me.m1日当りのドット数 / 24


        Dim 月初 As DateTime = fc.d日付関係.月初(Me.対象日)

        ' 月の初日から開始日までのドット数
        ioLeft = Me.m1日当りのドット数 * Microsoft.VisualBasic.DateAndTime.DateDiff(DateInterval.Day, 月初, DateJp.CDate(fc.d日付関係.西暦YMD(開始日時)))
        ' The hour part is counted from 月初 to 月初's date combined with the given clock time, so
        ' only the time of day contributes here.
        ioLeft += CInt(t1日当りのドット数 * Microsoft.VisualBasic.DateAndTime.DateDiff(DateInterval.Hour,
                                         月初,
                                         DateJp.CDate(fc.d日付関係.西暦YMD(月初) & " " & fc.d日付関係.時間HM(開始日時, False))))

        ' 月初から終了日までのドット数
        ioWidth = Me.m1日当りのドット数 * Microsoft.VisualBasic.DateAndTime.DateDiff(DateInterval.Day, 月初, DateJp.CDate(fc.d日付関係.西暦YMD(終了日時)))
        ioWidth += CInt(t1日当りのドット数 * Microsoft.VisualBasic.DateAndTime.DateDiff(DateInterval.Hour, 月初, DateJp.CDate(fc.d日付関係.西暦YMD(月初) & " " & fc.d日付関係.時間HM(終了日時, False))))
        ' Width is the end position minus the start position, computed the same way. Starts before
        ' the month give a negative left.
        ioWidth = ioWidth - ioLeft
    End Sub
    ''' <summary>表示位置が重なっている外出外泊データを開始日時の昇順に返す</summary>
    Private Function find_外出外泊スケジュール(x As Integer, y As Integer, Optional w予約リスト As List(Of cデータ_予約情報) = Nothing) As cデータ_外出外泊()
        If w予約リスト Is Nothing Then
            w予約リスト = find(x, y)
        End If
        If w予約リスト Is Nothing Then Return New cデータ_外出外泊() {}

        Dim List外泊_開始日 As New PairList(Of DateTime, cデータ_外出外泊)()

        ' An outing is added once for each of the user's reservations under the point, so it can
        ' appear more than once.
        For Each rsv In w予約リスト
            Dim 対象利用者 = rsv.FK_利用者
            For Each 外出外泊 In Me.表示用Items_外出外泊
                If 対象利用者 <> 外出外泊.FK_利用者 Then Continue For

                ' 対象日跨ぎは考えなくてよい
                If fc.d日付関係.西暦YM_Int(外出外泊.開始日時) > fc.d日付関係.西暦YM_Int(Me.対象日) OrElse
                    fc.d日付関係.西暦YM_Int(外出外泊.終了日時) < fc.d日付関係.西暦YM_Int(Me.対象日) Then
                    Continue For
                End If
                Dim 外泊Left As Integer = 0
                Dim 外泊Width As Integer = 0
                calc日時To時間あたりのドット数(外出外泊.外出外泊_スケジュール表示用_開始日時(rsv), 外出外泊.外出外泊_スケジュール表示用_終了日時(rsv), 外泊Left, 外泊Width)
                If 外泊Left <= x AndAlso x <= (外泊Left + 外泊Width) Then
                    List外泊_開始日.Add(New KeyValuePair(Of DateTime, cデータ_外出外泊)(rsv.開始日時, 外出外泊))
                End If
            Next
        Next

        List外泊_開始日.Sort(Function(xx As KeyValuePair(Of DateTime, cデータ_外出外泊), yy As KeyValuePair(Of DateTime, cデータ_外出外泊)) xx.Key.CompareTo(yy.Key))

        Return List外泊_開始日.GetValues()
    End Function
    ''' <summary>X座標と重なっている部屋の予約情報を取得</summary>
    Private Function find(x As Integer, y As Integer) As List(Of cデータ_予約情報)
        Dim rv As New List(Of cデータ_予約情報)

        Dim ClickRowIdx As Integer = Fix(y / Me.mDayHeight)
        Dim idx As Integer = Me.VScrollBar1.Value + ClickRowIdx
        ' 部屋のスケジュールを走査
        If (idx < Me.表示用_Items.Count) Then
            For Each rsv In Me.表示用_Items(idx).予約情報リスト
                Dim rsvLeft As Integer = 0
                Dim rsvWidth As Integer = 0
                calc日付To座標Left_Width(rsv.開始日, rsv.終了日, rsvLeft, rsvWidth)

                ' Reservations outside the month get left -1 and width -1, and -1 <= x <= -2 can
                ' never hold, so they never match.
                If rsvLeft <= x AndAlso x <= (rsvLeft + rsvWidth) Then
                    'タブ、フロア、部屋、手前を優先にする
                    rv.Add(rsv)
                End If
            Next
        End If

        Return rv

    End Function
    ''' <summary>
    ''' Paints the grid first, light lines on multiples of 17 and 21 with dark lines one pixel
    ''' before them. Each visible row then gets its reservation bars, pickup and drop-off dots,
    ''' selection outlines and outing overlays.
    ''' </summary>
    Private Sub picスケジュール1_Paint(sender As Object, e As PaintEventArgs) Handles picスケジュール1.Paint
        If fc._Isデザインモード() Then Exit Sub
        Dim g = e.Graphics

        Dim 枠 As New g3D_Data
        枠.Isグラデーション = False
        枠.表面色 = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        枠.明影色 = Color.White
        枠.暗影色 = Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        fc.gグラフィック関係.draw3D矩形(g, 0, 0, picスケジュール1.Width - 1, Me.picスケジュール1.Height - 1, 枠)

        Dim 線Y As Integer
        Dim 線X As Integer


        '横線
        For index As Integer = 1 To m表示部屋数 - 1 + 1
            線Y = index * mDayHeight
            fc.gグラフィック関係.draw直線(g, 0, 線Y, picスケジュール1.Width - 1 - 1, 線Y, 枠.明影色, 1)
        Next

        '月別の日付列
        For index As Integer = 1 To 31
            線X = index * Me.mDayWidth
            fc.gグラフィック関係.draw直線(g, 線X, 0, 線X, picスケジュール1.Height - 1 - 1, 枠.明影色, 1)  'ﾀﾃ
        Next

        For index As Integer = 1 To m表示部屋数 - 1 + 1
            線Y = index * Me.mDayHeight - 1
            fc.gグラフィック関係.draw直線(g, 0, 線Y, picスケジュール1.Width - 1, 線Y, 枠.暗影色, 1)  'ﾖｺ
        Next

        '月別の縦線
        For index As Integer = 1 To 31
            線X = index * Me.mDayWidth - 1
            fc.gグラフィック関係.draw直線(g, 線X, 0, 線X, picスケジュール1.Height - 1, 枠.暗影色, 1)
        Next

        For y As Integer = 1 To Me.m表示部屋数
            線Y = y * Me.mDayHeight - 1
            For index As Integer = 1 To 31
                線X = index * Me.mDayWidth - 1
                fc.gグラフィック関係.draw点(g, 線X, 線Y, 枠.表面色)
            Next
        Next

        ' The grid is painted even when there are no rows.
        If Me.表示用_Items Is Nothing Then
            Exit Sub
        End If

        Dim y1 As Integer
        Dim x1 As Integer

        Dim 月At0時1分 = fc.d日付関係.月初(Me.対象日)
        Dim 月At23時59分 = fc.d日付関係.月末_最終時間(月At0時1分)

        Dim 描画フォント = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)   ' ﾌｫﾝﾄｻｲｽﾞ
        ' スケジュールの描画
        For 行IDX As Integer = 0 To Me.m表示部屋数 - 1
            ' 実データの行
            Dim idx実データ行 = Me.VScrollBar1.Value + 行IDX

            If idx実データ行 >= Me.表示用_Items.Count Then
                Exit For
            End If

            Dim IsDraw = False
            ' Only reservations that touch 対象日's month are drawn.
            For Each rsv In Me.表示用_Items(idx実データ行).Make日付情報List(対象日)

                Dim x800 As Integer = 0
                Dim y800 As Integer = 0
                Dim 幅 As Integer = 0
                Dim 高さ As Integer = 0

                y800 = 行IDX * mDayHeight
                高さ = mDayHeight - 1

                ' X, Width の計算
                Dim clickMenuX As New System.Windows.Forms.MethodInvoker(
                    Sub()
                    End Sub)

                With rsv
                    ' Example: days 3 to 5 give x = 42 and width 3 * 21 - 1 = 62, so r = 104. If
                    ' another stay ends on day 3, l becomes 63.
                    calc日付To座標Left_Width(.開始日, .終了日, x800, 幅)

                    ' スケジュール矩形の描画
                    枠.文字フォント = 描画フォント
                    枠.文字色 = Me.Colorスケジュール文字色(rsv.予約確定フラグ, rsv.en性別)

                    枠.文字表示位置 = en.表示位置.無し
                    Dim 文字列 As String = "　" & rsv.利用者名
                    ' Characters are removed from the end of the name until the text fits the bar,
                    ' never going below two characters, the leading full-width space plus one.
                    While 2 < 文字列.Length
                        Dim sizes As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, 文字列, 描画フォント)
                        If sizes.Width < 幅 Then Exit While
                        文字列 = Mid(文字列, 1, Len(文字列) - 1)
                    End While
                    枠.文字列 = 文字列
                    ' ショート　の判定
                    Dim IsAddList = 0 >= InStr(rsv.利用形態, "ショート")
                    枠.表面色 = Me.Colorスケジュール表面色(rsv.予約確定フラグ, rsv.en性別, IsAddList)
                    枠.明影色 = Me.Colorスケジュール明影色(rsv.予約確定フラグ, rsv.en性別, IsAddList)
                    枠.暗影色 = Me.Colorスケジュール暗影色(rsv.予約確定フラグ, rsv.en性別, IsAddList)
                    枠.文字表示X座標 = 1
                    枠.文字表示Topマージン = 2
                    Dim l As Integer = x800
                    Dim r As Integer = x800 + 幅
                    ' 同一座標に重なっているスケジュールを取得
                    Dim vList_左 As List(Of cデータ_予約情報) = find(l + 4, y800 + 4)
                    If 1 < vList_左.Count Then
                        l += mDayWidth
                    End If
                    Dim vList_右 As List(Of cデータ_予約情報) = find(r - 4, y800 + 4)
                    If 1 < vList_右.Count Then
                        r -= mDayWidth
                    End If


                    Call fc.gグラフィック関係.draw3D多角形_ボタン(g,
                                            New Point(x800, y800),
                                            New Point(r, y800),
                                            New Point(x800 + 幅, y800 + 高さ),
                                            New Point(l, y800 + 高さ),
                                            枠,
                                            True,
                                            True,
                                            clickMenuX
                                            )

                    '　送迎区分
                    x1 = x800 + 6 + 4
                    y1 = y800 + 6 - 2
                    Dim 円サイズ As Integer = 3
                    Dim 円色 As Color = Color.White
                    If Not rsv.予約確定フラグ Then
                        円色 = Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
                    End If
                    ' When this reservation is alone in its start cell the bar is not slanted, so
                    ' the dot moves 4 pixels left.
                    If 1 = vList_左.Count Then
                        x1 -= 4
                    End If
                    ' The pickup dot is drawn only when the reservation starts in the displayed
                    ' month, and the drop-off dot only when it ends in it.
                    If fc.d日付関係.西暦YM_Int(Me.対象日) = fc.d日付関係.西暦YM_Int(.開始日) Then
                        If .en送迎区分 = en.送迎加算_タイプ.迎1回 OrElse
                                                        .en送迎区分 = en.送迎加算_タイプ.迎送2回 Then
                            fc.gグラフィック関係.draw円_塗りつぶし(g, x1, y1, 円サイズ, 円色)
                        End If
                    End If
                    If fc.d日付関係.西暦YM_Int(Me.対象日) = fc.d日付関係.西暦YM_Int(.終了日) Then

                        If .en送迎区分 = en.送迎加算_タイプ.送1回 OrElse
                                                        .en送迎区分 = en.送迎加算_タイプ.迎送2回 Then
                            x1 = x800 + 幅 - 6 - 5
                            If 1 = vList_右.Count Then
                                x1 += 5
                            End If
                            y1 = y800 + 高さ - 6 + 2
                            fc.gグラフィック関係.draw円_塗りつぶし(g, x1, y1, 円サイズ, 円色)
                        End If
                    End If

                    If .Equals(Me.mSelectedスケジュール) Then
                        fc.gグラフィック関係.draw多角形(g,
                            New Point() {
                                    New Point(x800, y800),
                                    New Point(r - 1, y800),
                                    New Point(x800 + 幅 - 1, y800 + 高さ - 1),
                                    New Point(l, y800 + 高さ - 1)
                            }, Color.Blue, 1)
                    End If

                    IsDraw = True
                End With

                If Me.表示用Items_外出外泊 Is Nothing Then Continue For
                For Each 外出外泊 In Me.表示用Items_外出外泊

                    ' An outing is drawn only if it overlaps the displayed month, belongs to this
                    ' reservation's user and overlaps this reservation.
                    If Not fc.d日付関係.Isお互いの期間が重なっている(月At0時1分, 月At23時59分, 外出外泊.開始日時, 外出外泊.終了日時, True) Then Continue For

                    If Not 外出外泊.FK_利用者 = rsv.FK_利用者 Then Continue For

                    If Not fc.d日付関係.Isお互いの期間が重なっている(rsv.開始日時, rsv.終了日時, 外出外泊.開始日時, 外出外泊.終了日時, True) Then Continue For

                    Dim sp文字 As New g3D_Data
                    ' ショート　の判定
                    Dim Is入所外泊 = 0 >= InStr(rsv.利用形態, "ショート")

                    sp文字.表面色 = Me.Colorスケジュール表面色(rsv.予約確定フラグ, rsv.en性別, Is入所外泊)
                    ' The highlight and shadow colours are the reverse of those on the reservation
                    ' bar, so the outing's 3D edges are inverted.
                    sp文字.暗影色 = Me.Colorスケジュール明影色(rsv.予約確定フラグ, rsv.en性別, Is入所外泊)
                    sp文字.明影色 = Me.Colorスケジュール暗影色(rsv.予約確定フラグ, rsv.en性別, Is入所外泊)

                    sp文字.文字フォント = 描画フォント
                    sp文字.文字色 = Color.Black
                    sp文字.文字表示位置 = en.表示位置.無し
                    sp文字.文字列 = ""
                    sp文字.Isグラデーション = False

                    Dim left_日時 = 0
                    Dim width_日時 = 0
                    Me.calc日時To時間あたりのドット数(
                        外出外泊.外出外泊_スケジュール表示用_開始日時(rsv),
                        外出外泊.外出外泊_スケジュール表示用_終了日時(rsv),
                        left_日時,
                        width_日時)
                    ' ボタン高さは予約スケジュールと同じにしておく
                    fc.gグラフィック関係.draw3Dボタン(
                                g,
                                left_日時,
                                y800,
                                left_日時 + width_日時,
                                y800 + 高さ - 0,
                                sp文字)

                    ' The outing chosen in MouseDown is outlined in orange.
                    If 外出外泊.Is選択枠表示 Then
                        fc.gグラフィック関係.draw多角形(g,
                            New Point() {
                                New Point(left_日時, y800),
                                New Point(left_日時 + width_日時 - 1, y800),
                                New Point(left_日時 + width_日時 - 1, y800 + 高さ - 0),
                                New Point(left_日時, y800 + 高さ - 0)},
                            Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(14, Byte), Integer)), 1)
                    End If

                Next
                clickMenuX.Invoke()
            Next

        Next

        描画フォント.Dispose()
    End Sub

    ''' <summary>月の初日を始点とする 座標・幅</summary>
    ''' <remarks>当月に含まれない期間の場合、left=-1,width=-1</remarks>
    Private Sub calc日付To座標Left_Width(kaisiBi As DateTime, syuryoBi As DateTime, ByRef ioLeft As Integer, ByRef ioWidth As Integer)
        Dim 月初 As DateTime = fc.d日付関係.月初(Me.対象日)
        If syuryoBi < 月初 OrElse
                fc.d日付関係.月末(月初) < kaisiBi Then
            ioLeft = -1
            ioWidth = -1
            Exit Sub
        End If

        Dim 開始日 As DateTime = kaisiBi
        If 開始日 < 月初 Then
            開始日 = 月初
        End If
        Dim 月初からの開始日数 As Long = DateDiff(DateInterval.Day, 月初, 開始日)

        ioLeft = 月初からの開始日数 * Me.m1日当りのドット数

        Dim 幅日数 As Long = DateDiff(DateInterval.Day, 開始日, syuryoBi) + 1
        ' 1日スケジュール対応
        ioWidth = Math.Max(1, mDayWidth * CInt(幅日数) - 1)
    End Sub
    ''' <summary>
    ''' Draws the narrow vertical current-time marker.
    ''' </summary>
    Private Sub pic時間軸_Paint(sender As Object, e As PaintEventArgs) Handles pic時間軸.Paint
        Dim g As Graphics = e.Graphics

        fc.gグラフィック関係.draw四角形(g, 0, 0, 1, Me.pic時間軸.Height, Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(255, Byte), Integer)), 1)
        fc.gグラフィック関係.draw直線(g, 2, 0, 2, Me.pic時間軸.Height, Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(192, Byte), Integer)), 1)

    End Sub
    ''' <summary>
    ''' The marker is hidden unless i指定日 falls in the same month as 対象日. Its x is days from the
    ''' current month's first day times 21, plus 21 / 24 per unit of 時間From0時, offset by the
    ''' schedule's left edge.
    ''' </summary>
    Public Sub Set時間軸(ByVal i指定日 As DateTime) ' DateJp
        Dim 月初 As DateTime = fc.d日付関係.月初(fc.d日付関係.当日(False))
        Dim 月末 As DateTime = fc.d日付関係.月末(fc.d日付関係.当日(False))
        If fc.d日付関係.西暦YM_Int(Me.対象日) <> fc.d日付関係.西暦YM_Int(i指定日) Then
            Me.pic時間軸.Visible = False
            Exit Sub
        End If
        With pic時間軸
            Dim in_Left As Integer
            in_Left = DateDiff(DateInterval.Day, 月初, i指定日) * Me.m1日当りのドット数
            Dim 時間From0時 As Integer = fc.ToInt(fc.d日付関係.時間HM(i指定日, False), False)
            in_Left = in_Left + CType(Me.m1日当りのドット数 / 24 * 時間From0時, Integer)
            .Top = 0
            .Left = picスケジュール1.Left + in_Left

            .Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Scrolling changes only the rows, so the day gauge is not repainted.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(sender As Object, e As EventArgs) Handles VScrollBar1.ValueChanged
        Me.picスケジュール1.Refresh()
        Me.pic見出し1.Refresh()
    End Sub

    Private Sub Myビュー_日常業務デイ_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel

    End Sub

    ''' <summary>
    ''' A wheel event outside the control's bounds hands focus to the parent and leaves the rows
    ''' where they are.
    ''' </summary>
    Private Sub Panel1_MouseWheel(sender As Object, e As MouseEventArgs) Handles Panel1.MouseWheel
        If (0 > e.X) OrElse
                    (Me.Width < e.X) OrElse
                    (0 > e.Y) OrElse
                    (Me.Height < e.Y) Then
            Me.Parent.Focus()
            Exit Sub
        End If
        ' One wheel notch (Delta 120) moves one row, and wheeling up scrolls toward the top.
        Dim i As Integer = CInt(e.Delta * 1 / 120) * -1 + Me.VScrollBar1.Value
        ' Clamps to Maximum - LargeChange + 1, the largest value the scroll bar itself allows.
        ' With Maximum 39 and LargeChange 15 that is 25.
        If (i + Me.VScrollBar1.LargeChange > (Me.VScrollBar1.Maximum + 1)) Then
            i = (Me.VScrollBar1.Maximum - Me.VScrollBar1.LargeChange) + 1
        End If
        If (i < Me.VScrollBar1.Minimum) Then
            i = Me.VScrollBar1.Minimum
        End If

        Me.VScrollBar1.Value = i
    End Sub


#End Region 'End Of スケジュール枠　Region


    ''' <summary>
    ''' One bed row: its code, building, floor, room, display name and the reservations assigned to
    ''' it.
    ''' </summary>
    Public Class Myビュー_部屋情報_Data
        Public コード As String 'フロアと部屋から（施設ｺｰﾄﾞ4+3）
        Public 建物情報 As String
        Public フロア As String
        ''' <summary>通常と異なりユーザー管理</summary>
        Public 部屋 As String
        Public ベッド名称 As String

        Public 予約情報リスト As List(Of cデータ_予約情報)

        ''' <summary>
        ''' Does nothing when a row with the same code is already in the list. Building and floor
        ''' are single characters taken from the code: "ABCD" gives building "C" and floor "B".
        ''' </summary>
        Public Sub Add部屋情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), iコード As String, iフロア情報 As String, i部屋 As String, i部屋名称 As String)
            For Each buf In ioリスト
                With buf
                    If .コード = iコード Then
                        Exit Sub
                    End If
                End With
            Next
            Dim x As New Myビュー_部屋情報_Data
            With x
                .コード = iコード
                .建物情報 = Mid(.コード, 3, 1)
                .フロア = Mid(.コード, 2, 1)
                .部屋 = i部屋
                .ベッド名称 = i部屋名称
                .予約情報リスト = New List(Of cデータ_予約情報)
            End With
            ioリスト.Add(x)
        End Sub
        ''' <summary>
        ''' Finds the first row whose code equals the reservation's FK_部屋コード, removes any
        ''' reservation there with the same 更新キー, and adds the new one when isAdd is set. Adding
        ''' therefore replaces an earlier copy. If no row matches, nothing happens.
        ''' </summary>
        Private Shared Sub subProc予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), i予約情報 As cデータ_予約情報, isAdd As Boolean)
            For Each 部屋 As Myビュー_部屋情報_Data In ioリスト
                With 部屋
                    If .コード = i予約情報.FK_部屋コード Then
                        Dim buf = False
                        For Each hb In .予約情報リスト
                            With hb
                                If .更新キー = i予約情報.更新キー Then
                                    部屋.予約情報リスト.Remove(hb)
                                    ' Leaving the loop right after Remove is needed, because
                                    ' continuing a For Each over a List after changing it throws
                                    ' InvalidOperationException.
                                    Exit For
                                End If
                            End With
                        Next
                        If isAdd Then
                            .予約情報リスト.Add(i予約情報)
                        End If
                        Exit Sub
                    End If
                End With
            Next
        End Sub
        Public Shared Sub Add予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), i予約情報 As cデータ_予約情報)
            subProc予約情報(ioリスト, i予約情報, True)
        End Sub

        Public Shared Sub Remove予約情報(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), i予約情報 As cデータ_予約情報)
            subProc予約情報(ioリスト, i予約情報, False)
        End Sub

        ''' <summary>
        ''' Returns the reservations of rows with the given code whose 開始日 to 終了日 range contains the
        ''' day, both ends included. An empty code gives an empty array.
        ''' </summary>
        Public Function Get予約情報Array(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), iコード As String, i対象日 As DateTime) As cデータ_予約情報() ' DateJp
            If "" = iコード Then
                Return New cデータ_予約情報() {}
            End If

            Dim lst As New List(Of cデータ_予約情報)
            For Each 部屋 As Myビュー_部屋情報_Data In ioリスト
                With 部屋
                    If .コード = iコード Then
                        For Each 予約情報 In .予約情報リスト
                            With 予約情報
                                If (.開始日 <= i対象日) AndAlso
                                    (i対象日 <= .終了日) Then
                                    lst.Add(予約情報)
                                End If
                            End With
                        Next
                    End If
                End With
            Next

            Return lst.ToArray()
        End Function

        Public Function Is予約済み(ByVal ioリスト As List(Of Myビュー_部屋情報_Data), iコード As String, i対象日 As DateTime) As Boolean
            Return 0 < Get予約情報Array(ioリスト, iコード, i対象日).Length
        End Function

        ''' <summary>
        ''' フロア/棟の候補を作成する
        ''' </summary>
        Public Shared Function Makeフロア情報リスト(ByVal ioリスト As List(Of Myビュー_部屋情報_Data)) As List(Of cComboData)
            Dim lstCombo As New List(Of cComboData)
            Dim lst As New cSqlString

            For Each 部屋 As Myビュー_部屋情報_Data In ioリスト
                ' 階,棟/フロア 順
                With 部屋
                    lst.Add(c登録_NewType_部屋情報画面.Get建物名称(.建物情報) &
                                               " " & .フロア & "階" & vbCr &
                                               .建物情報 & vbTab & .フロア,
                               True, "", ",", "")
                End With
            Next
            ' Splits each stored string back on vbCr into display text and value.
            For Each v In lst.List
                Dim ss() As String = Split(v, vbCr)
                lstCombo.Add(New cComboData(ss(0), ss(1)))
            Next

            Return lstCombo
        End Function
        ''' <summary>
        ''' Keeps reservations that start in the month, end in it, or span its first day. A stay
        ''' that starts inside the month and runs past its end is already caught by the first test.
        ''' </summary>
        Public Function Make日付情報List(i対象月_n日 As DateTime) As List(Of cデータ_予約情報)
            Dim 戻り As New List(Of cデータ_予約情報)
            Dim s月初 = fc.d日付関係.月初(i対象月_n日)
            Dim s月末 = fc.d日付関係.月末(s月初)
            For Each edit予約情報 In Me.予約情報リスト
                With edit予約情報
                    If s月初 <= .開始日 AndAlso .開始日 <= s月末 Then
                    ElseIf s月初 <= .終了日 AndAlso .終了日 <= s月末 Then
                    ElseIf .開始日 <= s月初 AndAlso s月初 <= .終了日 Then
                    Else
                        '   .開始日<=s月末 か つ s月末<=.終了日 　は上の条件と重複
                        Continue For
                    End If
                    戻り.Add(edit予約情報)
                End With
            Next
            Return 戻り
        End Function
    End Class


    ''' <summary>
    ''' Orders rows by building, floor, room and then code, with Nothing first. The string
    ''' comparisons follow the project's Option Compare setting.
    ''' </summary>
    Private Class sort部屋情報Data
        Implements IComparer(Of Myビュー_部屋情報_Data)

        Public Function Compare(ByVal x As Myビュー_部屋情報_Data, ByVal y As Myビュー_部屋情報_Data) As Integer Implements IComparer(Of Myビュー_部屋情報_Data).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not y Is Nothing Then
                Return -1
            ElseIf Not x Is Nothing AndAlso y Is Nothing Then
                Return 1
            End If


            If x.建物情報 < y.建物情報 Then
                Return -1
            ElseIf x.建物情報 > y.建物情報 Then
                Return 1
            End If

            If x.フロア < y.フロア Then
                Return -1
            ElseIf x.フロア > y.フロア Then
                Return 1
            End If

            If x.部屋 < y.部屋 Then
                Return -1
            ElseIf x.部屋 > y.部屋 Then
                Return 1
            End If

            If x.コード < y.コード Then
                Return -1
            ElseIf x.コード > y.コード Then
                Return 1
            End If

            Return 0
        End Function
    End Class

End Class
