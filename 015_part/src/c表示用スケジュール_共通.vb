' Represents one schedule entry on a schedule view together with its on-screen rectangle, and also
' serves as the owner of the list of entries drawn on that view. The shared Create functions build
' entries from weekly data rows and plan rows, and LoadData filters them into 表示用スケジュールリスト. The
' mouse handlers use shared state common to all instances: 選択中スケジュールリスト, 複写元スケジュールリスト, IsInDrag
' and mDragPoint. A MouseMove with no button pressed picks the cursor and the resize mode,
' MouseDown selects an entry and records the drag point, MouseMove with the left button moves or
' resizes the selected entries, and MouseUp ends the drag.
Imports FCLib

Public Class c表示用スケジュール_共通
    ''' <summary>
    ''' Identity of the entry. MouseDown compares it to tell whether an entry is already selected,
    ''' and Clone and Create仮作成_表示用スケジュール give each new entry a fresh GUID.
    ''' </summary>
    Public 更新キー As String
    ''' <summary>
    ''' Set only by Clone, to the source entry's 更新キー, so a copy stays linked to the entry it came
    ''' from.
    ''' </summary>
    Public 複写元_更新キー As String
    Public カレンダー用_Org_更新キー As String        '※  施設系ＣＡＬ出力からの編集時に使用

    '複写元のスケジュールKeyを記録しておき一致するものがあれば上書き更新を行う。
    '基本的にはトランザクション上がってきている場合は、複写元データは全て抹消する仕組みだが、
    '以下の２つについては選択福祉用具の入れ替え、異なるサービス種類でのコピーが存在する為、
    '複写種がこの２つの場合は、そこに記録されている複写元_更新キーと対象のデータから作成された
    '複写先更新キーが一致するもの同士に関しては上書き更新をする。

    '処理自体は発生させない  20130923

    Public FK_利用者 As String
    ''' <summary>
    ''' When 対象_曜日 is set, only the time of day matters here; Create仮作成_表示用スケジュール moves it onto the
    ''' fixed day in its literal.
    ''' </summary>
    Public サービス開始日時 As Date
    Public サービス終了日時 As Date

    ''' <summary>
    ''' Copied from the data row's 対象_サービスコード by Create週間スケジュールリスト and by Clone.
    ''' </summary>
    Public サービスコード As String

    '曜日　列挙型（英語統一） サミット参照
    Public 対象_曜日 As String
    ''' <summary>
    ''' Parsed with fc.ToInt by Is保険外, Is福祉用具 and Is期間あり_スケジュール; its first two characters are also
    ''' read through strサービス種類.
    ''' </summary>
    Public 対象_サービス種類 As String
    Public 対象_FK_サービス事業者 As String
    '↑利用実績用はカナ

    Public サービス計画書表示用_サービス事業所名 As String               'マスタ（事業所_事業者名日本語）
    ''' <summary>
    ''' Copied by Clone; no other shown code sets or reads it.
    ''' </summary>
    Public 福祉用具_貸与品の種類 As String               '　単位数が２の時の貸与品の種類：選択２...固定
    Public サービス種類別_サービス事業所名 As String               'マスタ（事業所_事業者名日本語）０：＊

    '―従業員情報から参照――――
    Public サービス事業所_Tel As String
    ''' <summary>
    ''' For type 99, Create週間スケジュールリスト may replace this with the 保険外 charge name, and
    ''' Create計画書_週間スケジュールリスト takes it from the type text. The tooltip shows it after the time.
    ''' </summary>
    Public サービスコード名称 As String
    Public ヘルパー1氏名 As String
    Public ヘルパー2氏名 As String

    ''' <summary>
    ''' Backing fields for the properties below. Clone copies the 通院乗降, 期間あり and 他社 flags, but not
    ''' 削除済み, 変更中 or the 更新直前 values.
    ''' </summary>
    Private mIs通院乗降 As Boolean
    Private mIs小規模多機能_期間あり_スケジュール As Boolean
    Private mIs夜間訪問_期間あり_スケジュール As Boolean
    Private mIs保険外_期間あり_スケジュール As Boolean
    Private mIs削除済みスケジュール As Boolean
    Private mIs変更中スケジュール As Boolean                            '複写などで新規に作成されたスケジュール
    Private mIs他社スケジュール As Boolean
    Private m更新直前_開始時間 As Date
    Private m更新直前_終了時間 As Date
    Private m更新直前_曜日 As String
    Private m更新直前_HA_サービスコード As String

    ''' <summary>
    ''' Pixel rectangle in the picture box. Hit tests treat it as inclusive from left to
    ''' left+width-1 and from top to top+height-1, and the mouse handlers change these values
    ''' directly while dragging.
    ''' </summary>
    Public left As Integer
    Public top As Integer
    Public width As Integer
    Public height As Integer

    '表示用スケジュールリスト  ※全体スケジュールリストと比較してここに存在しないデータを追加すると、表示される
    '全体スケジュールがリストされ選択されたスケジュールと同じサービス種類ものや通院乗降ものに関して、
    Public 表示用スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing
    ''' <summary>
    ''' Set by LoadData_計画書, which never leaves it Nothing.
    ''' </summary>
    Public 表示用サービス計画書リスト As List(Of c表示用スケジュール_共通) = Nothing

    ''' <summary>
    ''' Set by LoadData_ペアとなるプランまたは実績, which turns a Nothing input into an empty list.
    ''' </summary>
    Public 表示のみ_表示用スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing

    Public Property Is通院乗降 As Boolean
        Get
            Return mIs通院乗降
        End Get
        Set(value As Boolean)
            mIs通院乗降 = value
        End Set
    End Property

    Public Property Is小規模多機能_期間あり_スケジュール As Boolean
        Get
            Return mIs小規模多機能_期間あり_スケジュール
        End Get
        Set(value As Boolean)
            mIs小規模多機能_期間あり_スケジュール = value
        End Set
    End Property

    Public Property Is夜間訪問_期間あり_スケジュール As Boolean
        Get
            Return mIs夜間訪問_期間あり_スケジュール
        End Get
        Set(value As Boolean)
            mIs夜間訪問_期間あり_スケジュール = value
        End Set
    End Property

    Public ReadOnly Property Is保険外 As Boolean
        Get
            ' True only when the whole type string parses to 99.
            Return (99 = fc.ToInt(対象_サービス種類, False))
        End Get
    End Property

    Public Property Is保険外_期間あり_スケジュール As Boolean
        Get
            Return mIs保険外_期間あり_スケジュール
        End Get
        Set(value As Boolean)
            mIs保険外_期間あり_スケジュール = value
        End Set
    End Property
    Public Property Is削除済みスケジュール As Boolean
        Get
            Return mIs削除済みスケジュール
        End Get
        Set(value As Boolean)
            mIs削除済みスケジュール = value
        End Set
    End Property

    Public Property Is変更中スケジュール As Boolean
        Get
            Return mIs変更中スケジュール
        End Get
        Set(value As Boolean)
            mIs変更中スケジュール = value
        End Set
    End Property

    Public Property Is他社スケジュール As Boolean
        Get
            Return mIs他社スケジュール
        End Get
        Set(value As Boolean)
            mIs他社スケジュール = value
        End Set
    End Property

    Public Property 更新直前_開始時間 As Date
        Get
            Return m更新直前_開始時間
        End Get
        Set(value As Date)
            m更新直前_開始時間 = value
        End Set
    End Property

    Public Property 更新直前_終了時間 As Date
        Get
            Return m更新直前_終了時間
        End Get
        Set(value As Date)
            m更新直前_終了時間 = value
        End Set
    End Property

    Public Property 更新直前_曜日 As String
        Get
            Return m更新直前_曜日
        End Get
        Set(value As String)
            m更新直前_曜日 = value
        End Set
    End Property

    Public Property 更新直前_HA_サービスコード As String
        Get
            Return m更新直前_HA_サービスコード
        End Get
        Set(value As String)
            m更新直前_HA_サービスコード = value
        End Set
    End Property

    Public ReadOnly Property Is福祉用具 As Boolean
        Get
            ' True when the type code parses to 17 or 67. Or is not short-circuiting, so both
            ' parses always run.
            Return (17 = fc.ToInt(対象_サービス種類, False)) Or (67 = fc.ToInt(対象_サービス種類, False))
        End Get
    End Property

    Public ReadOnly Property strサービス種類 As String
        Get
            ' Mid is 1-based, so this takes the first two characters, for example "2A" from a code
            ' that starts with "2A".
            Return Mid(対象_サービス種類, 1, 2)
        End Get
    End Property

    Public ReadOnly Property Is期間あり_スケジュール As Boolean
        Get

            ' Every matching branch is empty and falls through to Return True. Only the final Else
            ' returns False. Codes 38 and 39 count as period entries whatever their flags are.
            Select Case fc.ToInt(対象_サービス種類, False)
                Case 38, 39
                Case Else
                    If Is小規模多機能_期間あり_スケジュール Then
                    ElseIf Is夜間訪問_期間あり_スケジュール Then
                    ElseIf Is保険外_期間あり_スケジュール Then
                    ElseIf (21 <= fc.ToInt(対象_サービス種類, False)) And (fc.ToInt(対象_サービス種類, False) <= 26) Then
                    ElseIf Is福祉用具 Then
                    ElseIf ("2A" = strサービス種類) Then
                    ElseIf ("2B" = strサービス種類) Then
                    Else
                        Return False
                    End If
            End Select

            Return True
        End Get
    End Property

    ''' <summary>
    ''' One-line summary of provider, start to end, two-character type and key. Period entries show
    ''' dates only, others show date and time, and an unset date leaves its side blank.
    ''' </summary>
    Public ReadOnly Property aDebug情報 As String
        Get
            Dim buf As String = ""
            Dim str開始 As String = ""
            Dim str終了 As String = ""
            ' Checks each end separately, so an entry with only a start date still shows that
            ' date.
            If mAdo.isNullDate(サービス開始日時) = False Then
                If Is期間あり_スケジュール Then
                    str開始 = fc.d日付関係.和暦YMD(サービス開始日時, False)
                Else
                    str開始 = fc.d日付関係.和暦YMD(サービス開始日時, False) + " " + fc.d日付関係.時間HM(サービス開始日時, False)
                End If
            End If
            If mAdo.isNullDate(サービス終了日時) = False Then
                If Is期間あり_スケジュール Then
                    str終了 = fc.d日付関係.和暦YMD(サービス終了日時, False)
                Else
                    str終了 = fc.d日付関係.和暦YMD(サービス終了日時, False) + " " + fc.d日付関係.時間HM(サービス終了日時, False)
                End If
            End If
            buf = "事:" + 対象_FK_サービス事業者 + " " + str開始 + "～" + str終了 + " " + (Mid(対象_サービス種類, 1, 2)) + " 更新キー:" + Me.更新キー
            Return (buf)
        End Get
    End Property

    ''' <summary>
    ''' Builds a new list and replaces 表示用スケジュールリスト with it. The input list itself is not reordered.
    ''' Outside service-provision mode every entry is kept.
    ''' </summary>
    Public Sub LoadData(ByRef iスケジュールリスト As List(Of c表示用スケジュール_共通))
        Dim sc As c表示用スケジュール_共通
        Dim ホームスケジュールリスト As New List(Of c表示用スケジュール_共通)

        For Each sc In iスケジュールリスト
            '表示するためには後の条件のみ。外部での取得をする
            'サービス提供モードのみ？
            If fc.Isサービス提供モード Then
                ' With the debug setting on, entries from other providers are kept but flagged.
                ' MouseMove then gives them no resize cursor and does not drag when the pointer is
                ' over them.
                If PropIni.IsDebug提供モード_他社スケジュール表示 Then
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(sc.strサービス種類, sc.対象_FK_サービス事業者) = False Then
                        sc.Is他社スケジュール = True
                    End If
                Else
                    ' Without the debug setting, non-施設系 views drop every entry whose provider
                    ' fails the Is自社_サービス提供事業所 check. 施設系 views keep every entry.
                    If fc.Is施設系 = False Then
                        '要件：現在表示するのは「訪問系の自社サービス」のみ
                        If mCashManager.Get自社情報.Is自社_サービス提供事業所(sc.strサービス種類, sc.対象_FK_サービス事業者) = False Then
                            Continue For
                        End If
                    End If
                End If
            End If
            ホームスケジュールリスト.Add(sc)
        Next
        表示用スケジュールリスト = ホームスケジュールリスト
    End Sub

    '訪問系はペアが存在しない、　スケジュールは新規作成のみ＝福祉用具貸与品の選択時のみ
    'スケジュールはユニーク、プランのペアは複数と重複可

    Public Sub LoadData_ペアとなるプランまたは実績(ByRef iスケジュールリスト As List(Of c表示用スケジュール_共通))
        ' A Nothing input becomes an empty list so later loops need no null check. Otherwise the
        ' caller's list instance is stored as it is.
        If iスケジュールリスト Is Nothing Then
            表示のみ_表示用スケジュールリスト = New List(Of c表示用スケジュール_共通)
        Else
            表示のみ_表示用スケジュールリスト = iスケジュールリスト
        End If
    End Sub

    ''' <summary>
    ''' Same Nothing handling as above, for the plan list.
    ''' </summary>
    Public Sub LoadData_計画書(ByRef iスケジュールリスト As List(Of c表示用スケジュール_共通))
        If iスケジュールリスト Is Nothing Then
            表示用サービス計画書リスト = New List(Of c表示用スケジュール_共通)
        Else
            表示用サービス計画書リスト = iスケジュールリスト
        End If
    End Sub

    ''' <summary>
    ''' Makes this entry a copy of fromスケジュール, apart from identity and selection.
    ''' </summary>
    Public Sub Clone(ByRef fromスケジュール As c表示用スケジュール_共通)
        Dim frm As c表示用スケジュール_共通 = fromスケジュール

        ' A new key keeps the copy from matching the source in MouseDown's selection lookup, and
        ' 複写元_更新キー keeps the link back to the source.
        Me.更新キー = System.Guid.NewGuid.ToString
        Me.複写元_更新キー = frm.更新キー

        Me.FK_利用者 = frm.FK_利用者
        Me.対象_サービス種類 = frm.対象_サービス種類
        Me.対象_曜日 = frm.対象_曜日
        Me.サービス開始日時 = frm.サービス開始日時
        Me.サービス終了日時 = frm.サービス終了日時
        Me.サービスコード = frm.サービスコード
        Me.対象_FK_サービス事業者 = frm.対象_FK_サービス事業者

        Me.サービス計画書表示用_サービス事業所名 = frm.サービス計画書表示用_サービス事業所名
        Me.福祉用具_貸与品の種類 = frm.福祉用具_貸与品の種類
        Me.サービス種類別_サービス事業所名 = frm.サービス種類別_サービス事業所名
        Me.サービス事業所_Tel = frm.サービス事業所_Tel
        Me.サービスコード名称 = frm.サービスコード名称

        Me.Is通院乗降 = frm.Is通院乗降
        Me.Is小規模多機能_期間あり_スケジュール = frm.Is小規模多機能_期間あり_スケジュール
        Me.Is夜間訪問_期間あり_スケジュール = frm.Is夜間訪問_期間あり_スケジュール
        Me.Is保険外_期間あり_スケジュール = frm.Is保険外_期間あり_スケジュール

        Me.Is他社スケジュール = frm.Is他社スケジュール

        Me.ヘルパー1氏名 = frm.ヘルパー1氏名
        Me.ヘルパー2氏名 = frm.ヘルパー2氏名

        ' Starts the copy unselected even if the source is selected.
        Me.Isボタン_状態 = Nothing

        Me.left = frm.left
        Me.top = frm.top
        Me.width = frm.width
        Me.height = frm.height

        ' Shares the source's list reference rather than copying it.
        Me.表示用スケジュールリスト = frm.表示用スケジュールリスト

        frm = Nothing
    End Sub

    ''' <summary>
    ''' Builds a new, still-unsaved entry. The asserts require a type, a user and both dates to be
    ''' set. The result is flagged Is変更中スケジュール and gets a new GUID key.
    ''' </summary>
    Public Shared Function Create仮作成_表示用スケジュール(i対象_サービス種類 As String, iFK_利用者 As String, i対象_曜日 As String, _
                                                ByVal iサービス開始日時 As Date, _
                                                ByVal iサービス終了日時 As Date, _
                                                ByVal i対象_FK_サービス事業者 As String) As c表示用スケジュール_共通
        '必須パラメータ
        fc._Assert((i対象_サービス種類 <> ""), "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【サービス種類】が未設定")
        fc._Assert((iFK_利用者 <> ""), "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【FK_利用者】が未設定")
        fc._Assert(mAdo.isNullDate(iサービス開始日時) = False, "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【サービス開始日時】が未設定")
        fc._Assert(mAdo.isNullDate(iサービス終了日時) = False, "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【サービス終了日時】が未設定")

        Dim his表示用_スケジュール As New c表示用スケジュール_共通
        With his表示用_スケジュール
            .更新キー = System.Guid.NewGuid.ToString
            .対象_サービス種類 = i対象_サービス種類
            .対象_曜日 = i対象_曜日
            ' For weekday entries only the HH:mm part is kept: a start of 10:30 on any date
            ' becomes 10:30 on the fixed day in the literal, so all weekday entries share one
            ' date.
            If i対象_曜日 <> "" Then
                .サービス開始日時 = DateJp.CDate("2099-01-01 " + fc.d日付関係.時間HM(iサービス開始日時, False))
                .サービス終了日時 = DateJp.CDate("2099-01-01 " + fc.d日付関係.時間HM(iサービス終了日時, False))
            Else
                .サービス開始日時 = iサービス開始日時
                .サービス終了日時 = iサービス終了日時
            End If

            .対象_FK_サービス事業者 = i対象_FK_サービス事業者
            .Is変更中スケジュール = True
        End With
        Return (his表示用_スケジュール)
    End Function

    ''' <summary>
    ''' Maps each weekly data row to a display entry. Helper names are looked up by helper id
    ''' through mCashManager, and the plan provider name is left blank.
    ''' </summary>
    Public Shared Function Create週間スケジュールリスト(ByRef fromList As List(Of c週間DB_データ)) As List(Of c表示用スケジュール_共通)
        Dim スケジュールリスト As New List(Of c表示用スケジュール_共通)
        Dim sc As c週間DB_データ
        Dim CV表示用スケジュール As c表示用スケジュール_共通
        Dim data As cデータ_登録_保険外サービス

        For Each sc In fromList
            With sc
                CV表示用スケジュール = New c表示用スケジュール_共通
                CV表示用スケジュール.更新キー = .更新キー
                CV表示用スケジュール.FK_利用者 = .FK_利用者
                CV表示用スケジュール.対象_サービス種類 = .対象_サービス種類
                CV表示用スケジュール.対象_曜日 = .対象_曜日
                CV表示用スケジュール.サービス開始日時 = .サービス開始日時
                CV表示用スケジュール.サービス終了日時 = .サービス終了日時
                CV表示用スケジュール.Is通院乗降 = .Is通院乗降
                ' 通院乗降 entries get a fixed 30-minute length whatever the stored end is: a 9:00
                ' start ends at 9:30. Because of this, MouseMove also blocks resizing them.
                If (CV表示用スケジュール.Is通院乗降) Then
                    CV表示用スケジュール.サービス終了日時 = DateAdd(DateInterval.Minute, 30, .サービス開始日時)
                End If
                CV表示用スケジュール.サービス種類別_サービス事業所名 = .サービス事業所名
                CV表示用スケジュール.サービス事業所_Tel = .サービス事業所Tel

                CV表示用スケジュール.ヘルパー1氏名 = mCashManager.Get職員情報(.HA_ヘルパー１ｉｄ).氏名
                CV表示用スケジュール.ヘルパー2氏名 = mCashManager.Get職員情報(.HA_ヘルパー２ｉｄ).氏名
                CV表示用スケジュール.サービスコード = .対象_サービスコード

                CV表示用スケジュール.サービスコード名称 = .サービスコード名称
                ' For type 99 the name is replaced by the 保険外 record's 課金名称, but only when that
                ' record's 課金コード is not empty; otherwise the row's own name stays.
                If (99 = fc.ToInt(.対象_サービス種類, False)) Then
                    data = mCashManager.Get保険外サービス情報(.対象_99_保険外コード)
                    If "" <> data.課金コード Then
                        CV表示用スケジュール.サービスコード名称 = data.課金名称
                    End If
                End If


                CV表示用スケジュール.対象_FK_サービス事業者 = .対象_FK_サービス事業者

                'No Use
                CV表示用スケジュール.Isボタン_状態 = Nothing

                ' Set to empty because the tooltip shows this field only for plan screens, and
                ' weekly data rows carry the per-type provider name instead.
                CV表示用スケジュール.サービス計画書表示用_サービス事業所名 = ""

                スケジュールリスト.Add(CV表示用スケジュール)
            End With
        Next

        Return (スケジュールリスト)
    End Function

    ''' <summary>
    ''' Maps plan rows. No user, helper or telephone data is filled in, so in the tooltip's non-plan
    ''' branch those lines stay empty.
    ''' </summary>
    Public Shared Function Create計画書_週間スケジュールリスト(ByRef fromList As List(Of c週間DB_計画書)) As List(Of c表示用スケジュール_共通)
        Dim スケジュールリスト As New List(Of c表示用スケジュール_共通)
        Dim sc As c週間DB_計画書
        Dim CV表示用スケジュール As c表示用スケジュール_共通

        For Each sc In fromList
            With sc
                CV表示用スケジュール = New c表示用スケジュール_共通
                CV表示用スケジュール.更新キー = .更新キー
                CV表示用スケジュール.対象_サービス種類 = .対象_サービス種類
                ' For type 99 the name is the type text from its fourth character on. For example,
                ' a type text of "99-abc" gives "abc".
                If 99 = fc.ToInt(.対象_サービス種類, False) Then
                    CV表示用スケジュール.サービスコード名称 = Mid(.対象_サービス種類, 4)
                End If
                CV表示用スケジュール.対象_曜日 = .対象_曜日
                CV表示用スケジュール.サービス開始日時 = .サービス開始日時
                cv表示用スケジュール.サービス終了日時 = .サービス終了日時
                CV表示用スケジュール.Is通院乗降 = .Is通院乗降
                ' Same fixed 30-minute length as in Create週間スケジュールリスト.
                If (CV表示用スケジュール.Is通院乗降) Then
                    cv表示用スケジュール.サービス終了日時 = DateAdd(DateInterval.Minute, 30, .サービス開始日時)
                End If

                'No Use
                CV表示用スケジュール.Isボタン_状態 = Nothing

                ' The plan provider name is the field the tooltip shows when Run.Isサービス計画書_全般 is
                ' set.
                CV表示用スケジュール.サービス計画書表示用_サービス事業所名 = .対象_サービス事業所名

                スケジュールリスト.Add(CV表示用スケジュール)
            End With
        Next

        Return (スケジュールリスト)
    End Function
    Public Shared Function Create月間スケジュールリスト(ByRef fromList As List(Of c月間DB_データ)) As List(Of c表示用スケジュール_共通)
        Dim スケジュールリスト As New List(Of c表示用スケジュール_共通)
        Return (スケジュールリスト)
    End Function
    Public Overridable Sub Showスケジュール(ByVal g As System.Drawing.Graphics)


    End Sub

    ''' <summary>
    ''' Shared by every instance. MouseUp appends its entries to the displayed list when Ctrl is
    ''' held, then always clears it, and a click on an empty area also clears it.
    ''' </summary>
    Public Shared 複写元スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing

    ''' <summary>
    ''' Shared selection. Nothing means no selection, and while it is Nothing MouseMove does no
    ''' drag. Entries are added by reference and matched by 更新キー.
    ''' </summary>
    Public Shared 選択中スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing
    Public Isボタン_状態 As en.ボタン_状態
    ''' <summary>
    ''' Shared drag mode. Nothing or 0 means idle. A MouseMove without buttons sets the two resize
    ''' states while hovering over an edge, and MouseDown sets the move state only when the mode is
    ''' still idle.
    ''' </summary>
    Public Shared IsInDrag As en.Mouseドラッグ状態
    ''' <summary>
    ''' Last pointer position. Each drag step measures its offset from here and then stores the
    ''' current point.
    ''' </summary>
    Public Shared mDragPoint As Point

    ''' <summary>
    ''' Replaces the selection with a new empty list and clears the button state on every displayed
    ''' entry, so 表示用スケジュールリスト must already be loaded.
    ''' </summary>
    Public Sub Reset選択中解除_表示スケジュール()
        選択中スケジュールリスト = New List(Of c表示用スケジュール_共通)
        For Each ho In 表示用スケジュールリスト
            ho.Isボタン_状態 = Nothing
        Next
    End Sub

    Public Overridable Function MouseDown(isKikan As Boolean, pic表示画面 As PictureBox, button As System.Windows.Forms.MouseButtons, x As Integer, y As Integer) As c表示用スケジュール_共通
        Dim ho As c表示用スケジュール_共通

        ho = findスケジュールInポイント(isKikan, x, y)
        If (ho IsNot Nothing) Then
            If button = System.Windows.Forms.MouseButtons.Left Then
                Dim IsCtl押下 As Boolean = My.Computer.Keyboard.CtrlKeyDown
                ' The selection is kept only when Ctrl is held, a selection already exists and no
                ' resize is about to start. So a resize always acts on the clicked entry alone,
                ' and a Ctrl-click adds to the selection.
                If (選択中スケジュールリスト Is Nothing) OrElse (IsCtl押下 = False) OrElse (IsInDrag = en.Mouseドラッグ状態.スケジュール高さ変更中_開始下段) OrElse (IsInDrag = en.Mouseドラッグ状態.スケジュール高さ変更中_開始上段) Then
                    Reset選択中解除_表示スケジュール()
                End If

                Dim hoIsExist As Boolean = False
                For Each h In 選択中スケジュールリスト
                    If h.更新キー = ho.更新キー Then
                        hoIsExist = True
                        Exit For
                    End If
                Next
                ' A Ctrl-click on an entry that is already down deselects it. Any other click
                ' selects it, and a click without Ctrl has already cleared the other entries.
                If (ho.Isボタン_状態 = en.ボタン_状態.Down) And IsCtl押下 Then
                    ho.Isボタン_状態 = Nothing
                    If hoIsExist Then
                        選択中スケジュールリスト.Remove(ho)
                    End If
                Else
                    If hoIsExist = False Then
                        選択中スケジュールリスト.Add(ho)
                    End If
                    ho.Isボタン_状態 = en.ボタン_状態.Down
                    ' Keeps a resize mode chosen while hovering, so a press on an edge resizes
                    ' instead of moving.
                    If IsInDrag = 0 Then
                        IsInDrag = en.Mouseドラッグ状態.スケジュール移動中_保持していたマウスイベントをそのまま定着
                    End If
                    mDragPoint.X = x
                    mDragPoint.Y = y
                End If

                pic表示画面.Refresh()
            ElseIf button = System.Windows.Forms.MouseButtons.Right Then
                Debug.Print("週間ビュー：右ボタンクリック！！")
            End If
        Else
            '空の部分をクリックして処理を抜ける
            選択中スケジュールリスト = Nothing
            c表示用スケジュール_共通.複写元スケジュールリスト = Nothing

            For Each h In 表示用スケジュールリスト
                h.Isボタン_状態 = Nothing
            Next
            pic表示画面.Refresh()
        End If

        Return (ho)

    End Function

    ''' <summary>
    ''' Ends a drag. When Ctrl is held at release, the entries in 複写元スケジュールリスト are appended to the
    ''' displayed list before that list is cleared. IsInDrag ends up Nothing whenever the displayed
    ''' list has at least one entry.
    ''' </summary>
    Public Overridable Sub MouseUp(pic表示画面 As PictureBox, button As System.Windows.Forms.MouseButtons, x As Integer, y As Integer)

        Dim IsCtl押下 As Boolean = My.Computer.Keyboard.CtrlKeyDown

        If IsCtl押下 Then
            If 複写元スケジュールリスト IsNot Nothing Then
                For Each h In 複写元スケジュールリスト
                    表示用スケジュールリスト.Add(h)
                Next
            End If
        End If

        複写元スケジュールリスト = Nothing
        For Each h In 表示用スケジュールリスト
            With h
                If IsInDrag <> Nothing Then
                    IsInDrag = Nothing
                End If
            End With
        Next

        pic表示画面.Refresh()
    End Sub

    ''' <summary>
    ''' Works in two phases. With no button pressed, it sets the cursor and IsInDrag from the
    ''' hovered entry. With the left button and a selection, it moves or resizes the selected
    ''' entries. It returns the hovered entry, or the last entry resized.
    ''' </summary>
    Public Overridable Function MouseMove(isKikan As Boolean, pic表示画面 As PictureBox, button As MouseButtons, x As Integer, y As Integer, Optional isNoAction_Top As Boolean = False, Optional isNoAction_Bottom As Boolean = False) As c表示用スケジュール_共通
        Dim ho As c表示用スケジュール_共通 = findスケジュールInポイント(isKikan, x, y)

        If (ho IsNot Nothing) Then
            ' 通院乗降 entries have a fixed length, so both edges are turned off and the optional
            ' arguments are overridden.
            If ho.Is通院乗降 Then
                isNoAction_Top = True
                isNoAction_Bottom = True
            End If

            If (ho.Is他社スケジュール = False) Then
                If (button = MouseButtons.None) Then
                    ' Edges are matched within ±1 pixel. For top 100 and height 40, the top edge
                    ' is rows 99–101 and the bottom edge is rows 138–140; the top is tested first.
                    If isNoAction_Top = False And ho.top - 1 <= y And y <= ho.top + 1 And ho.left <= x And x <= (ho.left + ho.width) Then
                        IsInDrag = en.Mouseドラッグ状態.スケジュール高さ変更中_開始上段
                        pic表示画面.Cursor = Cursors.HSplit
                    ElseIf (isNoAction_Bottom = False And ho.top + ho.height - 1 - 1 <= y And y <= ho.top + ho.height - 1 + 1 And ho.left <= x And x <= (ho.left + ho.width)) Then
                        IsInDrag = en.Mouseドラッグ状態.スケジュール高さ変更中_開始下段
                        pic表示画面.Cursor = Cursors.HSplit
                    Else
                        IsInDrag = Nothing
                        pic表示画面.Cursor = Cursors.Hand
                    End If
                End If
            End If
        Else
            '空の部分をMouse Overして処理を抜ける
            pic表示画面.Cursor = Cursors.Default

            If (button = MouseButtons.None) Then
                pic表示画面.Cursor = Cursors.Default
                IsInDrag = Nothing
            End If
        End If

        If (選択中スケジュールリスト IsNot Nothing) Then
            If (ho Is Nothing) OrElse (ho.Is他社スケジュール = False) Then
                If (button = MouseButtons.Left) Then
                    Dim moveX As Integer = 0
                    Dim moveY As Integer = 0
                    ' Top-edge drag. moveY is the previous y minus the current y, top moves to y
                    ' and height grows by moveY. Example: height 40 dragged from 100 to 90 gives
                    ' moveY 10, top 90 and height 50. A step that would leave the height at 6 or
                    ' less is ignored.
                    If IsInDrag = en.Mouseドラッグ状態.スケジュール高さ変更中_開始上段 Then
                        For Each h In 選択中スケジュールリスト
                            With h
                                ' Only the last selected entry is kept here, so the return value
                                ' reports the entry that was resized.
                                ho = h
                                moveY = mDragPoint.Y - y
                                If .height + moveY > 6 Then
                                    .top = y
                                    .height += moveY
                                    pic表示画面.Refresh()
                                    mDragPoint.X = x
                                    mDragPoint.Y = y
                                End If
                            End With
                        Next
                        pic表示画面.Cursor = Cursors.HSplit
                    ElseIf IsInDrag = en.Mouseドラッグ状態.スケジュール高さ変更中_開始下段 Then
                        For Each h In 選択中スケジュールリスト
                            With h
                                ho = h
                                ' Bottom-edge drag. moveY is the current bottom row minus y. For
                                ' top 100 and height 40 the bottom row is 139, and y 149 gives
                                ' moveY -10 and height 50. The same minimum height of more than 6
                                ' applies.
                                moveY = .top + .height - 1 - y
                                If (.height - moveY > 6) Then
                                    .height -= moveY
                                    pic表示画面.Refresh()
                                    mDragPoint.X = x
                                    mDragPoint.Y = y
                                End If
                            End With
                        Next
                        pic表示画面.Cursor = Cursors.HSplit
                    ElseIf (IsInDrag = en.Mouseドラッグ状態.スケジュール移動中_保持していたマウスイベントをそのまま定着) Then

                        ' Every selected entry shifts by the same offset. A move from (50,60) to
                        ' (55,58) adds 5 to left and subtracts 2 from top.
                        For Each h In 選択中スケジュールリスト
                            With h
                                moveX = mDragPoint.X - x
                                .left -= moveX
                                moveY = mDragPoint.Y - y
                                .top -= moveY
                            End With
                        Next
                        pic表示画面.Refresh()
                        pic表示画面.Cursor = Cursors.Hand
                        mDragPoint.X = x
                        mDragPoint.Y = y
                    End If
                End If
            End If
        End If

        Return (ho)

    End Function

    ''' <summary>
    ''' Returns the entry under (x, y) among those whose period kind matches isKikan, or Nothing
    ''' when the list is unloaded or nothing is hit.
    ''' </summary>
    Public Function findスケジュールInポイント(isKikan As Boolean, x As Integer, y As Integer) As c表示用スケジュール_共通
        If (表示用スケジュールリスト Is Nothing) Then Return (Nothing)


        Dim ho As c表示用スケジュール_共通 = Nothing
        Dim nowSc As c表示用スケジュール_共通
        Dim サービス種類 As Integer
        For Each nowSc In 表示用スケジュールリスト
            サービス種類 = fc.ToInt(nowSc.対象_サービス種類, False)
            '■期間あり・なしの判別していれば現在の選択と処理
            If (isKikan <> nowSc.Is期間あり_スケジュール) Then
                Continue For
            End If
            ' When entries overlap, a later match replaces an earlier one, but the first match
            ' already in the Down state stops the search. This way a selected entry wins over ones
            ' drawn under it.
            If (nowSc.left <= x) And (x <= (nowSc.left + nowSc.width - 1)) And (nowSc.top <= y) And (y <= (nowSc.top + nowSc.height - 1)) Then
                ho = nowSc
                If (nowSc.Isボタン_状態 = en.ボタン_状態.Down) Then
                    Exit For
                End If
            End If
        Next

        Return (ho)
    End Function

