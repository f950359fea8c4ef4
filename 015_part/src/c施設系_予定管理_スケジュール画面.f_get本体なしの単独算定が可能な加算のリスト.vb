' Builds a list of add-on service codes, each paired with a date string, and checks whether any of
' those codes has actual entries in the month's provision records. The list builder picks its
' codes from the first edition flag or authorization check that holds. When a dialog is passed, it
' takes each code's date from the dialog's properties. When no dialog is passed, it appends extra
' codes with empty dates. The checker calls the builder with no dialog, so those extra codes are
' included, then scans every monthly record of an accepted service type for an actual count under
' any listed code.
Imports 施設版.cCashJigyosyo
Imports FCLib.fcIni
Imports FCLib.mAdo
Imports FCLib.cCopy
Imports FCLib
Imports FCLib.mZipcode
Imports FCLib.mRegex
Imports FCLib.mSelectPrint
Imports FCLib.fc_ICS
Imports 施設版.c施設系_予定管理_カレンダー月間
Imports 施設版.c施設系_予定管理_カレンダー月間特養版
Imports FCLib.mFC_Kasan_Lib
Imports FCLib.fc_TaisyoKasan

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Each element is a two-string array: index 0 is the date text or "", and index 1 is the
    ''' service code. Callers such as the checker below read the code from index 1, so the pair
    ''' order must stay fixed.
    ''' </summary>
    Private Function f_get本体なしの単独算定が可能な加算のリスト(Optional dlg As dlg加算情報の登録 = Nothing) As String()()
        ' ReDim to -1 gives a zero-length array, not Nothing. So an unmatched edition returns an
        ' empty list, and the branch with no base entries can grow it with ReDim Preserve.
        Dim result()() As String : ReDim result(-1)
        ' Each date starts as DateTime's default value and keeps it when no dialog is given; the
        ' isNullDate checks below decide whether a date is written as "".
        Dim d入所前後訪問指導加算_算定日 As DateTime = Nothing
        Dim d退所前訪問相談援助加算_算定日 As DateTime = Nothing
        Dim d退所後相談援助加算_算定日 As DateTime = Nothing
        Dim d退所時相談援助加算_算定日 As DateTime = Nothing
        Dim d退所時情報提供加算_算定日 As DateTime = Nothing
        Dim d老人訪問看護指示加算_算定日 As DateTime = Nothing
        Dim d認知症情報提供加算_算定日 As DateTime = Nothing
        Dim d地域連携診療計画加算_算定日 As DateTime = Nothing
        Dim d退所前訪問指導加算_算定日1 As DateTime = Nothing
        Dim d退所前訪問指導加算_算定日2 As DateTime = Nothing
        Dim d退所後訪問指導加算_算定日 As DateTime = Nothing
        Dim d退所時指導加算_算定日 As DateTime = Nothing
        Dim d退所前連携加算_算定日 As DateTime = Nothing
        Dim dかかりつけ医連携薬剤調整加算_算定日 As DateTime = Nothing
        If dlg Is Nothing = False Then
            With dlg
                d入所前後訪問指導加算_算定日 = .入所前後訪問指導加算_算定日
                d退所前訪問相談援助加算_算定日 = .退所前訪問相談援助加算_算定日
                d退所後相談援助加算_算定日 = .退所後相談援助加算_算定日
                d退所時相談援助加算_算定日 = .退所時相談援助加算_算定日
                d退所時情報提供加算_算定日 = .退所時情報提供加算_算定日
                d老人訪問看護指示加算_算定日 = .老人訪問看護指示加算_算定日
                d認知症情報提供加算_算定日 = .認知症情報提供加算_算定日
                d地域連携診療計画加算_算定日 = .地域連携診療計画加算_算定日
                d退所前連携加算_算定日 = .退所前連携加算_算定日
                dかかりつけ医連携薬剤調整加算_算定日 = .かかりつけ医連携調整加算_算定日
                d退所前訪問指導加算_算定日1 = .退所前訪問指導加算_算定日1
                d退所前訪問指導加算_算定日2 = .退所前訪問指導加算_算定日2
                d退所後訪問指導加算_算定日 = .退所後訪問指導加算_算定日
                d退所時指導加算_算定日 = .退所時指導加算_算定日
            End With
        End If
        ' The branches are tested in order and only the first true one builds the list, so an
        ' install that matches several flags gets the first matching edition's codes.
        If fc.Is老健版 Then
            ' Reads the facility division for service type 52 without limiting the room type, and
            ' flags whether it is 5 or higher.
            Dim is施設区分_5以上 As Boolean = 5 <= fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(52, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False)
            ' The flag is true only when the personnel division is at least 2 and the facility
            ' division is below 5.
            Dim is定員1 As Boolean = 2 <= fc.ToInt(cCashJigyosyo.f_Get人員区分_自社サービス種類別(52, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) AndAlso is施設区分_5以上 = False
            Dim code入所前後訪問指導加算_1 As String = cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１
            Dim code入所前後訪問指導加算_2 As String = cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１
            Dim code地域連携診療計画加算 As String = cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算１
            ' The empty Then branch keeps the "１" code variants; otherwise the "２" variants are
            ' used. For example, personnel 2 and facility 3 keep "１", personnel 2 and facility 5
            ' switch to "２", and personnel 1 switches to "２".
            If is定員1 Then
            Else
                code入所前後訪問指導加算_1 = cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２
                code入所前後訪問指導加算_2 = cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２
                code地域連携診療計画加算 = cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算２
            End If
            ' Nine slots, indexes 0 to 8, one per add-on below.
            Dim aryList()() As String = New String(8)() {}
            ' This entry and the next take the same date but carry the two different code variants
            ' chosen above.
            aryList(0) = _
            {
                IIf(mAdo.isNullDate(d入所前後訪問指導加算_算定日), "", d入所前後訪問指導加算_算定日.ToString),
                code入所前後訪問指導加算_1
            }
            aryList(1) = _
            {
                IIf(mAdo.isNullDate(d入所前後訪問指導加算_算定日), "", d入所前後訪問指導加算_算定日.ToString),
                code入所前後訪問指導加算_2
            }
            aryList(2) = _
            {
                IIf(mAdo.isNullDate(d退所時相談援助加算_算定日), "", d退所時相談援助加算_算定日.ToString),
                cV4_月間スケジュール52_保健施設.Code退所時指導加算
            }
            aryList(3) = _
           {
               IIf(mAdo.isNullDate(d退所時情報提供加算_算定日), "", d退所時情報提供加算_算定日.ToString),
               cV4_月間スケジュール52_保健施設.Code退所時情報提供加算
           }
            aryList(4) = _
           {
               IIf(mAdo.isNullDate(d老人訪問看護指示加算_算定日), "", d老人訪問看護指示加算_算定日.ToString),
               cV4_月間スケジュール52_保健施設.Code老人訪問看護指示加算
           }
            aryList(5) = _
           {
               IIf(mAdo.isNullDate(d認知症情報提供加算_算定日), "", d認知症情報提供加算_算定日.ToString),
               cV4_月間スケジュール52_保健施設.Code認知症情報提供加算
           }
            aryList(6) = _
            {
                IIf(mAdo.isNullDate(d地域連携診療計画加算_算定日), "", d地域連携診療計画加算_算定日.ToString),
                code地域連携診療計画加算
            }
            aryList(7) = _
            {
                IIf(mAdo.isNullDate(d退所前連携加算_算定日), "", d退所前連携加算_算定日.ToString),
                cV4_月間スケジュール52_保健施設.Code退所前連携加算
            }
            aryList(8) = _
            {
                IIf(mAdo.isNullDate(dかかりつけ医連携薬剤調整加算_算定日), "", dかかりつけ医連携薬剤調整加算_算定日.ToString),
                cV4_月間スケジュール52_保健施設.Codeかかりつけ医連携薬剤調整加算
            }
            ' result first refers to aryList. Each ReDim Preserve below allocates a larger array
            ' and copies into it, so the appended entries land only in result.
            result = aryList
            ' Without a dialog, six extra codes with empty dates are appended, so the list grows
            ' from 9 to 15 entries.
            If dlg Is Nothing Then
                ' Raising the upper bound to the old length adds exactly one slot. The next line
                ' fills that slot at Length - 1.
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２}
            End If
        ElseIf fc.Is特養版 Then
            ' Four slots, indexes 0 to 3.
            Dim aryList()() As String = New String(3)() {}
            aryList(0) = _
           {
               IIf(mAdo.isNullDate(d退所前訪問相談援助加算_算定日), "", d退所前訪問相談援助加算_算定日.ToString),
               cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算
           }
            aryList(1) = _
           {
               IIf(mAdo.isNullDate(d退所後相談援助加算_算定日), "", d退所後相談援助加算_算定日.ToString),
               cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算
           }
            aryList(2) = _
           {
               IIf(mAdo.isNullDate(d退所時相談援助加算_算定日), "", d退所時相談援助加算_算定日.ToString),
               cV4_月間スケジュール51_福祉施設.Code退所時相談援助加算
           }
            aryList(3) = _
           {
               IIf(mAdo.isNullDate(d退所前連携加算_算定日), "", d退所前連携加算_算定日.ToString),
               cV4_月間スケジュール51_福祉施設.Code退所前連携加算
           }
            result = aryList
            ' Without a dialog, six extra codes are appended, so the list grows from 4 to 10
            ' entries.
            If dlg Is Nothing Then
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３}
            End If
        ElseIf m認証.Is認証_生活介護版_GH Then
            ' A single slot; without a dialog, three more codes follow, giving 4 entries.
            Dim aryList()() As String = New String(0)() {}
            aryList(0) = {IIf(mAdo.isNullDate(d退所時相談援助加算_算定日), "", d退所時相談援助加算_算定日.ToString),
                           cV4_月間スケジュール32_認知GH.Code退居時相談援助加算}
            result = aryList
            If dlg Is Nothing Then
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール32_認知GH.Code看取り介護加算１}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール32_認知GH.Code看取り介護加算２}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール32_認知GH.Code看取り介護加算３}
            End If
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            'N/A
            If dlg Is Nothing Then
                ' This branch has no dated entries, so result is still zero length here. ReDim to
                ' result(0) makes it length 1, filled at index 0, and four such steps give 4
                ' entries. When a dialog is passed, the list stays empty.
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール33_特定施設.Code医療機関連携加算}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール33_特定施設.Code看取り介護加算１}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール33_特定施設.Code看取り介護加算２}
                ReDim Preserve result(result.Length)
                result(result.Length - 1) = {"", cV4_月間スケジュール33_特定施設.Code看取り介護加算３}
            End If
        ElseIf fc.Is介護医療院版 Then
            ' Seven slots. The first two carry the same code but take the dialog's two separate
            ' dates.
            Dim aryList()() As String = New String(6)() {}
            aryList(0) = _
            {
                IIf(mAdo.isNullDate(d退所前訪問指導加算_算定日1), "", d退所前訪問指導加算_算定日1.ToString),
                cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算
            }
            aryList(1) = _
            {
                IIf(mAdo.isNullDate(d退所前訪問指導加算_算定日2), "", d退所前訪問指導加算_算定日2.ToString),
                cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算
            }
            aryList(2) = _
            {
                IIf(mAdo.isNullDate(d退所後訪問指導加算_算定日), "", d退所後訪問指導加算_算定日.ToString),
                cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算
            }
            aryList(3) = _
            {
                IIf(mAdo.isNullDate(d退所時指導加算_算定日), "", d退所時指導加算_算定日.ToString),
                cV4_月間スケジュール55_介護医療院.Code退所時指導加算
            }
            aryList(4) = _
            {
                IIf(mAdo.isNullDate(d退所時情報提供加算_算定日), "", d退所時情報提供加算_算定日.ToString),
                cV4_月間スケジュール55_介護医療院.Code退所時情報提供加算
            }
            aryList(5) = _
            {
                IIf(mAdo.isNullDate(d退所前連携加算_算定日), "", d退所前連携加算_算定日.ToString),
                cV4_月間スケジュール55_介護医療院.Code退所前連携加算
            }
            aryList(6) = _
           {
               IIf(mAdo.isNullDate(d老人訪問看護指示加算_算定日), "", d老人訪問看護指示加算_算定日.ToString),
               cV4_月間スケジュール55_介護医療院.Code訪問看護指示加算
           }
            result = aryList
        End If
        ' If no branch matched, the zero-length array from the start is returned.
        Return result
    End Function

    ''' <summary>
    ''' Returns True as soon as any listed code has an actual count greater than zero on some day
    ''' index of an accepted monthly record.
    ''' </summary>
    Private Function is加算情報の登録ダイアログの加算あり() As Boolean
        ' Passing Nothing makes the builder append its extra empty-date codes, so those codes are
        ' searched too.
        For Each value1 In f_get本体なしの単独算定が可能な加算のリスト(Nothing)
            ' Every code is tested against every record, with no matching between the code's
            ' edition and the record's service type.
            For Each value In m請求計算情報.DB提供票_月間_リスト
                ' The empty branches only accept the listed service types and fall through to the
                ' search. Any other type reaches Else.
                If fc.特養版_サービス種類 = value.intサービス種類 OrElse 52 = value.intサービス種類 Then
                ElseIf 32 = value.intサービス種類 OrElse 37 = value.intサービス種類 Then
                ElseIf fc_.特定施設版_サービス種類 = value.intサービス種類 OrElse 35 = value.intサービス種類 Then
                ElseIf 55 = value.intサービス種類 Then
                Else
                    ' Continue For here skips to the next record in the inner loop, not the next
                    ' code.
                    Continue For
                End If
                Dim value_コード As String = value1(1)
                ' Checks indexes 1 through 32 on the actual (実績) side, using the code from index 1
                ' of the pair.
                For index As Integer = 1 To 31 + 1
                    If value.Get日付(en.プランまたは実績.実績, index, value_コード) > 0 Then
                        Return True
                    End If
                Next
            Next
        Next
        ' Reached when the list is empty, when no record has an accepted type, or when no index
        ' gives a count above zero.
        Return False
    End Function

End Class
