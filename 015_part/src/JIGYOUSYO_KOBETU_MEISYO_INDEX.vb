''' <summary>
''' Which of an office's per-service names (cCashJigyosyo.GetKobetuMeisyo, keyed by service type) a
''' care-plan print shows: the care-plan office's (43) or, on prevention plans, the 予防支援 one (46).
''' </summary>
Public Enum JIGYOUSYO_KOBETU_MEISYO_INDEX
    居宅支援事業所名_漢字 = 43
    事業所名_漢字 = 46
End Enum
