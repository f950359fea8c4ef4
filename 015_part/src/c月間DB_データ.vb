' Holds one monthly schedule row, either plan or actual, and copies it to and from an ADO record
' by reflection. The reflection field list is shared and is filled on the first LoadData_Ado or
' SaveData_Ado call. Comparison helpers decide whether two rows are the same schedule: ordinary
' rows are compared by clock times or full date-times, and period rows by calendar dates. The
' service type is compared in every case, while flags can relax the code and provider checks.
' Display properties resolve provider and service-code names through mCashManager and
' ServiceCodeManager. MakeSQL_月間スケジュール builds the query that joins rows to their monthly header,
' and SaveData_Ado creates a row key and normalizes the service type before writing.
Imports System.Reflection

Imports FCLib
Imports FCLib.cAdo
Imports FCLib.DateJp
Imports FCLib.en
Imports FCLib.fc

Public Class c月間DB_データ



#Region "フィールド定義 と 定数定義 と 列挙型定義(Enum)"


#Region "個別フィールド定義"
  ''' <summary>
  ''' Returned unchanged by a更新キー; nothing else in this class reads it.
  ''' </summary>
  Public 更新キー As String
  Public FK_利用者 As String
  ''' <summary>
  ''' For ordinary rows only the hour and minute of the start and end are compared. For period rows
  ''' (Is期間あり_スケジュール) only the calendar date is compared, so which part matters depends on the
  ''' service type.
  ''' </summary>
  Public サービス開始日時 As Date
  Public サービス終了日時 As Date
  '--------------------------------------------------
  Public 対象_サービス種類 As String
  ''' <summary>
  ''' is対象XXフィールド更新 compares only the fields whose names start with 対象. The service type is kept as
  ''' text and every numeric use goes through ToInt, so two texts count as equal whenever ToInt
  ''' gives the same integer.
  ''' </summary>
  Public 対象_サービスコード As String
  Public 対象_FK_サービス事業者 As String
  ''' <summary>
  ''' Only the first character is checked. "Y" makes Is30日超スケジュール true for types 21 to 26, and makes
  ''' サービスコード名称 add the 30日超 prefix for any type.
  ''' </summary>
  Public 対象_短期_30日超過フラグ As String
  '保険外サービス
  Public 対象_99_保険外コード As String
  Public 対象_99_サービス単位 As String
  ''' <summary>
  ''' On a type-99 row, a first character of "1" makes the row 一回単位, and Is期間あり_スケジュール then treats
  ''' it as a period row.
  ''' </summary>
  Public 対象_99_時間指定区分 As String
  Public 対象_99_時間重複チェック As String
  Public 対象_99_情報1 As String
  Public 対象_99_情報2 As String
  Public 対象_99_情報3 As String
  '--------------------------------------------------
  Private mIsLoad_Ado As Boolean = False

#Region "パブリックに定義する、フィールド定義"

  ''' <summary>
  ''' Row key. SaveData_Ado creates one when it is empty, and LoadData_Ado reads it from the plan or
  ''' actual key column, depending on its type argument.
  ''' </summary>
  Private mPK_XX居宅月間 As String

  ''' <summary>
  ''' Header key. New_PK_XX居宅月間 requires it to contain an underscore followed by six characters that
  ''' convert to the year-month of サービス開始日時.
  ''' </summary>
  Private mFK_XXメイン As String
  Private m氏名_カナ As String

  Private mIs削除済みスケジュール As Boolean
  Private mIs新規スケジュール As Boolean
#End Region
#End Region

#Region "エラー関連のフィールド定義 と 列挙型定義(Enum)"
#End Region


#Region ""

#End Region

#Region "他 から参照: 定値"
#End Region

#Region "Private の定数 と 変数と列挙と型の定義"

  ''' <summary>
  ''' Reflection field list shared by all instances. It starts empty (UBound -1) and is filled from
  ''' mClassPool on the first LoadData_Ado or SaveData_Ado. Until then, IsUpdate and is対象XXフィールド更新
  ''' loop over nothing and report no change.
  ''' </summary>
  Private Shared mPublicFieldList() As FieldInfo = {}

#End Region

#End Region


#Region "プロパティ(Get/Set)"
  Public ReadOnly Property Intサービス種類 As Integer
    Get
      Return fc.ToInt(対象_サービス種類)

    End Get
  End Property

  Public Property IsLoad As Boolean
    Set(value As Boolean)
      mIsLoad_Ado = value
    End Set
    Get
      Return mIsLoad_Ado
    End Get
  End Property
  '
#Region "パブリックに定義する、プロパティ"

  Public Property PK_XX居宅月間() As String

    Get
      Return mPK_XX居宅月間
    End Get

    Set(value As String)
      mPK_XX居宅月間 = value
    End Set

  End Property

  ''' <summary>
  ''' Builds a new row key from FK_XXメイン, an underscore, up to the first 8 characters of the given
  ''' name, another underscore, and the first 6 characters of a new GUID string. Asserts stop the
  ''' call if the header key is empty, has no underscore, or has a year-month part that disagrees
  ''' with サービス開始日時.
  ''' </summary>
  Default Public ReadOnly Property New_PK_XX居宅月間(ByVal riyosyaSimei As String) As String
    Get

      Dim retKey As String
      _Assert(FK_XXメイン <> "", "FK_XXメイン が、未設定")

      Dim nPos As Integer
      nPos = InStr(FK_XXメイン, "_")
      _Assert(nPos <> 0, "メインキーが不正 - " & FK_XXメイン)


      Dim nYYYYMM As Integer = d日付関係.西暦YM_Int(Me.サービス開始日時)
      ' For a key such as K_123456_x, InStr finds the underscore at position 2, and Mid(key, 3, 6)
      ' gives 123456. That value must equal the integer 西暦YM_Int returns for the start date.
      _Assert(ToInt(Mid(FK_XXメイン, nPos + 1, 6)) = nYYYYMM, "メインキーの年月と開始年月日が矛盾 - " & FK_XXメイン & " - " & Me.サービス開始日時)


      Dim sGuid As String
      ' The six GUID characters tell apart rows that share the same header and name prefix; the
      ' key is not checked against existing rows.
      sGuid = Mid(System.Guid.NewGuid.ToString, 1, 6)

      retKey = FK_XXメイン & "_" & Mid(riyosyaSimei, 1, 8) & "_" & sGuid


      Return retKey

    End Get

  End Property
