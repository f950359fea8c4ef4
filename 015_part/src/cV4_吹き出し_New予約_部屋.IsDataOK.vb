' Validates a room reservation before saving. It returns False at the first failed check or
' declined prompt, and True only after the closing prompts pass; a room-transfer registration
' returns True without a closing prompt. It runs two overlap queries against T_施設利用管理_部屋予約, one by
' resident and one by room, and uses 外泊 records to accept intentional sharing of a room. Only a
' confirmed reservation (予約確定フラグ) goes on to the insurance-card, admission-date,
' addition-start-date and accompanying-service checks. Holding Shift while saving lets several
' blocking errors pass.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cV4_吹き出し_New予約_部屋
    Inherits cV4_吹き出し_予約_共通

    ''' <summary>
    ''' Checks run in a fixed order and the method returns at the first blocking one, so a later
    ''' check never shows its message once an earlier check has stopped the save.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        ' The permission gate comes first, so a user without the monthly results update right sees
        ' no further prompts.
        If FCLib.PropRes.IsUser権限_月間個人実績更新機能 = False Then
            MsgBox("月間個人実績及び" & fc_.Get入所Or入居() & "期間管理の更新権限がないユーザーなので、保存できません")
            Return False
        End If

        ' The same object is used for both overlap queries below. The first loop finishes with its
        ' rows before the second query runs on it.
        Dim rs As cAdo = fc.AdoObj_Seq
        With rs

            ' A reservation with no linked resident key must carry a typed name that differs from
            ' the initial display name m初期表示_氏名; otherwise no resident can be matched in the
            ' overlap check.
            If "" = mData.FK_利用者 Then
                If m初期表示_氏名 = mData.利用者名 OrElse "" = mData.利用者名 Then
                    MsgBox("予約者氏名を入力してください。")
                    Return False
                End If
            End If
            ' For stays that are not short stays in these editions, a failed preventive-user
            ' admission check blocks the save unless Shift is held.
            If fc.Is老健版 OrElse fc.Is特養版 Or fc.Is介護医療院版 Then
                'ショートステイでないなら
                If mData._pIs利用はショートステイ = False Then
                    If f_Is予防利用者の入所指定エラーなし(mData.FK_利用者, mData.開始日, mData.終了日, クライアントForm.radio老健用.Text) = False Then
                        If My.Computer.Keyboard.ShiftKeyDown = False Then
                            Return False
                        End If
                    End If
                End If
            End If
            If "" = mData.ベッドの種類 Then
                MsgBox("居住の種類を選択してください。")
                Return False
            End If

            If fc.Is生活介護版 Then
                '特になし
            Else
            End If

            '日付重複チェック
            Dim strMsg, Where As String
            ' The first overlap query is per resident. A linked resident matches on FK_利用者, and a
            ' typed name matches on 利用者名 with each single quote doubled so the name stays a single
            ' SQL literal.
            If "" <> mData.FK_利用者 Then
                Where = FCLib.mV4_Ado.SQL_検索_FK_利用者(mData.FK_利用者, False)
            Else
                Where = "[利用者名] = '" & Replace(mData.利用者名, "'", "''") & "'"
            End If
            ' The update-key condition is added only when the record already exists, that is, when
            ' it has a 更新キー.
            If "" <> mData.更新キー Then
                Where = Where & " And " & FCLib.mV4_Ado.SQL_検索_更新キー(mData.更新キー, True)
            End If
            ' The date filter works at day level. A stored row qualifies if its start or its end
            ' falls within the new range, or if the new start lies inside the stored range.
            ' Example: stored 5/1–5/31 and new 5/10–5/12 match only through the third clause.
            Where = Where & " And (" & FCLib.mV4_Ado.SQL_検索_任意のキー_Between("開始日", FCLib.fc.d日付関係.西暦YMD(mData.開始日), FCLib.fc.d日付関係.西暦YMD(mData.終了日))
            Where = Where & " Or " & FCLib.mV4_Ado.SQL_検索_任意のキー_Between("終了日", FCLib.fc.d日付関係.西暦YMD(mData.開始日), FCLib.fc.d日付関係.西暦YMD(mData.終了日))
            Where = Where & " Or '" & FCLib.fc.d日付関係.西暦YMD(mData.開始日) & "' Between [開始日] And [終了日]"
            Where = Where & ")"
            rs.GetRs_SelectAll("T_施設利用管理_部屋予約", Where, "")

            ' The loop refines the date-only SQL match with times. Ranges that only touch do not
            ' conflict: a stored row ending 5/10 10:00 against a new start of 5/10 10:00 gives
            ' 開始日時 >= 終了日Time, and the row is skipped.
            Dim 開始日Time, 終了日Time As Date
            While rs.EOF = False
                開始日Time = rs.GetDate("開始日").Add(fc.d日付関係.Parse開始時刻(rs.GetString("開始時刻")))
                終了日Time = rs.GetDate("終了日").Add(fc.d日付関係.Parse終了時刻(rs.GetString("終了時刻")))
                If mData.終了日時 <= 開始日Time OrElse mData.開始日時 >= 終了日Time Then
                    'NG
                    rs.MoveNext()
                    Continue While
                Else
                    'OK
                    '転室
                    If rs.GetString("FK_利用者") = m初期状態のFK_利用者 AndAlso enスケジュールの登録方法 = enumスケジュールの登録方法.転室登録 Then
                        If MsgBox("転室登録を行います。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Return False
                        End If
                    Else

                        ' Dates in the message use the Japanese-era format, and hours and minutes
                        ' are added only when the time of day is not midnight.
                        Dim s, e As String
                        s = fc.d日付関係.和暦YMD(開始日Time, False)
                        If 開始日Time.TimeOfDay > TimeSpan.Zero Then
                            s &= " " & fc.d日付関係.H時M分(開始日Time, False)
                        End If
                        e = fc.d日付関係.和暦YMD(終了日Time, False)
                        If 終了日Time.TimeOfDay > TimeSpan.Zero Then
                            e &= " " & fc.d日付関係.H時M分(終了日Time, False)
                        End If
                        strMsg = "指定の予約情報では、「利用者」が重複しています。 - " _
                            & vbCr & "利用者：" & rs.GetString("利用者名") & " さん " & s & " ～ " _
                            & (If(終了日Time.Date = m無期限_退所日, "(無期限)", e))
                        MsgBox(strMsg)
                        If My.Computer.Keyboard.ShiftKeyDown = False Then
                            Return False
                        End If

                    End If
                    ' Both branches leave the loop here, so only the first conflicting row is
                    ' reported and any later overlaps for the same resident are not examined.
                    Exit While
                End If
            End While


            '日付重複チェック（部屋予約で。单に部屋単位で、期間重複を見ます。同じ利用者はチェックしません⇒新入居者がいるから）
            Dim listExists外泊外出 As New List(Of cデータ_外出外泊)
            ' The 外出/外泊 records for the new period are loaded once and reused for every
            ' conflicting room row below.
            Call cデータ_外出外泊.Loadデータ(listExists外泊外出, mData.開始日, mData.終了日)

            ' The second overlap query is per room and does not filter by resident, so rows of the
            ' same resident also come back. Its date clauses match the first query.
            Where = FCLib.mV4_Ado.SQL_検索_任意のキー("FK_部屋コード", mData.FK_部屋コード, False)
            If "" <> mData.更新キー Then
                Where = Where & " And " & FCLib.mV4_Ado.SQL_検索_更新キー(mData.更新キー, True)
            End If
            Where = Where & " And (" & FCLib.mV4_Ado.SQL_検索_任意のキー_Between("開始日", FCLib.fc.d日付関係.西暦YMD(mData.開始日), FCLib.fc.d日付関係.西暦YMD(mData.終了日))
            Where = Where & " Or " & FCLib.mV4_Ado.SQL_検索_任意のキー_Between("終了日", FCLib.fc.d日付関係.西暦YMD(mData.開始日), FCLib.fc.d日付関係.西暦YMD(mData.終了日))
            Where = Where & " Or '" & FCLib.fc.d日付関係.西暦YMD(mData.開始日) & "' Between [開始日] And [終了日]"
            Where = Where & ")"
            rs.GetRs_SelectAll("T_施設利用管理_部屋予約", Where, "")

            Dim FK_利用者, 利用者名 As String
            While rs.EOF = False
                開始日Time = rs.GetDate("開始日").Add(fc.d日付関係.Parse開始時刻(rs.GetString("開始時刻")))
                終了日Time = rs.GetDate("終了日").Add(fc.d日付関係.Parse終了時刻(rs.GetString("終了時刻")))
                FK_利用者 = rs.GetString("FK_利用者")
                利用者名 = rs.GetString("利用者名")
                If mData.終了日時 <= 開始日Time OrElse mData.開始日時 >= 終了日Time Then
                    'NG
                    rs.MoveNext()
                    Continue While
                Else
                    'OK
                    '指定の部屋コードの外泊・外出を調べる

                    Dim listA外泊外出_同じ部屋で1月に2回入所してる = New List(Of cデータ_外出外泊)
                    Dim list外泊外出B_重なる期間の他の利用者が泊りに来てる = New List(Of cデータ_外出外泊)

                    Dim 新利用者の開始日時 As DateTime = mData.開始日時
                    Dim 新利用者の終了日時 As DateTime = mData.終了日時
                    ' 外泊 records are sorted by the conflicting row's FK_利用者, and 外出 records are
                    ' skipped. List A takes the other occupant's stays away and list B takes the
                    ' new resident's own. When the row belongs to the new resident, both lists
                    ' stay empty.
                    For Each dt外出外泊 As cデータ_外出外泊 In listExists外泊外出
                        If dt外出外泊.Is外出 Then
                            '外泊のみとする
                        ElseIf dt外出外泊.FK_利用者 <> mData.FK_利用者 AndAlso
                            dt外出外泊.FK_利用者 = FK_利用者 Then
                            listA外泊外出_同じ部屋で1月に2回入所してる.Add(dt外出外泊)

                        ElseIf dt外出外泊.FK_利用者 = mData.FK_利用者 AndAlso
                            dt外出外泊.FK_利用者 <> FK_利用者 Then
                            list外泊外出B_重なる期間の他の利用者が泊りに来てる.Add(dt外出外泊)
                            '入所者1が前に外泊なら、入所者2が外泊な時の、入所期間短縮部分
                            If dt外出外泊.開始日時 <= 新利用者の開始日時 Then
                                新利用者の開始日時 = dt外出外泊.終了日時 + TimeSpan.FromMinutes(1)
                            End If
                            '入所者1が後に外泊なら、入所者2が外泊な時の、入所期間短縮部分
                            If dt外出外泊.終了日時 >= 新利用者の終了日時 Then
                                新利用者の終了日時 = dt外出外泊.開始日時 - TimeSpan.FromMinutes(1)
                            End If
                        End If
                    Next

                    ' blnKariNyusyoOK becomes True when the trimmed window has collapsed (start
                    ' after end) or lies wholly within one of the other occupant's stays away.
                    Dim blnKariNyusyoOK As Boolean = False
                    '同じ部屋で1月に2回入所してる を調べる
                    For Each dt外出外泊 As cデータ_外出外泊 In listA外泊外出_同じ部屋で1月に2回入所してる
                        Dim P, Q As DateTime
                        ' P and Q are that stay away clipped against the conflicting row. A stay
                        ' starting at or before the row start becomes MinValue, and one ending at
                        ' or after the row end becomes MaxValue, so it stays open on that side.
                        P = If(dt外出外泊.開始日時 > 開始日Time, dt外出外泊.開始日時, DateTime.MinValue)
                        Q = If(dt外出外泊.終了日時 < 終了日Time, dt外出外泊.終了日時, DateTime.MaxValue)

                        If 新利用者の開始日時 > 新利用者の終了日時 OrElse
                            fc.d日付関係.Is期間の中に完全に含まれる(P, Q, 新利用者の開始日時, 新利用者の終了日時) Then
                            blnKariNyusyoOK = True
                            Exit For
                        End If
                    Next

                    '重なる期間の他の利用者が泊りに来てるを調べる。（外泊挟み以外にする）
                    Dim blnKariNyusyoExists他利用者外泊なし As Boolean = False
                    ' The conflict is accepted with no message when one of the new resident's
                    ' stays away overlaps the new period and, by the same containment helper,
                    ' wholly covers the conflicting row's period.
                    For Each dt外出外泊 As cデータ_外出外泊 In list外泊外出B_重なる期間の他の利用者が泊りに来てる
                        If fc.d日付関係.Isお互いの期間が重なっている(mData.開始日時, mData.終了日時, dt外出外泊.開始日時, dt外出外泊.終了日時, True) Then
                            If fc.d日付関係.Is期間の中に完全に含まれる(dt外出外泊.開始日時, dt外出外泊.終了日時, 開始日Time, 終了日Time) Then
                                '外泊に完全に含まれる期間
                                blnKariNyusyoExists他利用者外泊なし = True
                                Exit For
                            End If
                        End If
                    Next

                    If blnKariNyusyoExists他利用者外泊なし Then
                        '意図的な重複で、保存してよし
                    Else

                        Dim s, e As String
                        s = fc.d日付関係.和暦YMD(開始日Time, False)
                        If 開始日Time.TimeOfDay > TimeSpan.Zero Then
                            s &= " " & fc.d日付関係.H時M分(開始日Time, False)
                        End If
                        e = fc.d日付関係.和暦YMD(終了日Time, False)
                        If 終了日Time.TimeOfDay > TimeSpan.Zero Then
                            e &= " " & fc.d日付関係.H時M分(終了日Time, False)
                        End If
                        strMsg = "指定の予約情報では、「部屋」が重複しています。 - " _
                            & vbCr & "利用者：" & 利用者名 & " さん " & s & " ～ " _
                            & (If(終了日Time.Date = m無期限_退所日, "(無期限)", e))
                        ' When the stay-away test passed, the user may confirm registering as an
                        ' admission during the other resident's stay away. Otherwise the conflict
                        ' is reported and blocks unless Shift is held.
                        If blnKariNyusyoOK Then
                            strMsg &= vbCr & vbCr & "外泊中の入所として登録しますか？"
                            If MsgBox(strMsg, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                Return False
                            End If
                        Else
                            MsgBox(strMsg)
                            If My.Computer.Keyboard.ShiftKeyDown = False Then
                                Return False
                            End If
                        End If
                    End If
                    ' Unlike the resident loop, this loop examines every conflicting room row, and
                    ' each can raise its own prompt.
                    rs.MoveNext()
                End If
            End While

            '------------------------------------
            'ショート用多床室の理由エラーチェック
            If mData._pIs利用はショートステイ AndAlso InStr(mData.ベッドの種類, "多床室") > 0 Then
                ' For a short stay in a multi-bed room, a reason value that converts to 2 is
                ' rejected.
                If 2 = fc.ToInt(mData.多床室摘要理由, False) Then
                    MsgBox("ショート用多床室の理由には「2.経過措置」を指定できません。")
                    Return False
                End If
            End If

            '------------------------------
            '特養版で 医療連携強化加算なら 入所者の状態　必須
            If fc.Is特養版 Then
                If mData._pIs利用はショートステイ Then
                    ' A short stay that claims this addition must have 入所者の状態 filled in. The 老健版
                    ' branch below applies the same rule to its own addition.
                    If mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.医療連携強化加算.ToString, Nothing, Nothing) Then
                        If "" = mData.入所者の状態 Then
                            MsgBox("医療連携強化加算を算定する場合は、「入所者の状態」を選択してください。")
                            Return False
                        End If
                    End If
                End If
            End If

            '------------------------------
            '老健版で 重度療養管理加算なら 入所者の状態　必須
            If fc.Is老健版 Then
                If mData._pIs利用はショートステイ Then
                    If mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.重度療養管理加算.ToString, Nothing, Nothing) Then
                        If "" = mData.入所者の状態 Then
                            MsgBox("重度療養管理加算を算定する場合は、「入所者の状態」を選択してください。")
                            Return False
                        End If
                    End If
                End If
            End If

            '------------------------------
            If enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成 AndAlso
                    Not mAdo.isNullDate(mData.初期加算_開始日) AndAlso
                    Not m認証.Is認証_生活介護版_特定施設 AndAlso
                    Not mCashManager.Get利用者情報(mData.FK_利用者).Is自立 Then
                If MsgBox("初期加算は、" & vbCrLf _
                   & "日常生活自立度のランクⅢ、Ⅳ又はＭに該当する者の場合、" & vbCrLf _
                   & "過去1ヶ月間（該当しない場合は3ヶ月間）に" & fc_.Get入所Or入居() & "していない場合に限り" & vbCrLf _
                   & "算定可能です。" & vbCrLf _
                   & "※自動では算定しないので、" & vbCrLf _
                   & "　月間個人実績画面で初期加算を手動で設定してください。" & vbCrLf _
                   & vbCrLf _
                   & "続行しますか？", MsgBoxStyle.OkCancel _
                    ) = MsgBoxResult.Cancel Then
                    Return False
                End If
            End If

        End With

        'これより先は、保存確認と被保険者証の日付チェック

        If mData.予約確定フラグ = False Then
            If "" <> mData.FK_利用者 Then
                If MsgBox("「予約確定」が行われていないと、月間スケジュール画面での" & vbCr _
                        & "予定や実績の展開ができません。" & vbCr & vbCr _
                        & "続行しますか？", MsgBoxStyle.YesNo) = vbNo Then
                    Return False
                End If
            Else
                If MsgBox("保存しますか？", MsgBoxStyle.YesNo) = vbNo Then
                    Return False
                End If
            End If
            Return True
        End If

        '新規作成か 転入・退居
        'かつ 予約確定
        '利用者情報の取り込み、被保険者証の取り込み など。

        Dim objCashRiyosya As cCashRiyosya
        Dim objCashUriage As cCashHokensyo

        ' Everything below uses the cached resident. An empty PK_Key means the name was typed
        ' without a registered resident.
        objCashRiyosya = mCashManager.Get利用者情報(mData.FK_利用者)


        If fc.Is生活介護版 Then
            '生活介護の場合
            If "" = objCashRiyosya.PK_Key Then
                MsgBox("氏名を直接入力した場合は、「" & クライアントForm.chk予約確定.Text & "」はできません。" & vbCr _
                      & vbCr & "「" & クライアントForm.chk予約確定.Text & "」する場合は、先に利用者情報と被保険者証を登録してください。")
                Return False
            End If
        End If

        ' A short stay needs a registered resident and a care-support office number on the
        ' insurance record at 開始日. A preventive user also needs a comprehensive support center
        ' number.
        If mData._pIs利用はショートステイ Then

            '保険者関係をチェック
            If "" = objCashRiyosya.PK_Key Then
                MsgBox("氏名を直接入力した場合は、「" & クライアントForm.chk予約確定.Text & "」はできません。" & vbCr _
                      & vbCr & "「" & クライアントForm.chk予約確定.Text & "」する場合は、先に利用者情報と被保険者証を登録してください。")
                Return False
            End If

            '保険者関係をチェック
            objCashUriage = objCashRiyosya.GetHokensyoInf(mData.開始日, False, "")
            '居宅支援事業所の番号がない場合
            If "" = objCashUriage.SiteiJigyosyoNo43_Jno Then
                MsgBox("【" + mData.利用者名 + "】さんは、ショートステイの予約には" + vbCr _
                       & vbCr & "利用者情報・被保険者証画面で居宅支援事業所を設定してください。")
                Return False
            End If

            'ショート:予防の場合
            If objCashUriage.IsYobo Then
                If "" = objCashUriage.HokatuJigyosyoNo Then
                    MsgBox("予防の【" + mData.利用者名 + "】さんのショートステイの予約には" + vbCr _
                       & vbCr & "利用者情報・被保険者証画面で地域包括支援センターを設定してください。")
                    Return False
                End If
            End If
        End If

        Dim 入所期間_入居期間 As String
        入所期間_入居期間 = fc_.Get入所Or入居()

        Dim 退所期間_退居期間 As String
        退所期間_退居期間 = fc_.Get退所Or退居()


        '[ショート以外]
        If Not mAdo.isNullDate(objCashRiyosya.SisetuNyusyoBi) AndAlso
                mData.開始日 < objCashRiyosya.SisetuNyusyoBi AndAlso
                mData._pIs利用はショートステイ = False Then
            If MsgBox(mData.利用者名 & " さんは、まだ" & 入所期間_入居期間 & "していません（" _
                      & fc.d日付関係.和暦YMD(mData.開始日, False) & "）" & vbCr _
                      & "続行しますか？", MsgBoxStyle.YesNo) = vbNo Then
                Return False
            End If
        End If
        If Not mAdo.isNullDate(objCashRiyosya.SisetuTaisyoBi) AndAlso
                objCashRiyosya.SisetuTaisyoBi <= mData.開始日 AndAlso
                mData._pIs利用はショートステイ = False Then
            If MsgBox(mData.利用者名 & " さんは、すでに" & 退所期間_退居期間 & "されています（" _
                      & fc.d日付関係.和暦YMD(objCashRiyosya.SisetuTaisyoBi, False) & "）" & vbCr _
                      & "続行しますか？", MsgBoxStyle.YesNo) = vbNo Then
                Return False
            End If
        End If

        '被保険者証のチェック
        objCashUriage = objCashRiyosya.GetHokensyoInf(mData.開始日, True, "")

        ' When PropIni.IsDebug_特定施設_自立利用者対応 is set, the whole insurance-card check is skipped.
        If PropIni.IsDebug_特定施設_自立利用者対応 Then
            '対応済み

        Else
            ' With no card valid at 開始日, a card looked up at the far-future date in the code
            ' decides the message. The message says either that the card ended before 開始日, that it
            ' starts after 開始日, or that no card exists. The method then returns False.
            If "" = objCashUriage.HihoNo Then
                '開始日に設定してある被保険者証なし

                objCashUriage = objCashRiyosya.GetHokensyoInf(#12/31/2099#, False, "")

                If "" <> objCashUriage.HihoNo Then
                    '被保険者証あり=>期限内ではない
                    If objCashUriage.syuryoBi(False) < mData.開始日 Then
                        MsgBox(FCLib.fc.d日付関係.和暦YMD(mData.開始日, False) & " は、" _
                            & objCashRiyosya.simei & " さんの被保険者証の有効期間の" & vbCr _
                            & "終了日後[" & "～" & FCLib.fc.d日付関係.和暦YMD(objCashUriage.syuryoBi(False), False) & "]なので、「" _
                            & クライアントForm.chk予約確定.Text & "」はできません。")
                    Else
                        MsgBox(FCLib.fc.d日付関係.和暦YMD(mData.開始日, False) & " は、" _
                            & objCashRiyosya.simei & " さんの被保険者証の有効期間の" & vbCr _
                            & "開始日前[" & FCLib.fc.d日付関係.和暦YMD(objCashUriage(False), False) _
                            & "～]なので、「" & クライアントForm.chk予約確定.Text & "」はできません。")
                    End If
                Else
                    '被保険者証なし
                    Dim s As String
                    s = objCashRiyosya.simei
                    If "" = s Then s = mData.利用者名
                    If "" = objCashRiyosya.PK_Key Then
                        MsgBox("氏名を直接入力した場合は、「" & クライアントForm.chk予約確定.Text & "」はできません。" & vbCr _
                              & vbCr & "「" & クライアントForm.chk予約確定.Text & "」する場合は、先に利用者情報と被保険者証を登録してください。")
                    Else
                        MsgBox(s & " さんの被保険者証が存在しないので、部屋スケジュールを" & vbCr _
                               & "登録できません。" & vbCr & vbCr _
                               & "先に利用者情報と被保険者証を登録してください。")
                    End If
                End If
                Return False

            Else

                ' When the start card ends before 終了日 and no card covers 終了日, only a notice is
                ' shown and the save continues.
                If objCashUriage.syuryoBi(False) < mData.終了日 Then
                    Dim objCashUriageNew As cCashHokensyo
                    objCashUriageNew = objCashRiyosya.GetHokensyoInf(mData.終了日, True, "")
                    If "" = objCashUriageNew.HihoNo Then
                        MsgBox(objCashRiyosya.simei & " さんの被保険者証の有効期間終了月[ " & FCLib.fc.d日付関係.和暦YM(objCashUriage.syuryoBi(False), False) _
                               & " ]まで、「" & クライアントForm.chk予約確定.Text & "」を行います。")
                    End If
                End If
            End If
        End If


        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then

            '初期加算日付エラー（大阪で）
            If mAdo.isNullDate(mData.初期加算_開始日) Then
            Else
                Dim err As Boolean = False
                If mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.初期加算.ToString, Nothing, Nothing) Then
                    If enスケジュールの登録方法 = enumスケジュールの登録方法.転室登録 OrElse mData._pIs開始日は転室日 Then
                        If Not mAdo.isNullDate(m転室元の初期加算開始日) Then
                            If m転室元の初期加算開始日 = mData.初期加算_開始日 Then
                            Else
                                err = True
                            End If
                        End If
                    Else
                        If mData.開始日 = mData.初期加算_開始日 Then
                        Else
                            err = True
                        End If
                    End If
                End If

                If err Then
                    If MsgBox("初期加算開始日が、入所日と異なりますが、そのまま続行しますか?", MsgBoxStyle.YesNo) = vbNo Then
                        Return False
                    End If
                End If
            End If

            '短期集中リハビリテーション起算日のチェック　短期集中認知症リハビリテーション起算日のチェック
            If mAdo.isNullDate(mData.短期集中リハビリ_開始日) Then
            Else
                ' The rehab start-date check follows the same rule as 初期加算, covering both the
                ' short-term rehab addition and the dementia short-term rehab addition.
                Dim err As Boolean = False
                If mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.短期集中リハビリ加算.ToString, Nothing, Nothing) OrElse
                     mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.認知症短期集中リハビリ加算.ToString, Nothing, Nothing) Then
                    If enスケジュールの登録方法 = enumスケジュールの登録方法.転室登録 OrElse mData._pIs開始日は転室日 Then
                        If Not mAdo.isNullDate(m転室元のリハビリ起算日) Then
                            If m転室元のリハビリ起算日 = mData.短期集中リハビリ_開始日 Then
                            Else
                                err = True
                            End If
                        End If
                    Else
                        If mData.開始日 = mData.短期集中リハビリ_開始日 Then
                        Else
                            err = True
                        End If
                    End If
                End If

                If err Then
                    If MsgBox("リハビリ起算日が、入所日と異なりますが、そのまま続行しますか?", MsgBoxStyle.YesNo) = vbNo Then
                        Return False
                    End If
                End If
            End If
        End If

        Dim listObj付帯サービス = mData.f_Make付帯サービスあり_リスト()

        'チェック
        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
            ' In these editions, having no accompanying service only asks for confirmation.
            If 0 = listObj付帯サービス.Count Then
                If MsgBox("付帯サービスが設定されていません。(食事など)" & vbCr _
                          & "続行しますか？", MsgBoxStyle.YesNo) = vbNo Then
                    Return False
                End If
            End If
        End If


        '個数の計算
        Dim num As Integer = 0
        ' The running count starts at 1 in these editions, so the limit is reached one item sooner
        ' there.
        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
            num = 1
        End If
        For Each S付帯 In listObj付帯サービス
            Dim tmp() As String
            tmp = Split(S付帯, cデータ_予約情報._項目セパレート文字)
            ' Padding the array to four entries guarantees that tmp(1), the quantity field, exists
            ' even when an entry has no separator.
            ReDim Preserve tmp(3)

            num += fc.ToInt(tmp(1), False)

            ' A total of ten or more rejects the save. Example: in 老健 with quantities 3, 3 and 3,
            ' the count goes 1, 4, 7, 10 and fails on the third item.
            If 10 <= num Then
                MsgBox("付帯サービスの指定にエラーがありました。" & vbCr & vbCr _
                      & "付帯サービスの個数は「合計で10件以上」登録できません")
                Return False
            End If
        Next

        '個数が0(全ての施設サービス)
        Dim s个数Is0 As String = ""
        ' Every selected service with quantity 0 is collected, so all offending items appear
        ' together in one message.
        For Each objRR In クライアントForm.My付帯サービス一覧リスト1.Items
            If objRR.Is選択済み Then
                '予防なら、個数入力欄無し
            End If
            If objRR.Is選択済み AndAlso
                    0 = mAdo.Null2Int(objRR.個数) Then
                s个数Is0 &= "「" & Trim(objRR.名称) & "」の個数に「0」は指定できません。" & vbCr
            End If
        Next
        If "" <> s个数Is0 Then
            MsgBox("付帯サービスの指定にエラーがありました。" & vbCr & vbCr _
                   & s个数Is0)
            Return False
        End If

        '単価が0
        If fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then

            Dim s单価Is0 As String = ""
            ' Selected residential services are checked for a unit price of 0 in the same way, but
            ' only in the listed editions.
            For Each objRR In クライアントForm.My部屋吹き出し_居住サービス一覧リスト1.Items
                If objRR.Is選択済み AndAlso
                        0 = mAdo.Null2Int(objRR.単価) Then
                    s单価Is0 &= "「" & Trim(objRR.名称) & "」の単価に「0円」は指定できません。" & vbCr
                End If
            Next
            If "" <> s单価Is0 Then
                MsgBox("居住サービスの指定にエラーがありました。" & vbCr & vbCr _
                       & s单価Is0)
                Return False
            End If

        End If

        rs = Nothing

        Dim str部品_部屋 As String = "居住サービス"

        ' A new registration ends with a plain save prompt, and a room-transfer registration
        ' returns True with no prompt.
        If enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成 Then
            If MsgBox("保存しますか？", MsgBoxStyle.YesNo) = vbNo Then
                Return False
            End If
            Return True
        End If

        If enスケジュールの登録方法 = enumスケジュールの登録方法.転室登録 Then
            Return True
        End If

        ' When an edit shrinks the period on either side (a later start or an earlier end than
        ' when opened), the prompt warns that residential services outside the new period are
        ' deleted while monthly schedules are kept.
        If m初期状態の開始日 < mData.開始日 OrElse mData.終了日 < m初期状態の終了日 Then
            If vbNo = MsgBox("部屋予約期間を変更した場合、" & vbCr _
                             & "変更後は部屋予約期間外となる" & str部品_部屋 & "は削除されます。" & vbCr _
                             & "月間スケジュールは削除しないので月間個人実績画面で削除してください。" & vbCr & vbCr _
                             & "保存しますか？", MsgBoxStyle.YesNo) Then
                Return False
            End If
        Else
            If MsgBox("保存しますか？", MsgBoxStyle.YesNo) = vbNo Then
                Return False
            End If
        End If

        Return True

    End Function


End Class
