''' <summary>
''' 月別日付毎、画面　クラス
''' </summary>
Public Class cデータ_月別日付毎一覧
    ''' <summary>
    ''' One resident's usage entries for a single date, with a key and the short-stay and 入所 flags
    ''' for that date. The values are set once in the constructor and exposed read-only.
    ''' </summary>
    Public Class 利用者別リスト

		Private m利用者別データ As List(Of cデータ_居住利用)
		Private m日付 As DateTime
		Private mPK_KEY As String = ""
		Private mIs短期 As Boolean = False
		Private mIs入所 As Boolean = False

		Public ReadOnly Property 利用者別データ As List(Of cデータ_居住利用)
			Get
				Return m利用者別データ
			End Get
		End Property
		Public ReadOnly Property 日付 As DateTime
			Get
				Return m日付
			End Get
		End Property
		Public ReadOnly Property PK_KEY As String
			Get
				Return mPK_KEY
            End Get
        End Property
        Public ReadOnly Property Is短期 As Boolean
            Get
                Return mIs短期
            End Get
        End Property
        Public ReadOnly Property Is入所 As Boolean
            Get
                Return mIs入所
            End Get
        End Property
        ''' <summary>
        ''' Keeps the passed list itself, so later changes made by the caller show through 利用者別データ.
        ''' </summary>
        Public Sub New(_利用者別データ As List(Of cデータ_居住利用), _日付 As DateTime, _PK_KEY As String, _Is短期 As Boolean, _Is入所 As Boolean)
            m利用者別データ = _利用者別データ
            m日付 = _日付
            mPK_KEY = _PK_KEY
            mIs短期 = _Is短期
            mIs入所 = _Is入所
        End Sub
    End Class

    ''' <summary>
    ''' Collects the per-resident lists for one day, in the order Add is called.
    ''' </summary>
    Public Class 利用者一覧

        Private m利用者一覧 As New List(Of 利用者別リスト)

        Public ReadOnly Property 利用者一覧() As List(Of 利用者別リスト)
            Get
                Return m利用者一覧
            End Get
        End Property
        Public Sub Add(value As 利用者別リスト)
            m利用者一覧.Add(value)
		End Sub
    End Class
    ''' <summary>
    ''' Holds one 利用者一覧 per day, in Add order. The property returns the live list, so callers can
    ''' also change it directly.
    ''' </summary>
    Public Class 日別リスト

        Private m日別一覧 As New List(Of 利用者一覧)

        Public ReadOnly Property 日別一覧() As List(Of 利用者一覧)
            Get
                Return m日別一覧
            End Get
        End Property

        Public Sub Add(value As 利用者一覧)
            m日別一覧.Add(value)
        End Sub
    End Class

End Class
