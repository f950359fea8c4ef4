''' <summary>
''' Which of a support office's names (cCashJigyosyo.GetKobetuMeisyo, keyed by service kind) the billing lists
''' show: the 居宅介護支援 name, else the 介護予防支援 one.
''' </summary>
Public Enum en_請求管理_事業所情報
    支援事業所名 = 43
    事業所名 = 46
End Enum
