''' <summary>
''' Sets the display flag for three sheets: ケア記録 always, R4 when 老健版 and its debug flag are both
''' set, and 改善管理 by its debug flag; all other sheets keep the caller's value.
''' </summary>
Module mBrivaria_タブ表示権限設定
    Public Sub Brivaria_タブ表示権限設定(minor As en.タブシート_番号, ByRef is表示権限あり As Boolean)
        Select Case minor
            Case en.タブシート_番号.施設日常業務_ケア記録
                is表示権限あり = True
            Case en.タブシート_番号.施設管理_R4
                is表示権限あり = FCLib.fc.Is老健版 And mBrivaria_PropIni.IsDebug_R4システム
            Case en.タブシート_番号.施設日常業務_改善管理
                is表示権限あり = mBrivaria_PropIni.IsDebug_リスク改善
        End Select
    End Sub
End Module
