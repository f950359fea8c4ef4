Partial Public Class dlg利用者追加
    ''' <summary>Service kinds by their code, as the cV4_月間スケジュールNN classes and en number them.</summary>
    Private Enum en提供サービス
        居宅介護支援 = en.サービス種類45.居宅介護支援
        短期利用特定施設入居者生活介護 = 27
        短期利用地域特定施設入居者生活介護 = 28
        認知症共同生活介護 = en.サービス種類02.認知症対応型共同生活介護
        特定施設入居者生活介護 = 33
        特定施設入居者生活介護予防 = en.サービス種類02.特定施設入居者生活介護_介護予防
        地域特定施設入居者生活介護 = 36
        認知症対応型共同生活介護予防 = en.サービス種類02.介護予防_認知症対応型共同生活介護
        短期利用共同生活介護 = 38
        短期利用認知症対応型共同生活介護予防 = 39
    End Enum
End Class
