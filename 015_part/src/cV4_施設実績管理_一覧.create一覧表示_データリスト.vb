' Loads each user's actual and planned unit counts and amounts for the base month, merges them
' into one list row per user, and then filters and draws the rows and writes a checkbox state back
' to the database. Make初期データリスト builds rows from a joined actual-results query, then adds plan
' units, then collapses everything into one entry per user key. make一覧_補助情報リスト fills m一覧_補助情報リスト,
' a per-user dictionary of summed units and amounts, which SetData1行分, Is条件_一致, Renew表示用リストBy条件一致
' and the row renderer read. That dictionary is rebuilt on each refresh and whenever Option基準年月
' differs from mOld_Option基準年月.
Option Strict Off
Option Explicit On

Imports FCLib


Partial Public Class cV4_施設実績管理_一覧
    Inherits c一覧表示_基本クラス

    '================================================================================
    '================================================================================

    '================================================================================
    '================================================================================
#If True Then

    ''' <summary>
    ''' Find-or-create helper: it returns the first list entry whose user key matches, with an empty
    ''' office or service-type argument acting as a wildcard. If nothing matches it returns a fresh
    ''' object that is not in the list, and callers spot that case by its empty user and office
    ''' keys.
    ''' </summary>
    Private Function create一覧表示_データリスト(ByVal iFK_利用者 As String, ByVal iFK_事業者 As String, ByVal iサービス種類 As String) As c一覧表示_データクラス

        For Each id In m一覧表示_データリスト
            If id.内部キー_FK_利用者 = iFK_利用者 Then
                ' An empty office argument matches any office; the aggregation step passes an
                ' empty value on purpose so that it matches by user alone.
                If "" = iFK_事業者 OrElse iFK_事業者 = id.内部キー_FK_事業者 Then
                    ' Service types are compared by their first two characters only, so for
                    ' example "1101" and "11ZZ" count as the same type.
                    If "" = iサービス種類 OrElse Mid(id.表示用_サービス種類, 1, 2) = Mid(iサービス種類, 1, 2) Then
                        Return id
                    End If
                End If
            End If
        Next

        ' This new object is not added to m一覧表示_データリスト here; the caller must add it itself.
        Return New c一覧表示_データクラス
    End Function

    ''' <summary>
    ''' Rebuilds the support-office combo from the current list and keeps the earlier selection when
    ''' its key still appears.
    ''' </summary>
    Private Sub makeCombo支援事業所()
        Dim cl = Me.画面_支援事業者combo

        ' Holds the previously selected item. Its empty key means "nothing to restore", and the
        ' code below then selects the all-offices entry.
        Dim cd As New cComboData("", "")

        '請求一覧表示はPKで扱う
        Dim iSqlStr As New cSqlString
        ' Collects the support-office keys of the rows, skipping null rows and rows with an empty
        ' key.
        For Each block In Me.一覧データリスト
            If block Is Nothing OrElse block.表示用_FK_支援事業所 = "" Then Continue For
            Call iSqlStr.Add(block.表示用_FK_支援事業所, True)
        Next

        With cl.Items
            ' The old selection is captured before Clear, because clearing the items drops it.
            If cl.SelectedItem IsNot Nothing Then cd = cl.SelectedItem
            Call .Clear()
            ' The first entry has an empty key, so index 0 is the "all support offices" choice.
            Call .Add(New cComboData("(全支援事業者)", ""))

            For Each id In iSqlStr.List

                ' The support-office name is used when it is set; otherwise the general office
                ' name is shown.
                Dim iCash支援事業所 = mCashManager.Get_サービス事業所情報_PK_Key(id)
                Dim i支援事業所名 As String = iCash支援事業所.GetKobetuMeisyo(en_請求管理_事業所情報.支援事業所名)
                If "" = i支援事業所名 Then i支援事業所名 = iCash支援事業所.GetKobetuMeisyo(en_請求管理_事業所情報.事業所名)

                Dim cdd As New cComboData(i支援事業所名, id)
                Call .Add(cdd)
                ' When the old selection's key is found again, cd is switched to the new item
                ' object so that the selection is restored to an item actually in the list.
                If cdd.内部キー = cd.内部キー Then cd = cdd
            Next

        End With

        If "" = cd.内部キー Then
            cl.SelectedIndex = 0

        Else
            cl.SelectedItem = cd
        End If

    End Sub

