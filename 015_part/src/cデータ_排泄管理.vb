''' <summary>
''' Holds one excretion record row of the T_日常業務_排泄記録 table plus screen-side flags, and offers
''' shared helpers that keep a list of these records in step with the table. Loadデータ fills a list
''' with the rows for one 設定画面ID and 記録日時. Add利用者 then merges incoming values into that list,
''' matching on user, time and screen ID, and marks edited entries through Is更新あり. Saveデータ writes
''' the list back, updating rows that already carry an 更新キー and inserting the rest under a fresh
''' GUID key. Clone copies a record's public fields by reflection, using the list cached by
''' MyPublicFieldList.
''' </summary>
Public Class cデータ_排泄管理
    Inherits cデータ_基本

    '---------------------------------
    ' T_日常業務_排泄記録
    '---------------------------------
    Public FK_利用者 As String
    Public 氏名 As String
    Public 設定画面ID As String '一覧かベッドか
    Public 記録日時 As Date
    Public 記録者 As String
    Public 排泄用具 As String
    Public 排尿量 As String
    Public 排尿形態 As String '尿形態
    Public 排便量 As String
    Public 排便形態 As String '便形態
    Public コメント As String
    Public 失禁 As String
    Public 掲載期限日 As Date
    Public 期間_選択項目 As Integer
    Public セットNo As Integer
    Public ReadOnly Property 本人_氏名 As String
        Get
            ' VB string comparison treats Nothing as equal to "", so an unset 氏名 triggers a cache
            ' lookup by FK_利用者; the result is written back into 氏名 itself, so the record keeps the
            ' name after the first read.
            If "" = 氏名 Then
                Dim o As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                氏名 = o.simei
            End If
            Return 氏名
        End Get
    End Property
    Private m本人_フリガナ As String
    Public ReadOnly Property 本人_フリガナ As String
        Get
            ' Same lazy lookup as 本人_氏名, but the kana is kept in a private field that only this
            ' getter writes, so it is fetched once per instance unless the cache returns an empty
            ' value.
            If "" = m本人_フリガナ Then
                Dim o As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                m本人_フリガナ = o.simeiKana
            End If
            Return m本人_フリガナ
        End Get
    End Property

    Public Sub New(ByVal adoObj As FCLib.cAdo)
        MyBase.New(adoObj)
    End Sub
    Public Sub New()
        ' Binds the record to the T_日常業務_排泄記録 table with no item list; Add利用者 and
        ' MyPublicFieldList create their instances this way.
        Me.New(Nothing, "T_日常業務_排泄記録")
    End Sub
    '-------------------
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("氏名")
        Me.ModifyList("設定画面ID")
        Me.ModifyList("記録日時")
        Me.ModifyList("記録者")
        Me.ModifyList("排尿量")
        Me.ModifyList("排便形態")
        Me.ModifyList("排便量")
        Me.ModifyList("コメント")
        Me.ModifyList("セットNo")
    End Sub

    Private mIs登録状況反映済み As Boolean
    Public Property Is登録状況反映済み As Boolean
        Get
            Return mIs登録状況反映済み
        End Get
        Set(value As Boolean)
            mIs登録状況反映済み = value
        End Set
    End Property

    Private mIs支援経過にも登録 As Boolean
    Public Property Is支援経過にも登録 As Boolean
        Get
            Return mIs支援経過にも登録
        End Get
        Set(value As Boolean)
            mIs支援経過にも登録 = value
        End Set
    End Property

    Private mIs注意事項にも登録 As Boolean
    Public Property Is注意事項にも登録 As Boolean
        Get
            Return mIs注意事項にも登録
        End Get
        Set(value As Boolean)
            mIs注意事項にも登録 = value
        End Set
    End Property

    Private m支援経過など_分類 As String
    Public Property 支援経過など_分類 As String
        Get
            Return m支援経過など_分類
        End Get
        Set(value As String)
            m支援経過など_分類 = value
        End Set
    End Property

    Private m支援経過など_報告者 As String
    Public Property 支援経過など_報告者 As String
        Get
            Return m支援経過など_報告者
        End Get
        Set(value As String)
            m支援経過など_報告者 = value
        End Set
    End Property

    Private m支援経過など_報告連絡内容 As String
    Public Property 支援経過など_報告連絡内容 As String
        Get
            Return m支援経過など_報告連絡内容
        End Get
        Set(value As String)
            m支援経過など_報告連絡内容 = value
        End Set
    End Property

    Private mIs連絡メールにも通知 As Boolean
    Public Property Is連絡メールにも通知 As Boolean
        Get
            Return mIs連絡メールにも通知
        End Get
        Set(value As Boolean)
            mIs連絡メールにも通知 = value
        End Set
    End Property

    Private m連絡メール_グループ As String
    Public Property 連絡メール_グループ As String
        Get
            Return m連絡メール_グループ
        End Get
        Set(value As String)
            m連絡メール_グループ = value
        End Set
    End Property

    Private mIs更新あり As Boolean
    Public Property Is更新あり As Boolean
        Get
            ' A record whose flag is cleared never reports a change, and a keyed record reports
            ' the flag as is. An unkeyed record counts as changed only if 記録者, 排尿量, 排便形態 or コメント
            ' is non-empty, so a new row with only 排便量 filled reports False even after the flag is
            ' set.
            If Not mIs更新あり Then
                Return False
            ElseIf "" <> 更新キー Then
                Return mIs更新あり
            Else
                Return "" <> 記録者 OrElse "" <> 排尿量 OrElse "" <> 排便形態 OrElse "" <> コメント
            End If
        End Get
        Set(value As Boolean)
            mIs更新あり = value
        End Set
    End Property

    '----------------
    '記録が変わったら、キーは自動的に振られる
    Public Shared Sub Add利用者(ByVal ioリスト As List(Of cデータ_排泄管理), ByVal i更新キー As String, ByVal iFK_利用者 As String, ByVal i記録日時 As Date, ByVal i設定画面ID As String, ByVal i記録者 As String, ByVal i排尿量 As String, ByVal i排便形態 As String, ByVal i排便量 As String, ByVal iコメント As String)
        ' Records are identified by the triple FK_利用者, 記録日時 and 設定画面ID; an existing match is
        ' edited in place rather than duplicated.
        Dim o As cデータ_排泄管理 = Find利用者(ioリスト, iFK_利用者, i記録日時, i設定画面ID)
        If Not o Is Nothing Then
            With o
                ' An empty key never overwrites a stored one, so a loaded record keeps its key
                ' when edited from input that has none.
                If "" <> i更新キー Then .更新キー = i更新キー
                .記録者 = i記録者
                .排尿量 = i排尿量
                .排便形態 = i排便形態
                .排便量 = i排便量
                .コメント = iコメント
                .Is更新あり = True
            End With
        Else
            o = New cデータ_排泄管理
            With o
                .FK_利用者 = iFK_利用者
                .氏名 = .本人_氏名
                .記録日時 = i記録日時

                .設定画面ID = i設定画面ID
                ' The key may be empty here; Saveデータ gives such records a GUID when it inserts
                ' them.
                .更新キー = i更新キー

                .記録者 = i記録者
                .排尿量 = i排尿量
                .排便形態 = i排便形態
                .排便量 = i排便量
                .コメント = iコメント
                .Is更新あり = False '読み込み時なので
            End With
            ioリスト.Add(o)
        End If

    End Sub
    Public Shared Sub Reset更新あり(ByVal iリスト As List(Of cデータ_排泄管理))
        For Each v As cデータ_排泄管理 In iリスト
            v.Is更新あり = False
        Next
    End Sub
    Public Shared Function Find利用者(ByVal iリスト As List(Of cデータ_排泄管理), ByVal iFK_利用者 As String, ByVal i記録日時 As Date, ByVal i設定画面ID As String) As cデータ_排泄管理
        Dim o As cデータ_排泄管理
        ' Linear scan returning the first record that matches all three values, or Nothing when
        ' none does.
        For Each o In iリスト
            With o
                If iFK_利用者 = .FK_利用者 AndAlso i記録日時 = .記録日時 AndAlso i設定画面ID = .設定画面ID Then
                    Return o
                End If
            End With
        Next
        Return Nothing
    End Function

    Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_排泄管理), ByVal i設定画面ID As String, ByVal i記録日時 As Date)
        ' The list is passed ByRef so a Nothing argument is replaced by a new list; an existing
        ' list is emptied, dropping any unsaved entries.
        If ioリスト Is Nothing Then
            ioリスト = New List(Of cデータ_排泄管理)
        Else
            ioリスト.Clear()
        End If
        Dim adoObj As FCLib.cAdo
        ' Selects the rows whose 設定画面ID equals the given ID and whose 記録日時 equals the given time
        ' as formatted by 西暦YMDHM; each row is wrapped by the cAdo constructor, which leaves
        ' Is更新あり at its default False.
        For Each adoObj In New FCLib.SelectAll("T_日常業務_排泄記録", FCLib.mV4_Ado.SQL_検索_任意のキー("設定画面ID", i設定画面ID, False) & " And " & FCLib.mV4_Ado.SQL_検索_任意のキー("記録日時", FCLib.fc.d日付関係.西暦YMDHM(i記録日時), False), "[FK_利用者]", Nothing)
            Dim o As New cデータ_排泄管理(adoObj)

            ioリスト.Add(o)
        Next
    End Sub

    Public Shared Sub Saveデータ(ByVal adoObj As FCLib.cAdo, ByVal iリスト As List(Of cデータ_排泄管理))
        Dim s As New FCLib.cSqlString
        Dim SQLtableName As String = ""
        ' First pass gathers the key of every record that has one, whether or not Is更新あり is set;
        ' SQLtableName also marks that at least one key was found, so no update query runs when
        ' every record is new.
        For Each o As cデータ_排泄管理 In iリスト
            With o
                If "" <> .更新キー Then
                    s.Add(.更新キー, True, "'", ",", "")
                    SQLtableName = "T_日常業務_排泄記録"
                End If
            End With
        Next
        Dim bAdo As FCLib.cAdo
        If "" <> SQLtableName Then
            For Each bAdo In New FCLib.SelectUpdate(SQLtableName, s.Text("更新キー", True, False), adoObj)
                For Each o As cデータ_排泄管理 In iリスト
                    With o
                        ' Each returned row is matched back to its record by key; the first match
                        ' is saved and its flag cleared.
                        If .更新キー = bAdo.GetString("[更新キー]") Then
                            bAdo.Save_1レコード(o, Nothing)
                            .Is更新あり = False
                            Exit For
                        End If
                    End With
                Next
            Next
        End If
        ' Inserts run after the update pass, so the keys generated here are never part of the
        ' update selection.
        For Each o As cデータ_排泄管理 In iリスト
            With o
                If "" = .更新キー Then
                    .更新キー = System.Guid.NewGuid.ToString
                    ' The time is round-tripped through the 西暦YMDHM text, so the stored value
                    ' keeps only what that format holds, the same form Loadデータ filters on.
                    .記録日時 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMDHM(.記録日時))
                    adoObj.Insert_1レコード(o)
                    .Is更新あり = False ' 作成直後は更新する必要がないので。
                End If
            End With
        Next
    End Sub

    ''Reflectionを使った処理
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' An empty array has UBound -1, so the field list is read by reflection on first use
            ' and then reused; GetFields returns public fields only, not properties.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_排泄管理).GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Public Sub Clone(ByVal iOrgデータ As cデータ_排泄管理)
        Dim v As System.Reflection.FieldInfo
        For Each v In cデータ_排泄管理.MyPublicFieldList
            ' Only public fields are copied, so property values such as Is更新あり, the registration
            ' flags, 入所区分 and 建物区分 keep this instance's values; 更新キー is then assigned separately.
            v.SetValue(Me, v.GetValue(iOrgデータ))
        Next
        Me.更新キー = iOrgデータ.更新キー
    End Sub

    Private m入所区分 As String
    Public Property 入所区分 As String
        Get
            Return m入所区分
        End Get
        Set(value As String)
            m入所区分 = value
        End Set
    End Property

    Private m建物区分 As String
    Public Property 建物区分 As String
        Get
            Return m建物区分
        End Get
        Set(value As String)
            m建物区分 = value
        End Set
    End Property

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Private mIs施設在所中でない As Boolean
    Public Property Is施設在所中でない As Boolean
        Get
            Return mIs施設在所中でない
        End Get
        Set(value As Boolean)
            mIs施設在所中でない = value
        End Set
    End Property

    Private mIs選択枠表示 As Boolean
    Public Property Is選択枠表示 As Boolean
        Get
            Return mIs選択枠表示
        End Get
        Set(value As Boolean)
            mIs選択枠表示 = value
        End Set
    End Property
End Class
