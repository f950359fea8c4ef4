' Builds a per-user billing summary CSV whose columns are non-insurance, meal, room and
' care-service items, and whose rows are users. The main method first sorts the non-insurance
' service master entries by meal slot and room type, builds dotted composite meal keys from them,
' and gathers every column key into a cSqlString as "stage character, tab, code". It then walks
' every invoice row of every user and adds amounts, counts and units into the column whose key
' matches. isMatch合成後のコード_返却はIndex matches keys by comparing dotted parts as sets, ignoring a
' trailing "_1". The column array and the per-user arrays share their indices with iカラムlist, so
' the order of that list, after the optional re-sort, is the CSV column order.
Imports FCLib
Public Class 利用者請求一覧CsvCreator
    ''' <summary>
    ''' Set from the save dialog in normal runs; when isTesting is True no dialog is shown, so the
    ''' caller must set this path before calling create一覧形式CsvData.
    ''' </summary>
    Public fullFilePath As String = ""
    ''' <summary>
    ''' When True, every dialog and message box is suppressed and the CSV is written straight to
    ''' fullFilePath with File.WriteAllLines.
    ''' </summary>
    Public isTesting As Boolean = False

    ''' <summary>
    ''' Entry point: builds the column keys, tallies each invoice into per-user rows, then calls
    ''' exec新一覧表CSV出力 to write the file.
    ''' </summary>
    Public Sub create一覧形式CsvData()
        '一覧作成用の列リストの配列を初期化
        Dim list1set = New List(Of String)
        Dim list2set = New List(Of String)
        Dim list3set = New List(Of String)
        Dim list4set = New List(Of String)
        Dim list5set = New List(Of String)
        Dim list6set = New List(Of String)
        ' The room lists are split in pairs by the facility-type flags of each master entry.
        Dim 居室list介護保険施設 = New List(Of String)
        Dim 居室list介護医療院 = New List(Of String)
        Dim 多床list介護保険施設 = New List(Of String)
        Dim 多床list介護医療院 = New List(Of String)
        Dim ユニットlist介護保険施設 = New List(Of String)
        Dim ユニットlist介護医療院 = New List(Of String)
        Dim ユニット的多床list介護保険施設 = New List(Of String)
        Dim ユニット的多床list介護医療院 = New List(Of String)

        '追加料金
        For Each c保険外 As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
            ' Empty slots in the master collection are skipped.
            If c保険外 Is Nothing Then Continue For
            With c保険外
                ' A food entry goes to list6set only when both 金額 and 保険請求時の金額 exceed 1000; for
                ' example 1200 and 1300 qualify, but 1200 and 900 fall through to the slot
                ' classification below.
                If ._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.食費 AndAlso _
                 (1000 < .金額 AndAlso 1000 < .保険請求時の金額) Then
                    '介護保険の食費分の追加料金は「支給限度額管理対象」として合成後の値を使わない処理を行っている
                    list6set.Add(.課金コード) : Continue For
                End If
                ' A skipped lunch reaches no list, so it gets neither a meal-combination key nor
                ' any stage column.
                If PropIni_.Is銀の舟_老健 AndAlso ._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.食費 AndAlso
                    ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.昼食 AndAlso .金額 <= 100 Then
                    '昼食(おこのみセット)はスキップ(料理選択をすれば消去されるため)
                    Continue For
                End If
                ' An entry whose detail matches none of these branches is added to no list at all.
                If ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.朝食 Then
                    list1set.Add(.課金コード)
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.昼食 Then
                    list2set.Add(.課金コード)
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.夕食 Then
                    list3set.Add(.課金コード)
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.午前おやつ Then
                    list4set.Add(.課金コード)
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.午後おやつ Then
                    list5set.Add(.課金コード)
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室 Then
                    ' Having any of the 51, 52, 54 or 55 flags sends the code to the 介護保険施設 list;
                    ' an entry with none of them goes to the matching 介護医療院 list.
                    If .種類51_福祉施設 OrElse _
                        .種類52_保健施設 OrElse .種類54_小規模特養 OrElse .種類55_介護医療院 Then
                        居室list介護保険施設.Add(.課金コード)
                    Else
                        居室list介護医療院.Add(.課金コード)
                    End If
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 Then
                    If .種類51_福祉施設 OrElse _
                        .種類52_保健施設 OrElse .種類54_小規模特養 OrElse .種類55_介護医療院 Then
                        多床list介護保険施設.Add(.課金コード)
                    Else
                        多床list介護医療院.Add(.課金コード)
                    End If
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室 Then
                    If .種類51_福祉施設 OrElse _
                        .種類52_保健施設 OrElse .種類54_小規模特養 OrElse .種類55_介護医療院 Then
                        ユニットlist介護保険施設.Add(.課金コード)
                    Else
                        ユニットlist介護医療院.Add(.課金コード)
                    End If
                ' Here Continue For ends the iteration directly; the result is the same as falling
                ' through to the end of the With block.
                ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室 Then
                    If .種類51_福祉施設 OrElse _
                        .種類52_保健施設 OrElse .種類54_小規模特養 OrElse .種類55_介護医療院 Then
                        ユニット的多床list介護保険施設.Add(.課金コード) : Continue For
                    End If
                    ユニット的多床list介護医療院.Add(.課金コード) : Continue For
                End If
            End With
        Next
        Dim list1 = New List(Of String) '保険外サービスをフレームにする(保険料対象になるキーはフレームにはしない)
        '朝上位-----------------------------------------------------
        For Each k_朝上位 As String In list1set
            ' Each breakfast code on its own is also a key.
            Dim oya1 As String = k_朝上位 : list1.Add(k_朝上位)
            '朝-昼----------------------------
            For Each k_朝昼 As String In list2set
                Dim k2 = k_朝上位 & "." & k_朝昼 : list1.Add(k2)
                '朝-昼-夕--------------------
                For Each k_朝昼夕 As String In list3set
                    Dim k3 = k_朝上位 & "." & k_朝昼 & "." & k_朝昼夕 : list1.Add(k3)
                    '朝-午前おやつ-昼-夕
                    For Each k_午前おやつ As String In list4set
                        ' Every morning snack is placed between breakfast and lunch, and every
                        ' afternoon snack is placed between lunch and dinner.
                        Dim kn = k_朝上位 & "." & k_午前おやつ & "." & k_朝昼 &
                                "." & k_朝昼夕 : list1.Add(kn)
                        '朝-午前おやつ-昼-午後おやつ-夕
                        For Each k_午後おやつ As String In list5set
                            Dim kn2 = k_朝上位 & "." & k_午前おやつ & "." & k_朝昼 & "." & k_午後おやつ &
                                    "." & k_朝昼夕 : list1.Add(kn2)
                        Next
                    Next
                    '朝-昼-午後おやつ-夕
                    For Each k_午後おやつ As String In list5set
                        Dim kn = k_朝上位 & "." & k_朝昼 & "." & k_午後おやつ &
                            "." & k_朝昼夕 : list1.Add(kn)
                    Next
                Next
                '朝-午前おやつ-昼
                For Each k_午前おやつ As String In list4set
                    Dim kn = k_朝上位 & "." & k_午前おやつ & "." & k_朝昼 : list1.Add(kn)
                Next
                ' Only the first morning snack and the first afternoon snack form the
                ' breakfast-snack-lunch-snack key without dinner. With snacks [M1,M2] and [A1,A2]
                ' only B.M1.L.A1 is made.
                If 0 < list4set.Count AndAlso 0 < list5set.Count Then
                    Dim k4 = k_朝上位 & "." & list4set(0) & "." & k_朝昼 & "." & list5set(0) : list1.Add(k4)
                End If
                '朝-昼-午後おやつ
                For Each k_午後おやつ As String In list5set
                    Dim kn = k_朝上位 & "." & k_朝昼 & "." & k_午後おやつ : list1.Add(kn)
                Next
            Next
        Next
        '開始点 -----------------------------------------------------
        For Each k_昼上位 As String In list2set
            list1.Add(k_昼上位)
            '昼-夕--------------------
            For Each k_昼夕 As String In list3set
                Dim k3 = k_昼上位 & "." & k_昼夕 : list1.Add(k3)
                '昼-午後おやつ-夕
                For Each k_午後おやつ As String In list5set
                    Dim kn = k_昼上位 & "." & k_午後おやつ &
                        "." & k_昼夕 : list1.Add(kn)
                Next
            Next
            '昼-午後おやつ
            For Each k_午後おやつ As String In list5set
                Dim kn = k_昼上位 & "." & k_午後おやつ : list1.Add(kn)
            Next
        Next
        ' Dinner alone, and each afternoon snack followed by dinner.
        For Each k_夕上位 As String In list3set
            list1.Add(k_夕上位)
            '午後おやつ-夕
            For Each k_午後おやつ As String In list5set
                Dim kn = k_午後おやつ & "." & k_夕上位 : list1.Add(kn)
            Next
        Next

        ' Combinations that skip lunch are built from the first code of each list only: B.D, B.M,
        ' M.A, and the lone snacks M and A.
        If 0 < list1set.Count AndAlso 0 < list3set.Count Then
            list1.Add(list1set(0) & "." & list3set(0))
        End If
        If 0 < list1set.Count AndAlso 0 < list4set.Count Then
            list1.Add(list1set(0) & "." & list4set(0))
        End If
        If 0 < list4set.Count AndAlso 0 < list5set.Count Then
            list1.Add(list4set(0) & "." & list5set(0))
        End If
        If 0 < list4set.Count Then
            list1.Add(list4set(0))
        End If
        If 0 < list5set.Count Then
            list1.Add(list5set(0))
        End If
        Dim list_fix = New List(Of String)(list1.ToArray)
        For Each 合計list As List(Of String) In {list6set,
                                                居室list介護保険施設,
                                                居室list介護医療院,
                                                多床list介護保険施設,
                                                多床list介護医療院,
                                                ユニットlist介護保険施設,
                                                ユニットlist介護医療院,
                                                ユニット的多床list介護保険施設,
                                                ユニット的多床list介護医療院}
            For Each 合計key As String In 合計list
                list_fix.Add(合計key)
            Next
        Next
        Dim list1Copy = New List(Of String)(list1.ToArray)
        For Each 日誌 As cデータ_請求_利用者請求書 In c印刷_利用者請求書.請求書データ_リスト
            For Each 日誌行 As cデータ_請求_利用者請求書.c請求_1行分_データ In 日誌.行ごとの請求データ_リスト
                If 日誌行.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then
                    If 0 < InStr(日誌行.サービス名称, "社減") Then
                        list1Copy.Add(日誌行.合成後の保険外サービスコード_CSV一覧出力用) : Continue For
                    End If
                End If
                Dim 行key分割 As String() = Split(Replace(日誌行.合成後の保険外サービスコード_CSV一覧出力用, "-", ""), ".")
                For zChk = list_fix.Count - 1 To 0 Step -1
                    Dim 列key As String = list_fix(zChk)
                    Dim 列key分割 As String() = Split(列key, ".")
                    If 行key分割.Length = 列key分割.Length Then
                        Dim attendkey_true As Boolean = True
                        For Each 列部分 As String In 列key分割
                            For Each 行部分 As String In 行key分割
                                If 列部分 <> 行部分 Then
                                    attendkey_true = False : Exit For
                                End If
                            Next
                            If attendkey_true Then list_fix.RemoveAt(zChk)
                        Next
                    End If
                Next
            Next
        Next
        '保険外項目の詰め終了
        list_fix.Clear()
        Dim 存在しないKeyList = New List(Of String)
        Dim 親keyが存在_V3_101 As Boolean
        ' This array fixes the order of the stage columns: room keys first, then the list6set meal
        ' charges, then the meal combination keys.
        Dim list7set As List(Of String)() = _
            {居室list介護保険施設, _
                居室list介護医療院, _
                多床list介護保険施設, _
                多床list介護医療院, _
                ユニットlist介護保険施設, _
                ユニットlist介護医療院, _
                ユニット的多床list介護保険施設, _
                ユニット的多床list介護医療院, _
                list6set, _
                list1 _
             }
        For Each 存在しないKeyのListList As List(Of String) In list7set
            親keyが存在_V3_101 = False
            For Each 子key As String In 存在しないKeyのListList
                For Each iカラムkey As String In list_fix
                    If 子key = iカラムkey Then
                        親keyが存在_V3_101 = True : Exit For
                    End If
                Next
                If 親keyが存在_V3_101 = False Then
                    存在しないKeyList.Add(子key)
                End If
            Next
        Next
        ' Each entry's first character is a stage digit 1-4, or a space for columns without a
        ' stage. A tab follows it, then the key, and later code reads these positions with Mid.
        Dim iカラムlist As cSqlString = New cSqlString()
        ' admin_flg is fixed at True, so every admin_flg branch below runs.
        Dim admin_flg As Boolean = True '管理者権限かどうか
        If admin_flg Then
            For Each 日誌 As cデータ_請求_利用者請求書 In c印刷_利用者請求書.請求書データ_リスト
                For Each 日誌行 As cデータ_請求_利用者請求書.c請求_1行分_データ In 日誌.行ごとの請求データ_リスト
                    If 日誌行.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso
                       日誌行.明細または合計 = en.利用者請求書_行区分.明細行 Then
                    ElseIf 日誌行.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 OrElse
                           日誌行.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療 Then
                    Else
                        Continue For
                    End If
                    iカラムlist.Add(" " & vbTab & "介護" & 日誌行.サービス名称, True, "'", ",", "")
                Next
            Next
        End If
        ' Every key in list7set is added once per stage, so a meal key such as B.L yields "1\tB.L"
        ' through "4\tB.L".
        For 第n段階 = 1 To 4
            '同じキーのループにしておかないと前段階を飛ばす場合がある
            For Each iカラムList_ As List(Of String) In list7set

                For Each iカラムkey As String In iカラムList_
                    iカラムlist.Add(CStr(IIf(0 = 第n段階, 4, 第n段階)) & vbTab & iカラムkey, True, "'", ",", "")
                Next
            Next
        Next
        For Each c保険外 As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
            If c保険外 Is Nothing Then Continue For
            With c保険外
                ' Only master entries outside living and food costs become stage-less columns
                ' keyed by their charge code.
                If ._p介護保険の対象 <> cデータ_登録_保険外サービス.en居住費または食費.対象外 Then Continue For
                If 3 = fc.ToInt(.料金計算単位, False) Then Continue For '全額自費費目は飛ばす
                iカラムlist.Add(" " & vbTab & .課金コード, True, "'", ",", "")
            End With
        Next

        ' Fixed-price paid services get a "//" marker after the tab. The debug re-sort below uses
        ' it to group them, and matching compares it as part of the key.
        For Each c有料サービスマスタ In cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象, False)
            If c有料サービスマスタ Is Nothing Then
            ElseIf c有料サービスマスタ._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.固定 Then
                iカラムlist.Add(" " & vbTab & "//" & c有料サービスマスタ.課金コード, True, "'", ",", "")
            End If
        Next

        '自費分付帯サービスカラム
        '特定分(第n段階での表記は省略)
        For Each 日誌 As cデータ_請求_利用者請求書 In c印刷_利用者請求書.請求書データ_リスト
            For Each 日誌行 As cデータ_請求_利用者請求書.c請求_1行分_データ In 日誌.行ごとの請求データ_リスト
                If 日誌行.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス OrElse
                   日誌行.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス OrElse
                   日誌行.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                Else : Continue For
                End If
                Dim iカラム名 As String = ""
                ' Ordinary rows are keyed without a stage; when the unit price is set per use, the
                ' integer price becomes an extra tab field between the space and the code.
                ' Special-resident rows use the user's stage (0 becomes 4) and have every hyphen
                ' removed, so stage 2 with code "B-1.L" gives "2\tB1.L".
                If 日誌行._pあさひ荘請求書専用_特定入所者情報_区分 = cデータ_登録_保険外サービス.en居住費または食費.対象外 Then
                    If 日誌行.Is単価は都度指定 Then
                        iカラム名 = " " & vbTab & CInt(日誌行.単位数単価) & vbTab & 日誌行.合成後の保険外サービスコード_CSV一覧出力用
                    Else
                        iカラム名 = " " & vbTab & 日誌行.合成後の保険外サービスコード_CSV一覧出力用
                    End If
                Else
                    iカラム名 = CStr(IIf(0 = 日誌.特定入所者_第n段階, 4, 日誌.特定入所者_第n段階)) & vbTab & Replace(日誌行.合成後の保険外サービスコード_CSV一覧出力用, "-", "")
                End If
                ' A trailing "_1" on each code part is removed before the name is compared and
                ' stored.
                iカラム名 = System.Text.RegularExpressions.Regex.Replace(iカラム名, "(?<=[^.\t])_1(?=\.|$)", "")
                ' A new column is added only when no existing one matches, so a row whose parts
                ' are a reordering of an existing key reuses that column.
                If 0 <= isMatch合成後のコード_返却はIndex(iカラムlist, iカラム名) Then
                Else
                    iカラムlist.Add(iカラム名, True, "'", ",", "")
                End If
            Next
        Next
        ' With the debug setting non-empty, columns are regrouped. Stage-less non-numeric entries,
        ' such as care-service names and charge codes, go first and sorted. The rest follow,
        ' sorted: the stage columns, then the "//" fixed-price entries, then numeric stage-less
        ' codes.
        If "" <> PropIni.IsDebug利用者請求書一覧CSV列出力方法 Then
            Dim 介護 As New cSqlString()
            For Each sRow_項目 In iカラムlist.List
                ' Numeric stage-less codes are left out here and placed into 居宅 with a "9" marker
                ' instead.
                If " " & vbTab = Mid(sRow_項目, 1, 2) AndAlso " " & vbTab & "//" <> Mid(sRow_項目, 1, 4) Then
                    If fc.s文字関係.Is数値(Mid(sRow_項目, 3), True, True) Then
                    Else
                        介護.Add(sRow_項目, "'", ",", "")
                    End If
                End If
            Next
            Array.Sort(Of String)(介護.List)
            Dim 居宅 As New cSqlString()
            For Each sRow_項目 In iカラムlist.List
                Dim 居宅text As String = " " & vbTab & "//"
                If 居宅text = Mid(sRow_項目, 1, Len(居宅text)) Then
                    '居宅保険に関する項目 
                    居宅.Add(Replace(sRow_項目, 居宅text, "8" & vbTab & "//"), "'", ",", "")
                ElseIf " " & vbTab = Mid(sRow_項目, 1, 2) Then
                    If fc.s文字関係.Is数値(Mid(sRow_項目, 3), True, True) Then
                        '介護保険に関する項目 
                        居宅.Add("9" & Mid(sRow_項目, 2), "'", ",", "")
                    Else
                    End If
                Else
                    居宅.Add(sRow_項目, "'", ",", "")
                End If
            Next
            ' Sorting on the leading character keeps stage columns ahead of the temporary 8 and 9
            ' markers.
            Array.Sort(Of String)(居宅.List)
            iカラムlist = New cSqlString()
            For Each i1 In 介護.List
                iカラムlist.Add(i1, "'", ",", "")
            Next
            For Each i1 In 居宅.List
                If "8" = Mid(i1, 1, 1) OrElse "9" = Mid(i1, 1, 1) Then
                    ' The marker is replaced by the space again, so "9\t123" returns to " \t123"
                    ' and "8\t//X" to " \t//X".
                    iカラムlist.Add(" " & Mid(i1, 2), "'", ",", "")
                    Continue For
                End If
                iカラムlist.Add(i1, "'", ",", "")
            Next
        End If
        ' One column object per key, at the same index as in iカラムlist.
        Dim iカラム配列(iカラムlist.List.Length - 1) As cカラム_付帯サービス
        For iCostChk_zcou As Integer = 0 To iカラムlist.List.Length - 1
            Dim iColumn = New cカラム_付帯サービス
            iカラム配列(iCostChk_zcou) = iColumn
            With iColumn
                ' Mid from position 3 drops the stage character and the tab. Per-use-price keys
                ' therefore keep "price, tab, code" as their code.
                .合成後の保険サービスコード = Mid(iカラムlist.List(iCostChk_zcou), 3)
                .Set_name合成後の完全名称by保険外サービスマスタ()
                .金額 = 0
                .特定入所者_第n段階 = fc.ToInt(Mid(iカラムlist.List(iCostChk_zcou), 1, 1), False)
                ' Stage-less columns, and all columns in 生活介護版, end with stage 0, which makes the
                ' header omit the stage label.
                If fc.Is生活介護版 OrElse " " = Mid(iカラムlist.List(iCostChk_zcou), 1, 1) Then .特定入所者_第n段階 = 0
            End With
        Next

        ' One row object per invoice, in the order of 請求書データ_リスト, which the CSV lines follow.
        Dim li集計_行データList(c印刷_利用者請求書.請求書データ_リスト.Count - 1) As c行_データ
        For zCou = 0 To c印刷_利用者請求書.請求書データ_リスト.Count - 1
            '全利用者のループ付帯保険外サービスをカラムとして集計------------------------------
            Dim 請求日誌 As cデータ_請求_利用者請求書 = c印刷_利用者請求書.請求書データ_リスト(zCou)
            Dim 行データ = New c行_データ
            li集計_行データList(zCou) = 行データ
            With 行データ
                Dim c利用者情報 = mCashManager.Get利用者情報(請求日誌.FK_利用者)
                ' The insurance card is taken as of the last day of the billing month.
                Dim c保険証情報 = c利用者情報.GetHokensyoInf(fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月), False, "")
                .FK_利用者 = 請求日誌.FK_利用者
                .利用者名 = 請求日誌.氏名
                ' The payment method is looked up by the billing month as a yyyyMM integer; the
                ' value "その他" is replaced by the user's free-text method.
                .お支払い方法 = c利用者情報(fc.d日付関係.西暦YM_Int(cデータ_請求_利用者請求書.請求対象年月))
                If .お支払い方法 = "その他" Then .お支払い方法 = c利用者情報.支払方法_その他
                .保険者番号 = 請求日誌.保険者番号
                .保険者名 = mCashManager.Get保険者情報(.保険者番号).保険者名
                .被保険者番号 = 請求日誌.被保険者番号
                .要介護度 = c保険証情報.Yokaigodo
                .居宅介護支援事業所番号 = c保険証情報.SiteiJigyosyoNo43_Jno

                Dim 事業所番号_sub_PKey As String = ""
                Dim ttl_事業所PK As String = ""
                Dim 居宅介護支援_保険証記載での優先 = False
                Dim ttl_サービスPK As String = ""
                Dim ttl_サービス名 As String = ""
                ' 46 is passed when the card is a preventive one, otherwise 43; the same value
                ' selects the office name on the next statement.
                mCashManager.Get_サービス事業所情報_JigyosyoNo(CInt(IIf(c保険証情報.IsYobo, 46, 43)), c保険証情報.SiteiJigyosyoNo43_Jno, 事業所番号_sub_PKey, _
                                             ttl_事業所PK, 居宅介護支援_保険証記載での優先, _
                                             ttl_サービスPK, ttl_サービス名)
                .居宅介護支援事業所名称 = mCashManager.Get_サービス事業所情報_PK_Key(事業所番号_sub_PKey).GetKobetuMeisyo(CInt(IIf(c保険証情報.IsYobo, 46, 43)))

                .保険対象分金額 = 請求日誌.合計_利用者負担額_保険請求分
                .合計請求金額 = 請求日誌.合計_請求額
                ' The non-insurance total combines non-insurance charges with the full self-pay
                ' amount.
                .合計保険外サービス = 請求日誌.合計_利用者_保険外課金分 + 請求日誌.合計_利用者負担額_全額自費分
                .合計付帯サービス = 請求日誌.合計_利用者_付帯サービス
                .公費請求額 = 請求日誌.公費請求額
                .公費本人負担額 = 請求日誌.公費本人負担額

                ' All four arrays have one slot per column, so an index returned by the matcher
                ' addresses each of them directly.
                .付帯と保険外サービス_金額_カラムList = New Integer(iカラムlist.List.Length - 1) {}
                .付帯と保険外サービス_個数_カラムList =
                    New Integer(UBound(.付帯と保険外サービス_金額_カラムList)) {}
                .付帯と保険外サービス_単位数_カラムList =
                    New Integer(UBound(.付帯と保険外サービス_金額_カラムList)) {}
                .付帯と保険外サービス_地域単価_カラムList =
                    New Double(UBound(.付帯と保険外サービス_金額_カラムList)) {}
                For Each rowD In 請求日誌.行ごとの請求データ_リスト
                    '介護保険部分も集計をかける(合計キーは無視)
                    If rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス OrElse
                       rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス OrElse
                       rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                        ' Special-resident rows with a zero user burden are skipped entirely, so
                        ' they add neither amount nor count.
                        If rowD._pあさひ荘請求書専用_特定入所者情報_区分 <> cデータ_登録_保険外サービス.en居住費または食費.対象外 AndAlso
                           0 = rowD.あさひ荘請求書専用_特定入所者情報_利用者負担額 Then
                            Continue For
                        End If
                    ElseIf admin_flg AndAlso _
                            (rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso _
                            rowD.明細または合計 = en.利用者請求書_行区分.明細行) Then
                    ElseIf admin_flg AndAlso _
                          (rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 OrElse _
                           rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療) Then
                    Else
                        Continue For
                    End If

                    '3::合成後の行につい-----------------------
                    Dim 合成後の行 As String =
                        CStr(IIf(0 = 請求日誌.特定入所者_第n段階, 4, 請求日誌.特定入所者_第n段階)) & vbTab &
                        rowD.合成後の保険外サービスコード_CSV一覧出力用

                    '特定入所分については、単位数単価を設定値として保存するためここのみ入力値に対する変換をフォーマットと一致させる
                    If rowD.Is単価は都度指定 Then
                        合成後の行 =
                        CStr(IIf(0 = 請求日誌.特定入所者_第n段階, 4, 請求日誌.特定入所者_第n段階)) & vbTab &
                        CInt(rowD.単位数単価) & vbTab &
                        rowD.合成後の保険外サービスコード_CSV一覧出力用
                    Else
                        合成後の行 = Replace(合成後の行, "-", "")
                    End If
                    If admin_flg AndAlso _
                          (rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス OrElse _
                           rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 OrElse _
                           rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療) Then
                        合成後の行 = " " & vbTab & "介護" & rowD.サービス名称
                    End If
                    ' The stage-prefixed key is tried first; on failure its first character is
                    ' replaced by a space, so "2\tX" can fall back to the stage-less column "
                    ' \tX".
                    Dim カラムIndex As Integer = isMatch合成後のコード_返却はIndex(iカラムlist, 合成後の行)
                    If カラムIndex < 0 Then カラムIndex = isMatch合成後のコード_返却はIndex(iカラムlist, " " & Mid(合成後の行, 2))
                    If 0 <= カラムIndex Then
                        ' Care and total rows add billed units to the units array. Other rows add
                        ' an amount: 回数 times the special-resident unit price when that price is
                        ' nonzero, otherwise the user burden.
                        If admin_flg AndAlso _
                            rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス Then
                            .付帯と保険外サービス_単位数_カラムList(カラムIndex) += rowD.請求単位数
                        ElseIf admin_flg AndAlso _
                               (rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 OrElse _
                                rowD.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療) Then
                            .付帯と保険外サービス_単位数_カラムList(カラムIndex) += rowD.請求単位数
                        Else
                            If 0 <> rowD.あさひ荘請求書専用_特定入所者情報_単価 Then
                                .付帯と保険外サービス_金額_カラムList(カラムIndex) += _
                                    rowD.回数 * rowD.あさひ荘請求書専用_特定入所者情報_単価
                            Else
                                .付帯と保険外サービス_金額_カラムList(カラムIndex) += rowD.利用者負担額
                            End If
                        End If
                        ' Each matched row adds at least 1 to the count, so a row with 回数 0 still
                        ' counts once.
                        .付帯と保険外サービス_個数_カラムList(カラムIndex) += Math.Max(1, rowD.回数)
                    Else
                        ' An unmatched row adds nothing; outside testing it only raises a message
                        ' box naming the key.
                        If Me.isTesting = False Then
                            MsgBox("キーが見つからない - " & 合成後の行)
                        End If
                    End If
                Next
            End With
        Next
        ' The column order and row values are final here; the file is written from these two
        ' arrays.
        exec新一覧表CSV出力(iカラム配列, li集計_行データList)
        For Each iColumn_check1 In New cFor(Of cカラム_付帯サービス)(iカラム配列, cFor(Of cカラム_付帯サービス).en処理順.先頭から)
            For Each iColumn_check2 In New cFor(Of cカラム_付帯サービス)(iカラム配列, cFor(Of cカラム_付帯サービス).en処理順.先頭から)
                If iColumn_check1.Equals(iColumn_check2) Then Continue For
                If iColumn_check1.合成後の保険サービスコード = iColumn_check2.合成後の保険サービスコード AndAlso _
                    iColumn_check1.合成後の単価 = iColumn_check2.合成後の単価 AndAlso _
                    iColumn_check1.特定入所者_第n段階 = iColumn_check2.特定入所者_第n段階 _
                Then
                    iColumn_check1 = iColumn_check1
                End If
            Next
        Next
    End Sub


    ''' <summary>
    ''' Returns the index of the first column that matches iFindKey, or -1. A match needs the same
    ''' number of tab fields and the same first character, and, with three or more fields, the same
    ''' second field (the unit price). The last fields must have the same number of dot parts, and
    ''' each column part must equal some key part once a trailing "_1" is dropped. So "2\tL.B"
    ''' matches "2\tB.L", but " \tB.L" does not.
    ''' </summary>
    Private Function isMatch合成後のコード_返却はIndex(uniq列リスト As cSqlString, iFindKey As String) As Integer
        '請求日誌の1行目で、行に相当するiFindKeyが保持するキー項目と全てが一致する1列を返却する
        Dim keyキー As String
        Dim cキー As String
        For cou = 0 To uniq列リスト.List.Length - 1
            keyキー = ""
            cキー = ""
            Dim c2iFindKey As String() = Split(iFindKey, vbTab)
            If 0 = c2iFindKey.Length Then Return -1
            If c2iFindKey.Length > 2 Then keyキー = keyキー
            ' Only the last tab field is compared as dotted parts; the earlier fields are compared
            ' whole further down.
            keyキー = c2iFindKey(c2iFindKey.Length - 1)
            Dim sc1 As String() = Split(uniq列リスト.List(cou), vbTab)
            If 0 < sc1.Length Then cキー = sc1(sc1.Length - 1)
            Dim c2cKey As String() = Split(cキー, ".")
            Dim c2keyKEy As String() = Split(keyキー, ".")
            Dim flgMatchAll As Boolean = c2cKey.Length = c2keyKEy.Length
            For Each ck In c2cKey
                Dim iFlgMatch As Boolean = False
                For Each keykey In c2keyKEy
                    Dim cMs As String = ck
                    Dim kMs As String = keykey
                    ' Only parts longer than two characters lose a trailing "_1", so "A12_1"
                    ' becomes "A12" while a part that is just "_1" stays.
                    If 2 < Len(cMs) AndAlso "_1" = Mid(cMs, Len(cMs) - 1) Then
                        cMs = Mid(cMs, 1, Len(cMs) - 1 - 1)
                    End If
                    If 2 < Len(kMs) AndAlso "_1" = Mid(kMs, Len(kMs) - 1) Then
                        kMs = Mid(kMs, 1, Len(kMs) - 1 - 1)
                    End If
                    If cMs = kMs Then
                        iFlgMatch = True : Exit For
                    End If
                Next
                If iFlgMatch = False Then flgMatchAll = False : Exit For
            Next
            ' The first-character test keeps stage columns apart, so "1\tB.L" and "2\tB.L" never
            ' match each other.
            If flgMatchAll AndAlso c2iFindKey.Length = sc1.Length AndAlso Mid(uniq列リスト.List(cou), 1, 1) = Mid(iFindKey, 1, 1) Then
                If 2 < c2iFindKey.Length Then
                    If c2iFindKey(1) = sc1(1) Then
                        Return cou
                    End If
                Else
                    Return cou
                End If
            End If
        Next
        Return -1
    End Function
    Private Sub exec新一覧表CSV出力(iカラムList As cカラム_付帯サービス(),
                                                    i集計_行データList As c行_データ())
        ' In normal runs the user picks the path; cancelling returns without writing anything.
        If Me.isTesting = False Then
            fullFilePath = ""
            Dim sfd As New System.Windows.Forms.SaveFileDialog
            With sfd
                .Title = "利用者請求一覧CSVデータを保存するフォルダとファイル名を指定してください。"
                .CheckPathExists = True
                ' The default name is "利用者請求" followed by the last four digits of the billing
                ' month in yyyyMM form.
                If "" = .FileName Then .FileName = "利用者請求" & Mid(Format(cデータ_請求_利用者請求書.請求対象年月, "yyyyMM"), 3)
                .InitialDirectory = ""
                .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
                If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                fullFilePath = .FileName
            End With
        End If

        ' Slot 0 holds the header, and slot n+1 holds the line for the user at row index n.
        Dim csvString() As String = _
            New String(0 + i集計_行データList.Length) {}
        ' With debug True each column key produces two CSV columns: a count, and either units or
        ' an amount.
        Dim debug As Boolean = True
        Try
            ' The 15 fixed header names line up with the 15 fixed fields of each data line; the
            ' third amount field holds the summed column amounts.
            csvString(0) = "利用者名,保険者番号,保険者名,被保険者番号,要介護度,お支払方法,居宅介護支援事業所番号,居宅介護支援事業所名称,合計請求額,介護保険分請求金額,保険外サービス請求金額,保険外サービス分金額,付帯サービス分金額,公費請求額,公費本人負担額"
            For Each c In iカラムList
                Dim こーるむ名2 = c.合成後の保険サービス名称
                ' Only columns with a stage above 0 get the "【第n段階】" prefix on their name.
                If 0 < c.特定入所者_第n段階 Then
                    こーるむ名2 = CStr(IIf(0 < c.特定入所者_第n段階, "【第" & c.特定入所者_第n段階 & "段階】", CStr(IIf(fc.Is生活介護版, "", "【第4段階】")))) & c.合成後の保険サービス名称
                End If
                ' Codes beginning with 介護 get "/回数" and "/単位" headers; all other columns get "/回数"
                ' and "/金額".
                Dim isKaigo = "介護" = Mid(c.合成後の保険サービスコード, 1, 2)
                Dim kaisu = "/回数"
                Dim kingaku = "/金額"
                Dim tani = "/単位"
                Dim tani_en = "/円"
                If debug Then
                    If isKaigo Then
                        csvString(0) &= "," & こーるむ名2 & kaisu & "," & こーるむ名2 & tani
                    Else
                        csvString(0) &= "," & こーるむ名2 & kaisu & "," & こーるむ名2 & kingaku
                    End If
                Else
                    csvString(0) &= "," & こーるむ名2
                End If
            Next
            For datacountForCSV = 0 To i集計_行データList.Length - 1
                Dim c = i集計_行データList(datacountForCSV)
                ' The sum of the amount columns should equal the total bill minus the insurance
                ' portion. A mismatch is only reported in debug non-test runs, and the line is
                ' written either way.
                Dim 金額計算check As Integer = 0
                For zCho = 0 To c.付帯と保険外サービス_金額_カラムList.Length - 1
                    金額計算check += c.付帯と保険外サービス_金額_カラムList(zCho)
                Next
                If 金額計算check <> c.合計請求金額 - c.保険対象分金額 Then
                    If fc._IsDebug() And Me.isTesting = False Then
                        MsgBox(c.利用者名 & " 保険外合計金額が不一致 - 計算>" & 金額計算check & ":合計-保険分>" & (c.合計請求金額 - c.保険対象分金額))
                    End If
                End If
                ' Text fields are wrapped in double quotes and numbers are written bare; the
                ' office number "9999999999" is written as an empty field.
                csvString(datacountForCSV + 1) = _
                    """" & c.利用者名 & """,""" & c.保険者番号 & """,""" & c.保険者名 & """,""" & _
                               c.被保険者番号 & """,""" & c.要介護度 & """,""" & c.お支払い方法 & """,""" &
                                CStr(IIf("9999999999" = c.居宅介護支援事業所番号, "", c.居宅介護支援事業所番号)) & """,""" & c.居宅介護支援事業所名称 & _
                               """," & c.合計請求金額 & "," & c.保険対象分金額 & "," & _
                               金額計算check & "," & c.合計保険外サービス & "," & c.合計付帯サービス & "," & _
                               c.公費請求額 & "," & c.公費本人負担額
                Dim 数値str As String = ""
                For columnCou = 0 To c.付帯と保険外サービス_金額_カラムList.Length - 1
                    Dim endP As Integer
                    ' The value cell is left empty when both the amount and the count are zero,
                    ' and nonzero units replace the amount. For example amount 0, count 0, units 0
                    ' gives "0" then an empty cell, because the count is always written.
                    If 0 <> c.付帯と保険外サービス_金額_カラムList(columnCou) OrElse _
                       0 <> c.付帯と保険外サービス_個数_カラムList(columnCou) Then
                        endP = 0
                    Else
                        endP = 1
                    End If
                    数値str = CStr(IIf(0 <> endP, "", c.付帯と保険外サービス_金額_カラムList(columnCou)))
                    If 0 <> c.付帯と保険外サービス_単位数_カラムList(columnCou) Then
                        数値str = c.付帯と保険外サービス_単位数_カラムList(columnCou)
                    End If
                    Dim 個数str As String = c.付帯と保険外サービス_個数_カラムList(columnCou)
                    If debug Then
                        csvString(datacountForCSV + 1) &= "," & 個数str & "," & 数値str
                    Else
                        csvString(datacountForCSV + 1) &= "," & 数値str
                    End If
                Next
            Next
            ' A failed WriteAll asks whether to retry: Yes loops back to TRYAGAIN and No reports
            ' the failure and returns. The test path writes with Encoding.Default and no prompts.
            If Me.isTesting = False Then
TRYAGAIN:
                If cCsvFile.WriteAll(csvString, Me.fullFilePath) = False Then
                    If MsgBox("再度、CSVデータを出力しますか？", MsgBoxStyle.YesNo) = _
                        MsgBoxResult.No Then
                        MsgBox("CSVデータの書き出しに失敗しました。") : Exit Sub
                    Else
                        GoTo TRYAGAIN
                    End If
                End If
                MsgBox("利用者請求CSVデータを " & i集計_行データList.Length & "件 出力しました。")
            Else
                IO.File.WriteAllLines(Me.fullFilePath, csvString, System.Text.Encoding.Default)
            End If
        Catch ex As Exception
            ' Exceptions are caught for the whole build and write; in test runs they produce no
            ' message.
            If Me.isTesting = False Then MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
        End Try
    End Sub
End Class
