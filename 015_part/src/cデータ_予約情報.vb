' Holds one room reservation row plus up to 50 add-on settings packed into its 初期値項目01–50 string
' fields, each storing one entry of the form ID^name^value^unit price^display name. After loading,
' f_Load初期値項目リスト copies those fields into the private 初期値項目リスト (blank index 0, slots 1–50), and
' every read or edit goes through that list. Before saving, f_Save初期値リスト filters and sorts the
' list, writes it back into the fields and clears the one-shot inputs 初期加算を算定フラグ and 送迎区分. Shared
' helpers fill a transfer-candidate combo box and its tooltip, filter by period, detect room
' transfers and order reservations by outing status.
Imports FCLib.fc.d日付関係
Imports System.ComponentModel

Public Class cデータ_予約情報
  Inherits cデータ_基本


  Public ログ更新情報, FK_部屋コード, 名称 As String
  Public 開始日 As Date
  ''' <summary>
  ''' Time text; 開始日時 combines it with 開始日 through Parse開始時刻, and 終了時刻 works the same way with 終了日.
  ''' </summary>
  Public 開始時刻 As String
  Public 終了日 As Date
  Public 終了時刻 As String
  Public FK_利用者, 利用者名 As String
  Public 性別 As String
  Public 保険者番号, 被保険者番号 As String
  Public 担当者コード, 担当者名 As String
  Public 申込みケアマネ氏名, 申込み支援事業所名 As String
  Public 予約有効期限 As Date
  ''' <summary>
  ''' Only tested for being non-empty in f_Load初期値項目リスト, where it triggers rewriting the 送迎加算 entry;
  ''' f_Save初期値リスト clears it.
  ''' </summary>
  Public 送迎区分 As String
  Public 予約確定フラグ As Boolean
  Public ベッドの種類, 利用形態 As String
  Public FK_送迎_入所, FK_送迎_退所 As Int32

  Public ReadOnly Property _pIs利用はショートステイ() As Boolean
    Get
      ' InStr returns 0 when 利用形態 is empty or lacks ショート, so any text containing ショート anywhere
      ' counts as short stay.
      Return 0 < InStr(Me.利用形態, "ショート")
    End Get
  End Property

  ''' <summary>
  ''' 開始日は入所日。送迎_入所のデータが作成されることを示す。
  ''' </summary>
  Public Property _pIs開始日は入所日() As Boolean
  ''' <summary>
  ''' 開始日は転室日。送迎_入所のデータが作成されないことを示す。
  ''' </summary>
  Public Property _pIs開始日は転室日() As Boolean
  ''' <summary>
  ''' 終了日は退所日。送迎_退所のデータが作成されることを示す。
  ''' </summary>
  Public Property _pIs終了日は退所日() As Boolean
  ''' <summary>
  ''' 終了日は転室日。送迎_退所のデータが作成されないことを示す。
  ''' </summary>
  Public Property _pIs終了日は転室日() As Boolean
  ''' <summary>
  ''' These auto-properties have private backing fields that GetFields does not return, so Clone
  ''' copies them by hand; keep Clone in step when adding another.
  ''' </summary>
  Public Property _p転室先_部屋ベッド情報() As String
  Public Property _p転室元_部屋ベッド情報() As String
  Public Property _p転室元_初期加算開始日() As Date
  Public Property _p転室元_リハビリ起算日() As Date
  ''表示上はIs算定可。本項目が『あり』であれば加算欄にリアルタイムで算定する。
  Public 初期加算を算定フラグ As Boolean
  Public 多床室摘要理由 As String
  Public 入所者の状態 As String
  Public 初期加算_開始日 As Date
  Public 短期集中リハビリ_開始日 As Date
  Public 排せつ支援開始月 As Date
  Public 一括作成情報 As String

  ''' <summary>
  ''' Slot storage for the packed entries; the two digits after 初期値項目 are the list index, e.g.
  ''' 初期値項目07 maps to 初期値項目リスト(7), and code finds these fields by the substring 初期値項目 in public
  ''' field names.
  ''' </summary>
  Public 初期値項目01, 初期値項目02, 初期値項目03, 初期値項目04, 初期値項目05 As String
  Public 初期値項目06, 初期値項目07, 初期値項目08, 初期値項目09, 初期値項目10 As String
  Public 初期値項目11, 初期値項目12, 初期値項目13, 初期値項目14, 初期値項目15 As String
  Public 初期値項目16, 初期値項目17, 初期値項目18, 初期値項目19, 初期値項目20 As String
  Public 初期値項目21, 初期値項目22, 初期値項目23, 初期値項目24, 初期値項目25 As String
  Public 初期値項目26, 初期値項目27, 初期値項目28, 初期値項目29, 初期値項目30 As String
  Public 初期値項目31, 初期値項目32, 初期値項目33, 初期値項目34, 初期値項目35 As String
  Public 初期値項目36, 初期値項目37, 初期値項目38, 初期値項目39, 初期値項目40 As String
  Public 初期値項目41, 初期値項目42, 初期値項目43, 初期値項目44, 初期値項目45 As String
  Public 初期値項目46, 初期値項目47, 初期値項目48, 初期値項目49, 初期値項目50 As String
  ''' <summary>
  ''' Built lazily by s_init初期値項目リスト with a blank at index 0; being private, it is never picked up
  ''' as a slot by reflection over public fields.
  ''' </summary>
  Private 初期値項目リスト As List(Of String)
  ''' <summary>
  ''' Starts as an empty array so UBound is -1 until MyPublicFieldList fills it.
  ''' </summary>
  Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
  ''' <summary>
  ''' Returns the one-line aDebug summary.
  ''' </summary>
  Public Function ToString() As String
    Return aDebug
  End Function
  Public Overrides Function GetDataClassType() As Type
    Return Me.GetType
  End Function
  Public ReadOnly Property 開始日時() As DateTime
    Get
      ' Date.Add takes the time span from Parse開始時刻 and adds it to the date part only, so any time
      ' inside 開始日 is discarded.
      Return Me.開始日.Date.Add(FCLib.fc.d日付関係.Parse開始時刻(開始時刻))
    End Get
  End Property
  Public ReadOnly Property 終了日時() As DateTime
    Get
      Return Me.終了日.Date.Add(FCLib.fc.d日付関係.Parse終了時刻(終了時刻))
    End Get
  End Property
  Public Sub New(ByVal adoObj As FCLib.cAdo)
    MyBase.New(adoObj)
    LoadData_直後の処理() ' read from the cursor as by LoadData: the 初期値項目 (加算, 付帯, 居住) into their list
  End Sub
  Public Sub New()
    ' With itemList Nothing neither branch of the main constructor runs, so 初期値項目リスト stays Nothing
    ' until a method calls s_init初期値項目リスト.
    Me.New(Nothing, "T_施設利用管理_部屋予約")
  End Sub
  Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
    MyBase.New(itemList, tblName)
    If itemList IsNot Nothing Then
      ' データリスト初期化（Cloneメソッドの初期化を意図）
      s_init初期値項目リスト()
    End If
    ' An empty item list gets every public field name registered through the base class's
    ' ModifyList.
    If itemList IsNot Nothing AndAlso itemList.Count = 0 Then
      For Each F As System.Reflection.FieldInfo In MyPublicFieldList
        With F
          ModifyList(.Name)
        End With
      Next
    End If
  End Sub
  Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
    Get
      ' The reflection result is cached in the shared array after the first call and includes
      ' inherited public fields.
      If UBound(mPublicFieldList) < 0 Then
        mPublicFieldList = GetType(cデータ_予約情報).GetFields
      End If
      Return (mPublicFieldList)
    End Get
  End Property
  Public Function Clone() As cデータ_予約情報
    ' The copy comes from the parameterless constructor, so it targets T_施設利用管理_部屋予約 regardless of
    ' the source's table.
    Dim itemIDX As Integer, R As New cデータ_予約情報
    itemIDX = 0
    Dim i As String
    ' Reflection copies every public field, including the 50 初期値項目 slots and inherited ones.
    For Each F As System.Reflection.FieldInfo In MyPublicFieldList
      With F
        .SetValue(R, .GetValue(Me))
      End With
    Next
    ' The copy gets its own List instance, so f_Set追加または変更 on the copy leaves the original's list
    ' untouched; a source without a list yields an empty one.
    R.初期値項目リスト = New List(Of String)
    If 初期値項目リスト IsNot Nothing Then
      For Each i In 初期値項目リスト
        R.初期値項目リスト.Add(i)
      Next
    End If
    R._pIs開始日は入所日 = Me._pIs開始日は入所日
    R._pIs開始日は転室日 = Me._pIs開始日は転室日
    R._pIs終了日は退所日 = Me._pIs終了日は退所日
    R._pIs終了日は転室日 = Me._pIs終了日は転室日

    R._p転室先_部屋ベッド情報 = Me._p転室先_部屋ベッド情報
    R._p転室元_部屋ベッド情報 = Me._p転室元_部屋ベッド情報
    R._p転室元_初期加算開始日 = Me._p転室元_初期加算開始日
    R._p転室元_リハビリ起算日 = Me._p転室元_リハビリ起算日
    Return R
  End Function
  Public ReadOnly Property aDebug() As String
    Get
      Return FK_部屋コード & "(" & 名称 & ") " & 利用者名 & " " & 性別 _
          & " 確定：" & 予約確定フラグ _
          & " " & 和暦YMD(開始日) & 開始時刻 & " ～ " & 和暦YMD(終了日) & 終了時刻 & " 予約担当者：" & 担当者名 _
          & " ベッドの種類:" & ベッドの種類 & " 利用形態：" & 利用形態
    End Get
  End Property
  Public ReadOnly Property a更新キー() As String
    Get
      Return 更新キー
    End Get
  End Property
  Public ReadOnly Property en性別() As FCLib.en.部屋情報_性別
    Get
      ' 男 is checked first, so text containing both characters yields 男性; empty or other text
      ' gives 指定なし.
      If 0 < InStr(性別, "男") Then
        Return FCLib.en.部屋情報_性別.男性
      ElseIf 0 < InStr(性別, "女") Then
        Return FCLib.en.部屋情報_性別.女性
      Else
        Return FCLib.en.部屋情報_性別.指定なし
      End If
    End Get
  End Property

  Public ReadOnly Property en送迎区分() As FCLib.en.送迎加算_タイプ
    Get
      ' Decoded from the stored 送迎加算 entry, not from the 送迎区分 field; integer forms 2, 3 and 4 map
      ' to the three kinds, and anything else, including a missing entry, maps to 不明.
      Dim s As String = f_GetString初期値項目(enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, Nothing, Nothing)
      If FCLib.fc.ToInt(s) = 2 Then
        Return FCLib.en.送迎加算_タイプ.送迎なし
      ElseIf FCLib.fc.ToInt(s) = 3 Then
        Return FCLib.en.送迎加算_タイプ.送迎あり_片道
      ElseIf FCLib.fc.ToInt(s) = 4 Then
        Return FCLib.en.送迎加算_タイプ.送迎あり_往復
      Else
        Return FCLib.en.送迎加算_タイプ.不明
      End If
    End Get
  End Property
  Public Overrides Sub LoadData_直後の処理()
    f_Load初期値項目リスト()
  End Sub
  Public Overrides Sub SaveData_直前の処理()
    f_Save初期値リスト()
  End Sub
  Public Overrides Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean
    ' The If yields 0, failing the assertion, when the room code is empty or when a confirmed
    ' reservation has no user key; an unconfirmed reservation may be saved without a user.
    FCLib.fc._Assert(If(FK_部屋コード = "" OrElse (FK_利用者 = "" AndAlso 予約確定フラグ), 0, 1), "FK_部屋コードまたはFK_利用者がNULL")
    Return MyBase.SaveData_Ado(adoObj, isNew)
  End Function
  Public Function f_Load初期値項目リスト() As Boolean
    ' s_init only creates the list when it is Nothing, so entries already present are kept and
    ' loaded values fill the remaining blank slots.
    s_init初期値項目リスト()
    Dim i As Integer
    Dim sync As String
    Dim F As System.Reflection.FieldInfo
    For Each F In MyPublicFieldList
      With F
        ' Only the public slot fields match, since the list field is private.
        If 0 < InStr(.Name, "初期値項目") Then
          sync = .GetValue(Me)
          '.NET移行後、遡及処理として追加（2015/10/20）
          If 0 < InStr(sync, "緊急短期入所ネットワーク加算") Then
            ' Older names are rewritten to 緊急短期入所受入加算 and written back into the field, so the next
            ' save stores the new name.
            sync = Replace(sync, "緊急短期入所ネットワーク加算", c利用者_プロパティ.enum加減算名称.緊急短期入所受入加算.ToString)
            .SetValue(Me, sync)
          End If
          '.NET移行後、遡及処理として追加（2015/10/20）
          If 0 < InStr(sync, "緊急短期入所加算") Then
            sync = Replace(sync, "緊急短期入所加算", c利用者_プロパティ.enum加減算名称.緊急短期入所受入加算.ToString)
            .SetValue(Me, sync)
          End If
          ' Splitting an empty or Nothing slot gives one blank element, so blank fields fail the
          ' 加算 test below.
          Dim ss() As String = Split(sync, cデータ_予約情報._項目セパレート文字)
          If enum項目ID.加算.ToString = ss(0) Then
            ' 加算 entries must name a member of enum加減算名称, as checked by f_find加算名称.
            FCLib.fc._Assert(Me.f_find加算名称(ss(1)) <> "", .Name & " の項目名が不正 - " & ss(1))
          End If
          i = 0
          ' The value goes into the first blank slot from index 1; a blank field writes a blank
          ' there, so that slot stays free for the next field.
          For i = 1 To Me.初期値項目リスト.Count - 1
            If "" = 初期値項目リスト(i) Then
              初期値項目リスト(i) = sync
              Exit For
            End If
          Next i
          ' When the loop finds no slot, i ends equal to Count, so this assertion reports a full
          ' list.
          FCLib.fc._Assert(i < 初期値項目リスト.Count, "初期値項目リスト オーバーフロー - " & 初期値項目リスト.Count - 1 & "番目=" & 初期値項目リスト(初期値項目リスト.Count - 1))
        End If
      End With
    Next
    If 初期加算を算定フラグ Then
      Me.f_Set追加または変更(enum項目ID.加算, c利用者_プロパティ.enum加減算名称.初期加算.ToString, "2.あり")
    End If
    If 送迎区分 <> "" Then
      ' The entry is rewritten from its own decoded value as number.name, the number being one
      ' above en送迎区分; the 送迎区分 field only triggers this.
      Me.f_Set追加または変更(enum項目ID.加算, c利用者_プロパティ.enum加減算名称.送迎加算.ToString, CStr(en送迎区分 + 1) & "." & en送迎区分.ToString)
    End If
    Return True
  End Function
  ''' <summary>
  ''' データの妥当性をチェック。不正な場合は、"" を返す
  ''' </summary>
  ''' <param name="i名称"></param>
  ''' <returns></returns>
  Private Function f_find加算名称(ByVal i名称 As String) As String
    Dim E As c利用者_プロパティ.enum加減算名称
    ' Compares exactly against each member name; any other text returns empty.
    For Each E In System.Enum.GetValues(GetType(c利用者_プロパティ.enum加減算名称))
      If i名称 = E.ToString Then
        Return i名称
      End If
    Next

    ' For Each
    Return ""
  End Function
  Public Function f_Save初期値リスト() As Boolean
    s_init初期値項目リスト()
    Dim a() As String
    Dim newList As New List(Of String)
    ' Index 0 stays blank to match the list layout, and after Sort it remains first because an
    ' empty string sorts before any other.
    newList.Add("")
    Dim Str As String
    ' The three passes keep every 加算 entry but only 付帯 and 居住 entries whose value converts to a
    ' non-zero integer; entries with any other ID are dropped.
    For Each Str In 初期値項目リスト
      a = Split(Str, cデータ_予約情報._項目セパレート文字)
      ' ReDim Preserve pads the parts to eleven, so short entries read Nothing instead of raising
      ' at a(2).
      ReDim Preserve a(10)
      If enum項目ID.加算.ToString = a(0) Then
        newList.Add(Str)
      End If
    Next

    For Each Str In 初期値項目リスト
      a = Split(Str, cデータ_予約情報._項目セパレート文字)
      ReDim Preserve a(10)
      If enum項目ID.付帯.ToString = a(0) Then
        If 0 = FCLib.fc.ToInt(a(2)) Then
        Else
          newList.Add(Str)
        End If
      End If
    Next
    For Each Str In 初期値項目リスト
      a = Split(Str, cデータ_予約情報._項目セパレート文字)
      ReDim Preserve a(10)
      If enum項目ID.居住.ToString = a(0) Then
        If 0 = FCLib.fc.ToInt(a(2)) Then
        Else
          newList.Add(Str)
        End If
      End If
    Next
    ' Sorting orders entries by their whole text, so final slot order follows the ID prefix and
    ' name, not the pass order.
    newList.Sort()
    ' The loop bounds are fixed at entry, so blanks are added until newList matches the list
    ' length, e.g. 4 kept items padded to 51.
    For i As Integer = newList.Count To 初期値項目リスト.Count - 1
      newList.Add("")
    Next

    ' newList から各初期値項目フィールドへ反映処理
    Dim F As System.Reflection.FieldInfo
    For Each F In MyPublicFieldList
      With F
        If 0 < InStr(.Name, "初期値項目") Then
          ' Characters 6–7 of the field name are the slot number: 初期値項目12 gives 12 and receives
          ' newList(12).
          Dim i As Integer = FCLib.fc.ToInt(Mid(.Name, 6, 2))
          .SetValue(Me, newList(i))
        End If
      End With
    Next

    ' フラグのリセット
    初期加算を算定フラグ = False
    ' クリア
    送迎区分 = ""

    Return True
  End Function
  Public Shared ReadOnly Property _項目セパレート文字() As String
    Get
      ' Entries are ID^name^value^unit price^display name; a caret inside any part would shift the
      ' parts that follow.
      Return "^"
    End Get
  End Property
  ''' <summary>
  ''' 項目名が存在している項目があれば、その項目に追加したのち、より大きなインデックスを持つ項目が存在すれば、それを空白にする。
  ''' 項目名が存在している項目がなければ、最初に見つかった空き項目に追加する。
  ''' 空き項目がなければエラー
  ''' </summary>
  ''' <param name="i項目ID">呼び出し元の定数値</param>
  ''' <param name="i項目名またはコード"></param>
  ''' <param name="i値"></param>
  ''' <returns></returns>
  Public Function f_Set追加または変更(ByVal i項目ID As enum項目ID, ByVal i項目名またはコード As String, ByVal i値 As String, Optional ByVal i単価 As String = "", Optional ByVal i名称 As String = "") As Integer
    ' Returns the slot index written, or 0 when no slot is available.
    s_init初期値項目リスト()
    Dim idx, i, j As Integer
    idx = 0
    Dim ss() As String
    ' The scan stops at the first blank slot, which receives the new entry when no earlier slot
    ' matched on both ID and name.
    For i = 1 To 初期値項目リスト.Count - 1
      If "" <> 初期値項目リスト(i) Then
        ss = Split(初期値項目リスト(i), cデータ_予約情報._項目セパレート文字)
        ReDim Preserve ss(10)
        If i項目ID.ToString = ss(0) AndAlso i項目名またはコード = ss(1) Then
          初期値項目リスト(i) = ss(0) & _項目セパレート文字 & ss(1) & _項目セパレート文字 & i値 & _項目セパレート文字 & i単価 & _項目セパレート文字 & i名称
          For j = i + 1 To 初期値項目リスト.Count - 1
            ss = Split(初期値項目リスト(j), cデータ_予約情報._項目セパレート文字)
            ReDim Preserve ss(10)
            If i項目ID.ToString = ss(0) AndAlso i項目名またはコード = ss(1) Then
              初期値項目リスト(j) = ""
            End If
          Next
          Return i
        Else
          ' A non-matching slot whose value reads as 0 or as not selected by f_IsBoolean値 is
          ' remembered as the first reusable slot, used only when no blank slot exists.
          If 0 = FCLib.fc.ToInt(ss(2)) OrElse f_IsBoolean値(ss(2)) = False Then
            If 0 = idx Then
              idx = i
            End If
          End If
        End If
      Else
        If enum項目ID.加算 = i項目ID Then
          FCLib.fc._Assert(f_find加算名称(i項目名またはコード) <> "", "加算名が未定義 - " & i項目名またはコード)
        End If
        初期値項目リスト(i) = i項目ID.ToString & _項目セパレート文字 & i項目名またはコード & _項目セパレート文字 & i値 & _項目セパレート文字 & i単価 & _項目セパレート文字 & i名称
        Return i
      End If

    Next
    ' Overwriting the remembered slot drops an unselected entry to make room.
    If 0 < idx Then
      初期値項目リスト(idx) = i項目ID.ToString & _項目セパレート文字 & i項目名またはコード & _項目セパレート文字 & i値 & _項目セパレート文字 & i単価 & _項目セパレート文字 & i名称
      Return idx
    End If
    ' Every slot holds a selected entry; the assertion reports it and 0 is returned.
    FCLib.fc._Assert(False, "初期値項目リスト50件オーバー")
    Return 0
  End Function
  Public Function f_GetString初期値項目(ByVal i項目ID As enum項目ID, ByVal i項目名またはコード As String, Optional ByRef o単価 As String = Nothing, Optional ByRef o名称 As String = Nothing) As String
    s_init初期値項目リスト()
    ' Outputs are only filled when the caller passes non-Nothing, so passing Nothing means the
    ' value is not wanted.
    If Not o単価 Is Nothing Then
      o単価 = ""
    End If
    If Not o名称 Is Nothing Then
      o名称 = ""
    End If
    Dim i As Integer
    Dim ss() As String
    For i = 1 To 初期値項目リスト.Count - 1
      If "" <> 初期値項目リスト(i) Then
        ss = Split(初期値項目リスト(i), cデータ_予約情報._項目セパレート文字)
        ReDim Preserve ss(10)
        If i項目ID.ToString = ss(0) AndAlso i項目名またはコード = ss(1) Then
          If Not o単価 Is Nothing Then
            o単価 = ss(3)
          End If
          If Not o名称 Is Nothing Then
            o名称 = ss(4)
          End If
          ' E.g. entry 付帯^A^3^500^B returns 3, with o単価 500 and o名称 B; an entry lacking the value
          ' part returns Nothing, and no match returns empty.
          Return ss(2)
        End If
      End If
    Next
    Return ""
  End Function
  Private Function f_IsBoolean値(ByVal i文字列 As String) As Boolean
    ' Selected means containing あり, being exactly 1, or converting to an integer of 2 or more;
    ' 2.あり passes through the あり test, 0 fails all three.
    If 0 < InStr(i文字列, "あり") Then
      Return True
    ElseIf "1" = i文字列 Then
      Return True
    ElseIf 2 <= FCLib.fc.ToInt(i文字列) Then
      Return True
    Else
      Return False
    End If
  End Function
  ''' <summary>
  ''' 選択した項目がある場合
  ''' </summary>
  ''' <param name="i項目ID"></param>
  ''' <param name="i項目名またはコード"></param>
  ''' <param name="o単価"></param>
  ''' <param name="o名称"></param>
  ''' <returns></returns>
  Public Function f_GetBoolean初期値項目(ByVal i項目ID As enum項目ID, ByVal i項目名またはコード As String, Optional ByRef o単価 As String = Nothing, Optional ByRef o名称 As String = Nothing) As Boolean
    Dim s As String = Me.f_GetString初期値項目(i項目ID, i項目名またはコード, o単価, o名称)
    Return f_IsBoolean値(s)
  End Function
  ''' <summary>
  ''' 「項目名^値」の形式
  ''' </summary>
  ''' <returns></returns>
  Public Function f_Make付帯サービスあり_リスト() As List(Of String)
    Dim R As New List(Of String)
    s_init初期値項目リスト()
    Dim i As Integer
    Dim ss() As String
    For i = 1 To 初期値項目リスト.Count - 1
      ss = Split(初期値項目リスト(i), cデータ_予約情報._項目セパレート文字)
      ReDim Preserve ss(10)
      If enum項目ID.付帯.ToString <> ss(0) Then
        Continue For
      End If
      ' Only entries whose value converts to a positive integer are listed, as name^value; slot 0
      ' is skipped by starting at 1.
      If 0 < FCLib.fc.ToInt(ss(2)) Then
        R.Add(ss(1) & _項目セパレート文字 & ss(2))
      End If
    Next
    Return R
  End Function
  ''' <summary>
  ''' 「項目名^値^１日の単価」の形式
  ''' </summary>
  ''' <returns></returns>
  Public Function f_Make居住サービスあり_リスト() As List(Of String)
    Dim R As New List(Of String)
    s_init初期値項目リスト()
    Dim i As Integer
    Dim ss() As String
    For i = 1 To 初期値項目リスト.Count - 1
      ss = Split(初期値項目リスト(i), cデータ_予約情報._項目セパレート文字)
      ReDim Preserve ss(10)
      If enum項目ID.居住.ToString <> ss(0) Then
        Continue For
      End If
      If 0 < FCLib.fc.ToInt(ss(2)) Then
        ' Same filter as the 付帯 list, with the unit price part appended.
        R.Add(ss(1) & _項目セパレート文字 & ss(2) & _項目セパレート文字 & ss(3))
      End If
    Next
    Return R
  End Function
  Private Sub s_init初期値項目リスト()
    ' The list is built once; later calls leave its content alone.
    If 初期値項目リスト IsNot Nothing Then
      Return
    End If
    初期値項目リスト = New List(Of String)
    初期値項目リスト.Add("")
    ' リスト数をカウント
    Dim max As Integer = 1
    Dim F As System.Reflection.FieldInfo
    For Each F In MyPublicFieldList
      With F
        If 0 < InStr(.Name, "初期値項目") Then
          ' The size comes from the highest slot number, e.g. 初期値項目50 gives 50 slots plus the
          ' blank at index 0, 51 in all.
          If max < FCLib.fc.ToInt(Mid(.Name, 6)) Then
            max = FCLib.fc.ToInt(Mid(.Name, 6))
          End If
        End If
      End With
    Next
    For i As Integer = 1 To max
      初期値項目リスト.Add("")
    Next
  End Sub
  Public Shared Sub s_MakeCombo転室利用者候補リスト(ByVal ioCombo As System.Windows.Forms.ComboBox, ByVal i開始日 As Date, ByVal i全部屋予約データ_リスト As List(Of cデータ_予約情報))
    Dim myRiyoUser As cデータ_予約情報
    Dim C As FCLib.cComboData
    With ioCombo.Items
      .Clear()
      ' The placeholder item carries an empty value.
      .Add(New FCLib.cComboData("(転室対象の利用者を選択してください)", ""))
      For Each myRiyoUser In i全部屋予約データ_リスト
        With myRiyoUser
          ' A reservation is offered when its period overlaps the single day i開始日.
          If FCLib.fc.d日付関係.Isお互いの期間が重なっている(.開始日, .終了日, i開始日, i開始日, True) Then
            Dim R As System.Drawing.Color = Drawing.Color.Black
            Dim Rユーザー As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
            ' Reservations without a user key show the name stored on the reservation.
            If "" = .FK_利用者 Then
              Rユーザー.Sei = .利用者名
            End If
            Dim R部屋 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)

            Dim Str As String = ""
            ' The name is padded with spaces and cut to 15 by Mid_半角文字数指定 so the building, floor
            ' and room columns line up.
            Str &= FCLib.fc.s文字関係.Mid_半角文字数指定(Rユーザー.simei & "              ", 15)
            Str &= " " & R部屋.棟名
            Str &= " " & R部屋.フロア情報
            Str &= " " & R部屋.部屋名称
            ' The item value is 更新キー, which s_MakeCombo転室利用者ツールチップ uses to find the reservation
            ' again.
            C = New FCLib.cComboData(Str, .更新キー)
            ioCombo.Items.Add(C)
          End If
        End With
      Next
    End With
  End Sub
  Public Shared Function s_MakeCombo転室利用者ツールチップ(ByVal i予約データ_更新キー As String, ByVal i全部屋予約データ_リスト As List(Of cデータ_予約情報)) As String
    Dim myRiyoUser As cデータ_予約情報
    Dim Str As String = ""
    For Each myRiyoUser In i全部屋予約データ_リスト
      With myRiyoUser
        ' Only the first reservation with a matching 更新キー is described; no match returns an empty
        ' string.
        If .更新キー = i予約データ_更新キー Then
          Dim benriUser As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
          Dim R部屋 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)
          Dim Suffix As String = ""
          ' The ショート or 入所 tag is added only when Is老健版, Is特養版 or Is介護医療院版 is true.
          If FCLib.fc.Is老健版 OrElse FCLib.fc.Is特養版 OrElse FCLib.fc.Is介護医療院版 Then
            If 0 < InStr(.利用形態, "ショート") Then
              Suffix = "【ショート】"
            Else
              Suffix = "【入所】　　"
            End If
          End If
          ' Registered users are described from the cache, others from the name and gender on the
          ' reservation.
          If .FK_利用者 <> "" Then
            Str &= "  " & benriUser.simei
            Str &= " <" & benriUser.seibetu & ">"
          Else
            Str &= "  " & .利用者名
            Str &= " <" & .性別 & ">"
          End If
          If 0 < Suffix.Length Then
            Str &= vbCr & Suffix
          End If
          ' A reservation ending on this fixed value shows only its start.
          If .終了日 = #12/31/2099# Then
            Str &= vbCrLf & " 期間：" & FCLib.fc.d日付関係.和暦YMD(.開始日) & " ～ "
          Else
            Str &= vbCrLf & " 期間：" & FCLib.fc.d日付関係.和暦YMD(.開始日) & " ～ " & FCLib.fc.d日付関係.和暦YMD(.終了日)
          End If
          Exit For
        End If
      End With
    Next
    Return Str
  End Function
  ''' <summary>
  ''' Returns the raw entries of one ID, including those with zero values, in list order.
  ''' </summary>
  Public Function f_Make初期値項目リスト(ByVal i初期値項目ID As enum項目ID) As List(Of String)
    Dim R As New List(Of String)
    s_init初期値項目リスト()
    Dim Str As String
    Dim ss() As String
    For Each Str In 初期値項目リスト
      ss = Split(Str, cデータ_予約情報._項目セパレート文字)
      ReDim Preserve ss(10)
      If ss(0) = i初期値項目ID.ToString Then
        R.Add(Str)
      End If
    Next
    Return R
  End Function
  Public Function f_Makeログ用_初期値項目内容() As String
    Dim Str As String
    Dim R As String = ""
    s_init初期値項目リスト()
    ' Blank slots are skipped and entries are joined with commas, e.g. entries a and b give a,b.
    For Each Str In 初期値項目リスト
      If "" = Str Then
        Continue For
      End If
      If "" <> R Then
        R &= ","
      End If
      R &= Str
    Next
    Return R
  End Function
  ''' <summary>
  ''' 選択肢で「あり」を選んでいるが、開始月に日付入力がない場合に(ユーザーインタフェースに)警告するためのメソッド
  ''' </summary>
  ''' <returns></returns>
  Public Function Is排せつ支援加算_開始月未設定() As Boolean
    If Not Me.f_GetBoolean初期値項目(enum項目ID.加算, c利用者_プロパティ.enum加減算名称.排せつ支援加算.ToString, Nothing, Nothing) Then
      Return False
    End If
    ' An unset Date equals Nothing, so only a selected 排せつ支援加算 with no month entered returns True.
    If 排せつ支援開始月 <> Nothing Then
      Return False
    End If
    Return True
  End Function
  ''' <summary>
  ''' 部屋予約データのうち、期間From～Toと重なるものを返す。
  ''' </summary>
  ''' <param name="sourceList"></param>
  ''' <param name="期間From"></param>
  ''' <param name="期間To"></param>
  ''' <returns></returns>
  Public Shared Function FilterBy期間(sourceList As System.Collections.Generic.IEnumerable(Of cデータ_予約情報), 期間From As DateTime, 期間To As DateTime) As cデータ_予約情報()
    Dim R As New List(Of cデータ_予約情報)
    For Each 部屋予約 As cデータ_予約情報 In sourceList
      ' Bounds are inclusive: a reservation ending on 期間From is still returned.
      If 部屋予約.開始日 <= 期間To AndAlso 期間From <= 部屋予約.終了日 Then
        R.Add(部屋予約)
      End If
    Next
    Return R.ToArray
  End Function
  ''' <summary>
  ''' A transfer source has the same user, a different room and the same short-stay flag as the
  ''' candidate.
  ''' </summary>
  Public Function Is転室元Of(転室先候補 As cデータ_予約情報) As Boolean
    If Me.FK_利用者 <> 転室先候補.FK_利用者 Then
      Return False
    End If
    If Me.FK_部屋コード = 転室先候補.FK_部屋コード Then
      ' 部屋、空床に関して、転室を扱わない。
      Return False
    End If
    Dim myShortFlg As Boolean = InStr(Me.利用形態, "ショート") > 0
    Dim otherShortFlg As Boolean = InStr(転室先候補.利用形態, "ショート") > 0
    If myShortFlg <> otherShortFlg Then
      ' ショートステイ／入所の区別
      Return False
    End If
    ' The candidate must start on this reservation's end day or the next, e.g. ending on the 10th
    ' matches a start on the 10th or 11th but not the 12th.
    If Me.終了日 <> 転室先候補.開始日 AndAlso Me.終了日.AddDays(1) <> 転室先候補.開始日 Then
      Return False
    End If
    Return True
  End Function
  Public Shared Function Compare(x As cデータ_予約情報, y As cデータ_予約情報, 外泊データリスト As List(Of cデータ_外出外泊), ByVal 対象日 As DateTime?, 実利用First As Boolean) As Int32
    Dim x基準 As DateTime
    Dim y基準 As DateTime
    Dim tmp As Int32 = 0
    ' Without 対象日, differing 開始日 decide the order unless one reservation is continuing empty-bed
    ' use of the other.
    If 対象日.HasValue = False Then
      tmp = DateTime.Compare(x.開始日, y.開始日)
      If tmp <> 0 Then
        ' 空床利用（開始日、終了日の一方が外泊期間で完全に一致する場合 and real_除く時）
        If x.Is継続空床利用Of(y, 外泊データリスト) Then
          ' When x overlaps the outing of y's user, x comes first if 実利用First and last otherwise;
          ' the next check is the mirror case.
          Return If(実利用First, -1, 1)
        End If
        If y.Is継続空床利用Of(x, 外泊データリスト) Then
          Return If(実利用First, 1, -1)
        End If
        Return tmp
      End If
    End If
    ' With 対象日 both reservations are tested on that day; otherwise each on its own 開始日, which are
    ' equal at this point.
    x基準 = If(対象日.HasValue, 対象日.Value, x.開始日)
    y基準 = If(対象日.HasValue, 対象日.Value, y.開始日)
    ' 外泊中優先
    If cデータ_外出外泊.IsIn外泊Partially(x.FK_利用者, x基準, 外泊データリスト, Nothing) Then
      If cデータ_外出外泊.IsIn外泊Partially(y.FK_利用者, y基準, 外泊データリスト, Nothing) = False Then
        Return If(実利用First, 1, -1)
      End If
    Else
      If cデータ_外出外泊.IsIn外泊Partially(y.FK_利用者, y基準, 外泊データリスト, Nothing) Then
        Return If(実利用First, -1, 1)
      End If
    End If
    ' それ以外は開始時刻優先
    Return DateTime.Compare(x.開始日時, y.開始日時)
  End Function
  Private Function Is継続空床利用Of(外泊中予約候補 As cデータ_予約情報, 外泊データリスト As List(Of cデータ_外出外泊)) As Boolean
    Dim toka As cデータ_外出外泊 = Nothing
    ' The outing found for the candidate's user on its start day comes back through toka and must
    ' overlap this reservation's full start-to-end time.
    If cデータ_外出外泊.IsIn外泊Partially(外泊中予約候補.FK_利用者, 外泊中予約候補.開始日, 外泊データリスト, toka) Then
      If FCLib.fc.d日付関係.Isお互いの期間が重なっている(toka.開始日時, toka.終了日時, Me.開始日時, Me.終了日時, True) Then
        Return True
      End If
    End If
    Return False
  End Function
  ''' <summary>
  ''' Member names are stored as the first part of each entry, so renaming a member orphans stored
  ''' entries; f_Save初期値リスト keeps only 加算, 付帯 and 居住.
  ''' </summary>
  Public Enum enum項目ID As Integer
    不明 = 0
    加算 = 1
    付帯 = 2
    居住 = 3
    _08_療養食加算回数初期 = 8
  End Enum
End Class
