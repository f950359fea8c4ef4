Option Strict Off
Option Explicit On

''' <summary>
''' リコーリース準拠の形式を取る集金代行業者の共通の親。形式は基本形(c集金代行業者_0基本)のままで、違いは各業者が上書きする。
''' </summary>
Public MustInherit Class c集金代行業者_1基本_リコーリース準拠
    Inherits c集金代行業者_0基本
End Class
