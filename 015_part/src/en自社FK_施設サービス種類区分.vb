''' <summary>
''' The service type codes whose own offices (mCashManager.認証適用後のサービス種類別自社FK_事業所List) tell the
''' licensed living-care editions.
''' </summary>
Public Enum en自社FK_施設サービス種類区分
    自社FK_認知症対応型共同生活介護_serviceCode = 32
    自社FK_特定施設入居生活介護_serviceCode = 33
    自社FK_介護予防特定施設入居生活介護_serviceCode = 35
    自社FK_地域密着型特定施設入居生活介護_serviceCode = 36
    自社FK_介護予防認知症対応型共同生活介護_serviceCode = 37
End Enum
