' Refreshes one user's monthly schedule from the confirmed room reservation when the button is
' clicked. The method first rejects the run when the reservation is unconfirmed, when a non-wide
' 生活介護 user is 自立, when the schedule is already latest (unless Shift forces it), or when the room
' info is old-version. In 実績 mode it then shows a re-create dialog listing the backed-up 付帯 and 居住
' services; in plan mode it only asks Yes/No. Afterwards it backs up add-ons that room info lacks,
' clears day data on selected service-type rows, merges the freshly expanded schedule and restores
' the backups. It then recalculates, redisplays and logs the result.
Option Explicit On
Option Strict On
Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり
    ''' <summary>
    ''' Handler shared by the latest-info and reflect-from-room-reservation buttons; every early
    ''' Exit Sub before the backups further down leaves the monthly rows untouched.
    ''' </summary>
    Private Sub クライアントForm_btn最新の情報を反映または部屋予約から反映Click(sender As Object, e As EventArgs)
        ' Set only in the 実績 dialog path (true, then the dialog's RadioButton2 state); it later
        ' picks the backup source and whether the 居住 expansion list is rebuilt.
        Dim updated As Boolean = False

        ' Without a confirmed reservation there is nothing to expand, so the run is refused and
        ' the refusal is logged with the user, month, login user and computer name.
        If m利用者_プロパティ.Is部屋の予約確定なし Then
            MsgBox("部屋の予約が確定していないため、反映できません。")
            PropLog.PutLog("I", Run.MinorNo.ToString & " 最新に反映", m利用者_プロパティ._利用者キャッシュ.simei & "(" & m利用者_プロパティ._利用者キャッシュ.PK_Key & ")" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(m利用者_プロパティ.対象年月YYYYMM_Int), False) & "分 部屋の予約が確定していないため、反映できません" & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名 & ">", "")
            Exit Sub
        End If

        ' In the non-wide 生活介護 edition a 自立 user has nothing to expand; the wide edition continues
        ' and is handled a few lines below.
        If fc.Is生活介護版 AndAlso fc.Is生活介護_ワイド版 = False AndAlso m利用者_プロパティ._利用者キャッシュ.Is自立 Then
            MsgBox("「自立」の利用者なので、月展開する情報がありません。")
            Exit Sub
        End If

        ' Becomes true only when the user holds Shift on an already-latest schedule and answers
        ' Yes; a forced run skips the old-version check and both confirmation paths.
        Dim forceChange As Boolean = False
        ' Local copy, so the 自立 override below leaves the mIsスケジュールは最新 field unchanged.
        Dim mIsスケジュールは最新2 = mIsスケジュールは最新
        If fc.Is生活介護版 AndAlso fc.Is生活介護_ワイド版 AndAlso m利用者_プロパティ._利用者キャッシュ.Is自立 Then mIsスケジュールは最新2 = False 'ワイド版の「自立」利用者の場合、"最新なし"にしておく

        If mIsスケジュールは最新2 Then
            MsgBox("スケジュールは最新です。")
            ' Shift held when the message closes is the only way to reach the force prompt;
            ' otherwise the run is logged and aborted.
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                PropLog.PutLog("I", Run.MinorNo.ToString & " 最新に反映", m利用者_プロパティ._利用者キャッシュ.simei & "(" & m利用者_プロパティ._利用者キャッシュ.PK_Key & ")" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(m利用者_プロパティ.対象年月YYYYMM_Int), False) & "分 スケジュールは最新です" & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名 & ">", "")
                Exit Sub
            Else
                If MsgBox("強制で反映しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                Else
                    forceChange = True
                End If
            End If
        End If

        '基本的には、付帯サービスが"変わっても"、"変わらなくても"良いように、情報を再作成させる
        If forceChange = False Then
            ' Room schedules made by the older format cannot be reflected; the user must re-create
            ' them in 施設利用管理 first.
            If m利用者_プロパティ._Is部屋情報の内容は旧バージョン Then
                MsgBox("旧バージョンで作成された部屋スケジュールなので、反映できません。" & vbCr & "　※　施設利用管理で、部屋スケジュールを再作成する必要があります。")
                If forceChange AndAlso My.Computer.Keyboard.ShiftKeyDown Then
                Else
                    PropLog.PutLog("I", Run.MinorNo.ToString & " 最新に反映", m利用者_プロパティ._利用者キャッシュ.simei & "(" & m利用者_プロパティ._利用者キャッシュ.PK_Key & ")" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(m利用者_プロパティ.対象年月YYYYMM_Int), False) & "分 旧バージョンで作成された部屋情報なので、反映できません" & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名 & ">", "")
                    Exit Sub
                End If
            End If

            Dim mess As String = ""
            Dim str居住サービス文言 As String

            Dim gRoom居住Datas = m利用者_プロパティ.f_Make居住サービス_部屋情報から()


            str居住サービス文言 = ""
            If 0 < gRoom居住Datas.Count Then
                str居住サービス文言 = If(Is実績, "・居住サービス", "(確定により居住サービスにも反映)")
            End If

            Dim Data付帯list = m利用者_プロパティ.f_Make付帯サービス_元ネタ提供票データから(予定または実績モード)

            mess = mess & vbCr & "付帯サービス" & If(fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 = True, " と 居住サービス", "") & " の内訳"
            mess = mess & vbCr & "---------------------------------------------------------------"

            Dim cnt As Integer = 0
            If 0 = Data付帯list.Count Then
                mess = mess & vbCr & " (付帯) なし"
            Else
                For Each クラス在 As cデータ_登録_保険外サービス In Data付帯list
                    If 10 < cnt Then
                        mess = mess & vbCr & "   他..." : Exit For
                    End If
                    mess = mess & vbCr & " (付帯) " & fc.s文字関係.Mid_半角文字数指定(クラス在.課金名称 & "　　　　　　　　", 20, False) & "\" & Format(クラス在.金額, "#,##0")
                    cnt = cnt + 1
                Next
            End If

            '居住リストから、重複を除くように修正したので、課金コード、課金名称で重複するデータはカットする
            Dim gRoom居住Datas_2check_Dup = New List(Of cデータ_居住利用)
            For Each 在 As cデータ_居住利用 In m利用者_プロパティ.f_Make居住サービス_部屋情報から()
                Dim isFind As Boolean = False
                For Each 在_チェック As cデータ_居住利用 In gRoom居住Datas_2check_Dup
                    If 在_チェック.課金コード = 在.課金コード Then
                        isFind = True : Exit For
                    End If
                Next
                If isFind = False Then
                    gRoom居住Datas_2check_Dup.Add(在)
                End If
            Next

            If "" = mess = False AndAlso 0 < gRoom居住Datas_2check_Dup.Count Then
                mess = mess & vbCr & "･･･････････････････････････････････････････････････"
            End If

            If fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                If 0 = gRoom居住Datas_2check_Dup.Count Then
                    mess = mess & vbCr & " (居住) なし"
                End If
            End If
            For Each 在 As cデータ_居住利用 In gRoom居住Datas_2check_Dup
                If 10 < cnt Then Exit For
                mess = mess & vbCr & " (居住) " & fc.s文字関係.Mid_半角文字数指定(在.課金名称 & "　　　　　　　　", 20, False) & "\" & Format(在._金額, "#,##0")
                cnt = cnt + 1
                If 10 < cnt Then mess = mess & vbCr & "   他..."
            Next

            If Is実績 Then
                updated = True
                ' The dialog receives the current 継続支援加算Orサービス提供体制強化加算 setting as an integer and
                ' hands it back through its own property after closing.
                Dim form = New d付帯サービスと居住サービスの再作成(m利用者_プロパティ, m請求計算情報, fc.ToInt(m請求計算情報.DB月単位情報_実績.継続支援加算Orサービス提供体制強化加算, False))

                With (form)
                    ' Snapshot the current 付帯 rows first, so the list read on the next line shows
                    ' what the user would lose on re-create.
                    m利用者_プロパティ.s_Backup付帯サービス情報(m請求計算情報.DB提供票_月間_リスト) '現在の提供票付帯サービスをバックアップ用情報にput

                    Dim gBackup付帯BA_List = m利用者_プロパティ.f_Get付帯サービス情報_バックアップ_リスト()

                    Dim cashe付帯 = ""

                    ' Row limits for the summary: 10 付帯 rows normally; facility editions split the
                    ' space into 5 付帯 and 5 居住 rows.
                    Dim head_cnt As Integer = 10
                    Dim CntRoom居住 As Integer = 0
                    Dim CntCase付帯 As Integer = 0
                    Dim CntBed居住 As Integer = 0
                    If fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                        head_cnt = 5
                        CntRoom居住 = 5
                    End If
                    cashe付帯 = "【付帯サービス】" & vbCr
                    If 0 = gBackup付帯BA_List.Count Then
                        cashe付帯 = cashe付帯 & vbCr & "　算定なし"
                    Else
                        ' The loop runs one step past the limit so that step can print the
                        ' remainder. Example: head_cnt 10 and 15 items gives i 0..10, ten rows,
                        ' then "他 5 件"; with 3 items it gives i 0..2 and no remainder line.
                        For i As Integer = 0 To Math.Min(head_cnt, gBackup付帯BA_List.Count - 1)
                            If head_cnt = i Then
                                cashe付帯 = cashe付帯 & vbCr & "　　　他 " & gBackup付帯BA_List.Count - i & " 件" : Exit For
                            Else
                                CntCase付帯 = CntCase付帯 + 1
                                ' Name, code and price come from the cached 保険外サービス record for the
                                ' backed-up code, not from the backup row itself.
                                Dim cls付帯名 = mCashManager.Get保険外サービス情報(gBackup付帯BA_List(i).付帯サービス_コード)
                                Dim repeatCnt As Integer = 16
                                Dim Align As String = fc.s文字関係.Mid_半角文字数指定(cls付帯名.課金名称 & fc.s文字関係.RepeatString(repeatCnt, " "), repeatCnt, False)
                                ' Adds one space when the fitted name measures fewer than 16
                                ' bytes, keeping the price column aligned.
                                If repeatCnt > fc.s文字関係.ByteLengthFromString(Align) Then Align = Align & " "
                                cashe付帯 = cashe付帯 & vbCr & "　・" & "(" & Mid(cls付帯名.課金コード & fc.s文字関係.RepeatString(10, " "), 1, 6) & ")" & Align &
                                    fc.s文字関係.To文字列_半角文字数桁固定(" \" & Format(cls付帯名.金額, "#,##0"), 10, False) & " " &
                                    fc.s文字関係.To文字列_半角文字数桁固定(Replace(Trim(gBackup付帯BA_List(i).f_edit日付編集(c利用者_プロパティ.c付帯サービス_保存用.en日付編集.回数)), "回", ""), 5, False) & "回"
                            End If
                        Next
                    End If

                    If fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                        Dim Data居住 As List(Of cデータ_居住利用) = New List(Of cデータ_居住利用)
                        ' Existing expanded 居住 rows are grouped by 課金コード: zero-amount rows are
                        ' skipped, a repeated code only raises 個数 on the first clone, and a new
                        ' code is cloned into Data居住.
                        For Each クラス居住既存 As cデータ_居住利用 In m利用者_プロパティ.DB居住サービス_既存の展開済みデータ_リスト
                            If 0 = クラス居住既存._金額 Then
                                Continue For
                            End If
                            Dim isFind As Boolean = False
                            For Each クラス居住 In Data居住
                                If クラス居住.課金コード = クラス居住既存.課金コード Then
                                    Dim クラス居住Bind As cデータ_居住利用 = クラス居住
                                    クラス居住Bind.個数 = クラス居住Bind.個数 + 1
                                    isFind = True
                                    Exit For
                                End If
                            Next
                            If False = isFind Then
                                Dim 居住 = New cデータ_居住利用()
                                Data居住.Add(居住)
                                居住.Clone(クラス居住既存)
                                ' For the 指定 pricing unit the saved amount becomes the displayed
                                ' unit price.
                                If クラス居住既存._p料金計算単位 = cデータ_居住利用.en料金計算単位.指定 Then
                                    居住.単価 = クラス居住既存._金額 '【施設版】【中】【No.9】面談等で保存した「単価」が、加算のスケジュール一覧に反映されない
                                End If
                            End If
                        Next

                        cashe付帯 = cashe付帯 & vbCr & vbCr
                        cashe付帯 = cashe付帯 & "【居住サービス】" & vbCr
                        If 0 = Data居住.Count Then
                            cashe付帯 = cashe付帯 & vbCr & "　算定なし"
                        Else
                            ' Same overflow scheme as the 付帯 list, limited to CntRoom居住 rows,
                            ' which is 5 here.
                            For i As Integer = 0 To Math.Min(CntRoom居住, Data居住.Count - 1)
                                If CntRoom居住 = i Then
                                    cashe付帯 = cashe付帯 & vbCr & "　　　他 " & Data居住.Count - i & " 件" : Exit For
                                Else
                                    CntBed居住 = CntBed居住 + 1
                                    Dim a居住 As cデータ_居住利用 = Data居住(i)
                                    Dim codeCase居住 = Mid(a居住.課金コード & fc.s文字関係.RepeatString(6, " "), 1, 6)
                                    If "" = codeCase居住 = False Then codeCase居住 = "(" & codeCase居住 & ")"
                                    ' Shown price is CInt(_金額 / 個数); for example 3000 with 個数 3
                                    ' prints "\3,000"→"\1,000", followed by "3回".
                                    cashe付帯 = cashe付帯 & vbCr & "　・" & fc.s文字関係.Mid_半角文字数指定(codeCase居住 & a居住.課金名称 & fc.s文字関係.RepeatString(24, " "), 24, False) &
                                        (fc.s文字関係.To文字列_半角文字数桁固定(" \" & Format(CInt(a居住._金額 / a居住.個数), "###,##0"), 10, False)) & " " &
                                        (fc.s文字関係.To文字列_半角文字数桁固定(Format(a居住.個数, "#,##0"), 5, False)) & "回"
                                End If
                            Next
                        End If
                    End If

                    .Label3.Text = cashe付帯
                    ' Shrinks the dialog by the unused row slots. Example facility edition: 5 + 5
                    ' slots with 3 付帯 and 2 居住 rows drawn shrinks it by 5 × Label1.Height.
                    Dim dicHeight As Integer = (head_cnt + CntRoom居住 - (CntCase付帯 + CntBed居住)) * .Label1.Height
                    .Height = .Height - dicHeight

                    ' Facility editions keep the 居住 wording in the caption, radio buttons and
                    ' labels; other editions have it removed.
                    .Text = Replace(.Text, .m居住サービス_文言, If(fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 = True, .m居住サービス_文言, ""))
                    .RadioButton1.Text = Replace(.RadioButton1.Text, .m居住サービス_文言, If(fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 = True, .m居住サービス_文言, ""))
                    .RadioButton2.Text = Replace(.RadioButton2.Text, .m居住サービス_文言, If(fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 = True, .m居住サービス_文言, ""))
                    .Label1.Text = Replace(.Label1.Text, .m居住サービス_文言, If(fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 = True, .m居住サービス_文言, ""))
                    .Label2.Text = Replace(.Label2.Text, .m居住サービス_文言, If(fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 = True, .m居住サービス_文言, ""))

                    .Is既存の付帯サービスあり = True
                    .Is既存の居住サービスあり = True
                    .Is新規作成のため強制で再作成をデフォルトとする = False
                    ' With no target month selected the schedule is treated as new, so the dialog
                    ' defaults to a forced re-create.
                    If propSelected_対象年月_なし Then .Is新規作成のため強制で再作成をデフォルトとする = True
                    ' Cancel leaves before any monthly row is cleared or merged.
                    If .ShowDialog(クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    ' Only RadioButton2 (re-create) marks the run as updated; the other choice
                    ' keeps existing services.
                    updated = .RadioButton2.Checked
                    ' The dialog's setting is stored back as a string on the 実績 monthly record,
                    ' whichever option was chosen.
                    m請求計算情報.DB月単位情報_実績.継続支援加算Orサービス提供体制強化加算 = CStr(.継続支援加算Orサービス提供体制強化加算)
                End With
            Else
                ' Plan mode has no dialog, only this confirmation.
                If MsgBox("［部屋予約］情報を反映しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

        End If


        ' Monthly record for the current mode: plan by default, 実績 when Is実績.
        Dim gUpdate月単位情報 = m請求計算情報.DB月単位情報_プラン
        If Is実績 Then gUpdate月単位情報 = m請求計算情報.DB月単位情報_実績

        ' Stores the 医療機関連携 calculation method on the monthly record before the rows are rebuilt.
        gUpdate月単位情報.特定施設_医療機関連携 = en.enumToString(m利用者_プロパティ.特定施設_医療機関連携加算_算定方法, True) '【施設版】【中】【No.37】「最新の情報を反映」必須

        ' Writes the 多床室 摘要 reason into the monthly rows before the expansion is merged in.
        m利用者_プロパティ.s_Set多床室摘要理由_提供票月間データ(予定または実績モード, m請求計算情報.DB提供票_月間_リスト)

        ' Saves add-ons that room info cannot reproduce; s_Restore部屋情報に存在しない加算 after the merge
        ' puts them back.
        m利用者_プロパティ.s_Backup部屋情報に存在しない加算(予定または実績モード, gUpdate月単位情報, m請求計算情報.DB提供票_月間_リスト)


        '部屋情報に存在しない加算　口腔機能維持管理XX加算の現在状態のバックアップ
        Dim BackREC As New List(Of c利用者_プロパティ.c部屋情報に存在しない加算_保存用)
        ' Snapshot of the 口腔機能維持管理 add-ons in BackREC, checked per day after the merge to report
        ' which were dropped.
        c利用者_プロパティ.c部屋情報に存在しない加算_保存用.s_口腔機能維持管理XX加算_バックアップ(
            予定または実績モード, gUpdate月単位情報, BackREC, m請求計算情報.DB提供票_月間_リスト)

        '############################################################################################
        '「付帯・居住」の一連の実行スケジュール　START----------------------------------------------------
        If Is実績 Then
            ' Picks the source of the 付帯 backup that s_Restore付帯サービス情報 restores: the room-only
            ' list on re-create or a new schedule, otherwise the current monthly rows merged with
            ' the list reflected from records.
            If updated Then
                '●再作成する場合、"再作成先"は区別できないが、常にm利用者_プロパティbを使用しているので、加算のBクリア、Aだけに対し、処理はされている。
                m利用者_プロパティ.s_Backup付帯サービス情報(m利用者_プロパティ.DB提供票_部屋情報のみ反映_リスト) '再作成に備えて"居住・付帯サービス"情報を覚えておく(再作成用保存)
            Else
                If m請求計算情報.DB月単位情報_実績.Is新規スケジュール Then
                    '最新の情報を反映する際、問題のないよう、前処理として"他セットと重複しないAのみ"のサービス情報を作成しておく。
                    m利用者_プロパティ.s_Backup付帯サービス情報(m利用者_プロパティ.DB提供票_部屋情報のみ反映_リスト) '再作成に備えて"居住・付帯サービス"情報を覚えておく(再作成用保存)
                Else
                    m利用者_プロパティ.s_Backup付帯サービス情報(m請求計算情報.DB提供票_月間_リスト)
                    m利用者_プロパティ.s_Merge付帯サービス_バックアップリスト(m利用者_プロパティ.DB提供票_記録から反映後_リスト, m請求計算情報.DB提供票_月間_リスト)
                End If
            End If
        End If
        '「付帯・居住」の一連の実行スケジュール　END  ----------------------------------------------------
        '############################################################################################

        '２）　まず、実績用情報のみにセットする

        For iC As Integer = m請求計算情報.DB提供票_月間_リスト.Count - 1 To 0 Step -1
            ' Walks backwards so RemoveAt never shifts an unvisited index. Only service types
            ' 21-25, 27-28, 32-37, 38-39, 51-54 and "2A", "2B", "55" are cleared; a row of type
            ' 26, for example, hits Continue For and is kept as is.
            If 32 <= m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 AndAlso m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 <= 37 Then
            ElseIf 51 <= m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 AndAlso m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 <= 54 Then
            ElseIf 21 <= m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 AndAlso m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 <= 25 Then
            ElseIf 27 <= m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 AndAlso m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 <= 28 Then
            ElseIf 38 <= m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 AndAlso m請求計算情報.DB提供票_月間_リスト(iC).intサービス種類 <= 39 Then
            ElseIf "2A" = m請求計算情報.DB提供票_月間_リスト(iC).strサービス種類 OrElse "2B" = m請求計算情報.DB提供票_月間_リスト(iC).strサービス種類 Then
            ElseIf "55" = m請求計算情報.DB提供票_月間_リスト(iC).strサービス種類 Then '社福軽減WARNINGをこれで消す(これまでの消し方ならばstrサービス内容を空にする。こうするとGrid上の社福消し処理にひっかかりんショ)
            Else
                Continue For
            End If

            ' The clear routine takes a list, so the single row is wrapped in one.
            Dim clearのみする_リスト = New List(Of cV4_提供票_月間DB_データ)
            clearのみする_リスト.Add(m請求計算情報.DB提供票_月間_リスト(iC))

            c利用者_プロパティ.s_Clear提供票_日付情報_予定または実績部分(予定または実績モード, clearのみする_リスト)

            ' A row left with no plan and no 実績 counts after clearing is dropped entirely.
            If 0 = m請求計算情報.DB提供票_月間_リスト(iC).予定_実回数 AndAlso 0 = m請求計算情報.DB提供票_月間_リスト(iC).実績_実回数 Then
                m請求計算情報.DB提供票_月間_リスト.RemoveAt(iC)
            End If
        Next

        Using New cWaitカーソル(クライアントForm, True)

            If Is実績 = False Then
                ' Plan mode takes its 付帯 backup here, after clearing and before the merge; 実績 mode
                ' already did so above.
                m利用者_プロパティ.s_Backup付帯サービス情報(m請求計算情報.DB提供票_月間_リスト)  '現在の実績の付帯情報をバックアップする(一連の処理の中で削除してしまうので)(FINALの為)()
            End If

            ' The property object must belong to the selected user and to the billing month, or
            ' the assertion fires.
            If m利用者_プロパティ Is Nothing OrElse m利用者_プロパティ._利用者キャッシュ.PK_Key <> mSelected利用者Key OrElse m利用者_プロパティ.対象年月YYYYMM_Int <> fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初) Then
                fc._Assert(False, "利用者_プロパティ が 不正")
            End If

            ''■重要！！
            c利用者_プロパティ.s_Merge提供票データ(m請求計算情報.DB提供票_月間_リスト, m利用者_プロパティ, m利用者_プロパティ.f_Make提供票_月展開_記録反映後(True), 予定または実績モード, True)

            ' Clears add-ons that cannot be calculated together, using the mode's
            ' 継続支援加算Orサービス提供体制強化加算 setting.
            c利用者_プロパティ.Clear提供票_同時算定不可(予定または実績モード, m請求計算情報.DB提供票_月間_リスト, gUpdate月単位情報.継続支援加算Orサービス提供体制強化加算)

            ' Selects the mode's monthly record again, so the 摘要 values below go to the record
            ' m請求計算情報 holds now.
            gUpdate月単位情報 = m請求計算情報.DB月単位情報_プラン
            If Is実績 Then gUpdate月単位情報 = m請求計算情報.DB月単位情報_実績

            If fc.Is特養版 Then
                ' Expanding the 摘要 into the monthly rows allows it to be unchecked there; the
                ' value read back then goes to the monthly record.
                m利用者_プロパティ.s_Set医療連携強化加算の摘要_提供票月間データ(予定または実績モード, m請求計算情報.DB提供票_月間_リスト) 'こうする(＝月間情報に展開する)とチェック外しが出来る。
                gUpdate月単位情報.短期入所_摘要_医療連携強化加算 = m利用者_プロパティ.f_Get医療連携強化加算の摘要_提供票月間データ(予定または実績モード, m請求計算情報.DB提供票_月間_リスト)
            End If

            If fc.Is老健版 Then
                ' Same expand-then-read-back step for the 老健 重度療養管理加算.
                m利用者_プロパティ.s_Set重度療養管理加算の摘要_提供票月間データ(予定または実績モード, m請求計算情報.DB提供票_月間_リスト) 'こうする(＝月間情報に展開する)とチェック外しが出来る。
                gUpdate月単位情報.短期老健_摘要_重度療養加算 = m利用者_プロパティ.f_Get重度療養管理加算の摘要_提供票月間データ(予定または実績モード, m請求計算情報.DB提供票_月間_リスト)
            End If

            ' Restores in reverse order of the backups: add-ons missing from room info first, then
            ' 付帯 services.
            m利用者_プロパティ.s_Restore部屋情報に存在しない加算(予定または実績モード, gUpdate月単位情報, m請求計算情報.DB提供票_月間_リスト)

            m利用者_プロパティ.s_Restore付帯サービス情報(m請求計算情報.DB提供票_月間_リスト)

            '部屋情報に存在しない加算　口腔機能維持管理XX加算の指定日での算定有無
            If (予定または実績モード = en.プランまたは実績.プラン) Then
                ' Collects 口腔機能維持管理 add-ons dropped on days that now carry 外泊時費用.
                Dim gUpdateスケジュールしたので情報削除したSettings加算 As New cSqlString
                For Each 提供票月間 As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    For i As Integer = 1 To 31
                        ' For days 1 to 31, any positive 外泊時費用 count means the day may have lost a
                        ' 口腔 add-on held in BackREC.
                        If 0 < 提供票月間.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code外泊時費用) Then
                            Dim gCheckで消した口腔機能維持管理XX加算s = c利用者_プロパティ.c部屋情報に存在しない加算_保存用.Is口腔機能維持管理XX加算の指定日での算定有無(i, BackREC)
                            If 0 < gCheckで消した口腔機能維持管理XX加算s.Count Then
                                For Each 口腔機能維持XX As String In gCheckで消した口腔機能維持管理XX加算s
                                    gUpdateスケジュールしたので情報削除したSettings加算.Add(口腔機能維持XX, True, "'", ",", "")
                                Next
                            End If
                        End If
                    Next
                Next
                If gUpdateスケジュールしたので情報削除したSettings加算.IsEmpty = False Then
                    Dim msg As String = ""
                    For Each x As String In gUpdateスケジュールしたので情報削除したSettings加算.List
                        If "" <> msg Then msg = msg & vbCr
                        ' Each listed name starts at its first occurrence of "口腔".
                        msg = msg & "　・" & Mid(x, InStr(x, "口腔"))
                    Next
                    MsgBox("サービスご利用実績を削除したので、下記加算も削除しました。" & vbCr & vbCr & msg, MsgBoxStyle.Information)
                End If
            End If
        End Using

        '３）　"月展開後のスケジュール"の内容を"実績"に保存する(再展開ができないので)
        If Isプラン() Then
            ' Flags which side needs recalculation before calc請求計算 runs.
            mIsNeed請求計算_予定 = True
        Else
            mIsNeed請求計算_実績 = True
        End If

        Call calc請求計算()

        Call calc請求計算()

        ' Redraws the 提供票 and the per-office unit list from the recalculated data.
        Call dispView提供票(m請求計算情報.提供票_画面または印刷用_リスト)
        Call show事業所別単位数リスト()

        If fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
            '【施設版】【中】【No.9】面談等で保存した「単価」が、加算のスケジュール一覧に反映されない
            '【施設版】【中】【No.10】月展開後の編集　お部屋移動の金額が、月展開元の単価変更に引きずられてしまう(避け処理にて)
            If updated Then
                ' On re-create the 居住 expansion list is rebuilt from room info the same way as for
                ' a new schedule.
                m月展開用_居住サービスデータ_リスト = m利用者_プロパティ.f_Make居住サービス_部屋情報から() 'ここは新規スケジュール時と同じでよい。
            Else
                If m請求計算情報.DB月単位情報_実績.Is新規スケジュール Then
                    m月展開用_居住サービスデータ_リスト = m利用者_プロパティ.f_Make居住サービス_部屋情報から()
                Else
                    ' An existing, non-recreated schedule gets an empty 居住 expansion list.
                    m月展開用_居住サービスデータ_リスト = New List(Of cデータ_居住利用)
                End If
            End If
        End If

        ' Marks the screen as changed.
        IsUpdate = True

        Dim 編集情報詳細 As String = f_makeロギング詳細情報()
        ' Logs the expansion with the name, month, edit details from f_makeロギング詳細情報, login user
        ' and computer name.
        PropLog.PutLog("I", Run.MinorNo.ToString & " 「最新の情報を反映」ボタンによるスケジュール月展開", m請求計算情報.氏名 & " " & fc.d日付関係.和暦YM(m請求計算情報.請求年月_月初, False) & "分" & 編集情報詳細 & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名 & ">", "")

        ' Warns afterwards if the 排せつ加算 start month is not set, when needed.
        m利用者_プロパティ.Show排せつ加算開始月未設定警告IfNeeded()
    End Sub
End Class
