' Reconciles receivable records against a collection agent's direct-debit result text and then
' writes the changed records back under a database lock. It also writes a debit-request text file
' and checks it, validates the company's direct-debit settings, and tests strings against an
' allowed character set. The reconcile function puts the record list in the shared field
' m更新用_売掛入金データ_リスト, calls LockありのDB更新 with db消込み処理用UpdateProc, and sets the field back to Nothing
' afterwards. The update procedure reads that field, so it only works while that call is running.
' Per-line values come from the agent object after it checks each data line.
Option Strict Off
Option Explicit On

Imports System.Text

Imports System.Xml.Serialization
Imports FCLib

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本


    ''' <summary>
    ''' 自動引落し用テキストファイルによる消込み、
    '''   - 該当の利用者の消込み対象の請求情報が登録されているか、
    '''    【未登録の場合】1.消込み用テキストに記録のある利用者IDが全く登録されていない。・・・マスタのエラー（登録漏れ)
    '''                 2.当該月から抜けている（引落し対象外）に設定されている。
    '''   - 該当の利用者の引落し額が、当月請求額と一致しないものが無いか
    '''   - 請求があげられているが、振替結果に記録がない利用者がいないか　⇒　未振替データの設定
    ''' </summary>
    ''' <param name="iテキストデータ_リスト"></param>
    ''' <param name="i集金代行業者データ"></param>
    ''' <param name="io売掛入金データリスト"></param>
    ''' <returns></returns>
    Private Shared Function set利用者ごとの消込み用テキストによる消込み(ByVal iテキストデータ_リスト As List(Of String), ByVal i集金代行業者データ As c集金代行業者_0基本, ByVal io売掛入金データリスト As List(Of cV4_データ_売掛入金)) As Boolean
        '【集金代行業者からの消込み用テキストデータによる更新処理】
        'CSV取り込み　⇒　消込み処理（１データ行づつ）
        '1)該当の利用者を売掛入金データから抽出（中断中は、消込み処理の対象外）
        '2)以下の項目で消込み処理。
        '   a.消込み処理

        '1)まず、自動引落しによる消込みのターゲット一覧を確保
        Dim わたしの振替依頼情報出力済み As New List(Of cV4_データ_売掛入金)
        ' Collects the records that are auto-debit and still in 振替依頼情報出力済み, meaning they are
        ' waiting for a result. Each record that a result line matches is removed from this list
        ' below, so whatever is left at the end had no result line.
        For Each わたしの請求情報 As cV4_データ_売掛入金 In io売掛入金データリスト
            If わたしの請求情報._p支払い方法 = cV4_データ_売掛入金.en支払い方法.口座自動引落 AndAlso
                      わたしの請求情報._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み Then
                わたしの振替依頼情報出力済み.Add(わたしの請求情報)
            End If
        Next

        ' Only lines whose first character is "2" are processed, and every other line is skipped.
        ' The lines are handled in file order.
        For Each わたしの振替結果データ行 As String In iテキストデータ_リスト

            '【集金代行業者からの消込み用テキストデータで消込み】
            If "2" <> Mid(わたしの振替結果データ行, 1, 1) Then Continue For

            With i集金代行業者データ
                ' The debit amount, customer key, result code and bank fields are all read from
                ' the agent object after this call, and nothing else here passes the current line
                ' to it, so this call must stay first for each line.
                Dim w項目チェックOK As Boolean = .f_Invoke消込み用Text_項目チェック_2データ部(わたしの振替結果データ行)
                Dim is更新あり_消込み済み As Boolean = False
                If w項目チェックOK Then
                    'わたしの引落し額
                    Dim 当月_引落し額 = fc.ToInt(.mF24D_引落金額, False)
                    ' The user key derived from the customer number is compared with FK_利用者. The
                    ' loop below does not filter by payment method, so any record with that user
                    ' can match.
                    Dim 監視対象の売掛入金_FK_利用者を顧客番号から取得 As String = ._p消込み用Text_FK_利用者を顧客番号から取得

                    'わたしの請求情報
                    For Each わたしの請求情報 As cV4_データ_売掛入金 In io売掛入金データリスト
                        ' The edition flag depends only on the current line, not on the record, so
                        ' it is the same for every record checked against this line. A facility
                        ' build ignores lines marked as home-care edition, and any other build
                        ' ignores lines marked as facility edition.
                        Dim チェック対象となるべか As Boolean = True
                        If fc.Is施設系 Then
                            If ._pIs居宅版_消込み用Text_顧客番号内のエディション情報から Then チェック対象となるべか = False
                        Else
                            If ._pIs施設版_消込み用Text_顧客番号内のエディション情報から Then チェック対象となるべか = False
                        End If

                        'わたしの請求情報
                        If チェック対象となるべか = True AndAlso わたしの請求情報.FK_利用者 = 監視対象の売掛入金_FK_利用者を顧客番号から取得 Then
                            '該当の企業における顧客番号に相当する売掛情報発見（１を受取り）
                            '   2)引き落とし対象の利用者が、マスタ設定を漏らしているか　⇒　引き落とされるべき利用者のリストから除き、マスタにない利用者検索コマンドに任す
                            If わたしの請求情報._p状態 = en状態.振替依頼情報消し込み済み Then
                                ' An already reconciled record is skipped, so a second result line
                                ' for the same user moves on to the next matching record instead
                                ' of overwriting one that is done.
                                Continue For
                            End If


                            ' Only the first character of this code decides the result. "0" means
                            ' transferred, and known letters map to their own enum members.
                            Dim 振替結果が正常であるか As String = ._p消込み用Text_振替結果コード
                            With わたしの請求情報
                                'もし、前回の処理で振替結果情報がある場合,処理ログに記録
                                If c集金代行業者_0基本.en振替結果.不明 <> ._p自動引落し_振替結果 Then
                                    ' A result other than 不明 that is already set means the record
                                    ' went through a debit run before. It is logged as a repeat,
                                    ' and the old result goes into the log before being
                                    ' overwritten.
                                    ._p処理ログ = en売掛入金処理ログ.複数回の引落し処理です
                                    .ログ設定(" - 前回の振替結果 (" & ._p自動引落し_振替結果.ToString & ")")
                                End If

                                '2)以下の項目で消込み処理。
                                '   a.消込み処理
                                If "0" = Mid(振替結果が正常であるか, 1, 1) Then
                                    ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み
                                Else
                                    ' Starts from 不明 so that any branch below leaves a defined
                                    ' starting value before the letter codes are checked.
                                    ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明
                                    If "E" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.MBSさま等_エラーコード_E
                                    ElseIf "N" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.SMBCさま_エラーコード_N
                                    ElseIf "A" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_A
                                    ElseIf "B" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_B
                                    ElseIf "C" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_C
                                    ElseIf "D" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_D
                                    ElseIf "F" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_F
                                    ElseIf "G" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_G
                                    ElseIf "H" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_H
                                    ElseIf "I" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_I
                                    ElseIf "J" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_J
                                    ElseIf "Z" = Mid(振替結果が正常であるか, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_Z
                                    Else
                                        ' Any other first character causes the whole code string
                                        ' to be converted to an integer and cast to the enum. For
                                        ' example, "12" becomes enum value 12, and CType does not
                                        ' check that the number is a defined member.
                                        ._p自動引落し_振替結果 = CType(fc.ToInt(振替結果が正常であるか, False), c集金代行業者_0基本.en振替結果)
                                    End If
                                End If

                                ' The status is kept from before it is overwritten. The
                                ' forced-reconcile decision below depends on whether the record
                                ' was waiting for this result.
                                Dim わたしの変更前Status = ._p状態
                                ' The record is marked reconciled whatever the result code is, so
                                ' a failed debit is also closed and later lines skip it.
                                ._p状態 = en状態.振替依頼情報消し込み済み

                                ' Amounts are posted only on a successful transfer. Failed results
                                ' change only the status, the result code and the bank fields.
                                If ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み Then
                                    わたしの請求情報.自動引落し_消込みText引落し金額 = 当月_引落し額
                                    ' On a mismatch, the debited amount is still taken as
                                    ' collected, and the result becomes 口座振替_引落し金額不一致. For
                                    ' example, a bill of 10000 debited as 9000 records 9000 and
                                    ' flags the mismatch.
                                    If 当月_引落し額 <> ._p当月_請求金額 Then
                                        ._p処理ログ = en売掛入金処理ログ.金額不一致
                                        .ログ設定("" & String.Format(" 差額あり(売掛{0:C}-引落{1:C}={2:C})", ._p当月_回収済み金額, 当月_引落し額, ._p当月_回収済み金額 - 当月_引落し額))
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.口座振替_引落し金額不一致
                                        'わたしの引き落とし額を採用する。
                                        'つまり、金額不一致が残り続けるが、必ず口座振替の場合は引き落としの額が合っていることが前提である
                                    End If
                                    ' An auto-debit record gets the debited amount as its
                                    ' collected amount, replacing any earlier value. The forced
                                    ' flag is set only when the record was not waiting in
                                    ' 振替依頼情報出力済み before this line.
                                    If わたしの請求情報._p支払い方法 = en支払い方法.口座自動引落 Then
                                        ._p自動引落し_回収済み金額 = 当月_引落し額

                                        If わたしの請求情報._p支払い方法 = en支払い方法.口座自動引落 AndAlso
                                                      わたしの変更前Status = en状態.振替依頼情報出力済み Then
                                            '処理なし
                                        Else
                                            わたしの請求情報.自動引落し_強制消込みフラグ = True
                                        End If
                                        '更新抑止フラグの設定
                                        .更新抑止フラグ = True
                                    Else
                                        ' A record with another payment method adds the debit to
                                        ' that method's collected amount and clears its
                                        ' uncollected flag. 無指定 is booked as その他. Because these
                                        ' are additions, each success adds again.
                                        If わたしの請求情報._p支払い方法 = en支払い方法.その他 Then
                                            .その他_回収済み金額 += 当月_引落し額
                                            .その他_未回収フラグ = False
                                        ElseIf わたしの請求情報._p支払い方法 = en支払い方法.現金集金 Then
                                            .現金集金_回収済み金額 += 当月_引落し額
                                            .現金集金_未回収フラグ = False
                                        ElseIf わたしの請求情報._p支払い方法 = en支払い方法.指定口座振込 Then
                                            .口座振込み_回収済み金額 += 当月_引落し額
                                            .口座振込み_未回収フラグ = False
                                        ElseIf わたしの請求情報._p支払い方法 = en支払い方法.無指定 Then
                                            .その他_回収済み金額 += 当月_引落し額
                                            .その他_未回収フラグ = False
                                        End If
                                        わたしの請求情報.自動引落し_強制消込みフラグ = True
                                        .ログ設定("支払い方法「" & わたしの請求情報._p支払い方法.ToString() & "」も《強制消込み》")
                                    End If


                                    ' The totals are recomputed after the per-method amounts
                                    ' change, and then today's date is set as the collection date.
                                    .Set合計_回収済み金額()
                                    .Set支払い方法_回収日(fc.d日付関係.当日(False))
                                End If

                                わたしの振替依頼情報出力済み.Remove(わたしの請求情報)

                                ' The bank details from the result line are trimmed and stored.
                                ' The update procedure later compares them with the user's master
                                ' bank data.
                                .m消込み後の銀行コード = Trim(i集金代行業者データ._p消込み用Text_銀行コード)
                                .m消込み後の銀行名カナ = Trim(i集金代行業者データ._p消込み用Text_銀行名_カナ)
                                .m消込み後の支店コード = Trim(i集金代行業者データ._p消込み用Text_支店コード)
                                .m消込み後の支店名カナ = Trim(i集金代行業者データ._p消込み用Text_支店名_カナ)
                                .m消込み後の預金科目 = Trim(i集金代行業者データ._p消込み用Text_預金種目)
                                .m消込み後の口座番号 = Trim(i集金代行業者データ._p消込み用Text_口座番号)

                                ' Marks the record to be written to the database. This happens for
                                ' failed results as well as successful ones.
                                .Is更新あり = True
                            End With
                            is更新あり_消込み済み = True
                            ' Only the first matching record for a line is reconciled, and then
                            ' the next text line is processed.
                            Exit For
                        End If
                    Next
                End If

                If Not is更新あり_消込み済み Then
                    Continue For
                End If

            End With
        Next

        Dim f As cAdo = fc.AdoObj_Upd
        ' The list is passed through a shared field because the lock callback only receives a
        ' cAdo.
        m更新用_売掛入金データ_リスト = io売掛入金データリスト
        ' This list is built before the unmatched targets are flagged below. Records marked 消込不能
        ' are therefore written to the database but are not part of this list.
        m口座振替消込み_売掛入金データリスト = New List(Of cV4_データ_売掛入金)
        For Each わたしの請求情報 In m更新用_売掛入金データ_リスト
            If わたしの請求情報.Is更新あり Then
                m口座振替消込み_売掛入金データリスト.Add(わたしの請求情報)
            End If
        Next

        ' Targets that no result line matched are marked 消込不能 and flagged for update, so they are
        ' saved together with the reconciled ones.
        If 0 < わたしの振替依頼情報出力済み.Count Then
            'まだ振り替え依頼中なのに消込負からない売掛がある場合（同月内で口座に入金がなかった場合等）
            For Each わたしの請求情報 In わたしの振替依頼情報出力済み
                わたしの請求情報._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.消込不能
                わたしの請求情報.ログ設定(en売掛入金処理ログ.消込不能.ToString())
                わたしの請求情報.Is更新あり = True
            Next
        End If

        ' The function's result is what LockありのDB更新 returns, and db消込み処理用UpdateProc runs inside
        ' that call.
        set利用者ごとの消込み用テキストによる消込み = f.LockありのDB更新(AddressOf db消込み処理用UpdateProc)

        ' The shared list is cleared, so the update procedure cannot be used outside the call
        ' above.
        m更新用_売掛入金データ_リスト = Nothing
    End Function


    ''' <summary>
    ''' リストにある対象を更新する。IsUpdateありの売掛入金データを登録
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    Private Shared Function db消込み処理用UpdateProc(ByVal adoObj As cAdo) As Boolean
        ' Each flagged record's 更新キー is added with a quote character and a separator. The
        ' resulting text, built on the 更新キー column, selects the rows to update.
        Dim UpdateSql As New cSqlString
        For Each わたしの請求情報 In m更新用_売掛入金データ_リスト
            If わたしの請求情報.Is更新あり Then
                UpdateSql.Add(わたしの請求情報.更新キー, "'", ",")
            End If
        Next

        Dim 更新の可否_口座情報などに誤りの可能性がある項目 As New List(Of cV4_データ_売掛入金)

        Dim isUpdateOK As Boolean = False
        ' Each selected row is matched back to its in-memory record by 更新キー and saved using the
        ' fields in _MyPublicFieldList.
        For Each わたしのUpdate対象のAdoObj As cAdo In New SelectUpdate(cV4_データ_売掛入金._TBL名,
                  UpdateSql.Text("更新キー", False),
                  adoObj)

            'わたしの請求情報の抽出
            With わたしのUpdate対象のAdoObj
                Dim w更新キー As String = .GetString("更新キー")
                For Each わたしの請求情報 As cV4_データ_売掛入金 In m更新用_売掛入金データ_リスト
                    If わたしの請求情報.更新キー = w更新キー Then
                        .Save_1レコード(わたしの請求情報, cV4_データ_売掛入金._MyPublicFieldList) : isUpdateOK = True

                        ' The bank check runs only after the save, so a mismatch never stops a
                        ' record from being written. An empty field from the result line is not
                        ' compared. The first differing field adds the record to the list and
                        ' leaves the record loop.
                        If "" <> わたしの請求情報.FK_利用者 Then
                            Dim w请求人銀行情報 = mCashManager.Get利用者情報(わたしの請求情報.FK_利用者)
                            ' An empty PK_Key means the user has no master entry, and then the
                            ' bank comparison is skipped.
                            If "" <> w请求人銀行情報.PK_Key Then
                                If "" = わたしの請求情報.m消込み後の銀行コード OrElse
                                    わたしの請求情報.m消込み後の銀行コード = w请求人銀行情報.引落とし銀行番号 Then
                                Else
                                    更新の可否_口座情報などに誤りの可能性がある項目.Add(わたしの請求情報)
                                    Exit For
                                End If
                                If "" = わたしの請求情報.m消込み後の銀行名カナ OrElse
                                        わたしの請求情報.m消込み後の銀行名カナ = w请求人銀行情報.引落とし銀行名_カナ Then
                                Else
                                    更新の可否_口座情報などに誤りの可能性がある項目.Add(わたしの請求情報)
                                    Exit For
                                End If
                                If "" = わたしの請求情報.m消込み後の支店コード OrElse
                                           わたしの請求情報.m消込み後の支店コード = w请求人銀行情報.引落とし銀行支店番号 Then
                                Else
                                    更新の可否_口座情報などに誤りの可能性がある項目.Add(わたしの請求情報)
                                    Exit For
                                End If
                                If "" = わたしの請求情報.m消込み後の支店名カナ OrElse
                                             わたしの請求情報.m消込み後の支店名カナ = w请求人銀行情報.引落とし銀行支店名_カナ Then
                                Else
                                    更新の可否_口座情報などに誤りの可能性がある項目.Add(わたしの請求情報)
                                    Exit For
                                End If
                                If "" = わたしの請求情報.m消込み後の預金科目 OrElse
                                           わたしの請求情報.m消込み後の預金科目 = w请求人銀行情報.預金科目 Then
                                Else
                                    更新の可否_口座情報などに誤りの可能性がある項目.Add(わたしの請求情報)
                                    Exit For
                                End If
                                If "" = わたしの請求情報.m消込み後の口座番号 OrElse
                                               わたしの請求情報.m消込み後の口座番号 = w请求人銀行情報.口座番号 Then
                                Else
                                    更新の可否_口座情報などに誤りの可能性がある項目.Add(わたしの請求情報)
                                    Exit For
                                End If
                            End If
                        End If
                        ' Leaves the record loop after the first key match, so each row is saved
                        ' from one record only.
                        Exit For
                    End If
                Next
            End With
        Next

        ' All flags are reset, so a later update run does not write these records again.
        For Each わたしの請求情報 As cV4_データ_売掛入金 In m更新用_売掛入金データ_リスト
            わたしの請求情報.Is更新あり = False
        Next

        If 0 < 更新の可否_口座情報などに誤りの可能性がある項目.Count Then

        End If

        ' The procedure returns True whatever matched, so the lock call gets a success result from
        ' it.
        Return True

    End Function

    ''' <summary>
    ''' 一般的な半角変換と一致するが、一部一致しないもの
    ''' </summary>
    ''' <param name="i文字列"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Convert一部の有効な文字列(ByVal i文字列 As String) As String
        ' Converts to upper case, then maps small half-width kana to their full-size half-width
        ' forms, the long-vowel mark to a hyphen and the middle dot to a period. For example,
        ' "ｼｮｳｼﾞ" becomes "ｼﾖｳｼﾞ".
        Dim s As String = UCase(i文字列)

        s = Replace(s, "ｧ", "ｱ")
        s = Replace(s, "ｨ", "ｲ")
        s = Replace(s, "ｩ", "ｳ")
        s = Replace(s, "ｪ", "ｴ")
        s = Replace(s, "ｫ", "ｵ")
        s = Replace(s, "ｯ", "ﾂ")
        s = Replace(s, "ｬ", "ﾔ")
        s = Replace(s, "ｭ", "ﾕ")
        s = Replace(s, "ｮ", "ﾖ")
        s = Replace(s, "ｰ", "-")
        s = Replace(s, "･", ".")

        Return s
    End Function
    ''' <summary>
    ''' 指定の文字を含む場合、その存在する位置（最初）
    ''' </summary>
    ''' <param name="i文字列"></param>
    ''' <param name="is英字と数字のみ"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Find全銀フォーマット上での無効な文字(ByVal i文字列 As String,
                                                          Optional ByVal is英字と数字のみ As Boolean = False, Optional ByVal is空白を許可する As Boolean = False) As Integer
        '①0～9
        '②A～Z（大文字英字）
        '③ｱ～ﾝ
        '④ﾞ,ﾟ
        '⑤スペース
        '⑥次の記号 ( ) - . /

        Dim 基本 As String = "1234567890ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        ' Digits and upper-case letters are always allowed. The kana set also contains a space, so
        ' unless 英字と数字のみ is set, a space is allowed even when is空白を許可する is False.
        If is空白を許可する Then 基本 &= " "
        If is英字と数字のみ Then
        Else
            基本 &= "ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝﾟﾞ() -./"
        End If

        ' Returns the 1-based position of the first character that is not allowed, or 0 if every
        ' character is allowed or the string is empty. For example, "AB-1" gives 3 with 英字と数字のみ
        ' set and 0 without it, and lower-case "a" gives 1.
        For i As Integer = 1 To Len(i文字列)
            If 0 = InStr(基本, Mid(i文字列, i, 1)) Then Return i
        Next
        Return 0
    End Function
    Public Shared Function Write口座振替用テキストデータ(ByVal i売掛入金データリスト As List(Of cV4_データ_売掛入金),
                                               ByVal i振替年月日 As DateTime, ByVal fullPath As String) As Boolean
        Dim result As Boolean = False
        Dim テキスト行リスト As New List(Of String)
        Try

            If fc.fファイル関係.Isファイルが存在(fullPath) Then
            End If
            ' The agent is created from the company information and the transfer date. Nothing
            ' means the configured agent is unknown, and no file is written in that case.
            Dim i集金代行業者 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, i振替年月日, False)
            If i集金代行業者 Is Nothing Then
                MsgBox("未知の集金代行会社「" & mCashManager.mJisyaJoho.集金代行会社 & "」です。処理を中止します。")
                Return False '結果falseが返る.
            End If
            With i集金代行業者
                Dim w_Header As String = .f_Make口座自動引落し用Text出力_1ヘッダレコード()
                Dim w_Datas As String = ""
                Dim w_Trailer As String = ""
                Dim w_End As String = ""
                For inx As Int32 = 0 To i売掛入金データリスト.Count - 1
                    With i売掛入金データリスト.Item(inx)

                        ' Data records are joined with CRLF and have no trailing line break. With
                        ' an empty list, w_Datas stays empty, so a blank line is written between
                        ' the header and the trailer.
                        If "" <> w_Datas Then '2行目以降
                            w_Datas &= vbCrLf
                        End If
                        w_Datas &= i集金代行業者.f_Make口座自動引落し用Text出力_2データレコード(mCashManager.Get利用者情報(.FK_利用者), .合計_当月請求金額)
                    End With
                Next
                w_Trailer = .f_Make口座自動引落し用Text出力_8トレーラレコード()
                w_End = .f_Make口座自動引落し用Text出力_9エンドレコード()

                ' The file is overwritten rather than appended and is written in Shift_JIS. Each
                ' of the four parts ends with CRLF.
                Using sw As New System.IO.StreamWriter(fullPath, False, System.Text.Encoding.GetEncoding("shift_jis"))
                    'テキスト行をファイルに書き込む
                    sw.Write(w_Header & vbCrLf)
                    sw.Write(w_Datas & vbCrLf) '改行も含みます。
                    sw.Write(w_Trailer & vbCrLf)
                    sw.Write(w_End & vbCrLf)
                End Using

                ' The written file is read back in the encoding it is written in and checked. If the check
                ' fails, the file stays on disk.
                Dim テキストファイルTextデータ行_リスト() As String = System.IO.File.ReadAllLines(fullPath, System.Text.Encoding.GetEncoding("shift_jis"))

                ' The verification gets the lines read back from the file, not the strings built
                ' above, so encoding loss would show up here.
                Dim チェック結果 As c集金代行業者_エラーチェック情報 = f_Verify自動引落し_振替依頼出力用Textファイル(i集金代行業者, テキストファイルTextデータ行_リスト, True)
                If Not チェック結果.isチェックOK Then
                    MsgBox("振替依頼用Textファイルの検査中にエラーが見つかりました。")
                    ' When the check fails, processing stops unless Shift is held down at this
                    ' moment and the operator then answers Yes to continue anyway.
                    If Not My.Computer.Keyboard.ShiftKeyDown Then Return False
                    If vbNo = MsgBox("処理を強行しますか？", vbExclamation + vbYesNo) Then Return False
                End If

                ' The count shown comes from the agent object, not from the number of records in
                ' the list.
                MsgBox(._p出力用Text_合計件数 & " 名分の振替依頼テキストデータを出力しました")
            End With

            Return True
        Catch ex As Exception
            ' Any exception is shown with its stack trace, and the function then returns result,
            ' which is still False.
            MsgBox("口座振替テキスト出力でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
        Finally
        End Try
        Return result
    End Function

    Public Property _p保険者番号 As String
        Set(ByVal Value As String)
            m保険者番号 = Value
        End Set
        Get
            Return m保険者番号
        End Get
    End Property
    Public Property _p被保険者番号 As String
        Set(ByVal Value As String)
            m被保険者番号 = Value
        End Set
        Get
            Return m被保険者番号
        End Get
    End Property

    ''' <summary>
    ''' Returns False at once if direct debit is off. Otherwise it collects every problem found and
    ''' returns True only if there are none. For one agent value, the labels read 事業主 and 口座記号
    ''' instead of 委託者 and 取引支店番号.
    ''' </summary>
    Public Shared Function Check自社_自動引落し情報(jj As cデータ_登録_自社情報) As Boolean
        If Not jj.自動引落しを行う Then
            MsgBox("自社で、自動引落しを行っていません")
            Return False
        Else
            Dim s項目リスト As New List(Of String)

            Dim 委託者か事業主か As String = IIf(jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString, "事業主", "委託者")
            Dim 支店か口座記号か As String = IIf(jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString, "口座記号", "取引支店番号")

            ' The commission code is required and may be at most 10 characters long.
            If "" = jj.委託者コード Then
                s項目リスト.Add("「" & 委託者か事業主か & "コード」が未設定")
            ElseIf 10 < Len(jj.委託者コード) Then
                s項目リスト.Add("「" & 委託者か事業主か & "コード」が不正 <" & jj.委託者コード & ">")
            End If

            ' A 振替日 of 0 is treated as not set.
            If 0 = jj.振替日 Then
                s項目リスト.Add("「振替日」が未設定")
            End If
            ' If the agent is unknown, the function returns False before the problems collected so
            ' far are shown.
            Dim i集金代行業者 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, Nothing, True)
            If i集金代行業者 Is Nothing Then
                MsgBox("未知の集金代行会社「" & mCashManager.mJisyaJoho.集金代行会社 & "」です。処理を中止します。")
                Return False '結果falseが返る.
            End If

            With i集金代行業者
                ' Each field below is checked only when the agent's own f_IsDataOK check for it
                ' returns False. The rules are a 4-digit bank number, a 3-digit branch, a deposit
                ' type of 1 or 2, and an all-digit account number of at most 7 characters.
                If Not .f_IsDataOK_自社情報_委託者名_上() Then
                    If "" = jj.委託者名上 Then
                        s項目リスト.Add("「" & 委託者か事業主か & "名」が未設定")
                    End If
                End If
                If Not .f_IsDataOK_自社情報_取引銀行番号() Then
                    If "" = jj.取引銀行番号 Then
                        s項目リスト.Add("「取引銀行番号」が未設定")
                    ElseIf Not fc.s文字関係.Is全部数字(jj.取引銀行番号) OrElse
                        4 <> Len(jj.取引銀行番号) Then
                        s項目リスト.Add("「取引銀行番号」が不正 <" & jj.取引銀行番号 & ">")
                    End If
                End If
                If Not .f_IsDataOK_自社情報_取引支店番号() Then
                    If "" = jj.取引支店番号 Then
                        s項目リスト.Add("「" & 支店か口座記号か & "」が未設定")
                    ElseIf Not fc.s文字関係.Is全部数字(jj.取引支店番号) OrElse
                        3 <> Len(jj.取引支店番号) Then
                        s項目リスト.Add("「" & 支店か口座記号か & "」が不正 <" & jj.取引支店番号 & ">")
                    End If
                End If
                If Not .f_IsDataOK_自社情報_預金科目() Then
                    ' For that one agent, the deposit type is not validated. Instead, jj.預金科目 is
                    ' overwritten with "1.普通預金", which changes the passed-in company data.
                    If jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString Then
                        jj.預金科目 = "1.普通預金"
                    Else
                        If "" = jj.預金科目 Then
                            s項目リスト.Add("「預金科目」が未設定")
                        ElseIf 1 <> fc.ToInt(jj.預金科目, False) AndAlso 2 <> fc.ToInt(jj.預金科目, False) Then
                            s項目リスト.Add("「預金科目」が不正 <" & jj.預金科目 & ">")
                        End If
                    End If
                End If
                If Not .f_IsDataOK_自社情報_口座番号() Then
                    If "" = jj.口座番号 Then
                        s項目リスト.Add("「口座番号」が未設定")
                    ElseIf Not fc.s文字関係.Is全部数字(jj.口座番号) OrElse
                        7 < Len(jj.口座番号) Then
                        s項目リスト.Add("「口座番号」が不正 <" & jj.口座番号 & ">")
                    End If
                End If


            End With

            ' The general message is always shown, but the list of problems appears only if Shift
            ' is held down.
            If 0 < s項目リスト.Count Then
                MsgBox("自社情報の自動引落し情報に誤りがあります。" & vbCr & "各種登録情報の「自社情報」タブ画面で設定してください。")
                If My.Computer.Keyboard.ShiftKeyDown Then
                    Dim w As String = ""
                    For Each s In s項目リスト
                        w &= vbCr & s
                    Next
                    MsgBox(w)
                End If
            End If

            ' True only when the problem list is empty.
            Return 0 = s項目リスト.Count
        End If

    End Function

    ''' <summary>
    ''' 保険者情報画面、高額情報更新画面で更新した時に利用。エラーはエラー情報に記憶（画面に表示）
    ''' </summary>
    Public Shared Property エラー詳細_利用者_自動引落し情報 As String
End Class