#End Region


#Region "***** FK_XX_ については、('FK_プラン_' '_実績_') ----  必要に応じ 追加してください *****"

  Public Property FK_XXメイン() As String

    Get
      Return mFK_XXメイン
    End Get

    Set(value As String)
      mFK_XXメイン = value
    End Set

  End Property

#End Region
  Public Property 氏名_カナ() As String
    Get
      Return m氏名_カナ
    End Get
    Set(value As String)
      m氏名_カナ = value
    End Set
  End Property

  Public ReadOnly Property 表示用_事業所名(syurui As Integer) As String
    Get
      ' syurui selects which per-type name GetKobetuMeisyo returns. A cached record with an empty
      ' PK_サービス事業者 counts as no match, and the property then returns empty text.
      Dim wJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(対象_FK_サービス事業者)
      With wJigyosyo
        If .PK_サービス事業者 <> "" Then
          Return wJigyosyo.GetKobetuMeisyo(syurui)
        End If
      End With

      Return ""

    End Get
  End Property

  Public ReadOnly Property 表示用_事業所名_略称() As String
    Get
      Dim wJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(対象_FK_サービス事業者)
      With wJigyosyo
        If .PK_サービス事業者 <> "" Then
          ' The short name is the first four characters of 名称, or the whole name if it is shorter.
          Return Mid(wJigyosyo.名称, 1, 4)
        End If
      End With

      Return ""

    End Get
  End Property

  Public ReadOnly Property 表示用_事業所TEL() As String
    Get
      Dim wJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(対象_FK_サービス事業者)
      With wJigyosyo
        If .PK_サービス事業者 <> "" Then
          Return wJigyosyo.TEL
        End If
      End With
      Return ""

    End Get
  End Property


#Region "機能毎に作成する、プロパティ"
  Public ReadOnly Property aDebugデータ内容() As String
    Get
      ' Builds a one-line summary: provider key, start, ～, end, the first two characters of the
      ' service type, the service code and the header key. Times are added only for non-period
      ' rows.
      Dim wRet As String = ""
      wRet = wRet & 対象_FK_サービス事業者

      wRet = wRet & " "
      wRet = wRet & d日付関係.__和暦YMD_MyDate内部用(Me.サービス開始日時, "")
      If Me.Is期間あり_スケジュール = False Then
        wRet = wRet & " " & d日付関係.時間HM(Me.サービス開始日時)
      End If

      wRet = wRet & "～"
      wRet = wRet & d日付関係.__和暦YMD_MyDate内部用(Me.サービス終了日時, "")
      If Me.Is期間あり_スケジュール = False Then
        wRet = wRet & " " & d日付関係.時間HM(Me.サービス終了日時)
      End If

      wRet = wRet & " "
      wRet = wRet & Mid(Me.対象_サービス種類, 1, 2)
      wRet = wRet & 対象_サービスコード

      wRet = wRet & " " & FK_XXメイン
      Return wRet

    End Get
  End Property

#End Region

#End Region


#Region "１）クラスの初期化 と 終了化"
  '
#End Region


#Region ""
#End Region

