''' <summary>
''' The modes of the daily journal (m日誌作成モード, m日誌閲覧モード of m日常業務_日誌). Both start at 0, the plain
''' mode (no creation: viewing); printing from the plan is a mode of its own.
''' </summary>
Public Class enums
    Public Enum en_日誌作成モード
        なし = 0
    End Enum
    Public Enum en_印刷ページモード
        計画より出力 = 1
    End Enum
End Class
