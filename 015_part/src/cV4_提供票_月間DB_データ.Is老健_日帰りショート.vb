' Holds one monthly service-schedule row: the public fields that tie it to a main record, user,
' target month and office, plus read-only tests that classify the row from its service type (as a
' number and as a string) and its service code or code name. Office name and phone come from the
' cache manager, keyed by FK_事業所. A shared builder makes the SQL that loads a user's rows for one
' month from either the plan or the actual tables. Clone copies a row by reflection for continuous
' input, and a shared initializer adds option service codes from the office's settings when a row
' is first registered.
Imports FCLib
Imports FcBackupKit.BK

Imports System.Reflection

Partial Public Class cV4_提供票_月間DB_データ

    Public ログ更新情報 As String
    ''' <summary>
    ''' Clone gives each copy a fresh GUID here, so a copy never shares its update key with the row
    ''' it came from.
    ''' </summary>
    Public 更新キー As String
    Public FK_メイン As String
    Public FK_利用者 As String
    Public 対象年月 As Integer
    Public FK_事業所 As String
    ''' <summary>
    ''' Only the first character is read: "3" marks a period schedule and "4" an initial add for
    ''' types 73 and 75.
    ''' </summary>
    Public 対象73_75_サービス種別 As String
    ''' <summary>
    ''' Only the first character is read; "1" marks a type 99 row as counted once per unit.
    ''' </summary>
    Public 対象99_時間指定区分 As String


    ''' <summary>
    ''' True only for type 22 rows whose code name contains "特定". InStr returns a 1-based position,
    ''' or 0 when the text is absent, so any match gives a value above 0.
    ''' </summary>
    Public ReadOnly Property Is老健_日帰りショート As Boolean
        Get
            If Not 22 = intサービス種類 Then
                Return False
            End If
            Return 0 < InStr(サービスコード名称, "特定")
        End Get
    End Property

    ''' <summary>
    ''' Same test as the type 22 case, but made on the string type "2A". That value is not a plain
    ''' number, so it is compared as text.
    ''' </summary>
    Public ReadOnly Property Is介護医療院_日帰りショート As Boolean
        Get
            If Not "2A" = strサービス種類 Then
                Return False
            End If
            Return 0 < InStr(サービスコード名称, "特定")
        End Get
    End Property

    Public ReadOnly Property Is居宅系スケジュール As Boolean
        Get
            Return Not Is施設系スケジュール
        End Get
    End Property

    ''' <summary>
    ''' Welfare equipment rows (types 17 and 67) match any code that starts with "80", e.g. "8012".
    ''' Every other row needs the exact code "8000", so "8012" fails there.
    ''' </summary>
    Public ReadOnly Property Is特地加算 As Boolean
        Get
            If Is福祉用具 Then
                Return "80" = Mid(サービスコード, 1, 2)
            Else
                Return "8000" = サービスコード
            End If
        End Get
    End Property

    Public ReadOnly Property Is福祉用具 As Boolean
        Get
            Dim ret As Boolean = False
            If 17 = intサービス種類 Or 67 = intサービス種類 Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is夜間訪問_基本 As Boolean
        Get
            Dim ret As Boolean = False
            ' Both conditions are needed: type 71 together with exactly the code "1111".
            If 71 = intサービス種類 AndAlso "1111" = サービスコード Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is短期系 As Boolean
        Get
            Dim ret As Boolean = False
            ' Types 21 to 28 inclusive, plus 38 and 39, are caught by number. "2A" and "2B" are
            ' caught by string because they have no numeric form. For example, 26 passes the range
            ' test, while 29 fails every check.
            If (21 <= intサービス種類 AndAlso intサービス種類 <= 28) OrElse "2A" = strサービス種類 OrElse "2B" = strサービス種類 OrElse 38 = intサービス種類 OrElse 39 = intサービス種類 Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is入所または入居系 As Boolean
        Get
            ' The decision is delegated entirely to cV4_請求_基本, using the string form of the
            ' service type.
            Return cV4_請求_基本.Is入所系サービス種類(strサービス種類)
        End Get
    End Property

    Public ReadOnly Property Is通院乗降 As Boolean
        Get
            Dim ret As Boolean = False
            ' True only for type 11 rows whose code name contains "通院". Because this uses And, not
            ' AndAlso, both operands are evaluated.
            If 11 = intサービス種類 And InStr(サービスコード名称, "通院") > 0 Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is小規模多機能_期間あり_スケジュール As Boolean
        Get
            Dim ret As Boolean = False
            ' Types 73 and 75 with a first character of "3" pass directly. Anything else falls
            ' back to the initial-add test, so a type 73 row starting with "4" is true as well,
            ' while one starting with "1" is false.
            If (73 = intサービス種類 OrElse 75 = intサービス種類) AndAlso "3" = Mid(対象73_75_サービス種別, 1, 1) Then
                ret = True
            Else
                ret = Is小規模多機能_初期加算
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is小規模多機能_初期加算 As Boolean
        Get
            Dim ret As Boolean = False
            If 73 = intサービス種類 OrElse 75 = intサービス種類 Then
                If "4" = Mid(対象73_75_サービス種別, 1, 1) Then
                    ret = True
                End If
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property Is夜間訪問_期間あり_スケジュール As Boolean
        Get
            ' The period test for night visits is exactly the basic night-visit test, with no
            ' extra condition.
            Return Is夜間訪問_基本
        End Get
    End Property

    Public ReadOnly Property Is保険外_スケジュール As Boolean
        Get
            Return 99 = intサービス種類
        End Get
    End Property

    Public ReadOnly Property Is保険外_一回単位_スケジュール As Boolean
        Get
            ' The row must first be type 99, and its time-designation value must also start with
            ' "1".
            Return Is保険外_スケジュール AndAlso "1" = Mid(対象99_時間指定区分, 1, 1)
        End Get
    End Property

    Public ReadOnly Property サービス事業所名 As String
        Get
            ' An empty office key returns "" without a cache lookup. Otherwise the cached office
            ' supplies its individual name for this row's string service type.
            If "" = FK_事業所 Then
                Return ""
            Else
                Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_事業所)
                Return j.GetKobetuMeisyo(strサービス種類)
            End If
        End Get
    End Property

    Public ReadOnly Property サービス事業所Tel As String
        Get
            ' Same guard as the office name: an empty key gives "", and any other key reads TEL
            ' from the cached office.
            If "" = FK_事業所 Then
                Return ""
            Else
                Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_事業所)
                Return j.TEL
            End If
        End Get
    End Property


    ''' <summary>
    ''' Reads the plan table by default and switches to the actual table only when 実績 is passed. The
    ''' join keeps only main records that are not deleted and that match the user and the month.
    ''' planJoken is placed straight after [状態], so the caller must pass the operator as well as the
    ''' operand. The text from AdoMakeSqlWhere for alias P is appended last.
    ''' </summary>
    Public Shared Function MakeSQL_月間スケジュール(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal FK_Riyosya As String, ByVal nengetu As Integer, ByVal planJoken As String) As String
        Dim sql As String
        Dim T_月間個人XXX As String = "T_予定管理_月間個人予定_月単位"
        If iプランまたは実績 = en.プランまたは実績.実績 Then
            T_月間個人XXX = "T_実績管理_月間個人実績_月単位"
        End If

        ' Single quotes in the user key are doubled to keep the literal intact; for example, A'B
        ' becomes 'A''B'. The month is also written inside quotes.
        sql = String.Format("Select P.* " &
                            "From [{0}] P Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[PK_メイン] = P.[FK_メイン] And M.[FK_利用者] = '{2}' And M.[対象年月] = '{3}' And [状態] {4} {5}",
                            "T_予定管理_提供票_月間",
                            T_月間個人XXX,
                            Replace(FK_Riyosya, "'", "''"),
                            nengetu,
                            planJoken,
                            mAdo.AdoMakeSqlWhere("P", True))

        Return sql

    End Function

#Region "継続入力から呼ばれる"

    ''' <summary>
    ''' 対象項目をすべてコピー。
    '''  値型コピーのほかに、参照も新しく生成する
    ''' </summary>
    ''' <param name="fromスケジュール"></param>
    Public Sub Clone(ByRef fromスケジュール As cV4_提供票_月間DB_データ)

        ' Every field in myPublicFieldList is read from the source and written to Me. This works
        ' because both objects are of this same class.
        Dim syncTo As FieldInfo
        '値型のコピー。文字列も値になっている
        For Each syncTo In myPublicFieldList
            ' syncFrom is the same FieldInfo as syncTo. A separate name is used only for
            ' readability, since one field descriptor reads from the source and writes to the
            ' target.
            Dim syncFrom = syncTo
            syncTo.SetValue(Me, syncFrom.GetValue(fromスケジュール))
        Next

        With Me
            ' This runs after the reflection loop, so whatever key the loop copied is replaced by
            ' a new GUID.
            .更新キー = System.Guid.NewGuid().ToString
            '参照型のコピー
            .対象_13_月１回_緊急時訪問 = fromスケジュール.対象_13_月１回_緊急時訪問
            .対象_13_月１回_特別管理 = fromスケジュール.対象_13_月１回_特別管理
            .対象_14_月単位_退院日 = fromスケジュール.対象_14_月単位_退院日
            .対象_16_月１回_訪問指導 = fromスケジュール.対象_16_月１回_訪問指導
            .対象_3X_月１回_医療機関連携加算 = fromスケジュール.対象_3X_月１回_医療機関連携加算


            .対象_XX_月単位_ターミナルケア加算_死亡日 = fromスケジュール.対象_XX_月単位_ターミナルケア加算_死亡日
            .対象_XX_月単位_ターミナルケア加算_開始日 = fromスケジュール.対象_XX_月単位_ターミナルケア加算_開始日
            .対象_XX_月単位_ターミナルケア加算_終了日 = fromスケジュール.対象_XX_月単位_ターミナルケア加算_終了日

            .対象_61_月単位_訪問介護費区分 = fromスケジュール.対象_61_月単位_訪問介護費区分

            .対象_63_月１回_緊急時訪問 = fromスケジュール.対象_63_月１回_緊急時訪問
            .対象_63_月１回_特別管理 = fromスケジュール.対象_63_月１回_特別管理
            .対象_64_月単位_退院日 = fromスケジュール.対象_64_月単位_退院日
            .対象_65_月単位_減算指定 = fromスケジュール.対象_65_月単位_減算指定
            .対象_66_月単位_減算指定 = fromスケジュール.対象_66_月単位_減算指定
            .対象_73_月単位_減算指定 = fromスケジュール.対象_73_月単位_減算指定
            .対象_75_月単位_減算指定 = fromスケジュール.対象_75_月単位_減算指定
            ' The load flag is carried over, but the copy is then forced to count as edited. Its
            ' log information is cleared, so it starts with no update history.
            .IsLoad = fromスケジュール.IsLoad
            .Is編集したスケジュール = True
            .ログ更新情報 = ""

        End With

    End Sub


