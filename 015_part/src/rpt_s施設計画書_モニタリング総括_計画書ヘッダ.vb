''' <summary>
''' Adds no members or event handlers of its own, since its class body is empty.
''' </summary>
Public Class rpt_s施設計画書_モニタリング総括_計画書ヘッダ

End Class
