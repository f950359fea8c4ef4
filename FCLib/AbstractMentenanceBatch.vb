''' <summary>
''' A one-off data update of the database: execute does the work; 管理情報_対象フィールド名 names the
''' K_管理情報 column that tells whether it has run.
''' </summary>
Public MustInherit Class AbstractMentenanceBatch
    Protected MustOverride ReadOnly Property 管理情報_対象フィールド名 As String

    Protected MustOverride Sub execute(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
End Class
