' Shared helpers that prepare a section report for output and export it. One sets A4 paper to
' exact A4 dimensions, one keeps the print width inside the printable area, and one runs the
' report and writes its pages to a PDF file. CorrectPrintWidth reads the paper size, so calling
' CorrectPaperSize first lets it use the corrected A4 width. The nested layout classes describe a
' table: an optional title, a row of column heads and the detail columns, with heights and widths
' in inches. rpt_sテーブル turns that description into text boxes.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Export.Pdf.Section

''' <summary>
''' 帳票の印刷まわりの共通処理
''' </summary>
Public Class c印刷関連

    ''' <summary>
    ''' A4 の帳票は用紙の寸法を A4 に合わせる（縦置きの幅・高さ、インチ）
    ''' </summary>
    Public Shared Sub CorrectPaperSize(rpt As SectionReport)
        ' Only A4 is touched; other paper kinds keep the width and height they already have.
        If rpt.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4 Then
            ' 210 mm / 25.4 ≈ 8.2677 in and 297 mm / 25.4 ≈ 11.6929 in, given in portrait terms.
            rpt.PageSettings.PaperWidth = 8.267716!
            rpt.PageSettings.PaperHeight = 11.69291!
        End If
    End Sub

    ''' <summary>
    ''' 印刷幅を用紙の幅から左右の余白を引いた幅に収める
    ''' </summary>
    Public Shared Sub CorrectPrintWidth(rpt As SectionReport)
        With rpt.PageSettings
            ' In landscape the usable width is the paper's height, because width and height are
            ' held in portrait terms.
            Dim 用紙幅 As Single = If(.Orientation = PageOrientation.Landscape, .PaperHeight, .PaperWidth)
            ' This only ever shrinks the width. For landscape A4 with 0.5 in margins, 11.69291 − 1
            ' = 10.69291, so a PrintWidth of 11 becomes 10.69291 while a PrintWidth of 9 stays 9.
            rpt.PrintWidth = Math.Min(rpt.PrintWidth, 用紙幅 - .Margins.Left - .Margins.Right)
        End With
    End Sub

    ''' <summary>
    ''' 帳票を実行して フォルダ\ファイル名.pdf に出力する。出力できたら True
    ''' </summary>
    Public Shared Function PDF出力_呼び出し(rpt As SectionReport, ファイル名 As String, フォルダ As String, Is出力後に開く As Boolean) As Boolean
        ' Run must come first so that rpt.Document has pages for the stamp and the export.
        rpt.Run()
        レポート_base.Draw体験版Text(rpt)
        ' ファイル名 is given without an extension: folder out and name A give out\A.pdf.
        Dim パス As String = IO.Path.Combine(フォルダ, ファイル名 & ".pdf")
        Call New PdfExport().Export(rpt.Document, パス)
        ' The file is opened before the result is checked.
        If Is出力後に開く Then Process.Start(パス)
        ' The result only tells whether the file exists afterwards; an exception from Run or
        ' Export propagates instead of giving False.
        Return IO.File.Exists(パス)
    End Function

    ''' <summary>
    ''' 表（rpt_sテーブル）のレイアウト：タイトル行、見出し行、明細行の高さ（インチ）と各列の情報
    ''' </summary>
    Public Class テーブル_レイアウト
        ''' <summary>
        ''' The title row height is used only when タイトル is set, and the head row height only when
        ''' 列情報_Head has columns.
        ''' </summary>
        Public Property 行高さ_タイトル As Single
        Public Property 行高さ_Head As Single
        Public Property 行高さ_Detail As Single
        ''' <summary>True: 明細行は内容に合わせて高くなる</summary>
        Public Property 行高さ_Auto As Boolean
        Public Property タイトル As 列情報
        ''' <summary>
        ''' Columns are placed left to right in list order, each starting at the sum of the earlier
        ''' widths. The head and detail lists are laid out independently of each other.
        ''' </summary>
        Public ReadOnly Property 列情報_Head As New List(Of 列情報)
        Public ReadOnly Property 列情報_Detail As New List(Of 列情報)

        ''' <summary>
        ''' 列：名前（明細ではデータの列名、見出しでは表示文字列）、幅（インチ）、文字の位置と書式
        ''' </summary>
        Public Class 列情報
            ''' <summary>
            ''' 名前 also becomes the Name of the text box built for this column.
            ''' </summary>
            Public ReadOnly 名前 As String
            Public ReadOnly 幅 As Single
            Public ReadOnly 横位置 As TextAlignment
            Public ReadOnly 縦位置 As VerticalTextAlignment
            ''' <summary>
            ''' Nothing keeps the text box's default font.
            ''' </summary>
            Public ReadOnly フォント As Drawing.Font
            Public ReadOnly 文字間隔 As Single
            Public ReadOnly 行間隔 As Single
            ''' <summary>
            ''' Nothing gives the cell a solid default border instead.
            ''' </summary>
            Public ReadOnly 枠線 As Border
            Public ReadOnly 余白 As PaddingEx

            Public Sub New(名前 As String, 幅 As Single, Optional 横位置 As TextAlignment = TextAlignment.Left,
                           Optional 縦位置 As VerticalTextAlignment = VerticalTextAlignment.Top, Optional フォント As Drawing.Font = Nothing,
                           Optional 文字間隔 As Single = 0, Optional 行間隔 As Single = 0, Optional 枠線 As Border = Nothing,
                           Optional 余白 As PaddingEx = Nothing)
                Me.名前 = 名前 : Me.幅 = 幅 : Me.横位置 = 横位置 : Me.縦位置 = 縦位置 : Me.フォント = フォント
                Me.文字間隔 = 文字間隔 : Me.行間隔 = 行間隔 : Me.枠線 = 枠線 : Me.余白 = 余白
            End Sub
        End Class
    End Class

End Class
