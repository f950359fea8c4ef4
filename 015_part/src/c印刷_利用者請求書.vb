' Turns the billing results into print pages for each user's invoice and receipt, and decides
' which billing jobs belong on a user invoice. Exec利用者請求書印刷_印刷処理 walks 請求計算結果_利用者リスト and finds
' each user's bill data. It can merge the preventive and long-term care total rows, then sizes the
' pages. For each enabled form it appends one cell list per page to m印刷処理.PrintDataListOfList,
' using the Header/Detail/Footer helpers. After all users it collects total-mismatch errors into
' one message box. f_is請求書に含める filters jobs by service type, screen selection and in-month
' insurer-change halves, and s_TMS_… rewrites insurance data in place during a TMS upload
' calculation.
Partial Public Class c印刷_利用者請求書


    ''' <summary>
    ''' 利用者請求書印刷時、請求書、領収書の印字データ作成の処理(請求書分の処理)
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Exec利用者請求書印刷_印刷処理()
        ' Reset first and set True only as the last statement, so an exception anywhere while
        ' building pages leaves it False for the caller.
        Is処理完了 = False

        ' Read once for the whole run: holding Shift sends every user to the generic layout,
        ' skipping both the facility row sizing and the facility Header/Detail/Footer path.
        Dim Is_SHIFTキー押し下げ As Boolean = My.Computer.Keyboard.ShiftKeyDown

        ' Replaces the output from any earlier run; each inner list added below is exactly one
        ' printed page.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim lcエラーメッセージ合計欄_メッセージ As String
        Dim lcエラーメッセージ合計欄_行数 As Integer
        ' Only the first 10 users with a mismatch are written into the final message; the rest are
        ' only counted and summarised.
        Dim lcエラーメッセージ_最大行数 As Integer = 10

        '■エラーチェック用データ集計用リスト
        Dim エラーチェック用請求データ合計_全利用者分_リスト As New List(Of cデータ_請求_利用者請求書)

        Dim srv印刷_請求書用_利用者請求情報 As cV4_請求_利用者情報
        Dim srv印刷_請求書用_請求明細 As cデータ_請求_利用者請求書
        For Each srv印刷_請求書用_利用者請求情報 In 請求計算結果_利用者リスト

            With srv印刷_請求書用_利用者請求情報
                ' Find matches this user against 請求書データ_リスト; if it returns Nothing the user gets
                ' no pages and is not included in the error check.
                srv印刷_請求書用_請求明細 =
                cデータ_請求_利用者請求書.Find(srv印刷_請求書用_利用者請求情報, 請求書データ_リスト)

                '■短期・予防退所者が合計欄に１合計欄＋１明細行で表示されるパターンを破棄
                Dim ls短期退所者_予防短期退所者_行表示をまとめる = Is_SHIFTキー押し下げ = False AndAlso FCLib.PropIni.IsDebugあさひ荘専用_利用者請求書 AndAlso (FCLib.fc.Is老健版 OrElse FCLib.fc.Is特養版)

                If srv印刷_請求書用_請求明細 IsNot Nothing Then

                    ' The 生活介護版 branch is empty, so that edition never merges total rows.
                    If FCLib.fc.Is生活介護版 Then

                    Else
                        Dim lc_明細行の介護保険合計行Idx As Integer
                        Dim lc_明細行の予防保険合計行Idx As Integer
                        ' -1 marks "not found"; the merge below runs only when both kinds of total
                        ' row are found.
                        lc_明細行の介護保険合計行Idx = -1 : lc_明細行の予防保険合計行Idx = -1

                        ' A row counts as a total when its kind is 明細_介護サービス and its name contains
                        ' "合計"; if the name also contains "予防" it is the preventive total,
                        ' otherwise the care total. When several rows match, the last index of
                        ' each kind is kept.
                        For ii As Integer = 0 To srv印刷_請求書用_請求明細.行ごとの請求データ_リスト.Count - 1
                            With srv印刷_請求書用_請求明細.行ごとの請求データ_リスト(ii)
                                If .見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso
                                    0 < InStr(.サービス名称, "合計") Then

                                    If 0 < InStr(.サービス名称, "予防") Then
                                        lc_明細行の予防保険合計行Idx = ii
                                    Else
                                        lc_明細行の介護保険合計行Idx = ii
                                    End If
                                End If
                            End With
                        Next

                        ' The preventive total's three amounts are added into the care total row,
                        ' e.g. care 1,000 + preventive 300 gives 1,300. That combined row then
                        ' replaces the preventive row and the care row is removed, so a single
                        ' total remains at the preventive row's position.
                        If 0 <= lc_明細行の予防保険合計行Idx AndAlso 0 <= lc_明細行の介護保険合計行Idx Then
                            With srv印刷_請求書用_請求明細.行ごとの請求データ_リスト(lc_明細行の介護保険合計行Idx)
                                .あさひ荘請求書専用_保険分公費調整後の利用者負担額 +=
                                    srv印刷_請求書用_請求明細.行ごとの請求データ_リスト(lc_明細行の予防保険合計行Idx).あさひ荘請求書専用_保険分公費調整後の利用者負担額
                                .利用者負担額 += srv印刷_請求書用_請求明細.行ごとの請求データ_リスト(lc_明細行の予防保険合計行Idx).利用者負担額
                                .利用者負担額_保険対象分 += srv印刷_請求書用_請求明細.行ごとの請求データ_リスト(lc_明細行の予防保険合計行Idx).利用者負担額_保険対象分
                            End With

                            ' The assignment must come before RemoveAt. With care at 2 and
                            ' preventive at 5, the slot at 5 receives the combined row, and
                            ' removing 2 then shifts it to 4. Removing first would shift index 5
                            ' and write into the wrong slot.
                            srv印刷_請求書用_請求明細.行ごとの請求データ_リスト(lc_明細行の予防保険合計行Idx) = srv印刷_請求書用_請求明細.行ごとの請求データ_リスト(lc_明細行の介護保険合計行Idx)
                            srv印刷_請求書用_請求明細.行ごとの請求データ_リスト.RemoveAt(lc_明細行の介護保険合計行Idx)
                        End If
                    End If

                    エラーチェック用請求データ合計_全利用者分_リスト.Add(srv印刷_請求書用_請求明細)

                    ' Default row count for the generic layout, taken after the merge above; the
                    ' facility editions replace it below.
                    Dim li_明細行数 As Integer = srv印刷_請求書用_請求明細.行ごとの請求データ_リスト.Count
                    ' Handed to the detail printer of the facility layout; lowered to 10 when a
                    ' single page holds 17 to 20 facility rows.
                    Dim lif請求明細行数for認証番号欄_キャンセル項目機能用_1 As Integer = 12

                    Dim lif_請求書印字用_請求明細行数for認証番号欄 As Integer = 66 'ダミー明細行の開始行位置

                    ' The generic layout pages every 25 rows; the facility editions override this
                    ' per user.
                    mページ内行数 = 25

                    If Not Is_SHIFTキー押し下げ Then

                        If FCLib.fc.Is老健版 OrElse FCLib.fc.Is特養版 OrElse
                            FCLib.fc.Is介護医療院版 Then

                            ' Facility editions page by the facility-format row list. Up to 20
                            ' rows use one page of 20. For 21 to 28 rows the page size is rows−1,
                            ' e.g. 24 rows give 23 per page and so 2 pages. For 29 or more rows
                            ' the page size is 28. Within one page, 15–16 rows move the dummy
                            ' start to 55 and 17–20 rows move it to 47.
                            li_明細行数 = srv印刷_請求書用_請求明細.施設専用フォーマット明細行リスト.Count

                            srv印刷_請求書用_請求明細.施設専用フォーマット_1ページ当たりの最大明細行数 = 20
                            If 21 <= li_明細行数 Then
                                If 29 <= li_明細行数 Then
                                    srv印刷_請求書用_請求明細.施設専用フォーマット_1ページ当たりの最大明細行数 = 28
                                Else
                                    srv印刷_請求書用_請求明細.施設専用フォーマット_1ページ当たりの最大明細行数 = li_明細行数 - 1
                                End If
                            Else
                                If 15 <= li_明細行数 Then
                                    lif_請求書印字用_請求明細行数for認証番号欄 = 55
                                    If 17 <= li_明細行数 Then
                                        lif_請求書印字用_請求明細行数for認証番号欄 = 47
                                        lif請求明細行数for認証番号欄_キャンセル項目機能用_1 -= 2
                                    End If
                                End If
                            End If

                            ' The field is per user and must be set before the page count is
                            ' computed; the page loop and the start-row arithmetic both read it.
                            mページ内行数 = srv印刷_請求書用_請求明細.施設専用フォーマット_1ページ当たりの最大明細行数

                        End If
                    End If

                    Dim li_明細行の介護保険合計行Idx As Integer
                    ' Saved once per user and written back before each form, so the invoice, its
                    ' copy, the receipt and its copy all start from the same index value.
                    li_明細行の介護保険合計行Idx = srv印刷_請求書用_請求明細.施設専用フォーマット明細行リスト中の介護保険合計行Idx

                    ' Parallel arrays: index i pairs the enable flag of a form with the title
                    ' passed to that form's header and footer.
                    Dim ls印刷対象() As Boolean = {Is印刷_請求書, Is印刷_請求書控, Is印刷_領収書, Is印刷_領収書控}
                    Dim ls帳票種類() As String = {"請求書", "請求書（控）", "領収書", "領収書（控）"}

                    For li帳票ループIdx As Integer = 0 To ls印刷対象.Length - 1

                        If ls印刷対象(li帳票ループIdx) Then

                            Debug検証用リスト = New List(Of Integer)
                            Debug検証用リスト.Add(0)

                            'NOTE:.Debug検証用_FCフォーマット明細行の利用者負担額_合計 が集計されたプロパティ...
                            srv印刷_請求書用_請求明細.施設専用フォーマット明細行リスト中の介護保険合計行Idx = li_明細行の介護保険合計行Idx

                            srv印刷_請求書用_請求明細.Debug検証用_FCフォーマット明細行の利用者負担額_合計 = 0

                            ' Ceiling division: pages = (rows + size − 1) / size, truncated. 24
                            ' rows at 23 per page give 46/23 = 2 pages, and 0 rows give 0 pages,
                            ' so that form prints nothing.
                            Dim iLoop_count As Integer = Fix((li_明細行数 + mページ内行数 - 1) / mページ内行数)

                            For iLoop_cntIdx As Integer = 0 To (iLoop_count - 1) Step 1

                                ' Font size and column offset restart at their initial values on
                                ' every page before being passed to the print helpers.
                                Dim li_Size_Font As Integer = 1700
                                Dim srv印刷_請求書領収書段組 As Integer = 0 '初期値0代入で処理中もこの変数使用

                                Dim lc印刷Cellリスト As New List(Of c印刷_Cell)
                                If Not Is_SHIFTキー押し下げ Then
                                    If FCLib.PropIni.IsDebugあさひ荘専用_利用者請求書 Then
                                        If FCLib.fc.Is老健版 OrElse FCLib.fc.Is特養版 _
                                            OrElse FCLib.fc.Is介護医療院版 Then

                                            If (False) Then
                                                print_CFモード_請求書または領収書_Header(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, srv印刷_請求書領収書段組, ls帳票種類(li帳票ループIdx))
                                                print_CFモード_請求書または領収書_Detail(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, iLoop_cntIdx * mページ内行数, srv印刷_請求書領収書段組)
                                                print_CFモード_請求書または領収書_Footer(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, srv印刷_請求書領収書段組, ls帳票種類(li帳票ループIdx))

                                            Else
                                                Dim lc請求書発行 As Boolean
                                                ' Only the last page is the issuing page. That flag
                                                ' goes to the header and detail printers, and only
                                                ' that page gets the footer.
                                                lc請求書発行 = (iLoop_cntIdx = iLoop_count - 1)

                                                Dim lc法人別の表示用行数の変更フラグ As Boolean
                                                lc法人別の表示用行数の変更フラグ = False

                                                ' For each edition the flag is False only when one
                                                ' of its two listed office entries is non-empty and
                                                ' its own office entry is also non-empty; in every
                                                ' other case it is True. 特養 uses "21"/"24" plus its
                                                ' own service type, 老健 uses "22"/"25" plus "52", and
                                                ' 介護医療院 uses "2A"/"2B" plus "55".
                                                If FCLib.fc.Is特養版 Then
                                                    If ("" <> dc利用者請求書_サービス事業所("21")) OrElse
                                                        ("" <> dc利用者請求書_サービス事業所("24")) Then
                                                        If ("" <> dc利用者請求書_サービス事業所(FCLib.fc.特養版_サービス種類.ToString)) Then
                                                            lc法人別の表示用行数の変更フラグ = False
                                                        Else
                                                            lc法人別の表示用行数の変更フラグ = True
                                                        End If
                                                    Else
                                                        lc法人別の表示用行数の変更フラグ = True
                                                    End If

                                                ElseIf FCLib.fc.Is老健版 Then
                                                    If ("" <> dc利用者請求書_サービス事業所("22")) OrElse
                                                        ("" <> dc利用者請求書_サービス事業所("25")) Then
                                                        If ("" <> dc利用者請求書_サービス事業所("52")) Then
                                                            lc法人別の表示用行数の変更フラグ = False
                                                        Else
                                                            lc法人別の表示用行数の変更フラグ = True
                                                        End If
                                                    Else
                                                        lc法人別の表示用行数の変更フラグ = True
                                                    End If

                                                ElseIf FCLib.fc.Is介護医療院版 Then
                                                    If ("" <> dc利用者請求書_サービス事業所("2A")) OrElse
                                                        ("" <> dc利用者請求書_サービス事業所("2B")) Then
                                                        If ("" <> dc利用者請求書_サービス事業所("55")) Then
                                                            lc法人別の表示用行数の変更フラグ = False
                                                        Else
                                                            lc法人別の表示用行数の変更フラグ = True
                                                        End If
                                                    Else
                                                        lc法人別の表示用行数の変更フラグ = True
                                                    End If

                                                End If

                                                print_特養老健用_請求書または領収書_Header(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, srv印刷_請求書領収書段組, ls帳票種類(li帳票ループIdx), lc請求書発行, lc法人別の表示用行数の変更フラグ)
                                                If 1 < iLoop_count Then
                                                    ' For multi-page output the row pitch is
                                                    ' recalculated as the space from the bottom edge of
                                                    ' mCell_項目 down to 2686, divided by the rows per
                                                    ' page. For example, if the cell ends at 686 and a
                                                    ' page holds 20 rows, (2686 − 686) / 20 = 100. The
                                                    ' value is read after the header call for this page.
                                                    lif_請求書印字用_請求明細行数for認証番号欄 = CInt(Fix((2686 - (mCell_項目.Top + mCell_項目.Height)) / srv印刷_請求書用_請求明細.施設専用フォーマット_1ページ当たりの最大明細行数))
                                                End If

                                                ' The first row of each page is page index × rows
                                                ' per page; with 23 rows per page, the second page
                                                ' starts at row 23.
                                                print_特養老健用_請求書または領収書_Detail(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, iLoop_cntIdx * mページ内行数, srv印刷_請求書領収書段組, lif請求明細行数for認証番号欄_キャンセル項目機能用_1, lif_請求書印字用_請求明細行数for認証番号欄, lc請求書発行)
                                                If lc請求書発行 Then
                                                    print_特養老健用_請求書または領収書_Footer(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, srv印刷_請求書領収書段組, ls帳票種類(li帳票ループIdx))
                                                End If

                                            End If
                                            ' Jumps past the generic printers; the label still
                                            ' adds this page's cells to the output, so facility
                                            ' pages are stored the same way.
                                            GoTo mなし過剰サービス利用者_明細行の表示方法なし_利用者印刷
                                        End If
                                    End If
                                End If

                                ' Generic layout: header and detail on every page, footer only on
                                ' the last page.
                                print_請求書または領収書_Header(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, srv印刷_請求書領収書段組, ls帳票種類(li帳票ループIdx))

                                print_請求書または領収書_Detail(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, iLoop_cntIdx * mページ内行数, srv印刷_請求書領収書段組)

                                If iLoop_cntIdx = iLoop_count - 1 Then
                                    print_請求書または領収書_Footer(lc印刷Cellリスト, srv印刷_請求書用_請求明細, li_Size_Font, srv印刷_請求書領収書段組, ls帳票種類(li帳票ループIdx))
                                End If
