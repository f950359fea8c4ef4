''' <summary>改善報告の統計項目（項目名・項目説明）の設定。</summary>
Public Class d改善報告_統計項目設定
    Inherits d改善報告_区分設定_基本

    Public Sub New()
        ' Hands the base class its settings, with 改善報告_統計ReloadCashData passed as a delegate.
        MyBase.New("統計項目設定", TBL_改善報告_統計, "PK_統計Key", "項目名", "項目説明", "", AddressOf 改善報告_統計ReloadCashData)
    End Sub
End Class
