''' <summary>改善報告の処理状態（状態名称・状態説明・色）の設定。</summary>
Public Class d改善報告_処理状態設定
    Inherits d改善報告_区分設定_基本

    ''' <summary>
    ''' A non-empty color column makes the base show btn色 and store colors.
    ''' </summary>
    Public Sub New()
        MyBase.New("処理状態設定", TBL_改善報告_処理状態, "PK_処理状態Key", "状態名称", "状態説明", "色情報", AddressOf 改善報告_処理状態ReloadCashData)
    End Sub
End Class