#End If

    '================================================================================
    '================================================================================
    Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
        ' The list is recreated on each call, and row indexes are numbered from 0 for entries that
        ' are created new.
        m一覧表示_データリスト = New List(Of c一覧表示_データクラス)
        Dim i行Index As Integer = -1

        Dim ad = fc.AdoObj_Seq
        Dim iスキーマ As String = "T_実績管理_月間個人実績_月単位"
        ' The generated filter text is placed directly before the month condition in the query, so
        ' it has to end in a form that the month clause can follow.
        Dim iOptionWhereSql As String = mAdo.AdoMakeSqlWhere("M", False)
        ' Left join: each monthly actual row M picks up its non-deleted unit-table row K for the
        ' same user and month, and K's update key is exposed under an alias. Rows are ordered by
        ' user key.
        Dim iSql As String = String.Format("Select M.*, K.*, K.[更新キー] As [実績単位数TBL_更新キー], M.[FK_利用者] As [利用者], M.[レコード更新情報] As [最新更新日時], M.[請求対象外フラグ] As [請求外フラグ] " &
                                                "From {0} M Left Outer Join {3} K On K.[レコード削除情報] Is Null And K.[対象年月] = M.[対象年月] And K.[FK_利用者] = M.[FK_利用者] " &
                                                "{1} M.[対象年月] = '{2}' " &
                                                "Order By M.[FK_利用者]", iスキーマ, iOptionWhereSql, fc.d日付関係.西暦YM_Int(Option基準年月), "T_実績管理_単位数管理")

        With ad
            Call .GetRs(iSql)

            While .EOF = False

                Dim m利用者 As cCashRiyosya = mCashManager.Get利用者情報(.GetString("利用者"))
                Dim m保険 As cCashHokensyo = m利用者.GetHokensyoInf(Option基準年月)

                '介護認定の有効期間に入っていない？？？
                If "" = m利用者.simei Then
                    m利用者 = m利用者
                    ' Rows whose cached user has an empty name are skipped without producing a
                    ' list entry.
                    .MoveNext()
                    Continue While
                End If

                ' In service-provision mode, only rows whose two-character service type and office
                ' belong to the own company are kept.
                If fc.Isサービス提供モード Then
                    If mCashManager.Get自社情報().Is自社_サービス提供事業所(Mid(.GetString("サービス種類"), 1, 2), .GetString("FK_事業所")) = False Then
                        .MoveNext()
                        Continue While
                    End If
                End If

                'いったん0は除くこととする（この判断を管理者はどうするかは未検討）
                If "99" <> Mid(.GetString("サービス種類"), 1, 2) Then
                    ' Except for service type "99", rows with zero units for the current month are
                    ' dropped.
                    If 0 = .GetInt("単位数_当月利用分") Then
                        Call Debug.Print("当月単位数=0：" & m利用者.simei & " " & m利用者.PK_Key)
                        .MoveNext()
                        Continue While
                    End If
                End If

                If "1490100029_0" = .GetString("FK_事業所") Then
                    m利用者 = m利用者
                End If

                ' Looks up an existing entry for the same user, office and service-type prefix. A
                ' returned blank gets the next row index.
                Dim lc一覧表示_データクラス As c一覧表示_データクラス = create一覧表示_データリスト(.GetString("利用者"), .GetString("FK_事業所"), .GetString("サービス種類"))

                If "" = lc一覧表示_データクラス.内部キー_FK_事業者 AndAlso "" = lc一覧表示_データクラス.内部キー_FK_利用者 Then
                    i行Index += 1
                    lc一覧表示_データクラス.行Index = i行Index
                End If

                lc一覧表示_データクラス.内部キー_FK_利用者 = m利用者.PK_Key
                lc一覧表示_データクラス.表示用_サービス種類 = .GetString("サービス種類")
                lc一覧表示_データクラス.表示用_プラン状態 = .GetString("状態")
                lc一覧表示_データクラス.表示用_請求対象外 = .GetBoolean("請求外フラグ")
                lc一覧表示_データクラス.表示用_更新日時 = .GetDate("最新更新日時")
                lc一覧表示_データクラス.内部キー_実績単位数TBL_更新キー = .GetString("実績単位数TBL_更新キー")

                lc一覧表示_データクラス.表示用_利用単位数 = mAdo.Null2Int(.GetInt("単位数_当月利用分"))
                If "介03" = m利用者.Mei Then
                    Call Debug.Print("介03 = " & lc一覧表示_データクラス.表示用_利用単位数)
                End If

                lc一覧表示_データクラス.表示用_自費単位数 = mAdo.Null2Int(.GetInt("単位数_自費分"))
                lc一覧表示_データクラス.表示用_給付単位数 = mAdo.Null2Int(.GetInt("単位数_保険対象分"))

                lc一覧表示_データクラス.表示用_保険負担額 = mAdo.Null2Int(.GetInt("金額_保険負担分"))
                lc一覧表示_データクラス.表示用_公費負担額 = mAdo.Null2Int(.GetInt("金額_公費負担分"))
                ' A negative user-burden amount is clamped to 0; the other amounts are taken as
                ' stored, with null turned into 0.
                lc一覧表示_データクラス.表示用_利用者負担額 = Math.Max(0, mAdo.Null2Int(.GetInt("金額_利用者負担分")))

                ' Attaches the cached user data. Later code checks 利用者キャッシュデータ to decide whether
                ' to fill and draw a row.
                Call データセット_キャッシュ利用者(m利用者, lc一覧表示_データクラス)

                Dim m支援事業所 As cCashJigyosyo = Nothing

                lc一覧表示_データクラス.よみ = m利用者.KanaSei & " " & m利用者.KanaMei
                m一覧表示_データリスト.Add(lc一覧表示_データクラス)

                Call .MoveNext()
            End While

            ' Second pass over the plan unit table for the same month. It reuses the same
            ' connection object, so calls that start with a bare dot still read from ad.
            For Each iデータリスト In New FCLib.SelectAll("T_予定管理_単位数管理", String.Format("[対象年月] = '{0}'", fc.d日付関係.西暦YM_Int(Option基準年月)), , ad)
                If fc.Isサービス提供モード Then
                    If mCashManager.Get自社情報().Is自社_サービス提供事業所(Mid(.GetString("サービス種類"), 1, 2), .GetString("FK_事業所")) = False Then
                        Continue For
                    End If
                End If

                '既存利用者に追加
                Dim _is新規利用者 As Boolean = False
                ' Despite its name, _is新規利用者 becomes True when an entry for this user already
                ' exists. Plan units are then added to the first such entry instead of creating a
                ' new row.
                For Each id利用者 In m一覧表示_データリスト
                    Dim lc一覧表示_データクラス As c一覧表示_データクラス = id利用者
                    If lc一覧表示_データクラス.利用者キャッシュデータ.PK_Key = iデータリスト.GetString("FK_利用者") Then
                        _is新規利用者 = True
                        lc一覧表示_データクラス.表示用_計画単位数 += Null2Int(iデータリスト.GetInt("単位数_当月利用分"))
                        Exit For
                    End If
                Next

                ' No existing entry matched this user, so a plan-only row is created. Such a row
                ' carries plan units but no actual units.
                If _is新規利用者 = False Then
                    Dim m利用者 = mCashManager.Get利用者情報(iデータリスト.GetString("[FK_利用者]"))
                    Dim lc一覧表示_データクラス As c一覧表示_データクラス

                    lc一覧表示_データクラス = create一覧表示_データリスト(.GetString("[FK_利用者]"), .GetString("[FK_事業所]"), .GetString("[サービス種類]"))
                    If "" = lc一覧表示_データクラス.内部キー_FK_事業者 AndAlso "" = lc一覧表示_データクラス.内部キー_FK_利用者 Then
                        i行Index += 1
                        lc一覧表示_データクラス.行Index = i行Index
                    End If
                    lc一覧表示_データクラス.内部キー_FK_利用者 = m利用者.PK_Key
                    lc一覧表示_データクラス.表示用_サービス種類 = .GetString("[サービス種類]")
                    lc一覧表示_データクラス.表示用_更新日時 = .GetDate("レコード更新情報")

                    lc一覧表示_データクラス.表示用_計画単位数 = mAdo.Null2Int(.GetInt("単位数_当月利用分"))
                    Call データセット_キャッシュ利用者(m利用者, lc一覧表示_データクラス)
                    With m利用者
                        lc一覧表示_データクラス.よみ = .simeiKana

                        m一覧表示_データリスト.Add(lc一覧表示_データクラス)
                    End With
                End If
            Next
        End With

        '----------- 同一利用者集約 -------------
