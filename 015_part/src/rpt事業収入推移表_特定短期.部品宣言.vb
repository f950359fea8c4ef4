' この帳票の宣言にない項目（コンストラクタが出力条件から設定する対象期間と集計日）
Partial Public Class rpt事業収入推移表_特定短期
    ''' <summary>
    ''' Each field holds the Date default, midnight on 1 January 0001, until assigned.
    ''' </summary>
    Private 期間開始, 期間終了, 集計日 As Date
End Class
