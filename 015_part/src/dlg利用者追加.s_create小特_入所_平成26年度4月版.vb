' Generates test residents and their monthly service records for two facility service types, 54
' and 51, by walking every combination of main category (none, 定超, 人欠), facility type, room
' category and care level. Each combination gets a new resident whose name encodes it, an
' insurance-card record, a confirmed monthly billing row, and one provision-ticket row per 夜減/未減
' variant; each ticket row carries a service code looked up from a composed service name. Resident
' keys come from a counter in K_管理情報 that is advanced once per resident. The key of the last
' resident created is left in mFK_利用者_新規追加後. When a progress dialog is passed, it is advanced and
' DoEvents is run once per resident.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the service type 54 test set. The resident must be created first, because PK_利用者 is
    ''' only assigned in s_create利用者基本情報 and is then used by the billing row and every ticket row
    ''' for that resident.
    ''' </summary>
    Private Sub s_create小特_入所_平成26年度4月版(ByVal adoObj As FCLib.cAdo, ByVal i作成年月 As Integer, ByVal i事業所キャッシュ As cCashJigyosyo, ByVal dlg As d請求計算_進行状況)
        Dim wS要介護状態 As String() = {"１", "２", "３", "４", "５"}

        Dim wSメイン区分 As String() = {"", "定超", "人欠"}
        Dim wS超短欠 As String() = {"", "超", "欠"}
        ' These four facility arrays are parallel: the code reads all of them with the facility
        ' loop's index. The long names build the service name, while the short and half-width
        ' labels build the resident's surname and its furigana.
        Dim wS施設タイプ_福祉施設 As String() = {"地福祉施設", "地ユ型福祉施設", "地経福祉施設", "地旧措置施設", "地経ユ型福祉施設", "地ユ型旧措置施設"}
        Dim wS施設タイプ_日常生活継続加算 As String() = {"地福祉施設", "地ユ型福祉施設", "地経福祉施設", "地旧施設", "地経ユ型福祉施設", "地ユ型旧施設"}
        Dim wS施設__For As String() = {"あ福", "かユ", "さ経", "た旧", "な経ユ", "は旧ユ"}
        Dim wS施設__ForF As String() = {"ｱ", "ｶ", "ｻ", "ﾀ", "ﾅ", "ﾊ"}
        Dim wS多区分 As String() = {"個", "多", "◆"}

        Dim wS夜間減算 As String() = {"", "夜減"}

        Dim wS未実施減算 As String() = {"", "未減"}
        Dim iサービス種類 As Integer = 54
        Dim i名称_サービス種類 As String = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.番号つき)
        If Not (dlg Is Nothing) Then
            With dlg.pbar進行状況
                .Minimum = 0
                .Value = 0
                .Maximum = wSメイン区分.Length * wS未実施減算.Length * wS施設タイプ_福祉施設.Length * wS要介護状態.Length * wS夜間減算.Length
                FCLib.fc._DoEvents()
            End With
        End If
        Dim cFor定員オーバー As New cFor(Of String)(wSメイン区分, cFor(Of String).en処理順.先頭から)
        For Each i定員オーバー As String In cFor定員オーバー
            Dim cFor施設 As New cFor(Of String)(wS施設タイプ_福祉施設, cFor(Of String).en処理順.先頭から)
            For Each i施設__For As String In cFor施設
                Dim cFor多区分 As New cFor(Of String)(wS多区分, cFor(Of String).en処理順.先頭から)
                For Each i多区分 As String In cFor多区分
                    ' Labels containing ユ skip the ◆ room category. In this method these are かユ,
                    ' な経ユ and は旧ユ, so each of them yields 2 room categories instead of 3.
                    If i多区分 = "◆" AndAlso InStr(i施設__For, "ユ") > 0 Then
                        GoTo NEXT_i多区分
                    End If
                    Dim i多区分_単留マーク As String = ""
                    ' 個 maps to Ⅰ, 多 to Ⅱ, and anything else (◆) to Ⅲ. The mark is used both in
                    ' the resident's given name and in the service name.
                    Select Case i多区分
                        Case "個"
                            i多区分_単留マーク = "Ⅰ"
                        Case "多"
                            i多区分_単留マーク = "Ⅱ"
                        Case Else
                            i多区分_単留マーク = "Ⅲ"
                    End Select
                    Dim cFor要介護度 As New cFor(Of String)(wS要介護状態, cFor(Of String).en処理順.先頭から)
                    For Each i要介護度_単留 As String In cFor要介護度
                        Dim count管理情報 = adoObj.GetRs_SelectCount("K_管理情報", "", "", False)
                        Dim r利用者基本 As New cデータ_利用者_基本
                        ' Example: facility index 1 (かユ), main category 定超 (index 1), 多 (index 1)
                        ' and care level ３ (index 2) give 姓 かユ超, furigana ｶ1, 名 Ⅱ３, and name
                        ' furigana 12.
                        r利用者基本.姓 &= wS施設__For(cFor施設._pInt処理中Index)
                        r利用者基本.姓 &= wS超短欠(cFor定員オーバー._pInt処理中Index)
                        r利用者基本.姓_ﾌﾘｶﾞﾅ &= wS施設__ForF(cFor施設._pInt処理中Index)
                        r利用者基本.姓_ﾌﾘｶﾞﾅ &= cFor定員オーバー._pInt処理中Index
                        r利用者基本.名 &= i多区分_単留マーク
                        r利用者基本.名 &= i要介護度_単留
                        r利用者基本.名_ﾌﾘｶﾞﾅ &= cFor多区分._pInt処理中Index
                        r利用者基本.名_ﾌﾘｶﾞﾅ &= cFor要介護度._pInt処理中Index


                        ' The care level is passed as text such as 要介護３. The support-office
                        ' argument is Nothing, so the support-office branch in s_create利用者基本情報 is
                        ' skipped here.
                        s_create利用者基本情報(adoObj, r利用者基本, "要介護" & i要介護度_単留, Nothing)

                        If Not (dlg Is Nothing) Then
                            With dlg.pbar進行状況
                                ' Math.Min keeps Value from exceeding Maximum, because the
                                ' per-resident count is not the same as the product used for
                                ' Maximum.
                                .Value = Math.Min(.Maximum, .Value + 1)
                                .Refresh()
                                dlg.lblMsg.Text = i名称_サービス種類 & " (" & .Value & "/" & .Maximum & ") " & r利用者基本.姓 & " " & r利用者基本.名 & " を作成中"
                                dlg.lblMsg.Refresh()
                            End With
                            FCLib.fc._DoEvents()
                        End If

                        Dim r請求月間情報 As New cV4_請求_月単位情報(r利用者基本.PK_利用者, i作成年月)
                        With r請求月間情報
                            .更新キー = System.Guid.NewGuid.ToString
                            ' The monthly key joins the resident key, the month and a trailing _0.
                            ' For example, resident KY000042 with 作成年月 N gives KY000042_N_0. Every
                            ' ticket row refers to it through FK_メイン.
                            .PK_メイン = .FK_利用者 & "_" & i作成年月 & "_0"
                            .状態 = "確定"
                        End With

                        For Each LP_Ado As cAdo In New SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
                            LP_Ado.Append()
                            r請求月間情報.SaveData_Ado(LP_Ado)
                        Next

                        Dim cFor未実施減算 As New cFor(Of String)(wS未実施減算, cFor(Of String).en処理順.先頭から)
                        For Each i未実施減算 As String In cFor未実施減算
                            ' 未減 rows are produced only for facility labels containing ユ. Other
                            ' facilities get only the blank variant.
                            If i未実施減算 <> "" AndAlso InStr(i施設__For, "ユ") = 0 Then
                                GoTo NEXT_i未実施減算
                            End If
                            Dim cFor夜間減算 As New cFor(Of String)(wS夜間減算, cFor(Of String).en処理順.先頭から)
                            For Each i夜間減算 As String In cFor夜間減算
                                Dim i施設タイプ名 As String = ""
                                Dim i夜間フラグ As Boolean

                                ' Without a main category, the service name starts from the full
                                ' facility name. With 定超 or 人欠, it starts from the alternate list
                                ' at the same index, which uses shortened forms such as 地旧施設.
                                If i定員オーバー = "" Then
                                    i施設タイプ名 &= wS施設タイプ_福祉施設(cFor施設._pInt処理中Index)
                                Else
                                    i施設タイプ名 &= wS施設タイプ_日常生活継続加算(cFor施設._pInt処理中Index)
                                End If
                                i施設タイプ名 &= i多区分_単留マーク

                                Dim i要介護度_単留_小特旧施設対応 = i要介護度_単留
                                ' For labels containing 旧 (た旧, は旧ユ), care levels ２ and ３ become ２,
                                ' and ４ and ５ become ３. Level １ is unchanged.
                                If InStr(i施設__For, "旧") > 0 Then
                                    Select Case i要介護度_単留
                                        Case "２", "３"
                                            i要介護度_単留_小特旧施設対応 = "２"
                                        Case "４", "５"
                                            i要介護度_単留_小特旧施設対応 = "３"
                                    End Select
                                End If
                                i施設タイプ名 &= i要介護度_単留_小特旧施設対応

                                ' AndAlso binds tighter than OrElse. The flag is therefore False
                                ' when there is no main category, and also when the short label
                                ' contains neither 地ユ型 nor 地経ユ型.
                                If (i定員オーバー = "" OrElse InStr(i施設__For, "地ユ型") = 0 AndAlso InStr(i施設__For, "地経ユ型") = 0) Then
                                    i夜間フラグ = False
                                Else
                                    i夜間フラグ = True
                                End If

                                ' Suffixes are added in the fixed order 夜減, main category, 未減,
                                ' each preceded by ・. When the flag is True, short forms are used
                                ' instead: 夜, the last character of the category (定超 → 超), and 未.
                                ' Example: 人欠, た旧, 個, level ４, with 夜減 gives 地旧施設Ⅰ３・夜減・人欠.
                                If i夜間減算 <> "" Then
                                    If i夜間フラグ = True Then
                                        i施設タイプ名 &= "・夜"
                                    Else
                                        i施設タイプ名 &= "・" & i夜間減算
                                    End If
                                End If
                                If i定員オーバー <> "" Then
                                    If i夜間フラグ = True Then
                                        i施設タイプ名 &= "・" & Mid(i定員オーバー, Len(i定員オーバー))
                                    Else
                                        i施設タイプ名 &= "・" & i定員オーバー
                                    End If
                                End If
                                If i未実施減算 <> "" Then
                                    If i夜間フラグ = True Then
                                        i施設タイプ名 &= "・未"
                                    Else
                                        i施設タイプ名 &= "・" & i未実施減算

                                    End If
                                End If
                                Dim iサービスコード名称 As String = i施設タイプ名

                                Dim iサービスコード As String

                                ' This call asserts if the composed name has no match in the
                                ' service master for this month and type.
                                iサービスコード = findサービスコードFromサービス名称(i作成年月, iサービス種類, iサービスコード名称)
                                ' Each variant is recorded on its own day with a count of 1. The
                                ' base is day 1; 夜減 adds 1 and 未減 adds 10, giving days 1, 2, 11 or
                                ' 12.
                                Dim i日付 As Integer = 1
                                If i夜間減算 <> "" Then
                                    i日付 += 1
                                End If
                                If i未実施減算 <> "" Then
                                    i日付 += 10
                                End If
                                Dim r明細 As New cV4_提供票_月間DB_データ
                                With r明細
                                    .更新キー = System.Guid.NewGuid.ToString
                                    .FK_メイン = r請求月間情報.PK_メイン
                                    .FK_利用者 = r利用者基本.PK_利用者
                                    .利用者名 = r利用者基本.姓 & " " & r利用者基本.名
                                    .FK_事業所 = i事業所キャッシュ.PK_サービス事業者
                                    .対象年月 = i作成年月
                                    .サービス種類 = iサービス種類
                                    .サービスコード = iサービスコード
                                    .サービスコード名称 = iサービスコード名称
                                    .Set実績_日付(i日付, 1)
                                End With

                                ' One ticket row is appended for each night/未実施 variant. This
                                ' happens after the monthly billing row has been saved with the
                                ' PK_メイン those rows reference.
                                For Each LP_Ado As cAdo In New SelectAppend("T_予定管理_提供票_月間", adoObj)
                                    LP_Ado.Append()
                                    r明細.SaveData_Ado(LP_Ado)
                                Next
                            Next
NEXT_i未実施減算:
                        Next
                    Next
NEXT_i多区分:
                Next
            Next
        Next

        Exit Sub

    End Sub

    '小特 H26.4 ここまで
    Private Sub s_create特養_入所_平成26年度4月版(ByVal adoObj As FCLib.cAdo, ByVal i作成年月 As Integer, ByVal i事業所キャッシュ As cCashJigyosyo, ByVal dlg As d請求計算_進行状況)
        Dim wS要介護状態 As String() = {"１", "２", "３", "４", "５"}

        Dim wSメイン区分 As String() = {"", "定超", "人欠"}
        Dim wS超短欠 As String() = {"", "超", "欠"}
        Dim wS施設タイプ_福祉施設 As String() = {"福祉施設", "小福祉施設", "旧措置施設", "旧措置小施設", "ユ型福祉施設", "ユ型小福祉施設", "ユ型旧措置施設", "ユ小旧措置施設"}
        Dim wS施設タイプ_日常生活継続加算 As String() = {"福祉施設", "小福祉施設", "旧施設", "旧小施設", "ユ福祉施設", "ユ小福施設", "ユ旧施設", "ユ小旧施設"}
        Dim wS施設__For As String() = {"あ福", "か小", "さ旧", "た小", "なユ", "は小", "ま旧", "や小"}
        Dim wS施設__ForF As String() = {"ｱ", "ｶ", "ｻ", "ﾀ", "ﾅ", "ﾊ", "ﾏ", "ﾔ"}
        Dim wS多区分 As String() = {"個", "多", "◆"}

        Dim wS夜間減算 As String() = {"", "夜減"}

        Dim wS未実施減算 As String() = {"", "未減"}
        Dim iサービス種類 As Integer = 51
        Dim i名称_サービス種類 As String = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.番号つき)
        If Not (dlg Is Nothing) Then
            With dlg.pbar進行状況
                .Minimum = 0
                .Value = 0
                ' 3 × 2 × 8 × 5 × 2 = 480. As in the type 54 version, Value advances once per
                ' resident and is capped at Maximum.
                .Maximum = wSメイン区分.Length * wS未実施減算.Length * wS施設タイプ_福祉施設.Length * wS要介護状態.Length * wS夜間減算.Length
            End With
            FCLib.fc._DoEvents()
        End If
        Dim cFor定員オーバー As New cFor(Of String)(wSメイン区分, cFor(Of String).en処理順.先頭から)
        For Each i定員オーバー As String In cFor定員オーバー
            Dim cFor施設 As New cFor(Of String)(wS施設タイプ_福祉施設, cFor(Of String).en処理順.先頭から)
            For Each i施設__For As String In cFor施設
                Dim cFor多区分 As New cFor(Of String)(wS多区分, cFor(Of String).en処理順.先頭から)
                For Each i多区分 As String In cFor多区分
                    ' Among these short labels, only なユ contains ユ. Only that label skips ◆ and
                    ' gets 未減 rows; は小 and や小 are treated like the non-ユ facilities.
                    If i多区分 = "◆" AndAlso InStr(i施設__For, "ユ") > 0 Then
                        GoTo NEXT_i多区分
                    End If
                    Dim i多区分_単留マーク As String = ""
                    Select Case i多区分
                        Case "個"
                            i多区分_単留マーク = "Ⅰ"
                        Case "多"
                            i多区分_単留マーク = "Ⅱ"
                        Case Else
                            i多区分_単留マーク = "Ⅲ"
                    End Select
                    Dim cFor要介護度 As New cFor(Of String)(wS要介護状態, cFor(Of String).en処理順.先頭から)
                    For Each i要介護度_単留 As String In cFor要介護度
                        Dim count管理情報 = adoObj.GetRs_SelectCount("K_管理情報", "", "", False)
                        Dim r利用者基本 As New cデータ_利用者_基本
                        r利用者基本.姓 &= wS施設__For(cFor施設._pInt処理中Index)
                        r利用者基本.姓 &= wS超短欠(cFor定員オーバー._pInt処理中Index)
                        r利用者基本.姓_ﾌﾘｶﾞﾅ &= wS施設__ForF(cFor施設._pInt処理中Index)
                        r利用者基本.姓_ﾌﾘｶﾞﾅ &= cFor定員オーバー._pInt処理中Index
                        r利用者基本.名 &= i多区分_単留マーク
                        r利用者基本.名 &= i要介護度_単留
                        r利用者基本.名_ﾌﾘｶﾞﾅ &= cFor多区分._pInt処理中Index
                        r利用者基本.名_ﾌﾘｶﾞﾅ &= cFor要介護度._pInt処理中Index


                        s_create利用者基本情報(adoObj, r利用者基本, "要介護" & i要介護度_単留, Nothing)

                        If Not (dlg Is Nothing) Then
                            With dlg.pbar進行状況
                                .Value = Math.Min(.Maximum, .Value + 1)
                                .Refresh()
                                dlg.lblMsg.Text = i名称_サービス種類 & " (" & .Value & "/" & .Maximum & ") " & r利用者基本.姓 & " " & r利用者基本.名 & " を作成中"
                                dlg.lblMsg.Refresh()
                            End With
                            FCLib.fc._DoEvents()
                        End If

                        Dim r請求月間情報 As New cV4_請求_月単位情報(r利用者基本.PK_利用者, i作成年月)
                        With r請求月間情報
                            .更新キー = System.Guid.NewGuid.ToString
                            .PK_メイン = .FK_利用者 & "_" & i作成年月 & "_0"
                            .状態 = "確定"
                        End With

                        For Each LP_Ado As cAdo In New SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
                            LP_Ado.Append()
                            r請求月間情報.SaveData_Ado(LP_Ado)
                        Next

                        Dim cFor未実施減算 As New cFor(Of String)(wS未実施減算, cFor(Of String).en処理順.先頭から)
                        For Each i未実施減算 As String In cFor未実施減算
                            If i未実施減算 <> "" AndAlso InStr(i施設__For, "ユ") = 0 Then
                                GoTo NEXT_i未実施減算
                            End If
                            Dim cFor夜間減算 As New cFor(Of String)(wS夜間減算, cFor(Of String).en処理順.先頭から)
                            For Each i夜間減算 As String In cFor夜間減算
                                Dim i施設タイプ名 As String = ""
                                If i定員オーバー = "" Then
                                    i施設タイプ名 &= wS施設タイプ_福祉施設(cFor施設._pInt処理中Index)
                                Else
                                    i施設タイプ名 &= wS施設タイプ_日常生活継続加算(cFor施設._pInt処理中Index)
                                End If
                                i施設タイプ名 &= i多区分_単留マーク

                                Dim i要介護度_単留_小特旧施設対応 = i要介護度_単留
                                ' Only the labels さ旧 and ま旧 contain 旧, so only those have their
                                ' care level remapped. た小 and や小 keep levels １ to ５.
                                If InStr(i施設__For, "旧") > 0 Then
                                    Select Case i要介護度_単留
                                        Case "２", "３"
                                            i要介護度_単留_小特旧施設対応 = "２"
                                        Case "４", "５"
                                            i要介護度_単留_小特旧施設対応 = "３"
                                    End Select
                                End If
                                i施設タイプ名 &= i要介護度_単留_小特旧施設対応

                                ' Suffixes always use their full text here. Example: ユ型福祉施設, 多,
                                ' level ２, 夜減, no category gives ユ型福祉施設Ⅱ２・夜減.
                                If i夜間減算 <> "" Then
                                    i施設タイプ名 &= "・" & i夜間減算
                                End If
                                If i定員オーバー <> "" Then
                                    i施設タイプ名 &= "・" & i定員オーバー
                                End If
                                If i未実施減算 <> "" Then
                                    i施設タイプ名 &= "・" & i未実施減算
                                End If
                                Dim iサービスコード名称 As String = i施設タイプ名

                                Dim iサービスコード As String

                                iサービスコード = findサービスコードFromサービス名称(i作成年月, iサービス種類, iサービスコード名称)
                                Dim i日付 As Integer = 1
                                If i夜間減算 <> "" Then
                                    i日付 += 1
                                End If
                                If i未実施減算 <> "" Then
                                    i日付 += 10
                                End If
                                Dim r明細 As New cV4_提供票_月間DB_データ
                                With r明細
                                    .更新キー = System.Guid.NewGuid.ToString
                                    .FK_メイン = r請求月間情報.PK_メイン
                                    .FK_利用者 = r利用者基本.PK_利用者
                                    .利用者名 = r利用者基本.姓 & " " & r利用者基本.名
                                    .FK_事業所 = i事業所キャッシュ.PK_サービス事業者
                                    .対象年月 = i作成年月
                                    .サービス種類 = iサービス種類
                                    .サービスコード = iサービスコード
                                    .サービスコード名称 = iサービスコード名称
                                    .Set実績_日付(i日付, 1)
                                End With

                                For Each LP_Ado As cAdo In New SelectAppend("T_予定管理_提供票_月間", adoObj)
                                    LP_Ado.Append()
                                    r明細.SaveData_Ado(LP_Ado)
                                Next
                            Next
NEXT_i未実施減算:
                        Next
                    Next
NEXT_i多区分:
                Next
            Next
        Next

        Exit Sub

    End Sub


    ''' <summary>
    ''' Creates one resident record and its insurance-card record. It also sets PK_利用者 on the
    ''' caller's riyosyaData, which the callers read afterwards.
    ''' </summary>
    Private Sub s_create利用者基本情報(adoObj As cAdo, riyosyaData As cデータ_利用者_基本, i要介護 As String, i支援事業所 As cCashJigyosyo)

        Dim w連番 As Integer = 0
        ' The registration counter in K_管理情報 is read, incremented and written back. For example, a
        ' stored 41 becomes 42. If the loop yields no row, w連番 stays 0.
        For Each i管理情報_Ado As cAdo In New SelectUpdate("K_管理情報", "", adoObj)
            w連番 = mAdo.Null2Int(i管理情報_Ado.GetInt("登録番号")) + 1
            i管理情報_Ado.SetInt("登録番号", w連番)
            i管理情報_Ado.Update()
        Next

        With riyosyaData
            .更新キー = System.Guid.NewGuid.ToString
            .有効フラグ = True
            ' The key is KY followed by the counter zero-padded to six digits. For example, 42
            ' gives KY000042.
            .PK_利用者 = "KY" & Format(w連番, "000000")
            ' Holds the key of the most recently created resident. After a bulk run, this is the
            ' last resident in loop order.
            mFK_利用者_新規追加後 = .PK_利用者
        End With
        For Each LP_Ado As cAdo In New SelectAppend("M_利用者_個人", adoObj)
            LP_Ado.Append()
            LP_Ado.Save_1レコード(riyosyaData, Nothing)
        Next
        Dim r被保険者証 As New cデータ_利用者_被保
        For Each LP_Ado As cAdo In New SelectAppend("M_利用者情報_被保険者証", adoObj)
            With r被保険者証
                .更新キー = System.Guid.NewGuid.ToString
                .FK_利用者 = riyosyaData.PK_利用者
                .保険者番号 = mデータ_保険者.保険者番号
                ' The colons are removed from the 時間HMS text of the current moment, and the
                ' remaining digits are converted to an integer and padded to ten digits. For
                ' example, a text of 13:05:09 becomes 0000130509.
                .被保険者番号 = Format(fc.ToInt(Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日(False), False), ":", ""), False), "0000000000")
                If CheckBox2.Checked Then
                    ' With CheckBox2 checked, the first digit is replaced by H. For example,
                    ' 0000130509 becomes H000130509.
                    .被保険者番号 = "H" & Mid(.被保険者番号, 2)
                End If

                .認定申請_状態 = "4.認定済（新規）"
                ' The display and certification validity periods are set to the same fixed range.
                .表示_有効期間_開始 = #1/1/2014#

                .表示_有効期間_終了 = #12/31/2015#
                .認定の有効期間_開始 = .表示_有効期間_開始
                .認定の有効期間_終了 = .表示_有効期間_終了

                .要介護状態区分等 = i要介護

                ' The callers in this class pass Nothing, so the support-office number and its
                ' notification date are left unset for them.
                If i支援事業所 Is Nothing Then
                Else
                    .支援事業者_番号1 = i支援事業所.事業所番号

                    .支援事業者_名称1_届出年月日 = fc.d日付関係.月初(.表示_有効期間_開始)
                End If

                ' This branch applies only to levels whose text contains 支援. The 要介護 levels passed
                ' by the callers here do not take it.
                If InStr(.要介護状態区分等, "支援") > 0 Then
                    If mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.i居宅サービス.介護予防支援) <> "" Then
                        .地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.i居宅サービス.介護予防支援)
                    Else
                        ' This fallback is used when no own office for 介護予防支援 is available after
                        ' authorisation.
                        .地域包括支援センター事業者番号 = "9999999999_0"
                    End If
                End If
            End With
            LP_Ado.Append()
            LP_Ado.Save_1レコード(r被保険者証, Nothing)
        Next
        Return

    End Sub

    ''' <summary>
    ''' Looks up a service code by exact composed name in the service master list for the given
    ''' month and service type. The 体制 value returned with it is used only in the assertion message.
    ''' </summary>
    Private Function findサービスコードFromサービス名称(ByVal iマスター基準年月 As Integer, ByVal iサービス種類 As Integer, ByVal i名称 As String) As String
        Dim s介護保険マスタList() As String = Ver4対応_サービスコード.Get介護保険マスタList(iマスター基準年月, iサービス種類)
        Dim iサービスコード As String = ""

        Dim iサービスが示す行動必要者割合 As String = ""
        Dim iサービスが示す体制 As String = ""


        ' The code and the two attribute strings come back through the variables passed in. The
        ' code stays empty when no master entry matches the name.
        ServiceCodeManager.FindサービスコードFromサービス名称(i名称, s介護保険マスタList, iサービスコード, iサービスが示す行動必要者割合, iサービスが示す体制)

        ' An empty code triggers the assertion. Its message includes the name that was searched
        ' and the 体制 value.
        fc._Assert(iサービスコード <> "", "サービスコード取得不可! " & i名称 & " >" & iサービスが示す体制)

        Return iサービスコード
    End Function

End Class
