' Generates one synthetic user for each combination of short-stay service-name variants. For each
' user it writes a confirmed monthly record and provision-sheet rows, and each row's service code
' is looked up from the assembled name. Both routines pick the short-stay business from
' mCashManager the same way, nest cFor loops over string arrays, and drive an optional progress
' dialog whose maximum equals the number of users they create. Per user the steps run in a fixed
' order: the user is created first, then the monthly record built from d.PK_利用者, then the sheet
' rows that reference both keys.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

#Region " 老健 スケジュール作成 "

    ''' <summary>
    ''' Creates 9 users (3 かぶり variants × 3 区分 values), all registered as 要介護１ under service type
    ''' 22, and writes two sheet rows per user: a plain one and a 夜 one.
    ''' </summary>
    Private Sub s_create老健_居宅_日帰り_ショート_平成26年度4月版(ByVal adoObj As FCLib.cAdo, ByVal i作成年月 As Integer, ByVal i事業所キャッシュ As cCashJigyosyo, ByVal dlg As d請求計算_進行状況)

        ' Picks a business whose GetTantoService(43) is true. The loop stops at the first match
        ' whose 事業所番号 differs from "9999999999". If every match has that number, the last match is
        ' kept. If nothing matches, the variable stays Nothing and is passed on as Nothing.
        Dim i事業所キャッシュ_短老健 As cCashJigyosyo = Nothing
        For Each c事業所キャッシュ As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If c事業所キャッシュ Is Nothing Then Continue For
            If c事業所キャッシュ.GetTantoService(43) Then
                i事業所キャッシュ_短老健 = c事業所キャッシュ
                If "9999999999" <> i事業所キャッシュ_短老健.事業所番号 Then
                    'まずは this 居宅に位置づけられた 短老健 を選ぶ
                    Exit For
                End If
            End If
        Next


        ' An empty entry means "no suffix": it adds nothing to the service name but still produces
        ' its own user.
        Dim s区分一覧() As String = New String() {"１", "２", "３"}
        Dim sかぶり一覧() As String = New String() {"", "超", "欠"}
        Dim s夜勤一覧() As String = New String() {"", "夜"}

        ' The same number feeds the progress label, the service-code lookup and each row's サービス種類.
        Dim i種類 = 22 ' F_事業所.GetTantoService() の項目番号


        Dim sサービス種類 As String = c請求_基本.Getサービス種類名称(i種類, en.Getサービス種類名称_オプション.番号つき)
        Dim s要介護 As String = "要介護"
        Const s介護度 As String = "１"
        If dlg IsNot Nothing Then
            With dlg.pbar進行状況
                .Minimum = 0
                .Value = 0
                ' One step per user, so 3 × 3 = 9, matching the single increment made after each
                ' user is created.
                .Maximum = (sかぶり一覧.Length * s区分一覧.Length)
                .Refresh()
            End With
            dlg.lblMsg.Text = ("スケジュールを作成します...")
            dlg.lblMsg.Refresh()
            fc._DoEvents()
        End If

        ' The loop nesting fixes the creation order and the _pInt処理中Index values that end up in
        ' the furigana.
        Dim forかぶり = New cFor(Of String)(sかぶり一覧, cFor(Of String).en処理順.先頭から)
        For Each sかぶり As String In forかぶり

            Dim for区分 = New cFor(Of String)(s区分一覧, cFor(Of String).en処理順.先頭から)
            For Each s区分 As String In for区分

                Dim I管理情報数 As Integer = adoObj.GetRs_SelectCount("K_管理情報", "", "", False)


                '---------------------------------------------------------------------------------------------
                '---------------------------------------------------------------------------------------------

                Dim d As New cデータ_利用者_基本
                ' Example: かぶり 超 and 区分 ２ append 姓 "ツ特定超" and 名 "２". The readings get the loops'
                ' current indices instead of the text, so the empty かぶり entry still yields its own
                ' reading.
                With d
                    .姓 &= "ツ特定"
                    .姓 &= sかぶり
                    .姓_ﾌﾘｶﾞﾅ &= "ﾂﾄｸ"
                    .姓_ﾌﾘｶﾞﾅ &= forかぶり._pInt処理中Index
                    .名 &= s区分
                    .名_ﾌﾘｶﾞﾅ &= for区分._pInt処理中Index
                End With

                ' The user is registered under the short-stay business chosen above. The i事業所キャッシュ
                ' parameter is used only as FK_事業所 on the sheet rows.
                s_create利用者基本情報(adoObj, d, s要介護 & s介護度, i事業所キャッシュ_短老健)
                'に住んでる「利用者」を作成


                If dlg IsNot Nothing Then
                    With dlg.pbar進行状況
                        ' Math.Min keeps Value at or below Maximum; a ProgressBar throws if Value
                        ' exceeds it.
                        .Value = System.Math.Min(.Maximum, (.Value + 1))
                        .Refresh()
                        dlg.lblMsg.Text = sサービス種類 & "(" & .Value & "/" & .Maximum & ") " & d.姓 & " " & d.名 & " を作成中"
                        dlg.lblMsg.Refresh()
                    End With
                    fc._DoEvents()
                End If

                ' One monthly record per user. PK_メイン joins FK_利用者, the year-month and 0 with
                ' underscores, and the record's state is set to 確定 before it is saved.
                Dim m As New cV4_請求_月単位情報(d.PK_利用者, i作成年月)
                With m
                    .更新キー = Guid.NewGuid.ToString
                    .PK_メイン = .FK_利用者 & "_" & i作成年月 & "_" & 0
                    .状態 = "確定"
                End With
                ' Each pass of the SelectAppend enumeration appends a row to the named table and
                ' writes the record into it.
                For Each ado As cAdo In New SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
                    ado.Append()
                    m.SaveData_Ado(ado)
                Next


                ' Two rows per user: the plain code and its 夜 variant.
                Dim for夜勤 = New cFor(Of String)(s夜勤一覧, cFor(Of String).en処理順.先頭から)
                For Each s夜勤 As String In for夜勤

                    Dim s名称 As String = ""
                    s名称 &= "特定老短" & s区分

                    If "" <> s夜勤 Then
                        s名称 &= "・" & s夜勤
                    End If

                    If "" <> sかぶり Then
                        s名称 &= "・" & sかぶり
                    End If

                    ' Example: 区分 ２ with 夜 and 欠 gives "特定老短２・夜・欠". The segments are appended in
                    ' the order 区分, 夜勤, かぶり.
                    Dim sコード As String = findサービスコードFromサービス名称(i作成年月, i種類, s名称)

                    ' The plain row passes 1 and the 夜 row passes 2 as the first argument of
                    ' Set実績_日付.
                    Dim i実績日数 = 1
                    If "" <> s夜勤 Then i実績日数 += 1

                    ' The row points to the monthly record through FK_メイン and to the user through
                    ' FK_利用者, so it is built only after both exist.
                    Dim w As New cV4_提供票_月間DB_データ
                    With w
                        .更新キー = System.Guid.NewGuid.ToString
                        .FK_メイン = m.PK_メイン
                        .FK_利用者 = d.PK_利用者
                        .利用者名 = d.姓 & " " & d.名
                        .FK_事業所 = i事業所キャッシュ.PK_サービス事業者

                        .対象年月 = i作成年月

                        .サービス種類 = i種類
                        .サービスコード = sコード
                        .サービスコード名称 = s名称

                        .Set実績_日付(i実績日数, 1)
                    End With

                    For Each ado As cAdo In New SelectAppend("T_予定管理_提供票_月間", adoObj)
                        ado.Append()
                        w.SaveData_Ado(ado)
                    Next

                Next
                '---------------------------------------------------------------------------------------------
                '---------------------------------------------------------------------------------------------

            Next

        Next

    End Sub


    ''' <summary>
    ''' Creates one user for each combination of かぶり, 人数, 区分人, 世帯, 区分台 and 介護度, with two sheet rows
    ''' per user (plain and 夜). An i要介護区分 of "要支援" switches the service type to 25, limits 介護度 to １
    ''' and ２, and prefixes service names with 予. Any other value keeps type 22 and five levels.
    ''' </summary>
    Private Sub s_create老健_ショートステイ_平成26年度4月版(ByVal adoObj As FCLib.cAdo, ByVal i要介護区分 As String, ByVal i作成年月 As Integer, ByVal i事業所キャッシュ As cCashJigyosyo, ByVal dlg As d請求計算_進行状況)
        Dim i事業所キャッシュ_短老健 As cCashJigyosyo = Nothing
        For Each c事業所キャッシュ As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If c事業所キャッシュ Is Nothing Then Continue For
            If c事業所キャッシュ.GetTantoService(43) Then
                i事業所キャッシュ_短老健 = c事業所キャッシュ
                If "9999999999" <> i事業所キャッシュ_短老健.事業所番号 Then
                    'まずは this 居宅に位置づけられた 短老健 を選ぶ
                    Exit For
                End If
            End If
        Next


        Dim s介護度一覧 As String() = New String() {"１", "２", "３", "４", "５"}
        Dim sかぶり一覧 As String() = New String() {"", "超", "欠"}
        ' s区分人一覧, s区分人_か and s区分人_フリ are read with the same for区分人 index, so all three must keep
        ' the same length and order.
        Dim s区分人一覧 As String() = New String() {"老短Ⅰ", "老短Ⅱ", "老短Ⅲ", "ユ老短Ⅰ", "ユ老短Ⅱ", "ユ老短Ⅲ"}
        Dim s区分人_か As String() = New String() {"タⅠ", "ナⅡ", "ハⅢ", "ワⅠ", "ヲⅡ", "ンⅢ"}
        Dim s区分人_フリ As String() = New String() {"ﾀ", "ﾅ", "ﾊ", "ﾜ0", "ｦ0", "ﾝ0"}
        Dim s区分台一覧 As String() = New String() {"ⅰ", "ⅱ"}
        Dim s人数一覧 As String() = New String() {"", "未"}
        Dim s世帯一覧 As String() = New String() {"個", "多"}
        Dim s夜勤一覧 As String() = New String() {"", "夜"}

        Dim i種類 = 22 ' F_事業所.GetTantoService() の項目番号
        If "要支援" = i要介護区分 Then
            i種類 = 25 ' F_事業所.GetTantoService() の項目番号
            s介護度一覧 = New String() {"１", "２"}
        End If

        Dim sサービス種類 As String = c請求_基本.Getサービス種類名称(i種類, en.Getサービス種類名称_オプション.番号つき)
        If dlg IsNot Nothing Then
            With dlg.pbar進行状況
                .Minimum = 0
                .Value = 0
                ' Counts users. 人数 "" covers all 6 区分人, while 人数 "未" covers only the 3 entries
                ' containing ユ. That gives 3 × (6 + 1 × 3) × 2 × 2 × 5 = 540 for 要介護, or 216 with
                ' the two 要支援 levels.
                .Maximum = (sかぶり一覧.Length * (s区分人一覧.Length + (s人数一覧.Length - 1) * Array.FindAll(s区分人一覧, Function(s As String) 0 < InStr(s, "ユ")).Length) * s世帯一覧.Length * s区分台一覧.Length * s介護度一覧.Length)
                .Refresh()
            End With
            dlg.lblMsg.Text = ("スケジュールを作成します...")
            dlg.lblMsg.Refresh()
            fc._DoEvents()
        End If

        Dim forかぶり = New cFor(Of String)(sかぶり一覧, cFor(Of String).en処理順.先頭から)
        For Each sかぶり As String In forかぶり

            Dim for人数 = New cFor(Of String)(s人数一覧, cFor(Of String).en処理順.先頭から)
            For Each s人数 As String In for人数

                Dim for区分人 = New cFor(Of String)(s区分人一覧, cFor(Of String).en処理順.先頭から)
                For Each s区分人 As String In for区分人

                    ' The 未 variant is built only for 区分人 containing ユ. Other entries are skipped
                    ' before any user is created, which is what the (s人数一覧.Length - 1) term of the
                    ' maximum reflects.
                    If "" <> s人数 Then
                        If 0 < InStr(s区分人, "ユ") Then
                            'ok
                        Else
                            Continue For
                        End If
                    End If


                    'サービスコードは s名称 全て一致しないとみつからない

                    Dim for世帯 = New cFor(Of String)(s世帯一覧, cFor(Of String).en処理順.先頭から)
                    For Each s世帯 As String In for世帯

                        Dim for区分台 = New cFor(Of String)(s区分台一覧, cFor(Of String).en処理順.先頭から)
                        For Each s区分台 As String In for区分台

                            ' 世帯 and 区分台 fold into one numeral: 個 with ⅰ or ⅱ keeps ⅰ or ⅱ, and 多
                            ' with ⅰ or ⅱ becomes ⅲ or ⅳ. The numeral goes into both the user's 名
                            ' and the service name.
                            Dim s表示台名称 As String = ""
                            If "個" = s世帯 Then
                                If "ⅰ" = s区分台 Then
                                    s表示台名称 = "ⅰ"
                                Else
                                    s表示台名称 = "ⅱ"
                                End If
                            Else
                                If "ⅰ" = s区分台 Then
                                    s表示台名称 = "ⅲ"
                                Else
                                    s表示台名称 = "ⅳ"
                                End If

                            End If


                            Dim for介護度 = New cFor(Of String)(s介護度一覧, cFor(Of String).en処理順.先頭から)
                            For Each s介護度 As String In for介護度

                                Dim I管理情報数 As Integer = adoObj.GetRs_SelectCount("K_管理情報", "", "", False)

                                '---------------------------------------------------------------------------------------------
                                '---------------------------------------------------------------------------------------------

                                Dim d As New cデータ_利用者_基本
                                ' Example: ユ老短Ⅱ, かぶり 超, 人数 未, 多, ⅰ and 介護度 ３ give 姓 "ヲⅡ超" and 名
                                ' "未ⅲ３". The 姓 reading starts with ｦ0, followed by the かぶり index.
                                With d
                                    .姓 &= s区分人_か(for区分人._pInt処理中Index)
                                    .姓 &= sかぶり
                                    .姓_ﾌﾘｶﾞﾅ &= s区分人_フリ(for区分人._pInt処理中Index)
                                    .姓_ﾌﾘｶﾞﾅ &= forかぶり._pInt処理中Index
                                    ' The trailing 1 or 0 keeps the readings of 要支援 and 要介護 users
                                    ' apart, since their display names can be identical.
                                    If "要支援" = i要介護区分 Then
                                        .姓_ﾌﾘｶﾞﾅ &= "1"
                                    Else
                                        .姓_ﾌﾘｶﾞﾅ &= "0"
                                    End If

                                    .名 &= s人数
                                    .名 &= s表示台名称
                                    .名 &= s介護度

                                    ' 世帯 and 区分台 appear separately here as indices, even though
                                    ' the display name merges them into one numeral.
                                    .名_ﾌﾘｶﾞﾅ &= for人数._pInt処理中Index
                                    .名_ﾌﾘｶﾞﾅ &= for世帯._pInt処理中Index
                                    .名_ﾌﾘｶﾞﾅ &= for区分台._pInt処理中Index
                                    .名_ﾌﾘｶﾞﾅ &= for介護度._pInt処理中Index
                                End With


                                ' The care level is passed as the category plus the level, e.g.
                                ' "要支援２" or "要介護５".
                                s_create利用者基本情報(adoObj, d, i要介護区分 & s介護度, i事業所キャッシュ_短老健)
                                'に住んでる「利用者」を作成

                                If dlg IsNot Nothing Then
                                    With dlg.pbar進行状況
                                        .Value = System.Math.Min(.Maximum, (.Value + 1))
                                        .Refresh()
                                        dlg.lblMsg.Text = sサービス種類 & " (" & .Value & "/" & .Maximum & ") " & d.姓 & " " & d.名 & " を作成中"
                                        dlg.lblMsg.Refresh()
                                    End With
                                    fc._DoEvents()
                                End If


                                Dim m As New cV4_請求_月単位情報(d.PK_利用者, i作成年月)
                                With m
                                    .更新キー = Guid.NewGuid.ToString
                                    .PK_メイン = .FK_利用者 & "_" & i作成年月 & "_" & 0
                                    .状態 = "確定"
                                End With
                                For Each ado As cAdo In New SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
                                    ado.Append()
                                    m.SaveData_Ado(ado)
                                Next


                                Dim for夜勤 = New cFor(Of String)(s夜勤一覧, cFor(Of String).en処理順.先頭から)
                                For Each s夜勤 As String In for夜勤

                                    Dim s名称 As String = ""
                                    ' Example: the user above gives "ユ老短Ⅱⅲ３・夜・超・未". A 要支援 user
                                    ' with 老短Ⅰ, 個, ⅱ and ２ and no suffixes gives "予老短Ⅰⅱ２".
                                    s名称 &= s区分人 & s表示台名称 & s介護度

                                    ' The 予 prefix goes in front of the base name before any
                                    ' suffix is appended, so the suffixes always follow it.
                                    If "要支援" = i要介護区分 Then
                                        s名称 = "予" & s名称
                                    End If

                                    If "" <> s夜勤 Then
                                        s名称 &= "・" & s夜勤
                                    End If

                                    If "" <> sかぶり Then
                                        s名称 &= "・" & sかぶり
                                    End If

                                    If "" <> s人数 Then
                                        s名称 &= "・" & s人数
                                    End If

                                    Dim sコード As String = findサービスコードFromサービス名称(i作成年月, i種類, s名称)

                                    ' As in the first routine, the 夜 row passes 2 as the first
                                    ' argument of Set実績_日付 and the plain row passes 1.
                                    Dim i実績日数 = 1
                                    If "" <> s夜勤 Then i実績日数 += 1

                                    Dim w As New cV4_提供票_月間DB_データ
                                    With w
                                        .更新キー = System.Guid.NewGuid.ToString
                                        .FK_メイン = m.PK_メイン
                                        .FK_利用者 = d.PK_利用者
                                        .利用者名 = d.姓 & " " & d.名
                                        ' FK_事業所 comes from the i事業所キャッシュ parameter, while the
                                        ' user itself was registered under the short-stay
                                        ' business.
                                        .FK_事業所 = i事業所キャッシュ.PK_サービス事業者

                                        .対象年月 = i作成年月

                                        .サービス種類 = i種類
                                        .サービスコード = sコード
                                        .サービスコード名称 = s名称

                                        .Set実績_日付(i実績日数, 1)
                                    End With

                                    ' Each row is appended and saved inside the 夜勤 loop, so every
                                    ' user gets its two rows written right after its monthly
                                    ' record.
                                    For Each ado As cAdo In New SelectAppend("T_予定管理_提供票_月間", adoObj)
                                        ado.Append()
                                        w.SaveData_Ado(ado)
                                    Next
                                Next
                                '---------------------------------------------------------------------------------------------
                                '---------------------------------------------------------------------------------------------

                            Next
                        Next
                    Next
                Next
            Next
        Next


    End Sub


#End Region

End Class
