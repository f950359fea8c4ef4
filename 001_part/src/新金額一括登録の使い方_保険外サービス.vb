''' <summary>
''' How to use the bulk registration of the services outside insurance: the window of
''' 新価格一括登録の使い方 with its own text and its own config file.
''' </summary>
Public Class 新金額一括登録の使い方_保険外サービス
    Inherits 新価格一括登録の使い方

    Public Sub New()
        MyBase.New(保険外サービス.一括登録ツールテキスト.一括登録ツール)
        Me.Text = "【新金額一括登録】の使い方"
        Me.Label1.Text = New System.ComponentModel.ComponentResourceManager(GetType(新金額一括登録の使い方_保険外サービス)).GetString("Label1.Text")
    End Sub
End Class
