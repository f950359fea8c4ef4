''' <summary>
''' A record created, copied or deleted together with its plan (the parent record).
''' </summary>
Public Interface Iデータ_計画書系_新規_複写_関連データ有
    ''' <summary>Takes the parent's keys before the record is inserted.</summary>
    Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本)
End Interface
