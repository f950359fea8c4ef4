''' <summary>
''' Paints a grid text cell in which characters can each have their own background colour, and
''' coloured characters are drawn in bold. Callers register character ranges through SetColor, and
''' can substitute the shown text or shift and widen the painted bounds before the grid repaints.
''' Paint reads all of this state on every repaint. It lets the base cell draw everything except the
''' text, wraps the value into lines that fit the cell width, maps each range onto the characters of
''' each line, and then draws each character separately into its own measured rectangle. The nested
''' ColorInfo and LineInfo types hold one range and the drawing state of one character.
''' </summary>
Public Class MyBackColorCustomCell
    Inherits System.Windows.Forms.DataGridViewTextBoxCell

    ''' <summary>
    ''' Ranges are kept in the order SetColor added them, and Paint applies them in that order, so
    ''' where ranges overlap the later one wins. Starts are indexes into the shown text, and Paint
    ''' shifts only copies of them.
    ''' </summary>
    Private color_info As New List(Of ColorInfo)

    ''' <summary>
    ''' When set, Paint adds mDeltaX to the left edge and mDeltaWidth to the width of the bounds it
    ''' draws into, with no unit conversion.
    ''' </summary>
    Private mIsChangeLocation As Boolean = False
    Private mDeltaX As Integer
    Private mDeltaWidth As Integer

    ''' <summary>
    ''' When set, Paint draws mDisplayedValue instead of the cell's own value.
    ''' </summary>
    Private mIsChangedValue As Boolean = False
    Private mDisplayedValue As String

    ''' <summary>
    ''' Holds the fixed part of every MeasureText result, the part that does not grow with the text,
    ''' and is recomputed on every Paint. Character widths have it subtracted, and text rectangles
    ''' get it added back.
    ''' </summary>
    Private ConstSpace As Single = 0

    Public Sub New()

        Dim SetBackColor As ColorInfo

        ' Seeds the list with a zero-length range at index 0 whose colour is the default Color
        ' value.
        SetBackColor = New ColorInfo(0, 0, Nothing)

        color_info.Add(SetBackColor)

    End Sub

    ''' <summary>
    ''' 背景色をセットする
    ''' </summary>
    ''' <param name="_start"></param>
    ''' <param name="_length"></param>
    ''' <param name="_color"></param>
    ''' <remarks></remarks>
    Public Sub SetColor(ByVal _start As Integer, ByVal _length As Integer, ByVal _color As Color)
        ' Appends a range of _length characters starting at index _start of the shown text.
        ' Nothing is checked here: Paint clips ranges to each drawn line on the next repaint.
        Dim SetBackColor As ColorInfo

        SetBackColor = New ColorInfo(_start, _length, _color)

        color_info.Add(SetBackColor)
    End Sub

    ''' <summary>
    ''' _DeltaXは指定ミリメートル単位位置を、
    ''' _DeltaWidthは指定ミリメートル単位幅をセットする
    ''' </summary>
    ''' <param name="_IsChangeLocation"></param>
    ''' <param name="_DeltaX"></param>
    ''' <param name="_DeltaWidth"></param>
    Public Sub SetChangedLocation(ByVal _IsChangeLocation As Boolean, _
                                  ByVal _DeltaX As Integer, _
                                  ByVal _DeltaWidth As Integer)
        ' The values are only stored, and they take effect on the next Paint.
        Me.mIsChangeLocation = _IsChangeLocation
        Me.mDeltaX = _DeltaX
        Me.mDeltaWidth = _DeltaWidth
    End Sub
    Private ReadOnly Property IsChangeLocation() As Boolean
        Get
            Return Me.mIsChangeLocation
        End Get
    End Property
    Private ReadOnly Property DeltaX() As Integer
        Get
            Return Me.mDeltaX
        End Get
    End Property
    Private ReadOnly Property DeltaWidth() As Integer
        Get
            Return Me.mDeltaWidth
        End Get
    End Property


    ''' <summary>
    '''表示文字列をセットする
    ''' </summary>
    ''' <param name="_DisplayedValue"></param>
    ''' <param name="_IsChangedValue"></param>
    ''' <remarks></remarks>
    Public Sub SetDisplayedValue(ByVal _DisplayedValue As String, ByVal _IsChangedValue As Boolean)
        ' Only stored; on each repaint, Paint substitutes this string for the cell value while
        ' _IsChangedValue is True.
        Me.mDisplayedValue = _DisplayedValue
        Me.mIsChangedValue = _IsChangedValue
    End Sub

    Private ReadOnly Property IsChangedValue() As Boolean
        Get
            Return Me.mIsChangedValue
        End Get
    End Property

    Private Property DisplayedValue() As String
        Get
            Return mDisplayedValue
        End Get
        Set(ByVal value As String)
            mDisplayedValue = value
        End Set
    End Property


    ''' <summary>
    ''' 文字毎に背景色を付けて文字列を描画する
    ''' </summary>
    ''' <param name="graphics"></param>
    ''' <param name="clipBounds"></param>
    ''' <param name="cellBounds"></param>
    ''' <param name="rowIndex"></param>
    ''' <param name="cellState"></param>
    ''' <param name="value"></param>
    ''' <param name="formattedValue"></param>
    ''' <param name="errorText"></param>
    ''' <param name="cellStyle"></param>
    ''' <param name="advancedBorderStyle"></param>
    ''' <param name="paintParts"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)
        Dim noColor As Color

        ' While the cell is being edited, nothing at all is painted, not even the background or
        ' borders.
        If Me.IsInEditMode = True Then
            Return
        End If

        ' The bounds are shifted before the base call, so the background, the borders and the text
        ' all move together.
        If (Me.IsChangeLocation = True) Then
            cellBounds.X += Me.DeltaX

            cellBounds.Width += Me.DeltaWidth
        End If

        If mIsChangedValue = True Then
            value = Me.DisplayedValue
        End If

        ' Passing Nothing for value and formattedValue lets the base cell draw the background,
        ' borders and selection without any text; the text is drawn character by character below.
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, Nothing, Nothing, errorText, cellStyle, advancedBorderStyle, paintParts)

        ' An empty cell still gets its background and borders from the base call above.
        If value Is Nothing Then
            Exit Sub
        End If

        '始まり座標、長さ、色情報をコピー
        Dim temp_color_info(color_info.Count) As ColorInfo
        ' The array has one slot more than the list, because VB array bounds are upper bounds, so
        ' the last slot stays Nothing; every loop below skips Nothing entries. Working on copies
        ' keeps the start shifts made during wrapping from building up in color_info over repeated
        ' repaints.
        For idx_copy As Integer = 0 To color_info.Count - 1

            '値コピー
            Dim MyCopy As New ColorInfo(color_info(idx_copy).start, _
                  color_info(idx_copy).length, color_info(idx_copy).getColor)
            temp_color_info(idx_copy) = MyCopy
        Next

        Dim org_str As String = ""
        Dim count As Integer = 0

        '文字列を1文字づつセルに設定
        For idx As Integer = 0 To value.ToString().Length() - 1
            'セルることはないが、一応入れておく
            If cellBounds.Width <= System.Windows.Forms.TextRenderer.MeasureText(org_str & value.ToString()(idx), cellStyle.Font).Width Then
                ' Before a character that would make the line reach the cell width, a line break
                ' is inserted, and every range starting at or after that character's position is
                ' shifted by one. The compared position is the length of the text built so far,
                ' less the breaks already inserted. For ABCDEF wrapping before D, that position is
                ' 3, so a range starting at 3 becomes 4.
                For idx_tmp As Integer = 0 To temp_color_info.Length - 1
                    If temp_color_info(idx_tmp) IsNot Nothing Then
                        If Not (temp_color_info(idx_tmp).start < org_str.Length() - (org_str.Split(System.Environment.NewLine).Length() - 1)) Then
                            temp_color_info(idx_tmp).start += 1
                        End If
                    End If
                Next

                org_str = org_str & System.Environment.NewLine
            End If

            org_str = org_str & value.ToString()(idx)
        Next

        '1文字のサイズを求める
        Dim charSize As System.Drawing.SizeF = System.Windows.Forms.TextRenderer.MeasureText(" ", cellStyle.Font)
        '2文字の幅を求める
        Dim twoCharWidth As Single = (System.Windows.Forms.TextRenderer.MeasureText("  ", cellStyle.Font)).Width

        '文字間隔幅を求める
        Dim spaceWidth As Single = twoCharWidth - charSize.Width

        '文字間隔幅を計算
        ConstSpace = charSize.Width - spaceWidth

        'マージン
        Dim leftMarginY As Single = 1
        ' ConstSpace, set above, is twice the width of one measured space minus the width of two
        ' measured spaces: one space at 10 pixels and two at 13 give a spacing of 3 and a
        ' ConstSpace of 7.
        Dim leftMarginX As Single = 1

        Dim CellHeight As Integer
        Dim StrHeight As Single
        Dim StrWidth As Single
        Dim DrawY As Double


        '全体の高さを求める
        CellHeight = cellBounds.Height

        '文字列のサイズを取得
        Dim str_size As Size = System.Windows.Forms.TextRenderer.MeasureText(org_str.ToString(), cellStyle.Font)
        StrHeight = str_size.Height
        StrWidth = str_size.Width

        'セルの高さから文字列の高さを引き
        '2で割る。これで余白分が分かる、
        '上部にその余白分を足しいれる
        DrawY = CellHeight - StrHeight
        ' The free height is halved to centre the whole wrapped text: a 22-pixel cell holding
        ' 14-pixel text gives a DrawY of 4, measured from the cell top.
        DrawY = DrawY / 2

        '文字が下側にアライメントされる。
        If cellStyle.Alignment = DataGridViewContentAlignment.BottomCenter OrElse _
            cellStyle.Alignment = DataGridViewContentAlignment.BottomLeft OrElse _
             cellStyle.Alignment = DataGridViewContentAlignment.BottomRight Then
            ' Bottom alignment puts all of the free height above the text.
            DrawY = cellBounds.Height - StrHeight
        End If

        '文字が上側にアラインメントされる。
        If DrawY <= leftMarginY OrElse _
           cellStyle.Alignment = DataGridViewContentAlignment.TopCenter OrElse _
           cellStyle.Alignment = DataGridViewContentAlignment.TopLeft OrElse _
           cellStyle.Alignment = DataGridViewContentAlignment.TopRight Then

            ' Top alignment, or text that leaves at most one pixel of free height, starts one
            ' pixel below the top.
            DrawY = leftMarginY
        Else
            ' Bottom-aligned text whose free height is no more than ConstSpace is also moved to
            ' the top margin.
            If DrawY <= ConstSpace AndAlso _
               (cellStyle.Alignment = DataGridViewContentAlignment.BottomCenter OrElse _
                cellStyle.Alignment = DataGridViewContentAlignment.BottomLeft OrElse _
                cellStyle.Alignment = DataGridViewContentAlignment.BottomRight) Then
                DrawY = leftMarginY
            Else
                If cellBounds.Height < StrHeight Then
                    If cellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter OrElse _
                      cellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft OrElse _
                     cellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                        DrawY = DrawY + (cellBounds.Height - StrHeight)
                    End If
                End If
            End If
        End If


        ' cntr_cr is the position of the current line's first character in the shifted index space
        ' built during wrapping; subtracting it from a range start makes that start relative to
        ' the line.
        Dim cntr_cr As Integer = 0
        Dim lines() As String = org_str.ToString().Split(System.Environment.NewLine)

        For idx_Line As Integer = 0 To lines.Length - 1

            '文字列を表示
            Dim value_to_draw As String = lines(idx_Line)

            ' An empty line draws nothing and counts as one position.
            If (value_to_draw.Length() = 0) Then
                cntr_cr += 1
                Continue For
            End If

            If (idx_Line > 0) Then
                ' Lines after the first are drawn without their first character. cntr_cr still
                ' counts that character, because it adds the full line length afterwards.
                value_to_draw = value_to_draw.Substring(1, value_to_draw.Length() - 1)
            End If

            Dim org_str_wid_ht As Size = System.Windows.Forms.TextRenderer.MeasureText(value_to_draw, cellStyle.Font)
            Dim org_str_wid As Integer = org_str_wid_ht.Width
            Dim org_str_ht As Integer = org_str_wid_ht.Height
            ' Each line sits one space-height below the one before it, measured from DrawY.
            Dim VerSpace As Single = DrawY + (charSize.Height * idx_Line)
            Dim stLine() As LineInfo

            ' One LineInfo is made per character, each starting uncoloured with the default
            ' colour.
            ReDim stLine(value_to_draw.Length() - 1)
            For idxCreateStruct As Integer = 0 To value_to_draw.Length() - 1
                stLine(idxCreateStruct) = New LineInfo(value_to_draw(idxCreateStruct), False, noColor)
            Next

            For idxStructtem_color_info As Integer = 0 To temp_color_info.Length() - 1
                Dim Start As Integer
                Dim Len As Integer
                Dim Plot As Integer

                If (temp_color_info(idxStructtem_color_info) Is Nothing) Then
                    Continue For
                End If

                '開始位置を求める
                Start = temp_color_info(idxStructtem_color_info).start - cntr_cr
                '長さを求める
                Len = temp_color_info(idxStructtem_color_info).length
                'プロット数
                Plot = Start + Len

                '書き込み範囲が前行にまたがるケース
                If (Start < 0 And Plot > 0) Then
                    ' A range that began on an earlier line keeps only its remaining part: Start
                    ' -2 with length 5 gives Plot 3, so characters 0 to 2 of this line are
                    ' coloured. A range that ended before this line is skipped.
                    Len = Plot
                    Start = 0
                ElseIf (Start < 0 And Plot <= 0) Then
                    '書き込み範囲がない場合
                    Continue For
                End If

                '該当行がない場合
                If (Start > value_to_draw.Length() - 1) Then
                    Continue For
                End If

                If (Start + Len > value_to_draw.Length() - 1) Then
                    ' A range that runs past the end of the line is cut there: on a four-character
                    ' line, Start 2 with length 5 becomes length 2.
                    Len = value_to_draw.Length() - Start
                End If

                '処理範囲内の指定がない場合
                If (Len = 0) Then
                    Continue For
                End If

                ' A later range overwrites an earlier one on any characters they share.
                For idxSetColor As Integer = Start To Start + Len - 1
                    stLine(idxSetColor).IsColorSet = True
                    stLine(idxSetColor).BackColor = temp_color_info(idxStructtem_color_info).getColor

                Next

            Next

            Dim cellBoundsInfo As RectangleF
            Dim drawRec As Rectangle
            Dim drawStr As System.Drawing.Rectangle

            'サイズの変更
            cellBoundsInfo = SetBackColorVer(value_to_draw, _
                                            VerSpace, _
                                            org_str_wid, _
                                            graphics, cellBounds, cellStyle)
            ' SetBackColorVer supplies only the Y and the height; X starts at the cell's left
            ' edge.
            cellBoundsInfo.X = cellBounds.X

            'すべての文字列の幅を取得
            For idxSet As Integer = 0 To stLine.Length() - 1
                ' Summing the widths moves X to the right end of the line. The drawing loop below
                ' walks back from there, subtracting each width, so each character's rectangle
                ' begins where the one to its left ends.
                stLine(idxSet).Width = GetBackColorWidth(stLine(idxSet).GetValue, stLine(idxSet).IsColorSet, graphics, cellBounds, cellStyle)
                cellBoundsInfo.X += stLine(idxSet).Width

            Next

            For idxDraw As Integer = stLine.Length() - 1 To 0 Step -1
                'ワーク変数にラインの値を設定
                cellBoundsInfo.Width = stLine(idxDraw).Width
                cellBoundsInfo.X -= cellBoundsInfo.Width

                If stLine(idxDraw).IsColorSet Then
                    ' The background is filled two pixels to the right of the character rectangle,
                    ' as wide as the character and as tall as the line.
                    drawRec.X = CInt(cellBoundsInfo.X + 2)
                    drawRec.Y = CInt(cellBoundsInfo.Y)
                    drawRec.Width = CInt(cellBoundsInfo.Width)
                    drawRec.Height = CInt(cellBoundsInfo.Height)
                    Using backBrush As New SolidBrush(stLine(idxDraw).BackColor)
                        graphics.FillRectangle( _
                            backBrush, drawRec)
                    End Using
                End If

                ' Each character gets a cloned style with a bold font if it is coloured and a
                ' regular font if not, matching the font GetBackColorWidth measured it with. That
                ' font is disposed right after drawing.
                Dim MyCellStyle As DataGridViewCellStyle = cellStyle.Clone()

                If stLine(idxDraw).IsColorSet Then
                    MyCellStyle.Font = New Font( _
                                  cellStyle.Font.FontFamily.Name, _
                                  cellStyle.Font.Size, _
                                  FontStyle.Bold)
                Else
                    MyCellStyle.Font = New Font( _
                                 cellStyle.Font.FontFamily.Name, _
                                 cellStyle.Font.Size, _
                                 FontStyle.Regular)

                End If

                drawStr.X = CInt(cellBoundsInfo.X)
                drawStr.Y = CInt(cellBoundsInfo.Y)
                drawStr.Height = CInt(cellBoundsInfo.Height)
                ' ConstSpace is added back to the width because the character's measured advance
                ' had it subtracted.
                drawStr.Width = CInt(cellBoundsInfo.Width + ConstSpace)

                ' Text is always drawn in black, whatever fore colour the cell style has.
                graphics.DrawString( _
                    stLine(idxDraw).GetValue, _
                    MyCellStyle.Font, _
                    System.Drawing.Brushes.Black, drawStr)
                MyCellStyle.Font.Dispose()
            Next

            cntr_cr = cntr_cr + lines(idx_Line).Length()

            If (idx_Line = 0) Then
                cntr_cr += 1
            End If

        Next

    End Sub


    ''' <summary>
    ''' Returns one character's advance width: its measured width in the bold or regular font, minus
    ''' ConstSpace. A 15-pixel measurement with a ConstSpace of 7 gives 8.
    ''' </summary>
    Private Function GetBackColorWidth(ByVal Value As String, _
                                  ByVal IsBold As Boolean, _
                                  ByRef graphics As System.Drawing.Graphics, _
                                  ByVal cellBounds As System.Drawing.Rectangle, _
                                  ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle) As Single

        Dim OffSet As Single
        Dim IntervalFont As New Font(cellStyle.Font.FontFamily.Name, _
                                     cellStyle.Font.Size, If(IsBold = True, FontStyle.Bold, FontStyle.Regular))
        '文字長さを取得
        Dim str_ln As Single = (System.Windows.Forms.TextRenderer.MeasureText(Value, IntervalFont, cellBounds.Size, System.Windows.Forms.TextFormatFlags.Right)).Width
        IntervalFont.Dispose()
        OffSet = ConstSpace
        'カラーセル指定であればフォントは太字にする
        Dim MyWidth As Single

        MyWidth = str_ln - OffSet
        Return MyWidth

    End Function

    ''' <summary>
    ''' Gives a line's vertical extent: Y is the cell top plus the whole part of VerSpace. The
    ''' height is the measured text height, cut to what fits between VerSpace and the cell bottom,
    ''' plus the fraction of VerSpace that Y dropped. With VerSpace 4.5, text 14 high and a 22-pixel
    ''' cell, the height is 14.5; in a 16-pixel cell it is 16 - 4.5 + 0.5, so 12.
    ''' </summary>
    Private Function SetBackColorVer(ByVal org_str As String, _
                                   ByVal VerSpace As Single, _
                                   ByVal org_str_wid As Integer, _
                                   ByRef graphics As System.Drawing.Graphics, _
                                    ByVal cellBounds As System.Drawing.Rectangle, _
                                    ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle) As System.Drawing.RectangleF

        '文字列高さを求める
        Dim str_ht As Single = (System.Windows.Forms.TextRenderer.MeasureText(org_str, cellStyle.Font, cellBounds.Size, System.Windows.Forms.TextFormatFlags.Right)).Height
        Dim SpaceOverFlow As Single

        SpaceOverFlow = 0

        If str_ht + VerSpace <= cellBounds.Height Then
            SpaceOverFlow = str_ht
        Else
            SpaceOverFlow = cellBounds.Height - VerSpace
        End If

        Dim DecimalPart As Single

        DecimalPart = CSng(VerSpace - System.Math.Floor(VerSpace))

        ' Every alignment gets the same Y and height; X and width are set by the caller.
        Return New RectangleF(0, CSng(cellBounds.Y + System.Math.Floor(VerSpace)), 0, SpaceOverFlow + DecimalPart)

    End Function

    ''' <summary>
    ''' 文字毎の色セットクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ColorInfo
        ''' <summary>
        ''' One coloured range; start is its only changeable member, which lets Paint shift copies
        ''' for the inserted line breaks.
        ''' </summary>
        Private mstart As Integer = 0
        Private mlength As Integer = 0
        Private mcolor As Color


        Public Sub New(ByVal _start As Integer, ByVal _length As Integer, ByVal _color As Color)
            mstart = _start
            mlength = _length
            mcolor = _color
        End Sub

        Public Property start() As Integer
            Get
                Return mstart
            End Get
            Set(ByVal value As Integer)

                mstart = value
            End Set
        End Property

        Public ReadOnly Property length() As Integer
            Get
                Return mlength
            End Get
        End Property

        Public ReadOnly Property getColor() As Color
            Get
                Return mcolor
            End Get
        End Property
    End Class

    ''' <summary>
    ''' 列単位の色セットクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class LineInfo
        ''' <summary>
        ''' Holds one character of a drawn line: its text, whether a range coloured it, that colour,
        ''' and its advance width, which Paint fills in before drawing.
        ''' </summary>
        Private mValue As String = ""
        Private mIsColorSet As Boolean = False
        Private mBackColor As Color
        Private mWidth As Single = 0

        Public Sub New(ByVal _Value As String, _
                       ByVal _isColorSet As Boolean, _
                       ByVal _BackColor As Color)
            mValue = _Value
            mIsColorSet = _isColorSet
            mBackColor = _BackColor
        End Sub

        Public ReadOnly Property GetValue() As String
            Get
                Return mValue
            End Get
        End Property

        Public Property IsColorSet() As Boolean
            Get
                Return mIsColorSet
            End Get
            Set(ByVal value As Boolean)

                mIsColorSet = value
            End Set
        End Property

        Public Property BackColor() As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)

                mBackColor = value
            End Set
        End Property

        Public Property Width() As Single
            Get
                Return mWidth
            End Get
            Set(ByVal value As Single)

                mWidth = value
            End Set
        End Property

    End Class


End Class
