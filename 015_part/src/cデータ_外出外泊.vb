' Holds one outing or overnight-stay record for a resident, read from and written to T_日常業務_外出外泊
' through the cデータ_基本 base class. Shared routines load records for a period, mark those with no
' overlapping room reservation for the same resident, save changed records, and delete them.
' Records are matched and updated through 更新キー. Resident details come from mCashManager, looked up
' by FK_利用者. The display-time properties clamp a stay to its reservation and widen short same-day
' outings to a six-hour block.
Option Strict Off
Option Explicit On

Imports FCLib

Public Class cデータ_外出外泊
  Inherits cデータ_基本

  Public FK_利用者 As String '外部キー
  Public 利用者名 As String
  Public 開始日時 As DateTime
  Public 終了日時 As DateTime
  Public 開始_確認済み As Boolean
  Public 終了_確認済み As Boolean
  Public 外出外泊先 As String
  Public コメント As String
  Public 職員コード As String
  Public 職員名 As String
  Public 報告日時 As DateTime

  Public 連絡メール_グループ名 As String

  Public Overrides Function GetDataClassType() As Type
    Return Me.GetType
  End Function

  Public ReadOnly Property 本人_氏名() As String
    Get
      Return mCashManager.Get利用者情報(FK_利用者).simei
    End Get
  End Property

  Private m本人_フリガナ As String
  Public ReadOnly Property 本人_フリガナ() As String
    Get
      ' An unset field is Nothing, and Nothing compares equal to "", so the first read loads the
      ' value and later reads reuse it. A resident whose kana is empty is looked up again on every
      ' read.
      If "" = m本人_フリガナ Then
        Dim riyosyaCash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        m本人_フリガナ = riyosyaCash.simeiKana
      End If
      Return m本人_フリガナ
    End Get
  End Property

  Public ReadOnly Property 本人_性別() As String
    Get
      Dim riyosyaCash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
      Return riyosyaCash.seibetu
    End Get
  End Property
  Public ReadOnly Property 本人_年齢() As Integer
    Get
      Dim riyosyaCash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
      Return d日付関係.年齢(riyosyaCash.birth)
    End Get
  End Property


  Sub New(ByVal adoObj As cAdo)
    MyBase.New(adoObj)
  End Sub

  Sub New()
    Me.New(Nothing, "T_日常業務_外出外泊")
  End Sub

  Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
    MyBase.New(itemList, tblName)

    ' Registers the columns with ModifyList. The Is… flags and the 支援経過など_ properties are not in
    ' this list.
    ModifyList("FK_利用者")
    ModifyList("利用者名")
    ModifyList("開始日時")
    ModifyList("終了日時")
    ModifyList("開始_確認済み")
    ModifyList("終了_確認済み")
    ModifyList("外出外泊先")
    ModifyList("コメント")
    ModifyList("報告日時")
    ModifyList("職員コード")
    ModifyList("職員名")

    ModifyList("連絡メール_グループ名")

  End Sub

  ''' <summary>
  ''' 報告日時 is set by formatting 当日 with 西暦YMDHM and parsing it back, which drops anything finer than
  ''' the minute.
  ''' </summary>
  Sub New(ByVal iFK_利用者 As String)
    Me.New
    FK_利用者 = iFK_利用者
    報告日時 = DateJp.CDate(d日付関係.西暦YMDHM(d日付関係.当日))
  End Sub


  Private mIs登録状況反映済み As Boolean
  Public Property Is登録状況反映済み() As Boolean
    Get
      Return mIs登録状況反映済み
    End Get
    Set(ByVal Value As Boolean)
      mIs登録状況反映済み = Value
    End Set
  End Property

  Private mIs支援経過にも登録 As Boolean
  Public Property Is支援経過にも登録() As Boolean
    Get
      Return mIs支援経過にも登録
    End Get
    Set(ByVal Value As Boolean)
      mIs支援経過にも登録 = Value
    End Set
  End Property

  Private m支援経過など_分類 As String
  Public Property 支援経過など_分類() As String
    Get
      Return m支援経過など_分類
    End Get
    Set(ByVal Value As String)
      m支援経過など_分類 = Value
    End Set
  End Property

  Private m支援経過など_報告者 As String
  Public Property 支援経過など_報告者() As String
    Get
      Return m支援経過など_報告者
    End Get
    Set(ByVal Value As String)
      m支援経過など_報告者 = Value
    End Set
  End Property

  Private m支援経過など_報告連絡内容 As String
  Public Property 支援経過など_報告連絡内容() As String
    Get
      Return m支援経過など_報告連絡内容
    End Get
    Set(ByVal Value As String)
      m支援経過など_報告連絡内容 = Value
    End Set
  End Property


  Private mIs連絡メールで通知 As Boolean
  Public Property Is連絡メールで通知() As Boolean
    Get
      Return mIs連絡メールで通知
    End Get
    Set(ByVal Value As Boolean)
      mIs連絡メールで通知 = Value
    End Set
  End Property

  Private mIs更新あり As Boolean
  Public Property Is更新あり() As Boolean
    Get
      Return mIs更新あり
    End Get
    Set(ByVal Value As Boolean)
      mIs更新あり = Value
    End Set
  End Property
  ''' <summary>
  ''' Clears the change flag on every record in the list, so the next Saveデータ call updates none of
  ''' them until the flag is set again.
  ''' </summary>
  Public Shared Sub Reset更新あり(ByVal iリスト As List(Of cデータ_外出外泊))
    For Each d As cデータ_外出外泊 In iリスト
      d.Is更新あり = False
    Next
  End Sub

  Private mIs選択枠表示 As Boolean
  Public Property Is選択枠表示() As Boolean
    Get
      Return mIs選択枠表示
    End Get
    Set(ByVal Value As Boolean)
      mIs選択枠表示 = Value
    End Set
  End Property
  ''' <summary>
  ''' The start time is first clamped so it is no earlier than the reservation's 開始日.
  ''' </summary>
  Public ReadOnly Property 外出外泊_スケジュール表示用_開始日時(ByVal 予約情報 As cデータ_予約情報) As DateTime
    Get
      Dim 開始時刻 As DateTime = Me.開始日時
      If 開始時刻 < 予約情報.開始日 Then
        開始時刻 = 予約情報.開始日
      End If
      ' Stays that cross a date boundary, and same-day stays longer than six hours, keep their
      ' clamped start.
      If d日付関係.西暦YMD(開始時刻) <> d日付関係.西暦YMD(終了日時) Then
        Return 開始時刻
      End If

      Const 端数処理用_時 As Integer = 6
      ' DateDiff by hour counts hour boundaries crossed, so 10:59 to 17:00 counts as 7.
      If DateDiff(DateInterval.Hour, 開始時刻, 終了日時) > 端数処理用_時 Then
        Return 開始時刻
      End If
      ' When the end falls less than six hours before 当日開始, the block is pulled back to start six
      ' hours before 当日開始. If 当日開始 is the next midnight, an outing from 20:00 to 22:00 starts at
      ' 18:00, because 22:00 plus 6 hours passes midnight.
      Dim 当日開始 As DateTime = DateJp.CDate(d日付関係.西暦YMD(d日付関係.翌日または前日(終了日時, 1)))
      Dim 当日開始から端数処理_時 As DateTime = DateAdd(DateInterval.Hour, 端数処理用_時, 終了日時)
      If 当日開始 < 当日開始から端数処理_時 Then
        Return DateAdd(DateInterval.Hour, -端数処理用_時, 当日開始)
      End If
      Return 開始時刻
    End Get
  End Property
  Public ReadOnly Property 外出外泊_スケジュール表示用_終了日時(ByVal 予約情報 As cデータ_予約情報) As DateTime
    Get
      Dim 終了時刻 As DateTime = Me.終了日時
      ' An end on or after the day after the reservation's 終了日 is replaced with 終了日 plus
      ' d日付関係.Parse終了時刻(Nothing).
      If 終了時刻 >= (予約情報.終了日.AddDays(1)) Then
        終了時刻 = 予約情報.終了日.Add(d日付関係.Parse終了時刻(Nothing))
      End If

      If d日付関係.西暦YMD(開始日時) <> d日付関係.西暦YMD(終了時刻) Then
        Return 終了時刻
      End If

      Const 端数処理用_時 As Integer = 6
      If DateDiff(DateInterval.Hour, 開始日時, 終了時刻) > 端数処理用_時 Then
        Return 終了時刻
      End If
      ' A short same-day outing is stretched to at least six hours after its display start. For
      ' example, 10:00 to 12:00 is shown ending at 16:00.
      Dim 端数処理後_開始時刻 As DateTime = DateAdd(DateInterval.Hour, 端数処理用_時, Me.外出外泊_スケジュール表示用_開始日時(予約情報))
      If 終了時刻 < 端数処理後_開始時刻 Then
        Return 端数処理後_開始時刻
      End If
      Return 終了時刻
    End Get
  End Property

  Private mIs部屋予約情報と矛盾 As Boolean
  Public Property Is部屋予約情報と矛盾() As Boolean
    Get
      Return mIs部屋予約情報と矛盾
    End Get
    Set(ByVal Value As Boolean)
      mIs部屋予約情報と矛盾 = Value
    End Set
  End Property

  ''' <summary>
  ''' True only when start and end fall on the same calendar date, so any stay crossing midnight
  ''' counts as an overnight stay.
  ''' </summary>
  Public ReadOnly Property Is外出() As Boolean
    Get
      If d日付関係.西暦YMD(開始日時) <> d日付関係.西暦YMD(終了日時) Then
        Return False
      End If
      Return True
    End Get
  End Property

  Public ReadOnly Property Key() As String
    Get
      Return FK_利用者 & "_" & d日付関係.西暦YMDHM(開始日時) & "_" & d日付関係.西暦YMDHM(終了日時)
    End Get
  End Property

  ''' <summary>
  ''' Returns the first record in list order that satisfies either test below. It returns Nothing
  ''' when no record matches.
  ''' </summary>
  Public Shared Function Find利用者(ByVal iリスト As List(Of cデータ_外出外泊), ByVal iFK_利用者 As String, ByVal i外出外泊日時 As DateTime) As cデータ_外出外泊
    For Each d As cデータ_外出外泊 In iリスト
      With d
        If iFK_利用者 = .FK_利用者 AndAlso _
          .開始日時 <= i外出外泊日時 AndAlso i外出外泊日時 <= .終了日時 Then
          Return d
        End If

        If iFK_利用者 = .FK_利用者 AndAlso _
          "00:00:01" = d日付関係.時間HMS(i外出外泊日時) Then
          '前日の最終時刻で検索された場合、
          '前日の夕食以降に外出外泊しているものも見つかる
          Dim 開始日 As DateTime = DateJp.CDate(d日付関係.西暦YMD(.開始日時))
          Dim 終了日 As DateTime = DateJp.CDate(d日付関係.西暦YMD(.終了日時))

          Dim 前日00時 As DateTime = DateJp.CDate(d日付関係.西暦YMD(i外出外泊日時))
          If (開始日 <= 前日00時 AndAlso 前日00時 <= 終了日) Then
            Return d
          End If
        End If


      End With
    Next
    Return Nothing
  End Function


  ''' <summary>
  ''' Every loaded record is added to the view list, including those flagged as conflicting. The
  ''' flag starts True and is cleared by the first reservation of the same resident whose period
  ''' overlaps the stay. The reservation end is widened by 西暦YMD_最終時間つき before the overlap test.
  ''' </summary>
  Public Shared Sub Fillリスト(ByVal 予約データリスト As IEnumerable(Of cデータ_予約情報), ByVal 全外出外泊データリスト As List(Of cデータ_外出外泊), ByVal ビュー表示用_外出外泊データリスト As List(Of cデータ_外出外泊), ByVal 開始日時 As DateTime, ByVal 終了日時 As DateTime)
    Loadデータ(全外出外泊データリスト, 開始日時, 終了日時) 'まずビュー表示用のリストを準備
    ビュー表示用_外出外泊データリスト.Clear() '全部の再読込時、同じ外出外泊データがあったときの二重表示問題を回避

    'ビュー表示用のリストに矛盾が無いように整える
    For Each 外泊 As cデータ_外出外泊 In 全外出外泊データリスト
      外泊.Is部屋予約情報と矛盾 = True
      For Each 予約情報 As cデータ_予約情報 In 予約データリスト
        With 予約情報
          If .FK_利用者 <> 外泊.FK_利用者 Then
            Continue For
          End If
          If d日付関係.Isお互いの期間が重なっている(外泊.開始日時, 外泊.終了日時, .開始日, d日付関係.西暦YMD_最終時間つき(.終了日)) Then
            外泊.Is部屋予約情報と矛盾 = False
            Exit For
          End If
        End With
      Next
      ビュー表示用_外出外泊データリスト.Add(外泊)
    Next
  End Sub
  ''' <summary>
  ''' The list is replaced rather than appended to. A Nothing list is created here and returned
  ''' through ByRef.
  ''' </summary>
  Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_外出外泊), ByVal i開始日時 As DateTime, ByVal i終了日時 As DateTime)
    If ioリスト Is Nothing Then
      ioリスト = New List(Of cデータ_外出外泊)
    Else
      ioリスト.Clear()
    End If
    Dim 開始日時 As DateTime = i開始日時
    Dim 終了日時 As DateTime = i終了日時
    ' An end time of exactly 00:00 is moved to 23:59 of the same date, so the whole end day is
    ' searched.
    If "00:00" = d日付関係.時間HM(終了日時) Then
      終了日時 = DateJp.CDate(d日付関係.西暦YMD(終了日時) & " 23:59")
    End If

    ' Rows come back newest start first, with ties ordered by the latest end.
    For Each my As cAdo In New SelectAll( _
      "T_日常業務_外出外泊", _
      SQL_検索_任意のキー_両方の範囲内("開始日時", "終了日時", 開始日時, 終了日時), _
      "[開始日時] desc, [終了日時] desc")

      Dim r As New cデータ_外出外泊(my)
      ioリスト.Add(r)
    Next

  End Sub
  Public Shared Sub Remove外出(ByVal 外出外泊リスト As List(Of cデータ_外出外泊))
    ' Walks backwards so that RemoveAt never shifts an index that has not been visited yet.
    For ix As Integer = 外出外泊リスト.Count - 1 To 0 Step -1
      Dim d As cデータ_外出外泊 = 外出外泊リスト(ix)
      If d.Is外出 Then
        外出外泊リスト.RemoveAt(ix)
      End If
    Next
  End Sub

  Public Shared Sub Saveデータ(ByVal adoObj As cAdo, ByVal i追加または変更データ_リスト As List(Of cデータ_外出外泊))
    Dim sqlFld As New cSqlString()
    Dim tbl更新検索 As String = ""

    For Each d As cデータ_外出外泊 In i追加または変更データ_リスト
      ' A table name is set only when at least one record is flagged as changed. With no flagged
      ' record, nothing is updated or inserted.
      If d.Is更新あり Then
        tbl更新検索 = "T_日常業務_外出外泊"
        If "" <> d.更新キー Then
          sqlFld.Add(d.更新キー, True)
        End If
      End If
    Next
    If "" = tbl更新検索 Then
      Exit Sub
    End If

    If 0 < sqlFld.List.Length Then
      For Each my As cAdo In New SelectUpdate(tbl更新検索, sqlFld.Text("更新キー", False), adoObj)
        For Each d As cデータ_外出外泊 In i追加または変更データ_リスト
          ' Each fetched row is written from the record with the same key, and that record's
          ' transient flags and report text are then reset.
          If d.更新キー = my.GetString("[更新キー]") Then
            my.Save_1レコード(d)
            d.Is支援経過にも登録 = False
            d.Is連絡メールで通知 = False
            d.支援経過など_報告連絡内容 = ""
            d.Is更新あり = False
            Exit For
          End If
        Next
      Next
    End If
    '更新キーが割り当てられていないものを追加
    adoObj.GetRs_Update(tbl更新検索, "[更新キー] Is Null")
    For Each d As cデータ_外出外泊 In i追加または変更データ_リスト
      ' Each record still without a key gets a new GUID and is inserted. This includes records
      ' that are not flagged as changed.
      If "" = d.更新キー Then
        d.更新キー = System.Guid.NewGuid.ToString
        adoObj.Insert_1レコード(d)
        d.Is支援経過にも登録 = False
        d.Is連絡メールで通知 = False
        d.支援経過など_報告連絡内容 = ""
        d.Is更新あり = False
      End If
    Next
  End Sub

  Public Shared Sub Deleteデータ(ByVal adoObj As cAdo, ByVal i削除データ_リスト As List(Of cデータ_外出外泊))
    Dim sqlFld As New cSqlString()
    Dim tbl更新検索 As String = ""

    For Each d As cデータ_外出外泊 In i削除データ_リスト
      ' A record is deleted only if it has a key and is flagged as changed. Records without a key
      ' were never stored, so they are skipped.
      If "" <> d.更新キー AndAlso d.Is更新あり Then
        sqlFld.Add(d.更新キー, True)
      End If
      tbl更新検索 = "T_日常業務_外出外泊"
    Next
    If "" <> tbl更新検索 Then
      If 0 < sqlFld.List.Length Then
        For Each my As cAdo In New SelectUpdate(tbl更新検索, sqlFld.Text("更新キー", False), adoObj)
          For Each d As cデータ_外出外泊 In i削除データ_リスト
            If d.更新キー = my.GetString("[更新キー]") Then
              my.Delete()
              my.Update()
              Exit For
            End If
          Next
        Next
      End If
    End If
  End Sub

  Shared mPublicFieldList() As Reflection.FieldInfo = {}
  Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
    Get
      ' The empty initial array gives UBound -1, so reflection runs only on the first call.
      If UBound(mPublicFieldList) < 0 Then
        '初回のみ取得
        mPublicFieldList = GetType(cデータ_外出外泊).GetFields()
      End If
      Return mPublicFieldList
    End Get
  End Property
  ''' <summary>
  ''' Copies every public field, including inherited public ones. The private backing fields of the
  ''' Is… and 支援経過など_ properties are not copied.
  ''' </summary>
  Public Sub Clone(ByVal iOrgデータ As cデータ_外出外泊)
    For Each f As Reflection.FieldInfo In MyPublicFieldList
      f.SetValue(Me, f.GetValue(iOrgデータ))
    Next
    更新キー = iOrgデータ.更新キー
  End Sub

  Public Shared Function IsIn外泊Partially(ByVal FK_利用者 As String, ByVal 対象日 As Date, ByVal 外泊データリスト As IList(Of cデータ_外出外泊), Optional ByRef found外泊 As cデータ_外出外泊 = Nothing) As Boolean
    '完全ではないがある期間に含まれる外泊であればTrueを返す

    '外泊日(時)はその日の何時から何時まで外泊していたのか情報を持っているが、比較する対象日はその日1日のスケジュールを表示する場合が多いので
    '外泊が期間内であるならば（時間は比較せず）Trueを返す

    For Each x外泊 As cデータ_外出外泊 In 外泊データリスト
      ' Only records of the same resident are tested, on dates without times. found外泊 is left
      ' unchanged when False is returned.
      If x外泊.FK_利用者 <> FK_利用者 Then
        Continue For
      End If
      If d日付関係.Is期間の中に完全に含まれる(x外泊.開始日時.Date, x外泊.終了日時.Date, 対象日.Date, 対象日.Date) Then
        found外泊 = x外泊
        Return True
      End If

    Next
    Return False
  End Function


End Class
