' Describes one printable element of a page layout (a bordered or filled rectangle, a text cell, a
' straight line or an image reference) and supplies constructors and factory functions that build
' such elements in a shared List(Of c印刷_Cell). Each constructor that takes the list registers the
' new cell before anything else, so list order follows creation order; the parameterless
' constructor does not register. Several factories start from an existing cell through CellCopy,
' which copies geometry and style beside, below or on top of it, and then change a few fields.
' Text is held either in Text1 or, when ExTextOption is not 何もしない, in TextStrings alongside
' MinFontSize.
Imports System
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing


Public Class c印刷_Cell
    Public Isレポート機能からの呼び出し As Boolean             '2016/04/19 レポート機能の印刷プレビューの場合外部ライブラリでレイアウトを作る
    Public direction As Integer

    Public left As Integer              ' Left
    Public top As Integer               ' Top
    Public width As Integer             ' width
    Public height As Integer            ' Height

    Public NoFrame As Boolean           '’枠を印刷（しない場合はTrue) Falseはデフォルト
    Public FrameOnly As Boolean         '枠を印刷し、背景は白
    ''' <summary>
    ''' Also holds the stroke thickness of cells made by CellCreate直線 and the border thickness of
    ''' rows made by CellCreate枠の中の明細行.
    ''' </summary>
    Public FrameBold As Integer         '枠線の太さ 
    Public FrameLeftBold As Integer     '枠線の左側の太さを変える場合。
    '--------------------
    Public Text1 As String                  ' テキスト1→この1を汎用において、2，3をテキストが3段になるときに使用する。現状未使用。
    Public Text2 As String                  ' テキスト2
    Public Text3 As String                  ' テキスト3
    ''' <summary>
    ''' Set by CellMerge from its noAlignV argument and carried over by CellCopy.
    ''' </summary>
    Public NoTextalignV As Boolean          'テキストの縦位置をせんたくした場合　2018/06/29 
    Public TextAlignV As FCLib.en.印刷セル_テキスト印刷位置        ' テキスト縦位置
    Public TextAlignH As FCLib.en.印刷セル_テキスト印刷位置        ' テキスト横位置
    Public FontName As String           ' フォント名
    Public Fontsize As Integer          ' フォントサイズ
    Public FontBold As Boolean          ' フォントボールド
    ''' <summary>
    ''' For line cells from CellCreate直線 this carries the stroke colour chosen by get線の色, not a text
    ''' colour.
    ''' </summary>
    Public FontColor As Color = Color.Black '2015/09/03 追加

    ''' <summary>
    ''' ToString treats pure white (R, G and B all 255) as no background.
    ''' </summary>
    Public BackColor As Color = Color.White  '背景色
    Public WithCircle As Integer        '  WithCircle  0-->文字の下に円を描く。1→文字と思われる範囲に沿うように書く 

    Public WithUnderLine As Short         '  下線付き（1)  2019/3/28 Integer(64bit)は過剰なので、Shortに変更。

    Public AttrGraphLine As Boolean     '  罫線を直接書く時の属性 
    Public AttrLine As Boolean          '  罫線を直接書く時の属性 
    Public AttrLineDot As Boolean       '  罫線を直接書く時の属性 
    Public AttrCircle As Boolean        '  円を直接書く時の属性
    ''' <summary>
    ''' CellCopy always resets this to False, so copies of a hidden cell are printable.
    ''' </summary>
    Public noShow As Boolean            ' 印字しない場合、枠だけの場合に利用する→明細のテーブルで空白行を書かない場合に利用
    ''' <summary>
    ''' Set by the image constructor; CellCopy does not carry it over, so a copy of an image cell
    ''' has no picture flag.
    ''' </summary>
    Public AttrHardCopy As Boolean      ' 画像図形を印月する場合（以下項目参照）

    Public Copies As Integer             ' コピー枚数 

    Public prefix As String             ' テキストの前に付ける文字列　表示はテキスト(text123)の前に表示される
    Public Suffix As String             ' テキストの後ろにつける文字列（表示はテキスト123）の後ろに表示される

    ''' <summary>
    ''' The image constructor leaves this Nothing and refers to the picture through img_savedIndex
    ''' instead.
    ''' </summary>
    Public img_data As Image             '画像データ　2016/05/23 ResidenceImageの過去履歴の画像のレイアウト作成時用　
    ''' <summary>
    ''' Holds the index that m印刷処理.AddImagePrintingList returns when the image constructor registers
    ''' the picture.
    ''' </summary>
    Public img_savedIndex As Integer     '画像データを印刷する場合で、すでにデータがある場合にそのDataのIndex No

    Public secretPrint As FCLib.en.印刷_セキュリティ考慮 = FCLib.en.印刷_セキュリティ考慮.通常  'セキュリティーを考慮した印刷であれば、true
    Public Tag As String                ' TAG(デバッグ用）
    Public Name As String               ' セルネーム

    ''' <summary>
    ''' 印字時にテキストの座標を詳細設定する場合、この数字分Topから調整する
    ''' </summary>
    Public AdjTextTop As Integer        ''2019/04/01

    ''' <summary>
    ''' 印字時にテキストの座標を詳細設定する場合、この数字分Leftから調整する
    ''' </summary>
    Public AdjTextLeft As Integer        ''2019/04/01 

    ''' <summary>
    ''' Builds a one-line debug label: a kind marker chosen in priority order (line, circle,
    ''' picture, bordered), corner coordinates and size, a background flag, font size or a hidden
    ''' marker, Name, Tag and a text sample. Example: left 10, top 20, width 30, height 40 gives
    ''' (10,20)-(40,60) (w30,h40).
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim lineOption As String = ""
        If True = Me.AttrLine OrElse True = Me.AttrLineDot Then
            lineOption = "<G 線>"
        ElseIf True = Me.AttrCircle Then
            lineOption = "<G 円>"
        ElseIf True = Me.AttrHardCopy Then
            lineOption = "(Pic)"
        ElseIf Not Me.NoFrame Then
            lineOption = "【枠】"
        End If

        Dim txt As String = Me.Text1
        ' With an extended text option, the sample is the first TextStrings entry, with … appended
        ' when there are more entries; otherwise Text1 is shown.
        If Me.ExTextOption <> c印刷_Cell.enText拡張Option.何もしない AndAlso Me.TextStrings IsNot Nothing AndAlso 0 < Me.TextStrings.Length Then
            txt = TextStrings(0)
            If 1 < Me.TextStrings.Length Then txt = txt & "…"
        End If
        Return "" + lineOption + "(" + CStr(Me.left) + "," + CStr(Me.top) + ")-(" + CStr(Me.left + Me.width) + "," + CStr(Me.top + Me.height) + ")" + " " + "(" + "w" + CStr(Me.width) + ",h" + CStr(Me.height) + ")" + CStr(IIf(255 = Me.BackColor.R AndAlso 255 = Me.BackColor.G AndAlso 255 = Me.BackColor.B, "-透-", "背景")) + " " + CStr(IIf(True = Me.noShow, "●非印字●", CStr(Me.Fontsize) & "ポ")) + " " + Me.Name + " " + "Tag" + "<" + Me.Tag + ">," + txt
    End Function

    ''' <summary>
    ''' Creates an unregistered cell that has only the field initialisers; CellCopy uses it so that
    ''' it can add each copy to the list itself.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' 基本Deta　＋スタイル　を作る
    ''' </summary>
    Public Sub New(pDataList As List(Of c印刷_Cell))
        ' Registration comes before the defaults are applied, so the cell is in the list even if
        ' later setup by the caller fails, and list order matches creation order.
        pDataList.Add(Me)                       'データリストに登録してから、やる。

        With Me
            '初期値（デフォルト)
            .BackColor = Color.White             '背景色
            .FontColor = Color.Black '2015/09/03 追加
            .NoFrame = False                    'Borderを作成する=False 
            .Copies = 0
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.なし_印刷しない_左詰め項目 'Left上詰めがデフォルト
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.上詰め   'Left上詰めがデフォルト
            .FontName = "ＭＳ ゴシック"            'デフォルトの‘ＭＳ ゴシック
            .Fontsize = 8                       ' 8
            .FontBold = False                   ' なし
        End With

    End Sub

    ''' <summary>
    ''' Registered rectangle with the given geometry and fill; the other fields keep the defaults
    ''' set by the list constructor.
    ''' </summary>
    Public Sub New(pDataList As List(Of c印刷_Cell), is四角形_塗りつぶし As Boolean, left As Integer, top As Integer, width As Integer, height As Integer, backColor As Color)
        Me.New(pDataList)
        With Me
            .left = left
            .top = top
            .width = width
            .height = height
            .BackColor = backColor
        End With
    End Sub


    ''' <summary>
    ''' 座標、文字列を指定する印刷Maker（その他デフォルト値で作成）
    ''' </summary>
    Public Sub New(pDataList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer, height As Integer,
                   backColor As Color, text1 As String, Optional ByVal is枠印刷 As FCLib.en.印刷_枠指定 = FCLib.en.印刷_枠指定.なし_枠なし)
        ' Chains to the registering constructor so the defaults are in place before geometry, fill
        ' and Text1 overwrite them.
        Me.New(pDataList)
        With Me
            .left = left
            .top = top
            .width = width
            .height = height
            .BackColor = backColor
            .Text1 = text1
            If is枠印刷 = FCLib.en.印刷_枠指定.なし_枠なし Then
                .NoFrame = False
            Else
                .NoFrame = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' 座標、文字列を指定するポピュラーな印刷Maker（その他デフォルト値で作成）
    ''' </summary>
    Public Sub New(pDataList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer, height As Integer,
                   backColor As Color, text1 As String, fontName As String, fontSize As Integer,
                       Optional ByVal is枠印刷 As FCLib.en.印刷_枠指定 = FCLib.en.印刷_枠指定.なし_枠なし)
        ' Leaves geometry, text and frame handling to the text constructor and only then replaces
        ' the default font name and size.
        Me.New(pDataList, left, top, width, height, backColor, text1, is枠印刷)
        With Me
            .FontName = fontName
            .Fontsize = fontSize
        End With
    End Sub


    ''' <summary>
    ''' Registers a picture cell: the image itself goes into the shared image list and the cell
    ''' keeps its position, size and list index.
    ''' </summary>
    Public Sub New(pDataList As List(Of c印刷_Cell), img_data As Image, left As Integer, top As Integer, width As Integer, height As Integer, Optional ByVal isDispose禁止 As Boolean = False)
        Me.New(pDataList)
        With Me
            .AttrHardCopy = True
            .img_data = Nothing
            ' Only the index of the stored picture is kept on the cell, and isDispose禁止 is passed
            ' along with the image.
            .img_savedIndex = m印刷処理.AddImagePrintingList(img_data, isDispose禁止)
            .left = left
            .top = top
            .width = width
            .height = height
        End With
    End Sub


    ' テキストを書き込む

    Public Sub TextSet(ByVal text As String, cellPosition As FCLib.en.印刷セル_テキスト印刷位置)
        ' Only Text1 and the horizontal alignment change; the vertical alignment keeps its current
        ' value.
        Text1 = text
        TextAlignH = cellPosition
    End Sub

    ''' <summary>
    '''　フォント(デフォルトのフォント名でOK）
    ''' </summary>
    Public Sub FontSet(ByVal fontSize As Integer, Optional ByVal fontName As String = "ＭＳ ゴシック", Optional ByVal fontBold As Boolean = False)
        ' The name and bold arguments fall back to their defaults when omitted, so a call with
        ' only a size also resets any earlier font name and bold setting.
        Me.FontName = fontName
        Me.Fontsize = fontSize
        Me.FontBold = fontBold
    End Sub


    ''' <summary>
    ''' Registers a new default-styled cell at the given rectangle, sets NoFrame True on it and
    ''' returns that cell.
    ''' </summary>
    Public Function Create枠付きCell(ByVal pdList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer, height As Integer) As c印刷_Cell
        '枠付きcell は、もとのcellからborder属性を除いて考えた場合、左でもなく、上でもなく(想定範囲外)、以下の4つのパターンに分ける
        '同じ場所にborderな場合→引く。

        Dim rc As New c印刷_Cell(pdList)
        With rc
            .left = left
            .top = top
            .width = width
            .height = height
        End With

        ' Appends one more cell, a copy of rc at the same position, to pdList; the method still
        ' returns rc, not that copy.
        rc.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.そのまま)
        With rc
            .NoFrame = True
        End With

        Return rc
    End Function

    ''' <summary>
    ''' Places the new cell next to p参照Cell: 横 adds its width to left, 縦 adds its height to top, and
    ''' any other direction keeps the same corner. Example: reference left 100, width 50 with 横
    ''' gives left 150 at the same top and size.
    ''' </summary>
    Public Function Create枠付きCell(ByVal pdList As List(Of c印刷_Cell), p参照Cell As c印刷_Cell, cellType As FCLib.en.印刷セル_コピー方向) As c印刷_Cell
        Dim tmpLeft As Integer = p参照Cell.left
        If cellType = FCLib.en.印刷セル_コピー方向.横 Then tmpLeft = tmpLeft + p参照Cell.width
        Dim tmpTop As Integer = p参照Cell.top
        If cellType = FCLib.en.印刷セル_コピー方向.縦 Then tmpTop = tmpTop + p参照Cell.height

        Return Create枠付きCell(pdList, tmpLeft, tmpTop, p参照Cell.width, p参照Cell.height)
    End Function

    ''' <summary>
    ''' タイトル文字列を作成します。背景なしタイプ。　デフォルトのFontSet 等は実行後に必要
    ''' </summary>
    ''' <param name="pdList">印刷データリスト</param>
    ''' <param name="タイトル">タイトル文字列</param>
    ''' <param name="left">左位置</param>
    ''' <param name="width">幅</param>
    ''' <param name="タイトル_フォントサイズ">タイトルのフォントサイズ</param>
    ''' <param name="タイトル_フォント名">タイトルのフォント名</param>
    ''' <param name="top">上位置</param>
    ''' <param name="タイトルの下線の太さ">タイトルの下線の太さ。省略時(もしくは規定値0でなし）</param>
    ''' <param name="タイトルの下線のTop調整">線は整数値なので、これが1ならマイナス方向に１ドット増やしたり、プラスに1ドット減らしたりする。</param>
    ''' <param name="タイトルの下線の帯グレー色_数値">省略時は230(lightGray)</param>
    ''' <param name="日付印刷する場合の見出し">”印刷”を指定すると"YYYY年MM月DD日 印刷"となる</param>
    ''' <returns>タイトルCell(基本は白だが、タイトルの下線の太さが0以上ならついているので返されるただ１つにCellはタイトル。</returns>
    Public Function CreateタイトルCell(ByVal pdList As List(Of c印刷_Cell), タイトル As String, left As Integer, width As Integer, タイトル_フォントサイズ As Integer, _
                                   Optional ByVal タイトル_フォント名 As String = "ＭＳ ゴシック", _
                                     Optional ByVal top As Integer = 50, Optional ByVal タイトルの下線の太さ As Integer = 30, Optional ByVal タイトルの下線のTop調整 As Integer = 0, _
                                     Optional ByVal タイトルの下線の帯グレー色_数値 As Integer = 230, Optional ByVal 印刷日付 As DateTime = Nothing, _
                                   Optional ByVal 日付印刷する場合の見出し As String = "印刷") As c印刷_Cell

        With Me
            Dim cellT As c印刷_Cell
            ' The title cell always starts at x 0 with height 50, bottom-aligned and left-aligned;
            ' the left argument is used only for the band.
            cellT = New c印刷_Cell(pdList, 0, top, width, 50, Color.White, タイトル, FCLib.en.印刷_枠指定.あり_枠あり)
            With cellT
                .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.下詰め
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .FontSet(タイトル_フォントサイズ, タイトル_フォント名)
            End With

            ' With a non-empty heading, a second cell is copied on top of the title in 9 pt and
            ' right-aligned, and that cell becomes the return value; CellCopy clears its text, so
            ' it holds only the date string.
            If "" <> 日付印刷する場合の見出し Then
                cellT = cellT.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.そのまま)
                With cellT
                    .FontSet(9, "ＭＳ ゴシック")
                    .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                    Dim d As DateTime = FCLib.fc.d日付関係.当日(False)
                    ' Today is used unless the caller passed a date that isNullDate does not treat
                    ' as null; the parameter's default, Nothing, is DateTime's minimum value.
                    If Not FCLib.mAdo.isNullDate(印刷日付) Then d = 印刷日付
                    .Text1 = FCLib.fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(d, "", "　　  年  月  日") & 日付印刷する場合の見出し
                End With
            End If

            '帯をつける場合
            If 0 < タイトルの下線の太さ Then
                ' The band lies directly under the returned cell, which shares the title's top and
                ' height. With top 50, height 50 and adjustment 0 it starts at y 100, is 30 high
                ' and by default is filled with RGB(230,230,230).
                Me.Create帯Cell(pdList, left, cellT.top + cellT.height + タイトルの下線のTop調整, width, タイトルの下線の太さ, Color.FromArgb(タイトルの下線の帯グレー色_数値, タイトルの下線の帯グレー色_数値, タイトルの下線の帯グレー色_数値))
            End If

            CreateタイトルCell = cellT
        End With
    End Function

    ''' <summary>
    ''' Registers a filled rectangle with empty text. NoFrame is forced to True after the
    ''' constructor, which sets it to False for なし_枠なし.
    ''' </summary>
    Public Function Create帯Cell(ByVal pdList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer, height As Integer, 帯Color As Color) As c印刷_Cell
        Dim rc As New c印刷_Cell(pdList, left, top, width, height, 帯Color, "", FCLib.en.印刷_枠指定.なし_枠なし)
        With rc
            .NoFrame = True
        End With
        Return rc
    End Function


    ''' <summary>
    ''' Makes a single copy of Me through the general overload.
    ''' </summary>
    Public Function CellCopy(ByVal cellList As List(Of c印刷_Cell), CELL_DIRECT_XX As FCLib.en.印刷セル_コピー方向) As c印刷_Cell
        ' 座標指定が無ければ、現在座標に対して、 
        Return CellCopy(Me, cellList, CELL_DIRECT_XX)
    End Function

    ''' <summary>
    ''' 枠の中の明細行を印刷する場合にもちいる
    ''' </summary>
    ''' <param name="枠の太さ">通常は４。薄い枠は1</param>
    ''' <param name="背景色なし">デフォルトは背景色なし＝白なのでTrue</param>
    ''' <param name="内部Cell_調整Left">枠の中、枠の太さ以上に寄せたい場合 0以上の数字</param>
    ''' <param name="内部Cell_調整Top">枠の中、枠の太さ以上に寄せたい場合 0以上の数字</param>
    ''' <param name="内部Cell_調整Height">枠の中、枠の太さ以上に寄せたい場合 0以上の数字</param>
    ''' <returns>枠付きcellのクローン</returns>
    Public Function CellCreate枠の中の明細行(ByVal cellList As List(Of c印刷_Cell), CELL_DIRECT_XX As FCLib.en.印刷セル_コピー方向, _
                               Optional ByVal left As Integer = -1, Optional ByVal top As Integer = -1, Optional ByVal width As Integer = -1, Optional ByVal height As Integer = -1,
                                         Optional 枠の太さ As Integer = 4, Optional ByVal 背景色なし As Boolean = True,
                                         Optional ByVal 内部Cell_調整Left As Integer = 0, Optional ByVal 内部Cell_調整Top As Integer = 0, _
                                         Optional ByVal 内部Cell_調整Height As Integer = 40, Optional ByVal 内部Cell個数 As Integer = 0) As c印刷_Cell

        With Me
            ' First step: one copy of Me, shifted by CELL_DIRECT_XX, becomes the bordered row. It
            ' stays in cellList even though the method does not return it.
            Dim c明細行 As c印刷_Cell = Me.CellCopy(Me, cellList, CELL_DIRECT_XX, 1)

            '枠つき明細として
            With c明細行
                .NoFrame = False
                .FrameBold = 枠の太さ
                If 背景色なし Then .BackColor = Color.White
                ' A value of -1 (the default) or any other negative value keeps the copied
                ' coordinate; 0 and above replace it.
                If 0 <= left Then .left = left
                If 0 <= top Then .top = top
                If 0 <= width Then .width = width
                If 0 <= height Then .height = height
            End With

            ' Second step: a frameless inner cell at the row's position, moved by the adjustments
            ' and also registered in cellList.
            Dim c = c明細行.CellCopy(cellList, FCLib.en.印刷セル_コピー方向.そのまま)
            With c
                .NoFrame = True                                         '枠は内部には書かない
                .left = .left + 内部Cell_調整Left
                .top = .top + 内部Cell_調整Top
                ' With a count, the row height minus the top adjustment is split evenly and
                ' rounded by CInt: height 200, adjustment 20 and count 3 give 60. Otherwise the
                ' fixed inner height (default 40) is used.
                If 0 < 内部Cell個数 Then
                    .height = CInt((.height - 内部Cell_調整Top) / 内部Cell個数)
                Else
                    .height = 内部Cell_調整Height
                End If
            End With
            CellCreate枠の中の明細行 = c
        End With
    End Function

    ''' <summary>
    ''' Maps the line-colour enum to three fixed greys; any other value, 黒 included, gives black.
    ''' </summary>
    Private Function get線の色(ByVal 線の色 As FCLib.en.印刷セル_線色) As Color
        get線の色 = System.Drawing.Color.Black
        If 線の色 = FCLib.en.印刷セル_線色.少し薄いグレー Then
            get線の色 = Color.FromArgb(212, 212, 212)
        ElseIf 線の色 = FCLib.en.印刷セル_線色.薄いグレー Then
            get線の色 = Color.FromArgb(240, 240, 240)
        ElseIf 線の色 = FCLib.en.印刷セル_線色.濃いグレー Then
            get線の色 = Color.FromArgb(192, 192, 192)
        End If
    End Function

    Public Function CellCreate直線(ByVal cellList As List(Of c印刷_Cell), left As Integer, top As Integer, width As Integer, _
                                 Optional ByVal 線の太さ_規定 As Integer = 4, Optional ByVal 線の色 As FCLib.en.印刷セル_線色 = FCLib.en.印刷セル_線色.黒) As c印刷_Cell
        ' Registers a horizontal line cell: height 0, thickness in FrameBold (default 4), colour
        ' in FontColor, and AttrLine set so that ToString labels it as a line.
        Dim rc As New c印刷_Cell(cellList)
        With rc
            .AttrLine = True
            .FrameBold = 線の太さ_規定
            .left = left
            .top = top
            .width = width
            .height = 0
            .FontColor = get線の色(線の色)
        End With
        Return rc
    End Function


    ' 座標をコピーする
    Public Function CellCopy(ByVal base As c印刷_Cell, ByVal cellList As List(Of c印刷_Cell), CELL_DIRECT_XX As FCLib.en.印刷セル_コピー方向, Optional ByVal repeat As Integer = 1) As c印刷_Cell
        ' Makes repeat copies of base in a chain, each placed after the previous one, appends each
        ' to cellList and returns the last. A null or empty list, or a repeat below 1, returns
        ' Nothing.
        Dim c As c印刷_Cell = Nothing
        Dim centerCell As c印刷_Cell = Nothing

        If cellList Is Nothing Then
            Return Nothing
        End If

        ' Because an empty list also returns Nothing, a copy can never be the first entry of a
        ' list.
        If cellList.Count = 0 Then
            Return Nothing
        End If

        '-----------------------------------------------
        ' Cellコピー
        For i As Integer = 1 To repeat
            ' Uses the unregistered constructor; the copy is added to the list explicitly further
            ' down.
            c = New c印刷_Cell()

            ' For 横 the first copy starts at base's right edge and later copies at the previous
            ' copy's right edge. Example: left 100, width 50, repeat 3 gives lefts 150, 200 and
            ' 250, all at base's top; 縦 does the same downward using heights.
            If CELL_DIRECT_XX = FCLib.en.印刷セル_コピー方向.横 Then
                'Xを求める
                If i = 1 Then
                    c.left = base.left + base.width - 0 'longの差分 ゼロ
                Else
                    c.left = centerCell.left + centerCell.width
                End If
                c.top = base.top

            ElseIf CELL_DIRECT_XX = FCLib.en.印刷セル_コピー方向.縦 Then                       'Y方向は、前にコォピーしたcellのHEIGHT分下がる。
                'Yを求める
                If i = 1 Then
                    c.top = base.top + base.height - 0
                Else
                    c.top = centerCell.top + centerCell.height
                End If
                c.left = base.left

            ElseIf CELL_DIRECT_XX = FCLib.en.印刷セル_コピー方向.そのまま Then
                ' そのまま places the copy on top of base; any other direction value leaves left and
                ' top at 0.
                c.top = base.top
                c.left = base.left

            End If

            ' Size and style are copied while text is cleared. Picture data, Copies, prefix,
            ' Suffix, Name, Tag, the text adjustments and the extended-text settings are not
            ' carried over.
            c.width = base.width
            c.height = base.height
            c.NoFrame = base.NoFrame
            c.FrameOnly = base.FrameOnly
            c.FrameBold = base.FrameBold
            c.FrameLeftBold = base.FrameLeftBold
            c.Text1 = ""
            c.Text2 = ""
            c.Text3 = ""
            c.AttrLine = base.AttrLine
            c.AttrLineDot = base.AttrLineDot
            c.AttrCircle = base.AttrCircle
            c.NoTextalignV = base.NoTextalignV
            c.TextAlignV = base.TextAlignV
            c.TextAlignH = base.TextAlignH
            c.FontName = base.FontName
            c.Fontsize = base.Fontsize
            c.FontBold = base.FontBold
            c.FontColor = base.FontColor
            c.BackColor = base.BackColor
            c.noShow = False

            cellList.Add(c)
            ' Keeps this copy as the anchor that positions the next iteration's copy.
            centerCell = c

        Next

        Return c

    End Function
    ' 座標をマージする
    ' メソッドの異常終了の場合はNothingをかえす。
    ' マージ元のcellを叩き書き換える。
    ' 
    Public Function CellMerge(ByVal cellList As List(Of c印刷_Cell), ByVal mergedIdx As Integer, ByVal refIdx As Integer, Optional ByVal noAlignV As Boolean = False) As c印刷_Cell
        ' Grows the cell at mergedIdx by the size of the cell at refIdx, then removes the cell at
        ' refIdx from the list.
        Dim mergeToCell As c印刷_Cell
        Dim refCell As c印刷_Cell

        mergeToCell = cellList.Item(mergedIdx)
        refCell = cellList.Item(refIdx)

        ' Equal tops mean a side-by-side merge that adds widths, e.g. 100 + 50 = 150; otherwise
        ' equal lefts mean a stacked merge that adds heights. Only top or left is compared, not
        ' whether the cells touch.
        If mergeToCell.top = refCell.top Then
            '横方向にマージ
            mergeToCell.width = mergeToCell.width + refCell.width
            mergeToCell.NoTextalignV = noAlignV

        ElseIf mergeToCell.left = refCell.left Then
            mergeToCell.height = mergeToCell.height + refCell.height
            mergeToCell.NoTextalignV = noAlignV
        Else
            ' When neither edge matches, nothing is changed or removed.
            Return Nothing
        End If

        ' Entries after refIdx shift down by one, so any index the caller holds that is greater
        ' than refIdx, mergedIdx included, must be reduced by one.
        cellList.RemoveAt(refIdx)   'リストは１つ減る

        Return mergeToCell

    End Function



#Region "複数行指定文字列を１行(改行なし）に表示する"

    ''' <summary>
    ''' 複数行指定の文字列をリストに渡された１行にフォントサイズを調整しながら表示する場合
    ''' </summary>
    Public Enum enText拡張Option
        何もしない = 0
        指定_1行固定
        指定_2行固定
        指定_1行優先で2行可変
        指定_1行優先で2行固定
        指定_n行
    End Enum

    ''' <summary>
    ''' 何もしない (0, the default) means Text1 is used; the factory functions below set the other modes.
    ''' </summary>
    Public Property ExTextOption As enText拡張Option
    ''' <summary>
    ''' 文字列を２つに区切って格納した場合、それが２つ印字する場合にその指定
    ''' </summary>
    Public Property TextStrings As String()

    ''' <summary>
    ''' フォントが小さくなる場合の最小ポイント。
    ''' </summary>
    Public Property MinFontSize As Integer

    ''' <summary>
    ''' 指定枠内に名前、住所などを「枠に入っていて、複数行指定フォーム通常」で印刷する場合に利用する。
    ''' 1行優先で２行固定となります。(２行分割時は半角スペース２行分割)
    ''' </summary>
    ''' <param name="i2行分割時の文字">ここに「半角スペース"  "」を渡すことで名前が２行に分割する</param>
    ''' <param name="i印字Top調整値">フォントサイズにセルの大きさを合わせて印字するとほぼ中央に印字されるが、そこを上下に調整して印刷する場合の値</param>
    Public Shared Function f_create枠内印刷_氏名など_1行優先後2行分割(ByVal pdList As List(Of c印刷_Cell), ByVal i元となる参照Cell As c印刷_Cell,
                                                           ByVal i文字列 As String,
                                                           Optional ByVal iデフォルトフォントサイズ As Integer = 0,
                                                           Optional ByVal i最小フォントサイズ As Integer = 0,
                                                           Optional ByVal i2行分割時の文字 As String = " ",
                                                           Optional ByVal i印字Top調整値 As Integer = 0,
                                                           Optional ByVal i指定_左位置 As Integer = 0,
                                                           Optional ByVal i指定_横幅 As Integer = 0) As c印刷_Cell
        ' Lays a frameless, transparent copy of the reference cell over it to carry the text in
        ' TextStrings; a font size, left or width of 0 keeps the reference's value.
        Dim rtn As c印刷_Cell
        rtn = i元となる参照Cell.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.そのまま)
        Dim idx As Integer
        With rtn
            .NoFrame = True
            .BackColor = Color.Transparent
            If 0 < iデフォルトフォントサイズ Then
                .FontSet(iデフォルトフォントサイズ)
            End If

            .AdjTextTop = i印字Top調整値

            If 0 < i指定_左位置 Then .left = i指定_左位置
            If 0 < i指定_横幅 Then .width = i指定_横幅

            .ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行固定
            .MinFontSize = i最小フォントサイズ
            .TextStrings = {i文字列, ""}
            ' Splits at the first separator. InStr is 1-based and the first part keeps the
            ' separator, so "AB CD" with " " gives "AB " and "CD". Without a separator the whole
            ' text stays in slot 0 and slot 1 is empty.
            idx = InStr(i文字列, i2行分割時の文字)
            If 0 < idx Then
                .TextStrings(0) = Mid(i文字列, 1, idx)
                .TextStrings(1) = Mid(i文字列, idx + 1)
            End If
        End With
        Return rtn
    End Function

    ''' <summary>
    ''' 元なるCellをもとに、文字列をcellPositionによって１行指定(入りきれないと印字しない)で文字列指定
    ''' </summary>
    Public Shared Function f_create枠内印刷_氏名など_1行固定(ByVal pdList As List(Of c印刷_Cell), ByVal i元となる参照Cell As c印刷_Cell,
                                        ByVal i文字列 As String,
                                        Optional ByVal iデフォルトフォントサイズ As Integer = 0,
                                        Optional ByVal i最小フォントサイズ As Integer = 0,
                                        Optional ByVal i印字Top調整値 As Integer = 0,
                                        Optional ByVal i指定_左位置 As Integer = 0,
                                        Optional ByVal i指定_横幅 As Integer = 0) As c印刷_Cell
        ' Same overlay as the splitting variant, but the text is never split, so slot 1 is always
        ' empty.
        Dim rtn As c印刷_Cell
        rtn = i元となる参照Cell.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.そのまま)
        With rtn
            .NoFrame = True
            .BackColor = Color.Transparent
            If 0 < iデフォルトフォントサイズ Then
                .FontSet(iデフォルトフォントサイズ)
            End If
            .AdjTextTop = i印字Top調整値

            If 0 < i指定_左位置 Then .left = i指定_左位置
            If 0 < i指定_横幅 Then .width = i指定_横幅

            .ExTextOption = c印刷_Cell.enText拡張Option.指定_1行固定
            .MinFontSize = i最小フォントサイズ
            .TextStrings = {i文字列, ""}    '初期lengthを指定

        End With
        Return rtn
    End Function

    ''' <summary>
    ''' 元なるCellをもとに文字列をcellPositionによって指定した場所に表示する
    ''' </summary>
    Public Shared Function f_create枠内印刷_住所など_1行優先後2行可変(ByVal pdList As List(Of c印刷_Cell), ByVal i元となる参照Cell As c印刷_Cell,
                                        ByVal i文字列 As String,
                                        Optional ByVal iデフォルトフォントサイズ As Integer = 0,
                                        Optional ByVal i最小フォントサイズ As Integer = 0,
                                        Optional ByVal i印字Top調整値 As Integer = 0,
                                        Optional ByVal i指定_左位置 As Integer = 0,
                                        Optional ByVal i指定_横幅 As Integer = 0) As c印刷_Cell
        ' Same overlay again with mode 指定_1行優先で2行可変; the whole string goes unsplit into slot 0.
        Dim rtn As c印刷_Cell
        rtn = i元となる参照Cell.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.そのまま)
        With rtn
            .NoFrame = True
            .BackColor = Color.Transparent
            If 0 < iデフォルトフォントサイズ Then
                .FontSet(iデフォルトフォントサイズ)
            End If
            .AdjTextTop = i印字Top調整値

            If 0 < i指定_左位置 Then .left = i指定_左位置
            If 0 < i指定_横幅 Then .width = i指定_横幅

            .ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行可変
            .MinFontSize = i最小フォントサイズ
            .TextStrings = {i文字列, ""}    '初期lengthを指定
        End With
        Return rtn
    End Function

#End Region

End Class
