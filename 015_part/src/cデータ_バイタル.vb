' Holds vital-sign records, one per user, record time and screen ID, and moves lists of them
' between memory and table T_日常業務_バイタル. Loadデータ fills a list for one screen ID and record minute.
' Add利用者 merges entered values into that list by the same three-part key, and Saveデータ writes the
' list back: it updates rows whose 更新キー is set and inserts the rest under new GUID keys. Weight is
' normalized through Val on load and written as "000.0" text, and comments are decoded on load and
' encoded on update. The change and follow-up flags are per-record state that Reset更新あり and
' Saveデータ clear.
Imports FCLib

Public Class cデータ_バイタル
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 氏名 As String
    Public 設定画面ID As String
    Public 記録日時 As DateTime
    Public 脈拍 As String
    Public 呼吸 As String
    Public 血圧_高 As String
    Public 血圧_低 As String
    Public 体温 As String
    Public 酸素 As String
    Public 体重 As String
    Public コメント As String
    Public 職員コード As String
    Public 職員名 As String
    Public 連絡メール_グループ名 As String

    Public 掲載期限日 As DateTime
    Public 期間_選択項目 As Integer

    ''' <summary>
    ''' Returns the runtime type, so a derived instance reports its own type rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public ReadOnly Property 本人_氏名 As String
        Get
            ' In VB a Nothing string also equals "", so an unset name triggers the cache lookup
            ' too; the result is stored in 氏名, so later reads skip the cache.
            If "" = 氏名 Then
                Dim cash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                氏名 = cash.simei
            End If
            Return 氏名
        End Get
    End Property

    Private m本人_フリガナ As String
    Public ReadOnly Property 本人_フリガナ As String
        Get
            ' Same lazy fill as 本人_氏名, but cached in a private field instead of a public one.
            If "" = m本人_フリガナ Then
                Dim cash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                m本人_フリガナ = cash.simeiKana
            End If
            Return m本人_フリガナ
        End Get
    End Property

    Public Sub New(ByVal adoObj As FCLib.cAdo)
        MyBase.New(adoObj)
    End Sub


    Public Sub New()
        ' Uses no item list and fixes the table name used by this record type.
        Me.New(Nothing, "T_日常業務_バイタル")
    End Sub


    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' Passes each stored column name to ModifyList; 掲載期限日 and 期間_選択項目 are not passed.
        ModifyList("FK_利用者")
        ModifyList("氏名")
        ModifyList("設定画面ID")
        ModifyList("記録日時")
        ModifyList("脈拍")
        ModifyList("呼吸")
        ModifyList("血圧_高")
        ModifyList("血圧_低")
        ModifyList("体温")
        ModifyList("酸素")
        ModifyList("コメント")
        ModifyList("職員コード")
        ModifyList("職員名")
        ModifyList("連絡メール_グループ名")
        ModifyList("体重")
    End Sub

    Private mIs登録状況反映済み As Boolean
    Public Property Is登録状況反映済み() As Boolean
        Get
            Return mIs登録状況反映済み
        End Get
        Set(ByVal value As Boolean)
            mIs登録状況反映済み = value
        End Set
    End Property

    Private mIs支援経過にも登録 As Boolean
    Public Property Is支援経過にも登録() As Boolean
        Get
            Return mIs支援経過にも登録
        End Get
        Set(ByVal value As Boolean)
            mIs支援経過にも登録 = value
        End Set
    End Property

    Private mIs注意事項にも登録 As Boolean
    Public Property Is注意事項にも登録() As Boolean
        Get
            Return mIs注意事項にも登録
        End Get
        Set(ByVal value As Boolean)
            mIs注意事項にも登録 = value
        End Set
    End Property

    Private m支援経過など_分類 As String
    Public Property 支援経過など_分類() As String
        Get
            Return m支援経過など_分類
        End Get
        Set(ByVal value As String)
            m支援経過など_分類 = value
        End Set
    End Property

    Private m支援経過など_報告者 As String
    Public Property 支援経過など_報告者() As String
        Get
            Return m支援経過など_報告者
        End Get
        Set(ByVal value As String)
            m支援経過など_報告者 = value
        End Set
    End Property

    Private m支援経過など_報告連絡内容 As String
    Public Property 支援経過など_報告連絡内容() As String
        Get
            Return m支援経過など_報告連絡内容
        End Get
        Set(ByVal value As String)
            m支援経過など_報告連絡内容 = value
        End Set
    End Property

    Private mIs連絡メールにも通知 As Boolean
    Public Property Is連絡メールにも通知() As Boolean
        Get
            Return mIs連絡メールにも通知
        End Get
        Set(ByVal value As Boolean)
            mIs連絡メールにも通知 = value
        End Set
    End Property

    Private m連絡メール_グループ As String
    Public Property 連絡メール_グループ() As String
        Get
            Return m連絡メール_グループ
        End Get
        Set(ByVal value As String)
            m連絡メール_グループ = value
        End Set
    End Property

    Private mIs更新あり As Boolean
    Public Property Is更新あり() As Boolean
        Get
            ' Example: with the flag set and 更新キー empty, a record whose values are all empty gives
            ' False, while one with 体温 "36.5" gives True. A record that already has a key reports
            ' the flag as it stands.
            If Not mIs更新あり Then
                Return False
            ElseIf "" <> 更新キー Then
                Return mIs更新あり
            ElseIf "" <> 脈拍 OrElse _
                "" <> 呼吸 OrElse _
                "" <> 血圧_高 OrElse _
                "" <> 血圧_低 OrElse _
                "" <> 体温 OrElse _
                "" <> 酸素 OrElse _
                "" <> コメント OrElse _
                "" <> 体重 Then
                Return True
            End If
            Return False
        End Get
        Set(ByVal value As Boolean)
            mIs更新あり = value
        End Set
    End Property


    Public Shared Sub Add利用者(ByVal ioリスト As List(Of cデータ_バイタル), _
        ByVal i更新キー As String, _
        ByVal iFK_利用者 As String, _
        ByVal i記録日時 As DateTime, _
        ByVal i設定画面ID As String, _
        ByVal i体重 As String, _
        ByVal i脈拍 As String, _
        ByVal i呼吸 As String, _
        ByVal i血圧_高 As String, _
        ByVal i血圧_低 As String, _
        ByVal i体温 As String, _
        ByVal i酸素 As String, _
        ByVal iコメント As String)

        Dim cur As 施設版.cデータ_バイタル
        ' The match is exact on user, DateTime and screen ID, so record times must agree to the
        ' tick.
        cur = 施設版.cデータ_バイタル.Find利用者(ioリスト, iFK_利用者, i記録日時, i設定画面ID)
        If cur IsNot Nothing Then
            With cur
                ' An empty incoming key keeps the record's existing key, so an existing row is not
                ' turned into a new insert.
                If "" <> i更新キー Then
                    .更新キー = i更新キー
                End If

                .脈拍 = i脈拍
                .呼吸 = i呼吸
                .血圧_高 = i血圧_高
                .血圧_低 = i血圧_低
                .体温 = i体温
                .酸素 = i酸素
                .コメント = iコメント
                .体重 = i体重
                ' Only a merged record is marked as changed; a newly appended one starts with the
                ' flag False.
                .Is更新あり = True

            End With
        Else
            cur = New 施設版.cデータ_バイタル()
            With cur
                .FK_利用者 = iFK_利用者
                ' Reads 本人_氏名 while 氏名 is still empty, so the name comes from the user cache.
                .氏名 = .本人_氏名
                .記録日時 = i記録日時
                .設定画面ID = i設定画面ID
                .更新キー = i更新キー

                .脈拍 = i脈拍
                .呼吸 = i呼吸
                .血圧_高 = i血圧_高
                .血圧_低 = i血圧_低
                .体温 = i体温
                .酸素 = i酸素
                .コメント = iコメント
                .体重 = i体重

                .Is更新あり = False
            End With

            ioリスト.Add(cur)
        End If
    End Sub

    ''' <summary>
    ''' Clears the change flag, all three follow-up flags and the reporter on every record, for
    ''' example before a fresh round of input.
    ''' </summary>
    Public Shared Sub Reset更新あり(ByVal iリスト As List(Of cデータ_バイタル))
        Dim cur As cデータ_バイタル
        For Each cur In iリスト
            With cur
                .Is更新あり = False
                .Is支援経過にも登録 = False
                .Is注意事項にも登録 = False
                .Is連絡メールにも通知 = False
                .支援経過など_報告者 = ""
            End With
        Next
    End Sub

    Public Shared Function Find利用者(ByVal iリスト As List(Of cデータ_バイタル), _
     ByVal iFK_利用者 As String, _
     ByVal i記録日時 As DateTime, _
     ByVal i設定画面ID As String) As cデータ_バイタル

        Dim cur As cデータ_バイタル
        ' Linear search that returns the first match, or Nothing when none matches or the list is
        ' empty.
        For Each cur In iリスト
            With cur
                If iFK_利用者 = .FK_利用者 _
                    AndAlso i記録日時 = .記録日時 _
                    AndAlso i設定画面ID = .設定画面ID Then
                    Return cur
                End If
            End With
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' ByRef so that a Nothing list is replaced by a new one; an existing list is cleared in place,
    ''' so references held elsewhere see the reload.
    ''' </summary>
    Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_バイタル), ByVal i設定画面ID As String, ByVal i記録日時 As DateTime)
        If ioリスト Is Nothing Then
            ioリスト = New List(Of cデータ_バイタル)
        Else
            ioリスト.Clear()
        End If

        ' Filters on screen ID and on the record time formatted to the minute, so the caller's
        ' seconds are not part of the query.
        For Each ado As cAdo In New SelectAll("T_日常業務_バイタル", _
            mV4_Ado.SQL_検索_任意のキー("設定画面ID", i設定画面ID) & " And " & mV4_Ado.SQL_検索_任意のキー("記録日時", FCLib.fc.d日付関係.西暦YMDHM(i記録日時)), _
            "[FK_利用者]")

            Dim cur As cデータ_バイタル = New cデータ_バイタル(ado)

            ' Val turns stored text such as "065.5" into 65.5, which becomes the string "65.5". An
            ' empty weight becomes "0".
            cur.体重 = Val(cur.体重)
            cur.コメント = FCLib.fc.s文字関係.DecodeChar(cur.コメント)

            ioリスト.Add(cur)
        Next
    End Sub

    Public Shared Sub Saveデータ(ByVal adoObj As FCLib.cAdo, ByVal iリスト As List(Of cデータ_バイタル))

        ' First pass: gathers the keys of all records that already have one into a quoted,
        ' comma-separated list; tbl stays empty when there are none, which skips the update query.
        Dim sqlUp As cSqlString = New cSqlString
        Dim tbl As String = ""
        For Each cur As cデータ_バイタル In iリスト
            With cur
                If "" <> .更新キー Then
                    sqlUp.Add(.更新キー, True, "'", ",")
                    tbl = "T_日常業務_バイタル"
                End If
            End With
        Next

        If "" <> tbl Then
            For Each adoUp As cAdo In New SelectUpdate(tbl, sqlUp.Text("更新キー"), adoObj)
                For Each cur As cデータ_バイタル In iリスト
                    With cur
                        ' Each fetched row is matched to its in-memory record by key. Every keyed
                        ' record found in the table is saved, whatever its Is更新あり flag.
                        If .更新キー = adoUp.GetString("[更新キー]") Then
                            ' Example: a weight of "65.5" is written as "065.5".
                            .体重 = Format(Val(.体重), "000.0")
                            .コメント = FCLib.fc.s文字関係.EncodeChar(.コメント)
                            adoUp.Save_1レコード(cur)
                            .支援経過など_報告者 = ""
                            .Is更新あり = False
                            Exit For
                        End If
                    End With
                Next
            Next
        End If

        ' Runs after the update pass, so keys assigned here were never in the update key list and
        ' each new record is written once, by insert.
        For Each cur As cデータ_バイタル In iリスト
            With cur
                If "" = .更新キー Then
                    .更新キー = Guid.NewGuid.ToString

                    '----------------------
                    '   日付書式
                    .記録日時 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMDHM(.記録日時))

                    .体重 = Format(Val(.体重), "000.0")
                    adoObj.Insert_1レコード(cur)

                    .支援経過など_報告者 = ""
                    .Is更新あり = False
                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' Starts as an empty array so that UBound returns -1 and the first read of MyPublicFieldList
    ''' fills it.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                ' GetFields returns only public fields, including inherited public ones, and the
                ' result is cached for all instances.
                mPublicFieldList = GetType(cデータ_バイタル).GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    ''' <summary>
    ''' Copies only public fields by reflection, so values held in private backing fields, such as
    ''' the change and follow-up flags, are not copied.
    ''' </summary>
    Public Sub Clone(ByVal iOrgデータ As cデータ_バイタル)
        Dim fld As System.Reflection.FieldInfo
        For Each fld In MyPublicFieldList
            fld.SetValue(Me, fld.GetValue(iOrgデータ))
        Next
        '★注意：Cloneすると、上書きとなってしまうので
        Me.更新キー = iOrgデータ.更新キー
    End Sub

    Private m入所区分 As String
    Public Property 入所区分() As String
        Set(ByVal value As String)
            m入所区分 = value
        End Set
        Get
            Return m入所区分
        End Get
    End Property

    Private mIs施設在所中でない As Boolean
    Public Property Is施設在所中でない() As Boolean
        Set(ByVal value As Boolean)
            mIs施設在所中でない = value
        End Set
        Get
            Return mIs施設在所中でない
        End Get
    End Property

    Private m建物区分 As String
    Public Property 建物区分() As String
        Set(ByVal value As String)
            m建物区分 = value
        End Set
        Get
            Return m建物区分
        End Get
    End Property
End Class
