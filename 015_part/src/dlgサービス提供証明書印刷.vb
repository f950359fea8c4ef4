''' <summary>
''' Lets the user choose which billing-target users get a service provision certificate printed, and
''' whether to print it as full self-payment. The caller sets 請求対象_利用者リスト and 請求対象年月1日 before
''' showing the dialog. Load restores the checkbox from the settings and fills the list through
''' loadData. OK saves the checkbox to the settings and the shared flag, removes unchecked users
''' from the caller's list in place, and records the selection and month in shared fields for the
''' next showing. The count label is recomputed by the checkbox-click handler after loading and
''' after each bulk select or clear.
''' </summary>
Public Class dlgサービス提供証明書印刷
    Public Shared Is利用者全額負担 As Boolean
    Public 請求対象_利用者リスト As List(Of cデータ_請求手順_利用者別)     'ヘルパー実績サマリ作成時に設定
    Public 請求対象年月1日 As DateTime     'ヘルパー実績サマリ作成時に設定

    ' ''---------------------------------------------
    ' ''２回目以降の選択内容を復元するために使用する
    Private Shared 直前の対象年月1日 As DateTime
    ''' <summary>
    ''' Shared, so it keeps its value after the dialog closes and is read by the next instance's
    ''' loadData.
    ''' </summary>
    Private Shared 直前の選択利用者リスト As List(Of String)               'サービス提供証明書印刷選択者を復元するための記録

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        FCLib.PropIni.サービス提供証明書印刷_利用者負担10割 = Me.chk利用者全額負担.Checked
        '
        Is利用者全額負担 = FCLib.PropIni.サービス提供証明書印刷_利用者負担10割


        ''----------------------------------------------------
        ''選択項目を記録
        ''----------------------------------------------------
        直前の選択利用者リスト = New List(Of String)
        直前の対象年月1日 = Me.請求対象年月1日
        ' Goes backwards so that RemoveAt does not shift entries not yet visited. It relies on row
        ' ix matching list entry ix, which holds because loadData adds one row per entry in order.
        For ix As Integer = 請求対象_利用者リスト.Count - 1 To 0 Step -1
            If My一覧SelectList1.Items(ix).IsChecked = False Then
                'チェックされていないデータは除外
                請求対象_利用者リスト.RemoveAt(ix)
            Else
                ' ''-------------------------------------------------------------
                ' ''前回の選択利用者を復元するため、選択された利用者を記録しておく
                直前の選択利用者リスト.Add(請求対象_利用者リスト(ix).FK_利用者)
            End If
        Next
        ' Cancel leaves the caller's list untouched; only OK trims it.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgサービス提供証明書印刷_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.chk利用者全額負担.Checked = FCLib.PropIni.サービス提供証明書印刷_利用者負担10割
        '
        With Me.My一覧SelectList1
            ._CheckBox_X = 1
            ._CreateCheckBox()
            Me.lbl件数.Text = ""
        End With

        loadData()
    End Sub
    Private Sub loadData()
        Dim data As c一覧ComboData
        Dim is新規データ追加 As Boolean = False
        ' Null on the very first showing, before any OK.
        If (直前の選択利用者リスト Is Nothing) Then 直前の選択利用者リスト = New List(Of String)
        '
        If 直前の対象年月1日 <> Me.請求対象年月1日 Then
            '前回と選択年月日が異なる場合、すでにnew指定で再設定されている筈なので
            '追加画面を行わない
            is新規データ追加 = True
        End If
        With Me.My一覧SelectList1
            .Isチェックされたら選択行とみなす = True
            Dim col行色通常 As Color = Drawing.Color.Black
            Dim fgcol As System.Drawing.Color
            Dim fld_width As Integer
            .BeginUpdate()
            For Each fk利用者情報 In 請求対象_利用者リスト
                fld_width = 10
                Dim is新規利用者 As Boolean = True
                ' If the month is unchanged since the last OK, only previously chosen users start
                ' checked. For example, with a last choice of {A} and users A and B, A is checked
                ' and B is not. A different month, including the first showing when the shared
                ' date is still its default, checks every row.
                If is新規データ追加 = False Then
                    is新規利用者 = False
                    For Each 前回選択者 In 直前の選択利用者リスト
                        If 前回選択者 = fk利用者情報.FK_利用者 Then
                            is新規利用者 = True
                            Exit For
                        End If
                    Next
                End If
                ' The first argument is the row's initial check state.
                data = New c一覧ComboData(is新規利用者, "", "", fk利用者情報.更新キー)
                '
                Dim buf1 As String = ""
                fgcol = col行色通常
                fld_width = 20
                ' The index column shows the first kana of the reading, converted to full-width
                ' hiragana.
                buf1 = FCLib.fc.s文字関係.To全角ひらがな(Mid(fk利用者情報.氏名_フリガナ, 1, 1))
                data._MyAddItem(buf1, True, fgcol, fld_width)
                '
                fld_width = 45
                data._MyAddItem(FCLib.fc.s文字関係.Mid_半角文字数指定(fk利用者情報.氏名, 13, True), True, col行色通常, fld_width)
                '
                fld_width = 150
                ' Widths are fixed up to 150, then accumulate: 210 and then 310.
                data._MyAddItem(fk利用者情報.保険者番号, True, col行色通常, fld_width)
                '
                fld_width += 60
                data._MyAddItem(fk利用者情報.被保険者番号, True, col行色通常, fld_width)
                '
                fld_width += 100
                data._MyAddItem(fk利用者情報.要介護度, True, col行色通常, fld_width)
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                .Items.Add(data)
            Next
            .EndUpdate()
            '
            Call My一覧SelectList1__MyCheckBoxClick(-1, Nothing)
        End With
    End Sub

    ''' <summary>
    ''' Counts the checked rows, e.g. "3件 / 全 5 件". Index and obj are not used, so the internal
    ''' callers pass -1 and Nothing.
    ''' </summary>
    Private Sub My一覧SelectList1__MyCheckBoxClick(Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim n As Integer = 0
        Dim line_no As Integer = 0
        Dim col_no As Integer = 0

        For Each uw As c一覧ComboData In Me.My一覧SelectList1.Items
            If uw.IsChecked = True Then
                n += 1
            End If
        Next

        Me.lbl件数.Text = CStr(n) & "件 / 全 " & My一覧SelectList1.Items.Count & " 件"
    End Sub

    ''' <summary>
    ''' Checks every row, then recounts and repaints so the label and boxes show the new state.
    ''' </summary>
    Private Sub btn全員を選択Click(sender As Object, e As EventArgs) Handles btn全員を選択.Click
        For Each uw As c一覧ComboData In Me.My一覧SelectList1.Items
            uw.IsChecked = True
        Next
        Call My一覧SelectList1__MyCheckBoxClick(-1, Nothing)
        '
        My一覧SelectList1.Refresh()
    End Sub

    ''' <summary>
    ''' Clears every row. The count label then reads 0, and OK would remove every user from the
    ''' list.
    ''' </summary>
    Private Sub btn全員のチェックなしClick(sender As Object, e As EventArgs) Handles btn全員のチェックなし.Click
        For Each uw As c一覧ComboData In Me.My一覧SelectList1.Items
            uw.IsChecked = False
        Next
        Call My一覧SelectList1__MyCheckBoxClick(-1, Nothing)
        '
        My一覧SelectList1.Refresh()
    End Sub

End Class