#Region "他 から参照: 定型処理"

  ''' <summary>
  ''' a更新キー
  ''' </summary>
  Public ReadOnly Property a更新キー As String
    Get
      Return Me.更新キー
    End Get
  End Property
  Public Sub Clearヘルパーアサイン情報()


  End Sub
#Region "デバッグ用プロパティ"


#End Region

#End Region

#Region "Private の定数 と 変数と列挙と型の定義"

  '
  Private Function is対象XXフィールド更新(ByRef i比較データ As c月間DB_データ) As Boolean

    ' Reports whether any 対象-prefixed field differs between this row and the argument, and returns
    ' at the first difference. A null value on either side is treated as empty text.
    Dim wGetData As String
    Dim wHikakuData As String
    For Each wField As FieldInfo In mPublicFieldList

      With wField
        If Mid(wField.Name, 1, 2) <> "対象" Then Continue For


        wGetData = ""
        wHikakuData = ""
        If .GetValue(Me) IsNot Nothing Then wGetData = .GetValue(Me).ToString()
        If .GetValue(i比較データ) IsNot Nothing Then wHikakuData = .GetValue(i比較データ).ToString()

        Select Case wField.Name
          Case "対象_サービス種類"
            ' ToInt's Integer is turned back into text here. For example, if both sides convert to
            ' 12, both become "12" and compare equal.
            wGetData = ToInt(wGetData)
            wHikakuData = ToInt(wHikakuData)

        End Select
        If wGetData <> wHikakuData Then Return True
      End With
    Next


    Return False

  End Function

#End Region


  ''' <summary>
  '''  2016/05/19追加
  ''' </summary>
  ''' <param name="iOrgデータ"></param>
  ''' <param name="iNewデータ"></param>
  ''' <returns></returns>
  Public Shared Function IsUpdate(ByRef iOrgデータ As c月間DB_データ, ByRef iNewデータ As c月間DB_データ) As Boolean

    '結果：一つでも更新されていれば、trueで抜ける　全てが一致で、Falseで抜ける

    Dim wGetData As String
    Dim wHikakuData As String
    ' Unlike is対象XXフィールド更新, no field-name filter is used. A field that is null on both rows is
    ' skipped, and a field that is null on one side becomes empty text.
    For Each wField As FieldInfo In mPublicFieldList

      With wField
        If .GetValue(iOrgデータ) Is Nothing AndAlso .GetValue(iNewデータ) Is Nothing Then Continue For


        wGetData = ""
        wHikakuData = ""
        If .GetValue(iOrgデータ) IsNot Nothing Then wGetData = .GetValue(iOrgデータ).ToString()
        If .GetValue(iNewデータ) IsNot Nothing Then wHikakuData = .GetValue(iNewデータ).ToString()

        Select Case wField.Name
          Case "対象_サービス種類"
            wGetData = ToInt(wGetData)
            wHikakuData = ToInt(wHikakuData)

        End Select


        If wGetData <> wHikakuData Then
          Return True
        End If
      End With
    Next

    Return False

  End Function

  Public Property Is削除済みスケジュール As Boolean
    Get
      Return mIs削除済みスケジュール
    End Get
    Set(value As Boolean)
      mIs削除済みスケジュール = value

    End Set
  End Property
  Public Property Is新規スケジュール As Boolean
    Get
      Return mIs新規スケジュール
    End Get
    Set(value As Boolean)
      mIs新規スケジュール = value

    End Set
  End Property

  ''' <summary>
  ''' Types 38 and 39, type-99 rows whose 時間指定区分 starts with 1, and the 短期系 types count as period
  ''' rows. Every other type returns False, including the other type-99 rows.
  ''' </summary>
  Public ReadOnly Property Is期間あり_スケジュール() As Boolean
    Get
      Dim wXX = ToInt(Me.対象_サービス種類)
      Select Case wXX
        Case 38,
             39
          Return True

        Case 99
          If Is保険外_一回単位_スケジュール Then Return True

      End Select

      If Is短期系 Then Return True


      Return False
    End Get
  End Property
  ''' <summary>
  ''' True only when ToInt gives a service type from 21 through 26 inclusive.
  ''' </summary>
  Public ReadOnly Property Is短期系 As Boolean
    Get
      Dim wRet As Boolean = False

      Dim wXX = ToInt(Me.対象_サービス種類)
      If 21 <= wXX AndAlso wXX <= 26 Then
        wRet = True
      End If

      Return wRet

    End Get
  End Property
  ''' <summary>
  ''' Both conditions are needed. A type-22 row with flag "Y" is True, while a type-11 row with the
  ''' same flag is False.
  ''' </summary>
  Public ReadOnly Property Is30日超スケジュール() As Boolean
    Get
      Dim wRet As Boolean = False

      Dim wXX = ToInt(Me.対象_サービス種類)
      If 21 <= wXX AndAlso wXX <= 26 Then
        Dim wChk = Mid(Me.対象_短期_30日超過フラグ, 1, 1)
        If wChk = "Y" Then
          wRet = True
        End If

      End If

      Return wRet

    End Get
  End Property
  Public ReadOnly Property Is介護職員処遇改善加算行() As Boolean
    Get
      Return c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(Intサービス種類, 対象_サービスコード)
    End Get
  End Property
  Public ReadOnly Property Is保険外_スケジュール() As Boolean
    Get
      Return ToInt(対象_サービス種類) = 99
    End Get
  End Property
  Public ReadOnly Property Is保険外_一回単位_スケジュール() As Boolean
    Get
      Return Is保険外_スケジュール AndAlso Mid(対象_99_時間指定区分, 1, 1) = "1"
    End Get
  End Property
  ''' <summary>
  ''' Returns empty text when the code is empty. Otherwise it looks up the master name valid at
  ''' サービス開始日時 and discards the unit count the lookup also returns.
  ''' </summary>
  Public ReadOnly Property サービスコード名称() As String
    Get
      If 対象_サービスコード = "" Then Return ""

      ' The key is the numeric type followed by the code text; type "12" with code "AB34" gives
      ' "12AB34".
      Dim wTargetKey As String = ToInt(対象_サービス種類) & 対象_サービスコード
      Dim wSKML名称 As String = ""
      Dim wSKML単位数 As Integer = 0

      ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(サービス開始日時, wTargetKey, wSKML名称, wSKML単位数)

      If Mid(対象_短期_30日超過フラグ, 1, 1) = "Y" Then
        wSKML名称 = "30日超" & wSKML名称
      End If

      Return wSKML名称

    End Get
  End Property

  ''' <summary>
  ''' Returns empty text only when the provider key is empty. Otherwise it calls GetKobetuMeisyo on
  ''' whatever the cache returns, without the PK_サービス事業者 check used by 表示用_事業所名.
  ''' </summary>
  Public ReadOnly Property サービス事業所名() As String
    Get
      If 対象_FK_サービス事業者 = "" Then Return ""

      Dim wKey As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(対象_FK_サービス事業者)
      Return wKey.GetKobetuMeisyo(ToInt(対象_サービス種類))

    End Get
  End Property
  Public ReadOnly Property サービス事業所Tel() As String
    Get
      If 対象_FK_サービス事業者 = "" Then Return ""

      Dim wKey As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(対象_FK_サービス事業者)
      Return wKey.TEL

    End Get
  End Property

  ''' <summary>
  ''' Selects monthly rows joined to a non-deleted monthly header row for one user and year-month.
  ''' The plan table and column names are the defaults. Passing T_実績管理_居宅_月間 switches all five names
  ''' to their actual-record versions; any other table name keeps the plan names.
  ''' </summary>
  Public Shared Function MakeSQL_月間スケジュール(ByVal tblName As String, ByVal FK_Riyosya As String, ByVal nengetu As Integer,
                                          ByVal planJoken As String) As String

    Dim wTbl_プランニング_月単位 As String = "T_予定管理_月単位情報"
    Dim wPK_XX_メイン As String = "PK_プラン_メイン"
    Dim wFK_XX_メイン As String = "FK_プラン_メイン"
    Dim w対象年月 As String = "ケアプラン_対象年月"
    Dim w状態 As String = "ケアプラン_状態"

    If tblName = "T_実績管理_居宅_月間" Then
      wTbl_プランニング_月単位 = "T_実績管理_月単位情報"
      wPK_XX_メイン = "PK_実績_メイン"
      wFK_XX_メイン = "FK_実績_メイン"
      w対象年月 = "実績_対象年月"
      w状態 = "実績_状態"
    End If

    Dim strWhere状態 As String

    strWhere状態 = ""

    Dim sql As String
    sql = "Select P.* {10} From [{0}] P " &
    "Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[{2}] = P.[{3}] And M.[FK_利用者] = '{4}' And M.[{5}] = '{6}' And [{7}] {8} {9}"
    ' Single quotes in the user key are doubled before insertion. planJoken is placed verbatim
    ' after the state column, so callers supply both the operator and the value. nengetu is
    ' written inside quotes, and AdoMakeSqlWhere adds the condition for alias P.
    sql = String.Format(sql, tblName, wTbl_プランニング_月単位,
               wPK_XX_メイン, wFK_XX_メイン,
               Replace(FK_Riyosya, "'", "''"),
               w対象年月, nengetu, w状態, planJoken, mAdo.AdoMakeSqlWhere("P", True), strWhere状態)  ' 2016/06/01


    Return sql


  End Function
  Public Sub Clone_プランの確定でヘルパーアサインや付帯サービス情報を引き継ぐ(ByRef fromスケジュール As c月間DB_データ)


  End Sub
  Public Sub Clone(ByRef fromスケジュール As c月間DB_データ)


  End Sub

  ''' <summary>
  ''' Fills this instance from the current record of adoObj. Each listed field is read from the
  ''' column name that Convertフィールド名 derives from the field name. GetString, GetInt or GetDate is
  ''' chosen by field type, and fields of any other type keep their current values.
  ''' </summary>
  Public Sub LoadData_Ado(adoObj As cAdo, type As FCLib.en.プランまたは実績)

    Dim wClass As Type = Me.GetType()

    ' The first call on any instance fills the shared list; later instances reuse it.
    If UBound(mPublicFieldList) < 0 Then
      mPublicFieldList = mClassPool.GetClassPool(wClass)
    End If

    IsLoad = True

    For Each wField As FieldInfo In mPublicFieldList

      With wField

        Dim wName As String = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.SQLのフィールド名_vidoへ, wField.Name)

        If .FieldType.Name = "String" Then
          .SetValue(Me, adoObj.GetString(wName))

        ElseIf .FieldType.Name = "Int32" Then
          .SetValue(Me, adoObj.GetInt(wName))

        ElseIf .FieldType.Name = "DateTime" Then
          .SetValue(Me, adoObj.GetDate(wName))
        End If

      End With
    Next
    ' Plan and actual records store the row and header keys in differently named columns, so these
    ' are read here rather than through the field list.
    If type = FCLib.en.プランまたは実績.プラン Then
      PK_XX居宅月間 = adoObj.GetString("PK_プラン_居宅月間")
      Me.FK_XXメイン = adoObj.GetString("FK_プラン_メイン")
    Else
      PK_XX居宅月間 = adoObj.GetString("PK_実績_居宅月間")
      Me.FK_XXメイン = adoObj.GetString("FK_実績_メイン")
    End If

  End Sub
  ''' <summary>
  ''' Matches this monthly row against a weekly row. A period row never matches. Otherwise the
  ''' weekday, the start and end clock times, the numeric type, the code and the provider must all
  ''' agree.
  ''' </summary>
  Public Function Equals_スケジュール一致(ByVal targetData As c週間DB_データ) As Boolean

    With targetData
      Dim sYoubi = Mid(d日付関係.曜日_String(Me.サービス開始日時), 1, 1)
      Dim bOK As Boolean = True

      If Is期間あり_スケジュール Then
        bOK = False

      Else
        ' Only first characters are compared: the first character of the weekday text for サービス開始日時
        ' against the first character of the weekly row's 対象_曜日.
        If Mid(.対象_曜日, 1, 1) <> sYoubi Then
          bOK = False
        End If

      End If

      If d日付関係.時間HM(Me.サービス開始日時) <> d日付関係.時間HM(.サービス開始日時) OrElse
         d日付関係.時間HM(Me.サービス終了日時) <> d日付関係.時間HM(.サービス終了日時) Then
        bOK = False
      End If


      If bOK = True Then
        If ToInt(Me.対象_サービス種類) <> ToInt(.対象_サービス種類) OrElse
          Me.対象_サービスコード <> .対象_サービスコード OrElse
          Me.対象_FK_サービス事業者 <> .対象_FK_サービス事業者 Then

          bOK = False
        End If
      End If

      If bOK = True Then
        Return True
      End If


    End With

    Return False

  End Function
  Public Function Equals_スケジュール一致_日付も一致(ByVal targetData As c月間DB_データ,
                                                      Optional ByVal isサービスコードは無視する As Boolean = False) As Boolean
    ' Runs the monthly comparison with only the code-ignore flag, then also requires identical
    ' start and end calendar dates. Ordinary rows must therefore match in both date and clock
    ' time.
    If Equals_スケジュール一致(targetData, isサービスコードは無視する) = False Then Return False

    With targetData
      If d日付関係.西暦YMD(Me.サービス開始日時) <> d日付関係.西暦YMD(.サービス開始日時) OrElse
         d日付関係.西暦YMD(Me.サービス終了日時) <> d日付関係.西暦YMD(.サービス終了日時) Then
        Return False

      End If

      Return True
    End With

  End Function
  Public Function Equals_スケジュール一致(ByVal targetData As c月間DB_データ,
                                                      Optional ByVal isサービスコードは無視する As Boolean = False,
                                                      Optional ByVal is終了時間は無視する As Boolean = False,
                                          Optional ByVal is週月の比較で事業所を無視する As Boolean = False) As Boolean

    With targetData
      Dim bOK As Boolean = True

      ' The argument's Is期間あり_スケジュール decides whether dates or clock times are compared, not this
      ' row's. Period rows need the same start and end dates and the same 30日超 state.
      If .Is期間あり_スケジュール Then
        If d日付関係.西暦YMD(Me.サービス開始日時) <> d日付関係.西暦YMD(.サービス開始日時) OrElse
           d日付関係.西暦YMD(Me.サービス終了日時) <> d日付関係.西暦YMD(.サービス終了日時) Then
          bOK = False

        End If
        If Me.Is30日超スケジュール <> .Is30日超スケジュール Then
          bOK = False

        End If

      Else
        Dim wTarget_終了時間 As String = d日付関係.時間HM(Me.サービス終了日時)
        Dim w終了時間 As String = d日付関係.時間HM(.サービス終了日時)
        ' Ignoring the end time works by copying this row's end time over the argument's, so that
        ' part of the test always passes.
        If is終了時間は無視する Then
          w終了時間 = wTarget_終了時間
        End If
        If d日付関係.時間HM(Me.サービス開始日時) <> d日付関係.時間HM(.サービス開始日時) OrElse
           wTarget_終了時間 <> w終了時間 Then
          bOK = False

        End If

      End If

      If ToInt(.対象_サービス種類) = 99 AndAlso
         ToInt(Me.対象_サービス種類) = 99 Then
        targetData = targetData

      End If
      Dim wTarget_Svコード As String = Me.対象_サービスコード
      Dim w対象サービスコード As String = .対象_サービスコード
      ' When the argument's type converts to 15, this row's code takes the argument's first
      ' character before the comparison. "A123" against "B123" becomes "B123" and is equal.
      If ToInt(.対象_サービス種類) = 15 Then
        wTarget_Svコード = Mid(w対象サービスコード, 1, 1) & Mid(wTarget_Svコード, 2)
      End If


      ' Each ignore flag copies one side's value onto the other, so the final equality test passes
      ' for that item.
      If isサービスコードは無視する = True Then
        wTarget_Svコード = w対象サービスコード
      End If

      Dim wTarget_FK_サービス事業者 As String = Me.対象_FK_サービス事業者
      Dim w対象_FK_サービス事業者 As String = .対象_FK_サービス事業者
      If is週月の比較で事業所を無視する = True Then
        w対象_FK_サービス事業者 = wTarget_FK_サービス事業者
      End If

      If bOK = True AndAlso
         ToInt(Me.対象_サービス種類) = ToInt(.対象_サービス種類) AndAlso
         wTarget_Svコード = w対象サービスコード AndAlso
         wTarget_FK_サービス事業者 = w対象_FK_サービス事業者 Then
        Return True

      End If

    End With

    Return False

  End Function


  ''' <summary>
  ''' Decides whether a billing row and a monthly row describe the same schedule for row deletion.
  ''' Only the two arguments are read; this instance's own fields play no part. Provider, numeric
  ''' type and code must match first.
  ''' </summary>
  Public Function Equals_提供票_行削除用_スケジュール一致(i参考となる請求_基本スケジュール As c請求_基本,
                                              i比較対象の月間DB_スケジュール As c月間DB_データ) As Boolean
    Dim wRet As Boolean = False
    With i参考となる請求_基本スケジュール
      If .FK_事業所 = i比較対象の月間DB_スケジュール.対象_FK_サービス事業者 AndAlso
         ToInt(.サービス種類) = ToInt(i比較対象の月間DB_スケジュール.対象_サービス種類) AndAlso
         .サービスコード = i比較対象の月間DB_スケジュール.対象_サービスコード Then
      Else
        Return False
      End If

      ' For a period billing row, 福祉用具 needs identical start and end date-times and 短期系 needs the
      ' same 30日超 state. Any other period row passes without date checks. The billing row's flags
      ' choose the branch.
      If .Is期間あり_スケジュール Then
        If .Is福祉用具 Then
          If .サービス開始_日時 = i比較対象の月間DB_スケジュール.サービス開始日時 AndAlso
             .サービス終了_日時 = i比較対象の月間DB_スケジュール.サービス終了日時 Then

          Else
            Return False

          End If

        Else
          If .Is短期系 Then
            If .Is30日超スケジュール = i比較対象の月間DB_スケジュール.Is30日超スケジュール Then
            Else
              Return False
            End If

          Else
            'その他の期間も期間

          End If
        End If

      Else
        ' Ordinary billing rows match on start and end HH:MM only; the calendar date is not
        ' compared.
        If d日付関係.時間HM(.サービス開始_日時) = d日付関係.時間HM(i比較対象の月間DB_スケジュール.サービス開始日時) AndAlso
           d日付関係.時間HM(.サービス終了_日時) = d日付関係.時間HM(i比較対象の月間DB_スケジュール.サービス終了日時) Then
        Else
          Return False
        End If

      End If

    End With
    Return True

  End Function

  '-----------------------------------------------------------------------------
  ' 機能      : スケジュールが等しいかを返す
  '
  ' 作成日    : 2016/07/02
  '-----------------------------------------------------------------------------
  Private Function equals_削除専用_Sub(is通常のスケジュールで日付を無視する As Boolean,
                                  ByVal iサービス種類1 As String, ByVal iサービス種類2 As String,
                                  ByVal iIs通院乗降1 As Boolean, ByVal iIs通院乗降2 As Boolean,
                                  ByVal iIs福祉用具1 As Boolean, ByVal iIs福祉用具2 As Boolean,
                                  ByVal iIs夜間訪問_基本_スケジュール1 As Boolean, ByVal iIs夜間訪問_基本_スケジュール2 As Boolean,
                                  ByVal iIs期間あり_スケジュール1 As Boolean, ByVal iIs期間あり_スケジュール2 As Boolean,
                                  ByVal iサービス開始日時1 As Date, ByVal iサービス開始日時2 As Date,
                                  ByVal iサービス終了日時1 As Date, ByVal iサービス終了日時2 As Date,
                                  ByVal iサービスコード1 As String, ByVal iサービスコード2 As String,
                                  ByVal iFK_サービス事業所1 As String, ByVal iFK_サービス事業所2 As String) As Boolean


    ' Side 1 is the row the public callers pass in, and side 2 is this instance. Side 1's flags
    ' choose the date rule. 通院乗降 compares start date-times, 夜間訪問 only requires side 2 to share the
    ' flag, and period rows compare calendar dates. Ordinary rows compare clock times or full
    ' date-times, depending on is通常のスケジュールで日付を無視する.
    Dim bOK As Boolean = True
    If iIs通院乗降1 = True Then
      If iIs通院乗降1 <> iIs通院乗降2 Then
        bOK = False
      Else
        If iサービス開始日時1 <> iサービス開始日時2 Then bOK = False
      End If

    Else
      If iIs夜間訪問_基本_スケジュール1 Then
        If iIs夜間訪問_基本_スケジュール2 = False Then
          bOK = False
        End If

      Else
        If iIs期間あり_スケジュール1 Then
          If d日付関係.西暦YMD(iサービス開始日時1) <> d日付関係.西暦YMD(iサービス開始日時2) OrElse
             d日付関係.西暦YMD(iサービス終了日時1) <> d日付関係.西暦YMD(iサービス終了日時2) Then
            bOK = False
          End If

        Else
          If is通常のスケジュールで日付を無視する = True Then
            If d日付関係.時間HM(iサービス開始日時1) <> d日付関係.時間HM(iサービス開始日時2) OrElse
               d日付関係.時間HM(iサービス終了日時1) <> d日付関係.時間HM(iサービス終了日時2) Then
              bOK = False
            End If
          Else
            If iサービス開始日時1 <> iサービス開始日時2 OrElse iサービス終了日時1 <> iサービス終了日時2 Then
              bOK = False
            End If

          End If

        End If
      End If
    End If

    Dim wTarget_Svコード As String = iサービスコード2
    Dim w対象サービスコード As String = iサービスコード1
    ' Applies the same type-15 first-character adjustment as Equals_スケジュール一致: side 2's code takes
    ' side 1's first character.
    If ToInt(iサービス種類1) = 15 Then
      wTarget_Svコード = Mid(w対象サービスコード, 1, 1) & Mid(wTarget_Svコード, 2)
    End If
    ' Codes are compared only for 福祉用具 rows, or for rows that are neither 夜間訪問 nor period rows.
    ' Other period rows match regardless of code.
    If iIs福祉用具1 OrElse (iIs夜間訪問_基本_スケジュール1 = False AndAlso iIs期間あり_スケジュール1 = False) Then
      If wTarget_Svコード <> w対象サービスコード Then
        bOK = False
      End If
    End If

    ' The numeric type and the provider key must match in every case.
    If bOK = True AndAlso
       ToInt(iサービス種類1) = ToInt(iサービス種類2) AndAlso
       iFK_サービス事業所1 = iFK_サービス事業所2 Then
      Return True

    End If


    Return False

  End Function
  Public Function Equals_削除専用_完全一致(ByVal i月間_スケジュール As c月間DB_データ,
                            Optional ByVal is通常のスケジュールで日付を無視する As Boolean = False) As Boolean

    Dim bRet As Boolean

    With i月間_スケジュール
      Dim sTarget_サービスコード As String = 対象_サービスコード
      Dim src_サービスコード As String = .対象_サービスコード

      ' The argument is side 1 and this row is side 2. The 通院乗降, 福祉用具 and 夜間訪問 flags are all
      ' passed as False, so only Is期間あり_スケジュール selects the date rule.
      bRet = equals_削除専用_Sub(is通常のスケジュールで日付を無視する,
                            .対象_サービス種類, 対象_サービス種類,
                            False, False,
                            False, False,
                            False, False,
                            .Is期間あり_スケジュール, Is期間あり_スケジュール,
                            .サービス開始日時, Me.サービス開始日時,
                            .サービス終了日時, Me.サービス終了日時,
                            src_サービスコード, sTarget_サービスコード,
                            .対象_FK_サービス事業者, 対象_FK_サービス事業者)


    End With

    Return bRet

  End Function
  Public Function Equals_削除専用_完全一致(ByVal i請求_基本Data As c請求_基本) As Boolean

    Dim bRet As Boolean
    With i請求_基本Data
      Dim sTarget_サービスコード As String = 対象_サービスコード
      Dim src_サービスコード As String = .サービスコード
      ' For billing rows that are not 福祉用具, this row's code is replaced with the billing code, so
      ' the code check cannot fail. Together with equals_削除専用_Sub's rule, codes are compared only
      ' for 福祉用具 billing rows that are not period rows.
      If .Is福祉用具 = False Then
        sTarget_サービスコード = src_サービスコード
      End If


      bRet = equals_削除専用_Sub(False,
                            .サービス種類, 対象_サービス種類,
                            False, False,
                            False, False,
                            False, False,
                            .Is期間あり_スケジュール, Is期間あり_スケジュール,
                            .サービス開始_日時, Me.サービス開始日時,
                            .サービス終了_日時, Me.サービス終了日時,
                            src_サービスコード, sTarget_サービスコード,
                            .FK_事業所, 対象_FK_サービス事業者)


    End With

    Return bRet

  End Function
  ''' <summary>
  ''' 2016/05/19ヘルパーアサインの時に使用している
  ''' </summary>
  ''' <param name="i変更前の曜日"></param>
  ''' <param name="i変更前の参考データ"></param>
  ''' <param name="i変更後の曜日リスト"></param>
  ''' <param name="iOrg月間DBリスト"></param>
  ''' <param name="iNew月間DBリスト"></param>
  Public Shared Sub 月間DBリストのマージ(ByVal i変更前の曜日 As String, ByVal i変更前の参考データ As c月間DB_データ, ByVal i変更後の曜日リスト As List(Of String),
                         ByRef iOrg月間DBリスト As List(Of c月間DB_データ), ByRef iNew月間DBリスト As List(Of c月間DB_データ))


  End Sub

  ''' <summary>
  ''' 世帯内スケジュールにおいて、入力されているスケジュールが、重複かをチェックする
  ''' </summary>
  ''' <param name="i月間DB_リスト"></param>
  ''' <param name="o重複1_スケジュール"></param>
  ''' <param name="o重複2_スケジュール"></param>
  ''' <returns></returns>
  Public Shared Function Is期間の重複チェック(ByRef i月間DB_リスト As List(Of c月間DB_データ), ByRef o重複1_スケジュール As c月間DB_データ, ByRef o重複2_スケジュール As c月間DB_データ) As Boolean


    Return False


  End Function

  ''' <summary>
  ''' Writes this row into adoObj's current record. FK_利用者 and FK_XXメイン must be set, or the asserts
  ''' stop the call.
  ''' </summary>
  Public Sub SaveData_Ado(adoObj As cAdo, type As FCLib.en.プランまたは実績)
    _Assert(Me.FK_利用者 <> "", "FK_利用者が未設定")
    _Assert(FK_XXメイン <> "", "FK_XXメインが未設定")

    Dim fUriage As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

    ' A row keeps its key across saves. A key is made only when none is set, in the same format as
    ' New_PK_XX居宅月間 but using the cached user name and skipping the year-month check.
    If "" = PK_XX居宅月間 Then
      PK_XX居宅月間 = FK_XXメイン & "_" & Mid(fUriage.simei, 1, 8) & "_" & Mid(System.Guid.NewGuid.ToString, 1, 6)

    End If
    ' Rewrites the service type in place to its numbered name, with colons replaced by periods, so
    ' saving changes the instance itself. Later numeric reads depend on ToInt mapping this text
    ' back to the same number.
    Me.対象_サービス種類 = Replace(c請求_基本.Getサービス種類名称(ToInt(Me.対象_サービス種類), en.Getサービス種類名称_オプション.番号つき), ":", ".")

    Dim rClass As Type
    rClass = Me.GetType
    If UBound(mPublicFieldList) < 0 Then
      mPublicFieldList = mClassPool.GetClassPool(rClass)
    End If
    Dim sName As String
    For Each wField As FieldInfo In mPublicFieldList

      With wField
        sName = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.SQLのフィールド名_vidoへ, wField.Name)

        ' Values are written by field type, and DateTime values pass through DateJp.CDate. Fields
        ' of any other type are not written.
        If .FieldType.Name = "String" Then
          adoObj.SetString(sName, .GetValue(Me))
        ElseIf .FieldType.Name = "Int32" Then
          adoObj.SetInt(sName, .GetValue(Me))
        ElseIf .FieldType.Name = "DateTime" Then
          adoObj.SetDate(sName, DateJp.CDate(.GetValue(Me)))
        End If

      End With
    Next

    ' The key columns differ between plan and actual records, mirroring LoadData_Ado.
    If type = FCLib.en.プランまたは実績.プラン Then
      adoObj.SetString("PK_プラン_居宅月間", Me.PK_XX居宅月間)
      adoObj.SetString("FK_プラン_メイン", Me.FK_XXメイン)
    Else
      adoObj.SetString("PK_実績_居宅月間", Me.PK_XX居宅月間)
      adoObj.SetString("FK_実績_メイン", Me.FK_XXメイン)
    End If

  End Sub
  Public Shared Function Do週月展開(ByRef wd As c週間DB_データ, i対象年月_月初 As Date, i利用者名 As String) As List(Of c月間DB_データ)
    Dim wRetList As New List(Of c月間DB_データ)

    Dim io月間スケジュール As New c月間DB_データ


    Return wRetList

  End Function

  '-----------------------------------------------------------------------------
  ' 備考      : 2017/02/02
  '             ヘルパーアサインはスケジュールとは別のテーブルに記録されている
  '-----------------------------------------------------------------------------
  Public Sub Setヘルパーアサイン情報(i設定用_月間スケジュール As c月間DB_データ)
    With Me
    End With

  End Sub
  Public Sub Set付帯サービス情報()


  End Sub

  '-----------------------------------------------------------------------------
  ' 備考      : 2017/02/10
  '             日割の時に使用する
  '-----------------------------------------------------------------------------
  Public Sub Setサービスコード再計算(ByVal mainData As c請求_月単位情報, cr As cCashRiyosya)
    With Me

      Dim intSvSyurui As Integer = ToInt(.対象_サービス種類)
      Dim wHokensyoInfo As cCashHokensyo = cr.GetHokensyoInf(.サービス開始日時, True, "")
      Dim su単位数 As Integer
      Dim wYoukaigoDo As String = wHokensyoInfo.Yokaigodo
      Dim wJg As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.対象_FK_サービス事業者)

      Dim wItemName As String = ""
      Dim strTargetKey As String = ""
      Dim wFunctionName As String = ""
      If wYoukaigoDo <> "" Then

        Select Case intSvSyurui
          Case 22, 25

        End Select

      End If

      If strTargetKey <> "" Then
        .対象_サービスコード = strTargetKey

      End If
      ' For type-99 rows, the 保険外 master entry for 対象_99_保険外コード is looked up. An empty 課金コード shows
      ' a modal message with the code and the row's start date-time and end time, and processing
      ' continues after it.
      If 99 = ToInt(Me.対象_サービス種類) Then
        With mCashManager.Get保険外サービス情報(Me.対象_99_保険外コード)
          If .課金コード = "" Then
            Dim strC As String
            strC = fc.d日付関係.和暦YMDHM(Me.サービス開始日時) & " ～ " &
            fc.d日付関係.時間HM(Me.サービス終了日時)

            MsgBox("月間スケジュールの保険外サービス(" & Me.対象_99_保険外コード & ")が登録されていません。" & vbCr &
                   "スケジュール内容：" & strC)

          End If
        End With

      End If

    End With


  End Sub


  '-----------------------------------------------------------------------------
  ' 備考      : 2016/11/01 
  '             日単位情報を作る前に月間情報で減算(職員欠員)などを表示する必要あり
  '-----------------------------------------------------------------------------
  Public Sub Set欠員または超過_減算状況(ByVal iSyurui As Integer, ByVal iFK_事業所 As String, ByVal i対象日 As Date, ByRef o月間_情報 As String, ByRef o月単位_情報 As String)
    ' Both outputs are cleared first, so every path returns empty text unless a reduction is
    ' found.
    o月間_情報 = ""
    o月単位_情報 = ""

    Dim wSckjigyousyo = mCashManager.認証適用後のサービス種類別自社FK_事業所List(iSyurui)
    If "" = wSckjigyousyo Then wSckjigyousyo = vbTab      '  戻り値がnothingの時は、「 」 を設定し、事業所と一致しないようにする
    Dim w欠員情報 As String = ""
    ' The registry is checked only when the given office is the company's own office for this type
    ' after certification.
    If wSckjigyousyo = iFK_事業所 Then


      If iSyurui = 15 OrElse iSyurui = 16 OrElse iSyurui = 65 OrElse iSyurui = 66 OrElse iSyurui = 72 OrElse iSyurui = 74 Then
        w欠員情報 = mCashManager.GetJissekiJisyo_Inf_15_16_72(iSyurui, False, i対象日, Nothing)

      End If

    End If

    ' If ToInt gives a value above 1, both outputs receive the registry text from its third
    ' character on. A value of 1 or less falls back to the office's own 職員欠員 setting.
    If ToInt(w欠員情報) > 1 Then
      o月間_情報 = Mid(w欠員情報, 3)
      o月単位_情報 = o月間_情報

    Else
      If "" <> o月間_情報 Then
        o月単位_情報 = o月間_情報

      Else
        ' The fallback reads the 職員欠員 field that belongs to the given type from the given office.
        ' Types outside the six listed leave it as empty text.
        Dim w事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iFK_事業所)
        Dim w欠員数 As String = ""
        If iSyurui = 15 Then
          w欠員数 = w事業所.詳細_H15_通所介護_職員欠員

        ElseIf iSyurui = 16 Then
          w欠員数 = w事業所.詳細_H15_通所リハ_職員欠員

        ElseIf iSyurui = 65 Then
          w欠員数 = w事業所.詳細_介護予防通所介護_職員欠員

        ElseIf iSyurui = 66 Then
          w欠員数 = w事業所.詳細_介護予防通所リハ_職員欠員

        ElseIf iSyurui = 72 Then
          w欠員数 = w事業所.詳細_地域密着通所介護_職員欠員

        ElseIf iSyurui = 74 Then
          w欠員数 = w事業所.詳細_介護予防地域密着通所介護_職員欠員

        End If
        ' The same threshold applies here: the setting must convert to more than 1 before 職員欠員 is
        ' reported in both outputs.
        If ToInt(w欠員数) > 1 Then
          o月間_情報 = "職員欠員"
          o月単位_情報 = o月間_情報
        End If

      End If

    End If

  End Sub

  '-----------------------------------------------------------------------------
  ' 機能      : 月間スケジュールは、時間帯においての区分がないため、月単位情報を使用して集計する
  '
  ' 作成日    : 2016/11/04
  '-----------------------------------------------------------------------------
  Public Shared Sub Make日割情報(ByVal isメッセージあり As Boolean, i請求_利用者情報 As cV4_請求_利用者情報, ByRef ioスケジュール As c月間DB_データ, ByRef i月間DBリスト As List(Of c月間DB_データ), ByRef o日割_月間テーブル() As String, ByRef io月単位情報 As c請求_月単位情報)

    Dim w月末日 As Integer
    Dim w日 As Integer = 0
    w月末日 = 0
  End Sub
  Public Sub Set実績付帯サービス(iOrg月間スケジュール As c月間DB_データ)

  End Sub


  Public Sub DebugLoadData(ByVal iFK_Riyosya As String, ByVal iYYYYMM As String, ByVal iSyurui As Integer)
    Dim wAdo As cAdo = fc.AdoObj_Seq
    With wAdo

      ' Rows are selected by the header-key prefix user_YYYYMM_ and by a service type starting
      ' with iSyurui. Quotes in the text arguments are doubled.
      .GetRs_SelectAll("T_予定管理_居宅月間", String.Format("[FK_プラン_メイン] Like '{0}_{1}_%' And [対象_サービス種類] Like '{2}%'",
                                                            Replace(iFK_Riyosya, "'", "''"), Replace(iYYYYMM, "'", "''"), iSyurui))

      Do Until .EOF = True

        ' LoadData_Ado fills the shared field list on the first row, so the loop below has fields
        ' to print.
        LoadData_Ado(wAdo, FCLib.en.プランまたは実績.プラン)
        For Each wField As FieldInfo In mPublicFieldList
          With wField
            Dim sName As String = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.SQLのフィールド名_vidoへ, wField.Name)

            ' Prints each field as a VB-style assignment line. Int32 fields that isNullInt reports
            ' as null are left out, dates are wrapped in DateJp.CDate calls, and everything else
            ' is printed as quoted text.
            If .FieldType.Name = "Int32" Then
              If False = mAdo.isNullInt(CInt(.GetValue(Me))) Then
                Debug.WriteLine(String.Format(" .{0} = {1}", sName, .GetValue(Me)))
              End If
            ElseIf .FieldType.Name = "DateTime" Then
              Debug.WriteLine(String.Format(" .{0} = DateJp.CDate(""{1}"")", sName, .GetValue(Me)))
            Else
              Debug.WriteLine(String.Format(" .{0} = ""{1}""", sName, .GetValue(Me)))
            End If
          End With
        Next

        .MoveNext()
      Loop

    End With
  End Sub


End Class
