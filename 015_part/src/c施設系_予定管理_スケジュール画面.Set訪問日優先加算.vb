' Keeps facility schedule data consistent when add-on days, room bookings or unit totals change.
' Set訪問日優先加算 picks the service row a visit falls under and marks the chosen add-on codes on that
' day in the plan, optionally clearing them elsewhere. The nested comparer orders schedule display
' items, and the enum holds the plan and actual existence states used by the screen's delete
' check. c施設系_スケジュールの月展開 walks every month of a booking range and clears the days in range. It
' then writes back or deletes the touched rows and rebuilds the plan and actual unit tables for
' each touched month. c表示用_事業所別単位数 turns unit-management rows into per-office display rows whose
' text form is also their sort key.
Option Explicit On


Imports FCLib
Imports r_業務ロジック
Imports r_Com_Win
Imports System.Windows.Forms

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

#Region "サービス計画提供分の日付を設定"
    ''' <summary>
    ''' サービス計画と合わせて、初回算定日を設定 ⇒ プランと実績の両方に設定する
    ''' </summary>
    ''' <param name="i対象年月"></param>
    ''' <param name="i本体行List実績日順"></param>
    ''' <param name="i訪問日"></param>
    ''' <param name="i前月訪問最終日算定">見込みのみ</param>
    ''' <remarks>2014/4/11r オプションコードに加算コードを追加</remarks>
    ''' <remarks>同一算定日の場合は、該当する加算も更新</remarks>
    Private Function Set訪問日優先加算(ByVal i対象年月 As Integer,
                                ByVal i本体行List実績日順() As cV4_提供票_月間DB_データ,
                                ByVal i訪問日 As Date,
                                ByVal i前月訪問最終日算定 As Boolean,
                                ByVal iOptionCodes() As String, ByVal iClearOthers As Boolean,
                                Optional ByVal i算定OptionCode As String = Nothing) As cV4_提供票_月間DB_データ

        Dim iYm As Integer
        Dim i日 As Integer, i初回算定日 As Integer

        ' The visit's year-month decides the case. A visit inside i対象年月 uses its own day, while a
        ' visit in another month is replaced by a day taken from a row's actual dates.
        iYm = fc.d日付関係.西暦YM_Int(i訪問日)
        i日 = i訪問日.Day
        Dim d本体行 As cV4_提供票_月間DB_データ = Nothing
        If i対象年月 = iYm Then
            ' The list is taken in actual-date order, so this picks the last row that had started
            ' by the visit day. For rows whose first actual days are 3, 10 and 20 and a visit on
            ' the 12th, the row starting on the 10th is chosen.
            d本体行 = i本体行List実績日順.LastOrDefault(Function(d) d.Get最初の実績算定日 <= i日)
            If d本体行 Is Nothing Then
                ' A visit earlier than every row's first actual day falls back to the first row.
                ' An empty list makes First and Last throw.
                d本体行 = i本体行List実績日順.First
            End If
        Else
            ' For a visit outside the month, i訪問日 is moved to the last actual day of the last row
            ' or to the first actual day of the first row. Being ByVal, the caller's date is
            ' untouched.
            If i前月訪問最終日算定 Then
                d本体行 = i本体行List実績日順.Last
                i訪問日 = fc.d日付関係.西暦YM_Int2Date日指定(i対象年月, d本体行.Get最終の実績算定日)
            Else
                d本体行 = i本体行List実績日順.First
                i訪問日 = fc.d日付関係.西暦YM_Int2Date日指定(i対象年月, d本体行.Get最初の実績算定日)
            End If
        End If

        Dim sCode As String
        Dim d本体行_プラン As cV4_提供票_月間DB_データ
        ' Every row, every given code and days 1 to 31 are visited. Only the chosen row gets a 1,
        ' on the visit day, and only for the code matching i算定OptionCode, or for every code when
        ' it is empty. All other cells are zeroed only when iClearOthers is True, and only the
        ' plan side is written.
        For Each d本体行_プラン In i本体行List実績日順.ToArray

            For Each sCode In iOptionCodes

                'オプションコードあり、優先順位、1,5なし
                For i初回算定日 = 1 To 31

                    If d本体行_プラン Is d本体行 AndAlso (String.IsNullOrEmpty(i算定OptionCode) OrElse sCode = i算定OptionCode) Then
                        If i初回算定日 = i訪問日.Day Then
                            d本体行_プラン.Set日付(en.プランまたは実績.プラン, i初回算定日, 1, sCode)
                        ElseIf iClearOthers Then
                            d本体行_プラン.Set日付(en.プランまたは実績.プラン, i初回算定日, 0, sCode)
                        End If
                    ElseIf iClearOthers Then
                        d本体行_プラン.Set日付(en.プランまたは実績.プラン, i初回算定日, 0, sCode)
                    End If
                Next
            Next
        Next

        ' The returned row is the one the add-on was placed on.
        Return d本体行
    End Function

#End Region

#Region "サービス種類別の表示順用プロパティ"
    ''' <summary>
    ''' 表示順_サービス種類とサービスコード
    ''' </summary>
    ''' <remarks></remarks>
    Private Class cソート_月間_期間スケジュール
        Implements IComparer(Of c表示用スケジュール_共通)

        Public Function Compare(ByVal o1 As c表示用スケジュール_共通, ByVal o2 As c表示用スケジュール_共通) As Integer Implements IComparer(Of c表示用スケジュール_共通).Compare
            Dim s, s2 As String

            ' Nothing sorts before any item, and two Nothings are equal.
            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    If o1 Is Nothing Then
                        Return 0
                    Else
                        Return 1
                    End If
                End If
            End If

            ' The key joins provider, two-character service type and service code with dots, so
            ' items group by provider, then by service type, then by code. Equal keys compare as
            ' 0.
            s = o1.対象_FK_サービス事業者 & "." & Mid(o1.対象_サービス種類, 1, 2) & "." & o1.サービスコード
            s2 = o2.対象_FK_サービス事業者 & "." & Mid(o2.対象_サービス種類, 1, 2) & "." & o2.サービスコード

            If s > s2 Then
                Return 1
            ElseIf s = s2 Then
                Return 0
            Else
                Return -1
            End If

        End Function
    End Class
#End Region

    ''' <summary>
    ''' f_is実績が完全に無い状態 maps its two found flags onto these four states, and s_delete条件付き実績データ reads
    ''' them back.
    ''' </summary>
    Private Enum en予定または実績が無い状態
        予定も実績も無い
        予定のみ無い
        実績のみ無い
        予定も実績も存在する
    End Enum
End Class

Public Class c施設系_スケジュールの月展開

    ''' <summary>
    ''' ある月単位のスケジュールを削除する　部屋予約時　予定管理用
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="iFK_利用者"></param>
    ''' <param name="i開始年月日"></param>
    ''' <param name="i終了年月日"></param>
    ''' <param name="iサービス種類"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 個別利用者_部屋予約時のスケジュール削除(ByVal adoObj As cAdo, _
                                      ByVal iFK_利用者 As String, ByVal i開始年月日 As Date, _
                                      ByVal i終了年月日 As Date, ByVal iサービス種類 As String) As Boolean

        Dim i対象年月 As Integer, i開始日 As Integer, i終了日 As Integer

        Dim i日 As Integer
        Dim sKey As String

        Dim o As cAdo

        Dim b予定のみ無い時の単位数データを作成 As Boolean = False
        Dim U提供票_月間 As New List(Of cV4_提供票_月間DB_データ)


        ' One pass runs per calendar month from the start month to the end month. An empty
        ' resident key skips the loop, leaving an empty list for the final step.
        i対象年月 = fc.d日付関係.西暦YM_Int(i開始年月日)
        Do While (iFK_利用者 <> "") AndAlso (i対象年月 <= fc.d日付関係.西暦YM_Int(i終了年月日))
            b予定のみ無い時の単位数データを作成 = False

            ' Only the first month starts at the start day and only the last ends at the end day.
            ' A range from the 25th to the 5th two months later clears days 25 to month end, then
            ' the whole middle month, then days 1 to 5.
            i開始日 = fc.d日付関係.日付D_Int(i開始年月日)
            If i対象年月 <> fc.d日付関係.西暦YM_Int(i開始年月日) Then i開始日 = 1
            i終了日 = fc.d日付関係.日付D_Int(i終了年月日)
            If i対象年月 <> fc.d日付関係.西暦YM_Int(i終了年月日) Then i終了日 = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i対象年月))

            ' Rows with an empty service code are not loaded, so they are never cleared here.
            For Each o In New SelectAll("T_予定管理_提供票_月間", mV4_Ado.SQL_検索_FK_利用者(iFK_利用者) & " And " & mV4_Ado.SQL_検索_対象年月(i対象年月) & " And " & "[サービスコード] <> ''", "", adoObj)

                Dim d As New cV4_提供票_月間DB_データ : d.LoadData_Ado(o)

                Dim Is削除あり As Boolean = False
                Dim Is数入力なしの無効なデータ As Boolean = False
                ' Actual is cleared before plan, for the base code and every add-on code. Only a
                ' value in the base code or in the 外泊時費用 add-on marks the row as deleted; other
                ' add-ons are zeroed without setting the flag.
                For Each iPlnOrAct As en.プランまたは実績 In {en.プランまたは実績.実績, en.プランまたは実績.プラン}

                    '日付テーブルに入力があれば削除
                    For i日 = i開始日 To i終了日
                        If 0 < d.Get日付(iPlnOrAct, i日, "") Then Is削除あり = True
                        d.Set日付(iPlnOrAct, i日, 0, "")

                        For Each sCode In d.Getオプション_サービスコード_リスト
                            If sCode = cV4_月間スケジュール52_保健施設.Code外泊時費用 Then
                                If 0 < d.Get日付(iPlnOrAct, i日, sCode) Then Is削除あり = True
                            End If
                            d.Set日付(iPlnOrAct, i日, 0, sCode)
                        Next
                    Next

                    '最終的に予定、実績入力なしは単位数管理に実績情報を書き込まない日付テーブルの値なし、加算有、サービスコード有
                    If iPlnOrAct = en.プランまたは実績.プラン Then

                        ' This is checked after the plan pass, so it sees the row with both sides
                        ' cleared in range. A row with counts left sets the month flag, which
                        ' keeps that month's unit data out of the bulk delete below.
                        If d.Is実回数なしの無効なデータ Then
                            '日付なし オプションあり は 予定数=0 にて更新
                            Is数入力なしの無効なデータ = True
                        Else
                            'スケジュールがあると翌月展開数もクリア
                            b予定のみ無い時の単位数データを作成 = True
                        End If
                    End If
                Next

                ' A row goes to the final step if it has no counts left or if something counted
                ' was removed. Untouched rows are not saved.
                If Is数入力なしの無効なデータ = True Then
                    '数なし　削除データセットする
                    '単位数管理の該当データも削除
                    U提供票_月間.Add(d)
                Else
                    If Is削除あり Then
                        U提供票_月間.Add(d)
                        '単位数管理の該当データも削除
                    End If
                End If
            Next

            ' When no row of the month kept any count, the month and unit-count tables for both
            ' plan and actual are deleted for this resident and month.
            If b予定のみ無い時の単位数データを作成 = False Then
                '予定、実績がない状態なら単位数管理のデータ削除
                For Each sKey In New String() {"T_予定管理_月間個人予定_月単位", "T_実績管理_月間個人実績_月単位", "T_予定管理_単位数管理", "T_実績管理_単位数管理"}

                    For Each o In New SelectUpdate(sKey, mV4_Ado.SQL_検索_FK_利用者(iFK_利用者) & " And " & mV4_Ado.SQL_検索_対象年月(i対象年月), Nothing)

                        o.Delete()
                        o.Update()
                    Next
                Next
            End If

            ' Moves to the first day of the next month and takes its year-month, so the loop ends
            ' after the end month.
            i対象年月 = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i対象年月), 1))
        Loop

        個別利用者_部屋予約時のスケジュール削除 = makeDB_部屋スケジュール更新or削除(adoObj, iFK_利用者, i開始年月日, i終了年月日, U提供票_月間)

    End Function


    ''' <summary>
    ''' ある月のスケジュールを削除する　部屋予約時　予定管理用
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function makeDB_部屋スケジュール更新or削除(ByVal adoObj As cAdo, _
                                                 ByVal iFK_利用者 As String, _
                                                 ByVal i開始年月日 As Date, _
                                                 ByVal i終了年月日 As Date, _
                                                 ByVal i削除用_提供票データ_リスト As List(Of cV4_提供票_月間DB_データ)) As Boolean

        ' Collects the year-month of each queued row for the rebuild loop below.
        Dim i対象年月 As cSqlString = New cSqlString

        For Each d提供票_月間 In i削除用_提供票データ_リスト
            ' The resident key is overwritten from each row, so the rebuild below uses the last
            ' queued row's resident.
            iFK_利用者 = d提供票_月間.FK_利用者
            i対象年月.Add(Str(d提供票_月間.対象年月), True)

            ' Rows left with no counts are deleted by their update key. Others are saved back with
            ' their cleared days.
            If d提供票_月間.Is実回数なしの無効なデータ Then
                For Each adoUpdate In New SelectUpdate("T_予定管理_提供票_月間", mV4_Ado.SQL_検索_更新キー(d提供票_月間.更新キー), adoObj)
                    adoUpdate.Delete()
                    adoUpdate.Update()
                Next
            Else
                For Each adoUpdate In New SelectUpdate("T_予定管理_提供票_月間", mV4_Ado.SQL_検索_更新キー(d提供票_月間.更新キー), adoObj)
                    d提供票_月間.SaveData_Ado(adoUpdate)
                Next
            End If
        Next

        Dim en予定実績 As en.プランまたは実績 = en.プランまたは実績.プラン
        ' Runs actual, then plan. For each collected month, the billing data is reloaded without
        ' creating initial records and the unit list is rebuilt from the saved rows. The stored
        ' unit rows for that month are then deleted and the valid rebuilt rows are inserted.
        For Each en予定実績 In New en.プランまたは実績() {en.プランまたは実績.実績, en.プランまたは実績.プラン}

            Dim i対象年月List As String = ""
            For Each i対象年月List In i対象年月.List

                Dim s提供V4_請求_利用者情報 As New cV4_請求_利用者情報
                With s提供V4_請求_利用者情報
                    .InitLoad(en予定実績, iFK_利用者, fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(i対象年月List)), en.請求_初期DB読込み_オプション.初期レコード作成なし, True, adoObj, False)
                    .Make公費情報(fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(i対象年月List)), adoObj)
                    .Make負担額減額(fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(i対象年月List)), adoObj)

                    Dim s請求_利用者情報 = .DB月単位情報_プラン
                    If en予定実績 = en.プランまたは実績.実績 Then s請求_利用者情報 = .DB月単位情報_実績
                    Dim s単位数管理_リスト = .DB単位数管理プラン_リスト
                    If en予定実績 = en.プランまたは実績.実績 Then s単位数管理_リスト = .DB単位数管理実績_リスト

                    Call .Makeサービス種類別単位数リスト初期化(en予定実績, .DB提供票_月間_リスト, s請求_利用者情報, s単位数管理_リスト)
                    .提供票_月間スケジュールリスト = .Make提供票リスト(en予定実績, .DB提供票_月間_リスト)
                    Dim 別表リスト = .Make別表リスト(en予定実績, .提供票_月間スケジュールリスト, s単位数管理_リスト, False)

                    'データの単位数削除
                    Dim TableName As String = "T_予定管理_単位数管理"
                    If en予定実績 = en.プランまたは実績.実績 Then TableName = "T_実績管理_単位数管理"

                    ' Each removed row gets log info written before the delete.
                    For Each o更新 In New SelectUpdate(TableName, mV4_Ado.SQL_検索_FK_利用者(iFK_利用者) & " And " & mV4_Ado.SQL_検索_対象年月(fc.ToInt(i対象年月List)), adoObj)
                        Call cデータ_基本.s_Putログ更新情報_ログ情報に直接書込み(o更新, "")
                        o更新.Delete()
                        o更新.Update()
                    Next

                    'データの単位数更新
                    adoObj.GetRs_Update(TableName)

                    'スケジュール表の単位数更新
                    For Each d In s単位数管理_リスト.Where(Function(td) td.Is有効なデータ)

                        ' Each inserted row gets a new GUID update key, so its key differs from
                        ' the rows just deleted.
                        adoObj.Append()
                        d.更新キー = Guid.NewGuid.ToString
                        d.SaveData_Ado(adoObj)
                        Call cデータ_基本.s_Putログ更新情報_ログ情報に直接書込み(adoObj, "")
                    Next
                    ' One Update after all appends commits the inserted rows.
                    adoObj.Update()

                End With
            Next
        Next

        ' Returns True whenever it completes. An empty queue leaves both loops idle.
        makeDB_部屋スケジュール更新or削除 = True
    End Function