mなし過剰サービス利用者_明細行の表示方法なし_利用者印刷:

                                ' Pages are appended in the order user, then form, then page, and
                                ' the print step consumes them in that order.
                                m印刷処理.PrintDataListOfList.Add(lc印刷Cellリスト)
                            Next

                        End If
                    Next

                End If
            End With

        Next

        ' The scan covers every user whose bill data was found, so users skipped at Find never
        ' report errors.
        lcエラーメッセージ合計欄_メッセージ = "" : lcエラーメッセージ合計欄_行数 = 0
        Dim srvエラーメッセージ付請求書データ As cデータ_請求_利用者請求書
        For Each srvエラーメッセージ付請求書データ In エラーチェック用請求データ合計_全利用者分_リスト
            ' A non-empty error text means this user's detail amounts and total amount did not
            ' agree.
            If "" <> srvエラーメッセージ付請求書データ.エラー情報_請求金額_明細と合計の不一致 Then
                lcエラーメッセージ合計欄_行数 += 1
                If lcエラーメッセージ合計欄_行数 <= lcエラーメッセージ_最大行数 Then
                    ' Entries are separated by vbCr, and there is no leading separator before the
                    ' first one.
                    If "" <> lcエラーメッセージ合計欄_メッセージ Then lcエラーメッセージ合計欄_メッセージ &= vbCr
                    lcエラーメッセージ合計欄_メッセージ &= srvエラーメッセージ付請求書データ.エラー情報_請求金額_明細と合計の不一致
                End If
            End If
        Next
        If lcエラーメッセージ合計欄_メッセージ <> "" Then

            lcエラーメッセージ合計欄_メッセージ = "利用者請求書・領収書印刷でエラーが発見されました。" & vbCr & vbCr & lcエラーメッセージ合計欄_メッセージ
            If lcエラーメッセージ合計欄_行数 > lcエラーメッセージ_最大行数 Then
                ' Example: 13 users with errors list the first 10, then "...以下、3名".
                lcエラーメッセージ合計欄_メッセージ &= vbCr & vbCr & "  ...以下、" & (lcエラーメッセージ合計欄_行数 - lcエラーメッセージ_最大行数) & "名"
            End If

            ' The box is modal, so Is処理完了 becomes True only after the user dismisses it.
            MsgBox(lcエラーメッセージ合計欄_メッセージ, MsgBoxStyle.Exclamation)
        End If


        Is処理完了 = True

    End Sub


    ''' <summary>
    ''' ■対象に該当する事業所があるか否か
    ''' </summary>
    ''' <param name="iPK_Jigyosyo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function find事業所(ByRef i事業所List As Dictionary(Of String, String), iPK_Jigyosyo As String) As Boolean

        ' Only the dictionary values are compared, never the keys; empty values are skipped. It
        ' returns True at the first value equal to iPK_Jigyosyo, and False when nothing matches or
        ' the dictionary is empty.
        Dim ii As Integer
        For ii = 0 To i事業所List.Keys.Count - 1
            If "" <> i事業所List(i事業所List.Keys(ii)) Then

                If iPK_Jigyosyo = i事業所List(i事業所List.Keys(ii)) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Changes the passed user object in place and does so only while cTMS_請求計算.IsTMS_アップロード用の請求計算中
    ''' is set; outside that mode it does nothing.
    ''' </summary>
    Private Shared Sub s_TMS_アップロード_生保単独で公費なしを通常に調整(i請求_利用者情報 As cV4_請求_利用者情報)

        With i請求_利用者情報

            If cTMS_請求計算.IsTMS_アップロード用の請求計算中 Then
                '   R2.4 保護 公費なし の請求を通常の請求に合わせる
                '   対象利用者はH保険証で保険比率100％、生保単独で公費なしの請求をZ000とする。
                '   対象に該当したらP114(保険分割率)を90に置き換える

                If "H" = Mid(.保険証情報.被保険者番号, 1, 1) Then

                    ' Becomes True when any public aid entry has 制度 12 or 25; the loop stops at
                    ' the first such entry.
                    Dim 公費あり生保 As Boolean = False

                    For Each lcv4_公費 As c請求_公費情報 In .公費リスト

                        If 12 = FCLib.fc.ToInt(lcv4_公費.制度, False) OrElse 25 = FCLib.fc.ToInt(lcv4_公費.制度, False) Then
                            公費あり生保 = True
                            Exit For
                        End If
                    Next

                    If 公費あり生保 Then
                        '   生保が存在

                    Else
                        ' Without such an entry the first character H becomes X, e.g. "H12345"
                        ' becomes "X12345". Because the number no longer starts with H, a second
                        ' call on the same object leaves it unchanged.
                        .保険証情報.被保険者番号 = "X" & Mid(.保険証情報.被保険者番号, 2)
                        .保険証情報.制限給付率 = 90
                    End If

                End If


            End If


        End With

    End Sub


    ''' <summary>
    ''' 請求書に含めるデータの判定
    ''' </summary>
    ''' <param name="iXXサービスのサービス種類"></param>
    ''' <param name="is居住サービスなら日単位または随時"></param>
    ''' <param name="is画面の指定サービス_短期"></param>
    ''' <param name="is画面の指定サービス_入所"></param>
    ''' <param name="is画面の指定サービス_保険外"></param>
    ''' <param name="i請求書計算中のデータ"></param>
    ''' <param name="i請求Jobリスト"></param>
    ''' <returns></returns>
    Private Shared Function f_is請求書に含める(iXXサービスのサービス種類 As String,
        is居住サービスなら日単位または随時 As Boolean,
        is画面の指定サービス_短期 As Boolean,
        is画面の指定サービス_入所 As Boolean,
        is画面の指定サービス_保険外 As Boolean,
        i請求書計算中のデータ As cデータ_請求手順_利用者別,
        i請求Jobリスト() As cデータ_請求手順_利用者別) As Boolean


        ' Two stages: an in-month insurer-change check that can force False, then a table keyed by
        ' service type, the three screen selections and the job's schedule composition.
        Dim IS_請求書に含めない As Boolean = False


        Dim lc当該月内に現在のものとは異なる期間も計算された_短期のもの As cデータ_請求手順_利用者別 = Nothing
        Dim lc当該月内に現在のものとは異なる期間も計算された_入所のもの As cデータ_請求手順_利用者別 = Nothing
        ' The empty branch means that when residential service is daily or ad hoc, the
        ' insurer-change check is skipped completely.
        If is居住サービスなら日単位または随時 Then

        Else

            ' Only a job marked as the first half of an in-month insurer change is compared with
            ' the other jobs.
            If (i請求書計算中のデータ.Is月内保険者変更あり_前半) Then
                For Each srv_他のJOB As cデータ_請求手順_利用者別 In i請求Jobリスト
                    If srv_他のJOB.Equals(i請求書計算中のデータ) Then
                        Continue For
                    End If

                    ' A second-half job of the same user is recorded as the short-term counterpart
                    ' when its composition is 短期のみ, and as the residential counterpart otherwise;
                    ' if several match, the last one wins.
                    If (srv_他のJOB.FK_利用者 = i請求書計算中のデータ.FK_利用者 AndAlso
                            srv_他のJOB.Is月内保険者変更あり_後半) Then

                        If (srv_他のJOB._pJob内のスケジュールの構成_入所_ショート_保険外のみ = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ) Then
                            lc当該月内に現在のものとは異なる期間も計算された_短期のもの = srv_他のJOB

                        Else
                            lc当該月内に現在のものとは異なる期間も計算された_入所のもの = srv_他のJOB

                        End If

                        ' A counterpart with the same composition as this job excludes it
                        ' outright.
                        If srv_他のJOB._pJob内のスケジュールの構成_入所_ショート_保険外のみ = i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ Then
                            IS_請求書に含めない = True

                        Else
                        End If
                    End If
                Next

                If is居住サービスなら日単位または随時 Then

                Else
                    ' When no counterpart is found, only a debug assertion fires and this stage
                    ' does not exclude the job.
                    If lc当該月内に現在のものとは異なる期間も計算された_短期のもの Is Nothing AndAlso
                        lc当該月内に現在のものとは異なる期間も計算された_入所のもの Is Nothing Then

                        If FCLib.fc._IsDebug() Then FCLib.fc._Assert(False, "「前半」に対する「後半」Jobが存在しない！")
                    Else

                        ' Short-term types are excluded when a short-term counterpart exists, and
                        ' residential types when a residential counterpart exists; any other type
                        ' is excluded as soon as either counterpart exists.
                        If cV4_請求_基本.Is短期系サービス種類(iXXサービスのサービス種類) Then
                            If lc当該月内に現在のものとは異なる期間も計算された_短期のもの IsNot Nothing Then
                                IS_請求書に含めない = True
                            Else
                            End If

                        ElseIf cV4_請求_基本.Is入所系サービス種類(iXXサービスのサービス種類) Then
                            If lc当該月内に現在のものとは異なる期間も計算された_入所のもの IsNot Nothing Then
                                IS_請求書に含めない = True
                            Else
                            End If

                        Else
                            'NOTE: 通所系サービスは、反対側のJobがあっても、表示対象です。
                            IS_請求書に含めない = True
                        End If

                    End If
                End If

            End If

        End If


        If IS_請求書に含めない = True Then
            Return False
        End If

        '■請求書データの対象となるか否か

        Select Case iXXサービスのサービス種類

            ' Non-insured types: with 保険外 selected, the job is included at once if residential is
            ' daily or ad hoc, or if its read setting is なし. After that, these types are always
            ' excluded unless 保険外 is selected. When it is, compositions なし and 入所のみ are included,
            ' and 短期のみ is included only when 短期 is selected without 入所.
            Case "0", "99", ""
                If is画面の指定サービス_保険外 Then
                    If is居住サービスなら日単位または随時 OrElse
                       i請求書計算中のデータ.請求_スケジュール読込み指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし Then Return True

                Else

                End If

                If (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            ' Example: all three selected and the job's composition is 入所のみ gives
                            ' True, while 短期のみ gives False.
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return False
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select
                        Else
                            'NOTE:上ですべてのパターンを処理します。
                        End If
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then Return False
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then Return False
                    End If
                End If


                If Not (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return False
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If

                If Not (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then Return False
                    End If
                End If


                If Not (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return False
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If


            ' Short-stay types: when 短期 is selected, compositions なし and 短期のみ are included and
            ' 入所のみ is excluded, whatever the other two flags are. When 短期 is not selected, these
            ' types are always excluded.
            Case "21", "22", "27", "28", "38", "2A"
                If (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return False
                                Case Else : Return False
                            End Select
                        Else
                            'NOTE:上ですべてのパターンを処理します。
                        End If
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return False
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return False
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return False
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If

                If Not (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then Return False
                    End If
                End If

                If Not (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then Return False
                    End If
                End If

                If Not (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Return False
                        Else
                            'NOTE:上ですべてのパターンを処理します。
                        End If
                    End If
                End If

            ' Residential types: when 入所 is selected, compositions なし and 入所のみ are included and
            ' 短期のみ is excluded, whatever the other flags are. When 入所 is not selected, these types
            ' are always excluded.
            Case "51", "54", "52", "32", "33", "36", "55"
                If (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return False
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select

                        End If
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return False
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If


                If (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Return False
                        End If
                    End If
                End If

                If (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then
                            Return False
                        End If
                    End If
                End If


                If Not (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return False
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If

                If Not (is画面の指定サービス_短期) Then
                    If (is画面の指定サービス_入所) Then
                        If Not (is画面の指定サービス_保険外) Then
                            Select Case i請求書計算中のデータ._pJob内のスケジュールの構成_入所_ショート_保険外のみ
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし : Return True
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ : Return False
                                Case cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ : Return True
                                Case Else : Return False
                            End Select
                        End If
                    End If
                End If

                If Not (is画面の指定サービス_短期) Then
                    If Not (is画面の指定サービス_入所) Then
                        If (is画面の指定サービス_保険外) Then
                            Return False
                        End If
                    End If
                End If

        End Select


        ' Reached for any service type not listed above, and for listed types when no screen
        ' selection applies, so the default is to leave the job off the invoice.
        Return False

    End Function

End Class
