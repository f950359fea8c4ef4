' Holds one user's monthly billing header for either a care plan or a service record, and loads it
' from and saves it to a database row through cAdo by reflecting over its public fields.
' LoadData_Ado and SaveData_Ado map each String, Int32, DateTime and Boolean public field to the
' column name returned by Convertフィールド名. They keep the key, month and state in plan-specific or
' record-specific columns, chosen by the プランまたは実績 argument. The constructor and LoadData_Ado read
' the cached user and insurance-card data for the month end to set Is自社, and LoadData_Ado also
' fills missing discharge dates. The default indexer reaches the per-service-type limit units, and
' Set月単位情報_再設定 uses it to clear limits and addition flags that no monthly row supports, while the
' shared Find overloads, the combo label and a comparer driven by the shared 印刷ソート順 let callers
' pick and order instances.
Imports FCLib

Public Class c請求_月単位情報

    ''' <summary>
    ''' Set only from an insurance card that has a HihoNo, to the negation of IsTajigyosyo; it stays
    ''' at its previous value when the card has no HihoNo.
    ''' </summary>
    Private mIs自社 As Boolean
    Public Property Is自社() As Boolean
        Get
            Return Me.mIs自社
        End Get
        Set(ByVal Value As Boolean)
            Me.mIs自社 = Value
        End Set
    End Property

    ''' <summary>
    ''' Reflection cache shared by every instance: it starts empty, and the first call to Clone,
    ''' LoadData_Ado or SaveData_Ado fills it from mClassPool. The empty check is UBound &lt; 0, so
    ''' later calls reuse the first list.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}


#Region "戻り値"
    ''' <summary>
    ''' Identity that Find and the combo row value match on; Clone replaces it with a fresh GUID so
    ''' a copy never collides with its source.
    ''' </summary>
    Public 更新キー As String
    Public FK_利用者 As String
    Public ケアプラン_担当者コード As String
    Public ケアプラン_担当者名 As String
    Public ケアプラン_専門員番号 As String
    Public 請求外フラグ As Boolean
    Public H15_43_運営基準減算 As String
    Public 居宅介護支援_初回加算 As String
    Public 最終確定日時 As DateTime
    Public 事業所間連携情報 As String
    Public 自費_第一優先_指定事業所番号 As String
    Public 自費_第二優先_指定事業所番号 As String
    Public 自費_第三優先_指定事業所番号 As String

    ''' <summary>
    ''' Integer.MinValue marks a service type that has no limit. The indexer returns it for types
    ''' without a field, and Set月単位情報_再設定 writes it back to clear a limit.
    ''' </summary>
    Public 種類_11_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_12_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_13_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_14_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_15_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_16_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_17_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_21_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_22_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_23_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_24_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_25_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_26_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_61_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_62_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_63_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_64_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_65_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_66_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_67_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_71_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_72_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_73_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_74_制限給付単位数 As Integer = Integer.MinValue
    Public 種類_75_制限給付単位数 As Integer = Integer.MinValue

    ''' <summary>
    ''' Holds "Y." followed by a provider key when the addition applies; Set月単位情報_再設定 replaces it
    ''' with "N.非該当" when no monthly row of type 13 carries that provider.
    ''' </summary>
    Public 対象_13_緊急時訪問 As String = ""
    Public 対象_13_特別管理 As String = ""
    ''' <summary>
    ''' Nothing here is the empty Date; LoadData_Ado fills it from the user cache only while it
    ''' still tests as a null date.
    ''' </summary>
    Public 対象_14_退院日 As Date = Nothing
    Public 対象_63_緊急時訪問 As String = ""
    Public 対象_63_特別管理 As String = ""
    Public 対象_16_訪問指導 As String = ""
    Public 対象_16_退院日 As Date = Nothing

    Public 対象_61_訪問介護費区分 As String = ""
    Public 対象_61_給付単位_日割有無 As Boolean = False
    ''' <summary>
    ''' The three 日割 pairs hold day-of-month ranges in order within the month, with Integer.MinValue
    ''' meaning the slot is unused; ini日割情報 and set日割情報 produce values in this shape.
    ''' </summary>
    Public 対象_61_給付単位_日割1_開始日 As Integer = Integer.MinValue
    Public 対象_61_給付単位_日割1_終了日 As Integer = Integer.MinValue
    Public 対象_61_給付単位_日割2_開始日 As Integer = Integer.MinValue
    Public 対象_61_給付単位_日割2_終了日 As Integer = Integer.MinValue
    Public 対象_61_給付単位_日割3_開始日 As Integer = Integer.MinValue
    Public 対象_61_給付単位_日割3_終了日 As Integer = Integer.MinValue
    Public 対象_61_給付単位_日割日数 As Integer = Integer.MinValue
    Public 対象_61_給付単位_日割日数_2 As Integer = Integer.MinValue

    Public 対象_64_退院日 As Date = Nothing

    Public 対象_65_給付単位_日割有無 As Boolean = False
    Public 対象_65_給付単位_日割1_開始日 As Integer = Integer.MinValue
    Public 対象_65_給付単位_日割1_終了日 As Integer = Integer.MinValue
    Public 対象_65_給付単位_日割2_開始日 As Integer = Integer.MinValue
    Public 対象_65_給付単位_日割2_終了日 As Integer = Integer.MinValue
    Public 対象_65_給付単位_日割3_開始日 As Integer = Integer.MinValue
    Public 対象_65_給付単位_日割3_終了日 As Integer = Integer.MinValue
    Public 対象_65_給付単位_日割日数 As Integer = Integer.MinValue
    Public 対象_65_給付単位_日割日数_2 As Integer = Integer.MinValue
    Public 対象_65_減算指定 As String = ""

    Public 対象_66_給付単位_日割有無 As Boolean = False
    Public 対象_66_給付単位_日割1_開始日 As Integer = Integer.MinValue
    Public 対象_66_給付単位_日割1_終了日 As Integer = Integer.MinValue
    Public 対象_66_給付単位_日割2_開始日 As Integer = Integer.MinValue
    Public 対象_66_給付単位_日割2_終了日 As Integer = Integer.MinValue
    Public 対象_66_給付単位_日割3_開始日 As Integer = Integer.MinValue
    Public 対象_66_給付単位_日割3_終了日 As Integer = Integer.MinValue
    Public 対象_66_給付単位_日割日数 As Integer = Integer.MinValue
    Public 対象_66_給付単位_日割日数_2 As Integer = Integer.MinValue
    Public 対象_66_減算指定 As String = ""

    Public 対象_71_訪問介護費区分 As String = ""
    Public 対象_71_給付単位_日割有無 As Boolean = False
    Public 対象_71_給付単位_日割1_開始日 As Integer = Integer.MinValue
    Public 対象_71_給付単位_日割1_終了日 As Integer = Integer.MinValue
    Public 対象_71_給付単位_日割2_開始日 As Integer = Integer.MinValue
    Public 対象_71_給付単位_日割2_終了日 As Integer = Integer.MinValue
    Public 対象_71_給付単位_日割3_開始日 As Integer = Integer.MinValue
    Public 対象_71_給付単位_日割3_終了日 As Integer = Integer.MinValue
    Public 対象_71_給付単位_日割日数 As Integer = Integer.MinValue

    Public 対象_73_給付単位_日割有無 As Boolean = False
    Public 対象_73_給付単位_日割1_開始日 As Integer = Integer.MinValue
    Public 対象_73_給付単位_日割1_終了日 As Integer = Integer.MinValue
    Public 対象_73_給付単位_日割2_開始日 As Integer = Integer.MinValue
    Public 対象_73_給付単位_日割2_終了日 As Integer = Integer.MinValue
    Public 対象_73_給付単位_日割3_開始日 As Integer = Integer.MinValue
    Public 対象_73_給付単位_日割3_終了日 As Integer = Integer.MinValue
    Public 対象_73_給付単位_日割日数 As Integer = Integer.MinValue
    Public 対象_73_給付単位_日割日数_2 As Integer = Integer.MinValue
    Public 対象_73_減算指定 As String = ""

    Public 対象_75_給付単位_日割有無 As Boolean = False
    Public 対象_75_給付単位_日割1_開始日 As Integer = Integer.MinValue
    Public 対象_75_給付単位_日割1_終了日 As Integer = Integer.MinValue
    Public 対象_75_給付単位_日割2_開始日 As Integer = Integer.MinValue
    Public 対象_75_給付単位_日割2_終了日 As Integer = Integer.MinValue
    Public 対象_75_給付単位_日割3_開始日 As Integer = Integer.MinValue
    Public 対象_75_給付単位_日割3_終了日 As Integer = Integer.MinValue
    Public 対象_75_給付単位_日割日数 As Integer = Integer.MinValue
    Public 対象_75_給付単位_日割日数_2 As Integer = Integer.MinValue
    Public 対象_75_減算指定 As String = ""

