' Supports printing of the monthly receivables/payments list, plus an operation-log appender and a
' check of a user's auto-debit bank details. Printing walks each month in the requested range and
' gathers that month's records for the selected users and payment method. It adds zero-amount
' records for users with none, drops zero-total rows, recalculates carry-overs, groups rows by
' payment method in a fixed order and passes the groups to one of two page builders. Both builders
' append finished page cell lists to m印刷処理.PrintDataListOfList, which PrintMain resets first. Both
' also add group subtotals into a grand-total array owned by the caller for that month.
Option Strict On
Option Explicit On

Imports FCLib

Imports FCLib.ImprotExport
Imports FCLib.ImprotExport.c書出し定義
Imports FCLib.ImprotExport.c書出し定義_共通フィールド入力
Imports FCLib.ImprotExport.en書き込み時のキー未入力時の対応
Imports FCLib.ImprotExport.c書出し定義_書込み定義
Imports FcReports.施設別共通印刷機能
Imports FcElneroProvider.CashControler


Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    ''' <summary>
    ''' Appends "date time.user.computer&gt;" plus the given text to 処理ログ, separating entries with
    ''' ChrW(27); Right(…, 200) keeps only the last 200 characters, so the oldest entries, or the
    ''' front of one, fall off.
    ''' </summary>
    Public Sub ログ設定(ByVal iログデータ As String)
        Dim ログ時刻 As String = fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)) & " " & fc.d日付関係.時間HMS(fc.d日付関係.当日(False), False)
        ログ時刻 = ログ時刻 & "." & PropRes.LoginUser & "." & fc.nネットワーク関係.コンピュータ名() & ">"
        ログ時刻 = ログ時刻 & iログデータ
        処理ログ = Right(処理ログ & ChrW(27) & ログ時刻, 200)
    End Sub


    ''' <summary>
    ''' Returns True when auto-debit details are valid or not required, else False with the reason
    ''' in エラー詳細_利用者_自動引落し情報. Checks run in a fixed order and stop at the first failure, so only one
    ''' reason is reported; jj supplies the collection agent, which narrows the bank code rule.
    ''' </summary>
    Public Function Check利用者_自動引落し情報(ByVal jj As cデータ_登録_自社情報) As Boolean

        エラー詳細_利用者_自動引落し情報 = ""

        ' Skipping the check, or any payment method other than auto-debit, counts as valid; the
        ' error text was already cleared.
        If Me._p引落し必須項目チェックなし = True Then Return True
        If Me._p支払い方法 <> en支払い方法.口座自動引落 Then Return True

        Dim k利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)

        ' An empty key means no cached user was found; this returns False without setting a
        ' reason, so callers see an empty message.
        If "" = k利用者.PK_Key Then Return False
        If k利用者.支払方法 <> cデータ_利用者_基本.支払い方法_自動引落し() Then
            エラー詳細_利用者_自動引落し情報 = "支払い方法が「自動引落」ではありません"
            Return False
        End If

        ' Bank code must be exactly four digits: "0005" passes, "005" or "00A5" fails.
        If "" = k利用者.引落とし銀行番号 Then
            エラー詳細_利用者_自動引落し情報 = "金融機関コードが未設定です"
            Return False
        ElseIf Not fc.s文字関係.Is全部数字(k利用者.引落とし銀行番号) OrElse Len(k利用者.引落とし銀行番号) <> 4 Then
            エラー詳細_利用者_自動引落し情報 = "金融機関コードが不正です<4桁の数字でない>"
            Return False
        End If

        ' For the collection agent tested here, only bank code "9900" is accepted, even if it is
        ' otherwise valid.
        If jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString Then
            If "9900" <> k利用者.引落とし銀行番号 Then
                エラー詳細_利用者_自動引落し情報 = "金融機関コードが 9900(ゆうちょ銀行)ではありません。"
                Return False
            End If
        End If


        ' Branch code must be exactly three digits, checked the same way as the bank code.
        If "" = k利用者.引落とし銀行支店番号 Then
            エラー詳細_利用者_自動引落し情報 = "引落し支店コードが未設定です"
            Return False
        ElseIf Not fc.s文字関係.Is全部数字(k利用者.引落とし銀行支店番号) OrElse Len(k利用者.引落とし銀行支店番号) <> 3 Then
            エラー詳細_利用者_自動引落し情報 = "引落し支店コードが不正です<3桁の数字でない>"
            Return False
        End If


        ' The account type is converted with fc.ToInt and must equal 1 or 2.
        If "" = k利用者.預金科目 Then
            エラー詳細_利用者_自動引落し情報 = "預金種目が未設定です"
            Return False
        ElseIf 1 <> fc.ToInt(k利用者.預金科目, False) AndAlso 2 <> fc.ToInt(k利用者.預金科目, False) Then
            エラー詳細_利用者_自動引落し情報 = "預金種目が不正です<1.普通預金、2.当座預金でない>"
            Return False
        End If

        ' Account number must be all digits and 1 to 7 characters long (empty is caught first); no
        ' padding to 7 is required.
        If "" = k利用者.口座番号 Then
            エラー詳細_利用者_自動引落し情報 = "口座番号が未設定です"
            Return False
        ElseIf Not fc.s文字関係.Is全部数字(k利用者.口座番号) OrElse Len(k利用者.口座番号) > 7 Then
            エラー詳細_利用者_自動引落し情報 = "口座番号が不正です<7桁までの数字でない>"
            Return False
        End If

        ' Rejects names whose LenB differs from Len, which matches the half-width rule in the
        ' message, and names over 30 characters.
        If "" = k利用者.預金者名_カナ Then
            エラー詳細_利用者_自動引落し情報 = "口座名義カナが未設定です"
            Return False
        ElseIf fc.s文字関係.LenB(k利用者.預金者名_カナ) <> Len(k利用者.預金者名_カナ) OrElse Len(k利用者.預金者名_カナ) > 30 Then
            エラー詳細_利用者_自動引落し情報 = "口座名義カナが不正です<半角30文字以内でない>"
            Return False
        End If


        Return True

    End Function

    ''' <summary>
    ''' Builds list pages month by month from the start to the end month. iFK_利用者 and i支払い方法 filter
    ''' only when non-empty. is合計0円は印刷しない drops every zero-total row, and is連続印刷指定 chooses between
    ''' the two page builders.
    ''' </summary>
    Public Shared Sub PrintMain売掛入金管理一覧_印刷処理(iリスト As List(Of cV4_データ_売掛入金),
                                            i全利用者_一覧リスト As List(Of c一覧表示_データクラス),
                                            iFK_利用者 As String,
                                            i対象年月_開始YYYYMM_Int As Integer,
                                            i対象年月_終了YYYYMM_Int As Integer,
                                            i支払い方法 As String,
                                            is連続印刷指定 As Boolean,
                                            is合計0円は印刷しない As Boolean
                                            )


        ' Output is replaced, not appended, on every call.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        '利用者を絞り込む

        Dim i対象年月_Int As Integer
        ' Zero-amount records created below go into this copy, not into the caller's iリスト;
        ' existing record objects are shared.
        Dim i全指定期間の売掛入金データ As New List(Of cV4_データ_売掛入金)(iリスト)

        '起の入れ替え処理 
        If i対象年月_開始YYYYMM_Int > i対象年月_終了YYYYMM_Int Then
            ' A reversed range is swapped, e.g. 202405..202403 becomes 202403..202405.
            Dim ls As Integer
            ls = i対象年月_開始YYYYMM_Int
            i対象年月_開始YYYYMM_Int = i対象年月_終了YYYYMM_Int
            i対象年月_終了YYYYMM_Int = ls
        End If

        i対象年月_Int = i対象年月_開始YYYYMM_Int
        ' Months are YYYYMM integers; the step at the end goes through a date, so 202412 is
        ' followed by 202501, not 202413.
        While i対象年月_Int <= i対象年月_終了YYYYMM_Int '月単位でループ処理
            Dim iリスト_売掛データ As New List(Of cV4_データ_売掛入金)

            For Each it As cV4_データ_売掛入金 In i全指定期間の売掛入金データ
                If it.対象年月 <> i対象年月_Int Then Continue For
                ' The payment filter compares the enum's name text with i支払い方法.
                If "" <> iFK_利用者 AndAlso it.FK_利用者 <> iFK_利用者 Then Continue For
                Dim i支払方法 As en支払い方法 = it._p支払い方法
                If "" <> i支払い方法 AndAlso i支払方法.ToString <> i支払い方法 Then Continue For


                '利用者が存在すれば、追加する。
                Dim b利用者_Exist_in_全利用者 As Boolean = False
                ' Records for users missing from the display list are not printed.
                For Each it一覧row In i全利用者_一覧リスト
                    If it一覧row.利用者キャッシュデータ.PK_Key = it.FK_利用者 Then
                        b利用者_Exist_in_全利用者 = True
                        Exit For
                    End If
                Next
                If Not b利用者_Exist_in_全利用者 Then
                    Continue For
                End If
                iリスト_売掛データ.Add(it)

            Next
            '-------------------------------------------------------------------------
            '存在しない場合は追加する。 =================================================== 
            '-------------------------------------------------------------------------
            For Each it一覧row In i全利用者_一覧リスト

                '利用者指定があれば
                If "" <> iFK_利用者 AndAlso it一覧row.利用者キャッシュデータ.PK_Key <> iFK_利用者 Then Continue For

                ' Here the payment method comes from the list row's own 売掛入金管理_データ, not from this
                ' month's records.
                Dim i支払方法 As en支払い方法 = it一覧row.売掛入金管理_データ._p支払い方法
                If "" <> i支払い方法 AndAlso i支払方法.ToString <> i支払い方法 Then Continue For

                Dim b売掛データ_Exist As Boolean = False
                For Each it売掛データ In iリスト_売掛データ

                    If it売掛データ.FK_利用者 = it一覧row.利用者キャッシュデータ.PK_Key Then
                        b売掛データ_Exist = True
                        Exit For
                    End If
                Next
                ' A user passing both filters with no record this month gets a zero-amount record.
                ' It is placed into the full-period list (using the instance that call returns),
                ' so the carry-over calculation below includes it.
                If Not b売掛データ_Exist Then
                    Dim i新しいデータ As New cV4_データ_売掛入金
                    i新しいデータ.Set初期設定(it一覧row.利用者キャッシュデータ, "", "", i対象年月_Int, Nothing, 0, 0, 0)
                    i新しいデータ = Insertデータが存在しないときだけ(i全指定期間の売掛入金データ, i新しいデータ)

                    iリスト_売掛データ.Add(i新しいデータ)
                End If
            Next


            '================================================================================
            ' 合計額がゼロ円であって、別の情報として保存されてたものは削除し印刷対象から除く
            '================================================================================
            For iRow As Integer = iリスト_売掛データ.Count - 1 To 0 Step -1
                ' Walks backwards so RemoveAt does not shift rows not yet visited. Without the
                ' flag, a zero-total row is removed only when the user is not IsYuko, so users
                ' with IsYuko True still print zero rows.
                Dim it As cV4_データ_売掛入金 = iリスト_売掛データ(iRow)
                Dim k利用者 As cCashRiyosya = mCashManager.Get利用者情報(it.FK_利用者)
                If is合計0円は印刷しない AndAlso it.合計_当月請求金額 = 0 Then
                    '明示的に指定された場合、現時点の請求額がないものは印刷しない。
                    iリスト_売掛データ.RemoveAt(iRow)
                Else
                    If Not k利用者.IsYuko Then
                        If it.合計_当月請求金額 = 0 Then
                            iリスト_売掛データ.RemoveAt(iRow)
                        End If
                    End If
                End If
            Next

            If 0 < iリスト_売掛データ.Count Then
                ' Carry-overs are recomputed over the full-period list, including the added
                ' records, with an empty user key.
                Calc利用者指定_前月_次月繰越分と保留分(i全指定期間の売掛入金データ, "", Nothing) ' 前月からの繰越し計算
                '■前月から更新がある場合、再計算なので、印刷機能では、データベースの更新なし
                For Each ir In iリスト
                    ' Only reports, in debug runs, that a caller record changed; nothing is saved
                    ' here.
                    If ir.Is更新あり Then
                        If fc._IsDebug() Then MsgBox("印刷時に、既存のデータに更新あり")

                        Exit For
                    End If
                Next

                Dim iページCounter As Integer = 0
                'ページ番号

                Dim i対象年月_支払い方法別_データListOfList As New List(Of List(Of cV4_データ_売掛入金))

                ' Eleven-slot grand-total array, new for each month; being an array, the builders'
                ' additions accumulate across every group of the month. Slots 0–7 receive the
                ' eight amount columns.
                Dim iOnePageGossaryNoData As Integer() = New Integer(10) {}

                ' Thirty detail rows per page; 46 is passed to the detail builder as the row
                ' height.
                Dim iOnePageRowLimit As Integer = 30
                Dim ioOnePageHeightLimit As Integer = 46
                '----------------------------------------------------------
                ' Sort by 支払い方法
                '----------------------------------------------------------
                For Each d As cV4_データ_売掛入金 In iリスト_売掛データ
                    ' Groups records by payment method, matching each record against the first
                    ' record of every existing group; a new method starts a new group.
                    Dim b既存 As Boolean = False
                    For Each iリストOfリスト In i対象年月_支払い方法別_データListOfList
                        Dim j支払い方法_Edit As en支払い方法 = d._p支払い方法

                        Dim j支払い方法_iListに入ってたもの As en支払い方法 = iリストOfリスト(0)._p支払い方法

                        If j支払い方法_iListに入ってたもの = j支払い方法_Edit Then
                            iリストOfリスト.Add(d)
                            b既存 = True
                            Exit For
                        End If
                    Next
                    If Not b既存 Then
                        Dim L As New List(Of cV4_データ_売掛入金)
                        L.Add(d)
                        i対象年月_支払い方法別_データListOfList.Add(L)
                    End If
                Next
                Dim ListofListArray As List(Of cV4_データ_売掛入金)() = i対象年月_支払い方法別_データListOfList.ToArray
                '============================================================
                'ソート-----------------------------------------------------
                '============================================================
                Dim sF(ListofListArray.Length - 1) As String
                ' Sort keys: cash collection "10", designated transfer "20", auto-debit "30",
                ' unspecified "99", anything else "90".
                For istart As Integer = 0 To ListofListArray.Length - 1
                    Select Case ListofListArray(istart)(0)._p支払い方法
                        Case en支払い方法.現金集金
                            sF(istart) = "10"
                        Case en支払い方法.指定口座振込
                            sF(istart) = "20"
                        Case en支払い方法.口座自動引落
                            sF(istart) = "30"
                        Case en支払い方法.無指定
                            sF(istart) = "99"
                        Case Else
                            sF(istart) = "90"
                    End Select
                Next
                ' Array.Sort with keys and items reorders the groups together with their keys.
                Array.Sort(sF, ListofListArray)
                i対象年月_支払い方法別_データListOfList = New List(Of List(Of cV4_データ_売掛入金))(ListofListArray) 'ソート後の状態

                ' Continuous mode lets groups share pages; otherwise each payment method starts a
                ' new page.
                If is連続印刷指定 Then
                    Dim b支払い方法の指定がある As Boolean = Not ("" = i支払い方法)
                    print一覧印刷_連続印刷(i対象年月_支払い方法別_データListOfList, i対象年月_Int, b支払い方法の指定がある, iOnePageRowLimit, ioOnePageHeightLimit, iOnePageGossaryNoData, iページCounter)
                Else
                    print一覧印刷_支払い方法ごと改ページ(i対象年月_支払い方法別_データListOfList, i対象年月_Int, iOnePageRowLimit, ioOnePageHeightLimit, iOnePageGossaryNoData, iページCounter)
                End If
            End If

            ' Moves to the first day of the month, steps one month forward and converts back to
            ' YYYYMM.
            i対象年月_Int = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i対象年月_Int), 1))
        End While

    End Sub

    ''' <summary>
    ''' Rows of all groups flow onto shared pages. i明細行カウントWork (row on the current page) and p
    ''' (running row number) carry over from group to group, and a page is pushed to
    ''' PrintDataListOfList only when full or at the end. Each finished group takes one extra row
    ''' for its subtotal.
    ''' </summary>
    Private Shared Sub print一覧印刷_連続印刷(i対象年月_支払い方法別_データListOfList As List(Of List(Of cV4_データ_売掛入金)), i処理中_対象年月 As Integer, is支払い方法指定あり As Boolean, i行数 As Integer, i明細行の高さ As Integer, ByVal i合計金額List() As Integer, ByRef ioSerialPageNo As Integer)

        Dim _iField印刷データ As New List(Of c印刷_Cell)
        Dim _iHeader_Cell_Array As New List(Of c印刷_Cell)

        Dim iWkArray As New List(Of c印刷_Cell)
        Dim i印刷開始位置 As Integer = 2690
        Dim p As Integer
        Dim i当日 As Date = fc.d日付関係.当日(False)

        p = 0
        Dim i明細行カウントWork As Integer = 0

        Dim i対象年月_支払い方法別_iList As Integer = 0

        While i対象年月_支払い方法別_iList <= i対象年月_支払い方法別_データListOfList.Count - 1
            Dim L As List(Of cV4_データ_売掛入金) = i対象年月_支払い方法別_データListOfList(i対象年月_支払い方法別_iList)

            Dim ioWork請求金額_sum As Integer() = New Integer(10) {}
            ' Each group is sorted by s_Sort売掛入金データ and keeps its own subtotal array.
            Dim i売掛データ_Array As cV4_データ_売掛入金() = s_Sort売掛入金データ(L).ToArray

            'adjust 1利用者分上がってすぐとかに、ページブレークがはいる/
            Dim iDataブレーク_Counter As Integer = 0
            Dim forBreak_flg As Boolean = False
            While True
                ' The page row counter is the loop variable, so filling resumes mid-page. After a
                ' full run it equals i行数; after Exit For it holds the rows used.
                For i明細行カウントWork = i明細行カウントWork To i行数 - 1
                    If iDataブレーク_Counter >= i売掛データ_Array.Length Then
                        forBreak_flg = True
                        Exit For
                    End If
                    Dim ir利用者1つ分 As cV4_データ_売掛入金 = i売掛データ_Array(iDataブレーク_Counter)

                    ' Eight amount columns in a fixed order; the subtotal and grand-total slots
                    ' 0–7 follow this order.
                    Dim i金額 As Integer() = {ir利用者1つ分.当月時点_未収分累計, ir利用者1つ分.合計_前月繰越し分, ir利用者1つ分.当月請求金額_保険内, ir利用者1つ分.当月請求金額_保険外, ir利用者1つ分.当月調整金額1, ir利用者1つ分.合計_当月請求金額, ir利用者1つ分.合計_回収済み金額, ir利用者1つ分.合計_次月繰越し分}
                    For iCol As Integer = 0 To i金額.Length - 1
                        ioWork請求金額_sum(iCol) += i金額(iCol)
                    Next

                    ' Row 0 of a page starts new field data and a header showing serial page
                    ' number + 1.
                    If 0 = i明細行カウントWork Then
                        _iField印刷データ = New List(Of c印刷_Cell)
                        iWkArray = New List(Of c印刷_Cell)
                        print一覧印刷_Header(_iHeader_Cell_Array, i印刷開始位置, ir利用者1つ分, Not is支払い方法指定あり, i当日, ioSerialPageNo + 1, _iField印刷データ)
                        iWkArray = New List(Of c印刷_Cell)(_iField印刷データ)
                    End If
                    print一覧印刷_Detail(_iHeader_Cell_Array, i印刷開始位置, i明細行の高さ, p + 1, ir利用者1つ分, iWkArray)
                    p += 1
                    iDataブレーク_Counter += 1
                Next
                ' Also marks a group that ends exactly at the page limit: with 30 records and 30
                ' rows the For completes without Exit For, yet 30 ≥ 30.
                If iDataブレーク_Counter >= i売掛データ_Array.Length Then
                    forBreak_flg = True
                End If
                ' Example with 45 records and 30 rows: the first pass fills 30 rows and pushes the
                ' page without a subtotal. The second pass places 15 rows, adds the subtotal and
                ' moves the counter to 16, so the next group starts at row 16 of that page.
                If 0 < i明細行カウントWork Then


                    Dim gousei As Integer() = Nothing

                    If forBreak_flg Then
                        gousei = ioWork請求金額_sum


                        For i As Integer = 0 To i合計金額List.Length - 1
                            i合計金額List(i) += ioWork請求金額_sum(i)
                        Next
                        i明細行カウントWork += 1
                    End If

                    Dim i総額logs As Integer() = Nothing

                    ' Grand totals go only with the final segment of the last group.
                    If forBreak_flg AndAlso i対象年月_支払い方法別_iList = i対象年月_支払い方法別_データListOfList.Count - 1 Then
                        i総額logs = i合計金額List
                    End If
                    print一覧印刷_Footer(_iHeader_Cell_Array, ioSerialPageNo + 1, i処理中_対象年月, L(0)._p支払い方法.ToString, _iField印刷データ, iWkArray, gousei, i総額logs)

                    ' Rebuilds each field cell from the working cell at the same index through
                    ' CellCopy against the current page's cell list.
                    For c1 As Integer = 0 To _iField印刷データ.Count - 1
                        _iField印刷データ(c1) = iWkArray(c1).CellCopy(_iHeader_Cell_Array, en.印刷セル_コピー方向.通常)
                    Next
                End If
                ' The serial page number advances only when a full page is pushed.
                If i行数 <= i明細行カウントWork Then
                    ioSerialPageNo += 1 'ページ番号をインクリ
                    m印刷処理.PrintDataListOfList.Add(_iHeader_Cell_Array)
                    _iHeader_Cell_Array = New List(Of c印刷_Cell)
                    i明細行カウントWork = 0
                End If
                If forBreak_flg Then Exit While
            End While

            i対象年月_支払い方法別_iList += 1
        End While
        ' Pushes the partly filled last page.
        If 0 < i明細行カウントWork Then
            m印刷処理.PrintDataListOfList.Add(_iHeader_Cell_Array)
        End If
    End Sub

    ''' <summary>
    ''' Each payment-method group starts on new pages. Row numbers and header page numbers restart
    ''' for each group, while the footer and ioSerialPageNo count pages across all groups.
    ''' </summary>
    Private Shared Sub print一覧印刷_支払い方法ごと改ページ(i対象年月_支払い方法別_データListOfList As List(Of List(Of cV4_データ_売掛入金)), i処理中_対象年月 As Integer, i行数 As Integer, i明細行の高さ As Integer, ByVal i合計金額List() As Integer, ByRef ioSerialPageNo As Integer)
        For Each intlist In i対象年月_支払い方法別_データListOfList
            Dim ioWork請求金額_sum As Integer() = New Integer(10) {}

            Dim i売掛データ_iArray As cV4_データ_売掛入金() = s_Sort売掛入金データ(intlist).ToArray

            ' Page count for the group, rounded up: 45 records with 30 rows gives Fix(74 / 30) =
            ' 2.
            Dim i対象利用者人数 As Integer = CInt(Fix((intlist.Count + i行数 - 1) / i行数))
            For iページCounter As Integer = 0 To i対象利用者人数 - 1
                Dim _iField印刷データ As New List(Of c印刷_Cell)
                Dim i印刷開始位置 As Integer = 2690
                Dim p As Integer
                Dim i当日 As Date = fc.d日付関係.当日(False)

                Dim _iHeader_Cell_Array As New List(Of c印刷_Cell)
                Dim iWkArray As New List(Of c印刷_Cell)
                p = 0
                For p = 0 To i行数 - 1
                    ' Index into the sorted group; the second page of 30 rows starts at 30.
                    Dim i配列j As Integer = p + (iページCounter * i行数)
                    If i配列j >= i売掛データ_iArray.Length Then Exit For

                    Dim ir利用者指定_売掛データ_明細 As cV4_データ_売掛入金 = i売掛データ_iArray(i配列j)

                    Dim i金額 As Integer() = {ir利用者指定_売掛データ_明細.当月時点_未収分累計, ir利用者指定_売掛データ_明細.合計_前月繰越し分, ir利用者指定_売掛データ_明細.当月請求金額_保険内, ir利用者指定_売掛データ_明細.当月請求金額_保険外, ir利用者指定_売掛データ_明細.当月調整金額1, ir利用者指定_売掛データ_明細.合計_当月請求金額, ir利用者指定_売掛データ_明細.合計_回収済み金額, ir利用者指定_売掛データ_明細.合計_次月繰越し分}
                    For iCol As Integer = 0 To i金額.Length - 1
                        ioWork請求金額_sum(iCol) += i金額(iCol) '明細労計
                    Next

                    If 0 = p Then
                        print一覧印刷_Header(_iHeader_Cell_Array, i印刷開始位置, ir利用者指定_売掛データ_明細, False, i当日, iページCounter + 1, _iField印刷データ)
                        iWkArray = New List(Of c印刷_Cell)(_iField印刷データ)
                    End If
                    print一覧印刷_Detail(_iHeader_Cell_Array, i印刷開始位置, i明細行の高さ, i配列j + 1, ir利用者指定_売掛データ_明細, iWkArray)
                Next

                ' p is the number of rows placed; with the rounded-up page count, every page holds
                ' at least one row.
                If 0 < p Then
                    Dim gousei As Integer() = Nothing
                    ' The group subtotal is printed on its last page only and added to the grand
                    ' total there.
                    If iページCounter = i対象利用者人数 - 1 Then
                        gousei = ioWork請求金額_sum
                        For i As Integer = 0 To i合計金額List.Length - 1
                            i合計金額List(i) += ioWork請求金額_sum(i)
                        Next
                    End If

                    Dim i総額logs As Integer() = Nothing
                    ' IndexOf finds the group by reference, so grand totals go on the last page of
                    ' the last group.
                    If iページCounter = i対象利用者人数 - 1 AndAlso i対象年月_支払い方法別_データListOfList.IndexOf(intlist) = i対象年月_支払い方法別_データListOfList.Count - 1 Then
                        i総額logs = i合計金額List
                    End If
                    print一覧印刷_Footer(_iHeader_Cell_Array, ioSerialPageNo + 1, i処理中_対象年月, intlist(0)._p支払い方法.ToString, _iField印刷データ, iWkArray, gousei, i総額logs)
                    ' Every page is pushed as soon as its footer is built.
                    ioSerialPageNo += 1 'ページ番号をインクリ
                    m印刷処理.PrintDataListOfList.Add(_iHeader_Cell_Array)
                End If
            Next
        Next

    End Sub

End Class
