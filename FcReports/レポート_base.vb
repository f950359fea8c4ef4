' Base for section reports. On ReportStart, if a レポート_Baseレイアウト is attached, it places the shared
' header and footer controls against PrintWidth and builds a PageHeader and PageFooter from them.
' On ReportEnd it stamps each page when Is体験版 is set. PrintWidth must be final before the report
' starts, since every centred and right-aligned position is computed from it then. PDF出力_呼び出し
' calls Draw体験版Text again after Run, and the name check there keeps a page from being stamped
' twice.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 帳票の基本クラス：レイアウトが設定されていれば ReportStart でその部品からページヘッダーとページフッターを作る。
''' 体験版のときは印刷した各ページに「体験版」と書き込む。
''' </summary>
Public Class レポート_base
    Inherits SectionReport

    ''' <summary>体験版として印刷するか（印刷プレビューが印刷設定から設定する）</summary>
    Public Shared Property Is体験版 As Boolean

    ''' <summary>ヘッダー・フッターの部品。Nothing ならページヘッダー・フッターは作らない</summary>
    Public Property レイアウト As レポート_Baseレイアウト

    ''' <summary>
    ''' Kept so that a later ReportStart on the same instance reuses the sections already built
    ''' instead of adding more.
    ''' </summary>
    Private ヘッダ As PageHeader
    Private フッタ As PageFooter

    Protected Overridable Sub レポート_base_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' With no layout the report keeps only the sections it defines itself.
        If レイアウト Is Nothing Then Return
        With レイアウト
            ' Centred: with PrintWidth 7 and width 4, Left becomes 1.5.
            .Txtヘッダ中央.Left = (Me.PrintWidth - .Txtヘッダ中央.Width) / 2
            ' Right edges line up with PrintWidth: with PrintWidth 7 the 2.5 in boxes start at 4.5
            ' and the 3 in footer box at 4.
            For Each txt In { .Txtヘッダ右上, .Txtヘッダ右下, .Txtフッタ右}
                txt.Left = Me.PrintWidth - txt.Width
            Next
            ' The page number is built around the 0.2 in slash. With PrintWidth 7 the slash sits
            ' at 3.4, the current page box at 2.9 (ending at 3.4) and the total at 3.6.
            .Lblページ区切り.Left = (Me.PrintWidth - .Lblページ区切り.Width) / 2
            .Txt現在ページ.Left = .Lblページ区切り.Left - .Txt現在ページ.Width
            .Txt最大ページ.Left = .Lblページ区切り.Left + .Lblページ区切り.Width
            ' The lines span the full print width but start hidden, so they stay invisible unless
            ' a report sets Visible.
            .Lineヘッダ.X2 = Me.PrintWidth
            .Lineフッタ.X2 = Me.PrintWidth
            ' Positions are updated on every start even when the section already exists, because
            ' the section holds these same control objects.
            If .ヘッダーレイアウト <> レポート_Baseレイアウト.em_ヘッダーレイアウト.なし AndAlso ヘッダ Is Nothing Then
                ヘッダ = New PageHeader With {.Name = "PageHeader"}
                部品を置く(ヘッダ, ._ヘッダコントロール.Values)
                ' Inserted at index 0 so the page header comes before the report's own sections;
                ' the footer is appended at the end.
                Me.Sections.Insert(0, ヘッダ)
            End If
            If .フッターレイアウト <> レポート_Baseレイアウト.em_フッターレイアウト.なし AndAlso フッタ Is Nothing Then
                フッタ = New PageFooter With {.Name = "PageFooter"}
                部品を置く(フッタ, ._フッタコントロール.Values)
                Me.Sections.Add(フッタ)
            End If
        End With
    End Sub

    ''' <summary>
    ''' A section's height becomes the largest Top + Height among the added controls, or keeps its
    ''' existing height if that is larger.
    ''' </summary>
    Private Shared Sub 部品を置く(sec As Section, 部品 As IEnumerable(Of ARControl))
        For Each ctl In 部品
            sec.Controls.Add(ctl)
            ' For the footer, Top 0.07 + Height 0.2 gives 0.27.
            sec.Height = Math.Max(sec.Height, ctl.Top + ctl.Height)
        Next
    End Sub

    Private Sub レポート_base_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd
        ' This runs after all pages exist, so every page is covered.
        Draw体験版Text(Me)
    End Sub

    ''' <summary>
    ''' 体験版のとき、実行した帳票の各ページの中央に「体験版」と書き込む（1 ページに 1 度）
    ''' </summary>
    Public Shared Sub Draw体験版Text(rpt As SectionReport)
        ' Is体験版 is Shared, so one setting applies to every report in the process.
        If Not Is体験版 Then Return
        For Each p In rpt.Document.Pages
            ' The name check makes repeated calls add nothing. ReportEnd and PDF出力_呼び出し both call
            ' this for a レポート_base report.
            If Not p.Items.Exists(Function(i) i.Name = "体験版") Then
                ' The item's X and Y are the midpoint of the page in both directions.
                p.Items.Add(New PageItem With {.Name = "体験版", .Text = "体験版", .X = p.Width / 2, .Y = p.Height / 2})
            End If
        Next
    End Sub

    ''' <summary>
    ''' 明細で 基準Top より下にある部品を 移動量 だけ上下に動かす（非表示にした部品の下を詰めるときなど）
    ''' </summary>
    Public Sub Control_Top変更(移動量 As Single, 基準Top As Single)
        For Each sec As Section In Me.Sections
            If TypeOf sec Is Detail Then
                For Each ctl As ARControl In sec.Controls
                    ' The comparison is strict, so a control whose Top equals 基準Top stays put. A
                    ' negative 移動量 moves controls up. Section heights are not changed.
                    If ctl.Top > 基準Top Then ctl.Top += 移動量
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' ページヘッダー・フッターの部品（帳票名、作成者、印刷日、事業所名、ページ番号、区切り線）
    ''' </summary>
    Public Class レポート_Baseレイアウト
        ''' <summary>
        ''' なし suppresses the section, and any other value builds it.
        ''' </summary>
        Public Enum em_ヘッダーレイアウト
            なし
            ノーマル_なし
        End Enum
        Public Enum em_フッターレイアウト
            なし
            ノーマル_なし
        End Enum

        Public Property ヘッダーレイアウト As em_ヘッダーレイアウト
        Public Property フッターレイアウト As em_フッターレイアウト
        ''' <summary>ページヘッダーに置く部品（名前 → 部品）。帳票が部品を足すこともある</summary>
        Public ReadOnly _ヘッダコントロール As New Dictionary(Of String, ARControl)
        ''' <summary>ページフッターに置く部品（名前 → 部品）</summary>
        Public ReadOnly _フッタコントロール As New Dictionary(Of String, ARControl)

        ''' <summary>
        ''' Each initializer registers its control by Name in the matching dictionary. A second
        ''' control with the same Name would make Dictionary.Add throw.
        ''' </summary>
        Public ReadOnly Txtヘッダ左上 As TextBox = ヘッダ部品(New TextBox With {.Name = "Txtヘッダ左上", .Top = 0.1!, .Width = 3, .Height = 0.2!})
        Public ReadOnly Txtヘッダ左下 As TextBox = ヘッダ部品(New TextBox With {.Name = "Txtヘッダ左下", .Top = 0.45!, .Width = 3, .Height = 0.2!})
        Public ReadOnly Txtヘッダ中央 As TextBox = ヘッダ部品(New TextBox With {.Name = "Txtヘッダ中央", .Top = 0.15!, .Width = 4, .Height = 0.35!, .Alignment = TextAlignment.Center})
        Public ReadOnly Txtヘッダ右上 As TextBox = ヘッダ部品(New TextBox With {.Name = "Txtヘッダ右上", .Top = 0.1!, .Width = 2.5!, .Height = 0.2!, .Alignment = TextAlignment.Right})
        Public ReadOnly Txtヘッダ右下 As TextBox = ヘッダ部品(New TextBox With {.Name = "Txtヘッダ右下", .Top = 0.35!, .Width = 2.5!, .Height = 0.2!, .Alignment = TextAlignment.Right})
        ''' <summary>
        ''' Top, Y1 and Y2 share one value, so the line is horizontal at 0.7.
        ''' </summary>
        Public ReadOnly Lineヘッダ As Line = ヘッダ部品(New Line With {.Name = "Lineヘッダ", .Top = 0.7!, .Y1 = 0.7!, .Y2 = 0.7!, .Visible = False})
        Public ReadOnly Lineフッタ As Line = フッタ部品(New Line With {.Name = "Lineフッタ", .Top = 0.02!, .Y1 = 0.02!, .Y2 = 0.02!, .Visible = False})
        Public ReadOnly Txtフッタ左 As TextBox = フッタ部品(New TextBox With {.Name = "Txtフッタ左", .Top = 0.07!, .Width = 3, .Height = 0.2!})
        Public ReadOnly Txtフッタ右 As TextBox = フッタ部品(New TextBox With {.Name = "Txtフッタ右", .Top = 0.07!, .Width = 3, .Height = 0.2!, .Alignment = TextAlignment.Right})
        ''' <summary>ページ番号「現在ページ / 最大ページ」</summary>
        Public ReadOnly Txt現在ページ As TextBox = フッタ部品(New TextBox With {.Name = "Txt現在ページ", .Top = 0.07!, .Width = 0.5!, .Height = 0.2!,
            .Alignment = TextAlignment.Right, .SummaryType = SummaryType.PageCount, .SummaryRunning = SummaryRunning.All})
        Public ReadOnly Lblページ区切り As Label = フッタ部品(New Label With {.Name = "Lblページ区切り", .Text = "/", .Top = 0.07!, .Width = 0.2!, .Height = 0.2!, .Alignment = TextAlignment.Center})
        ''' <summary>
        ''' Without SummaryRunning this gives the total page count, while Txt現在ページ, with
        ''' SummaryRunning.All, counts the pages so far.
        ''' </summary>
        Public ReadOnly Txt最大ページ As TextBox = フッタ部品(New TextBox With {.Name = "Txt最大ページ", .Top = 0.07!, .Width = 0.5!, .Height = 0.2!, .SummaryType = SummaryType.PageCount})

        ''' <summary>
        ''' The same control is returned, so one initializer both registers it and keeps it in its
        ''' field.
        ''' </summary>
        Private Function ヘッダ部品(Of T As ARControl)(ctl As T) As T
            _ヘッダコントロール.Add(ctl.Name, ctl)
            Return ctl
        End Function
        Private Function フッタ部品(Of T As ARControl)(ctl As T) As T
            _フッタコントロール.Add(ctl.Name, ctl)
            Return ctl
        End Function
    End Class

End Class