End Class

''' <summary>
''' Holds one display row per provider office and two-character service type. The month's units are
''' split into total, national claim, benefit management and excess.
''' </summary>
Public Class c表示用_事業所別単位数
    Public 事業所番号 As String
    Public FK_事業所番号 As String
    Public 事業所名 As String

    Public サービス種類 As String '2ケタ
    Public 短縮_サービス種類名 As String

    Public 単位数_予定分または実績分 As Integer
    Public 単位数_国保請求 As Integer
    Public 単位数_給付管理 As Integer
    Public 単位数_超過分 As Integer
    Public 自費_優先順位 As Integer

    Public 実施チェック As Boolean
    Public サービス提供_実績確認 As Boolean

    ''' <summary>
    ''' Skips rows without an office or with zero month units. In service-provision mode it also
    ''' skips offices that are not the company's own for that service type.
    ''' </summary>
    Public Shared Function Make表示用事業所_サービス種類別リスト(ByRef iDB単位数管理_リスト As List(Of c単位数管理DB_データ)) As c表示用_事業所別単位数()

        Dim a表示用 As c表示用_事業所別単位数() = Nothing
        ReDim a表示用(-1)

        For Each d単位数管理 As c単位数管理DB_データ In iDB単位数管理_リスト
            With d単位数管理
                If .FK_サービス提供事業所番号 = "" OrElse .訪通_当月単位数 = 0 Then Continue For

                If FCLib.fc.Isサービス提供モード Then
                    '実行事業所がサービス提供事業所以外なら無視する
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(Left(.サービス種類コード, 2), .FK_サービス提供事業所番号) = False Then
                        Continue For
                    End If
                End If

                Dim c事業所 As New c表示用_事業所別単位数
                Dim cService事業所 = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス提供事業所番号)

                c事業所.FK_事業所番号 = .FK_サービス提供事業所番号
                c事業所.事業所番号 = cService事業所.事業所番号
                c事業所.サービス種類 = Left(.サービス種類コード, 2)
                c事業所.事業所名 = cService事業所.GetKobetuMeisyo(c事業所.サービス種類)
                c事業所.短縮_サービス種類名 = c請求_基本.Getサービス種類名称(c事業所.サービス種類, en.Getサービス種類名称_オプション.短縮名)

                ' A preventive type name drops "予防" and gets "（予）" appended.
                If InStr(c事業所.短縮_サービス種類名, "予防") > 0 Then
                    c事業所.短縮_サービス種類名 = Replace(c事業所.短縮_サービス種類名, "予防", "") & "（予）"
                End If

                c事業所.単位数_予定分または実績分 = .訪通_当月単位数

                ' Without a limit value, the whole total is claimed, benefit management is the
                ' within-limit units minus special add-ons, and nothing is excess. With a limit,
                ' take total 12,000, within-limit 10,000, add-ons 500 and limit 9,000: benefit
                ' management is 9,000, claim 10,500 and excess 1,500.
                If mAdo.isNullInt(.制限給付値) = True Then
                    c事業所.単位数_国保請求 = c事業所.単位数_予定分または実績分
                    c事業所.単位数_給付管理 = .単位数_支給限度内単位数 - .単位数_特地加算や療養指導など
                    c事業所.単位数_超過分 = 0

                Else
                    c事業所.単位数_給付管理 = Math.Min(.制限給付値, .単位数_支給限度内単位数)
                    c事業所.単位数_国保請求 = .単位数_支給限度内単位数
                    c事業所.単位数_国保請求 += .単位数_特地加算や療養指導など
                    c事業所.単位数_超過分 = c事業所.単位数_予定分または実績分 - c事業所.単位数_国保請求
                End If

                c事業所.自費_優先順位 = .自費_優先順位
                ' Only the flag text "1" counts as checked.
                c事業所.実施チェック = IIf(.実績回収 = "1", True, False)
                c事業所.サービス提供_実績確認 = IIf(.サービス提供_実績回収 = "1", True, False)

                ' The array grows by one slot per kept row, starting from the empty array made by
                ' ReDim to -1.
                ReDim Preserve a表示用(UBound(a表示用) + 1)
                a表示用(UBound(a表示用)) = c事業所
            End With
        Next

        ' Each row's ToString text is its sort key, so Array.Sort reorders the rows in step with
        ' the keys.
        Dim a順位() As String
        ReDim a順位(UBound(a表示用))

        For i = 0 To a表示用.Length - 1
            a順位(i) = a表示用(i).ToString
        Next

        Array.Sort(a順位, a表示用)

        Return a表示用
    End Function

    ''' <summary>
    ''' Returns the first row with the same service type and office key, or Nothing when none
    ''' matches.
    ''' </summary>
    Public Shared Function Find(ByRef iList As c表示用_事業所別単位数(), ByVal iFK_事業所 As String, ByVal iサービス種類 As String) As c表示用_事業所別単位数
        For Each d In iList
            With d
                If .サービス種類 = iサービス種類 AndAlso .FK_事業所番号 = iFK_事業所 Then
                    Return d
                End If
            End With
        Next

        Return Nothing

    End Function

    Public Overrides Function ToString() As String
        Dim s As String = ""

        Dim sサービス分類 As String = Me.サービス種類

        ' Maps a service type to a three-character group code that leads the sort key. "61"
        ' becomes "011", next to "11"; "24" becomes "521"; types not listed keep their own two
        ' characters.
        Select Case サービス種類
            Case "11", "12", "13", "14", "15", "16"
                sサービス分類 = "0" & サービス種類
            Case "61", "62", "63", "64", "65", "66"
                sサービス分類 = "0" & (fc.ToInt(サービス種類) - 50).ToString
            Case "71", "72", "74"
                sサービス分類 = "0" & サービス種類
            Case "17", "67"
                sサービス分類 = "417"
            Case "31", "34"
                sサービス分類 = "331"
            Case "21", "22", "23"
                sサービス分類 = "5" & サービス種類
            Case "24", "25", "26"
                sサービス分類 = "5" & (fc.ToInt(サービス種類) - 3).ToString
            Case "2A", "2B"
                sサービス分類 = "52A"
        End Select

        ' The group is a string, so only the width applies. It is right-aligned in three
        ' characters, which gives unlisted types a leading space. Counts get thousands separators,
        ' and 済 marks a checked row.
        s = String.Format("{0,3:000}.{1,-10} " & _
                          "全({2, -5}) " & _
                          "国({3,-5}) " & _
                          "給({4,-5}) " & _
                          "超({5,-5}) " & _
                          "★順{6}★ " & _
                          "●実 {7}●", _
                          sサービス分類, 事業所番号, _
                          Format(単位数_予定分または実績分, "#,##0"), _
                          Format(単位数_国保請求, "#,##0"), _
                          Format(単位数_給付管理, "#,##0"), _
                          Format(単位数_超過分, "#,##0"), _
                          自費_優先順位, _
                          IIf(Me.実施チェック, "済", "　"))
        Return s
    End Function
End Class