#If True Then
        ' Collapses all entries into one per user. Each pre-aggregation entry is looked up by user
        ' key alone, using empty office and service-type wildcards.
        Dim i集約前データリスト As List(Of c一覧表示_データクラス)
        i集約前データリスト = m一覧表示_データリスト
        m一覧表示_データリスト = New List(Of c一覧表示_データクラス)

        For Each lc一覧表示_データクラス As c一覧表示_データクラス In i集約前データリスト
            Dim rFK_exfieldB As String = ""
            Dim r事業所番号 As String = ""

            ' The first entry for a user gets a blank, which is added to the list below. Later
            ' entries for that user find it and accumulate into it.
            Dim id = create一覧表示_データリスト(lc一覧表示_データクラス.内部キー_FK_利用者, r事業所番号, rFK_exfieldB)
            With id
                ' Descriptive fields are overwritten, so the last entry seen for a user decides
                ' reading, plan state, service type, office and staff. Unit counts and amounts are
                ' summed.
                .よみ = lc一覧表示_データクラス.よみ
                .表示用_プラン状態 = lc一覧表示_データクラス.表示用_プラン状態
                .表示用_請求対象外 = lc一覧表示_データクラス.表示用_請求対象外
                .表示用_更新日時 = lc一覧表示_データクラス.表示用_更新日時
                .内部キー_実績単位数TBL_更新キー = lc一覧表示_データクラス.内部キー_実績単位数TBL_更新キー
                .表示用_初回加算 = lc一覧表示_データクラス.表示用_初回加算
                .表示用_運営減算 = lc一覧表示_データクラス.表示用_運営減算
                .表示用_計画単位数 += lc一覧表示_データクラス.表示用_計画単位数
                .表示用_利用単位数 += lc一覧表示_データクラス.表示用_利用単位数
                ' Benefit units are summed as used minus self-pay, not taken from the stored
                ' benefit field. For example, entries 300/50 and 200/0 give used 500, benefit
                ' 250+200=450 and self-pay 50.
                .表示用_給付単位数 += lc一覧表示_データクラス.表示用_利用単位数 - lc一覧表示_データクラス.表示用_自費単位数
                .表示用_自費単位数 += lc一覧表示_データクラス.表示用_自費単位数
                .表示用_保険負担額 += lc一覧表示_データクラス.表示用_保険負担額
                .表示用_公費負担額 += lc一覧表示_データクラス.表示用_公費負担額
                .表示用_利用者負担額 += lc一覧表示_データクラス.表示用_利用者負担額

                .表示用_実施チェック = lc一覧表示_データクラス.表示用_実施チェック
                .表示用_サービス種類 = lc一覧表示_データクラス.表示用_サービス種類
                .表示用_事業所番号 = lc一覧表示_データクラス.表示用_事業所番号
                .表示用_事業所名 = lc一覧表示_データクラス.表示用_事業所名
                .一覧表示用_担当者ID = lc一覧表示_データクラス.一覧表示用_担当者ID
                ' An empty user key marks the blank returned above, so only the first entry for
                ' each user adds a row.
                If "" = .内部キー_FK_利用者 Then
                    .内部キー_FK_利用者 = lc一覧表示_データクラス.内部キー_FK_利用者
                    m一覧表示_データリスト.Add(id)
                End If
                データセット_キャッシュ利用者(lc一覧表示_データクラス.利用者キャッシュデータ, id)
            End With
        Next
