' Lays out the detail rows of a meal schedule section report, optionally grouped with a page break
' per building and floor or per unit. While data is fetched, it reads each row from the list data
' source by position, builds a group key and calls the parent report's AddSashikomiDic whenever
' that key changes and again when EOF is reported. Before printing each row, it shrinks the font
' of nine meal text boxes whose text is longer than 10 characters.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Controls
Imports GrapeCity.ActiveReports.Extensibility
Imports GrapeCity.ActiveReports.Export.Html.v9
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Export.Xls.Section
Imports System.Collections.Generic
Public Class rpt_詳細_食事予定表
    Const NORMAL_FONT_USED_LENGTH As Integer = 10

    Private Const SMALL_FONT_SIZE As Single = 8.0F

    Public Sub New(ByVal isフロアごと改ページ As Boolean, ByVal isユニットごと改ページ As Boolean)

		'グループ見出し行設定
		InitializeComponent()
		' Floor grouping wins when both flags are set; with neither flag, the designer's grouping
		' is kept and no page break is forced.
		If isフロアごと改ページ Then
			Me.grhグループ.DataField = "=棟名+フロア"
			Me.lblグループ.Text = "フロア"
            Me.txtグループ.DataField = "=棟名 + "" "" + フロア"
        ElseIf isユニットごと改ページ Then
			Me.grhグループ.DataField = "ユニット"
			Me.lblグループ.Text = "ユニット"
            Me.txtグループ.DataField = "ユニット"
        End If

        If isフロアごと改ページ OrElse isユニットごと改ページ Then
            Me.grhグループ.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
        End If
    End Sub

#Region "レポート・セクションレポート イベント"

    Private _beforeGroupKey As String = Nothing
    Private _dataCount As Integer = 0
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        '狭いTextBoxはフォントを小さくする
        Me.ResizeFont(Me.txt表示用_朝食食事内容)
        Me.ResizeFont(Me.txt表示用_朝食主食形態)
        Me.ResizeFont(Me.txt表示用_朝食副食形態)
        Me.ResizeFont(Me.txt表示用_昼食食事内容)
        Me.ResizeFont(Me.txt表示用_昼食主食形態)
        Me.ResizeFont(Me.txt表示用_昼食副食形態)
        Me.ResizeFont(Me.txt表示用_夕食食事内容)
        Me.ResizeFont(Me.txt表示用_夕食主食形態)
        Me.ResizeFont(Me.txt表示用_夕食副食形態)
    End Sub
    Private ReadOnly _designerFonts As New Dictionary(Of GrapeCity.ActiveReports.SectionReportModel.TextBox, Font)
    ''' <summary>
    ''' Restores the cached designer font on every call so a smaller font from a previous row does
    ''' not carry over; for example, 11 characters print at 8pt, while 10 characters keep the
    ''' designer size.
    ''' </summary>
    Private Sub ResizeFont(ByRef txt As GrapeCity.ActiveReports.SectionReportModel.TextBox)
        If Not _designerFonts.ContainsKey(txt) Then
            _designerFonts.Add(txt, txt.Font)
        End If
        txt.Font = _designerFonts(txt)
        If String.IsNullOrEmpty(txt.Text) Then
            Exit Sub
        End If
        If txt.Text.Length > NORMAL_FONT_USED_LENGTH Then
            txt.Font = New Font(txt.Font.Name, SMALL_FONT_SIZE, txt.Font.Style)
        End If
    End Sub

    Private Sub rpt_詳細_食事予定表_FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs) Handles Me.FetchData
        If eArgs.EOF = False Then
            ' _dataCount indexes the data source list in fetch order, so it must advance exactly
            ' once per fetched row.
            Dim dataItem As cデータ_食事予定表_印刷用 = CType(Me.DataSource, List(Of cデータ_食事予定表_印刷用))(Me._dataCount)

            Dim gropKey As String = String.Empty
            Select Case Me.grhグループ.DataField
                Case "=棟名+フロア"
                    gropKey = $"{dataItem.棟名} {dataItem.フロア}"
                Case "ユニット"
                    gropKey = dataItem.ユニット
            End Select

            ' The first row only records its key; later rows call the parent report when the key
            ' differs from the previous row's.
            If _beforeGroupKey Is Nothing Then
                'first page
            ElseIf _beforeGroupKey <> gropKey Then
                DirectCast(ParentReport, rpt食事予定表).AddSashikomiDic()
            End If
            _beforeGroupKey = gropKey
            _dataCount += 1
        Else
            ' Lets the parent report handle the final group once the data ends.
            DirectCast(ParentReport, rpt食事予定表).AddSashikomiDic()
        End If
    End Sub

#End Region

End Class
