' Handles the OK button of the add-user dialog. It first checks that the company's own offices
' exist and are licensed for the running edition, then asks the user to confirm. It then gathers
' the defaults that the new record needs into the form's m fields: own office, staff member,
' insurer, room, reservation, ancillary services and paid services. It asks before each missing
' item is created. Finally it runs f_Add利用者 under a database lock and, when a new user key is set,
' selects and opens that user in the list.
Imports FCLib
Imports System.Collections.Generic
Imports FcReports

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim strMsg As String = ""

        ' Only one edition branch runs. Each branch checks the registered own-office list before
        ' the licence-applied list, so the first missing entry decides which message is shown.
        If m認証.Is認証_生活介護版_GH Then
            If "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(32) OrElse "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(37) Then
                strMsg = "GHの自社が未登録です。 32,37"
            ElseIf "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(32) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(37) Then
                strMsg = "GHの自社が認証されていません。"
            End If
            ' A missing 38 or 39 entry only warns. strMsg stays unchanged, so registration can
            ' still go ahead.
            If "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(38) OrElse "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(39) Then
                MsgBox("<警告> GH(ショートステイ)の自社が未登録です。 38,39", MsgBoxStyle.OkOnly)
            End If
        ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
            If "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(fc_.特定施設版_サービス種類) Then
                strMsg = "地域密着型特定施設の自社が未登録です。 " & CStr(fc_.特定施設版_サービス種類)
            ElseIf "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc_.特定施設版_サービス種類) Then
                strMsg = "地域密着型特定施設の自社が認証されていません。"
            End If
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            If "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(fc_.特定施設版_サービス種類) OrElse "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(35) Then
                strMsg = "特定施設の自社が未登録です。 " & CStr(fc_.特定施設版_サービス種類) & ",35"
            ElseIf "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc_.特定施設版_サービス種類) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(35) Then
                strMsg = "特定施設の自社が認証されていません。"
            End If
        ElseIf fc.Is老健版 Then
            ' This not-registered test mixes lists. Key 52 is read from 自己_PK_事業者リスト, but 22 and
            ' 25 are read from the licence-applied list, so a gap in 22 or 25 reports the
            ' not-registered message rather than the not-licensed one.
            If "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(52) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(22) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(25) Then
                strMsg = "老健版の自社が未登録です。 52,22,25"
            ElseIf "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(52) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(22) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(25) Then
                strMsg = "老健版の自社が認証されていません。"
            End If
        ElseIf fc.Is特養版 Then
            If "" = mCashManager.mJisyaJoho.自己_PK_事業者リスト(fc.特養版_サービス種類) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(21) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(24) Then
                strMsg = "特養版の自社が未登録です。 " & CStr(fc.特養版_サービス種類) & ",21,24"
            ElseIf "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.特養版_サービス種類) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(21) OrElse "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(24) Then
                strMsg = "特養版の自社が認証されていません。"
            End If
        End If

        ' Any message from the edition checks stops here, before the confirmation prompt, and
        ' nothing is written.
        If "" <> strMsg Then
            MsgBox(strMsg, MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If MsgBox("登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The own support office is looked up by the licence-applied key 43 for every edition, but
        ' it is only used in the 居宅版 branch below.
        Dim 自社事業者 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(43))
        If fc.Is居宅版 Then
            If "" = 自社事業者.PK_サービス事業者 Then
                ' If the user answers Yes, processing continues and mデータ_事業者 is left unchanged.
                If MsgBox("自社の支援事業所が未登録です。登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                mデータ_事業者 = 自社事業者
            End If
        End If

        Dim is職員登録済 As Boolean = False
        ' Picks the staff member to attach. Each match overwrites mデータ_職員, so the result is the
        ' last match before the loop stops. The loop stops at the logged-in user (居宅版 with service
        ' 43), or at SyokuinCode "1", which is always taken when reached.
        For Each 職員 As cデータ_ログイン In mCashManager.mSyokuinJoho
            If 職員 IsNot Nothing Then
                ' In 居宅版, staff without service 43 still fall through to the job-type test, so any
                ' job flag can also mark staff as registered.
                If fc.Is居宅版 AndAlso "" <> 職員.GetTantoService(43) Then
                    mデータ_職員 = 職員
                    is職員登録済 = True
                    If PropRes.LoginUserId = 職員.SyokuinCode Then
                        Exit For
                    End If
                Else
                    For Each is職種 As Boolean In New Boolean() {職員.職種_医師, 職員.職種_介護支援専門員, 職員.職種_看護師, 職員.職種_療法士, 職員.職種_介護員, 職員.職種_支援相談員, 職員.職種_管理栄養士, 職員.職種_その他}
                        If is職種 Then
                            is職員登録済 = True
                            mデータ_職員 = 職員
                            ' This only leaves the job-flag loop. The outer staff loop continues.
                            Exit For
                        End If
                    Next
                End If
                If "1" = 職員.SyokuinCode Then
                    mデータ_職員 = 職員
                    Exit For
                End If
            End If
        Next
        ' A missing care manager is only asked about in 居宅版. Other editions continue even if no
        ' staff matched.
        If fc.Is居宅版 AndAlso Not is職員登録済 Then
            If MsgBox("ケアマネジャーが未登録です。登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                MsgBox("登録を中止します。", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If

        Dim is保険者登録済 As Boolean = False
        ' The first non-null insurer becomes the default.
        For Each 保険者 As cデータ_保険者 In mCashManager.mHokensyaJoho
            If 保険者 IsNot Nothing Then
                mデータ_保険者 = 保険者
                is保険者登録済 = True
                Exit For
            End If
        Next
        ' Answering Yes continues with mデータ_保険者 not set by this method.
        If Not is保険者登録済 Then
            If MsgBox("保険者が未登録です。川崎市麻生区(141374)と横浜市都筑区(141184)を登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                MsgBox("登録を中止します。", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If

        ' The check runs only when an own office is licensed under key 99. Any row whose
        ' 介護保険サービス種類との関連 starts with '1' counts as a registered stand-alone service.
        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(99) Then
            mIs保険外単独サービス未登録 = True
            For Each ado保険外 As cAdo In New SelectAll("M_登録情報_保険外サービス", String.Format("SubString([介護保険サービス種類との関連], 1, 1) = '1'"), "", fc.AdoObj_Seq)
                mIs保険外単独サービス未登録 = False
                Exit For
            Next
            If mIs保険外単独サービス未登録 Then
                If MsgBox("保険外単独サービスが未登録です。サービス名[単独1]を登録しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    ' Resetting the flag on No means no stand-alone service is registered later.
                    mIs保険外単独サービス未登録 = False
                End If
            End If
        End If

        ' The new room gets max+1 as its display number. For an empty room table that is 1.
        Dim max表示用通番 As Integer = 0
        For Each ado部屋 As cAdo In New SelectAll("M_登録情報_部屋", "", "", fc.AdoObj_Seq)
            Dim 表示用通番 As Integer = mAdo.Null2Int(ado部屋.GetInt("表示用通番"))
            If max表示用通番 < 表示用通番 Then
                max表示用通番 = 表示用通番
            End If
        Next

        mデータ_部屋情報 = New cデータ_NewType_登録_部屋情報()
        With mデータ_部屋情報
            .更新キー = Guid.NewGuid().ToString()
            ' The branches below overwrite this start value. It stays in place only outside 生活介護版
            ' when none of the four room radios is checked.
            .コード = CStr(IIf(radio個室.Checked, "J", ""))
            If fc.Is生活介護版 Then
                .コード = "U"
            Else
                If radio個室.Checked OrElse radio多床室.Checked Then
                    If chk認知症専門棟.Checked Then
                        .コード = "N"
                    Else
                        .コード = "J"
                    End If
                ElseIf radioユニット型個室.Checked OrElse radioユニット型準個室.Checked Then
                    .コード = "U"
                End If
            End If
            ' The code is built as prefix, "1", "0", a four-digit sequence, then "4". For example,
            ' a unit-type room with max 7 gives "U" & "1" & "0" & "0008" & "4" = "U1000084".
            .コード &= "1"
            .コード &= "0"
            .コード &= Format(max表示用通番 + 1, "0000")
            .コード &= "4"
            .棟コード = "0"
            .棟名 = "本館"
            .表示用通番 = max表示用通番 + 1
            ' The room name uses the wide-width form of seiKana.
            .部屋名称 = "部屋" & StrConv(seiKana, VbStrConv.Wide)
            .ベッド区分1 = "1"
            ' A multi-bed room gets bed slots 2 to 4 on top of slot 1. Other room types keep a
            ' single bed.
            If radio多床室.Checked Then
                .ベッド区分2 = "2"
                .ベッド区分3 = "3"
                .ベッド区分4 = "4"
            End If
            If radio個室.Checked Then
                If chk認知症専門棟.Checked Then
                    .居住区分 = en.enumToString(cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.認知症専門棟個室, True)
                Else
                    .居住区分 = en.enumToString(cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型個室, True)
                End If
            ElseIf radio多床室.Checked Then
                If chk認知症専門棟.Checked Then
                    .居住区分 = en.enumToString(cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.認知症専門棟多床室, True)
                Else
                    .居住区分 = en.enumToString(cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.多床室, True)
                End If
            ElseIf radioユニット型個室.Checked Then
                .居住区分 = en.enumToString(cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型個室, True)
            ElseIf radioユニット型準個室.Checked Then
                .居住区分 = en.enumToString(cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型準個室, True)
            End If
        End With

        mデータ_予約_部屋情報 = New cデータ_予約情報()
        With mデータ_予約_部屋情報
            .更新キー = Guid.NewGuid().ToString()
            ' The reservation points at bed 1 of the new room, for example "U1000084.1", which
            ' matches ベッド区分1.
            .FK_部屋コード = mデータ_部屋情報.コード & ".1"
            .ベッドの種類 = ""
            .多床室摘要理由 = ""
            If radio個室.Checked Then
                .ベッドの種類 = "個室"
            ElseIf radio多床室.Checked Then
                .ベッドの種類 = "多床室"
                .多床室摘要理由 = "1"
            ElseIf radioユニット型個室.Checked Then
                .ベッドの種類 = "ユ個室"
            ElseIf radioユニット型準個室.Checked Then
                .ベッドの種類 = "準個室"
            End If
            .利用形態 = "ショート用"
            ' 生活介護版 is tested after 老健版, so it wins if both are true.
            If radio入所.Checked Then
                .利用形態 = "特養用"
                If fc.Is老健版 Then
                    .利用形態 = "老健用"
                End If
                If fc.Is生活介護版 Then
                    .利用形態 = "生活介護用"
                End If
            End If
            .開始日 = date開始日._My日付
            .終了日 = date終了日._My日付
            ' An empty end date is filled in. ショート derives it from the start date with 翌日または前日 and
            ' 10. Other stays get a fixed far-future date.
            If mAdo.isNullDate(.終了日) Then
                If radioショート.Checked Then
                    .終了日 = fc.d日付関係.翌日または前日(.開始日, 10)
                Else
                    .終了日 = #12/31/2099#
                End If
            End If
            .予約確定フラグ = True
            .名称 = "1"
            .初期値項目01 = "dummy"
        End With

        ' Takes ancillary services from every valid row. For room types, the last valid row of
        ' each type wins.
        For Each ado保険外 As cAdo In New SelectAll("M_登録情報_保険外サービス", "", "", fc.AdoObj_Seq)
            Dim 保険外サービス As New cデータ_登録_保険外サービス()
            ado保険外.Load_1レコード(保険外サービス, 保険外サービス.GetType().GetFields())
            If Not 保険外サービス.有効フラグ Then
                Continue For
            End If
            If 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室 Then
                mデータ_付帯サービス_個室 = 保険外サービス
            ElseIf 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 Then
                mデータ_付帯サービス_多床室 = 保険外サービス
            ElseIf 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室 Then
                mデータ_付帯サービス_ユニット個室 = 保険外サービス
            ElseIf 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室 Then
                mデータ_付帯サービス_準個室 = 保険外サービス
            ElseIf 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.食事一日分 Then
                ' For meals, the first valid row is taken. A later row replaces it only if its
                ' 課金コード appears as a substring of the initial-value charge string for the selected
                ' stay type (入所 or ショート). This also needs m初期値情報 to be set.
                If mデータ_付帯サービス_食費一日分 Is Nothing Then
                    mデータ_付帯サービス_食費一日分 = 保険外サービス
                ElseIf mCashManager.m初期値情報 IsNot Nothing Then
                    If (radio入所.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_課金情報, 保険外サービス.課金コード)) OrElse (radioショート.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_短期系_課金情報, 保険外サービス.課金コード)) Then
                        mデータ_付帯サービス_食費一日分 = 保険外サービス
                    End If
                End If
            ElseIf 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.朝食 Then
                If mデータ_付帯サービス_朝食 Is Nothing Then
                    mデータ_付帯サービス_朝食 = 保険外サービス
                ElseIf mCashManager.m初期値情報 IsNot Nothing Then
                    If (radio入所.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_課金情報, 保険外サービス.課金コード)) OrElse (radioショート.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_短期系_課金情報, 保険外サービス.課金コード)) Then
                        mデータ_付帯サービス_朝食 = 保険外サービス
                    End If
                End If
            ElseIf 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.昼食 Then
                If mデータ_付帯サービス_昼食 Is Nothing Then
                    mデータ_付帯サービス_昼食 = 保険外サービス
                ElseIf mCashManager.m初期値情報 IsNot Nothing Then
                    If (radio入所.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_課金情報, 保険外サービス.課金コード)) OrElse (radioショート.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_短期系_課金情報, 保険外サービス.課金コード)) Then
                        mデータ_付帯サービス_昼食 = 保険外サービス
                    End If
                End If
            ElseIf 保険外サービス._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.夕食 Then
                If mデータ_付帯サービス_夕食 Is Nothing Then
                    mデータ_付帯サービス_夕食 = 保険外サービス
                ElseIf mCashManager.m初期値情報 IsNot Nothing Then
                    If (radio入所.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_課金情報, 保険外サービス.課金コード)) OrElse (radioショート.Checked AndAlso 0 < InStr(mCashManager.m初期値情報.施設_短期系_課金情報, 保険外サービス.課金コード)) Then
                        mデータ_付帯サービス_夕食 = 保険外サービス
                    End If
                End If
            End If
        Next

        ' Two fixed-price defaults are prepared only when no paid service exists: a monthly office
        ' fee of 1000 and a daily sundries fee of 105.
        If 0 = cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象, False).Count Then
            mデータ_居住サービス_月単位 = New cデータ_登録_有料サービス()
            With mデータ_居住サービス_月単位
                .有効フラグ = True
                .表示順SEQ番号 = 1
                .課金コード = "100010"
                .名称カナ = "ｼﾞﾑｶﾝﾘﾋ"
                .課金名称 = "事務管理費"
                ._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位
                .前月から複写の対象とする = True
                ._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.固定
                .金額 = 1000
            End With
            mデータ_居住サービス_日単位 = New cデータ_登録_有料サービス()
            With mデータ_居住サービス_日単位
                .有効フラグ = True
                .表示順SEQ番号 = 2
                .課金コード = "200010"
                .名称カナ = "ｻﾞｯﾋﾟ"
                .課金名称 = "雑費"
                ._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位
                .日単位の翌月以降への一括複写対象とする = True
                ._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.固定
                .金額 = 105
            End With
        End If

        Dim adoUpd As cAdo = fc.AdoObj_Upd
        ' f_Add利用者 runs inside the locked update. Post-processing runs only when the update
        ' reports success.
        If adoUpd.LockありのDB更新(New cAdo.updateProc(AddressOf f_Add利用者)) Then
            s_doデータ登録後の処理(adoUpd)
        End If

        ' The list is refreshed and the new user opened only when a new user key is set.
        If "" <> mFK_利用者_新規追加後 Then
            m利用者リスト.s_利用者リスト_行を選択(mFK_利用者_新規追加後)
            m利用者リスト.RefreshRiyosyaList()
            Run.クライアントClass.カテゴリ別共通リスト_Click(mFK_利用者_新規追加後)
        End If

        ' The dialog closes with OK even if the locked update returned False.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
