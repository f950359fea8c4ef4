' Lets the operator choose facility users whose confirmed room reservations overlap a chosen month
' or span of months, tick them in a grid and turn the ticked rows into address-label data. GetData
' queries the reservations, merges each user's rows into tblRiyosha and snapshots the result in
' tblRiyoshaORG. SelectRiyoshaBaseData rebuilds tblRiyosha from that snapshot by validity and
' staff, and SelectRiyoshaData then filters only the grid's view by floor, stay type, kana row and
' kana prefix. OK builds tblResult from the ticked rows, saves the options through PropIni_ and
' closes, after which the caller reads GetResult.
Imports FCLib

Public Class d宛名ラベル印刷
    '印刷開始位置
    Private lstStartPosition As List(Of Label)

    '対象期間／データ表示用テーブル
    Private tblRiyosha As DataTable
    ''' <summary>
    ''' Unfiltered, unticked copy of every user row read by GetData. SelectRiyoshaBaseData always
    ''' rebuilds tblRiyosha from it, so any ticks in the current table are lost whenever the
    ''' validity or staff filter is reapplied.
    ''' </summary>
    Private tblRiyoshaORG As DataTable
    ''' <summary>
    ''' View over tblRiyosha that the grid binds to. SelectRiyoshaData sets its RowFilter, and the
    ''' select-all button changes only the rows this view lets through.
    ''' </summary>
    Private vwRiyosha As DataView
    ''' <summary>
    ''' Keyed by FK_利用者 so each user gets one row even when the query returns several reservations
    ''' for that user. It points at rows of the table built in GetData, before the base filter
    ''' replaces tblRiyosha with a copy.
    ''' </summary>
    Private dcRiyosha As Dictionary(Of String, DataRow)

    '対象期間／担当者用テーブル
    Private tblTantosha As DataTable

    '対象期間／条件指定用変数
    Private select_Floor As String
    Private select_NyushoKubun As en.入所区分
    Private select_Kana As String
    Private select_Yomi As Integer

    '印刷開始位置
    Private printStartPosition As Integer

    '取得結果
    Private tblResult As DataTable

    'データ読込中
    Private isLoad As Boolean = True

    '初期表示処理
    Private Sub SetControlProperty()

        'INPUT：入力画面－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－

        '対象期間
        c統計情報.MakeCombo基準年月(CmbKijunNengetsu, 0)
        ' The month list gets a leading “not specified” entry at index 0; GetData treats any index
        ' below 1 as no month chosen and shows an empty list without querying.
        CmbKijunNengetsu.Items.Insert(0, New FCLib.cComboData("（指定なし）", Nothing))

        c統計情報.MakeCombo基準年月(CmbKijunbi, 0)
        ' Same leading “not specified” entry for the base month of period mode, selected by
        ' default so period mode starts with nothing chosen.
        CmbKijunbi.Items.Insert(0, New FCLib.cComboData("（指定なし）", Nothing))
        CmbKijunbi.SelectedIndex = 0

        ' Period lengths of 1 to 12 months, each keyed by its month count as a string; GetData
        ' converts the key back to an integer to push out the end of the range.
        CmbKikan.Items.Clear()
        CmbKikan.Items.Add(New FCLib.cComboData("（指定なし）", Nothing))
        For sukaiFk As Integer = 1 To 12
            CmbKikan.Items.Add(New FCLib.cComboData(sukaiFk.ToString & "ヶ月", sukaiFk.ToString))
        Next
        CmbKikan.SelectedIndex = 0

        '担当者
        CmbTantosha.Items.Clear()
        ' Placeholder only; SetTantoshaList replaces the items with cComboData entries, and index
        ' 0 always means every staff member.
        CmbTantosha.Items.Add("(全員)")

        '設定を復元
        GetIni()

        '---------------------------------------
        '対象データを読込み

        Dim ado = fc.AdoObj_Seq

        Dim sql As String

        Dim str As String

        ' One row per distinct building and floor, where the floor is the second character of the
        ' room code. Ordering by building and then floor fixes the order of the floor combo.
        sql = "SELECT DISTINCT " & _
                  "レコード削除情報, " & _
                  "SUBSTRING(コード, 2, 1) AS 階, " & _
                  "棟名, " & _
                  "棟コード " & _
              "FROM M_登録情報_部屋 " & _
              "WHERE (レコード削除情報 IS NULL) " & _
              "ORDER BY 棟コード, SUBSTRING(コード, 2, 1)"
        ado.GetRs(sql)

        Uctrl条件設定.cmbフロア.Items.Clear()
        Uctrl条件設定.cmbフロア.Items.Add("(全フロア)")

        While Not ado.EOF
            ' Building code 1 is labelled 別館 and every other code 本館, giving items such as “別館
            ' 3階”. SelectRiyoshaData removes the space to get the matching flag column name 別館3階.
            If ado.GetInt("棟コード").Equals(1) Then
                str = "別館 " & ado.GetInt("階") & "階"
            Else
                str = "本館 " & ado.GetInt("階") & "階"
            End If
            Uctrl条件設定.cmbフロア.Items.Add(str)
            ado.MoveNext()
        End While

        ' Index 0 “(全フロア)” means no floor condition.
        Uctrl条件設定.cmbフロア.SelectedItem = Uctrl条件設定.cmbフロア.Items(0)

        ' Each of these four handlers only reruns SelectRiyoshaData, so changing floor, stay type,
        ' name or reading row never requeries the database or clears ticks.
        AddHandler Uctrl条件設定.cmbフロア.SelectionChangeCommitted, AddressOf SelectFloor        'フロアを選択
        AddHandler Uctrl条件設定.cmb入所区分.SelectionChangeCommitted, AddressOf SelectNyushoKubun        '入所区分を選択
        AddHandler Uctrl条件設定.txt氏名.TextChanged, AddressOf SelectName        '氏名(ﾌﾘｶﾞﾅ)を入力
        AddHandler Uctrl条件設定.MySelectYomi1._MySelectYomi, AddressOf SelectYomi        'よみを選択

        '利用者一覧
        With DgvRiyosha
            ' One click selects a whole row. Ticking is done by the click and dirty-state handlers
            ' further down, not by row selection.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .RowHeadersVisible = False
        End With

        'ヘッダー名を設定
        ClmSelect.DataPropertyName = "選択"
        ' Grid columns bind by these names to the tblRiyosha columns created in InitializeTable,
        ' so a renamed table column needs the matching change here.
        ClmName.DataPropertyName = "利用者名"
        ClmKana.DataPropertyName = "カナ名"
        ClmAtena_Seikyusaki.DataPropertyName = "宛名_請求先"
        ClmYubinBango_Seikyusaki.DataPropertyName = "郵便番号_請求先"
        ClmJusho_Seikyusaki.DataPropertyName = "印刷住所_請求先"
        ClmAtena_Riyosha.DataPropertyName = "宛名_利用者"
        ClmYubinBango_Riyosha.DataPropertyName = "郵便番号_利用者"
        ClmJusho_Riyosha.DataPropertyName = "印刷住所_利用者"
        ClmAtena_Renrakusaki1.DataPropertyName = "宛名_連絡先１"
        ClmYubinBango_Renrakusaki1.DataPropertyName = "郵便番号_連絡先１"
        ClmJusho_Renrakusaki1.DataPropertyName = "印刷住所_連絡先１"
        ClmAtena_Renrakusaki2.DataPropertyName = "宛名_連絡先２"
        ClmYubinBango_Renrakusaki2.DataPropertyName = "郵便番号_連絡先２"
        ClmJusho_Renrakusaki2.DataPropertyName = "印刷住所_連絡先２"
        ClmAtena_Renrakusaki3.DataPropertyName = "宛名_連絡先３"
        ClmYubinBango_Renrakusaki3.DataPropertyName = "郵便番号_連絡先３"
        ClmJusho_Renrakusaki3.DataPropertyName = "印刷住所_連絡先３"

        '全員にチェックを入れる
        btnSelect.Text = "全員にチェックを入れる"

        ' tblRiyosha is still Nothing at this point, so this shows zero counts until the load
        ' handler counts again.
        SetKensu()


        '印刷開始位置－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－

        lstStartPosition = New List(Of Label)
        ' Twelve labels in slot order. SetPrintPosition indexes them 0 to 11, so the list must
        ' keep exactly this order and length.
        lstStartPosition.Add(LblPrint1)
        lstStartPosition.Add(LblPrint2)
        lstStartPosition.Add(LblPrint3)
        lstStartPosition.Add(LblPrint4)
        lstStartPosition.Add(LblPrint5)
        lstStartPosition.Add(LblPrint6)
        lstStartPosition.Add(LblPrint7)
        lstStartPosition.Add(LblPrint8)
        lstStartPosition.Add(LblPrint9)
        lstStartPosition.Add(LblPrint10)
        lstStartPosition.Add(LblPrint11)
        lstStartPosition.Add(LblPrint12)

        'デフォルト１
        Call SetPrintPosition(1)


    End Sub


    '対象期間／初期設定
    Private Sub InitializeTable()

        ' Rebuilt on every GetData, so rows and ticks from the previous period never carry over.
        tblRiyosha = New DataTable

        With tblRiyosha.Columns
            ' 選択 is the tick column bound to grid column 0. The click, colouring and counting code
            ' read it by position 0 or by this name.
            .Add("選択", GetType(Boolean))              '選択：
            .Add("FK_利用者", GetType(String))
            .Add("利用者名", GetType(String))
            .Add("カナ名", GetType(String))

            .Add("宛名_請求先", GetType(String))        '宛名：請求先
            .Add("郵便番号_請求先", GetType(String))    '郵便番号：請求先
            .Add("印刷住所_請求先", GetType(String))    '住所：請求先（結合：都道府県＋市区町村＋住所１＋住所２）
            .Add("都道府県_請求先", GetType(String))    '都道府県：請求先
            .Add("市区町村_請求先", GetType(String))    '市区町村：請求先
            .Add("住所1_請求先", GetType(String))       '住所１：請求先
            .Add("住所2_請求先", GetType(String))       '住所２：請求先

            .Add("宛名_利用者", GetType(String))        '宛名：利用者
            .Add("郵便番号_利用者", GetType(String))    '郵便番号：利用者
            .Add("印刷住所_利用者", GetType(String))    '住所：利用者（結合：都道府県＋市区町村＋住所１＋住所２）
            .Add("都道府県_利用者", GetType(String))    '都道府県：利用者
            .Add("市区町村_利用者", GetType(String))    '市区町村：利用者
            .Add("住所1_利用者", GetType(String))       '住所１：利用者
            .Add("住所2_利用者", GetType(String))       '住所２：利用者

            .Add("宛名_連絡先１", GetType(String))      '宛名：連絡先１
            .Add("郵便番号_連絡先１", GetType(String))  '郵便番号：連絡先１
            .Add("印刷住所_連絡先１", GetType(String))  '住所：連絡先１（結合：都道府県＋市区町村＋住所１＋住所２）
            .Add("都道府県_連絡先１", GetType(String))    '都道府県：連絡先１
            .Add("市区町村_連絡先１", GetType(String))    '市区町村：連絡先１
            .Add("住所1_連絡先１", GetType(String))       '住所１：連絡先１
            .Add("住所2_連絡先１", GetType(String))       '住所２：連絡先１

            .Add("宛名_連絡先２", GetType(String))      '宛名：連絡先２
            .Add("郵便番号_連絡先２", GetType(String))  '郵便番号：連絡先２
            .Add("印刷住所_連絡先２", GetType(String))  '住所：連絡先２（結合：都道府県＋市区町村＋住所１＋住所２）
            .Add("都道府県_連絡先２", GetType(String))    '都道府県：連絡先２
            .Add("市区町村_連絡先２", GetType(String))    '市区町村：連絡先２
            .Add("住所1_連絡先２", GetType(String))       '住所１：連絡先２
            .Add("住所2_連絡先２", GetType(String))       '住所２：連絡先２

            .Add("宛名_連絡先３", GetType(String))      '宛名：連絡先３
            .Add("郵便番号_連絡先３", GetType(String))  '郵便番号：連絡先３
            .Add("印刷住所_連絡先３", GetType(String))  '住所：連絡先３（結合：都道府県＋市区町村＋住所１＋住所２）
            .Add("都道府県_連絡先３", GetType(String))    '都道府県：連絡先３
            .Add("市区町村_連絡先３", GetType(String))    '市区町村：連絡先３
            .Add("住所1_連絡先３", GetType(String))       '住所１：連絡先３
            .Add("住所2_連絡先３", GetType(String))       '住所２：連絡先３

            ' 入所 and 短期 are opposite flags filled from 利用形態; the stay-type filter tests one of
            ' them.
            .Add("入所", GetType(Boolean))            'チェック用項目
            .Add("短期", GetType(Boolean))            'チェック用項目

            .Add("担当者", GetType(String))
            .Add("担当者コード", GetType(String))

            ' 有効 feeds the base filter 有効 = 1, which applies while invalid users are excluded.
            .Add("有効", GetType(Boolean))

            ' One flag per building and floor 1 to 9. The names must equal the floor combo text
            ' with its space removed, since the view filter is built from that text.
            .Add("本館1階", GetType(Boolean))            'チェック用項目
            .Add("本館2階", GetType(Boolean))            'チェック用項目
            .Add("本館3階", GetType(Boolean))            'チェック用項目
            .Add("本館4階", GetType(Boolean))            'チェック用項目
            .Add("本館5階", GetType(Boolean))            'チェック用項目
            .Add("本館6階", GetType(Boolean))            'チェック用項目
            .Add("本館7階", GetType(Boolean))            'チェック用項目
            .Add("本館8階", GetType(Boolean))            'チェック用項目
            .Add("本館9階", GetType(Boolean))            'チェック用項目
            .Add("別館1階", GetType(Boolean))            'チェック用項目
            .Add("別館2階", GetType(Boolean))            'チェック用項目
            .Add("別館3階", GetType(Boolean))            'チェック用項目
            .Add("別館4階", GetType(Boolean))            'チェック用項目
            .Add("別館5階", GetType(Boolean))            'チェック用項目
            .Add("別館6階", GetType(Boolean))            'チェック用項目
            .Add("別館7階", GetType(Boolean))            'チェック用項目
            .Add("別館8階", GetType(Boolean))            'チェック用項目
            .Add("別館9階", GetType(Boolean))            'チェック用項目

        End With

        ' Empty copy, so the base filter has a table to read even when GetData returns early.
        tblRiyoshaORG = tblRiyosha.Copy

        vwRiyosha = New DataView(tblRiyosha)

        ' Distinct staff of the listed users, used only to fill the staff combo.
        tblTantosha = New DataTable

        With tblTantosha.Columns
            .Add("職員コード", GetType(String))
            .Add("氏名", GetType(String))
            .Add("カナ名", GetType(String))
        End With


    End Sub


    '対象期間／データ取得
    Private Sub GetData()

        Dim ado = fc.AdoObj_Seq

        ' Both tables are recreated first, so the early returns below leave an empty grid and an
        ' empty staff list.
        InitializeTable()

        ' Month mode with no month chosen (index 0, or −1 when nothing is selected) shows an empty
        ' list without a query.
        If RbtnNengetsu.Checked AndAlso CmbKijunNengetsu.SelectedIndex < 1 Then
            vwRiyosha = New DataView(tblRiyosha)
            DgvRiyosha.DataSource = vwRiyosha

            ' False leaves the staff combo at “(全員)” instead of trying to restore the earlier
            ' choice, since the list has no staff.
            SetTantoshaList(False)

            '全員にチェックを入れる
            btnSelect.Text = "全員にチェックを入れる"

            Return
        End If

        If RbtnKikan.Checked Then
            ' Period mode needs both a base month and a length; either one left at index 0 ends
            ' with an empty list.
            If CmbKijunbi.SelectedIndex < 1 OrElse CmbKikan.SelectedIndex < 1 Then
                vwRiyosha = New DataView(tblRiyosha)
                DgvRiyosha.DataSource = vwRiyosha

                SetTantoshaList(False)

                '全員にチェックを入れる
                btnSelect.Text = "全員にチェックを入れる"

                Return
            End If
        End If

        Dim RiyoKikan_From As DateTime
        Dim RiyoKikan_To As DateTime

        Dim sql As String

        ' Month mode covers the first to the last day of the chosen month. Period mode starts on
        ' the first of the base month and ends on the last day of the month that lies length−1
        ' months later; a base month of April with 3ヶ月 ends on the last day of June.
        If RbtnNengetsu.Checked Then
            RiyoKikan_From = fc.d日付関係.月初(CType(CmbKijunNengetsu.SelectedItem, FCLib.cComboData).内部キー)
            RiyoKikan_To = fc.d日付関係.月末(RiyoKikan_From)
        Else
            RiyoKikan_From = fc.d日付関係.月初(CType(CmbKijunbi.SelectedItem, FCLib.cComboData).内部キー)
            RiyoKikan_To = fc.d日付関係.月末(DateAdd(DateInterval.Month, CInt(CType(CmbKikan.SelectedItem, FCLib.cComboData).内部キー) - 1, RiyoKikan_From))
        End If

        ' A reservation qualifies when it overlaps the range: it starts on or before the end date
        ' ({0}) and ends on or after the start date ({1}). DISTINCT can still yield several rows
        ' per user, one per room and usage type, and the loop merges them. The room master is
        ' joined on the first eight characters of the reserved room code.
        sql = String.Format("SELECT DISTINCT T.FK_利用者, " & _
                    "T.FK_部屋コード, " & _
                    "MH.棟コード, " & _
                    "T.利用形態, " & _
                    "MS.職員コード, " & _
                    "MS.職員名称_姓, " & _
                    "MS.職員名称_名, " & _
                    "MS.職員名称_姓F, " & _
                    "MS.職員名称_名F " & _
                "FROM T_施設利用管理_部屋予約 AS T " & _
                "INNER JOIN M_登録情報_部屋 AS MH ON SUBSTRING(T.FK_部屋コード, 1, 8) = MH.コード " & _
                "INNER JOIN M_利用者_個人 AS M ON T.FK_利用者 = M.PK_利用者 " & _
                "LEFT OUTER JOIN M_登録情報_職員 AS MS ON M.担当者コード_利用者 = MS.職員コード " & _
                "WHERE (T.レコード削除情報 IS NULL) " & _
                    "AND (T.予約確定フラグ = '1') " & _
                    "AND (MH.レコード削除情報 IS NULL) " & _
                    "AND (T.開始日 <= '{0}') " & _
                    "AND (T.終了日 >= '{1}') " & _
                    "AND (M.レコード削除情報 IS NULL) " & _
                    "AND (MS.レコード削除情報 IS NULL)", _
                    RiyoKikan_To.ToString("yyyy/MM/dd"), _
                    RiyoKikan_From.ToString("yyyy/MM/dd"))

        ado.GetRs(sql)

        Dim dr As DataRow
        Dim dr2 As DataRow

        '担当職員
        Dim listOfTantoshaCode As New List(Of String)

        dcRiyosha = New Dictionary(Of String, DataRow)

        While Not ado.EOF

            ' The first row for a user builds the whole table row; later rows for the same user
            ' only update the stay-type and floor flags in the Else branch.
            If Not dcRiyosha.ContainsKey(ado.GetString("FK_利用者")) Then

                ' Names and addresses come from the cached user record, not from the query.
                Dim riyosha = mCashManager.Get利用者情報(ado.GetString("FK_利用者"))

                dr = tblRiyosha.NewRow
                dr("選択") = False
                dr("FK_利用者") = ado.GetString("FK_利用者")
                dr("利用者名") = riyosha.simei                                       '利用者
                dr("カナ名") = riyosha.simeiKana

                ' The billing address copies contact 1, 2 or 3 when 請求書_送付先 is 1, 2 or 3, and the
                ' user's own address for any other value.
                Select Case fc.ToInt(riyosha.請求書_送付先, False)

                    Case 1
                        dr("宛名_請求先") = riyosha.Renraku1_Simei           '宛名：請求先
                        dr("郵便番号_請求先") = riyosha.Renraku1_YubinNo      '郵便番号：請求先
                        ' The combined address drops the prefecture while ChkTodofuken is ticked.
                        ' The separate parts are kept whole, so SetTodofuken can rebuild the
                        ' combined text when the box changes.
                        dr("印刷住所_請求先") = IIf(ChkTodofuken.Checked, "", riyosha.Renraku1_JusyoKen).ToString + _
                                        riyosha.Renraku1_JusyoSiku + _
                                        riyosha.Renraku1_JusyoSonota1 + _
                                        riyosha.Renraku1_JusyoSonota2 '住所：請求先（結合：都道府県＋市区町村＋住所１＋住所２）
                        dr("都道府県_請求先") = riyosha.Renraku1_JusyoKen    '住所（都道府府県）：請求先
                        dr("市区町村_請求先") = riyosha.Renraku1_JusyoSiku   '住所（市区町村）：請求先
                        dr("住所1_請求先") = riyosha.Renraku1_JusyoSonota1   '住所１：請求先
                        dr("住所2_請求先") = riyosha.Renraku1_JusyoSonota2   '住所２：請求先
                    Case 2
                        dr("宛名_請求先") = riyosha.Renraku2_Simei           '宛名：請求先
                        dr("郵便番号_請求先") = riyosha.Renraku2_YubinNo      '郵便番号：請求先
                        dr("印刷住所_請求先") = IIf(ChkTodofuken.Checked, "", riyosha.Renraku2_JusyoKen).ToString + _
                                        riyosha.Renraku2_JusyoSiku + _
                                        riyosha.Renraku2_JusyoSonota1 + _
                                        riyosha.Renraku2_JusyoSonota2 '住所：請求先（結合：都道府県＋市区町村＋住所１＋住所２）
                        dr("都道府県_請求先") = riyosha.Renraku2_JusyoKen    '住所（都道府府県）：請求先
                        dr("市区町村_請求先") = riyosha.Renraku2_JusyoSiku   '住所（市区町村）：請求先
                        dr("住所1_請求先") = riyosha.Renraku2_JusyoSonota1   '住所１：請求先
                        dr("住所2_請求先") = riyosha.Renraku2_JusyoSonota2   '住所２：請求先

                    Case 3
                        dr("宛名_請求先") = riyosha.Renraku3_Simei           '宛名：請求先
                        dr("郵便番号_請求先") = riyosha.Renraku3_YubinNo      '郵便番号：請求先
                        dr("印刷住所_請求先") = IIf(ChkTodofuken.Checked, "", riyosha.Renraku3_JusyoKen).ToString + _
                                        riyosha.Renraku3_JusyoSiku + _
                                        riyosha.Renraku3_JusyoSonota1 + _
                                        riyosha.Renraku3_JusyoSonota2 '住所：請求先（結合：都道府県＋市区町村＋住所１＋住所２）
                        dr("都道府県_請求先") = riyosha.Renraku3_JusyoKen    '住所（都道府府県）：請求先
                        dr("市区町村_請求先") = riyosha.Renraku3_JusyoSiku   '住所（市区町村）：請求先
                        dr("住所1_請求先") = riyosha.Renraku3_JusyoSonota1   '住所１：請求先
                        dr("住所2_請求先") = riyosha.Renraku3_JusyoSonota2   '住所２：請求先

                    Case Else
                        dr("宛名_請求先") = riyosha.simei                                       '宛名：請求先
                        dr("郵便番号_請求先") = riyosha.yubinNo                                  '郵便番号：請求先
                        dr("印刷住所_請求先") = IIf(ChkTodofuken.Checked, "", riyosha.JusyoKen).ToString + _
                                        riyosha.JusyoSiku + _
                                        riyosha.JusyoSonota1 + _
                                        riyosha.JusyoSonota2 '住所：請求先（結合：都道府県＋市区町村＋住所１＋住所２）
                        dr("都道府県_請求先") = riyosha.JusyoKen    '住所（都道府府県）：請求先
                        dr("市区町村_請求先") = riyosha.JusyoSiku   '住所（市区町村）：請求先
                        dr("住所1_請求先") = riyosha.JusyoSonota1   '住所１：請求先
                        dr("住所2_請求先") = riyosha.JusyoSonota2   '住所２：請求先
                End Select

                dr("宛名_利用者") = riyosha.simei                                       '宛名：利用者
                dr("郵便番号_利用者") = riyosha.yubinNo                                  '郵便番号：利用者
                dr("印刷住所_利用者") = IIf(ChkTodofuken.Checked, "", riyosha.JusyoKen).ToString + _
                                riyosha.JusyoSiku + _
                                riyosha.JusyoSonota1 + _
                                riyosha.JusyoSonota2 '住所：利用者（結合：都道府県＋市区町村＋住所１＋住所２）
                dr("都道府県_利用者") = riyosha.JusyoKen    '住所（都道府府県）：利用者
                dr("市区町村_利用者") = riyosha.JusyoSiku   '住所（市区町村）：利用者
                dr("住所1_利用者") = riyosha.JusyoSonota1   '住所１：利用者
                dr("住所2_利用者") = riyosha.JusyoSonota2   '住所２：利用者

                dr("宛名_連絡先１") = riyosha.Renraku1_Simei           '宛名：連絡先１
                dr("郵便番号_連絡先１") = riyosha.Renraku1_YubinNo      '郵便番号：連絡先１
                dr("印刷住所_連絡先１") = IIf(ChkTodofuken.Checked, "", riyosha.Renraku1_JusyoKen).ToString + _
                                riyosha.Renraku1_JusyoSiku + _
                                riyosha.Renraku1_JusyoSonota1 + _
                                riyosha.Renraku1_JusyoSonota2 '住所：連絡先１（結合：都道府県＋市区町村＋住所１＋住所２）
                dr("都道府県_連絡先１") = riyosha.Renraku1_JusyoKen    '住所（都道府府県）：連絡先１
                dr("市区町村_連絡先１") = riyosha.Renraku1_JusyoSiku   '住所（市区町村）：連絡先１
                dr("住所1_連絡先１") = riyosha.Renraku1_JusyoSonota1   '住所１：連絡先１
                dr("住所2_連絡先１") = riyosha.Renraku1_JusyoSonota2   '住所２：連絡先１

                dr("宛名_連絡先２") = riyosha.Renraku2_Simei           '宛名：連絡先２
                dr("郵便番号_連絡先２") = riyosha.Renraku2_YubinNo      '郵便番号：連絡先２
                dr("印刷住所_連絡先２") = IIf(ChkTodofuken.Checked, "", riyosha.Renraku2_JusyoKen).ToString + _
                                riyosha.Renraku2_JusyoSiku + _
                                riyosha.Renraku2_JusyoSonota1 + _
                                riyosha.Renraku2_JusyoSonota2 '住所：連絡先２（結合：都道府県＋市区町村＋住所１＋住所２）
                dr("都道府県_連絡先２") = riyosha.Renraku2_JusyoKen    '住所（都道府府県）：連絡先２
                dr("市区町村_連絡先２") = riyosha.Renraku2_JusyoSiku   '住所（市区町村）：連絡先２
                dr("住所1_連絡先２") = riyosha.Renraku2_JusyoSonota1   '住所１：連絡先２
                dr("住所2_連絡先２") = riyosha.Renraku2_JusyoSonota2   '住所２：連絡先２

                dr("宛名_連絡先３") = riyosha.Renraku3_Simei           '宛名：連絡先３
                dr("郵便番号_連絡先３") = riyosha.Renraku3_YubinNo      '郵便番号：連絡先３
                dr("印刷住所_連絡先３") = IIf(ChkTodofuken.Checked, "", riyosha.Renraku3_JusyoKen).ToString + _
                                riyosha.Renraku3_JusyoSiku + _
                                riyosha.Renraku3_JusyoSonota1 + _
                                riyosha.Renraku3_JusyoSonota2 '住所：連絡先３（結合：都道府県＋市区町村＋住所１＋住所２）
                dr("都道府県_連絡先３") = riyosha.Renraku3_JusyoKen    '住所（都道府府県）：連絡先３
                dr("市区町村_連絡先３") = riyosha.Renraku3_JusyoSiku   '住所（市区町村）：連絡先３
                dr("住所1_連絡先３") = riyosha.Renraku3_JusyoSonota1   '住所１：連絡先３
                dr("住所2_連絡先３") = riyosha.Renraku3_JusyoSonota2   '住所２：連絡先３

                ' Usage type ショート用 marks a short stay; any other value counts as 入所.
                dr("入所") = CBool(IIf(ado.GetString("利用形態").Equals("ショート用"), False, True))  '入所チェック
                dr("短期") = CBool(IIf(ado.GetString("利用形態").Equals("ショート用"), True, False))  '短期チェック

                dr("担当者") = riyosha.TantosyaSimei
                dr("担当者コード") = riyosha.TantosyaId

                dr("有効") = riyosha.IsYuko

                ' Every floor flag starts False so the filter expression never meets a null; only
                ' the reserved floors are set True below.
                dr("本館1階") = False
                dr("本館2階") = False
                dr("本館3階") = False
                dr("本館4階") = False
                dr("本館5階") = False
                dr("本館6階") = False
                dr("本館7階") = False
                dr("本館8階") = False
                dr("本館9階") = False
                dr("別館1階") = False
                dr("別館2階") = False
                dr("別館3階") = False
                dr("別館4階") = False
                dr("別館5階") = False
                dr("別館6階") = False
                dr("別館7階") = False
                dr("別館8階") = False
                dr("別館9階") = False

                ' The floor digit is the second character of the room code, so a code whose second
                ' character is 3 in building 1 sets 別館3階. Non-numeric values and values outside 1
                ' to 9 set no flag.
                If Not ado.GetString("FK_部屋コード").Equals("") Then
                    Dim fk_Floor As Integer = fc.ToInt(Mid(ado.GetString("FK_部屋コード"), 2, 1), False)
                    If (fk_Floor >= 1) AndAlso (fk_Floor <= 9) Then
                        If ado.GetInt("棟コード").Equals(1) Then
                            dr("別館" & Mid(ado.GetString("FK_部屋コード"), 2, 1) & "階") = True
                        Else
                            dr("本館" & Mid(ado.GetString("FK_部屋コード"), 2, 1) & "階") = True
                        End If
                    End If
                End If

                tblRiyosha.Rows.Add(dr)
                ' Registered right after the row is added, so later reservations of the same user
                ' find it.
                dcRiyosha.Add(ado.GetString("FK_利用者"), dr)

                ' Each staff code is added once, and only while handling a user's first row; a row
                ' with no staff code adds nothing.
                If Not ado.GetString("職員コード").Equals("") Then
                    If Not listOfTantoshaCode.Contains(ado.GetString("職員コード")) Then

                        dr2 = tblTantosha.NewRow

                        dr2("職員コード") = ado.GetString("職員コード")
                        dr2("氏名") = riyosha.TantosyaSimei
                        ' The kana is the staff kana surname and given name joined by one space,
                        ' and it is the sort key of the staff combo.
                        dr2("カナ名") = ado.GetString("職員名称_姓F") & Space(1) & ado.GetString("職員名称_名F")

                        tblTantosha.Rows.Add(dr2)

                        listOfTantoshaCode.Add(ado.GetString("職員コード"))

                    End If
                End If

            Else

                ' For a user with several reservations, 入所 and 短期 take the usage type of the last
                ' row read. Floor flags only ever turn True, so the user matches every floor
                ' reserved within the range.
                dcRiyosha.Item(ado.GetString("FK_利用者"))("入所") = CBool(IIf(ado.GetString("利用形態").Equals("ショート用"), False, True))  '入所チェック
                dcRiyosha.Item(ado.GetString("FK_利用者"))("短期") = CBool(IIf(ado.GetString("利用形態").Equals("ショート用"), True, False))  '短期チェック

                If Not ado.GetString("FK_部屋コード").Equals("") Then
                    Dim fk_Floor As Integer = fc.ToInt(Mid(ado.GetString("FK_部屋コード"), 2, 1), False)
                    If (fk_Floor >= 1) AndAlso (fk_Floor <= 9) Then
                        If ado.GetInt("棟コード").Equals(1) Then
                            dcRiyosha.Item(ado.GetString("FK_利用者"))("別館" & Mid(ado.GetString("FK_部屋コード"), 2, 1) & "階") = True
                        Else
                            dcRiyosha.Item(ado.GetString("FK_利用者"))("本館" & Mid(ado.GetString("FK_部屋コード"), 2, 1) & "階") = True
                        End If
                    End If
                End If

            End If

            ado.MoveNext()

        End While


        ' Snapshot taken after the loop, so the base filter always starts from every user with
        ' every tick cleared.
        tblRiyoshaORG = tblRiyosha.Copy

        ' The base filter runs with the old staff selection still in the combo. SetTantoshaList
        ' then rebuilds the combo and reruns the base filter itself if that staff member is no
        ' longer listed.
        SelectRiyoshaBaseData()

        SetTantoshaList(True)

        vwRiyosha = New DataView(tblRiyosha)

        SelectRiyoshaData()

        ' The grid is bound only after SelectRiyoshaData has run, so that call's colouring loop
        ' worked on the previous binding; callers that run SelectRiyoshaData again afterwards
        ' recolour the rows of this one.
        DgvRiyosha.DataSource = vwRiyosha

        '全員にチェックを入れる
        btnSelect.Text = "全員にチェックを入れる"

    End Sub


    '担当者を取得する
    Private Sub SetTantoshaList(Optional ByVal IsRestore As Boolean = True)

        Dim tantoshaName As String = ""
        Dim tantoshaKey As String = ""
        Dim tantoshaView As DataView

        ' The current staff member is remembered by both display text and key, so the same person
        ' can be picked again after the list is rebuilt.
        If CmbTantosha.SelectedIndex > 0 Then
            tantoshaName = CmbTantosha.Text
            tantoshaKey = CType(CmbTantosha.SelectedItem, FCLib.cComboData).内部キー.ToString
        End If

        CmbTantosha.Items.Clear()
        CmbTantosha.Items.Add(New FCLib.cComboData("(全員)", Nothing))
        If Not IsNothing(tblTantosha) OrElse tblTantosha.Rows.Count > 0 Then
            tantoshaView = New DataView(tblTantosha)
            ' Staff follow the “(全員)” entry at index 0 in kana order.
            tantoshaView.Sort = "カナ名"

            For Each drv As DataRowView In tantoshaView
                CmbTantosha.Items.Add(New FCLib.cComboData(年次報告集計資料共通.NJGetString(drv, "氏名"), 年次報告集計資料共通.NJGetString(drv, "職員コード")))
            Next

        End If
        ' Defaults to all staff before the restore below. Selecting in code does not raise
        ' SelectionChangeCommitted, so no filtering runs here.
        CmbTantosha.SelectedItem = CmbTantosha.Items(0)

        '担当者を元に戻す
        If IsRestore AndAlso Not tantoshaName.Equals("") Then
            Dim selFlg As Boolean = False
            For ii As Integer = 0 To CmbTantosha.Items.Count - 1
                If CmbTantosha.Items.Item(ii).ToString.Equals(tantoshaName) AndAlso Not IsNothing(CType(CmbTantosha.Items.Item(ii), FCLib.cComboData).内部キー) AndAlso CType(CmbTantosha.Items.Item(ii), FCLib.cComboData).内部キー.ToString.Equals(tantoshaKey) Then
                    CmbTantosha.SelectedItem = CmbTantosha.Items.Item(ii)
                    selFlg = True
                    Exit For
                End If
            Next

            ' The previous staff member is not in the new period, so the combo now shows “(全員)”
            ' and the base filter is rerun to match it.
            If Not selFlg Then
                Call SelectRiyoshaBaseData()
            End If
        End If


    End Sub


    '対象者データの抽出基本条件を設定する
    Private Sub SelectRiyoshaBaseData()

        ' Works on the unfiltered snapshot, so a filter can widen as well as narrow. The table it
        ' produces replaces tblRiyosha, and with it every tick.
        Dim baseView As DataView = New DataView(tblRiyoshaORG)
        Dim filter As String = ""
        Dim tantoshaKey As String = ""

        baseView.Sort = "カナ名"

        '無効利用者を含めるか否か
        If ChkMukoPrint.Checked = False Then
            ' The Boolean column compared with 1 keeps only valid users unless invalid ones are
            ' requested.
            filter = "有効 = 1"
        End If

        '担当者
        If CmbTantosha.SelectedIndex > 0 Then
            tantoshaKey = CType(CmbTantosha.SelectedItem, FCLib.cComboData).内部キー.ToString
            If Not filter.Equals("") Then
                filter += " AND "
            End If
            ' Single quotes in the key are doubled so the filter literal stays closed.
            filter += "担当者コード = '" & tantoshaKey.Replace("'", "''") & "'"
        End If

        If Not filter.Equals("") Then
            baseView.RowFilter = filter
        End If

        ' ToTable copies the filtered, kana-sorted rows into a new table, so tblRiyosha no longer
        ' shares rows with tblRiyoshaORG or with dcRiyosha.
        tblRiyosha = baseView.ToTable

        vwRiyosha = New DataView(tblRiyosha)
        DgvRiyosha.DataSource = vwRiyosha
        ' The copied rows carry combined addresses built with the ChkTodofuken state at query
        ' time, so they are rebuilt for the current state.
        Call SetTodofuken()

        '全員にチェックを入れる
        btnSelect.Text = "全員にチェックを入れる"

    End Sub


    '対象者データの条件指定を行う
    Private Sub SelectRiyoshaData()

        ' Builds one RowFilter for the grid's view from floor, stay type, reading row and kana
        ' prefix joined with AND. It only hides rows, so ticks on hidden rows remain in the table.
        Dim condition As String = ""

        'フロアの指定
        If Uctrl条件設定.cmbフロア.SelectedIndex > 0 Then
            If Not condition.Equals("") Then
                condition += " AND "
            End If
            ' Example: “本館 2階” becomes “本館2階 = 1”, testing the flag column set in GetData.
            condition = condition & Uctrl条件設定.cmbフロア.SelectedItem.ToString.Replace("館 ", "館") & " = 1"
        End If

        '入所区分の指定
        If Uctrl条件設定.Condition入所区分.Equals(en.入所区分.入所) Then
            If Not condition.Equals("") Then
                condition += " AND "
            End If
            condition += "入所 = 1"
        ElseIf Uctrl条件設定.Condition入所区分.Equals(en.入所区分.ショート) Then
            If Not condition.Equals("") Then
                condition += " AND "
            End If
            condition += "短期 = 1"
        End If

        'よみを選択
        If Uctrl条件設定.MySelectYomi1._よみIndex > 0 Then

            Dim wordOfStartBefore As String = ""
            Dim wordOfEndBefore As String = ""

            Select Case Uctrl条件設定.MySelectYomi1._よみIndex
                Case 1
                    wordOfStartBefore = "ｱ"
                    wordOfEndBefore = "ｵ"
                Case 2
                    wordOfStartBefore = "ｶ"
                    wordOfEndBefore = "ｺ"
                Case 3
                    wordOfStartBefore = "ｻ"
                    wordOfEndBefore = "ｿ"
                Case 4
                    wordOfStartBefore = "ﾀ"
                    wordOfEndBefore = "ﾄ"
                Case 5
                    wordOfStartBefore = "ﾅ"
                    wordOfEndBefore = "ﾉ"
                Case 6
                    wordOfStartBefore = "ﾊ"
                    wordOfEndBefore = "ﾎ"
                Case 7
                    wordOfStartBefore = "ﾏ"
                    wordOfEndBefore = "ﾓ"
                Case 8
                    wordOfStartBefore = "ﾔ"
                    wordOfEndBefore = "ﾖ"
                Case 9
                    wordOfStartBefore = "ﾗ"
                    wordOfEndBefore = "ﾛ"
                Case 10
                    wordOfStartBefore = "ﾜ"
                    wordOfEndBefore = "ﾝ"
            End Select

            If Not wordOfStartBefore.Equals("") AndAlso Not wordOfEndBefore.Equals("") Then
                If Not condition.Equals("") Then
                    condition += " AND "
                End If
                ' Compares the first character of カナ名 with the first and last kana of the row, so
                ' index 2 keeps names starting ｶ to ｺ. A half-width voiced name such as ｶﾞ still
                ' starts with ｶ and falls in the same row.
                condition += String.Format("(SUBSTRING(カナ名, 1, 1) >= '{0}' AND SUBSTRING(カナ名, 1, 1) <= '{1}')", wordOfStartBefore, wordOfEndBefore)
            End If

        End If

        'ふりがなのキーワードが入力されている場合
        If Not Uctrl条件設定.Condition利用者名ｶﾅ.Equals("") Then
            If Not condition.Equals("") Then
                condition += " AND "
            End If
            ' Prefix match: the typed kana is escaped and then followed by the % wildcard.
            condition += "カナ名" & " LIKE '" & EscapeFilterLikeValue(Uctrl条件設定.Condition利用者名ｶﾅ) & "%'"
        End If

        '条件がある場合
        If Not IsNothing(vwRiyosha) Then

            '条件をDataViewにセットしてデータを取得
            vwRiyosha.RowFilter = condition
            ' RowFilter was set just above even for an empty condition, which removes any earlier
            ' filter; rows stay in kana order.
            vwRiyosha.Sort = "カナ名"
        End If

        ' Pending changes such as ticks are accepted before the rows are recoloured.
        tblRiyosha.AcceptChanges()

        '対象者データの背景色を変える
        For ii As Integer = 0 To DgvRiyosha.RowCount - 1
            ' Ticked rows are shown grey with white text and unticked rows in the window colour;
            ' the tick is read from cell 0.
            If CType(DgvRiyosha.Rows(ii).Cells(0).Value, Boolean) Then
                DgvRiyosha.Rows(ii).DefaultCellStyle.BackColor = Color.Gray
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionBackColor = Color.Gray
                DgvRiyosha.Rows(ii).DefaultCellStyle.ForeColor = Color.White
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionForeColor = Color.White
            Else
                DgvRiyosha.Rows(ii).DefaultCellStyle.BackColor = SystemColors.Window
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionBackColor = SystemColors.Window
                DgvRiyosha.Rows(ii).DefaultCellStyle.ForeColor = Color.Black
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionForeColor = Color.Black
            End If
        Next

        DgvRiyosha.Refresh()

    End Sub


    'フィルタ式のLIKE用に文字列をエスケープする
    Private Function EscapeFilterLikeValue(ByVal value As String) As String

        ' In a DataView LIKE expression, * and % are wildcards and brackets enclose a literal, so
        ' each of these four characters is wrapped in brackets; a quote is doubled to stay inside
        ' the literal. Example: ﾀ%' becomes ﾀ[%]''.
        Dim sb As New System.Text.StringBuilder

        For Each ch As Char In value
            Select Case ch
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("["c).Append(ch).Append("]"c)
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next

        Return sb.ToString

    End Function


    '宛名を絞り込む
    Private Sub AtenaSelect()

        ' Tick, name and kana stay visible, plus the three columns of the chosen address target;
        ' every other grid column is hidden.
        Dim aryListOfColumnName As New List(Of String)

        aryListOfColumnName.Add(ClmSelect.Name)
        aryListOfColumnName.Add(ClmName.Name)
        aryListOfColumnName.Add(ClmKana.Name)

        If RbtnSeikyusaki.Checked Then
            aryListOfColumnName.Add(ClmAtena_Seikyusaki.Name)
            aryListOfColumnName.Add(ClmYubinBango_Seikyusaki.Name)
            aryListOfColumnName.Add(ClmJusho_Seikyusaki.Name)
        ElseIf RbtnRiyosha.Checked Then
            aryListOfColumnName.Add(ClmAtena_Riyosha.Name)
            aryListOfColumnName.Add(ClmYubinBango_Riyosha.Name)
            aryListOfColumnName.Add(ClmJusho_Riyosha.Name)
        ElseIf RbtnRenrakusaki1.Checked Then
            aryListOfColumnName.Add(ClmAtena_Renrakusaki1.Name)
            aryListOfColumnName.Add(ClmYubinBango_Renrakusaki1.Name)
            aryListOfColumnName.Add(ClmJusho_Renrakusaki1.Name)
        ElseIf RbtnRenrakusaki2.Checked Then
            aryListOfColumnName.Add(ClmAtena_Renrakusaki2.Name)
            aryListOfColumnName.Add(ClmYubinBango_Renrakusaki2.Name)
            aryListOfColumnName.Add(ClmJusho_Renrakusaki2.Name)
        ElseIf RbtnRenrakusaki3.Checked Then
            aryListOfColumnName.Add(ClmAtena_Renrakusaki3.Name)
            aryListOfColumnName.Add(ClmYubinBango_Renrakusaki3.Name)
            aryListOfColumnName.Add(ClmJusho_Renrakusaki3.Name)
        End If

        For Each column As DataGridViewColumn In DgvRiyosha.Columns

            ' Matches by grid column name, not by bound data name.
            If aryListOfColumnName.Contains(column.Name) Then
                column.Visible = True
            Else
                column.Visible = False
            End If

        Next

    End Sub


    '印刷開始位置
    Private Sub SetPrintPosition(ByVal startPosition As Integer)

        ' Labels from the start position onward are shaded dark and the earlier ones stay plain;
        ' start 4 leaves labels 1 to 3 plain and shades 4 to 12. startPosition must lie in 1 to
        ' 12.
        For ii As Integer = 0 To 11
            If ii >= startPosition - 1 Then
                lstStartPosition(ii).BackColor = SystemColors.ControlDark
                lstStartPosition(ii).ForeColor = Color.White

            Else
                lstStartPosition(ii).BackColor = SystemColors.Control
                lstStartPosition(ii).ForeColor = Color.Black
            End If
        Next

        ' Passed to the caller through GetResult under 印刷開始位置.
        printStartPosition = startPosition

    End Sub


    '件数カウント
    Private Sub SetKensu()

        Dim sentakuKensu As Integer = 0
        Dim misentakuKensu As Integer = 0
        Dim zenKensu As Integer = 0

        If Not IsNothing(tblRiyosha) Then
            ' Counts every row of tblRiyosha, including rows hidden by the view filter but not
            ' users removed by the base filter.
            zenKensu = tblRiyosha.Rows.Count

            For Each row As DataRow In tblRiyosha.Rows
                ' Every row is created with 選択 False, so the value is never null here.
                If CBool(row("選択")) Then
                    sentakuKensu = sentakuKensu + 1
                Else
                    misentakuKensu = misentakuKensu + 1
                End If
            Next

        End If

        LblKensu.Text = String.Format("選択済み{0}件 未選択{1}件 /全{2}件", sentakuKensu, misentakuKensu, zenKensu)

    End Sub


    '印刷データの作成
    Private Sub CreatePrintData()

        ' Seven columns per label: addressee, an optional user-name line, postcode and four
        ' address parts. The prefecture always goes to 住所1; leaving it out is up to whoever reads
        ' 都道府県省略 from GetResult.
        tblResult = New DataTable
        With tblResult.Columns
            .Add("宛名", GetType(String))
            .Add("利用者名", GetType(String))
            .Add("郵便番号", GetType(String))
            .Add("住所1", GetType(String))
            .Add("住所2", GetType(String))
            .Add("住所3", GetType(String))
            .Add("住所4", GetType(String))
        End With

        Dim row As DataRow
        ' Defaults are the billing columns; the radio buttons below switch to the user's own
        ' address or one of the three contacts.
        Dim atena As String = "宛名_請求先"
        Dim simei As String = "利用者名"
        Dim yubin As String = "郵便番号_請求先"
        Dim todo As String = "都道府県_請求先"
        Dim shiku As String = "市区町村_請求先"
        Dim juso1 As String = "住所1_請求先"
        Dim juso2 As String = "住所2_請求先"

        If RbtnRiyosha.Checked Then
            atena = "宛名_利用者"
            simei = ""
            yubin = "郵便番号_利用者"
            todo = "都道府県_利用者"
            shiku = "市区町村_利用者"
            juso1 = "住所1_利用者"
            juso2 = "住所2_利用者"
        ElseIf RbtnRenrakusaki1.Checked Then
            atena = "宛名_連絡先１"
            simei = "利用者名"
            yubin = "郵便番号_連絡先１"
            todo = "都道府県_連絡先１"
            shiku = "市区町村_連絡先１"
            juso1 = "住所1_連絡先１"
            juso2 = "住所2_連絡先１"
        ElseIf RbtnRenrakusaki2.Checked Then
            atena = "宛名_連絡先２"
            simei = "利用者名"
            yubin = "郵便番号_連絡先２"
            todo = "都道府県_連絡先２"
            shiku = "市区町村_連絡先２"
            juso1 = "住所1_連絡先２"
            juso2 = "住所2_連絡先２"
        ElseIf RbtnRenrakusaki3.Checked Then
            atena = "宛名_連絡先３"
            simei = "利用者名"
            yubin = "郵便番号_連絡先３"
            todo = "都道府県_連絡先３"
            shiku = "市区町村_連絡先３"
            juso1 = "住所1_連絡先３"
            juso2 = "住所2_連絡先３"
        End If

        Dim printView As DataView

        ' Takes every ticked row of tblRiyosha in kana order, whatever the grid's current floor,
        ' stay or kana filters hide.
        printView = New DataView(tblRiyosha)
        printView.RowFilter = "選択 = 1"
        printView.Sort = "カナ名"

        For Each drv As DataRowView In printView
            '宛名未設定は除外する
            If ChkJogai.Checked AndAlso drv(atena).ToString.Equals("") Then
                Continue For
            End If

            row = tblResult.NewRow

            If drv(atena).ToString.Equals("") Then
                row("宛名") = "" '「様」を付与しない
            Else
                ' Example: addressee X becomes “X 様”; an empty addressee stays empty.
                row("宛名") = drv(atena).ToString + " 様"
            End If

            ' The user-name line is blank when printing to the user's own address or when the
            ' addressee is the user's name.
            If RbtnRiyosha.Checked Then
                row("利用者名") = ""
            Else
                If drv("利用者名").Equals(drv(atena)) Then
                    row("利用者名") = ""
                Else
                    ' ChkAtena1 turns the line on; ChkAtena2 picks the short form “（name 様）” over
                    ' “（ご利用者：name 様）”.
                    If ChkAtena1.Checked Then
                        If ChkAtena2.Checked Then
                            row("利用者名") = "（" + drv(simei).ToString + " 様）"
                        Else
                            row("利用者名") = "（ご利用者：" + drv(simei).ToString + " 様）"
                        End If
                    Else
                        row("利用者名") = ""
                    End If
                End If
            End If

            row("郵便番号") = drv(yubin)
            row("住所1") = drv(todo)
            row("住所2") = drv(shiku)
            row("住所3") = drv(juso1)
            row("住所4") = drv(juso2)

            tblResult.Rows.Add(row)

        Next

        tblResult.AcceptChanges()

    End Sub


    '印刷データの取得
    Public Function GetResult() As Hashtable

        ' Meant to be read after the dialog returns OK, when tblResult holds at least one row;
        ' before CreatePrintData has run, 印刷データ is Nothing.
        Dim ht As New Hashtable

        ht.Add("印刷データ", tblResult)
        ht.Add("都道府県省略", ChkTodofuken.Checked)
        ht.Add("明朝体", ChkShotai.Checked)
        ht.Add("印刷開始位置", printStartPosition)

        Return ht

    End Function

    ''' <summary>
    ''' Runs inside SetControlProperty before GetData, so the prefecture option is already set when
    ''' addresses are first combined; isLoad keeps the ChkMukoPrint handler from filtering while it
    ''' runs.
    ''' </summary>
    Private Sub GetIni()

        '調査資料出力初期設定
        '・宛名ラベル印刷／印刷オプション：無効の利用者も出力する
        '・宛名ラベル印刷／印刷オプション：宛名未設定は除外する
        '・宛名ラベル印刷／印刷オプション：都道府県を省略する
        '・宛名ラベル印刷／印刷オプション：ご利用者名を印刷する
        '・宛名ラベル印刷／印刷オプション：ご利用者名は不要
        '・宛名ラベル印刷／印刷オプション：明朝系書体で印刷する

        ChkMukoPrint.Checked = PropIni_.印刷オプション_宛名ラベル_無効の利用者も出力する
        ChkJogai.Checked = PropIni_.印刷オプション_宛名ラベル_宛名未設定は除外する
        ChkTodofuken.Checked = PropIni_.印刷オプション_宛名ラベル_都道府県を省略する
        ChkAtena1.Checked = PropIni_.印刷オプション_宛名ラベル_ご利用者名を印刷する
        ChkAtena2.Checked = PropIni_.印刷オプション_宛名ラベル_ご利用者名は不要
        ChkShotai.Checked = PropIni_.印刷オプション_宛名ラベル_明朝系書体で印刷する


        '宛名を指定する
        Select Case PropIni_.印刷オプション_宛名ラベル_宛名を指定する
            Case "2"
                RbtnRiyosha.Checked = True
            Case "3"
                RbtnRenrakusaki1.Checked = True
            Case "4"
                RbtnRenrakusaki2.Checked = True
            Case "5"
                RbtnRenrakusaki3.Checked = True
            Case Else
                ' Any stored value other than 2 to 5 selects the billing address.
                RbtnSeikyusaki.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' Called only after the print data has at least one row, so a cancelled or empty run keeps the
    ''' previous settings.
    ''' </summary>
    Private Sub SetIni()

        '調査資料出力初期設定
        '・宛名ラベル印刷／印刷オプション：無効の利用者も出力する
        '・宛名ラベル印刷／印刷オプション：宛名未設定は除外する
        '・宛名ラベル印刷／印刷オプション：都道府県を省略する
        '・宛名ラベル印刷／印刷オプション：ご利用者名を印刷する
        '・宛名ラベル印刷／印刷オプション：ご利用者名は不要
        '・宛名ラベル印刷／印刷オプション：明朝系書体で印刷する

        PropIni_.印刷オプション_宛名ラベル_無効の利用者も出力する = ChkMukoPrint.Checked
        PropIni_.印刷オプション_宛名ラベル_宛名未設定は除外する = ChkJogai.Checked
        PropIni_.印刷オプション_宛名ラベル_都道府県を省略する = ChkTodofuken.Checked
        PropIni_.印刷オプション_宛名ラベル_ご利用者名を印刷する = ChkAtena1.Checked
        PropIni_.印刷オプション_宛名ラベル_ご利用者名は不要 = ChkAtena2.Checked
        PropIni_.印刷オプション_宛名ラベル_明朝系書体で印刷する = ChkShotai.Checked


        '宛名を指定する
        If RbtnRiyosha.Checked Then
            PropIni_.印刷オプション_宛名ラベル_宛名を指定する = "2"
        ElseIf RbtnRenrakusaki1.Checked Then
            PropIni_.印刷オプション_宛名ラベル_宛名を指定する = "3"
        ElseIf RbtnRenrakusaki2.Checked Then
            PropIni_.印刷オプション_宛名ラベル_宛名を指定する = "4"
        ElseIf RbtnRenrakusaki3.Checked Then
            PropIni_.印刷オプション_宛名ラベル_宛名を指定する = "5"
        Else
            ' 1 stands for the billing address, which is also GetIni's fallback.
            PropIni_.印刷オプション_宛名ラベル_宛名を指定する = "1"
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the five combined addresses from their stored parts using the current ChkTodofuken
    ''' state. Nothing happens before the first GetData, while tblRiyosha is still Nothing.
    ''' </summary>
    Private Sub SetTodofuken()

        If IsNothing(tblRiyosha) Then
            Return
        End If

        For Each dr As DataRow In tblRiyosha.Rows

            dr("印刷住所_請求先") = IIf(ChkTodofuken.Checked, "", dr("都道府県_請求先")).ToString + dr("市区町村_請求先").ToString + dr("住所1_請求先").ToString + dr("住所2_請求先").ToString
            dr("印刷住所_利用者") = IIf(ChkTodofuken.Checked, "", dr("都道府県_利用者")).ToString + dr("市区町村_利用者").ToString + dr("住所1_利用者").ToString + dr("住所2_利用者").ToString
            dr("印刷住所_連絡先１") = IIf(ChkTodofuken.Checked, "", dr("都道府県_連絡先１")).ToString + dr("市区町村_連絡先１").ToString + dr("住所1_連絡先１").ToString + dr("住所2_連絡先１").ToString
            dr("印刷住所_連絡先２") = IIf(ChkTodofuken.Checked, "", dr("都道府県_連絡先２")).ToString + dr("市区町村_連絡先２").ToString + dr("住所1_連絡先２").ToString + dr("住所2_連絡先２").ToString
            dr("印刷住所_連絡先３") = IIf(ChkTodofuken.Checked, "", dr("都道府県_連絡先３")).ToString + dr("市区町村_連絡先３").ToString + dr("住所1_連絡先３").ToString + dr("住所2_連絡先３").ToString

        Next

        ' Accepting and refreshing makes the grid show the rebuilt addresses.
        tblRiyosha.AcceptChanges()

        DgvRiyosha.Refresh()

    End Sub


    'フォームロード
    Private Sub d宛名ラベル印刷_Load(sender As Object, e As EventArgs) Handles Me.Load

        '初期表示処理
        Call SetControlProperty()

        'データを取得
        Call GetData()

        '宛名を絞り込む
        Call AtenaSelect()

        ' Counts the rows GetData just produced; at this point all are unticked.
        SetKensu()

        ' From here on, ChkMukoPrint changes refilter the list.
        isLoad = False

    End Sub


    'フロア
    Private Sub SelectFloor(ByVal sender As Object, ByVal e As EventArgs)
        Call SelectRiyoshaData()
    End Sub


    '入所区分
    Private Sub SelectNyushoKubun(ByVal sender As Object, ByVal e As EventArgs)
        Call SelectRiyoshaData()
    End Sub


    '氏名(ﾌﾘｶﾞﾅ)
    Private Sub SelectName(ByVal sender As Object, ByVal e As EventArgs)
        Call SelectRiyoshaData()
    End Sub


    'よみ
    Private Sub SelectYomi(ByVal yomi As Integer)
        ' The yomi argument is not used; SelectRiyoshaData reads _よみIndex from the control.
        Call SelectRiyoshaData()
    End Sub


    '年月指定
    Private Sub CmbKijunNengetsu_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbKijunNengetsu.SelectionChangeCommitted

        ' GetData reloads the table and resets ticks, SetKensu counts the new rows, and
        ' SelectRiyoshaData reapplies the view filters and colours the rows of the newly bound
        ' grid.
        Call GetData()
        Call SetKensu()
        Call SelectRiyoshaData()

    End Sub


    '期間指定／基準日
    Private Sub CmbKijunbi_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbKijunbi.SelectionChangeCommitted

        Call GetData()
        Call SetKensu()
        Call SelectRiyoshaData()

    End Sub


    '期間指定／期間
    Private Sub CmbKikan_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbKikan.SelectionChangeCommitted

        Call GetData()
        Call SetKensu()
        Call SelectRiyoshaData()

    End Sub


    '担当者を絞り込む
    Private Sub CmbTantosha_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTantosha.SelectionChangeCommitted

        ' Only the base filter is reapplied, with no query, and every tick is cleared because
        ' tblRiyosha is rebuilt from the unticked snapshot.
        SelectRiyoshaBaseData()
        SetKensu()
        SelectRiyoshaData()

    End Sub

    '無効の利用者も出力する
    Private Sub ChkMukoPrint_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMukoPrint.CheckedChanged

        ' GetIni sets this box during load, before any data exists; the flag skips filtering then.
        If isLoad Then
            Return
        End If

        SelectRiyoshaBaseData()
        SetKensu()
        SelectRiyoshaData()

    End Sub


    '宛名指定
    Private Sub RbtnSeikyusaki_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnSeikyusaki.CheckedChanged

        ' Radio buttons raise CheckedChanged when turning off too, so only the one turning on
        ' updates the columns.
        If RbtnSeikyusaki.Checked Then Call AtenaSelect()

    End Sub
    Private Sub RbtnRiyosha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnRiyosha.CheckedChanged

        If RbtnRiyosha.Checked Then Call AtenaSelect()

    End Sub
    Private Sub RbtnRenrakusaki1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnRenrakusaki1.CheckedChanged

        If RbtnRenrakusaki1.Checked Then Call AtenaSelect()

    End Sub
    Private Sub RbtnRenrakusaki2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnRenrakusaki2.CheckedChanged

        If RbtnRenrakusaki2.Checked Then Call AtenaSelect()

    End Sub
    Private Sub RbtnRenrakusaki3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnRenrakusaki3.CheckedChanged

        If RbtnRenrakusaki3.Checked Then Call AtenaSelect()

    End Sub

    '対象利用者──────────────────────────────────────────────────────

    'マウスクリックした場合、該当行をセレクトフラグをON/OFFする。
    Private Sub DgvRiyosha_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvRiyosha.CellMouseClick

        ' Header clicks (row −1) and clicks on the tick column itself (column 0) are ignored; the
        ' tick column changes through the grid's own checkbox editing, committed in the
        ' dirty-state handler.
        If e.RowIndex < 0 Then Return
        If e.ColumnIndex < 1 Then Return

        ' Clicking any other cell of the row flips the tick. Setting the value raises
        ' CellValueChanged, which updates the counts, and CommitEdit pushes the value to the bound
        ' row.
        DgvRiyosha.Rows(e.RowIndex).Cells(0).Value = Not CType(DgvRiyosha.Rows(e.RowIndex).Cells(0).Value, Boolean)

        DgvRiyosha.CommitEdit(DataGridViewDataErrorContexts.Commit)

    End Sub


    'セルにMouseEnterした場合、該当行をHighLightする。
    Private Sub DgvRiyosha_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRiyosha.CellMouseEnter

        If e.RowIndex < 0 Then Return
        If e.ColumnIndex < 0 Then Return

        ' Hover colour; CellMouseLeave puts back the colour that matches the tick.
        DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGray
        DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.SelectionBackColor = Color.LightGray
        DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
        DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.SelectionForeColor = Color.Black

    End Sub


    'セルにMouseLeaveした場合、該当行のHighLightを戻す。
    Private Sub DgvRiyosha_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRiyosha.CellMouseLeave

        If e.RowIndex < 0 Then Return
        If e.ColumnIndex < 0 Then Return

        ' Same tick-based colours as the loops in SelectRiyoshaData and btnSelect_Click, so a row
        ' looks the same after hovering as after a refilter.
        If CType(DgvRiyosha.Rows(e.RowIndex).Cells(0).Value, Boolean) Then
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Gray
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.SelectionBackColor = Color.Gray
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.SelectionForeColor = Color.White
        Else
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.BackColor = SystemColors.Window
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.SelectionBackColor = SystemColors.Window
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
            DgvRiyosha.Rows(e.RowIndex).DefaultCellStyle.SelectionForeColor = Color.Black
        End If
    End Sub


    'チェック変更時のイベント処理
    Private Sub DgvRiyosha_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgvRiyosha.CellValueChanged
        ' The counts are refreshed whenever a tick is committed.
        Call SetKensu()
    End Sub


    'チェックボックス状態変更時イベントを発生させるようにする
    Private Sub DgvRiyosha_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DgvRiyosha.CurrentCellDirtyStateChanged
        ' A checkbox change otherwise stays pending until the cell loses focus; committing at once
        ' raises CellValueChanged right away.
        DgvRiyosha.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub


    '全員にチェックを入れる／はずす
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click

        Dim drv As DataRowView

        ' The button text holds the toggle state. It is reset to “全員にチェックを入れる” whenever GetData or
        ' the base filter rebuilds the table.
        If btnSelect.Text.Equals("全員のチェックをはずす") Then
            '全員のチェックをはずす
            If Not IsNothing(vwRiyosha) Then
                ' Only rows passing the current view filter change; hidden rows keep their ticks.
                For Each drv In vwRiyosha
                    drv("選択") = False
                Next
            End If

            btnSelect.Text = "全員にチェックを入れる"

        Else
            '全員にチェックを入れる
            If Not IsNothing(vwRiyosha) Then
                For Each drv In vwRiyosha
                    drv("選択") = True
                Next
            End If

            btnSelect.Text = "全員のチェックをはずす"

        End If

        ' Accepts the new ticks before the rows are recoloured and counted.
        tblRiyosha.AcceptChanges()

        '対象者データの背景色を変える
        For ii As Integer = 0 To DgvRiyosha.RowCount - 1
            If CType(DgvRiyosha.Rows(ii).Cells(0).Value, Boolean) Then
                DgvRiyosha.Rows(ii).DefaultCellStyle.BackColor = Color.Gray
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionBackColor = Color.Gray
                DgvRiyosha.Rows(ii).DefaultCellStyle.ForeColor = Color.White
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionForeColor = Color.White
            Else
                DgvRiyosha.Rows(ii).DefaultCellStyle.BackColor = SystemColors.Window
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionBackColor = SystemColors.Window
                DgvRiyosha.Rows(ii).DefaultCellStyle.ForeColor = Color.Black
                DgvRiyosha.Rows(ii).DefaultCellStyle.SelectionForeColor = Color.Black
            End If
        Next

        DgvRiyosha.Refresh()

        SetKensu()

    End Sub


    '宛名＋ご利用者名の印刷設定
    Private Sub ChkAtena1_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAtena1.CheckedChanged

        ' The short-form option only matters while the user-name line is printed, so it is
        ' disabled and cleared otherwise.
        ChkAtena2.Enabled = ChkAtena1.Checked

        If Not ChkAtena1.Checked Then
            ChkAtena2.Checked = False
        End If

    End Sub


    '印刷開始位置
    Private Sub LblPrint1_Click(sender As Object, e As EventArgs) Handles LblPrint1.Click
        ' Each label click passes its own 1-based slot.
        Call SetPrintPosition(1)
    End Sub
    Private Sub LblPrint2_Click(sender As Object, e As EventArgs) Handles LblPrint2.Click
        Call SetPrintPosition(2)
    End Sub
    Private Sub LblPrint3_Click(sender As Object, e As EventArgs) Handles LblPrint3.Click
        Call SetPrintPosition(3)
    End Sub
    Private Sub LblPrint4_Click(sender As Object, e As EventArgs) Handles LblPrint4.Click
        Call SetPrintPosition(4)
    End Sub
    Private Sub LblPrint5_Click(sender As Object, e As EventArgs) Handles LblPrint5.Click
        Call SetPrintPosition(5)
    End Sub
    Private Sub LblPrint6_Click(sender As Object, e As EventArgs) Handles LblPrint6.Click
        Call SetPrintPosition(6)
    End Sub
    Private Sub LblPrint7_Click(sender As Object, e As EventArgs) Handles LblPrint7.Click
        Call SetPrintPosition(7)
    End Sub
    Private Sub LblPrint8_Click(sender As Object, e As EventArgs) Handles LblPrint8.Click
        Call SetPrintPosition(8)
    End Sub
    Private Sub LblPrint9_Click(sender As Object, e As EventArgs) Handles LblPrint9.Click
        Call SetPrintPosition(9)
    End Sub
    Private Sub LblPrint10_Click(sender As Object, e As EventArgs) Handles LblPrint10.Click
        Call SetPrintPosition(10)
    End Sub
    Private Sub LblPrint11_Click(sender As Object, e As EventArgs) Handles LblPrint11.Click
        Call SetPrintPosition(11)
    End Sub
    Private Sub LblPrint12_Click(sender As Object, e As EventArgs) Handles LblPrint12.Click
        Call SetPrintPosition(12)
    End Sub

    '印刷プレビュー
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        ' Mono: the grid leaves the ticked row's edit open when this button takes the focus, so the print view missed the tick.
        BindingContext(DgvRiyosha.DataSource).EndCurrentEdit()
        Call CreatePrintData()

        ' An empty result, either from no ticked rows or from every ticked row being excluded for
        ' an empty addressee, keeps the dialog open without saving the options.
        If tblResult.Rows.Count.Equals(0) Then
            MessageBox.Show("印刷対象利用者が選択されていません。")
            Return
        End If

        Call SetIni()

        ' The caller reads GetResult after this OK result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    'キャンセルボタン
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    '都道府県を省略する
    Private Sub ChkTodofuken_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodofuken.CheckedChanged

        ' Rebuilds the combined address columns shown in the grid; during load it does nothing
        ' because tblRiyosha is still Nothing.
        Call SetTodofuken()

    End Sub

    '年月指定
    Private Sub RbtnNengetsu_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnNengetsu.CheckedChanged

        ' Raised when this button turns off too; only the button turning on acts.
        If Not RbtnNengetsu.Checked Then
            Return
        End If

        CmbKijunNengetsu.Enabled = True
        CmbKijunbi.Enabled = False
        CmbKikan.Enabled = False

        ' The period combos go back to “not specified”; setting SelectedIndex in code does not
        ' raise SelectionChangeCommitted, so only the GetData call below reloads.
        If CmbKijunbi.Items.Count > 0 Then
            CmbKijunbi.SelectedIndex = 0
        End If

        If CmbKikan.Items.Count > 0 Then
            CmbKikan.SelectedIndex = 0
        End If

        ' Uses the month combo's current choice; while it stays at index 0 the list is empty.
        Call GetData()
        Call SetKensu()

    End Sub

    '期間指定
    Private Sub RbtnKikan_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnKikan.CheckedChanged

        If Not RbtnKikan.Checked Then
            Return
        End If

        CmbKijunNengetsu.Enabled = False
        CmbKijunbi.Enabled = True
        CmbKikan.Enabled = True

        ' The month is cleared, so GetData below shows an empty list unless both the base month
        ' and the length are already chosen.
        If CmbKijunNengetsu.Items.Count > 0 Then
            CmbKijunNengetsu.SelectedIndex = 0
        End If

        Call GetData()
        Call SetKensu()

    End Sub

End Class
