' Holds one unit-count management record per user, month, service type and providing office, and
' computes its monthly units, amounts, benefit limits and self-pay priorities. Public fields are
' read, written, copied and compared by reflection through a shared FieldInfo list. The shared
' methods run over a list of records: Makeサービス種類別単位数リスト_初期化 resets the month's figures, adds
' records for new schedule entries and rebuilds priorities. Then Calc当月単位数 and
' Calc給付単位数や自費単位数や利用者負担額など add billing total rows into the records, and Calcサービス種類別_制限給付値 spreads
' units over the monthly limit into self-pay.
Imports FCLib

Public Class c単位数管理DB_データ
  Public 更新キー As String
  Public PK_単位数管理 As String
  Public FK_メイン As String
  Public FK_利用者 As String
  Public 年月 As Integer
  Public サービス種類コード As String
  Public FK_サービス提供事業所番号 As String
  Public 実績回収 As String                    '2013/9/3 追加
  Public サービス提供_実績回収 As String      '2013/9/3 追加

  Public 訪通_当月単位数 As Integer '破棄予定
  Public 訪通_保険対象_当月単位数 As Integer
  Public 訪通_保険負担分_金額 As Integer
  Public 訪通_公費負担分_金額 As Integer
  Public 訪通_利用者負担分_金額 As Integer
  Public 訪通_その他課金_金額 As Integer
  Public 自費分振分け単位数 As Integer
  ''' <summary>
  ''' Set by LoadData_Ado, so IsLoad tells a record read from the database apart from one built by
  ''' New or Clone.
  ''' </summary>
  Private mIsLoad_Ado As Boolean = False
  Public ReadOnly Property IsLoad() As Boolean
    Get
      Return mIsLoad_Ado
    End Get
  End Property

  ''' <summary>
  ''' Integer.MinValue means no limit was assigned. It changes only when LoadData_Ado runs for
  ''' another company's user, when the list is initialized, or when Calcサービス種類別_制限給付値 finds the
  ''' month over its limit.
  ''' </summary>
  Private m制限給付値 As Integer = Integer.MinValue
  Public Property 制限給付値() As Integer
    Get
      Return Me.m制限給付値

    End Get
    Set(ByVal Value As Integer)
      Me.m制限給付値 = Value
    End Set
  End Property
  Private m単位数_支給限度内単位数 As Integer = 0
  Public Property 単位数_支給限度内単位数() As Integer
    Get
      Return Me.m単位数_支給限度内単位数
    End Get
    Set(ByVal Value As Integer)
      Me.m単位数_支給限度内単位数 = Value
    End Set
  End Property

  Private m単位数_特地加算や療養指導など As Integer = 0
  Public Property 単位数_特地加算や療養指導など() As Integer
    Get
      Return Me.m単位数_特地加算や療養指導など
    End Get
    Set(ByVal Value As Integer)
      Me.m単位数_特地加算や療養指導など = Value
    End Set
  End Property
  Private m単位数_限度対象外_超過分 As Integer
  Public Property 単位数_限度対象外_超過分() As Integer
    Get
      Return Me.m単位数_限度対象外_超過分
    End Get
    Set(ByVal Value As Integer)
      Me.m単位数_限度対象外_超過分 = Value
    End Set
  End Property

  Private m単位数_30日超ショートステイ As Integer
  Public Property 単位数_30日超ショートステイ() As Integer
    Get
      Return Me.m単位数_30日超ショートステイ
    End Get
    Set(ByVal Value As Integer)
      Me.m単位数_30日超ショートステイ = Value
    End Set
  End Property
  ''' <summary>
  ''' 0 means no self-pay priority, and 1 to 3 give the order in which offices absorb units over the
  ''' limit. Only this class's shared methods write the backing field.
  ''' </summary>
  Private m自費_優先順位 As Integer = 0
  Public ReadOnly Property 自費_優先順位() As Integer
    Get
      Return Me.m自費_優先順位
    End Get
  End Property

  ''' <summary>
  ''' Shared reflection cache that starts as an empty array. The first LoadData_Ado, Clone, IsUpdate
  ''' or SaveData_Ado call fills it and all instances reuse it.
  ''' </summary>
  Private Shared mPublicFieldList(-1) As System.Reflection.FieldInfo

  ''' <summary>
  ''' 自費_優先順位()をすべて0にリセット
  ''' </summary>
  ''' <param name="i単位数管理_リスト"></param>
  ''' <remarks></remarks>
  Public Shared Sub 自費_優先順位_リセット(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ))
    Dim data As c単位数管理DB_データ
    For Each data In i単位数管理_リスト
      With data
        If .自費_優先順位 > 0 Then
          .m自費_優先順位 = 0
        End If
      End With
    Next
  End Sub


  ''' <summary>
  '''自費_優先順位()の最大値を返す。各事業所が自費になったタイミングで利用する
  ''' </summary>
  ''' <param name="i単位数管理_リスト"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Shared Function MAX_自費_優先順位(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ)) As Integer
    ' Gives the next free priority rather than the maximum itself: an empty list gives 1,
    ' priorities {0,1,2} give 3, and a maximum of 3 gives 0, meaning no slot is left.
    Dim r As Integer = 0  '処理結果
    Dim data As c単位数管理DB_データ
    For Each data In i単位数管理_リスト
      With data
        If .自費_優先順位 > r Then
          r = .自費_優先順位
        End If
      End With
    Next
    If r >= 3 Then
      Return 0
    Else
      Return r + 1
    End If

  End Function
  ''' <summary>
  '''自費_優先順位()の最大値を求めて事業所に１を足す
  ''' </summary>
  ''' <param name="i単位数管理_リスト"></param>
  ''' <remarks></remarks>
  Public Shared Sub Set最大の自費_優先順位(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ), ByVal iサービス種類 As Integer, ByVal iFK_事業所 As String)
    ' Only positive priorities count, so max stays 0 when no record has one yet and the first
    ' office gets 1.
    Dim max As Integer = 0
    Dim data As c単位数管理DB_データ

    '最大値を求める
    For Each data In i単位数管理_リスト
      With data
        If .自費_優先順位 > 0 Then
          If .自費_優先順位 > max Then
            max = .自費_優先順位
          End If
        End If
      End With
    Next

    ' Matching uses the numeric service type and the office number. The first match that already
    ' has a priority ends the method without changing anything.
    For Each data In i単位数管理_リスト
      With data
        If fc.ToInt(.サービス種類コード, False) = iサービス種類 AndAlso .FK_サービス提供事業所番号 = iFK_事業所 Then
          If .自費_優先順位 > 0 Then
            Exit Sub  'すでに優先順位が設定済み
          Else
            ' No upper bound is applied here, unlike MAX_自費_優先順位, which stops at 3.
            .m自費_優先順位 = max + 1
          End If
        End If
      End With

    Next


  End Sub
  Public Sub New( _
    ByVal iFK_メイン As String, ByVal iFK_利用者 As String, ByVal i年月 As Date, ByVal iサービス種類 As String, ByVal iFK_事業所 As String)
    With Me
      ' Every new record gets a fresh GUID as its update key.
      .更新キー = System.Guid.NewGuid.ToString()
      .FK_メイン = iFK_メイン
      .FK_利用者 = iFK_利用者
      ' Stores the month as the integer year-month that MakeSQL_単位数管理データ filters on.
      .年月 = fc.d日付関係.西暦YM_Int(i年月)
      .FK_サービス提供事業所番号 = iFK_事業所
      .サービス種類コード = iサービス種類
    End With
  End Sub
  ''' <summary>
  ''' 単位数管理DBから該当利用者のレコードを抜き取るSQLを作る
  ''' </summary>
  ''' <param name="tblName">単位数テーブル名</param>
  ''' <param name="iFK_利用者"></param>
  ''' <param name="i年月">YYYYMM(整数型)</param>
  ''' <param name="iその他条件">頭に、And ~ をつけること</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Shared Function MakeSQL_単位数管理データ(ByVal tblName As String, ByVal iFK_利用者 As String, ByVal i年月 As Integer, ByVal iその他条件 As String) As String
    Dim r As String                               '処理結果

    Dim t月管理 As String = "T_予定管理_月単位情報"
    Dim sPK_メイン As String = "PK_プラン_メイン"
    Dim s対象年月 As String = "ケアプラン_対象年月"
    Dim s状態 As String = "ケアプラン_状態"
    ' Table names containing "実績" switch the join from the plan month table and its columns to the
    ' actual-results month table and its columns.
    If InStr(tblName, "実績") > 0 Then
      t月管理 = "T_実績管理_月単位情報"
      sPK_メイン = "PK_実績_メイン"
      s対象年月 = "実績_対象年月"
      s状態 = "実績_状態"
    End If

    Dim sSQL As String = ""
    ' The join keeps only undeleted month rows of the same main key, user and month. iその他条件 is
    ' appended directly after the status column, and the WHERE text from mAdo.AdoMakeSqlWhere for
    ' alias K follows.
    sSQL = "Select K.* From [{0}] K" & _
      " Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[{2}] = K.[FK_メイン] And M.[FK_利用者] = '{3}' And M.[{4}] = '{5}' And M.[{6}] {7}" & _
      " {8}"
    ' Single quotes in the user key are doubled so it stays inside its SQL string literal.
    sSQL = String.Format(sSQL, tblName, t月管理, sPK_メイン, Replace(iFK_利用者, "'", "''"), s対象年月, i年月, s状態, iその他条件, mAdo.AdoMakeSqlWhere("K", True))

    r = sSQL
    Return r
  End Function

  Public Sub LoadData_Ado(ByVal adoObj As FCLib.cAdo, ByVal i月単位情報 As c請求_月単位情報, ByVal is自社の利用者 As Boolean)
    Dim mType As Type = Me.GetType()
    ' UBound is -1 only while the shared cache is still the initial empty array, so the pool is
    ' queried once per process.
    If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(mType)

    mIsLoad_Ado = True
    Dim f As System.Reflection.FieldInfo
    For Each f In mPublicFieldList
      With f
        ' Each field name is mapped to its database column name, and the value is read with the
        ' getter for its type. Fields of any other type are left untouched.
        Dim fldName As String = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.データベースのフィールド名, .Name)
        If .FieldType.Name = "String" Then
          .SetValue(Me, adoObj.GetString(fldName))
        ElseIf .FieldType.Name = "Int32" Then
          .SetValue(Me, adoObj.GetInt(fldName))
        ElseIf .FieldType.Name = "DateTime" Then
          .SetValue(Me, adoObj.GetDate(fldName))
        End If
      End With
    Next

    ' For another company's user, the limit comes from the month information indexed by the
    ' numeric service type.
    If is自社の利用者 = False Then  '他社
      Dim servType As Integer = fc.ToInt(サービス種類コード, False)

      '---------------------------------
      '月単位情報からサービス種類別の制限給付値を求める
      制限給付値 = i月単位情報(servType)

    End If
    mIsLoad_Ado = True
  End Sub

  Public Sub Clone(ByRef fromスケジュール As c単位数管理DB_データ)
    Dim mType As Type = Me.GetType()
    If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(mType)

    Dim f As System.Reflection.FieldInfo
    For Each f In mPublicFieldList
      With f
        ' Copies every cached field from the source. The GUID is replaced afterwards, so the copy
        ' never shares the source's update key.
        .SetValue(Me, .GetValue(fromスケジュール))
      End With
    Next

    With Me
      .更新キー = System.Guid.NewGuid.ToString()
    End With
  End Sub
  Public Function Equals_スケジュール一致(ByVal targetData As c単位数管理DB_データ) As Boolean
    With targetData
      ' Service types are compared as integers, so two codes that convert to the same number and
      ' share an office count as the same schedule.
      If fc.ToInt(サービス種類コード, False) = fc.ToInt(.サービス種類コード, False) AndAlso FK_サービス提供事業所番号 = .FK_サービス提供事業所番号 Then
        Return True
      End If
    End With
    Return False
  End Function

  Public Shared Function Find(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ), ByVal iFK_事業所 As String, ByVal iサービス種類 As Object) As c単位数管理DB_データ
    If i単位数管理_リスト Is Nothing Then Return Nothing
    For Each d As c単位数管理DB_データ In i単位数管理_リスト
      With d
        ' Only the first two characters of the stored code are compared with the text of iサービス種類.
        ' For example, stored "13…" matches 13, so a code followed by a name still matches.
        If .FK_サービス提供事業所番号 = iFK_事業所 AndAlso Left(.サービス種類コード, 2) = iサービス種類.ToString Then  '2015/10/19 11:21
          Return d
        End If
      End With
    Next
    Return Nothing
  End Function

  Public ReadOnly Property Is有効なデータ() As Boolean
    Get
      With Me
        ' Type 99 records are judged by their other-charges amount, and every other type by its
        ' monthly units.
        If 99 <> fc.ToInt(.サービス種類コード, False) AndAlso .訪通_当月単位数 > 0 Then
          Return True  '99(その他課金_自費)  以外で, 単位数>0のデータ
        End If
        If 99 = fc.ToInt(.サービス種類コード, False) AndAlso .訪通_その他課金_金額 > 0 Then
          Return True  '99(その他課金_自費)  の, 金額>0のデータ
        End If
      End With
      Return False
    End Get
  End Property
  Public Shared Sub Set月単位情報に自費優先順位情報(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ), ByRef o月単位情報 As c請求_月単位情報)
    '初期化
    With o月単位情報
      ' Clearing all three slots first means that a priority no record holds ends up empty. If two
      ' records hold the same priority, the later one in the list wins.
      .自費_第一優先_指定事業所番号 = ""
      .自費_第二優先_指定事業所番号 = ""
      .自費_第三優先_指定事業所番号 = ""
    End With
    For Each d単位 As c単位数管理DB_データ In i単位数管理_リスト
      With d単位
        If .自費_優先順位 > 0 Then
          Select Case .自費_優先順位
            Case 1
              ' Slots are written here as "office,type". The initializer turns "&c_" into ","
              ' before splitting, so it reads both this form and its own.
              o月単位情報.自費_第一優先_指定事業所番号 = .FK_サービス提供事業所番号 & "," & fc.ToInt(.サービス種類コード, False)
            Case 2
              o月単位情報.自費_第二優先_指定事業所番号 = .FK_サービス提供事業所番号 & "," & fc.ToInt(.サービス種類コード, False)
            Case 3
              o月単位情報.自費_第三優先_指定事業所番号 = .FK_サービス提供事業所番号 & "," & fc.ToInt(.サービス種類コード, False)
          End Select
        End If
      End With
    Next
  End Sub

  Public Shared Sub Makeサービス種類別単位数リスト_初期化(ByRef i月間スケジュールDB_リスト As List(Of c月間DB_データ), _
    ByRef io月単位情報 As c請求_月単位情報, ByRef io単位数管理_リスト As List(Of c単位数管理DB_データ))

    '現在登録されている全てのサービス種類（それに対するの単位数管理データ）の、当月単位数を100%零にリセットしておく
    For Each sv As c単位数管理DB_データ In io単位数管理_リスト
      ' Monthly figures are zeroed before they are recalculated, because Calc当月単位数 adds to
      ' 訪通_当月単位数 with +=. Running it without this reset would double-count.
      With sv
        .訪通_当月単位数 = 0
        .単位数_支給限度内単位数 = 0
        ' Each record's limit is reset to the month information value for its numeric service
        ' type.
        .制限給付値 = io月単位情報(fc.ToInt(.サービス種類コード, False))
        .訪通_保険負担分_金額 = 0
        .訪通_利用者負担分_金額 = 0
        .訪通_公費負担分_金額 = 0
        .訪通_その他課金_金額 = 0

      End With
    Next

    '単位数管理リストに、存在しないサービス種類があれば、新規に作っておく。
    For Each sche As c月間DB_データ In i月間スケジュールDB_リスト
      With sche
        ' A record is added for each schedule entry whose service type and office pair is missing.
        ' It is dated on the first day of the month of the service start.
        Dim isExist As Boolean = False
        For Each sv As c単位数管理DB_データ In io単位数管理_リスト
          With sv
            If fc.ToInt(.サービス種類コード, False) = fc.ToInt(sche.対象_サービス種類, False) AndAlso .FK_サービス提供事業所番号 = sche.対象_FK_サービス事業者 Then
              isExist = True
              Exit For
            End If
          End With
        Next
        If isExist = False Then
          Dim nT As New c単位数管理DB_データ(sche.FK_XXメイン, sche.FK_利用者, fc.d日付関係.月初(sche.サービス開始日時), sche.対象_サービス種類, sche.対象_FK_サービス事業者)
          io単位数管理_リスト.Add(nT)
        End If
      End With
    Next

    ' Self-pay priorities are rebuilt only for the company's own users. For other users, the
    ' method stops after the reset and the additions.
    If io月単位情報.Is自社 = False Then
      Exit Sub
    End If
    '自費優先順位も考慮に入れて単位数管理DBへもセット      2012/11/2
    Dim servList As New List(Of 順位別_制限給付_データ)
    Dim svItem As New 順位別_制限給付_データ
    Dim sortKey() As String
    ' "&c_" is turned into "," so a slot such as "A01&c_13" splits into office "A01" and type 13.
    ' Empty slots add nothing.
    sortKey = Split(Replace(io月単位情報.自費_第一優先_指定事業所番号, "&c_", ","), ",")
    sortKey = fc.s文字関係.RedimPreserve(sortKey, 2)
    If "" <> sortKey(0) Then
      ' Assigning Nothing resets the structure to its defaults before it is filled and added.
      svItem = Nothing
      svItem.FK_事業所 = sortKey(0)
      svItem.サービス種類 = fc.ToInt(sortKey(1), False)
      servList.Add(svItem)

    End If
    sortKey = Split(Replace(io月単位情報.自費_第二優先_指定事業所番号, "&c_", ","), ",")
    sortKey = fc.s文字関係.RedimPreserve(sortKey, 2)
    If "" <> sortKey(0) Then
      svItem = Nothing
      svItem.FK_事業所 = sortKey(0)
      svItem.サービス種類 = fc.ToInt(sortKey(1), False)
      servList.Add(svItem)
    End If
    sortKey = Split(Replace(io月単位情報.自費_第三優先_指定事業所番号, "&c_", ","), ",")
    sortKey = fc.s文字関係.RedimPreserve(sortKey, 2)
    If "" <> sortKey(0) Then
      svItem = Nothing
      svItem.FK_事業所 = sortKey(0)
      svItem.サービス種類 = fc.ToInt(sortKey(1), False)
      servList.Add(svItem)
    End If
    ' Runs backwards so that RemoveAt does not shift entries that are still to be checked. It
    ' drops priorities whose office and type do not appear in this month's schedule.
    For i As Integer = servList.Count - 1 To 0 Step -1
      Dim isExist As Boolean = False
      For Each sche As c月間DB_データ In i月間スケジュールDB_リスト
        With sche
          If fc.ToInt((sche.対象_サービス種類), False) = servList(i).サービス種類 Then
            If (sche.対象_FK_サービス事業者 = servList(i).FK_事業所) Then
              isExist = True : Exit For
            End If
          End If
        End With
      Next
      If isExist = False Then servList.RemoveAt(i)
    Next
    If servList.Count > 0 Then
      For Each sv As c単位数管理DB_データ In io単位数管理_リスト
        With sv
          ' All priorities are cleared before being reassigned, so any record not in servList ends
          ' with 0.
          .m自費_優先順位 = 0
        End With
      Next
      For Each sv As c単位数管理DB_データ In io単位数管理_リスト
        With sv
          For xx As Integer = 0 To servList.Count - 1
            If fc.ToInt(.サービス種類コード, False) = servList(xx).サービス種類 Then
              If .FK_サービス提供事業所番号 = servList(xx).FK_事業所 Then
                ' Priority is the entry's position plus one, so the survivors close up. If the
                ' first slot was dropped, the former second becomes 1.
                .m自費_優先順位 = xx + 1
                Exit For
              End If
            End If
          Next
        End With
      Next
      ' Surviving entries are written back to the slots in "office&c_type" form, in their new
      ' order.
      If servList(0).FK_事業所 <> "" Then
        io月単位情報.自費_第一優先_指定事業所番号 = servList(0).FK_事業所 & "&c_" & servList(0).サービス種類
      Else
        io月単位情報.自費_第一優先_指定事業所番号 = ""
        io月単位情報.自費_第二優先_指定事業所番号 = ""
        io月単位情報.自費_第三優先_指定事業所番号 = ""
      End If
      If servList.Count >= 2 Then
        If servList(1).FK_事業所 <> "" Then
          io月単位情報.自費_第二優先_指定事業所番号 = servList(1).FK_事業所 & "&c_" & servList(1).サービス種類
        Else
          io月単位情報.自費_第二優先_指定事業所番号 = ""
          io月単位情報.自費_第三優先_指定事業所番号 = ""
        End If
      End If
      If servList.Count >= 3 Then
        If servList(2).FK_事業所 <> "" Then
          io月単位情報.自費_第三優先_指定事業所番号 = servList(2).FK_事業所 & "&c_" & servList(2).サービス種類
        Else
          io月単位情報.自費_第三優先_指定事業所番号 = ""
        End If
      End If
    End If

  End Sub

  Public Shared Sub Calc当月単位数(ByRef i別表_リスト As List(Of c請求_基本), ByRef io単位数管理DB_リスト As List(Of c単位数管理DB_データ))
    For Each b As c請求_基本 In i別表_リスト
      ' Only total rows count. Special-area addition rows and service types 31 and 34 add their
      ' units outside the area limit. Other rows add their units within the type limit.
      If b.Is合計行 = False Then Continue For
      Dim iFirmAdd As Integer = b.公費含む種類支給限度基準内単位数(0)

      Dim d単位数 As c単位数管理DB_データ = c単位数管理DB_データ.Find(io単位数管理DB_リスト, b.FK_事業所, fc.ToInt(b.サービス種類, False))
      If d単位数 IsNot Nothing Then
        With d単位数
          If b.Is特地加算行 OrElse fc.ToInt(b.サービス種類, False) = 31 OrElse fc.ToInt(b.サービス種類, False) = 34 Then
            iFirmAdd = b.公費含む区分支給限度対象外_単位数(0) '区分支給限度基準外の単位数
            .訪通_当月単位数 += iFirmAdd
          Else
            .訪通_当月単位数 += iFirmAdd

          End If

        End With
      End If

    Next
  End Sub

  ''' <summary>
  ''' 区分支給限度基準内単位数(訪問通所その他など) を使用
  ''' </summary>
  ''' <param name="i別表_リスト"></param>
  ''' <param name="io単位数管理DB_リスト"></param>
  ''' <remarks></remarks>
  Public Shared Sub Calc給付単位数や自費単位数や利用者負担額など(ByRef i別表_リスト As List(Of c請求_基本), ByRef io単位数管理DB_リスト As List(Of c単位数管理DB_データ), _
                      ByVal isターミナルケア加算あり As Boolean)

    ' All figures are zeroed first, because the loop below only adds to them.
    For Each d単位 As c単位数管理DB_データ In io単位数管理DB_リスト
      With d単位
        .訪通_保険対象_当月単位数 = 0
        .自費分振分け単位数 = 0
        .単位数_支給限度内単位数 = 0
        .訪通_保険負担分_金額 = 0
        .訪通_公費負担分_金額 = 0
        .訪通_利用者負担分_金額 = 0
        .単位数_特地加算や療養指導など = 0
        .単位数_限度対象外_超過分 = 0
      End With
    Next

    For Each b As c請求_基本 In i別表_リスト
      If b.Is合計行 = False Then Continue For
      Dim iSameKubunTanni As Integer = b.公費含む区分支給限度基準内単位数(0)

      '---------------------------------
      Dim i加算_単位数_ As Integer

      i加算_単位数_ = 0

      ' Special-area rows and types 31 and 34 count only their units outside the area limit, and
      ' those units are also recorded as additions. For type 13 with terminal care, 1200 units are
      ' added to both.
      If b.Is特地加算行 _
      OrElse fc.ToInt(b.サービス種類, False) = 31 OrElse fc.ToInt(b.サービス種類, False) = 34 Then
        i加算_単位数_ = b.公費含む区分支給限度対象外_単位数(0)
        iSameKubunTanni = i加算_単位数_
      Else
        If fc.ToInt(b.サービス種類, False) = 13 Then
          If isターミナルケア加算あり Then
            i加算_単位数_ = 1200
            iSameKubunTanni = iSameKubunTanni + i加算_単位数_
          End If
        End If
      End If
      '---------------------------------
      Dim s公費負担分_金額 As Integer
      Dim i保険対象_負担分_金額 As Integer
      Dim i費用総額 As Integer
      Dim is_保険給付額 As Integer
      Dim i利用者負担_全額自費分 As Integer
      Dim iその他課金_自費 As Integer

      ' The public-fund amount is the sum of the three public-fund claims on the row.
      s公費負担分_金額 = b.公費請求額(0) + b.公費請求額(1) + b.公費請求額(2)
      i保険対象_負担分_金額 = b.公費本人負担額(0) + b.公費本人負担額(1) + b.公費本人負担額(2)
      i費用総額 = b.費用総額
      is_保険給付額 = b.保険給付額
      i利用者負担_全額自費分 = b.利用者負担額_全額自費分
      iその他課金_自費 = 0
      '------------------------------------
      If fc.ToInt(b.サービス種類, False) = 99 Then
        ' For type 99, the full self-pay amount is booked as other charges.
        iその他課金_自費 = b.利用者負担額_全額自費分
      End If
      '-------------------------------------

      Dim d単位数 As c単位数管理DB_データ = c単位数管理DB_データ.Find(io単位数管理DB_リスト, b.FK_事業所, fc.ToInt(b.サービス種類, False))
      If d単位数 IsNot Nothing Then
        With d単位数
          '追加  保険対象の単位数を集計      2015/10/13
          .訪通_保険対象_当月単位数 = .訪通_保険対象_当月単位数 + iSameKubunTanni
          ' Units over the area limit and units over the type limit are added together as self-pay
          ' units.
          .自費分振分け単位数 += (b.区分支給限度基準を超える単位数 + b.種類支給限度基準を超える単位数)
          .単位数_支給限度内単位数 += (iSameKubunTanni)
          .訪通_保険負担分_金額 += is_保険給付額
          .訪通_公費負担分_金額 += s公費負担分_金額
          ' The user's share is the cost left after insurance and public funds, plus full
          ' self-pay. For example, 10000 − 9000 − 0 + 500 gives 1500.
          .訪通_利用者負担分_金額 += (i費用総額 - is_保険給付額 - s公費負担分_金額 + i利用者負担_全額自費分)
          .訪通_その他課金_金額 += iその他課金_自費

          .単位数_特地加算や療養指導など = .単位数_特地加算や療養指導など + i加算_単位数_
        End With
      End If
    Next
  End Sub
  Public Shared Sub Calcサービス種類別_制限給付値(ByRef i別表_リスト As List(Of c請求_基本), ByVal i月内_最高区分支給限度額 As Integer, ByRef io単位数管理DB_リスト As List(Of c単位数管理DB_データ))
    ' pri keeps the offices with self-pay priorities 1 to 3 in slots 0 to 2. pr keeps up to seven
    ' rows sorted by descending in-limit units.
    Dim pri(3) As 順位別_制限給付_データ
    Dim pr() As 順位別_制限給付_データ
    Dim i請求単位_合計 As Integer = 0
    Dim bフラグ As Boolean
    For Each tani As c単位数管理DB_データ In io単位数管理DB_リスト
      With tani
        ' The asserts check that no two records share a priority, and that priorities start at 1
        ' with no gaps.
        If .自費_優先順位 > 0 Then
          fc._Assert(pri(.自費_優先順位 - 1).FK_事業所 = "" OrElse tani.FK_サービス提供事業所番号 = pri(.自費_優先順位 - 1).FK_事業所, "c単位数管理DB_データ:Calcサービス種類別_制限給付値() 事業所別制限給付順位が重複している？ - " & .自費_優先順位 & " FK_事業所=" & tani.FK_サービス提供事業所番号 & " サービス種類=" & tani.サービス種類コード)
          With pri(.自費_優先順位 - 1)
            .FK_事業所 = tani.FK_サービス提供事業所番号
            .サービス種類 = fc.ToInt(tani.サービス種類コード, False)
          End With
        End If
      End With
    Next

    fc._Assert(pri(0).FK_事業所 <> "" OrElse (pri(1).FK_事業所 = "" AndAlso pri(2).FK_事業所 = ""), "c単位数管理DB_データ:Calcサービス種類別_制限給付値() 事業所別制限給付順位が1番目からでない？ - 1:(なし) 2:" & pri(1).FK_事業所 & " 3:" & pri(2).FK_事業所)
    fc._Assert(pri(1).FK_事業所 <> "" OrElse (pri(2).FK_事業所 = ""), "c単位数管理DB_データ:Calcサービス種類別_制限給付値() 事業所別制限給付順位が1番目からでない？ - 1:" & pri(0).FK_事業所 & " 2:(なし) 3:" & pri(2).FK_事業所)
    i請求単位_合計 = 0
    ReDim pr(6)
    For Each b As c請求_基本 In i別表_リスト
      If b.Is合計行 = False Then Continue For
      If b.Is特地加算行 Then Continue For
      ' A row's units within the area limit are its in-type-limit units minus its units outside
      ' the area limit, with 0 as the floor.
      Dim i請求単位_区分限度内 As Integer = b.公費含む種類支給限度基準内単位数(0) - b.公費含む区分支給限度対象外_単位数(0)
      If i請求単位_区分限度内 < 0 Then i請求単位_区分限度内 = 0
      Dim i As Integer = 0
      For i = 0 To pri.Length - 1
        If pri(i).FK_事業所 = b.FK_事業所 AndAlso pri(i).サービス種類 = fc.ToInt(b.サービス種類, False) Then
          pri(i).単位数 = i請求単位_区分限度内
        End If
      Next
      bフラグ = False
      i請求単位_合計 = i請求単位_合計 + i請求単位_区分限度内
      ' Insertion sort: the first empty slot or the first smaller entry is the place. Entries
      ' below it move down one slot, and whatever was in pr(6) is lost.
      For i = 0 To pr.Length - 1
        With pr(i)
          If "" = .FK_事業所 Then Exit For
          If .単位数 < i請求単位_区分限度内 Then
            If i = 5 Then pr(6) = pr(5)
            If i = 4 Then pr(6) = pr(5) : pr(5) = pr(4)
            If i = 3 Then pr(6) = pr(5) : pr(5) = pr(4) : pr(4) = pr(3)
            If i = 2 Then pr(6) = pr(5) : pr(5) = pr(4) : pr(4) = pr(3) : pr(3) = pr(2)
            If i = 1 Then pr(6) = pr(5) : pr(5) = pr(4) : pr(4) = pr(3) : pr(3) = pr(2) : pr(2) = pr(1)
            If i = 0 Then pr(6) = pr(5) : pr(5) = pr(4) : pr(4) = pr(3) : pr(3) = pr(2) : pr(2) = pr(1) : pr(1) = pr(0)
            With pr(i)
              .FK_事業所 = b.FK_事業所
              .サービス種類 = fc.ToInt(b.サービス種類, False)
              .単位数 = i請求単位_区分限度内
              bフラグ = True
            End With
            Exit For
          End If
        End With
      Next
      ' If the loop stopped at an empty slot, the row goes there. If all seven slots were full and
      ' larger, i is 7 and the row is not kept.
      If bフラグ = False And i < pr.Length Then
        With pr(i)
          .FK_事業所 = b.FK_事業所
          .サービス種類 = fc.ToInt(b.サービス種類, False)
          .単位数 = i請求単位_区分限度内
        End With
      End If

    Next

    ' The processing order is the priority offices first, in order, then the largest remaining
    ' rows. The order is capped at seven entries.
    Dim pr2(6) As 順位別_制限給付_データ
    Dim index As Integer = -1
    For Each p As 順位別_制限給付_データ In pri
      If p.FK_事業所 <> "" Then
        index = index + 1
        pr2(index) = p
      End If
    Next
    Dim isExist As Boolean = False
    For Each p As 順位別_制限給付_データ In pr
      isExist = False
      For i As Integer = 0 To index
        If pr2(i).FK_事業所 = p.FK_事業所 AndAlso pr2(i).サービス種類 = p.サービス種類 Then
          isExist = True
        End If
      Next
      If isExist = False Then
        index = index + 1
        pr2(index) = p
        If index = pr2.Length - 1 Then Exit For '7件に達した場合は終了    2014/4/7
      End If
    Next

    ' If the month's total is within the highest monthly limit, no record's limit or self-pay
    ' units are changed.
    If i請求単位_合計 <= i月内_最高区分支給限度額 Then Exit Sub
    i請求単位_合計 = i請求単位_合計 - i月内_最高区分支給限度額
    Dim d単位数 As c単位数管理DB_データ
    For Each p As 順位別_制限給付_データ In pr2
      If p.FK_事業所 <> "" Then
        d単位数 = Find(io単位数管理DB_リスト, p.FK_事業所, p.サービス種類)
        If d単位数 IsNot Nothing Then
          ' The excess is absorbed in pr2 order. For example, an excess of 2000 against 1500 units
          ' gives limit 0 and self-pay 1500, and the next entry of 3000 gets limit 2500 and
          ' self-pay 500.
          If p.単位数 >= i請求単位_合計 Then
            d単位数.制限給付値 = p.単位数 - i請求単位_合計
            d単位数.自費分振分け単位数 = i請求単位_合計
            i請求単位_合計 = 0
          Else
            d単位数.制限給付値 = 0
            d単位数.自費分振分け単位数 = p.単位数
            i請求単位_合計 = i請求単位_合計 - p.単位数
          End If
        End If
      End If
      If i請求単位_合計 = 0 Then Exit For
    Next
  End Sub
  ''' <summary>
  ''' One office and service-type pair with its units. It is used both for the self-pay priorities
  ''' and for the ranking of rows.
  ''' </summary>
  Public Structure 順位別_制限給付_データ
    Public FK_事業所 As String
    Public サービス種類 As Integer
    Public 単位数 As Integer
  End Structure


  Public Function IsUpdate(ByRef i比較データ As c単位数管理DB_データ) As Boolean
    Dim mType As Type = Me.GetType()
    If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(mType)

    Dim f As System.Reflection.FieldInfo
    For Each f In mPublicFieldList
      With f
        ' A field counts as changed when exactly one side is Nothing or when the ToString texts
        ' differ. The first difference returns True.
        If .GetValue(Me) Is Nothing AndAlso .GetValue(i比較データ) Is Nothing Then
          Continue For
        End If
        If .GetValue(Me) Is Nothing Then Return True
        If .GetValue(i比較データ) Is Nothing Then Return True
        If .GetValue(Me).ToString() <> .GetValue(i比較データ).ToString() Then
          Return True
        End If


      End With
    Next
    Return False
  End Function


  Public Sub SaveData_Ado(ByVal adoObj As FCLib.cAdo)
    fc._Assert(FK_利用者 <> "", "FK_利用者が未設定")
    fc._Assert(FK_メイン <> "", "FK_メインが未設定")
    '単位数管理    2012/11/22
    Dim d利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
    ' The key takes the cached user's simei value as it stands.
    PK_単位数管理 = d利用者.simei
    サービス種類コード = Replace(c請求_基本.Getサービス種類名称(fc.ToInt(Me.サービス種類コード, False), en.Getサービス種類名称_オプション.番号つき), ":", ".")  '2015/9/20    xls21に出力する際に「:」が使えないため、一旦「.」に変換しておく
    Dim mType As Type = Me.GetType()
    If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(mType)

    Dim f As System.Reflection.FieldInfo
    ' サービス種類コード was just replaced in this instance by the numbered name, with ":" turned into ".".
    ' Any code that later reads this record's type sees that text. Each field is written with the
    ' setter for its type.
    For Each f In mPublicFieldList
      With f
        Dim fldName As String = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.データベースのフィールド名, .Name)
        If .FieldType.Name = "String" Then
          adoObj.SetString(fldName, .GetValue(Me))
        ElseIf .FieldType.Name = "Int32" Then
          adoObj.SetInt(fldName, .GetValue(Me))
        ElseIf .FieldType.Name = "DateTime" Then
          adoObj.SetDate(fldName, FCLib.DateJp.[CDate](.GetValue(Me)))
        End If
      End With
    Next

  End Sub

End Class
