' OpenForm fills the dialog defaults, builds the 作成日 text and calls MakePages, which measures each
' record's wrapped content and starts a new page when the next row would pass the printable
' height. Every page repeats the title, the resident line and the column headings. The finished
' pages go into the shared m印刷処理.PrintDataListOfList, which is reset before each print.
Imports FCLib

''' <summary>
''' ケア記録の印刷：印刷設定（fケア記録_印刷設定：タイトル、記録日時列のタイトル、作成日とそのタイトル、部数）を
''' 聞いてから、記録を表（記録日時・分類・記録者・内容）にしたページを部数分プレビューする。
''' </summary>
Public Class cケア記録_画面制御_印刷設定
    Private ReadOnly m条件 As cケア記録_データ_検索条件.検索条件
    Private ReadOnly mList As List(Of Iデータ_ケア記録)
    Private ReadOnly mForm As Form

    ''' <summary>
    ''' A row's height is its content line count times 行高 plus 8 padding.
    ''' </summary>
    Private Const 行高 As Integer = 36
    Private Const 内容文字数 As Integer = 38
    ''' <summary>
    ''' Each left edge is the previous left plus its width (0+300, 300+260, 560+260), so the four
    ''' columns sit edge to edge and end at 1900.
    ''' </summary>
    Private Shared ReadOnly 列左() As Integer = {0, 300, 560, 820}
    Private Shared ReadOnly 列幅() As Integer = {300, 260, 260, 1080}

    Public Sub New(ByVal i検索条件 As cケア記録_データ_検索条件.検索条件, ByVal iList As List(Of Iデータ_ケア記録), ByVal iForm As Form)
        m条件 = i検索条件 : mList = iList : mForm = iForm
    End Sub

    Public Sub OpenForm()
        Using f As New fケア記録_印刷設定
            f.txtタイトル.Text = "ケア記録"
            f.txt日付.Text = "記録日時"
            f.txt作成日タイトル.Text = "作成日"
            f.date作成日._My日付 = fc.d日付関係.当日(False)
            ' Offers 1 to 10 copies; index 0 selects one copy.
            For i As Integer = 1 To 10
                f.cmb部数.Items.Add(CStr(i))
            Next
            f.cmb部数.SelectedIndex = 0
            f.btnOK.DialogResult = DialogResult.OK
            f.btnCancel.DialogResult = DialogResult.Cancel
            ' Cancel returns before the shared print list is touched.
            If f.ShowDialog(mForm) <> DialogResult.OK Then Return
            ' 作成日 is printed only when both its title and its date are given.
            Dim 作成日 As String = ""
            If f.txt作成日タイトル.Text <> "" AndAlso Not mAdo.isNullDate(f.date作成日._My日付) Then 作成日 = f.txt作成日タイトル.Text & "：" & fc.d日付関係.和暦YMD(f.date作成日._My日付, False)
            Dim pv As New c印刷プレビュー(en.印刷_方向.縦, f.txtタイトル.Text)
            ' Cleared first so pages from an earlier print are not shown again.
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            Dim pages As List(Of List(Of c印刷_Cell)) = MakePages(f.txtタイトル.Text, f.txt日付.Text, 作成日)
            ' The same page lists are added once per copy; two pages printed three times give six
            ' entries, shown as 0 to 5.
            For n As Integer = 1 To CInt(f.cmb部数.Text)
                m印刷処理.PrintDataListOfList.AddRange(pages)
            Next
            pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        End Using
    End Sub

    ''' <summary>Each page starts with the title lines and the column headings; a record that does not fit goes to the next page.</summary>
    Private Function MakePages(title As String, 日時title As String, 作成日 As String) As List(Of List(Of c印刷_Cell))
        Dim pages As New List(Of List(Of c印刷_Cell))
        Dim page As List(Of c印刷_Cell) = Nothing
        Dim y As Integer = 0
        For Each d As Iデータ_ケア記録 In mList
            Dim 内容 As String = m印刷処理.SenteceToString(d.GetString内容, 内容文字数)
            ' Content wrapped to 3 lines gives 3×36+8 = 116; empty content still counts as one
            ' line, giving 44.
            Dim h As Integer = Math.Max(1, Split(内容, vbCrLf).Length) * 行高 + 8
            ' A record is never split; when it does not fit, it goes whole onto a fresh page after
            ' the headings.
            If page Is Nothing OrElse y + h > m印刷処理.PrintableSize.Height Then
                page = New List(Of c印刷_Cell)
                pages.Add(page)
                Dim t As New c印刷_Cell(page, 0, 0, m印刷処理.PrintableSize.Width, 80, Color.White, title, "ＭＳ ゴシック", 14, en.印刷_枠指定.あり_枠あり)
                t.TextAlignH = en.印刷セル_テキスト印刷位置.中央
                t.FontBold = True
                ' Reached only inside the loop, so mList(0) exists; every page shows the first
                ' record's resident.
                Dim sub1 As String = mList(0).GetString利用者名 & " 様"
                If m条件 IsNot Nothing AndAlso m条件.期間指定有 Then sub1 &= "　期間：" & fc.d日付関係.和暦YMD(m条件.開始日, False) & "～" & fc.d日付関係.和暦YMD(m条件.終了日, False)
                Dim c1 As New c印刷_Cell(page, 0, 90, 1300, 行高, Color.White, sub1, en.印刷_枠指定.あり_枠あり)
                Dim c2 As New c印刷_Cell(page, 1300, 90, m印刷処理.PrintableSize.Width - 1300, 行高, Color.White, 作成日, en.印刷_枠指定.あり_枠あり)
                c2.TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
                ' The data area starts at 140, below the line at 90. After the 44-high heading
                ' row, the first record sits at 184.
                y = 140
                AddRow(page, y, 行高 + 8, {日時title, "分類", "記録者", "内容"}, Color.LightGray)
                y += 行高 + 8
            End If
            AddRow(page, y, h, {d.GetString記録日時, d.GetString分類, d.GetString記録者, 内容}, Color.White)
            y += h
        Next
        Return pages
    End Function

    ''' <summary>
    ''' texts needs four entries, one per column, each cell inset 4 from its left and top.
    ''' </summary>
    Private Sub AddRow(page As List(Of c印刷_Cell), y As Integer, h As Integer, texts() As String, back As Color)
        For i As Integer = 0 To 3
            Dim c As New c印刷_Cell(page, 列左(i), y, 列幅(i), h, back, texts(i))
            c.AdjTextLeft = 4
            c.AdjTextTop = 4
        Next
    End Sub
End Class
