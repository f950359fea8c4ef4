' Builds a one-day headcount summary of room occupants, grouped by unit, and draws it on PicItem
' as a grid. データ_ロード resets the public lists and reads the room reservations and the
' outing/overnight records that cover the chosen date. It matches each reservation to a room from
' mCashManager.mDicRoom and tallies the occupant into a ユニット情報 keyed by that room's 備考. The
' per-unit entries are then summed into 全ユニット合計, PicItem is resized and repainted, and a DataTable
' of the same counts is returned. The Paint handler, attached once in the constructor, reads only
' these fields, so it always shows the result of the most recent load.
Imports FCLib

Public Class My施設利用管理_事業所日報_部屋状況パネル

    '■データモジュールとして　必要
    Public ReadOnly Property 対象年月日() As Date
        Get
            Return m対象年月日
        End Get
    End Property
    ''' <summary>
    ''' Holds Now until データ_ロード sets it, so reading 対象年月日 before any load gives the construction
    ''' time.
    ''' </summary>
    Private m対象年月日 As Date = Now
    '■データモジュール

    Private m1行高さ As Integer = 20
    ''' <summary>
    ''' Field initializers run in declaration order, so this is 60 (20 × 3) when built; later
    ''' changes to m1行高さ would not update it. Each unit block takes three rows: male, female and
    ''' total.
    ''' </summary>
    Private m1ユニット高さ As Integer = m1行高さ * 3

    ''' <summary>
    ''' Replaced with new instances on every データ_ロード, so a reference taken from an earlier load
    ''' keeps the old counts.
    ''' </summary>
    Public 全ユニット合計 As New ユニット情報
    Public 当日の予約情報リスト As New List(Of cデータ_予約情報)
    Public 当日の外出外泊リスト As New List(Of cデータ_外出外泊)

    ''' <summary>
    ''' Counts by sex for one unit or for all units. When filled by データ_ロード, 入所, 入院, 外泊 and 短期入所 of
    ''' one sex add up to that sex's 在籍総人数, because each counted reservation increments exactly one
    ''' of the four.
    ''' </summary>
    Public Class ユニット情報
        Public 在籍総人数_男 As Integer = 0
        Public 在籍総人数_女 As Integer = 0

        Public 入所者数_男 As Integer = 0
        Public 入所者数_女 As Integer = 0

        Public 入院者数_男 As Integer = 0
        Public 入院者数_女 As Integer = 0
        Public 外泊者数_男 As Integer = 0
        Public 外泊者数_女 As Integer = 0

        Public 短期入所者数_男 As Integer = 0
        Public 短期入所者数_女 As Integer = 0
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Adds every count of the argument into this instance, field by field; the _計 properties
        ''' need no update because they are computed on each read.
        ''' </summary>
        Public Sub addユニット情報(ByVal ユニット情報 As ユニット情報)
            Me.在籍総人数_男 += ユニット情報.在籍総人数_男
            Me.在籍総人数_女 += ユニット情報.在籍総人数_女
            Me.入所者数_男 += ユニット情報.入所者数_男
            Me.入所者数_女 += ユニット情報.入所者数_女
            Me.入院者数_男 += ユニット情報.入院者数_男
            Me.入院者数_女 += ユニット情報.入院者数_女
            Me.外泊者数_男 += ユニット情報.外泊者数_男
            Me.外泊者数_女 += ユニット情報.外泊者数_女
            Me.短期入所者数_男 += ユニット情報.短期入所者数_男
            Me.短期入所者数_女 += ユニット情報.短期入所者数_女
        End Sub
        Public ReadOnly Property 在籍総人数_計() As Integer
            Get
                Return 在籍総人数_男 + 在籍総人数_女
            End Get
        End Property
        Public ReadOnly Property 入所者数_計() As Integer
            Get
                Return 入所者数_男 + 入所者数_女
            End Get
        End Property

        Public ReadOnly Property 入院者数_計() As Integer
            Get
                Return 入院者数_男 + 入院者数_女
            End Get
        End Property
        Public ReadOnly Property 外泊者数_計() As Integer
            Get
                Return 外泊者数_男 + 外泊者数_女
            End Get
        End Property
        Public ReadOnly Property 短期入所者数_計() As Integer
            Get
                Return 短期入所者数_男 + 短期入所者数_女
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Keyed by the room's 備考 text. SortedDictionary keeps the keys in sorted order, which fixes
    ''' both the drawing order and the DataTable row order.
    ''' </summary>
    Public ユニット単位情報List As New SortedDictionary(Of String, ユニット情報)

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.AddHandler_Sub()
        Return
    End Sub

    ''' <summary>
    ''' Lines and text turn grey when PicItem is disabled and use system window colours otherwise.
    ''' </summary>
    Private ReadOnly Property 線の色() As Color
        Get
            If PicItem.Enabled Then
                Return System.Drawing.SystemColors.WindowFrame
            Else
                Return System.Drawing.SystemColors.GrayText
            End If
        End Get
    End Property
    Private ReadOnly Property 文字の色() As Color
        Get
            If PicItem.Enabled Then
                Return System.Drawing.SystemColors.ControlText
            Else
                Return System.Drawing.SystemColors.GrayText
            End If
        End Get
    End Property
    ''' <summary>
    ''' Suffix appended after each count once the count is padded to eight characters.
    ''' </summary>
    Private 単位 As String = "     人"
    '2012/10/01'
    Public Sub AddHandler_Sub()
        ' Each call adds another subscription, so calling this again would draw the grid twice per
        ' paint.
        AddHandler PicItem.Paint, AddressOf My部屋状況パネル_Header_Paint
    End Sub
    Dim m印字行 As Integer
    ''' <summary>
    ''' Tallies occupants for the given date and returns a table of per-unit counts; the grand total
    ''' is not a row of that table and is kept only in 全ユニット合計.
    ''' </summary>
    Public Function データ_ロード(ByVal 対象年月日 As Date) As DataTable

        '--- 初期化 ---
        Me.m対象年月日 = 対象年月日
        全ユニット合計 = New ユニット情報
        当日の予約情報リスト = New List(Of cデータ_予約情報)
        当日の外出外泊リスト = New List(Of cデータ_外出外泊)
        ユニット単位情報List = New SortedDictionary(Of String, ユニット情報)
        '--- 初期化 ---  

        mCashManager.Load部屋情報(True)


        Dim ado As cAdo = fc.AdoObj_Seq
        ' Selects reservations whose start–end range contains the date, ordered by start and then
        ' end; the date is inserted into the SQL as text by String.Format.
        For Each ado_予約 In New SelectAll("T_施設利用管理_部屋予約", _
                                                String.Format("'{0}' Between [開始日] And [終了日]", 対象年月日), _
                                                "[開始日],[終了日]", _
                                               ado)
            Dim 部屋状況 As New cデータ_予約情報
            部屋状況.LoadData_Ado(ado_予約)
            Me.当日の予約情報リスト.Add(部屋状況)
        Next

        '2016/09/06'
        For Each ado_外出 In New SelectAll("T_日常業務_外出外泊", _
                                               String.Format("'{0}' Between Convert(NVARCHAR,[開始日時],111) And Convert(NVARCHAR,[終了日時],111)", 対象年月日.ToString("yyyy/MM/dd")), _
                                               "[FK_利用者]", _
                                               ado)
            ' Outing rows were chosen by comparing the date as yyyy/MM/dd text with 開始日時 and 終了日時
            ' converted by SQL Server style 111, which gives the same yyyy/mm/dd form. String
            ' order therefore matches date order, and the time of day is ignored.
            Dim 外出外泊 As New cデータ_外出外泊
            外出外泊.LoadData_Ado(ado_外出)
            Me.当日の外出外泊リスト.Add(外出外泊)
        Next

        Dim 男 As Integer = 0
        Dim 女 As Integer = 0

        ' Every reservation is checked against every room, so the work grows with rooms ×
        ' reservations. A reservation is counted once for each room whose コード equals the first
        ' eight characters of its FK_部屋コード.
        For Each de部屋 In mCashManager.mDicRoom
            For Each 部屋状況 In 当日の予約情報リスト
                If 部屋状況.FK_部屋コード Is Nothing Then Continue For
                ' Codes shorter than eight characters are skipped here so that Substring cannot
                ' throw.
                If 部屋状況.FK_部屋コード.Length < 8 Then Continue For
                If 部屋状況.FK_部屋コード.Substring(0, 8) <> de部屋.Value.コード Then Continue For
                If 部屋状況.FK_利用者 = "" Then Continue For
                ' A unit gets an entry only when a counted occupant is found, so units with no
                ' occupants on the date are absent from both the panel and the table.
                If Me.ユニット単位情報List.ContainsKey(de部屋.Value.備考) = False Then Me.ユニット単位情報List.Add(de部屋.Value.備考, New ユニット情報)

                Dim u As ユニット情報
                ' Only the exact text 男性 counts as male; any other value, including empty, is
                ' counted as female.
                If 部屋状況.性別 = "男性" Then
                    u = Me.ユニット単位情報List(de部屋.Value.備考)
                    u.在籍総人数_男 += 1
                    ' Short-stay users are counted under 短期入所 and are never checked against
                    ' outings.
                    If 部屋状況._pIs利用はショートステイ = True Then
                        u = Me.ユニット単位情報List(de部屋.Value.備考)
                        u.短期入所者数_男 += 1
                    Else
                        Dim 外出であった = False
                        ' Takes the first overnight record for this user and skips day outings
                        ' (Is外出). Exit For stops after one match, so a user is never counted in
                        ' both 入院 and 外泊.
                        For Each v In 当日の外出外泊リスト
                            If 部屋状況.FK_利用者 <> v.FK_利用者 Then Continue For
                            If v.Is外出 Then Continue For

                            外出であった = True

                            ' Any destination containing 【入院】, with any text around it, matches
                            ' the Like pattern and counts as hospitalised; every other overnight
                            ' destination counts as 外泊.
                            If v.外出外泊先 Like "*【入院】*" Then
                                u = Me.ユニット単位情報List(de部屋.Value.備考)
                                u.入院者数_男 += 1
                            Else
                                u = Me.ユニット単位情報List(de部屋.Value.備考)
                                u.外泊者数_男 += 1
                            End If
                            Exit For
                        Next
                        '病院にも泊まっていない
                        If Not 外出であった Then
                            ' No overnight record was found, so the user is counted as present in
                            ' the facility.
                            u = Me.ユニット単位情報List(de部屋.Value.備考)
                            u.入所者数_男 += 1
                        End If
                    End If
                Else
                    ' The female branch mirrors the male branch field for field.
                    u = Me.ユニット単位情報List(de部屋.Value.備考)
                    u.在籍総人数_女 += 1

                    '2013/02/08'
                    If 部屋状況._pIs利用はショートステイ = True Then
                        u = Me.ユニット単位情報List(de部屋.Value.備考)
                        u.短期入所者数_女 += 1
                    Else


                        Dim 外出であった = False
                        For Each v In 当日の外出外泊リスト
                            If 部屋状況.FK_利用者 <> v.FK_利用者 Then Continue For
                            '2021/08/14
                            If v.Is外出 Then Continue For

                            外出であった = True

                            If v.外出外泊先 Like "*【入院】*" Then
                                u = Me.ユニット単位情報List(de部屋.Value.備考)
                                u.入院者数_女 += 1
                            Else
                                u = Me.ユニット単位情報List(de部屋.Value.備考)
                                u.外泊者数_女 += 1
                            End If
                            Exit For
                        Next
                        '病院にも泊まっていない
                        If Not 外出であった Then
                            u = Me.ユニット単位情報List(de部屋.Value.備考)
                            u.入所者数_女 += 1
                        End If
                    End If

                End If
            Next
        Next

        ' Runs only after every unit is fully tallied, so the grand total covers all units.
        For Each ユニット単位情報 In ユニット単位情報List
            全ユニット合計.addユニット情報(ユニット単位情報.Value)
        Next

        ' One header row, one total row, three rows per unit, plus one pixel; e.g. 3 units give 40
        ' + 180 + 1 = 221.
        PicItem.Height = m1行高さ * 2 + m1ユニット高さ * ユニット単位情報List.Count + 1
        ' 230 for the name and sex columns plus five count columns of 100 each is 730, plus one
        ' pixel.
        PicItem.Width = 731
        PicItem.Refresh()
        Return cleate集計テーブル(ユニット単位情報List)
    End Function

    ''' <summary>
    ''' Creates columns named item + sex, e.g. 在籍者男, without a DataType, so they default to String
    ''' and the integer counts are stored as text. Adds one row per unit in dictionary order.
    ''' </summary>
    Private Function cleate集計テーブル(ByVal ユニット単位情報List As SortedDictionary(Of String, ユニット情報)) As DataTable
        Dim 集計項目 = New String() {"在籍者", "入所者", "入院者", "外泊者", "短期入所者"}
        Dim 集計項目性別 = New String() {"男", "女", "計"}

        Dim dt As New DataTable
        dt.Columns.Add("ユニット名")
        For Each 項目 In 集計項目
            For Each 性別 In 集計項目性別
                dt.Columns.Add(項目 + 性別)
            Next
        Next

        For Each kv In ユニット単位情報List
            Dim dr = dt.NewRow
            With kv.Value
                dr("ユニット名") = kv.Key
                dr("在籍者男") = .在籍総人数_男
                dr("入所者男") = .入所者数_男
                dr("入院者男") = .入院者数_男
                dr("外泊者男") = .外泊者数_男
                dr("短期入所者男") = .短期入所者数_男

                dr("在籍者女") = .在籍総人数_女
                dr("入所者女") = .入所者数_女
                dr("入院者女") = .入院者数_女
                dr("外泊者女") = .外泊者数_女
                dr("短期入所者女") = .短期入所者数_女

                dr("在籍者計") = .在籍総人数_計
                dr("入所者計") = .入所者数_計
                dr("入院者計") = .入院者数_計
                dr("外泊者計") = .外泊者数_計
                dr("短期入所者計") = .短期入所者数_計
            End With
            dt.Rows.Add(dr)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Draws the header row, a three-row block per unit, then a single total row, using only fields
    ''' set by データ_ロード. Before any load it shows just the header and a total row of zeros.
    ''' </summary>
    Public Sub My部屋状況パネル_Header_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim g As Graphics = e.Graphics
        Dim x As Integer
        Dim y As Integer
        x = 0
        y = m1行高さ * 0
        ' Blank top-left cell over the name and sex columns. Here and below, the third and fourth
        ' arguments are computed as right and bottom edges, not as width and height.
        fc.gグラフィック関係.draw四角形(g, x, y, x + 230 * 1, m1行高さ * 1, 線の色)

        x = 0 + 230
        y = m1行高さ * 0
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1行高さ * 1, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, "  在籍総人数", 文字の色)
        x = 0 + 230 + 100
        y = m1行高さ * 0
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1行高さ * 1, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, "   入所者数", 文字の色)

        x = 0 + 230 + 200
        y = m1行高さ * 0
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1行高さ * 1, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, "   入院者数", 文字の色)

        x = 0 + 230 + 300
        y = m1行高さ * 0
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1行高さ * 1, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, "   外泊者数", 文字の色)

        x = 0 + 230 + 400
        y = m1行高さ * 0
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1行高さ * 1, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, " 短期入所者数", 文字の色)

        '2012/10/01'
        Dim i As Integer = 0
        For Each ユニット単位情報 In ユニット単位情報List

            x = 0
            ' The block top for unit i is 60i + 20; e.g. i = 1 gives the male row at 80–100, the
            ' female row at 100–120 and the total row at 120–140.
            y = m1ユニット高さ * i + m1行高さ * 1
            ' The name cell spans the male and female rows (40 pixels), and its text is drawn 15
            ' pixels below the cell top.
            fc.gグラフィック関係.draw四角形(g, x, y, x + 200 * 1, m1ユニット高さ * i + m1行高さ * 1 + m1行高さ * 2, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + CInt(m1行高さ * 2 / 2) - 5, ユニット単位情報.Key, 文字の色)

            x = 0 + 200
            y = m1ユニット高さ * i + m1行高さ * 1
            fc.gグラフィック関係.draw四角形(g, x, y, x + 30, m1ユニット高さ * i + m1行高さ * 2, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, "男", 文字の色)

            x = 0 + 200
            y = m1ユニット高さ * i + m1行高さ * 2
            fc.gグラフィック関係.draw四角形(g, x, y, x + 30, m1ユニット高さ * i + m1行高さ * 3, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, "女", 文字の色)

            x = 0
            y = m1ユニット高さ * i + m1行高さ * 3
            ' The total row label spans both the name and sex columns, with 計 drawn near their
            ' middle.
            fc.gグラフィック関係.draw四角形(g, x, y, x + 30 + 200, m1ユニット高さ * i + m1行高さ * 4, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 105, y + 5, "計", 文字の色)

            '在籍者数'
            x = 0 + 200 + 30
            ' Value columns start at x = 230, 330, 430, 530 and 630, lining up with the header
            ' cells.
            y = m1ユニット高さ * i + m1行高さ * 1
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
            ' PadLeft(8) right-aligns the number within eight characters before the unit suffix is
            ' added.
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.在籍総人数_男.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 30
            y = m1ユニット高さ * i + m1行高さ * 2
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 3, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.在籍総人数_女.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 30
            y = m1ユニット高さ * i + m1行高さ * 3
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 4, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.在籍総人数_計.ToString.PadLeft(8) + 単位, 文字の色)

            '入所者数'
            x = 0 + 200 + 130
            y = m1ユニット高さ * i + m1行高さ * 1
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.入所者数_男.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 130
            y = m1ユニット高さ * i + m1行高さ * 2
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 3, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.入所者数_女.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 130
            y = m1ユニット高さ * i + m1行高さ * 3
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 4, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.入所者数_計.ToString.PadLeft(8) + 単位, 文字の色)
            '入院者数'
            x = 0 + 200 + 230
            y = m1ユニット高さ * i + m1行高さ * 1
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.入院者数_男.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 230
            y = m1ユニット高さ * i + m1行高さ * 2
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 3, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.入院者数_女.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 230
            y = m1ユニット高さ * i + m1行高さ * 3
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 4, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.入院者数_計.ToString.PadLeft(8) + 単位, 文字の色)
            '外泊者数'
            x = 0 + 200 + 330
            y = m1ユニット高さ * i + m1行高さ * 1
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.外泊者数_男.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 330
            y = m1ユニット高さ * i + m1行高さ * 2
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 3, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.外泊者数_女.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 330
            y = m1ユニット高さ * i + m1行高さ * 3
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 4, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.外泊者数_計.ToString.PadLeft(8) + 単位, 文字の色)
            '短期入所者数
            x = 0 + 200 + 430
            y = m1ユニット高さ * i + m1行高さ * 1
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.短期入所者数_男.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 430
            y = m1ユニット高さ * i + m1行高さ * 2
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 3, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.短期入所者数_女.ToString.PadLeft(8) + 単位, 文字の色)

            x = 0 + 200 + 430
            y = m1ユニット高さ * i + m1行高さ * 3
            fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 4, 線の色)
            fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, ユニット単位情報.Value.短期入所者数_計.ToString.PadLeft(8) + 単位, 文字の色)

            i += 1
        Next

        ' After the loop, i equals the unit count, so the total row sits just below the last
        ' block; e.g. 3 units put it at 200–220.
        x = 0
        y = m1ユニット高さ * i + m1行高さ * 1
        fc.gグラフィック関係.draw四角形(g, x, y, x + 200 + 30, m1ユニット高さ * i + m1行高さ * 2, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, "合計", 文字の色)

        '在籍者数'
        x = 0 + 200 + 30
        y = m1ユニット高さ * i + m1行高さ * 1
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
        ' The total row shows only the combined 計 figures, not the per-sex counts.
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, 全ユニット合計.在籍総人数_計.ToString.PadLeft(8) + 単位, 文字の色)

        '入所者数'
        x = 0 + 200 + 130
        y = m1ユニット高さ * i + m1行高さ * 1
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, 全ユニット合計.入所者数_計.ToString.PadLeft(8) + 単位, 文字の色)

        '入院者数'
        x = 0 + 200 + 230
        y = m1ユニット高さ * i + m1行高さ * 1
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, 全ユニット合計.入院者数_計.ToString.PadLeft(8) + 単位, 文字の色)
        '外泊者数
        x = 0 + 200 + 330
        y = m1ユニット高さ * i + m1行高さ * 1
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, 全ユニット合計.外泊者数_計.ToString.PadLeft(8) + 単位, 文字の色)

        '短期入所者数
        x = 0 + 200 + 430
        y = m1ユニット高さ * i + m1行高さ * 1
        fc.gグラフィック関係.draw四角形(g, x, y, x + 100 * 1, m1ユニット高さ * i + m1行高さ * 2, 線の色)
        fc.gグラフィック関係.draw文字列(g, x + 5, y + 5, 全ユニット合計.短期入所者数_計.ToString.PadLeft(8) + 単位, 文字の色)

    End Sub

End Class
