''' <summary>
''' Represents one excretion entry for tallying and display: values copied from a record, flags for
''' a pending add, delete or update, and derived values such as a colour, an end time 15 minutes
''' after 記録日時 and an empty check. Add returns the entry already in a list for the same screen ID,
''' user and time, or creates and appends a new one. CompareTo orders entries by 記録日時, so lists of
''' them can be sorted chronologically.
''' </summary>
Public Class c排泄_Data
    Implements IComparable

    Private mIsUpdate As Boolean
    Private mIsDelete As Boolean
    Private mIsAdd As Boolean

    Public 設定画面ID As String
    Public FK_利用者 As String
    Public 記録日時 As Date
    Public 記録者 As String
    Public Isダブルクリック新規 As Boolean = False
    Public 排泄用具 As String
    Public 排尿量 As String
    Public 排尿形態 As String
    Public 排便量 As String
    Public 排便形態 As String
    Public コメント As String
    Public 失禁 As String
    Public 更新キー As String
    Public セットNo As Integer

    Public Is登録状況反映済み As Boolean
    Public Is支援経過にも登録 As Boolean
    Public Is注意事項にも登録 As Boolean
    Public Is連絡メールにも登録 As Boolean
    Public 連絡メール_グループ As String
    Public 支援経過など_分類 As String
    Public 支援経過など_報告連絡内容 As String

    Public Overloads Overrides Function ToString() As String
        Return String.Format("FK_利用者:{0} {1}", Me.FK_利用者, Me.記録日時)
    End Function

    Public Property IsUpdate() As Boolean
        Get
            Return mIsUpdate
        End Get
        Set(ByVal value As Boolean)
            mIsUpdate = value
        End Set
    End Property

    Public Property IsDelete() As Boolean
        Get
            Return mIsDelete
        End Get
        Set(ByVal value As Boolean)
            ' Marking an entry deleted also marks it for update; clearing the flag leaves IsUpdate
            ' unchanged.
            mIsDelete = value
            If (value) Then
                IsUpdate = True
            End If
        End Set
    End Property

    Public Property IsAdd() As Boolean
        Get
            Return mIsAdd
        End Get
        Set(ByVal value As Boolean)
            ' Same rule as IsDelete: setting IsAdd to True also sets IsUpdate, and setting it
            ' False does not clear it.
            mIsAdd = value
            If (value) Then
                IsUpdate = True
            End If
        End Set
    End Property

    Public ReadOnly Property Is個別設定画面用データ As Boolean
        Get
            ' True only when 設定画面ID converts to the integer 2; every other value makes
            ' Is一覧設定画面用データ True.
            Return 2 = FCLib.fc.ToInt(設定画面ID, False)
        End Get
    End Property
    Public ReadOnly Property Is一覧設定画面用データ As Boolean
        Get
            Return Not Me.Is個別設定画面用データ
        End Get
    End Property
    Public ReadOnly Property _My日計_尿数 As Integer()
        Get
            ' Returns a new array of eight zeros on each read, because v(7) declares indices 0
            ' through 7.
            Dim v(7) As Integer
            Return v
        End Get
    End Property
    Public ReadOnly Property _記録終了時間() As Date
        Get
            Return Me.記録日時.AddMinutes(15)
        End Get
    End Property

    Public ReadOnly Property _色 As Color
        Get
            ' Both amounts set gives GreenYellow, only 排尿量 gives m排尿Color, only 排便量 gives
            ' m排便Color, and neither gives White.
            If Me.排尿量 <> "" Or Me.排便量 <> "" Then
                If Me.排尿量 <> "" And Me.排便量 <> "" Then
                    Return Color.GreenYellow
                ElseIf Me.排尿量 <> "" Then
                    Return m排尿Color
                Else
                    Return m排便Color
                End If
            Else
                Return Color.White
            End If
        End Get
    End Property
    Public ReadOnly Property _排泄なし() As Boolean
        Get
            ' True only when both 排尿量 and 排便量 are empty, so an entry with only コメント set returns
            ' True.
            If Me.排尿量 <> "" Or Me.排便量 <> "" Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Public Shared Function Add(ByVal i更新キー As String, ByVal i設定画面ID As String, ByVal iFK_利用者 As String, ByVal i記録日時 As Date, ByVal i記録者 As String, ByVal i排泄用具 As String, ByVal i排尿量 As String, ByVal i排尿形態 As String, ByVal i排便量 As String, ByVal i排便形態 As String, ByVal iコメント As String, ByVal i失禁 As String, ByVal io集計リスト As List(Of c排泄_Data)) As c排泄_Data
        ' An existing entry with the same 設定画面ID, FK_利用者 and 記録日時 is returned unchanged, and the
        ' passed values are ignored in that case.
        For Each v排泄Data As c排泄_Data In io集計リスト
            With v排泄Data
                If i設定画面ID = .設定画面ID AndAlso iFK_利用者 = .FK_利用者 AndAlso i記録日時 = .記録日時 Then
                    Return v排泄Data
                End If
            End With
        Next
        Dim o As New c排泄_Data
        With o
            .更新キー = i更新キー
            .設定画面ID = i設定画面ID
            .FK_利用者 = iFK_利用者
            .記録日時 = i記録日時
            .記録者 = i記録者
            .排泄用具 = i排泄用具
            .排尿量 = i排尿量
            .排尿形態 = i排尿形態
            .排便量 = i排便量
            .排便形態 = i排便形態
            .コメント = iコメント
            .失禁 = i失禁
        End With
        io集計リスト.Add(o)
        Return o
    End Function
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        ' Anything that is not a c排泄_Data, including Nothing, raises ArgumentException; valid
        ' entries sort by 記録日時 ascending.
        If Not TypeOf o Is c排泄_Data Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If
        Dim obj As c排泄_Data = CType(o, c排泄_Data)
        Select Case Me.記録日時
            Case Is = obj.記録日時
                Return 0
            Case Is < obj.記録日時
                Return -1
            Case Is > obj.記録日時
                Return 1
            Case Else
                Return 0
        End Select
    End Function

End Class
