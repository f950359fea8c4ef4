Partial Public Class c画面_国保連or包括
    ''' <summary>What a billing calculation is run for.</summary>
    Public Enum en請求計算方法
        国保連
        利用者請求書
        サービス提供証明書
    End Enum

    ''' <summary>The CD-R output folder of the billed month, set by Output請求ファイル.</summary>
    Private mCD_R用の年月Folder As String
End Class
