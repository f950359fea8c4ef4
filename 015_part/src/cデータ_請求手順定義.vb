''' <summary>
''' A billing job: which month and which residents a billing calculation runs for.
''' </summary>
Public Class cデータ_請求手順定義
End Class
