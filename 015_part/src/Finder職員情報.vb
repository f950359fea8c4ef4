''' <summary>
''' Composable yes/no filters that test a login record (cデータ_ログイン) against staff criteria. Leaf
''' filters check one job-type flag or an assigned service type, and the And, Or and Not classes
''' wrap other filters so a caller can build a tree and call isSatisfiedBy once at the root. Each
''' wrapper node passes the same record down to its children and combines their Boolean results. The
''' shared strings are the job-type names that the name-based filter recognises when choosing which
''' flag to read.
''' </summary>
Public MustInherit Class Finder職員情報
    Public Shared ReadOnly 文字列_介護員 As String = "介護員"
    Public Shared ReadOnly 文字列_看護師 As String = "看護師"
    Public Shared ReadOnly 文字列_療法士 As String = "療法士"
    Public Shared ReadOnly 文字列_介護支援専門員 As String = "介護支援専門員"
    Public Shared ReadOnly 文字列_支援相談員 As String = "支援相談員"
    Public Shared ReadOnly 文字列_管理栄養士 As String = "管理栄養士"
    Public Shared ReadOnly 文字列_医師 As String = "医師"
    Public Shared ReadOnly 文字列_施設長 As String = "施設長"
    Public Shared ReadOnly 文字列_その他 As String = "その他"
    Public MustOverride Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
End Class

''' <summary>
''' Passes a record only when both wrapped filters pass it.
''' </summary>
Public Class FinderAnd職員情報
    Inherits Finder職員情報

    Private augend, added As Finder職員情報

    Public Sub New(ByVal augend As Finder職員情報, ByVal added As Finder職員情報)
        Me.augend = augend
        Me.added = added
    End Sub

    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        ' VB's And, unlike AndAlso, evaluates both children even when the first one returns False,
        ' so the second filter is always called.
        Return Me.augend.isSatisfiedBy(データ_ログイン) And Me.added.isSatisfiedBy(データ_ログイン)
    End Function
End Class

''' <summary>
''' Inverts the wrapped filter, so wrapping a job-type filter selects every record without that job
''' type.
''' </summary>
Public Class FinderNot職員情報
    Inherits Finder職員情報

    Private m職員情報検索ToNegate As Finder職員情報

    Public Sub New(ByVal arg As Finder職員情報)
        Me.m職員情報検索ToNegate = arg
    End Sub

    Public Overrides Function isSatisfiedBy(ByVal arg As cデータ_ログイン) As Boolean
        Return Not Me.m職員情報検索ToNegate.isSatisfiedBy(arg)
    End Function
End Class

Public Class FinderOr職員情報
    Inherits Finder職員情報

    Private augend, added As Finder職員情報

    Public Sub New(ByVal augend As Finder職員情報, ByVal added As Finder職員情報)
        Me.augend = augend
        Me.added = added
    End Sub

    Public Overrides Function isSatisfiedBy(ByVal arg As cデータ_ログイン) As Boolean
        ' VB's Or, unlike OrElse, evaluates both children even when the first one already returned
        ' True.
        Return Me.augend.isSatisfiedBy(arg) Or Me.added.isSatisfiedBy(arg)
    End Function
End Class

Public Class Finder職員情報_指定サービス
    Inherits Finder職員情報

    ''' <summary>
    ''' Service type to look up on the record; the value 0 switches this filter off.
    ''' </summary>
    Private m指定サービス種類 As Integer

    Public Sub New(ByVal 指定サービス種類 As Integer)
        Me.m指定サービス種類 = 指定サービス種類
    End Sub

    Public Overrides Function isSatisfiedBy(ByVal arg As cデータ_ログイン) As Boolean
        ' Type 0 matches every record; any other type passes only when GetTantoService returns a
        ' non-empty string for it.
        If 0 = m指定サービス種類 OrElse _
            "" <> arg.GetTantoService(m指定サービス種類) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class

Public Class Finder職員情報_施設長
    Inherits Finder職員情報

    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        Return データ_ログイン.職種_施設長
    End Function
End Class

Public Class Finder職員情報_医師
    Inherits Finder職員情報

    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        Return データ_ログイン.職種_医師
    End Function
End Class

Public Class Finder職員情報_施設の職種
    Inherits Finder職員情報

    ''' <summary>
    ''' Job-type name chosen at construction; it is compared against the shared name constants on
    ''' every call.
    ''' </summary>
    Private Target職種名 As String

    Public Sub New(ByVal arg職種名 As String)
        Target職種名 = arg職種名
    End Sub
    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        ' Exact, case-sensitive string match against the shared names; a name not in the list
        ' falls to Case Else and matches every record, just as service type 0 does above.
        Select Case Target職種名
            Case 文字列_介護員
                Return データ_ログイン.職種_介護員
            Case 文字列_看護師
                Return データ_ログイン.職種_看護師
            Case 文字列_療法士
                Return データ_ログイン.職種_療法士
            Case 文字列_介護支援専門員
                Return データ_ログイン.職種_介護支援専門員
            Case 文字列_支援相談員
                Return データ_ログイン.職種_支援相談員
            Case 文字列_管理栄養士
                Return データ_ログイン.職種_管理栄養士
            Case 文字列_医師
                Return データ_ログイン.職種_医師
            Case 文字列_施設長
                Return データ_ログイン.職種_施設長
            Case 文字列_その他
                Return データ_ログイン.職種_その他
            Case Else
                Return True
        End Select
    End Function
End Class
