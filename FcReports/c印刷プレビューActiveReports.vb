' Runs one or more section reports, merges their pages into one SectionDocument, and then either
' shows it in a preview form or prints it directly. The constructor takes the trial flag and copy
' count from c印刷関連_定義 and creates the preview form. Show sets each report's orientation where it
' is unset and shifts its margins by the printer offsets unless the subclass turns that off. It
' then runs the report, stamps the trial text and appends its pages. The preview form prints the
' document once per copy or exports it as PDF.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Export.Pdf.Section

''' <summary>
''' セクションレポートの印刷プレビュー：帳票を実行し、全ページを 1 つのドキュメントにまとめてプレビュー画面に出す。
''' 帳票の余白は印刷設定の印刷位置の補正値（0.1 インチ単位）だけずらす（上・左へ足した分を下・右から引く）。
''' </summary>
Public Class c印刷プレビューActiveReports
    Public ReadOnly m印刷関連_定義 As c印刷関連_定義
    Public ReadOnly dForm_AR As dプレビュー_ActiveReports
    Private ReadOnly m方向 As AR_en.印刷_方向
    Private ReadOnly mIs直接印刷 As Boolean
    Private ReadOnly mIs印刷ダイアログなし As Boolean
    ''' <summary>
    ''' Show reads this for every report; the subclass clears it in its constructor so that margins
    ''' stay as the report sets them.
    ''' </summary>
    Protected Is余白設定 As Boolean = True

    ''' <param name="Is直接印刷">True: プレビューを出さずに印刷する</param>
    ''' <param name="Is印刷ダイアログなし">True: 直接印刷でプリンタの選択画面を出さない</param>
    Public Sub New(方向 As AR_en.印刷_方向, 印刷ドキュメント名 As String, 定義 As c印刷関連_定義, Is直接印刷 As Boolean, Is印刷ダイアログなし As Boolean)
        m方向 = 方向
        m印刷関連_定義 = 定義
        mIs直接印刷 = Is直接印刷
        mIs印刷ダイアログなし = Is印刷ダイアログなし
        レポート_base.Is体験版 = 定義.印刷_Is体験版
        dForm_AR = New dプレビュー_ActiveReports(定義.印刷_部数) With {.印刷ドキュメント名 = 印刷ドキュメント名}
    End Sub

    Public Sub Show(rpt As SectionReport)
        Show(New List(Of SectionReport) From {rpt})
    End Sub

    Public Sub Show(帳票リスト As List(Of SectionReport))
        Dim doc As New SectionDocument With {.Name = dForm_AR.印刷ドキュメント名}
        For Each rpt In 帳票リスト
            ' Only an unset orientation is filled in. 横 gives Landscape, and every other value
            ' (A4縦, Portrait and the rest equal 縦) gives Portrait. A report that sets its own
            ' orientation keeps it, for example AbstractRptFc標準フォーマット_横.
            If rpt.PageSettings.Orientation = PageOrientation.Default Then
                rpt.PageSettings.Orientation = If(m方向 = AR_en.印刷_方向.横, PageOrientation.Landscape, PageOrientation.Portrait)
            End If
            ' Margins are changed before Run, which lays out the pages with these settings.
            If Is余白設定 Then 余白補正(rpt)
            rpt.Run()
            レポート_base.Draw体験版Text(rpt)
            doc.Pages.AddRange(rpt.Document.Pages)
        Next
        dForm_AR.Document = doc
        If mIs直接印刷 Then
            dForm_AR.印刷(Not mIs印刷ダイアログなし)
        Else
            dForm_AR.ShowDialog()
        End If
    End Sub

    Private Sub 余白補正(rpt As SectionReport)
        Dim 横 As Boolean = rpt.PageSettings.Orientation = PageOrientation.Landscape
        ' Any paper other than A3 takes the A4 offsets.
        Dim A3 As Boolean = rpt.PageSettings.PaperKind = Drawing.Printing.PaperKind.A3
        Dim 左, 上 As Integer
        With m印刷関連_定義
            左 = If(A3, If(横, .印刷_A3よこ_左位置, .印刷_A3たて_左位置), If(横, .印刷_A4よこ_左位置, .印刷_A4たて_左位置))
            上 = If(A3, If(横, .印刷_A3よこ_上位置, .印刷_A3たて_上位置), If(横, .印刷_A4よこ_上位置, .印刷_A4たて_上位置))
        End With
        With rpt.PageSettings.Margins
            ' Example: 上 = 3 adds 0.3 inch to the top and takes 0.3 from the bottom, which is
            ' clamped at 0.
            .Top += 上 / 10.0!
            .Bottom = Math.Max(0, .Bottom - 上 / 10.0!)
            .Left += 左 / 10.0!
            .Right = Math.Max(0, .Right - 左 / 10.0!)
        End With
    End Sub
End Class

''' <summary>
''' 印刷プレビュー：帳票の余白は帳票の設定のまま（印刷位置の補正をしない）
''' </summary>
Public Class c印刷プレビューActiveReports_余白設定なし
    Inherits c印刷プレビューActiveReports

    Public Sub New(方向 As AR_en.印刷_方向, 印刷ドキュメント名 As String, 定義 As c印刷関連_定義, Is直接印刷 As Boolean)
        MyBase.New(方向, 印刷ドキュメント名, 定義, Is直接印刷, False)
        Is余白設定 = False
    End Sub
End Class

''' <summary>
''' プレビュー画面：ページを表示し、印刷（部数分）と PDF 保存ができる
''' </summary>
Public Class dプレビュー_ActiveReports
    Inherits Form

    Public Property 印刷ドキュメント名 As String
    Private ReadOnly m部数 As Integer
    Private ReadOnly viewer As New GrapeCity.ActiveReports.Viewer.Win.Viewer With {.Dock = DockStyle.Fill}

    Public Sub New(部数 As Integer)
        ' A copy count of zero or less still prints once.
        m部数 = Math.Max(1, 部数)
        Dim bar As New ToolStrip
        bar.Items.Add("印刷", Nothing, Sub() 印刷(True))
        bar.Items.Add("PDF保存", Nothing, Sub() PDF保存())
        bar.Items.Add("閉じる", Nothing, Sub() Close())
        Controls.Add(viewer)
        Controls.Add(bar)
        ' Maximized needs a window manager: where none applies it, the window still takes the screen's working area.
        StartPosition = FormStartPosition.Manual : Bounds = Screen.PrimaryScreen.WorkingArea
        WindowState = FormWindowState.Maximized
    End Sub

    Public Property Document As SectionDocument
        Get
            Return viewer.Document
        End Get
        Set(value As SectionDocument)
            viewer.Document = value
            Text = 印刷ドキュメント名
        End Set
    End Property

    Public Sub 印刷(Isダイアログ表示 As Boolean)
        Document.Name = 印刷ドキュメント名
        ' Only the first print can show the dialog. If it returns False, no further copies print;
        ' each later copy prints without a dialog.
        If Not Document.Print(Isダイアログ表示, False) Then Return
        For i As Integer = 2 To m部数
            Document.Print(False, False)
        Next
    End Sub

    Private Sub PDF保存()
        Using dlg As New SaveFileDialog With {.FileName = 印刷ドキュメント名 & ".pdf", .Filter = "PDF|*.pdf"}
            If dlg.ShowDialog(Me) = DialogResult.OK Then Call New PdfExport().Export(Document, dlg.FileName)
        End Using
    End Sub
End Class