#End If

        ' Sorted ascending with cCashComparer before being published to 一覧データリスト.
        m一覧表示_データリスト.Sort(New cCashComparer(Of c一覧表示_データクラス)(en.ソート順.昇順))

        '最後にまとめてDate_利用者一覧表示に設定
        Me.一覧データリスト = m一覧表示_データリスト

        Call データセット_現在情報更新()

        ' The support-office combo is rebuilt only in service-provision mode, after the list has
        ' been published, because it reads 一覧データリスト.
        If fc.Isサービス提供モード Then
            Call makeCombo支援事業所()
        End If
    End Sub

    '================================================================================
    '================================================================================
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)
        '基本情報は既に登録されている　利用者キャッシュデータも
        '単位数関係をこれから設定する

        If Me.mOld_Option基準年月 <> Me.Option基準年月 Then
            ' When the base month has changed, the per-user totals dictionary is rebuilt before
            ' any row is filled. The month is then remembered so that later rows for the same
            ' month skip the rebuild.
            Call make一覧_補助情報リスト()

            mOld_Option基準年月 = Me.Option基準年月
            m利用者リスト.Select基準年月(Option基準年月)
        End If

        If id.利用者キャッシュデータ IsNot Nothing Then
            Dim iFindData As c一覧_補助情報 = Nothing
            With id
                ' Actual units and amounts are reset to 0 first, so a user without a dictionary
                ' entry shows zeros. Plan units are left as they are.
                .表示用_利用単位数 = 0
                .表示用_給付単位数 = 0
                .表示用_自費単位数 = 0
                .表示用_保険負担額 = 0
                .表示用_公費負担額 = 0
                .表示用_利用者負担額 = 0

                If "" <> .内部キー_FK_利用者 Then
                    If m一覧_補助情報リスト.TryGetValue(.内部キー_FK_利用者, iFindData) Then
                        If "KY000003" = .内部キー_FK_利用者 Then
                            id = id
                        End If
                        .表示用_利用単位数 = iFindData.利用単位数
                        ' Benefit units are recomputed as used minus self-pay, which matches the
                        ' aggregation rule above.
                        .表示用_給付単位数 = iFindData.利用単位数 - iFindData.自費単位数
                        .表示用_自費単位数 = iFindData.自費単位数
                        .表示用_保険負担額 = iFindData.保険分負担額
                        .表示用_公費負担額 = iFindData.公費分負担額
                        .表示用_利用者負担額 = iFindData.利用者負担額
                    End If
                End If
            End With
        End If
    End Sub

    '================================================================================
    '================================================================================
    Private Function find一覧_補助情報リスト(ByVal iFK_利用者 As String) As c一覧表示_データクラス
        ' Linear search of the main list by user key. Returns the first match, or Nothing.
        For Each id In m一覧表示_データリスト
            If id.内部キー_FK_利用者 = iFK_利用者 Then Return id
        Next

        Return Nothing
    End Function

    '================================================================================
    '================================================================================
    Public Overrides Function Is条件_一致(id As c一覧表示_データクラス) As Boolean
        ' The base class filter is applied first, and the checks below can only narrow its result.
        Dim iret As Boolean
        iret = MyBase.Is条件_一致(id)

        If iret Then
            If id.利用者キャッシュデータ IsNot Nothing Then
                Dim i補助 As c一覧_補助情報 = Nothing
                ' Users missing from the totals dictionary are hidden when they have no plan
                ' units. Users present in it are hidden when used, benefit and self-pay units and
                ' user burden are all zero. Insurance and public-fund amounts are not part of that
                ' test.
                If m一覧_補助情報リスト.TryGetValue(id.利用者キャッシュデータ.PK_Key, i補助) = False Then
                    If 0 = id.表示用_計画単位数 Then Return False
                Else
                    If 0 = i補助.利用単位数 AndAlso
                        0 = i補助.給付単位数 AndAlso
                        0 = i補助.自費単位数 AndAlso
                        0 = i補助.利用者負担額 Then Return False
                End If
            End If
        End If

        Return iret
    End Function

    '================================================================================
    '================================================================================
    Public Overrides Sub Renew表示用リストBy条件一致()
        ' Stores the on-screen month in the shared information.
        mFirstCare_共通情報.Selected実績一覧用_基準年月日 = Me.画面_基準年月

        ' The dictionary is rebuilt before the base refresh. Is条件_一致 and the loop below both read
        ' it.
        Call make一覧_補助情報リスト()

        Call MyBase.Renew表示用リストBy条件一致()

        ' Row indexes are renumbered 0..n-1 in display order after filtering.
        For i行Index = 0 To Me.表示データリスト.Count - 1
            Dim id = Me.表示データリスト.Item(i行Index)
            id.行Index = i行Index
            If fc.Isサービス提供モード Then
                Dim iFindData As c一覧_補助情報 = Nothing
                ' In service-provision mode, the displayed totals are refreshed from the
                ' dictionary that was just rebuilt.
                If m一覧_補助情報リスト.TryGetValue(id.内部キー_FK_利用者, iFindData) Then
                    id.表示用_利用単位数 = iFindData.利用単位数
                    id.表示用_給付単位数 = iFindData.利用単位数 - iFindData.自費単位数
                    id.表示用_自費単位数 = iFindData.自費単位数
                    id.表示用_保険負担額 = iFindData.保険分負担額
                    id.表示用_公費負担額 = iFindData.公費分負担額
                    id.表示用_利用者負担額 = iFindData.利用者負担額

                End If
            End If
        Next
    End Sub

    '================================================================================
    '================================================================================
    Private Sub 一覧リスト_1行編集_利用者別(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' Draws the user-specific columns at fixed x positions. The combo key becomes the cached
        ' user's key.
        cd.内部キー = id.利用者キャッシュデータ.PK_Key

        Dim c文字色 As Color
        Dim c単位数色 As Color

        c文字色 = Color.Black

        Dim i左 As Integer

        i左 = 286 + 0
        '--------- 文字列表示 -------------
        Call Create表示項目(cd, id.Dis負担割合.PadLeft(2), i左, c文字色)
        i左 += 18
        '----------------------------
        Dim pstateStr As String = "確定"
        ' Plan state shows as four blanks when empty, as the text itself when it equals "確定", and
        ' as "----" otherwise.
        If "" = id.表示用_プラン状態 Then
            pstateStr = "    "
        ElseIf pstateStr = id.表示用_プラン状態 Then
            'OK
        Else
            pstateStr = "----"
        End If
        Call Create表示項目(cd, pstateStr, i左, c文字色)
        i左 += 25
        Dim c対象外 As Color
        c対象外 = c文字色
        ' A billing-excluded row shows "外" in dark red. Otherwise a blank keeps the column
        ' aligned.
        If id.表示用_請求対象外 Then
            c対象外 = Color.FromArgb(192, 0, 0)
            Call Create表示項目(cd, "外", i左, c対象外)
        Else
            Call Create表示項目(cd, " ", i左, c対象外)
        End If

        ' These two steps move the position a net 10 past the plan-state column, so the next
        ' column starts at x = 286+18+35 = 339.
        i左 -= 25
        i左 += 35
        ' Home-care support mode shows staff, update date and add/subtract status. Other modes
        ' show the support office and a shortened date.
        If fc.Is居宅支援モード Then
            Dim s担当者com As String
            s担当者com = id.Dis担当者名
            ' The staff column defaults to Dis担当者名. It switches to the staff member's surname only
            ' when an ID is set and the surname is not empty.
            If "" <> id.一覧表示用_担当者ID Then
                Dim m職員_担当者 = mCashManager.Get職員情報(id.一覧表示用_担当者ID)
                If m職員_担当者.Sei <> "" Then
                    s担当者com = m職員_担当者.Sei
                End If
            End If
            Call Create表示項目(cd, s担当者com, i左, c文字色)
            i左 += 60

            Call Create表示項目(cd, fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(id.表示用_更新日時, , "　　  年  月  日"), i左, c文字色)
            i左 += 110

            Dim s加算減算 As String = ""
            Dim c加算減算 As Color = c文字色
            ' Builds the add/subtract text and colour from the initial-add and operation-subtract
            ' flags.
            Call c請求_月単位情報.Make加算減算_文字列(id.表示用_初回加算, id.表示用_運営減算, s加算減算, c加算減算)
            If "なし" = s加算減算 Then
                s加算減算 = " 　なし　 "
                Dim ii = New c一覧_補助情報
                ' When the result is "なし", a user missing from the totals dictionary is flagged in
                ' green with "加算要確認".
                If m一覧_補助情報リスト.TryGetValue(id.内部キー_FK_利用者, ii) = False Then
                    s加算減算 = "加算要確認"
                    c加算減算 = Color.FromArgb(0, 128, 0)
                Else
                    Dim m利用者 As cCashRiyosya = mCashManager.Get利用者情報(id.内部キー_FK_利用者)
                    Dim m保険 As cCashHokensyo = m利用者.GetHokensyoInf(Option基準年月)
                    If "" <> m保険.HihoNo Then
                        Dim iYokaigodo As Integer = fc.ToInt(cデータ_請求_国保連.伝送編集_要介護状態区分(m保険.Yokaigodo))
                        ' Care-level code 11 is treated as 20 before comparing. For example, 11
                        ' this month and 22 last month give 20 and 22, a difference of 2, which
                        ' triggers the flag.
                        If 11 = iYokaigodo Then iYokaigodo = 20
                        Dim m前月Date As Date = fc.d日付関係.翌月または前月(Me.Option基準年月, -1)
                        m保険 = m利用者.GetHokensyoInf(m前月Date)
                        If "" <> m保険.HihoNo Then
                            Dim m前月の要介護度 As Integer = fc.ToInt(cデータ_請求_国保連.伝送編集_要介護状態区分(m保険.Yokaigodo))
                            If 11 = m前月の要介護度 Then m前月の要介護度 = 20
                            ' The flag is raised only when both months have an insured number and
                            ' the codes differ by more than 1.
                            If Math.Abs(iYokaigodo - m前月の要介護度) > 1 Then
                                s加算減算 = "加算要確認"
                                c加算減算 = Color.FromArgb(0, 128, 0)
                            End If
                        End If
                    End If
                End If
            Else
                ' The label is shortened by replacing "運営基準" with "運営".
                s加算減算 = Replace(s加算減算, "運営基準", "運営")
            End If
            Call Create表示項目(cd, s加算減算, i左, c加算減算)
            i左 += 30
        Else
            Dim m支援事業所 = mCashManager.Get_サービス事業所情報_PK_Key(id.表示用_FK_支援事業所) '請求一覧表示はPKで扱う
            Dim i支援事業所名 As String = m支援事業所.GetKobetuMeisyo(en_請求管理_事業所情報.支援事業所名)
            If "" = i支援事業所名 Then i支援事業所名 = m支援事業所.GetKobetuMeisyo(en_請求管理_事業所情報.事業所名)

            ' The office name is cut to 10 characters and only the last 6 characters of the
            ' formatted date are shown, to fit the narrower columns.
            Call Create表示項目(cd, Mid(i支援事業所名, 1, 10), i左, c文字色)
            i左 += 130
            Call Create表示項目(cd, Right(fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(id.表示用_更新日時, , "　　  年  月  日"), 6), i左, c文字色)
        End If

        '--------- サービス利用料 -------------
        c単位数色 = Color.Black
        Dim s計画単位数比較記号 As String
        s計画単位数比較記号 = "="
        ' Plan above actual gives green with ">", and plan below actual gives dark red with "<".
        ' Only the actual-units column uses this colour; the plan text stays black.
        If id.表示用_計画単位数 > id.表示用_利用単位数 Then
            c単位数色 = Color.Green
            s計画単位数比較記号 = ">"
        ElseIf id.表示用_計画単位数 < id.表示用_利用単位数 Then
            c単位数色 = Color.FromArgb(192, 0, 0)
            s計画単位数比較記号 = "<"
        End If
        ' The unit and amount columns start at fixed x positions 525 and 580, and each later
        ' column is placed relative to the one before.
        i左 = 525
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_計画単位数, "##,##0"), 6) & " " & s計画単位数比較記号, i左, c文字色)
        i左 = 580
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_利用単位数, "##,##0"), 6), i左, c単位数色)
        i左 += 60
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_給付単位数, "##,##0"), 7 - 1), i左, c文字色)
        i左 += 58
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_自費単位数, "##,##0"), 7 - 1), i左, c文字色)
        i左 += 55
        ' Amounts get a yen sign and are padded to a fixed width of 8 half-width characters.
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_保険負担額, "###,##0"), 9 - 1), i左, c文字色)
        i左 += 55
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_公費負担額, "###,##0"), 9 - 1), i左, c文字色)
        i左 += 68
        Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定("\" & Format(id.表示用_利用者負担額, "###,##0"), 9 - 1), i左, c文字色)
    End Sub

    '================================================================================
    '================================================================================
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' Base drawing comes first; the user columns are added only for rows that have cached user
        ' data.
        MyBase.Display1行分(cd, id)
        If id.利用者キャッシュデータ IsNot Nothing Then
            Call 一覧リスト_1行編集_利用者別(cd, id)
        End If
    End Sub

    '================================================================================
    '================================================================================
    Private Sub クライアントForm_一覧リストCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        Dim key As String
        Dim ad As cAdo

        ' Out-of-range indexes are ignored. The index refers to the full list 一覧データリスト.
        If 0 <= Index AndAlso Index < Me.一覧データリスト.Count Then
            ' The key is the unit table's update key, taken from the left join in Make初期データリスト.
            key = Me.一覧データリスト(Index).内部キー_実績単位数TBL_更新キー
            Debug.Print("key=" & key)

            ' The database lock is taken here and released in Finally: UnLockDB on success,
            ' CancelLockDB otherwise.
            ad = mLock.LockDB()

            Dim fOk As Boolean = False
            Try
                With ad
                    ' Opens the unit-table row with this update key and stores the checkbox state
                    ' in ●実績回収. When no row matches, nothing is written, but the call still counts
                    ' as successful.
                    Call .GetRs_Update("T_実績管理_単位数管理", String.Format("[更新キー] = '{0}'", Me.一覧データリスト(Index).内部キー_実績単位数TBL_更新キー))
                    If .EOF = False Then
                        Call .SetBoolean("●実績回収", obj.IsChecked)
                        Call .Update()
                    End If
                    fOk = True
                End With

            Catch ex As Exception
                ' The message and stack trace are recorded; fOk stays False, so the lock is
                ' cancelled.
                PropLog.ErrCatchMsg = "単位数TBL の更新に失敗しました - " & ex.Message & vbCr & ex.StackTrace
            Finally
                If fOk Then
                    Call mLock.UnLockDB(ad)
                Else
                    Call mLock.CancelLockDB(ad)
                    PropLog.ExceptionLog("実績一覧のCheckBoxClick()：更新キー=" & key)
                End If
            End Try

        End If
    End Sub

    '================================================================================
    '================================================================================
    Private Sub make一覧_補助情報リスト()
        Dim key As String
        ' Builds the per-user totals dictionary for Option基準年月. Only users that have a row in the
        ' monthly actual table receive an entry.
        m一覧_補助情報リスト = New Dictionary(Of String, c一覧_補助情報)

        Dim ad As cAdo = fc.AdoObj_Seq
        Dim iWhereStr As String = ""
        Dim iWhereサービス種類Str As String = ""
        With ad
            iWhereStr = String.Format("[対象年月] = '{0}'", fc.d日付関係.西暦YM_Int(Me.Option基準年月))
            Call .GetRs_SelectAll("T_実績管理_月間個人実績_月単位", iWhereStr)

            While .EOF = False
                Dim _fk_利用者 As String = .GetString("FK_利用者")
                Dim lp一覧_補助情報 As New c一覧_補助情報
                ' TryGetValue keeps a user who appears on several monthly rows from being added
                ' twice.
                If m一覧_補助情報リスト.TryGetValue(_fk_利用者, lp一覧_補助情報) = False Then
                    lp一覧_補助情報 = New c一覧_補助情報
                    Call m一覧_補助情報リスト.Add(.GetString("FK_利用者"), lp一覧_補助情報)
                End If

                Call .MoveNext()
            End While
        End With

        Dim サービス種類 As String = CType(クライアントForm, fケア実績_利用者別_一覧).My施設_サービス種類ボタン1._選択済み_サービス種類
        ' A selected service type of "0" or empty means no service-type filter.
        If "0" = サービス種類 OrElse サービス種類 = "" Then
            iWhereサービス種類Str = ""
        Else
            ' Excludes type "99" and keeps rows that match either the selected type with its
            ' own-company office list, or its preventive counterpart type with that type's office
            ' list.
            iWhereサービス種類Str &= String.Format("SubString([サービス種類], 1, 2) <> '99' And " &
                    "((SubString([サービス種類], 1, 2) = '{0}' And [FK_事業所] = '{1}') Or " &
                    "(SubString([サービス種類], 1, 2) = '{2}' And [FK_事業所] = '{3}'))", サービス種類, mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類), c請求_基本.Get居宅To予防_サービス種類(サービス種類), mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(c請求_基本.Get居宅To予防_サービス種類(サービス種類)))
        End If
        ' The filter is wrapped in parentheses and appended after the month condition.
        If iWhereサービス種類Str <> "" Then
            iWhereサービス種類Str = " And (" & iWhereサービス種類Str & ")"
        End If
        With ad
            ' Sums units and amounts per user from the unit table for the month, using the
            ' optional filters.
            Call .GetRs(String.Format("Select [FK_利用者], Sum([単位数_当月利用分]) As [利用単位数], Sum([単位数_保険対象分]) As [給付単位数], Sum([単位数_自費分]) As [自費単位数], " &
                                        "Sum([金額_保険負担分]) As [保険分負担額], Sum([金額_公費負担分]) As [公費分負担額], Sum([金額_利用者負担分]) As [利用者負担額] " &
                                        "From [{0}] {1} [対象年月] = '{2}' {3} Group By [FK_利用者]", "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere(, False), fc.d日付関係.西暦YM_Int(Me.Option基準年月), iWhereサービス種類Str))
            While .EOF = False
                key = .GetString("FK_利用者")
                If "KY000033" = key Then
                    iWhereStr = iWhereStr
                End If
                Dim lp一覧_補助情報 As c一覧_補助情報 = Nothing
                ' Sums are stored only for users already in the dictionary. Users that appear only
                ' in the unit table are ignored, and users without sums keep a new entry's
                ' defaults.
                If m一覧_補助情報リスト.TryGetValue(key, lp一覧_補助情報) Then
                    lp一覧_補助情報.利用単位数 = mAdo.Null2Int(.GetInt("利用単位数"))
                    lp一覧_補助情報.給付単位数 = mAdo.Null2Int(.GetInt("給付単位数"))
                    lp一覧_補助情報.自費単位数 = mAdo.Null2Int(.GetInt("自費単位数"))

                    lp一覧_補助情報.保険分負担額 = mAdo.Null2Int(.GetInt("保険分負担額"))
                    lp一覧_補助情報.公費分負担額 = mAdo.Null2Int(.GetInt("公費分負担額"))
                    lp一覧_補助情報.利用者負担額 = mAdo.Null2Int(.GetInt("利用者負担額"))
                End If

                Call .MoveNext()
            End While
        End With
    End Sub

    '================================================================================
    '================================================================================
    Public Overrides Function Get選択済みキー情報() As String
        ' Returns the user key that is held in the shared information.
        Return mFirstCare_共通情報.Selected利用者Key
    End Function

    '================================================================================
    '================================================================================
    Private Sub クライアントForm_btn在所者集計Click(sender As Object, e As EventArgs)
        ' The button handler only starts printing the resident summary.
        Call exec在所者集計表印刷()
    End Sub
End Class
