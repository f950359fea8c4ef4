' Lays out a tabular list report in ActiveReports, with one detail band per row of a DataTable
' that is also the report's data source. Each detail row can show an optional 掲載 image, an
' optional 内容 image, a bold framed highlight, and a page break after it. Two counters index the
' table, one advanced by the Format event and one by the BeforePrint event, so both assume detail
' events arrive once per row in table order. The group footer reads those counters to hide itself
' after a row that forced a page break.
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports

Public Class rpt_sレポート一覧表
    Protected mデータ As DataTable
    Public ReadOnly Property データ() As DataTable
        Get
            Return mデータ
        End Get
    End Property
    ''' <summary>
    ''' Row index for Detail_BeforePrint; it is advanced once per detail print and is separate from
    ''' mDetail_FormatCount.
    ''' </summary>
    Protected mDetailCount As Integer = 0
    Protected mDetail_FormatCount As Integer = 0
    ''' <summary>
    ''' Designer height of PicV掲載, kept so the picture can be restored after an empty 掲載 row
    ''' collapsed it to zero.
    ''' </summary>
    Private mPicV掲載Height As Single = 0
    ''' <summary>
    ''' Designer left edge of Shape掲載, kept so the highlight offset is always applied to the
    ''' original position and does not build up from row to row.
    ''' </summary>
    Private mShape掲載Left As Single = 0

    Public Sub New()

        ' この呼び出しはデザイナで必要です。

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitializeComponent()
        mPicV掲載Height = Me.PicV掲載.Height
        mShape掲載Left = Me.Shape掲載.Left
    End Sub

    ''' <summary>
    ''' Binds the report to the given table and writes the caller's title into the header cell for
    ''' the recorded date and time.
    ''' </summary>
    Public Sub New(データ As DataTable, 記録日時タイトル As String)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mPicV掲載Height = Me.PicV掲載.Height
        mShape掲載Left = Me.Shape掲載.Left
        mデータ = データ
        Me.DataSource = mデータ
        Me.txtH記録日時.Text = 記録日時タイトル
    End Sub

    ''' <summary>
    ''' Copies the strings into a new row by column position, so element i fills column i. The array
    ''' must not be longer than the table has columns, and mデータ must already be set by the
    ''' two-argument constructor.
    ''' </summary>
    Sub _AddRowデータ(ByVal 文字列_配列() As String)
        Dim oRow As DataRow = mデータ.NewRow()
        '-----------------
        '個数
        '-----------------
        For i As Integer = 0 To 文字列_配列.Length - 1
            oRow(i) = 文字列_配列(i)
        Next
        mデータ.Rows.Add(oRow)
        For i As Integer = 0 To 文字列_配列.Length - 1
            If 文字列_配列(i) Is Nothing Then Continue For
        Next

    End Sub

    ''' <summary>
    ''' Runs after Format for the same row. It equalises the control heights first, so the border
    ''' heights below are based on the final text height.
    ''' </summary>
    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint

        BeforePrint_高さの調整処理()

        If mデータ.Columns.Contains("強調表示") = True Then
            If UCase(mデータ.Rows(mDetailCount).Item("強調表示").ToString) = "TRUE" Then '強調表示"列名
                ' A highlighted row gets borders 0.012 taller when it is the last row or the next
                ' row is also highlighted, so stacked thick frames overlap. For example, a text
                ' height of 0.2 gives 0.212. The short-circuit OrElse stops the read of row
                ' index+1 on the last row.
                If mデータ.Rows.Count - 1 <= mDetailCount OrElse UCase(mデータ.Rows(mDetailCount + 1).Item("強調表示").ToString) = "TRUE" Then '最後行、または次行が、表示
                    Me.Shape記録日時.Height = Me.txtV記録日時.Height + 0.012F
                    Me.Shape分類.Height = Me.txtV記録日時.Height + 0.012F
                    Me.Shape3.Height = Me.txtV記録日時.Height + 0.012F
                    Me.Shape4.Height = Me.txtV記録日時.Height + 0.012F
                    Me.Shape掲載.Height = Me.txtV記録日時.Height + 0.012F
                Else
                    Me.Shape記録日時.Height = Me.txtV記録日時.Height
                    Me.Shape分類.Height = Me.txtV記録日時.Height
                    Me.Shape3.Height = Me.txtV記録日時.Height
                    Me.Shape4.Height = Me.txtV記録日時.Height
                    Me.Shape掲載.Height = Me.txtV記録日時.Height
                End If
            Else
                Me.Shape記録日時.Height = Me.txtV記録日時.Height
                Me.Shape分類.Height = Me.txtV記録日時.Height
                Me.Shape3.Height = Me.txtV記録日時.Height
                Me.Shape4.Height = Me.txtV記録日時.Height
                Me.Shape掲載.Height = Me.txtV記録日時.Height
            End If
        End If

        mDetailCount = mDetailCount + 1 '次行へ

    End Sub

    ''' <summary>
    ''' Finds the tallest TextBox in the detail band, then stretches every shorter TextBox and Shape
    ''' to that height, so cell borders line up across a row. An empty table exits early.
    ''' </summary>
    Public Overridable Sub BeforePrint_高さの調整処理()
        If mデータ.Rows.Count = 0 Then

            Return
        End If


        Dim 高さmax As Single = 0
        Dim ctl As ARControl

        Dim name As String

        '-----------------------
        'text の高さ最大値取得
        '-----------------------
        For Each ctl In Me.Detail.Controls
            ' The comparison is by exact type-name string, so controls of derived types are
            ' skipped.
            name = ctl.GetType.ToString()
            If name = GetType(TextBox).ToString Then
                Dim tb As TextBox = CType(ctl, TextBox)
                If 高さmax < tb.Height Then
                    高さmax = tb.Height
                End If
            End If
        Next
        '-----------------------
        ' text の高さ がmaxに及ばない場合 Height 設定
        '-----------------------
        For Each ctl In Me.Detail.Controls
            name = ctl.GetType.ToString()
            If name = GetType(TextBox).ToString Then
                Dim tb As TextBox = CType(ctl, TextBox)
                If tb.Height < 高さmax Then
                    tb.Height = 高さmax
                End If

            ElseIf name = GetType(Shape).ToString Then
                Dim tb As Shape = CType(ctl, Shape)
                If tb.Height < 高さmax Then
                    tb.Height = 高さmax
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The detail controls are reused for every row, so each branch here sets every property it
    ''' touches, to stop the previous row's image, size or style from carrying over.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        If mデータ.Rows(mDetail_FormatCount).Item("掲載").ToString <> "" Then
            Me.PicV掲載.Image = cレポート一覧.Get掲載イメージ(mデータ.Rows(mDetail_FormatCount).Item("掲載"), False)
            ' The picture is restored from the saved designer height, because an earlier empty row
            ' may have set it to 0.
            Me.PicV掲載.Height = mPicV掲載Height
            Me.PicV掲載.Visible = True
        Else
            Me.PicV掲載.Height = 0
            Me.PicV掲載.Visible = False
        End If

        If mデータ.Rows(mDetail_FormatCount).Item("内容_img").ToString <> "" Then
            Dim myImage As New MyImage
            myImage._LoadData(mデータ.Rows(mDetail_FormatCount).Item("内容_img").ToString)
            Me.picV内容.Image = myImage._MyOrgImage
            ' Fixed display height for the 内容 image, in report units.
            Me.picV内容.Height = 2.440945F
        Else
            Me.picV内容.Image = Nothing
        End If

        If mデータ.Columns.Contains("PageBreak") = True Then
            Dim value As String = UCase(mデータ.Rows(mDetail_FormatCount).Item("PageBreak").ToString)
            If value = "TRUE" Then
                ' NewPage.After puts a page break after this row. Rows without the flag reset it
                ' to None, because the setting stays on the shared Detail section.
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If
        End If
        If mデータ.Columns.Contains("強調表示") = True Then
            If UCase(mデータ.Rows(mDetail_FormatCount).Item("強調表示").ToString) = "TRUE" Then '強調表示"列名
                Dim font As System.Drawing.Font = txtV分類.Font
                Dim newFont_bold As New System.Drawing.Font(font.FontFamily, font.Size, FontStyle.Bold)

                txtV分類.Font = newFont_bold
                txtV内容.Font = newFont_bold
                txtV報告者.Font = newFont_bold
                Shape記録日時.LineWeight = 2
                Shape分類.LineWeight = 2
                Shape3.LineWeight = 2
                Shape4.LineWeight = 2
                Shape掲載.LineWeight = 2

                ' Thick frames are moved left by 0.006 and widened by 0.012, so they overhang both
                ' sides equally. For example, a cell with Left 1.0 and Width 2.0 gives a shape
                ' from 0.994 to 3.006. The date frame keeps its left edge and grows only 0.006 on
                ' the right.
                Shape記録日時.Left = txtV記録日時.Left
                Shape分類.Left = txtV分類.Left - 0.006F
                Shape3.Left = txtV内容.Left - 0.006F
                Shape4.Left = txtV報告者.Left - 0.006F
                Shape掲載.Left = mShape掲載Left - 0.006F
                Shape記録日時.Width = txtV記録日時.Width + 0.006F
                Shape分類.Width = txtV分類.Width + 0.012F
                Shape3.Width = txtV内容.Width + 0.012F
                Shape4.Width = txtV報告者.Width + 0.012F
                Shape掲載.Width = txtH掲載.Width + 0.012F

                font = Nothing
                '---------------------------
                'padding が　1　より大きくないと枠が二重になる !?
                Me.txtV記録日時.Font = New System.Drawing.Font(txtV記録日時.Font.FontFamily, 7.3, FontStyle.Bold)

            Else
                ' A row that is not highlighted puts back the regular weight, hairline borders and
                ' the shapes' original bounds that a highlighted row may have changed.
                Dim font As System.Drawing.Font = txtV分類.Font
                Dim newFont_bold As New System.Drawing.Font(font.FontFamily, font.Size, FontStyle.Regular)

                txtV分類.Font = newFont_bold
                txtV内容.Font = newFont_bold
                txtV報告者.Font = newFont_bold
                Shape記録日時.LineWeight = 0
                Shape分類.LineWeight = 0
                Shape3.LineWeight = 0
                Shape4.LineWeight = 0
                Shape掲載.LineWeight = 0

                Shape記録日時.Left = txtV記録日時.Left
                Shape分類.Left = txtV分類.Left
                Shape3.Left = txtV内容.Left
                Shape4.Left = txtV報告者.Left
                Shape掲載.Left = mShape掲載Left

                Shape記録日時.Width = txtV記録日時.Width
                Shape分類.Width = txtV分類.Width
                Shape3.Width = txtV内容.Width
                Shape4.Width = txtV報告者.Width
                Shape掲載.Width = txtH掲載.Width

                font = Nothing
                Me.txtV記録日時.Font = New System.Drawing.Font(txtV記録日時.Font.FontFamily, 7.3, FontStyle.Regular)
            End If
        End If

        mDetail_FormatCount = mDetail_FormatCount + 1

    End Sub

    Private Sub 利用者GroupFooter_BeforePrint(sender As Object, e As EventArgs) Handles 利用者GroupFooter.BeforePrint

        If mデータ.Columns.Contains("PageBreak") = True Then
            If mDetail_FormatCount - 1 > 0 AndAlso UCase(mデータ.Rows(mDetail_FormatCount - 1).Item("PageBreak").ToString) = "TRUE" Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the footer by default, and hides it when the last row handled by both Format and
    ''' BeforePrint asked for a page break. Without this the footer would be printed after that
    ''' break.
    ''' </summary>
    Private Sub 利用者GroupFooter_Format(sender As Object, e As EventArgs) Handles 利用者GroupFooter.Format
        利用者GroupFooter.Visible = True
        If mデータ.Columns.Contains("PageBreak") = True Then
            If mDetailCount > 0 AndAlso UCase(mデータ.Rows(mDetailCount - 1).Item("PageBreak").ToString) = "TRUE" AndAlso
               mDetail_FormatCount > 0 AndAlso UCase(mデータ.Rows(mDetail_FormatCount - 1).Item("PageBreak").ToString) = "TRUE" Then
                利用者GroupFooter.Visible = False
            End If
        End If
    End Sub

    Private Sub 利用者GroupHeader_BeforePrint(sender As Object, e As EventArgs) Handles 利用者GroupHeader.BeforePrint

        If Me.Detail.NewPage = NewPage.None Then

        End If

    End Sub

    Private Sub 利用者GroupHeader_Format(sender As Object, e As EventArgs) Handles 利用者GroupHeader.Format

        If mデータ.Columns.Contains("PageBreak") = True Then
            If mDetail_FormatCount - 1 > 1 AndAlso UCase(mデータ.Rows(mDetail_FormatCount - 1).Item("PageBreak").ToString) = "TRUE" Then
            End If
        End If

    End Sub


End Class