#End Region

    ''' <summary>
    ''' Does nothing when PropIni_.Isあさひ荘_老健or特養 is set. Otherwise it handles only types 51, 54, 21,
    ''' 24, 22 and 25, and rows of any other type get no options. For each handled type, it looks up
    ''' this company's office for that type in the cache and turns each detail setting into an
    ''' integer with ToInt.
    ''' </summary>
    Public Shared Sub Set加算オプション行_事業所情報から(md As cV4_提供票_月間DB_データ)
        '新規登録時に行われる初期処理 行オプション
        'サービスオプションの設定 事業所(確定)情報から取得
        'Isあさひ荘_老健or特養のばあい、特別処理で初期加算が行われるので、ここでの行はない
        With md
            If Not PropIni_.Isあさひ荘_老健or特養 Then
                If 51 = .intサービス種類 Then
                    '事業所から自動で付加されるオプションを表示に反映させる
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(51))

                    ' The setting values map to the service-provision options like this: 5 gives
                    ' Ⅰイ, 2 gives Ⅰロ, 3 gives Ⅱ and 4 gives Ⅲ. Any other value, such as 0 or 1,
                    ' adds nothing.
                    Select Case ToInt(j.詳細_福祉施設_サービス提供体制強化加算, False)
                        Case 5
                            ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Codeサービス提供体制加算Ⅰイ)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Codeサービス提供体制加算Ⅰロ)
                        Case 3
                            ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Codeサービス提供体制加算Ⅱ)
                        Case 4
                            ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Codeサービス提供体制加算Ⅲ)
                    End Select

                    Select Case ToInt(j.詳細_福祉施設_精神科医師定期的療養指導, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Code精神科医療養指導加算)
                    End Select

                    Select Case ToInt(j.詳細_福祉施設_障害者生活支援体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Code障害者生活支援体制加算Ⅰ)
                    End Select

                    ' A value of 2 or more adds care level Ⅰ, and exactly 3 adds Ⅱ as well. So 3
                    ' adds both levels, while 4 adds only Ⅰ.
                    If 2 <= ToInt(j.詳細_福祉施設_認知症専門ケア加算, False) Then
                        ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Code認知症専門ケア加算Ⅰ)
                        If 3 = ToInt(j.詳細_福祉施設_認知症専門ケア加算, False) Then
                            ._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Code認知症専門ケア加算Ⅱ)
                        End If
                    End If
                ElseIf 54 = .intサービス種類 Then
                    ' Type 54 uses the same service-provision mapping, and then a row of separate
                    ' settings in which only the value 2 adds the matching option.
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(54))

                    Select Case ToInt(j.詳細_小規模特養_サービス提供体制強化加算, False)
                        Case 5
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Codeサービス提供体制加算Ⅰイ)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Codeサービス提供体制加算Ⅰロ)
                        Case 3
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Codeサービス提供体制加算Ⅱ)
                        Case 4
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Codeサービス提供体制加算Ⅲ)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_日常生活継続支援加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code日常生活継続支援加算１)
                    End Select

                    ' One setting of 2 adds two options at once: nursing staffing Ⅰ１ and Ⅱ１.
                    Select Case ToInt(j.詳細_小規模特養_看護体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code看護体制加算Ⅰ１)
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code看護体制加算Ⅱ１)
                    End Select
                    Select Case ToInt(j.詳細_小規模特養_夜勤職員配置加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code夜勤職員配置加算Ⅰ２)
                    End Select


                    Select Case ToInt(j.詳細_小規模特養_個別機能訓練体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code個別機能訓練加算)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_若年性認知症利用者受入加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code若年性認知症受入加算)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_常勤専従医師配置, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code常勤医師配置加算)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_精神科医師定期診療, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code精神科医療養指導加算)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_障害者生活支援体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code障害者生活支援体制加算Ⅰ)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_栄養マネジメント体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code栄養マネジメント加算)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_療養食加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code療養食加算)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_在宅_入所相互利用体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code在宅入所相互利用加算)
                    End Select

                    Select Case ToInt(j.詳細_小規模特養_小規模拠点集合体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code小規模拠点集合施設加算)
                    End Select

                    ' Same threshold rule as type 51: 2 or more adds Ⅰ, and exactly 3 also adds Ⅱ.
                    If 2 <= ToInt(j.詳細_小規模特養_認知症専門ケア加算, False) Then
                        ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code認知症専門ケア加算Ⅰ)
                        If 3 = ToInt(j.詳細_小規模特養_認知症専門ケア加算, False) Then
                            ._Addオプション_サービスコード(cV4_月間スケジュール54_小規模特養.Code認知症専門ケア加算Ⅱ)
                        End If
                    End If

                ElseIf 21 = .intサービス種類 Then
                    ' Type 21 uses the codes defined for the type 21 short-stay schedule.
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(21))

                    Select Case ToInt(j.詳細_短期生活_サービス提供体制強化加算, False)
                        Case 5
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰイ)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰロ)
                        Case 3
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ)
                        Case 4
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ)
                    End Select

                    Select Case ToInt(j.詳細_短期生活_機能訓練体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code機能訓練体制加算)
                    End Select

                    Select Case ToInt(j.詳細_短期生活_看護体制加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅰ)
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅱ)
                    End Select

                    Select Case ToInt(j.詳細_短期生活_夜勤職員配置加算, False)
                        Case 2
                            ' The variant depends on the residence kind of the row: text
                            ' containing "ユ" selects night staffing Ⅱ, and anything else selects
                            ' Ⅰ.
                            If 0 < InStr(md.Get加減算M_短期系_居住の種類, "ユ") Then
                                ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅱ)
                            Else
                                ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅰ)
                            End If
                    End Select

                    Select Case ToInt(j.詳細_短期生活_若年性認知症利用者受入加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code若年性認知症利用者受入加算)
                    End Select

                    Select Case ToInt(j.詳細_短期生活_送迎体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code送迎加算)
                    End Select

                    Select Case ToInt(j.詳細_短期生活_療養食加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code療養食加算)
                    End Select

                ElseIf 24 = .intサービス種類 Then
                    ' Type 24 reuses the type 21 codes but reads its own office settings. It has
                    ' no nursing or night-staffing options.
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(24))

                    Select Case ToInt(j.詳細_介護予防短期生活_サービス提供体制強化加算, False)

                        Case 5
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰイ)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰロ)
                        Case 3
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ)
                        Case 4
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ)
                    End Select

                    Select Case ToInt(j.詳細_介護予防短期生活_機能訓練体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code機能訓練体制加算)
                    End Select

                    Select Case ToInt(j.詳細_介護予防短期生活_若年性認知症利用者受入加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code若年性認知症利用者受入加算)
                    End Select

                    Select Case ToInt(j.詳細_介護予防短期生活_送迎体制, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code送迎加算)
                    End Select

                    Select Case ToInt(j.詳細_介護予防短期生活_療養食加算, False)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール21_短期生活.Code療養食加算)
                    End Select


                ElseIf 22 = .intサービス種類 Then
                    ' For type 22, only the service-provision setting is read, using the same 5,
                    ' 2, 3, 4 mapping.
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(22))

                    Select Case ToInt(j.詳細_短期老健_サービス提供体制強化加算, False)
                        Case 5
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰイ)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰロ)
                        Case 3
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅱ)
                        Case 4
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅲ)
                    End Select

                ElseIf 25 = .intサービス種類 Then
                    ' Type 25 reuses the type 22 codes, driven by its own office's setting.
                    Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(25))

                    Select Case ToInt(j.詳細_介護予防短期老健_サービス提供体制強化加算, False)
                        Case 5
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰイ)
                        Case 2
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰロ)
                        Case 3
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅱ)
                        Case 4
                            ._Addオプション_サービスコード(cV4_月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅲ)
                    End Select

                End If
            End If


        End With

    End Sub

End Class
