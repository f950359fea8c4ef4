''' <summary>
''' Form that leads the user to the non-insurance service screens. The constructor sets the database
''' parameters and library values before the form loads. Apart from the exit button, each event
''' handler passes this form to form保険外サービス選択Extension, which does the actual work.
''' </summary>
Public Class 保険外サービス選択

    ''' <summary>
    ''' fc_d日付関係_当日 is optional and goes unchanged to FCLibValues.SetFCLibValues together with the
    ''' login user ID.
    ''' </summary>
    Public Sub New(ByVal LoginUserId As String, Optional fc_d日付関係_当日 As String = "")

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        'データベース接続設定
        DBConnection.SetParameters()

        'ライブラリー設定
        FCLibValues.SetFCLibValues(LoginUserId, fc_d日付関係_当日)

    End Sub

    Private Sub 保険外サービス選択画面_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call 保険外サービス.form保険外サービス選択Extension.フォーム初期処理(Me)

    End Sub

    ''' <summary>
    ''' One handler serves all seven service buttons; sender tells the extension which button was
    ''' clicked.
    ''' </summary>
    Private Sub 保険外サービス選択画面_ボタンClick(sender As Object, e As EventArgs) Handles btn単独付帯サービス_住宅版.Click, btn有料サービス_住宅版.Click, btn単独付帯サービス_居宅版.Click, btn有料サービス_居宅版.Click, btn単独付帯サービス_施設版.Click, btn居住サービス_住宅版.Click, btn居住サービス_施設版.Click
        保険外サービス.form保険外サービス選択Extension.サービスボタン選択後の画面表示(Me, sender)
    End Sub

    ''' <summary>
    '''  新価格の一括登録する手順
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 一括登録の使い方.Click
        保険外サービス.form保険外サービス選択Extension.新価格一括登録の使い方_表示(Me)
    End Sub

    Private Sub 保険外サービス選択画面_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        保険外サービス.form保険外サービス選択Extension.フォーム終了時処理(Me)
    End Sub

    Private Sub btn終了_Click(sender As Object, e As EventArgs) Handles btn終了.Click
        ' Closing raises FormClosing, so the extension's end-of-form processing runs on this path
        ' too.
        Me.Close()
    End Sub

End Class
