''' <summary>
''' Form whose constructor only runs the designer-generated InitializeComponent setup.
''' </summary>
Public Class Dlg印刷_サービス計画_栄養サービス計画_計画書
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub
End Class