#End Region

    Private mPK_XXメイン As String
    Public Property PK_XXメイン() As String
        Get
            Return mPK_XXメイン
        End Get
        Set(ByVal Value As String)
            mPK_XXメイン = Value
        End Set
    End Property
    ''' <summary>
    ''' A key is accepted when splitting on "_" gives exactly three parts, the first starts with
    ''' "KY", the second is numeric and at least 200001, and the third is numeric. For example,
    ''' "KYabc_202403_7" passes, and "KYabc_199912_7" fails on the month.
    ''' </summary>
    Public Function IsPK_XXメインキーOK() As Boolean
        Dim strKeys() As String = Split(Me.PK_XXメイン, "_")

        '数チェック
        If strKeys.Length <> 3 Then Return False

        'KY_?????????チェック
        If "KY" <> Mid(strKeys(0), 1, 2) Then Return False

        '年月チェック
        If Not fc.s文字関係.Is数値(strKeys(1), True, True) OrElse fc.ToInt(strKeys(1), False) < 200001 Then
            Return False
        End If

        '数チェック
        If Not fc.s文字関係.Is数値(strKeys(2), True, True) Then
            Return False
        End If

        Return True
    End Function


    Private mXX_対象年月 As Integer
    Public Property XX_対象年月() As Integer
        Get
            Return mXX_対象年月
        End Get
        Set(ByVal Value As Integer)
            mXX_対象年月 = Value
        End Set
    End Property
    ''' <summary>
    ''' Splits a yyyymm integer into the first day of that month, for example 202403 gives 2024,
    ''' month 3, day 1. CInt rounds 2024.03 to the nearest whole number, and every month up to 12
    ''' adds at most 0.12, so the year never rounds up. A month value of zero or less gives Nothing.
    ''' </summary>
    Public ReadOnly Property XX_対象年月_Date As Date
        Get
            If Me.XX_対象年月 > 0 Then
                Return DateSerial(CInt(Me.XX_対象年月 / 100), Me.XX_対象年月 Mod 100, 1)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Private mXX_状態 As String
    Public Property XX_状態() As String
        Get
            Return mXX_状態
        End Get
        Set(ByVal Value As String)
            mXX_状態 = Value
        End Set
    End Property

    Private m印刷ソート用_氏名カナ As String
    Public Property 印刷ソート用_氏名カナ() As String
        Get
            Return m印刷ソート用_氏名カナ
        End Get
        Set(value As String)
            m印刷ソート用_氏名カナ = value
        End Set
    End Property

    Private m印刷ソート用_被保険者番号 As String
    Public Property 印刷ソート用_被保険者番号() As String
        Get
            Return m印刷ソート用_被保険者番号
        End Get
        Set(value As String)
            m印刷ソート用_被保険者番号 = value
        End Set
    End Property

    ''' <summary>
    ''' Shared by all instances, so every 印刷用_ソート comparison in the process reads the same setting;
    ''' set it before sorting.
    ''' </summary>
    Private Shared m印刷ソート順 As en.印刷_ソート順
    Public Shared Property 印刷ソート順() As en.印刷_ソート順
        Get
            Return m印刷ソート順
        End Get
        Set(value As en.印刷_ソート順)
            m印刷ソート順 = value
        End Set
    End Property

    ''' <summary>
    ''' Default indexer, so an instance can be read as obj(13). Types 31, 34, 38, 39 and 99 have no
    ''' field: reading them gives Integer.MinValue and writing them is ignored. Any other code fails
    ''' the assertion, and if execution continues the getter returns 0.
    ''' </summary>
    Default Public Property サービス種類別_制限給付値(ByVal iサービス種類 As Integer) As Integer
        Get
            Dim i値 As Integer
            Select Case iサービス種類
                Case 11 : i値 = 種類_11_制限給付単位数
                Case 12 : i値 = 種類_12_制限給付単位数
                Case 13 : i値 = 種類_13_制限給付単位数
                Case 14 : i値 = 種類_14_制限給付単位数
                Case 15 : i値 = 種類_15_制限給付単位数
                Case 16 : i値 = 種類_16_制限給付単位数
                Case 17 : i値 = 種類_17_制限給付単位数
                Case 21 : i値 = 種類_21_制限給付単位数
                Case 22 : i値 = 種類_22_制限給付単位数
                Case 23 : i値 = 種類_23_制限給付単位数
                Case 24 : i値 = 種類_24_制限給付単位数
                Case 25 : i値 = 種類_25_制限給付単位数
                Case 26 : i値 = 種類_26_制限給付単位数
                Case 31, 34 : i値 = Integer.MinValue
                Case 61 : i値 = 種類_61_制限給付単位数
                Case 62 : i値 = 種類_62_制限給付単位数
                Case 63 : i値 = 種類_63_制限給付単位数
                Case 64 : i値 = 種類_64_制限給付単位数
                Case 65 : i値 = 種類_65_制限給付単位数
                Case 66 : i値 = 種類_66_制限給付単位数
                Case 67 : i値 = 種類_67_制限給付単位数
                Case 71 : i値 = 種類_71_制限給付単位数
                Case 72 : i値 = 種類_72_制限給付単位数
                Case 73 : i値 = 種類_73_制限給付単位数
                Case 74 : i値 = 種類_74_制限給付単位数
                Case 75 : i値 = 種類_75_制限給付単位数
                Case 38, 39 : i値 = Integer.MinValue
                Case 99 : i値 = Integer.MinValue
                Case Else
                    fc._Assert(False, "サービス種類が不正 - " & CStr(iサービス種類))
            End Select
            Return i値
        End Get
        Set(ByVal value As Integer)
            Select Case iサービス種類
                Case 11 : 種類_11_制限給付単位数 = value
                Case 12 : 種類_12_制限給付単位数 = value
                Case 13 : 種類_13_制限給付単位数 = value
                Case 14 : 種類_14_制限給付単位数 = value
                Case 15 : 種類_15_制限給付単位数 = value
                Case 16 : 種類_16_制限給付単位数 = value
                Case 17 : 種類_17_制限給付単位数 = value
                Case 21 : 種類_21_制限給付単位数 = value
                Case 22 : 種類_22_制限給付単位数 = value
                Case 23 : 種類_23_制限給付単位数 = value
                Case 24 : 種類_24_制限給付単位数 = value
                Case 25 : 種類_25_制限給付単位数 = value
                Case 26 : 種類_26_制限給付単位数 = value
                Case 31, 34
                Case 61 : 種類_61_制限給付単位数 = value
                Case 62 : 種類_62_制限給付単位数 = value
                Case 63 : 種類_63_制限給付単位数 = value
                Case 64 : 種類_64_制限給付単位数 = value
                Case 65 : 種類_65_制限給付単位数 = value
                Case 66 : 種類_66_制限給付単位数 = value
                Case 67 : 種類_67_制限給付単位数 = value
                Case 71 : 種類_71_制限給付単位数 = value
                Case 72 : 種類_72_制限給付単位数 = value
                Case 73 : 種類_73_制限給付単位数 = value
                Case 74 : 種類_74_制限給付単位数 = value
                Case 75 : 種類_75_制限給付単位数 = value
                Case 38, 39
                Case 99
                Case Else
                    fc._Assert(False, "サービス種類が不正 - " & CStr(iサービス種類))
            End Select
        End Set
    End Property

    Private mIs新規スケジュール As Boolean
    Public Property Is新規スケジュール() As Boolean
        Get
            Return mIs新規スケジュール
        End Get
        Set(value As Boolean)
            mIs新規スケジュール = value
        End Set
    End Property

    ''' <summary>
    ''' Copies only the three self-pay provider numbers and the 25 per-type limit fields from the
    ''' plan. The key, month, state, addition flags and day splits of the record stay as they were.
    ''' </summary>
    Public Sub Setプランメインから実績メインの情報引継ぎ(ByVal planMain As c請求_月単位情報)

        自費_第一優先_指定事業所番号 = planMain.自費_第一優先_指定事業所番号
        自費_第二優先_指定事業所番号 = planMain.自費_第二優先_指定事業所番号
        自費_第三優先_指定事業所番号 = planMain.自費_第三優先_指定事業所番号

        種類_11_制限給付単位数 = planMain.種類_11_制限給付単位数
        種類_12_制限給付単位数 = planMain.種類_12_制限給付単位数
        種類_13_制限給付単位数 = planMain.種類_13_制限給付単位数
        種類_14_制限給付単位数 = planMain.種類_14_制限給付単位数
        種類_15_制限給付単位数 = planMain.種類_15_制限給付単位数
        種類_16_制限給付単位数 = planMain.種類_16_制限給付単位数
        種類_17_制限給付単位数 = planMain.種類_17_制限給付単位数
        種類_21_制限給付単位数 = planMain.種類_21_制限給付単位数
        種類_22_制限給付単位数 = planMain.種類_22_制限給付単位数
        種類_23_制限給付単位数 = planMain.種類_23_制限給付単位数
        種類_24_制限給付単位数 = planMain.種類_24_制限給付単位数
        種類_25_制限給付単位数 = planMain.種類_25_制限給付単位数
        種類_26_制限給付単位数 = planMain.種類_26_制限給付単位数
        種類_61_制限給付単位数 = planMain.種類_61_制限給付単位数
        種類_62_制限給付単位数 = planMain.種類_62_制限給付単位数
        種類_63_制限給付単位数 = planMain.種類_63_制限給付単位数
        種類_64_制限給付単位数 = planMain.種類_64_制限給付単位数
        種類_65_制限給付単位数 = planMain.種類_65_制限給付単位数
        種類_66_制限給付単位数 = planMain.種類_66_制限給付単位数
        種類_67_制限給付単位数 = planMain.種類_67_制限給付単位数
        種類_71_制限給付単位数 = planMain.種類_71_制限給付単位数
        種類_72_制限給付単位数 = planMain.種類_72_制限給付単位数
        種類_73_制限給付単位数 = planMain.種類_73_制限給付単位数
        種類_74_制限給付単位数 = planMain.種類_74_制限給付単位数
        種類_75_制限給付単位数 = planMain.種類_75_制限給付単位数

    End Sub

    ''' <summary>
    ''' Copies every cached public field through reflection first, then sets the values kept behind
    ''' properties one by one. It gives the copy a new 更新キー so both objects can sit in one list and
    ''' still be told apart by Find. Is新規スケジュール marks the copy as not yet stored.
    ''' </summary>
    Public Sub Clone(ByRef fromスケジュール As c請求_月単位情報)

        Dim st As System.Type = Me.GetType
        If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(st)

        For Each NowField As System.Reflection.FieldInfo In mPublicFieldList
            With NowField
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next

        With Me
            .更新キー = Guid.NewGuid.ToString
            .PK_XXメイン = fromスケジュール.PK_XXメイン
            .XX_対象年月 = fromスケジュール.XX_対象年月
            .XX_状態 = fromスケジュール.XX_状態

            .Is新規スケジュール = True
        End With
    End Sub

    Public Sub LoadData_Ado(ByVal adoObj As cAdo, ByVal type As FCLib.en.プランまたは実績)

        Dim st As System.Type = Me.GetType
        If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(st)

        Dim strFieldName As String

        For Each NowField As System.Reflection.FieldInfo In mPublicFieldList
            With NowField
                ' The same name conversion is used in SaveData_Ado, so a field reads back from the
                ' column it was written to.
                strFieldName = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.数値やDate項目をHogan変換無し, .Name)

                '=====文字列
                If .FieldType.Name = "String" Then
                    .SetValue(Me, adoObj.GetString(strFieldName))

                    '=====整数
                ElseIf .FieldType.Name = "Int32" Then
                    .SetValue(Me, adoObj.GetInt(strFieldName))

                    '=====日付
                ElseIf .FieldType.Name = "DateTime" Then
                    .SetValue(Me, adoObj.GetDate(strFieldName))

                    '=====Boolean
                ElseIf .FieldType.Name = "Boolean" Then
                    .SetValue(Me, adoObj.GetBoolean(strFieldName))

                End If
            End With
        Next

        ' The key, month and state sit in different columns for plans and records, so they are
        ' read here rather than by the field loop.
        If type = FCLib.en.プランまたは実績.プラン Then
            Me.PK_XXメイン = adoObj.GetString("PK_プラン_メイン")
            Me.XX_対象年月 = adoObj.GetInt("ケアプラン_対象年月")
            Me.XX_状態 = adoObj.GetString("ケアプラン_状態")
        Else
            Me.PK_XXメイン = adoObj.GetString("PK_実績_メイン")
            Me.XX_対象年月 = adoObj.GetInt("実績_対象年月")
            Me.XX_状態 = adoObj.GetString("実績_状態")
        End If

        ' This step must follow the month assignment above, because the insurance card is chosen
        ' for the month end of XX_対象年月_Date.
        Dim mycash利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        Dim myHokensyo As cCashHokensyo = mycash利用者.GetHokensyoInf(fc.d日付関係.月末(Me.XX_対象年月_Date), False, "")

        If "" <> myHokensyo.HihoNo Then
            Me.Is自社 = Not myHokensyo.IsTajigyosyo
        End If

        ' The type 14 date is filled only for non-Yobo cards and the type 64 date only for Yobo
        ' cards, while type 16 is filled in either case. Each takes the cached discharge date and
        ' moves it forward to NinteiBi when that is later. For example, a cached 5th with NinteiBi
        ' on the 10th stores the 10th.
        If Not myHokensyo.IsYobo AndAlso isNullDate(Me.対象_14_退院日) Then
            Me.対象_14_退院日 = mycash利用者.S14_TaiinBi
            If myHokensyo.NinteiBi > Me.対象_14_退院日 Then Me.対象_14_退院日 = myHokensyo.NinteiBi
        End If
        If isNullDate(Me.対象_16_退院日) Then
            Me.対象_16_退院日 = mycash利用者.S16_TaiinBi
            If myHokensyo.NinteiBi > Me.対象_16_退院日 Then Me.対象_16_退院日 = myHokensyo.NinteiBi
        End If

        If myHokensyo.IsYobo AndAlso isNullDate(Me.対象_64_退院日) Then
            Me.対象_64_退院日 = mycash利用者.S14_TaiinBi
            If myHokensyo.NinteiBi > Me.対象_64_退院日 Then Me.対象_64_退院日 = myHokensyo.NinteiBi
        End If

    End Sub

    Public Sub Set月単位情報_吹き出しClosed直後(ByRef iスケジュールデータ_基本 As c請求_基本)


    End Sub


    Public Sub Make日割1_3(ByVal iSyurui As Integer, ByVal i利用者情報 As c請求_利用者情報, ByRef io月間DBリスト As List(Of c月間DB_データ))

    End Sub


    ''' <summary>
    ''' Splits the billing month at the insurance-card change days. With an earlier change day of 10
    ''' and a later one of 20, the segments are 1–9, 10–19, and 20 to the month end. With only a
    ''' change day of 15, they are 1–14 and 15 to the month end. When neither day is above 1, the
    ''' outputs are left untouched.
    ''' </summary>
    Private Sub ini日割情報(ByVal i利用者情報 As c請求_利用者情報,
                          ByRef o日割1_開始日 As Integer, ByRef o日割1_終了日 As Integer,
                          ByRef o日割2_開始日 As Integer, ByRef o日割2_終了日 As Integer,
                          ByRef o日割3_開始日 As Integer, ByRef o日割3_終了日 As Integer)

        With i利用者情報
            If .保険証情報.月途中_変更日_2回以上のときの月初に近い日 > 1 Then
                o日割1_開始日 = 1
                o日割1_終了日 = .保険証情報.月途中_変更日_2回以上のときの月初に近い日 - 1
                o日割2_開始日 = .保険証情報.月途中_変更日_2回以上のときの月初に近い日
                o日割2_終了日 = .保険証情報.月途中_変更日 - 1
                o日割3_開始日 = .保険証情報.月途中_変更日
                o日割3_終了日 = fc.d日付関係.日付D_Int(.請求年月_月末)


            ElseIf 1 < .保険証情報.月途中_変更日 Then
                o日割1_開始日 = 1
                o日割1_終了日 = .保険証情報.月途中_変更日 - 1
                o日割2_開始日 = .保険証情報.月途中_変更日
                o日割2_終了日 = fc.d日付関係.日付D_Int(.請求年月_月末)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Inserts one day range into three ordered slots. It ignores a range when either bound is 0,
    ''' or when the range equals or lies inside a slot. Otherwise it places the range by position,
    ''' shifting later slots down; a shift drops the old third slot, and overlapping the slot it
    ''' lands in replaces that slot.
    ''' </summary>
    Private Sub set日割情報(ByVal i開始日 As Integer, ByVal i終了日 As Integer,
                          ByRef o日割1_開始日 As Integer, ByRef o日割1_終了日 As Integer,
                          ByRef o日割2_開始日 As Integer, ByRef o日割2_終了日 As Integer,
                          ByRef o日割3_開始日 As Integer, ByRef o日割3_終了日 As Integer)

        If 0 = i開始日 OrElse 0 = i終了日 Then Exit Sub

        '重複してたら処理の必要なし
        If i開始日 = o日割1_開始日 AndAlso i終了日 = o日割1_終了日 Then Exit Sub
        If i開始日 = o日割2_開始日 AndAlso i終了日 = o日割2_終了日 Then Exit Sub
        If i開始日 = o日割3_開始日 AndAlso i終了日 = o日割3_終了日 Then Exit Sub

        '領域内の一部だったら処理の必要なし
        If o日割1_開始日 <= i開始日 AndAlso i終了日 <= o日割1_終了日 Then Exit Sub
        If o日割2_開始日 <= i開始日 AndAlso i終了日 <= o日割2_終了日 Then Exit Sub
        If o日割3_開始日 <= i開始日 AndAlso i終了日 <= o日割3_終了日 Then Exit Sub

        ' Worked case: with slots 10–15, 20–25 and an unused third, inserting 3–5 moves to 3–5,
        ' 10–15, 20–25. Inserting 17–18 instead gives 10–15, 17–18, 20–25. Inserting 12–18
        ' overlaps slot 1 and replaces it with 12–18.
        If i終了日 < o日割1_開始日 Then
            o日割3_開始日 = o日割2_開始日
            o日割3_終了日 = o日割2_終了日
            o日割2_開始日 = o日割1_開始日
            o日割2_終了日 = o日割1_終了日
            o日割1_開始日 = i開始日
            o日割1_終了日 = i終了日
        ElseIf i終了日 < o日割2_開始日 Then
            If o日割1_終了日 < i開始日 Then
                o日割3_開始日 = o日割2_開始日
                o日割3_終了日 = o日割2_終了日
                o日割2_開始日 = i開始日
                o日割2_終了日 = i終了日
            Else
                o日割1_開始日 = i開始日
                o日割1_終了日 = i終了日
            End If

        Else

            If i終了日 < o日割3_開始日 Then
                If o日割2_終了日 < i開始日 Then
                    o日割3_開始日 = i開始日
                    o日割3_終了日 = i終了日
                Else
                    o日割2_開始日 = i開始日
                    o日割2_終了日 = i終了日
                End If
            Else
                o日割3_開始日 = i開始日
                o日割3_終了日 = i終了日
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors LoadData_Ado by writing each cached public field to its converted column. The plan-
    ''' or record-specific key, month and state are written afterwards, so for columns they share,
    ''' the later writes take precedence. Returns True on every path that reaches the end.
    ''' </summary>
    Public Function SaveData_Ado(ByVal adoObj As cAdo, ByVal type As FCLib.en.プランまたは実績) As Boolean

        Dim st As System.Type = Me.GetType
        If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(st)

        Dim strFieldName As String
        For Each NowField As System.Reflection.FieldInfo In mPublicFieldList
            With NowField
                strFieldName = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.数値やDate項目をHogan変換無し, .Name)
                If .FieldType.Name = "String" Then
                    adoObj.SetString(strFieldName, CStr(.GetValue(Me)))

                ElseIf .FieldType.Name = "Int32" Then
                    adoObj.SetInt(strFieldName, CInt(.GetValue(Me)))

                ElseIf .FieldType.Name = "DateTime" Then
                    adoObj.SetDate(strFieldName, DateJp.CDate(.GetValue(Me)))

                ElseIf .FieldType.Name = "Boolean" Then
                    adoObj.SetBoolean(strFieldName, CBool(.GetValue(Me)))

                End If
            End With
        Next

        With adoObj
            If type = FCLib.en.プランまたは実績.プラン Then
                .SetString("PK_プラン_メイン", Me.PK_XXメイン)
                .SetInt("ケアプラン_対象年月", Me.XX_対象年月)
                .SetString("ケアプラン_状態", Me.XX_状態)

                ' A confirmed plan gets its 最終確定日時 column set again to the current day from 当日,
                ' replacing the field value the loop wrote. An empty plan state writes the state
                ' column a second time as "暫定".
                If "確定" = XX_状態 Then
                    .SetDate("最終確定日時", fc.d日付関係.当日(False))
                ElseIf "" = XX_状態 Then

                    .SetString("ケアプラン_状態", "暫定")
                End If
            Else
                .SetString("PK_実績_メイン", Me.PK_XXメイン)
                .SetInt("実績_対象年月", Me.XX_対象年月)
                .SetString("実績_状態", Me.XX_状態)

            End If

            ' For either kind, confirming copies the current person in charge from the user cache
            ' into the three ケアプラン_担当者 columns, in place of the values held in the fields.
            If "確定" = XX_状態 Then
                Dim mycash利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
                .SetString("ケアプラン_担当者コード", mycash利用者.TantosyaId)
                .SetString("ケアプラン_専門員番号", mycash利用者.TantosyaSenmoninNo)
                .SetString("ケアプラン_担当者名", mycash利用者.TantosyaSimei)
            End If


            .Update()
        End With

        Return True
    End Function

    ''' <summary>
    ''' Returns the first entry whose 更新キー matches, and returns Nothing at once for an empty key so
    ''' that entries without a key are never matched.
    ''' </summary>
    Public Shared Function Find(ByVal inList As List(Of c請求_月単位情報), ByVal i更新キー As String) As c請求_月単位情報

        If "" = i更新キー Then Return Nothing

        For Each c月単位情報 As c請求_月単位情報 In inList
            If c月単位情報.更新キー = i更新キー Then Return c月単位情報
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The date must be the first of the month, because XX_対象年月_Date always uses day 1. The 試算 mode
    ''' matches only the state "試算". The 本番 mode matches any other state, including empty. The first
    ''' match in list order wins.
    ''' </summary>
    Public Shared Function Find(ByVal inList As List(Of c請求_月単位情報), ByVal i対象年月日 As Date, ByVal iプラン_状態 As FCLib.en.プラン_状態) As c請求_月単位情報

        For Each c月単位情報 As c請求_月単位情報 In inList
            With c月単位情報
                If .XX_対象年月_Date = i対象年月日 Then
                    If iプラン_状態 = FCLib.en.プラン_状態.試算 AndAlso .XX_状態 = "試算" Then Return c月単位情報
                    If iプラン_状態 = FCLib.en.プラン_状態.本番 AndAlso .XX_状態 <> "試算" Then Return c月単位情報
                End If
            End With
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Same matching as the List overload, over an array.
    ''' </summary>
    Public Shared Function Find(ByVal inList() As c請求_月単位情報, ByVal i対象年月日 As Date, ByVal iプラン_状態 As FCLib.en.プラン_状態) As c請求_月単位情報

        For Each c月単位情報 As c請求_月単位情報 In inList
            With c月単位情報
                If .XX_対象年月_Date = i対象年月日 Then
                    If iプラン_状態 = FCLib.en.プラン_状態.試算 AndAlso .XX_状態 = "試算" Then Return c月単位情報
                    If iプラン_状態 = FCLib.en.プラン_状態.本番 AndAlso .XX_状態 <> "試算" Then Return c月単位情報
                End If
            End With
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds a Japanese-era year-month label followed by padding and the state, with "    (なし)"
    ''' shown when the state is empty. The row value is 更新キー, so a selection can be resolved with
    ''' Find.
    ''' </summary>
    Public Function MakeCombo行情報() As cComboData
        Dim strB As String = "   "

        If "確定" = Me.XX_状態 Then
            strB = strB & Me.XX_状態
        ElseIf "" <> Me.XX_状態 Then
            strB = strB & "  " & Me.XX_状態
        Else
            strB = strB & "    (なし)"
        End If
        Return New cComboData(fc.d日付関係.和暦YM(Me.XX_対象年月_Date, False) & strB, Me.更新キー)

    End Function

    ''' <summary>
    ''' Returns a new array with this instance inserted right after each entry whose month equals
    ''' its own, keeping the order of the input. The array is sized two larger than the input and
    ''' then trimmed to the count actually filled, so an empty input gives an empty array.
    ''' </summary>
    Public Function Add試算データInList(ByRef inList() As c請求_月単位情報) As c請求_月単位情報()
        Dim out利用者_月単位情報() As c請求_月単位情報
        ReDim out利用者_月単位情報(inList.Length + 1)

        Dim i As Integer
        i = 0
        For Each c月単位情報 As c請求_月単位情報 In inList
            With c月単位情報
                out利用者_月単位情報(i) = c月単位情報
                i += 1
                If .XX_対象年月 = Me.XX_対象年月 Then
                    out利用者_月単位情報(i) = Me
                    i += 1
                End If
            End With
        Next

        ReDim Preserve out利用者_月単位情報(i - 1)
        Return out利用者_月単位情報
    End Function

    ''' <summary>
    ''' The default is "なし" in black. A 初回加算 code starting "2" or "3" wins over any 運営基準減算 code. For
    ''' example, "2" with "3" gives 初回加算Ⅰ in blue, while "1" with "3" gives 運営基準減算Ⅱ in dark red.
    ''' Codes starting with any other digit also leave the default.
    ''' </summary>
    Public Shared Sub Make加算減算_文字列(ByVal i初回加算 As String, ByVal i運営基準減算 As String,
                                    ByRef o結果文字列 As String, ByRef o表示色 As Color)
        o結果文字列 = "なし"
        o表示色 = Color.Black
        Dim strMsg As String = ""

        ' Leaves early only when both inputs are empty or start with "1".
        If "" = i初回加算 OrElse "1" = Mid(i初回加算, 1, 1) Then If "" = i運営基準減算 OrElse "1" = Mid(i運営基準減算, 1, 1) Then Exit Sub

        If "2" = Mid(i初回加算, 1, 1) Then
            o結果文字列 = "初回加算Ⅰ"
            o表示色 = Color.Blue
        ElseIf "3" = Mid(i初回加算, 1, 1) Then
            o結果文字列 = "初回加算Ⅱ"
            o表示色 = Color.Blue
        ElseIf "2" = Mid(i運営基準減算, 1, 1) Then
            o結果文字列 = "運営基準減算Ⅰ"
            o表示色 = Color.FromArgb(192, 0, 0)
        ElseIf "3" = Mid(i運営基準減算, 1, 1) Then
            o結果文字列 = "運営基準減算Ⅱ"
            o表示色 = Color.FromArgb(192, 0, 0)
        End If

    End Sub

    ''' <summary>
    ''' Reconciles the month settings with the monthly rows. A "Y." addition flag survives only if
    ''' some row has the matching service type and the provider key stored after the "Y.". Each set
    ''' limit survives only if some row has that type and the own provider that mCashManager returns
    ''' for it.
    ''' </summary>
    Public Sub Set月単位情報_再設定(ByVal i月間DBリスト As List(Of c月間DB_データ))

        Dim bFind As Boolean = False
        '１３類型の緊急時訪問看護加算が存在するか
        If "Y." = Mid(Me.対象_13_緊急時訪問, 1, 2) Then
            For Each cNow As c月間DB_データ In i月間DBリスト
                With cNow
                    If 13 = fc.ToInt(.対象_サービス種類, False) AndAlso .対象_FK_サービス事業者 = Mid(Me.対象_13_緊急時訪問, 3) Then
                        bFind = True
                        Exit For
                    End If
                End With
            Next
            If Not bFind Then Me.対象_13_緊急時訪問 = "N.非該当"
        End If
        '13類型の特別管理加算が存在するか
        bFind = False
        If "Y." = Mid(Me.対象_13_特別管理, 1, 2) Then
            For Each cNow As c月間DB_データ In i月間DBリスト
                With cNow
                    If 13 = fc.ToInt(.対象_サービス種類, False) AndAlso .対象_FK_サービス事業者 = Mid(Me.対象_13_特別管理, 3) Then
                        bFind = True
                        Exit For
                    End If
                End With
            Next
            If Not bFind Then Me.対象_13_特別管理 = "N.非該当"
        End If
        '16類型の訪問指導加算が存在するか
        bFind = False
        If "Y." = Mid(Me.対象_16_訪問指導, 1, 2) Then
            For Each cNow As c月間DB_データ In i月間DBリスト
                With cNow
                    If 16 = fc.ToInt(.対象_サービス種類, False) AndAlso .対象_FK_サービス事業者 = Mid(Me.対象_16_訪問指導, 3) Then
                        bFind = True
                        Exit For
                    End If
                End With
            Next
            If Not bFind Then Me.対象_16_訪問指導 = "N.非該当"
        End If
        '63類型の緊急時訪問看護加算が存在するか
        bFind = False
        If "Y." = Mid(Me.対象_63_緊急時訪問, 1, 2) Then
            For Each cNow As c月間DB_データ In i月間DBリスト
                With cNow
                    If 63 = fc.ToInt(.対象_サービス種類, False) AndAlso .対象_FK_サービス事業者 = Mid(Me.対象_63_緊急時訪問, 3) Then
                        bFind = True
                        Exit For
                    End If
                End With
            Next
            If Not bFind Then Me.対象_63_緊急時訪問 = "N.非該当"
        End If

        '63類型の特別管理加算が存在するか
        bFind = False
        If "Y." = Mid(Me.対象_63_特別管理, 1, 2) Then
            For Each cNow As c月間DB_データ In i月間DBリスト
                With cNow
                    If 63 = fc.ToInt(.対象_サービス種類, False) AndAlso .対象_FK_サービス事業者 = Mid(Me.対象_63_特別管理, 3) Then
                        bFind = True
                        Exit For
                    End If
                End With
            Next
            If Not bFind Then Me.対象_63_特別管理 = "N.非該当"
        End If

        'サービス種類の単位数をチェック

        Dim i As Integer
        ' Types 38 and 39 are in the list, but the indexer getter always yields Integer.MinValue
        ' for them and its setter ignores them, so their entries cannot change.
        Dim iSyuruiList() As Integer = {11, 12, 13, 14, 15, 16, 17, 21, 22, 23, 24, 25, 26, 38, 39, _
                                        61, 62, 63, 64, 65, 66, 67, 71, 72, 73, 74, 75}

        Dim strサービス事業者 As String

        For Each i In iSyuruiList
            strサービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i)
            bFind = False
            If Not isNullInt(Me.サービス種類別_制限給付値(i)) Then
                For Each cNow As c月間DB_データ In i月間DBリスト
                    With cNow
                        If i = fc.ToInt(.対象_サービス種類, False) AndAlso strサービス事業者 = .対象_FK_サービス事業者 Then
                            bFind = True
                            Exit For
                        End If
                    End With
                Next
                If Not bFind Then Me.サービス種類別_制限給付値(i) = Integer.MinValue
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs the user-cache lookup before the month check. A month of 0 stops here, leaving Is自社 at
    ''' its default, because no month-end date can be built for the insurance card.
    ''' </summary>
    Public Sub New(ByVal iFK_利用者 As String, ByVal i対象年月_Int As Integer)

        FK_利用者 = iFK_利用者
        XX_対象年月 = i対象年月_Int

        Dim mycash利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)

        If 0 = i対象年月_Int Then
            Exit Sub
        End If

        Dim myHokensyo As cCashHokensyo = mycash利用者.GetHokensyoInf(fc.d日付関係.月末(Me.XX_対象年月_Date), False, "")

        If "" <> myHokensyo.HihoNo Then
            Me.Is自社 = Not myHokensyo.IsTajigyosyo
        End If

    End Sub


