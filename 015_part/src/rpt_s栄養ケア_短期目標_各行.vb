''' <summary>
''' Lays out one block of a nutrition-care plan's short-term goals as a report whose detail rows
''' come from an in-memory six-column table that the constructor creates and binds as the data
''' source. Callers set the vertical category title with addタイトル and append one row per goal with
''' _AddRowデータ before the report renders. As each detail row prints, BeforePrint_高さの調整処理 stretches
''' the row's text boxes and shapes to a common height. It then uses a running row counter to draw
''' the txtカラム top border on the first row only and the bottom border on the last row only.
''' </summary>
Public Class rpt_s栄養ケア_短期目標_各行
    Dim mDt As DataTable
    ''' <summary>
    ''' Index of the detail row currently printing; it is only ever incremented, at the end of
    ''' BeforePrint_高さの調整処理.
    ''' </summary>
    Private mDetail_BeforeCount As Integer = 0
    '=========================================================================================
    '初期処理
    '=========================================================================================
    Public Sub New()
        ' この呼び出しは、Visual Basic Framework Report.rpx で必要です。
        InitializeComponent()
        ' This local shadows the field until the assignment below; each column added by name alone
        ' is String-typed.
        Dim mDt As New DataTable
        With mDt.Columns
            .Add("短期目標と期間")
            .Add("栄養ケアの具体的内容")
            .Add("担当者")
            .Add("頻度")
            .Add("期間")
            ' The presence of this column enables the bottom-border logic in BeforePrint_高さの調整処理.
            .Add("PageBreak")
        End With
        Me.mDt = mDt
        ' Because the bound table is the same object as mDt, rows appended later through
        ' _AddRowデータ appear in the report.
        Me.DataSource = mDt
    End Sub
    '=========================================================================================
    '関数名 ：  addタイトル
    '=========================================================================================
    Public Sub addタイトル(分類 As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類)

        ' Each listed case sets only its own boxes and leaves the others unchanged; any other
        ' value clears all three boxes.
        Select Case 分類
            Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養補給__食事
                ' A vbCrLf after each character stacks the title vertically, one character per
                ' line.
                txtタイトル.Text = "①" & vbCrLf & "栄" & vbCrLf & "養" & vbCrLf & "補" & vbCrLf & "給" & vbCrLf & "・" & vbCrLf & "食" & vbCrLf & "事"
            Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養食事相談
                txtタイトル.Text = "②" & vbCrLf & "栄" & vbCrLf & "養" & vbCrLf & "食" & vbCrLf & "事" & vbCrLf & "相" & vbCrLf & "談"
            Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など
                txtタイトル_サブ1.Text = vbCrLf & "課" & vbCrLf & "題" & vbCrLf & "の" & vbCrLf & "解" & vbCrLf & "決" & vbCrLf & "な" & vbCrLf & "ど"
                txtタイトル_サブ2.Text = "③" & vbCrLf & "多" & vbCrLf & "職" & vbCrLf & "種" & vbCrLf & "に" & vbCrLf & "よ" & vbCrLf & "る"
            Case Else
                txtタイトル.Text = ""
                txtタイトル_サブ1.Text = ""
                txtタイトル_サブ2.Text = ""
        End Select
    End Sub

    '=========================================================================================
    '関数名 ：  _AddRowデータ
    '=========================================================================================
    Public Sub _AddRowデータ(ParamArray 文字列_配列() As String)
        ' Values fill columns by position, so three arguments fill 短期目標と期間, 栄養ケアの具体的内容 and 担当者 and
        ' leave the rest DBNull; a seventh argument would exceed the six columns.
        Dim targetRow As DataRow = Me.mDt.NewRow
        For i As Integer = 0 To (文字列_配列.Length - 1)
            targetRow.Item(i) = 文字列_配列(i)

        Next
        Me.mDt.Rows.Add(targetRow)
    End Sub


    '=========================================================================================
    '関数名 ：  Detail_BeforePrint
    '機能説明：Detailの印刷前処理
    '=========================================================================================
    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint
        BeforePrint_高さの調整処理()
    End Sub

    '=========================================================================================
    '関数名 ：  BeforePrint_高さの調整処理
    '機能説明：tableのデータは各行単位で高さを取りこのため同じ行内の最大TEXTboxの高さに統一する必要がある
    '       ：ReportViewerの場合は行数が多いと高さ設定が逆に制限が発生するため、TEXTBOXの文字数から概略高さを設定する必要がある
    '=========================================================================================
    Private Sub BeforePrint_高さの調整処理()
        Dim 最大高さ As Single = 0
        ' The type is compared by its full name, so only exact TextBox instances count, not
        ' subclasses.
        For Each c As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.Detail.Controls
            Dim speciessName As String = c.GetType.ToString
            If speciessName = GetType(GrapeCity.ActiveReports.SectionReportModel.TextBox).ToString Then
                Dim st As GrapeCity.ActiveReports.SectionReportModel.TextBox = CType(c, GrapeCity.ActiveReports.SectionReportModel.TextBox)
                If 最大高さ < st.Height Then
                    最大高さ = st.Height
                End If
            End If
        Next

        ' Nothing is shrunk; boxes of 0.3 and 0.8 both end up 0.8, and shapes are stretched too so
        ' that borders span the full row.
        For Each c As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.Detail.Controls
            Dim speciessName As String = c.GetType.ToString
            If speciessName = GetType(GrapeCity.ActiveReports.SectionReportModel.TextBox).ToString Then
                Dim st As GrapeCity.ActiveReports.SectionReportModel.TextBox = CType(c, GrapeCity.ActiveReports.SectionReportModel.TextBox)
                If st.Height < 最大高さ Then
                    st.Height = 最大高さ
                End If
            ElseIf speciessName = GetType(GrapeCity.ActiveReports.SectionReportModel.Shape).ToString Then

                Dim ss As GrapeCity.ActiveReports.SectionReportModel.Shape = CType(c, GrapeCity.ActiveReports.SectionReportModel.Shape)
                If ss.Height < 最大高さ Then
                    ss.Height = 最大高さ
                End If

            End If
        Next
        ' Only the first row gets a solid top border, so the lines between later rows are not
        ' drawn twice.
        If Me.mDetail_BeforeCount = 0 Then
            'データが1件の場合、TOPの処理がここで必要になる
            txtカラム.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Else
            txtカラム.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        End If
        If Me.mDt.Columns.Contains("PageBreak") Then
            '------------------------------------------------------------
            'BOTTOMが改ページを表す場合の処理
            If Me.mDetail_BeforeCount = (Me.mDt.Rows.Count - 1) Then
                txtカラム.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
            Else
                txtカラム.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
            End If

            '------------------------------------------------------------
        End If


        ' The increment comes after the border checks so that the counter equals the current row's
        ' index during those checks.
        Me.mDetail_BeforeCount += 1
    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format

    End Sub
End Class
