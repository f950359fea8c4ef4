''' <summary>
''' Body is empty; the designer half adds the creation-date drop-down.
''' </summary>
Public Class Dlg印刷_サービス計画_施設サービス計画_4_5_6

End Class