#Region "ソート用クラス"

    ''' <summary>
    ''' Orders Nothing before any instance, then compares by kana name or by insured number,
    ''' depending on the shared 印刷ソート順. Equal keys, and any other sort setting, give 0, so the order
    ''' among ties is left to the sort routine.
    ''' </summary>
    Public Class 印刷用_ソート : Implements IComparer(Of c請求_月単位情報)
        Public Function Compare(ByVal x As c請求_月単位情報, ByVal y As c請求_月単位情報) As Integer Implements IComparer(Of c請求_月単位情報).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not y Is Nothing Then
                Return -1
            ElseIf Not x Is Nothing AndAlso y Is Nothing Then
                Return 1
            Else
                If en.印刷_ソート順.氏名順 = c請求_月単位情報.印刷ソート順 Then
                    If x.印刷ソート用_氏名カナ < y.印刷ソート用_氏名カナ Then
                        Return -1
                    ElseIf x.印刷ソート用_氏名カナ > y.印刷ソート用_氏名カナ Then
                        Return 1
                    End If
                ElseIf en.印刷_ソート順.被保険者番号順 = c請求_月単位情報.印刷ソート順 Then
                    If x.印刷ソート用_被保険者番号 < y.印刷ソート用_被保険者番号 Then
                        Return -1
                    ElseIf x.印刷ソート用_被保険者番号 > y.印刷ソート用_被保険者番号 Then
                        Return 1
                    End If
                End If

                Return 0
            End If
        End Function
    End Class

#End Region


End Class
