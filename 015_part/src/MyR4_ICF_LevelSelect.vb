''' <summary>
''' On click, opens a Dlg_R4_ICFレベル dialog seeded with the current scale and level, takes back only
''' the chosen level, then calls SetPicture, which branches on scale and then level.
''' </summary>
Public Class MyR4_ICF_LevelSelect

    Public Property _スケール As Integer
    Public Property _レベル As Integer

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Sub SetPicture()

        Select Case _スケール

            Case 0

                Select Case _レベル
                    Case 5
                    Case 4
                    Case 3
                    Case 2
                    Case 1
                End Select
            Case 1

        End Select


    End Sub


    Private Sub MyR4_ICF_LevelSelect_Click(sender As Object, e As EventArgs) Handles MyBase.Click

        Dim dlg_R4Level As New Dlg_R4_ICFレベル

        dlg_R4Level._Selectレベル = Me._レベル
        dlg_R4Level._スケール = Me._スケール

        dlg_R4Level.ShowDialog(Me)

        Me._レベル = dlg_R4Level._Selectレベル
        ' A form shown with ShowDialog is not disposed on close, so it is released here, after its
        ' level has been read.
        dlg_R4Level.Dispose()

        SetPicture()


    End Sub
End Class
