''' <summary>
''' What a restore does. The editions name some modes otherwise: those names stand for the same
''' values.
''' </summary>
Public Enum RestoreMode
    通常復旧
    Ver移行_初回_スケジュール用
    Ver移行_再_スケジュール用
    Ver移行_最終
    Ver移行_一括
    Ver移行_売掛入金のみ
    Ver移行_カスタム
    通常 = 通常復旧
    頻度_履歴_売掛消し込み更新_PC突合_違算金_利用料区分_単位数_交換単位 = 通常復旧
    Verlv移行_一括 = Ver移行_一括
    Ver売掛_一括入金 = Ver移行_売掛入金のみ
End Enum

''' <summary>
''' What a restore does with one table of the backup file.
''' </summary>
Public Enum TableRestoreBehavior
    ''' <summary>The table's rows are replaced by the file's.</summary>
    Restore
    ''' <summary>The table keeps its rows.</summary>
    Skip
End Enum
