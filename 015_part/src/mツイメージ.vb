''' <summary>
''' Positions in the list of licensed services that m認証.Get新認証番号 fills: the service type codes
''' (11 訪問介護, 15 通所介護); 数 is the list's upper bound.
''' </summary>
Module mツイメージ
    Public Enum cイメージ枚
        訪問介護売上管理 = 11
        通所介護売上 = 15
        数 = 100
    End Enum
End Module
