' Generates test users, monthly billing records and service schedules for one chosen month,
' covering the residential and short-stay services that the running edition handles. The entry
' routine first picks the insurer and shows a progress dialog. It then locks the database, clears
' the month's rows in three tables and dispatches to per-service generators based on edition flags
' and two check boxes. The facility and group-home generators follow one pattern: nested loops
' over name-part arrays create one user per combination, with the variation encoded in the user's
' name. Each user gets a confirmed monthly record plus schedule rows whose service code is found
' from a composed service name. All writes go through the single locked cAdo passed down, and the
' lock is released, or cancelled on an exception, only after every generator has returned.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D


Imports FCLib

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    Private Sub s_createテストデータ_平成26年度4月版(ByVal i作成年月 As Integer)
        Dim Ado As cAdo

        Dim j事業所情報_入所 As cCashJigyosyo = mCashManager.f_Get入所_自社事業所情報()
        Dim j事業所情報_短期 As cCashJigyosyo = mCashManager.f_Get短期_自社事業所情報()

        ' Sets the shared field mデータ_保険者. The first non-null insurer whose name contains 麻生区 is
        ' chosen and ends the loop; otherwise the field ends up holding the last non-null entry.
        ' If the list has no non-null entry, the field keeps its earlier value.
        For Each _cHokensya As cデータ_保険者 In mCashManager.mHokensyaJoho
            If _cHokensya Is Nothing Then Continue For
            If 0 < InStr(_cHokensya.保険者名, "麻生区") Then
                mデータ_保険者 = _cHokensya
                Exit For
            Else
                mデータ_保険者 = _cHokensya
            End If
        Next

        ' The dialog is shown modeless with this form as owner. Because the generators run on the
        ' UI thread, it only repaints through the explicit Refresh calls and _DoEvents.
        Dim dlg As New d請求計算_進行状況()
        dlg.Text = "テストデータ生成中..."
        dlg.Total利用者数 = 9999
        dlg.lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月)) & "分】 のテストデータを作成します..."
        dlg.lblMsg.Refresh()
        dlg.Show(Me)
        fc._DoEvents()

        ' This cAdo is the only connection the generators use. It must end in either UnLockDB on
        ' success or CancelLockDB on failure.
        Ado = mLock.LockDB()

        Try
            '利用者分の情報を削除
            Dim Delete_Tables(2)() As String
            ' Each entry pairs a table name with the WHERE clause for the target month, so running
            ' again for the same month replaces these rows instead of adding to them. User basic
            ' records are not deleted here.
            Delete_Tables(0) = New String() {"T_実績管理_月間個人実績_月単位", mV4_Ado.SQL_検索_対象年月(i作成年月)}
            Delete_Tables(1) = New String() {"T_予定管理_提供票_月間", mV4_Ado.SQL_検索_対象年月(i作成年月)}
            Delete_Tables(2) = New String() {"T_実績管理_単位数管理", mV4_Ado.SQL_検索_対象年月(i作成年月)}

            For Each Delete_Table() As String In Delete_Tables
                Ado.ExecCmd("Delete From [" & Delete_Table(0) & "] Where " & Delete_Table(1))
            Next

            ' CheckBox35 drives the residential generators and CheckBox36 the short-stay ones, and
            ' both can run in one pass. The edition checks are tested in order (老健, then 特養, then
            ' the group-home and specified-facility licences), so only one branch applies.
            If CheckBox35.Checked = True Then
                If fc.Is老健版 Then
                    s_create老健_入所_平成26年度4月版(Ado, i作成年月, j事業所情報_入所, dlg)
                Else
                    If fc.Is特養版 Then


                        ' Within 特養, the debug INI flag chooses the small-scale generator instead
                        ' of the regular one.
                        If PropIni.IsDebug_小規模特養_認証済み Then
                            s_create小特_入所_平成26年度4月版(Ado, i作成年月, j事業所情報_入所, dlg)
                        Else
                            s_create特養_入所_平成26年度4月版(Ado, i作成年月, j事業所情報_入所, dlg)
                        End If


                    ElseIf m認証.Is認証_生活介護版_GH Then
                        'GH
                        s_createGH_平成26年度4月版(Ado, "", "要介護", i作成年月, j事業所情報_入所, dlg)
                        ' The group-home generator runs once per care category, and each run
                        ' creates its own separate set of users.
                        s_createGH_平成26年度4月版(Ado, "", "要支援", i作成年月, j事業所情報_入所, dlg)
                    ElseIf m認証.Is認証_生活介護版_特定施設 Then
                        '特定施設

                        If m認証.Is認証_生活介護版_地域特定施設 Then
                            ' A community-based licence produces only a 要介護 run; the regular
                            ' licence runs for both 要介護 and 要支援.
                            s_create特定施設_平成26年度4月版(Ado, "地域", "", "要介護", i作成年月, j事業所情報_入所, dlg)
                        Else
                            s_create特定施設_平成26年度4月版(Ado, "", "", "要介護", i作成年月, j事業所情報_入所, dlg)
                            s_create特定施設_平成26年度4月版(Ado, "", "", "要支援", i作成年月, j事業所情報_入所, dlg)
                        End If
                    End If

                End If
            End If

            If CheckBox36.Checked = True Then


                If fc.Is老健版 Then
                    ' For 老健, the 要介護 and 要支援 short-stay runs come before and after the day-trip
                    ' generator, and all three use the short-stay facility cache.
                    s_create老健_ショートステイ_平成26年度4月版(Ado, "要介護", i作成年月, j事業所情報_短期, dlg)
                    s_create老健_居宅_日帰り_ショート_平成26年度4月版(Ado, i作成年月, j事業所情報_短期, dlg)

                    s_create老健_ショートステイ_平成26年度4月版(Ado, "要支援", i作成年月, j事業所情報_短期, dlg)
                ElseIf fc.Is特養版 Then
                    '情報を新規作成


                    If PropIni.IsDebug_小規模特養_認証済み Then
                        s_create特養_ショートステイ_平成26年度4月版(Ado, "要介護", i作成年月, j事業所情報_短期, dlg)
                        s_create特養_ショートステイ_平成26年度4月版(Ado, "要支援", i作成年月, j事業所情報_短期, dlg)
                    Else
                        s_create特養_ショートステイ_平成26年度4月版(Ado, "要介護", i作成年月, j事業所情報_短期, dlg)
                        s_create特養_ショートステイ_平成26年度4月版(Ado, "要支援", i作成年月, j事業所情報_短期, dlg)
                    End If


                ElseIf m認証.Is認証_生活介護版_GH Then
                    ' Group-home short stay still passes the residential facility cache. The
                    ' generator finds its own care-support office separately and attaches it to
                    ' the short-stay users.
                    s_createGH_平成26年度4月版(Ado, "短期", "要介護", i作成年月, j事業所情報_入所, dlg)
                    s_createGH_平成26年度4月版(Ado, "短期", "要支援", i作成年月, j事業所情報_入所, dlg)
                ElseIf m認証.Is認証_生活介護版_特定施設 Then
                    '短期利用特定施設


                    If m認証.Is認証_生活介護版_地域特定施設 Then
                        s_create特定施設_平成26年度4月版(Ado, "地域", "短期", "要介護", i作成年月, j事業所情報_入所, dlg)
                    Else
                        s_create特定施設_平成26年度4月版(Ado, "", "短期", "要介護", i作成年月, j事業所情報_入所, dlg)
                    End If
                End If


            End If


            ' The lock is released before the cache refresh, which receives the same cAdo together
            ' with mFK_利用者_新規追加後.
            mLock.UnLockDB(Ado)
            mCashManager.Update管理情報_利用者基本(Ado, mFK_利用者_新規追加後)

        Catch ex As Exception
            ' An exception from the deletes or from any generator cancels the lock instead of
            ' releasing it and then shows the message. The dialog is closed in either case.
            mLock.CancelLockDB(Ado)
            MsgBox("エラーで失敗しました。" & ex.Message)
        End Try

        dlg.Close()

    End Sub


    ''' <summary>
    ''' Builds specified-facility users for one combination of flags. Each flag is a marker string
    ''' compared exactly against 地域, 短期 or 要支援, and any other value leaves that option off.
    ''' </summary>
    Private Sub s_create特定施設_平成26年度4月版(ByVal adoObj As cAdo _
                                            , ByVal i地域密着型 As String _
                                            , ByVal i短期利用 As String _
                                            , ByVal i要介護状態 As String _
                                            , ByVal i作成年月 As Integer _
                                            , ByVal i事業所キャッシュ As cCashJigyosyo _
                                            , ByVal dlg As d請求計算_進行状況 _
                                    )

        Dim j事業所情報_短期 As cCashJigyosyo = Nothing

        ' Chooses the office attached to short-stay users: the first 居宅介護支援 office whose number
        ' differs from 9999999999. If every such office has that number, the last one seen is
        ' kept; if there are none, it stays Nothing.
        For Each _cKaigosyo事業所 As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If _cKaigosyo事業所 Is Nothing Then Continue For
            If _cKaigosyo事業所.GetTantoService(en提供サービス.居宅介護支援) Then
                j事業所情報_短期 = _cKaigosyo事業所
                ''検証コード生成の為 特定知事事業所で設定
                If "9999999999" <> j事業所情報_短期.事業所番号 Then Exit For
            End If
        Next


        Dim s姓() As String = New String() {"１", "２", "３", "４", "５"}
        Dim s名 As String() = New String() {"", "人欠"}

        Dim s姓_ﾌﾘｶﾞﾅ As String = "ｱ"

        ' Service types are applied in precedence order: the base type, then 地域, then 短期 (with 短期
        ' plus 地域 combined), and finally 要支援. 要支援 overrides any earlier choice with the preventive
        ' type.
        Dim t_new_サービス種類 As Integer = en提供サービス.特定施設入居者生活介護
        Dim s_new_サービス名 As String = "特定施設生活介護"

        If "地域" = i地域密着型 Then
            t_new_サービス種類 = en提供サービス.地域特定施設入居者生活介護
            s_new_サービス名 = "地域特定施設生活介護"
        End If

        If "短期" = i短期利用 Then
            t_new_サービス種類 = en提供サービス.短期利用特定施設入居者生活介護
            s_new_サービス名 = "短期特定施設生活介護"

            If "地域" = i地域密着型 Then
                t_new_サービス種類 = en提供サービス.短期利用地域特定施設入居者生活介護
                s_new_サービス名 = "短期地域特定施設生活介護"
            End If

            ' The leading kana separates the runs: ｱ for residential, ｻ for short stay, and ｲ for
            ' 要支援.
            s姓_ﾌﾘｶﾞﾅ = "ｻ"
        End If

        '要支援
        If "要支援" = i要介護状態 Then
            t_new_サービス種類 = en提供サービス.特定施設入居者生活介護予防
            s姓_ﾌﾘｶﾞﾅ = "ｲ"

            s姓 = New String() {"１", "２"}
            s_new_サービス名 = "予防特定施設生活"

        End If


        Dim s_new_サービス名_枝番号つき As String = c請求_基本.Getサービス種類名称(t_new_サービス種類, en.Getサービス種類名称_オプション.番号つき)

        If dlg IsNot Nothing Then
            With dlg.pbar進行状況
                .Minimum = 0
                .Value = 0
                ' The bar has one step per user: 2 suffixes × 5 digits = 10, or 2 × 2 = 4 for 要支援.
                .Maximum = s名.Length * s姓.Length
                .Refresh()
            End With

            dlg.lblMsg.Text = "スケジュールを作成します..."
            dlg.lblMsg.Refresh()
            fc._DoEvents()
        End If


        ' The loop names are crossed. The outer loop walks the suffix list s名 ("" and 人欠) and the
        ' inner loop walks the digit list s姓, so each suffix gets one user per digit.
        Dim _c姓 As New cFor(Of String)(s名)

        For Each s_姓 As String In _c姓

            Dim _c名 As New cFor(Of String)(s姓)

            For Each s_名 As String In _c名


                Dim i管理No As Integer = adoObj.GetRs_SelectCount("K_管理情報", "", "")

                '利用者情報
                Dim rec利用者 As New cデータ_利用者_基本

                With rec利用者
                    ' The surname starts with one kana taken from the furigana. For example, ｱ
                    ' widens to ア, becomes あ, and Mid keeps that one character. Short stay
                    ' converts it back to katakana, so ｻ becomes サ.
                    .姓 &= Mid(StrConv(StrConv(s姓_ﾌﾘｶﾞﾅ, VbStrConv.Wide), VbStrConv.Hiragana), 1, 1)

                    If "短期" = i短期利用 Then
                        .姓 = StrConv(.姓, VbStrConv.Katakana)
                    End If
                    .姓 &= s_姓
                    .姓_ﾌﾘｶﾞﾅ &= s姓_ﾌﾘｶﾞﾅ
                    ' The furigana fields append cFor's current loop position, which gives each
                    ' combination its own readings.
                    .姓_ﾌﾘｶﾞﾅ &= _c姓._pInt処理中Index

                    .名 &= s_名
                    .名_ﾌﾘｶﾞﾅ &= _c名._pInt処理中Index
                End With

                Dim j事業所情報 As cCashJigyosyo = Nothing
                If "短期" = i短期利用 Then
                    j事業所情報 = j事業所情報_短期
                End If

                ' The care level is the category plus the digit, for example 要介護３. The office
                ' passed is Nothing unless the run is short stay.
                Me.s_create利用者基本情報(adoObj, rec利用者, i要介護状態 & s_名, j事業所情報)


                If dlg IsNot Nothing Then
                    With dlg.pbar進行状況
                        ' Math.Min keeps Value at or below Maximum, since a ProgressBar throws
                        ' when Value goes past Maximum.
                        .Value = Math.Min(.Maximum, .Value + 1)
                        .Refresh()
                    End With

                    dlg.lblMsg.Text = s_new_サービス名_枝番号つき & " (" & dlg.pbar進行状況.Value & "/" & dlg.pbar進行状況.Maximum & ") " & rec利用者.姓 & " " & rec利用者.名 & " を作成中"
                    dlg.lblMsg.Refresh()
                    fc._DoEvents()
                End If



                Dim rec請求月 As New cV4_請求_月単位情報(rec利用者.PK_利用者, i作成年月)
                With rec請求月
                    .更新キー = System.Guid.NewGuid.ToString()
                    ' The key is the user key, the month and _0; for example, user 15 in 201404
                    ' gives 15_201404_0. The schedule row below uses this key as its FK_メイン.
                    .PK_メイン = .FK_利用者 & "_" & i作成年月 & "_0"
                    .状態 = "確定"  'これがないと削除されます。
                End With

                ' Each cAdo that SelectAppend yields for the table gets a new row via Append, and
                ' then the record writes itself into that row.
                For Each Ado As cAdo In New SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
                    Ado.Append()
                    rec請求月.SaveData_Ado(Ado)
                Next


                '提供票の作成
                Dim s_serviceコード_full As String = s_new_サービス名 & s_名

                ' The lookup name is the service name, then the digit, then ・suffix when a suffix
                ' exists. For example, 特定施設生活介護３・人欠 or 予防特定施設生活１.
                If "" <> s_姓 Then
                    s_serviceコード_full &= "・" & s_姓
                End If

                Dim s_serviceコード As String = findサービスコードFromサービス名称(i作成年月, t_new_サービス種類, s_serviceコード_full)

                Dim i_開始日 As Integer = 1

                Dim rec予定_提供票 As New cV4_提供票_月間DB_データ
                With rec予定_提供票
                    .更新キー = Guid.NewGuid.ToString()
                    .FK_メイン = rec請求月.PK_メイン

                    .FK_利用者 = rec利用者.PK_利用者
                    .利用者名 = (rec利用者.姓 & " " & rec利用者.名)

                    .FK_事業所 = i事業所キャッシュ.PK_サービス事業者

                    .対象年月 = i作成年月
                    .サービス種類 = t_new_サービス種類
                    .サービスコード = s_serviceコード
                    .サービスコード名称 = s_serviceコード_full

                    ' Passes start day 1 and 1 to Set実績_日付, so each user has a single schedule
                    ' entry.
                    .Set実績_日付(i_開始日, 1)
                End With


                For Each Ado As cAdo In New SelectAppend("T_予定管理_提供票_月間", adoObj)
                    Ado.Append()
                    rec予定_提供票.SaveData_Ado(Ado)
                Next

            Next

        Next

    End Sub


    ''' <summary>
    ''' Builds group-home users for one short-stay flag and one care category. Unlike the facility
    ''' generator, it has three name dimensions and writes two schedule rows per user.
    ''' </summary>
    Private Sub s_createGH_平成26年度4月版(ByVal adoObj As cAdo _
                                            , ByVal i短期利用 As String _
                                            , ByVal i要介護状態 As String _
                                            , ByVal i作成年月 As Integer _
                                            , ByVal i事業所キャッシュ As cCashJigyosyo _
                                            , ByVal dlg As d請求計算_進行状況 _
                                    )


        Dim j事業所情報_短期 As cCashJigyosyo = Nothing

        For Each _cKaigosyo事業所 As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If _cKaigosyo事業所 Is Nothing Then Continue For
            If _cKaigosyo事業所.GetTantoService(en提供サービス.居宅介護支援) Then
                j事業所情報_短期 = _cKaigosyo事業所
                '検証コード生成の為　特定事業所で設定
                If "9999999999" <> j事業所情報_短期.事業所番号 Then Exit For
            End If
        Next

        Dim s姓() As String = New String() {"１", "２", "３", "４", "５"}
        Dim s名 As String() = New String() {"", "超", "欠"}
        Dim s名_グループ1 As String() = New String() {"Ⅰ", "Ⅱ"}
        Dim s名_グループ2 As String() = New String() {"", "夜減"}


        Dim s姓_ﾌﾘｶﾞﾅ() As String = New String() {"ｱ", "ｶ"}

        Dim t_new_サービス種類 As Integer = en提供サービス.認知症共同生活介護
        Dim s_new_サービス名 As String = "認知症共同生活介護"

        ' 短期 switches the service type and the kana pair. 要支援 then chooses the preventive type
        ' according to the short-stay flag, keeps only digit ２, renames the night variant to 夜,
        ' and prefixes 予 to the service name (for example, 予短期共同生活介護).
        If "短期" = i短期利用 Then
            t_new_サービス種類 = en提供サービス.短期利用共同生活介護
            s_new_サービス名 = "短期共同生活介護"
            s姓_ﾌﾘｶﾞﾅ = New String() {"ｻ", "ﾀ"}
        End If

        '要支援
        If "要支援" = i要介護状態 Then
            If "短期" = i短期利用 Then
                t_new_サービス種類 = en提供サービス.短期利用認知症対応型共同生活介護予防
                s姓_ﾌﾘｶﾞﾅ = New String() {"ｼ", "ﾁ"}

            Else
                t_new_サービス種類 = en提供サービス.認知症対応型共同生活介護予防
                s姓_ﾌﾘｶﾞﾅ = New String() {"ｲ", "ｷ"}
            End If


                s姓 = New String() {"２"}
                s名_グループ2 = New String() {"", _
                                                "夜"}

            s_new_サービス名 = "予" & s_new_サービス名
        End If


        Dim s_new_サービス名_枝番号つき As String = c請求_基本.Getサービス種類名称(t_new_サービス種類, en.Getサービス種類名称_オプション.番号つき)

        If dlg IsNot Nothing Then
            With dlg.pbar進行状況
                .Minimum = 0
                .Value = 0
                ' 3 suffixes × 2 numerals × 5 digits = 30 steps, or 3 × 2 × 1 = 6 for 要支援. The
                ' night variants add schedule rows, not users.
                .Maximum = s名.Length * s名_グループ1.Length * s姓.Length
                .Refresh()
            End With

            dlg.lblMsg.Text = "スケジュールを作成します..."
            dlg.lblMsg.Refresh()
        End If


        ' The loop names are crossed here too: the outer loop goes over the suffixes ("", 超, 欠),
        ' the middle over Ⅰ/Ⅱ, and the inner over the digits.
        Dim _c姓 As New cFor(Of String)(s名)

        For Each s_姓 As String In _c姓

            Dim _c名_g1 As New cFor(Of String)(s名_グループ1)

            For Each s名_1 As String In _c名_g1

                Dim _c名_g2 As New cFor(Of String)(s姓)


                For Each s名_2 As String In _c名_g2


                    Dim i管理No As Integer = adoObj.GetRs_SelectCount("K_管理情報", "", "")

                    '利用者情報
                    Dim rec利用者 As New cデータ_利用者_基本

                    With rec利用者
                        ' The leading kana is chosen by the Ⅰ/Ⅱ position, followed by the numeral
                        ' and then the suffix. In the residential 要介護 run, this gives names such
                        ' as あⅠ超 and かⅡ超.
                        .姓 &= Mid(StrConv(StrConv(s姓_ﾌﾘｶﾞﾅ(_c名_g1._pInt処理中Index), VbStrConv.Wide), VbStrConv.Hiragana), 1, 1)

                        If "短期" = i短期利用 Then
                            .姓 = StrConv(.姓, VbStrConv.Katakana)
                        End If
                        .姓 &= s名_1
                        .姓 &= s_姓

                        .姓_ﾌﾘｶﾞﾅ &= s姓_ﾌﾘｶﾞﾅ(_c名_g1._pInt処理中Index)
                        .姓_ﾌﾘｶﾞﾅ &= _c姓._pInt処理中Index

                        .名 &= s名_2
                        .名_ﾌﾘｶﾞﾅ &= _c名_g2._pInt処理中Index
                    End With

                    Dim j事業所情報 As cCashJigyosyo = Nothing
                    If "短期" = i短期利用 Then
                        j事業所情報 = j事業所情報_短期
                    End If

                    Me.s_create利用者基本情報(adoObj, rec利用者, i要介護状態 & s名_2, j事業所情報)

                    If dlg IsNot Nothing Then
                        With dlg.pbar進行状況
                            .Value = Math.Min(.Maximum, .Value + 1)
                            .Refresh()
                        End With

                        dlg.lblMsg.Text = s_new_サービス名_枝番号つき & " (" & dlg.pbar進行状況.Value & "/" & dlg.pbar進行状況.Maximum & ") " & rec利用者.姓 & " " & rec利用者.名 & " を作成中"
                        dlg.lblMsg.Refresh()
                        fc._DoEvents()
                    End If


                    ' Because Select Case True has only a Case Else, its block runs for every
                    ' user.
                    Select Case True

                        Case Else
                            Dim rec請求月 As New cV4_請求_月単位情報(rec利用者.PK_利用者, i作成年月)
                            With rec請求月
                                .更新キー = System.Guid.NewGuid.ToString()
                                .PK_メイン = .FK_利用者 & "_" & i作成年月 & "_0"
                                .状態 = "確定"  'これがないと削除されます。


                            End With

                            For Each Ado As cAdo In New SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
                                Ado.Append()
                                rec請求月.SaveData_Ado(Ado)
                            Next

                            ' Writes one schedule row per night-variant entry (the plain one and
                            ' 夜減 or 夜), and both rows point to the same monthly record.
                            For Each s追加 As String In New cFor(Of String)(s名_グループ2)


                                '提供票の作成
                                Dim s_serviceコード_full As String = s_new_サービス名 & s名_1 & s名_2

                                If "" <> s追加 Then
                                    s_serviceコード_full &= "・" & s追加
                                End If

                                If "" <> s_姓 Then
                                    s_serviceコード_full &= "・" & s_姓
                                End If

                                Dim s_serviceコード As String = findサービスコードFromサービス名称(i作成年月, t_new_サービス種類, s_serviceコード_full)

                                ' The variant row passes 2 instead of 1 as the first argument to
                                ' Set実績_日付, the position where the facility generator passes its
                                ' start day, so the two rows of a user never share that value.
                                Dim 夜間追加 As Integer = 1
                                If "" <> s追加 Then
                                    夜間追加 += 1

                                End If

                                Dim rec予定_提供票 As New cV4_提供票_月間DB_データ
                                With rec予定_提供票
                                    .更新キー = Guid.NewGuid.ToString()
                                    .FK_メイン = rec請求月.PK_メイン

                                    .FK_利用者 = rec利用者.PK_利用者
                                    .利用者名 = (rec利用者.姓 & " " & rec利用者.名)

                                    .FK_事業所 = i事業所キャッシュ.PK_サービス事業者

                                    .対象年月 = i作成年月
                                    .サービス種類 = t_new_サービス種類
                                    .サービスコード = s_serviceコード
                                    .サービスコード名称 = s_serviceコード_full

                                    .Set実績_日付(夜間追加, 1)
                                End With

                                For Each Ado As cAdo In New SelectAppend("T_予定管理_提供票_月間", adoObj)
                                    Ado.Append()
                                    rec予定_提供票.SaveData_Ado(Ado)
                                Next


                            Next


                    End Select

                Next

            Next


        Next


    End Sub


End Class
