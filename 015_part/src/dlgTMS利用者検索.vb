' This dialog looks up a user in TMS by name, kana, birth date, sex and postal code, and lists the
' matches in a grid, refusing to show them when the same person already exists in the local
' M_利用者_個人 table. When nothing matches, the copy button can register the user in TMS from the _登録
' controls. On success it stores the new TMS ID in mTmsCsuId and closes with DialogResult.OK. Both
' handlers read the cloud code, convert the inputs the same way, and report an "NG" response
' through lblErrorMes.
Imports FCLib
Imports FCLib.fc
Imports FCLib.PropDB
Imports FcElneroProvider

Partial Public Class dlgTMS利用者検索
    ''' <summary>
    ''' Both click handlers dereference these two fields, so they must hold instances before either
    ''' button is pressed.
    ''' </summary>
    Dim mElneroRenkei As FcElneroProvider.RenkeiRiyosha
    Dim mElneroConvert As FcElneroProvider.Convert

    ''' <summary>
    ''' 選択した利用者のTMS利用者ID
    ''' </summary>
    ''' <remarks></remarks>
    Public mTmsCsuId As String = String.Empty

    ''' <summary>
    ''' Searches TMS, rejects users already registered locally, then fills the grid. The mode
    ''' switches to search first, and it switches to result only after every check passes, so any
    ''' early exit leaves the dialog in search mode.
    ''' </summary>
    Private Async Sub btn検索_Click(sender As Object, e As EventArgs) Handles btn検索.Click
        'モード：検索に切り替える
        Me.ChangeMode(MODE_SEARCH)

        '入力チェック
        If String.IsNullOrEmpty(Me.txt姓.Text) Then
            ' Only surname and given name are required; the kana, birth date, sex and postal code
            ' fields are optional and narrow both searches only when filled.
            MsgBox("[姓]を入力してください。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If String.IsNullOrEmpty(Me.txt名.Text) Then
            MsgBox("[名]を入力してください。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'クラウドコード取得
        '(クラウドコード2で施設名称を変更した結果、クラウドコードも変更されたケースを考慮)
        Dim xCloudCode As String = PropDB.FC_クラウドコード1 & PropDB.FC_クラウドコード2
        If String.IsNullOrEmpty(xCloudCode) Then
            MsgBox(MSG_CLOUD_CODE_NULL, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '入力値の取得
        '半角から全角への変換
        Dim xSei_Kana As String = StrConv(Me.txt姓_かな.Text, VbStrConv.Wide)
        Dim xMei_Kana As String = StrConv(Me.txt名_かな.Text, VbStrConv.Wide)
        Dim x生年月日 As String = String.Empty
        ' An empty date control reports the default Date, which is treated as no birth date;
        ' otherwise the date is sent formatted, for example "1950/04/01".
        If Me.date生年月日._My日付 <> New Date Then x生年月日 = Me.date生年月日._My日付.ToString("yyyy/MM/dd")
        Dim x性別 As String = Me.mElneroConvert.GetSeibetsuCode(Me.RadioButton1.Checked, Me.RadioButton2.Checked)
        Dim x郵便番号 As String = String.Empty
        ' Hyphens are removed only to test for emptiness, so a value holding nothing but "-"
        ' counts as blank, while a real code keeps its hyphen when sent.
        If Not String.IsNullOrWhiteSpace(Me.zip本人._My郵便番号.Replace("-", "")) Then x郵便番号 = Me.zip本人._My郵便番号
        ' The error label is cleared before the call so that a message from an earlier search does
        ' not stay on screen.
        Me.lblErrorMes.Text = String.Empty
        Me.lblErrorMes.Visible = False

        'TMSから利用者を検索
        Dim xResp = Await Me.mElneroRenkei.CsuSearch(xCloudCode, xSei_Kana, xMei_Kana, x生年月日, x性別, x郵便番号)

        '戻り値の検査
        If xResp Is Nothing Then
            MsgBox(MSG_RESPONSE_NULL, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' TMS returns the same message for "no match" and for parameters it does not accept, so
        ' the message is shown as is instead of being sorted into cases.
        If xResp.response_code = "NG" Then
            '2021/11/19
            '上記の検索条件を満たす利用者がTMS上に登録されていなかった場合、
            'もしくはパラメータに入力した[クラウドコード]が存在しなかった場合の処理は以下のとおり。
            '・利用者検索時に検索条件を満たす利用者がTMS上に存在しなかった場合
            '　※[クラウドコード]が存在しなかった場合もTMS側ではこの応答が返る模様。
            '　　(じゃぁ何でこの分岐作ったの？) ⇒ 今後TMS側の仕様が変わる可能性があるため
            'Response 例
            '    {
            '        "response_code": "NG",
            '        "response_message": "対象のレコードが存在しないか、パラメータに不備があります。",
            '        "results": null
            '    }
            '・利用者検索時に記載した認証キーが存在しない場合(依頼時のミス？)
            'Response 例
            '    {
            '        "response_code": "NG",
            '        "response_message": "認証キーに不備があります。認証キーの発行依頼の際にお送りしたメールをご確認のうえ、
            '                             設定したい認証キーを入力してください。",
            '        "results": null
            '    }
            '・その他
            '    {
            '        "response_code": "NG",
            '        "response_message": "不正なパラメータです。",
            '        "results": null
            '    }

            '2021/11/19時点では、検索条件を満たす利用者が存在しない場合と、
            '検索条件のパラメータに半角文字やその他TMS側の許容していない検索条件を設定して呼び出した場合は
            '同じメッセージを返すので、結局上記４種類を考慮する必要はない。
            Me.lblErrorMes.Visible = True
            Me.lblErrorMes.Text = xResp.response_message
            Exit Sub
        End If

        '既存利用者に同様の利用者が存在するかを確認
        '※存在する場合は処理を終了
        'sqlの作成
        Dim xSql As New System.Text.StringBuilder
        ' The local duplicate check matches each name against either its plain column or its
        ' hex-string column, which holds the UTF-8 bytes encoded by EncodeChar. The kana, birth
        ' date, sex and postal code conditions are added only when a value is present, so blank
        ' inputs widen the match.
        xSql.Append(" SELECT")
        xSql.Append("     [PK_利用者]")
        xSql.Append(" FROM")
        xSql.Append("     [M_利用者_個人]")
        xSql.Append(" WHERE")
        xSql.Append("         (")
        xSql.Append("           [姓] = " & Me.MakeParmValue(Me.txt姓.Text))
        xSql.Append("               OR")
        xSql.Append("           [姓_16進文字列] = " & Me.MakeParmValue(fc.s文字関係.EncodeChar(fc.To16進数文字列FromByteArray(System.Text.Encoding.UTF8.GetBytes(Me.txt姓.Text)), True)))
        xSql.Append("         )")
        ' Half-width and full-width spaces are removed from both the column and the quoted input,
        ' so stored "ヤマ ダ" matches input "ヤマダ".
        If Not String.IsNullOrWhiteSpace(Me.txt姓_かな.Text) Then xSql.Append("     AND replace(replace([姓_ﾌﾘｶﾞﾅ], ' ', ''), '　', '') = " & Me.MakeParmValue(Me.txt姓_かな.Text).Replace(" ", "").Replace("　", ""))
        xSql.Append("     AND (")
        xSql.Append("           [名] = " & Me.MakeParmValue(Me.txt名.Text))
        xSql.Append("               OR")
        xSql.Append("           [名_16進文字列] = " & Me.MakeParmValue(fc.s文字関係.EncodeChar(fc.To16進数文字列FromByteArray(System.Text.Encoding.UTF8.GetBytes(Me.txt名.Text)), True)))
        xSql.Append("         )")
        If Not String.IsNullOrWhiteSpace(Me.txt名_かな.Text) Then xSql.Append("     AND replace(replace([名_ﾌﾘｶﾞﾅ], ' ', ''), '　', '') = " & Me.MakeParmValue(Me.txt名_かな.Text).Replace(" ", "").Replace("　", ""))
        If Not String.IsNullOrEmpty(x生年月日) Then
            xSql.Append(" AND [生年月日] = " & Me.MakeParmValue(x生年月日))
        End If
        ' The sex code is mapped back to the stored labels; any code other than "1" or "2" adds no
        ' sex condition.
        If x性別 = "1" Then
            xSql.Append(" AND [性別] = " & Me.MakeParmValue("男性"))
        ElseIf x性別 = "2" Then
            xSql.Append(" AND [性別] = " & Me.MakeParmValue("女性"))
        End If
        If Not String.IsNullOrEmpty(x郵便番号) Then
            xSql.Append(" AND [住所_郵便番号] = " & Me.MakeParmValue(x郵便番号))
        End If

        'SQLを発行し、既存利用者の存在の有無を確認
        Dim xSeq = AdoObj_Seq
        xSeq.GetRs(xSql.ToString())

        'データが存在する場合
        If Not xSeq.EOF Then
            MsgBox("既にファーストケアに登録されている利用者を検索することはできません。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If xResp.riyosha_list Is Nothing Then
            MsgBox("利用者リストオブジェクトがNullです。", MsgBoxStyle.Critical)
            Exit Sub
        End If


        '検索結果の表示
        'モード：検索結果に切り替える
        Me.ChangeMode(MODE_RESULT)

        'データグリッドビューのマスタUI制御
        Dim xResult_Exist As Boolean = xResp.riyosha_list.Count > 0
        Me.dgv.Visible = xResult_Exist
        Me.btn選択.Visible = xResult_Exist
        Me.lblNoData.Visible = Not xResult_Exist
        Me.btnCopy.Visible = Not xResult_Exist
        If Me.btnCopy.Visible Then
            '2021/12/09
            '利用者コピーボタンは[M_初期値情報.TMSと利用者情報の連携を行う_新規登録]を
            '事業所ごとの設定にしたことに伴い、施設ごとの設定値に紐づいた表示非表示の制御をする。
            Me.btnCopy.Visible = mCashManager.m初期値情報.TMSと利用者情報の連携を行う_新規登録
        End If

        '検索条件にヒットする利用者情報が取得できなかった場合は終了
        If xResult_Exist = False Then Exit Sub

        'データグリッドビューへのデータセット
        Dim xDt As DataTable = Me.mElneroConvert.GetConvertDatatable(xResp.riyosha_list)
        Me.dgv.DataSource = xDt

        '見出し行の配色
        Me.dgv.EnableHeadersVisualStyles = False
        Me.dgv.ColumnHeadersDefaultCellStyle.BackColor = Color.DarkBlue
        Me.dgv.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        Me.dgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.dgv.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

        Me.dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgv.ColumnHeadersHeight = 30
        Me.dgv.RowHeadersVisible = False

        'カラムの非表示
        Me.dgv.Columns("TMID").Visible = False
        Me.dgv.Columns("姓").Visible = False
        Me.dgv.Columns("姓_ﾌﾘｶﾞﾅ").Visible = False
        Me.dgv.Columns("名").Visible = False
        Me.dgv.Columns("名_ﾌﾘｶﾞﾅ").Visible = False

        '全ての行の選択を解除、カラム幅の自動調整
        Me.dgv.ClearSelection()
        ' Columns are sized to their content first, and the loop below then clamps each width.
        Me.dgv.AutoResizeColumns()

        'カラムごと調整
        For Each xCol As DataGridViewColumn In Me.dgv.Columns
            'ソート不可
            xCol.SortMode = DataGridViewColumnSortMode.NotSortable
            '幅の調整
            If xCol.Width < 75 Then
                xCol.Width = 75
            ElseIf xCol.Width > 150 Then
                xCol.Width = 150
            End If
        Next
    End Sub

    ''' <summary>
    ''' Registers a new TMS user from the _登録 controls, using the same cloud code and input
    ''' conversions as the search.
    ''' </summary>
    Private Async Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        'クラウドコード取得
        'クラウドコード2で施設名称を変更した結果、クラウドコードも変更されたケースを考慮
        Dim xCloudCode As String = PropDB.FC_クラウドコード1 & PropDB.FC_クラウドコード2
        If String.IsNullOrEmpty(xCloudCode) Then
            MsgBox(MSG_CLOUD_CODE_NULL, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '入力値の取得
        '半角から全角への変換
        Dim xSei_Kana As String = StrConv(Me.txt姓_かな_登録.Text, VbStrConv.Wide)
        Dim xMei_Kana As String = StrConv(Me.txt名_かな_登録.Text, VbStrConv.Wide)
        Dim x生年月日 As String = String.Empty
        If Me.date生年月日_登録._My日付 <> New Date Then x生年月日 = Me.date生年月日_登録._My日付.ToString("yyyy/MM/dd")
        Dim x性別 As String = Me.mElneroConvert.GetSeibetsuCode(Me.RadioButton1_登録.Checked, Me.RadioButton2_登録.Checked)
        Dim x郵便番号 As String = String.Empty
        If Not String.IsNullOrWhiteSpace(Me.zip本人_登録._My郵便番号.Replace("-", "")) Then x郵便番号 = Me.zip本人_登録._My郵便番号
        Me.lblErrorMes.Text = String.Empty
        Me.lblErrorMes.Visible = False

        'TMSへ利用者を登録
        Dim xResp = Await Me.mElneroRenkei.CsuRegist(xCloudCode, Me.txt姓_登録.Text, xSei_Kana, Me.txt名_登録.Text, xMei_Kana, x生年月日, x性別, x郵便番号,
                                                 Me.hist都道府県_本人_登録._Myデータ取得または設定, Me.hist市区町村_本人_登録._Myデータ取得または設定,
                                                 Me.txt住所1_本人_登録.Text, Me.txt住所2_本人_登録.Text, Me.txtTel_登録.Text, Me.txtMobile_登録.Text,
                                                 Me.txtFax_登録.Text, Me.txtEmail_登録.Text)

        '戻り値の検査
        If xResp Is Nothing Then
            MsgBox(MSG_RESPONSE_NULL, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If xResp.response_code = "NG" Then
            Me.lblErrorMes.Visible = True
            Me.lblErrorMes.Text = xResp.response_message
            Exit Sub
        End If

        'TMS利用者IDの保持
        Me.mTmsCsuId = xResp.tm_riyosha_id

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