#Region "tooltip"
    ''' <summary>
    ''' Builds the tooltip text. The first line is the time range followed by the service code name;
    ''' the next lines show the provider, plus the telephone and helpers outside plan screens.
    ''' </summary>
    Public Shared Function Makeツールチップ情報(sd As c表示用スケジュール_共通) As String
        Dim buf As String = ""
        With sd
            Dim strTime As String = ""
            strTime = String.Format("  {0}-{1}", fc.d日付関係.時間HM(.サービス開始日時, False), fc.d日付関係.時間HM(.サービス終了日時, False))
            ' Period and 福祉用具 entries show only the start and end day of the month, and 通院乗降
            ' entries show only the start time, because their end is always 30 minutes later.
            If (.Is福祉用具 Or .Is期間あり_スケジュール) Then
                strTime = String.Format("  {0}日-{1}日", fc.d日付関係.日付D(.サービス開始日時), fc.d日付関係.日付D(.サービス終了日時))
            ElseIf (.Is通院乗降) Then
                strTime = String.Format("  {0}", fc.d日付関係.時間HM(.サービス開始日時, False))
            End If
            buf = strTime + " " + .サービスコード名称
            buf = buf + vbCrLf
            If Run.Isサービス計画書_全般 Then
                buf = buf + " " + .サービス計画書表示用_サービス事業所名
            Else
                buf = buf + " " + .サービス種類別_サービス事業所名
                buf = buf + vbCrLf
                buf = buf + "      ℡：" + .サービス事業所_Tel
                ' Helper lines are added only for names that are not empty, so entries without
                ' helpers end at the telephone line.
                If "" <> .ヘルパー1氏名 Then
                    buf = buf + vbCrLf
                    buf = buf + .ヘルパー1氏名
                End If
                If "" <> .ヘルパー2氏名 Then
                    buf = buf + vbCrLf
                    buf = buf + .ヘルパー2氏名
                End If
            End If
        End With
        Return (buf)
    End Function
#End Region

End Class
