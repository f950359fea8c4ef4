''' <summary>
''' 入所判定 実施 (page 1): the meeting's result (date, times, summary, 判定結果, conclusion) on the form
''' f施設管理_入所判定_実施, the opinions by post shown read-only.
''' </summary>
Public Class c施設利用管理_入所判定_実施
    Inherits c施設利用管理_入所判定_基本

    Private WithEvents クライアントForm As f施設管理_入所判定_実施

    Public Sub New()
        クライアントForm = New f施設管理_入所判定_実施
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' Must come after the form is made: Init wires the combo, opinion group and page buttons
        ' through the overridden properties below, all of which read クライアントForm.
        Init()
    End Sub

    Protected Overrides ReadOnly Property 画面_判定会予定日 As ComboBox
        Get
            Return クライアントForm.cmb判定会予定日
        End Get
    End Property
    Protected Overrides ReadOnly Property 画面_意見 As My判定会_意見_グループ
        Get
            Return クライアントForm.My記録用コントロール_グループ1
        End Get
    End Property
    Protected Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Protected Overrides ReadOnly Property 画面_ページボタン As MyButton()
        Get
            ' Order matters: Init passes each button's index as the page number, so 事前確認 opens
            ' page 0, 実施 page 1 and 議事録 page 2.
            Return {クライアントForm.btn判定会事前確認, クライアントForm.btn判定会実施, クライアントForm.btn判定会議事録}
        End Get
    End Property
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
End Class
