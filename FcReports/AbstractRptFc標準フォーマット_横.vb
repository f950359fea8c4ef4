' Sets up a landscape A4 base for standard-format reports. The constructor gives the report a
' standard layout with the header and footer kinds named ノーマル_なし, shows its header and footer
' lines, and hands the layout's seven text boxes to derived reports through protected read-only
' fields. Derived reports fill those boxes with their text.
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 横向き A4 の標準書式の帳票：ページヘッダーに左上・左下・中央（帳票名）・右上・右下、ページフッターに左・右とページ番号を置く。
''' </summary>
Public MustInherit Class AbstractRptFc標準フォーマット_横
    Inherits レポート_base

    Protected ReadOnly textHeaderUpperLeft, textHeaderUnderLeft, textHeaderCenter, textHeaderUpperRight, textHeaderUnderRight,
        textFooterLeft, textFooterRight As TextBox

    Protected Sub New()
        Me.PageSettings.Orientation = PageOrientation.Landscape
        Me.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
        ' The layout must be assigned before the With block reads its lines and boxes; otherwise
        ' the fields would stay Nothing.
        Me.レイアウト = New レポート_Baseレイアウト With {
            .ヘッダーレイアウト = レポート_Baseレイアウト.em_ヘッダーレイアウト.ノーマル_なし,
            .フッターレイアウト = レポート_Baseレイアウト.em_フッターレイアウト.ノーマル_なし}
        With Me.レイアウト
            .Lineヘッダ.Visible = True
            .Lineフッタ.Visible = True
            textHeaderUpperLeft = .Txtヘッダ左上
            textHeaderUnderLeft = .Txtヘッダ左下
            textHeaderCenter = .Txtヘッダ中央
            textHeaderUpperRight = .Txtヘッダ右上
            textHeaderUnderRight = .Txtヘッダ右下
            textFooterLeft = .Txtフッタ左
            textFooterRight = .Txtフッタ右
        End With
    End Sub

End Class
