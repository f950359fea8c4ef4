''' <summary>
''' A resident's billing data for a month, from which the invoice's tables (別表) are made.
''' </summary>
Public Interface I利用者請求書_データ
    ReadOnly Property _FK_利用者 As String
    ReadOnly Property _請求_入所または短期または通所_指定 As cデータ_請求手順_利用者別.en請求_スケジュール読込み指定
    ReadOnly Property _被保険者番号 As String
    ReadOnly Property _保険者番号 As String
    Function Make別表リスト(isプランor実績 As en.プランまたは実績, i提供票リスト As List(Of cV4_請求_基本), io単位数管理リスト As List(Of cV4_単位数管理DB_データ), Optional is完了イベント不要 As Boolean = False) As List(Of cV4_請求_基本)
End Interface
