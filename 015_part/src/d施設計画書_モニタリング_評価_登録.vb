''' <summary>
''' Public class with no members in this declaration, so it adds no state or behavior here.
''' </summary>
Public Class d施設計画書_モニタリング_評価_登録
End Class
