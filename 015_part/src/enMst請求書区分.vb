''' <summary>
''' The application codes (申請区分) of the invoice rows that the yearly reports test: 1 to 3 are applications still
''' pending (printed "(申請中)" on the slips), 4 and 5 are certified ("(認定済)"); 更新申請 is code "3" as in
''' cCashHokensyo.GetSinseiKubunEnum. The reports skip 切替申請 to 訂正申請, the pending range, unless pending ones are included.
''' </summary>
Public Enum enMst請求書区分
    切替申請 = 1
    更新申請 = 3
    訂正申請 = 3
End Enum
