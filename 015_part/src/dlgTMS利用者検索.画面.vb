' Builds in code the controls of the TMS resident search dialog. The constructor creates the
' provider objects the click handlers call, then lays out the search entries on the left and, on
' the right, the result grid, the no-data label, the buttons and the registration group. The
' group, grid and label overlap, and visibility decides which one shows. ChangeMode resets that
' visibility before each result is shown, and btnCopy's VisibleChanged handler keeps the
' registration group showing exactly when the copy button does. MakeParmValue quotes text for the
' SQL that the search handler builds.
Imports FCLib

''' <summary>
''' The controls of the TMS resident search: the search entries and 検索, the result grid with 選択 (or,
''' with no result, the registration entries and 利用者コピー), and the error label.
''' </summary>
Partial Public Class dlgTMS利用者検索
    Private Const MODE_SEARCH As Integer = 0, MODE_RESULT As Integer = 1
    Private Const MSG_CLOUD_CODE_NULL As String = "クラウドコードが未登録です。《維持管理》〈TOP〉画面の「認証番号の設定」でご登録ください。"
    Private Const MSG_RESPONSE_NULL As String = "レスポンスオブジェクトがNullです。"

    Private txt姓, txt名, txt姓_かな, txt名_かな As TextBox
    Private date生年月日, date生年月日_登録 As MyDate
    Private RadioButton1, RadioButton2, RadioButton1_登録, RadioButton2_登録 As RadioButton
    Private zip本人, zip本人_登録 As MyYubin
    Private WithEvents btn検索, btnCopy, btn選択 As Button
    Private dgv As DataGridView
    Private lblErrorMes, lblNoData As Label
    Private txt姓_登録, txt名_登録, txt姓_かな_登録, txt名_かな_登録, txt住所1_本人_登録, txt住所2_本人_登録, txtTel_登録, txtMobile_登録, txtFax_登録, txtEmail_登録 As TextBox
    Private hist都道府県_本人_登録, hist市区町村_本人_登録 As MyHistoryCombo
    Private grp登録 As GroupBox

    Public Sub New()
        ' Created before any button can be clicked, because both click handlers call through these
        ' two fields.
        mElneroRenkei = New FcElneroProvider.RenkeiRiyosha
        mElneroConvert = New FcElneroProvider.Convert
        Text = "TMS利用者検索" : ClientSize = New Size(760, 560) : StartPosition = FormStartPosition.CenterParent
        ' y is the top of the next entry row. 置く and 入力 move it down 28 pixels per row.
        Dim y As Integer = 10
        txt姓 = 入力(Me, "姓", y) : txt名 = 入力(Me, "名", y) : txt姓_かな = 入力(Me, "姓(かな)", y) : txt名_かな = 入力(Me, "名(かな)", y)
        date生年月日 = 置く(Me, New MyDate, "生年月日", y)
        RadioButton1 = New RadioButton With {.Text = "男性", .Location = New Point(110, y), .AutoSize = True}
        RadioButton2 = New RadioButton With {.Text = "女性", .Location = New Point(180, y), .AutoSize = True}
        Controls.AddRange({RadioButton1, RadioButton2}) : y += 28
        zip本人 = 置く(Me, New MyYubin, "郵便番号", y)
        ' The search button takes the row under the postal code, and the next row starts 32 pixels
        ' lower for the error label.
        btn検索 = New Button With {.Text = "検索", .Location = New Point(110, y)} : Controls.Add(btn検索) : y += 32
        lblErrorMes = New Label With {.Location = New Point(10, y), .AutoSize = True, .ForeColor = Color.Red, .Visible = False} : Controls.Add(lblErrorMes)
        dgv = New DataGridView With {.Location = New Point(360, 10), .Size = New Size(390, 470), .ReadOnly = True, .AllowUserToAddRows = False, .MultiSelect = False,
                                     .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        lblNoData = New Label With {.Text = "該当する利用者がTMSにいません。", .Location = New Point(360, 10), .AutoSize = True}
        btn選択 = New Button With {.Text = "選択", .Location = New Point(675, 490)}
        btnCopy = New Button With {.Text = "利用者コピー", .Location = New Point(650, 490), .Width = 100}
        Controls.AddRange({dgv, lblNoData, btn選択, btnCopy})

        ' Occupies the same area as the grid. It is shown only when there is no result and the
        ' copy button is enabled.
        grp登録 = New GroupBox With {.Text = "TMSへ登録する利用者", .Location = New Point(360, 30), .Size = New Size(390, 455)}
        Controls.Add(grp登録)
        ' y restarts at 20 because positions inside the group box are relative to the group.
        y = 20
        txt姓_登録 = 入力(grp登録, "姓", y) : txt名_登録 = 入力(grp登録, "名", y) : txt姓_かな_登録 = 入力(grp登録, "姓(かな)", y) : txt名_かな_登録 = 入力(grp登録, "名(かな)", y)
        date生年月日_登録 = 置く(grp登録, New MyDate, "生年月日", y)
        RadioButton1_登録 = New RadioButton With {.Text = "男性", .Location = New Point(110, y), .AutoSize = True}
        RadioButton2_登録 = New RadioButton With {.Text = "女性", .Location = New Point(180, y), .AutoSize = True}
        grp登録.Controls.AddRange({RadioButton1_登録, RadioButton2_登録}) : y += 28
        zip本人_登録 = 置く(grp登録, New MyYubin, "郵便番号", y)
        hist都道府県_本人_登録 = 置く(grp登録, New MyHistoryCombo, "都道府県", y) : hist市区町村_本人_登録 = 置く(grp登録, New MyHistoryCombo, "市区町村", y)
        txt住所1_本人_登録 = 入力(grp登録, "住所1", y) : txt住所2_本人_登録 = 入力(grp登録, "住所2", y)
        txtTel_登録 = 入力(grp登録, "電話", y) : txtMobile_登録 = 入力(grp登録, "携帯", y) : txtFax_登録 = 入力(grp登録, "FAX", y) : txtEmail_登録 = 入力(grp登録, "メール", y)
        ' Opens in search mode, so the grid, the copy button and the registration group start
        ' hidden.
        ChangeMode(MODE_SEARCH)
    End Sub

    ''' <summary>
    ''' Puts a caption label at x 10 and the control at x 110 on the row io_y, then advances io_y.
    ''' For example, io_y 10 puts the label at 13, the control at 10, and leaves io_y at 38.
    ''' </summary>
    Private Shared Function 置く(Of T As Control)(ByVal iParent As Control, ByVal iCtl As T, ByVal i見出し As String, ByRef io_y As Integer) As T
        iParent.Controls.Add(New Label With {.Text = i見出し, .Location = New Point(10, io_y + 3), .AutoSize = True})
        iCtl.Location = New Point(110, io_y)
        iParent.Controls.Add(iCtl)
        io_y += 28
        Return iCtl
    End Function
    Private Shared Function 入力(ByVal iParent As Control, ByVal i見出し As String, ByRef io_y As Integer) As TextBox
        Return 置く(iParent, New TextBox With {.Width = 220}, i見出し, io_y)
    End Function

    ''' <summary>
    ''' MODE_SEARCH shows the search entries only. MODE_RESULT shows the result (the caller picks grid or
    ''' copy) and fills the registration entries from the search entries, so a resident TMS lacks can be sent.
    ''' </summary>
    Private Sub ChangeMode(ByVal iMode As Integer)
        Dim is結果 As Boolean = (MODE_RESULT = iMode)
        ' The no-data label and the copy button are always hidden here. The search handler decides
        ' afterwards which of them to show.
        dgv.Visible = is結果 : btn選択.Visible = is結果 : lblNoData.Visible = False : btnCopy.Visible = False
        grp登録.Visible = False
        If Not is結果 Then Return
        ' Copies the search entries only in result mode. Each search therefore overwrites anything
        ' typed into the registration entries.
        txt姓_登録.Text = txt姓.Text : txt名_登録.Text = txt名.Text : txt姓_かな_登録.Text = txt姓_かな.Text : txt名_かな_登録.Text = txt名_かな.Text
        date生年月日_登録._My日付 = date生年月日._My日付 : zip本人_登録._My郵便番号 = zip本人._My郵便番号
        RadioButton1_登録.Checked = RadioButton1.Checked : RadioButton2_登録.Checked = RadioButton2.Checked
    End Sub

    ''' <summary>The text as a SQL string literal: N'…' with its quotes doubled.</summary>
    Private Function MakeParmValue(ByVal iValue As String) As String
        ' Appending "" turns Nothing into an empty string, giving N''. Quotes are doubled, so
        ' O'Neil becomes N'O''Neil'.
        Return "N'" & Replace(iValue & "", "'", "''") & "'"
    End Function

    Private Sub btnCopy_VisibleChanged(sender As Object, e As EventArgs) Handles btnCopy.VisibleChanged
        ' Ties the registration group's visibility to the copy button.
        grp登録.Visible = btnCopy.Visible
    End Sub

    ''' <summary>Takes the TMS ID of the chosen row and closes with OK.</summary>
    Private Sub btn選択_Click(sender As Object, e As EventArgs) Handles btn選択.Click
        ' With no current row, nothing happens and the dialog stays open.
        If dgv.CurrentRow Is Nothing Then Return
        ' Reads the hidden TMID column, so the converted table must keep that column.
        mTmsCsuId = CStr(dgv.CurrentRow.Cells("TMID").Value)
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
