''' <summary>
''' A plan whose related records ExecuterOf計画書系_新規_複写_削除 creates, copies and deletes with it.
''' </summary>
Public Interface ITargetExecuterOf計画書系_新規_複写_削除
    Property IsRunning複写処理 As Boolean
    Property Is移行 As Boolean
    Function GetDataClassType() As Type
    Sub Create新規作成時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo)
    Sub Create複写作成時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo)
    Sub Create削除時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo)
    Function 新規作成時の処理AtSaveDataLocked(adoObj As cAdo) As Boolean
End Interface
