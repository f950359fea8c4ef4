' The paid-service screen hands loading, closing, saving, tick toggling and the help window to the
' form有料サービスExtension module, while the base screen handles error checks, sorting and key
' filtering. Each handler that can change ticks ends by calling 保存ボタン有効無効切り替え again. The service
' kind and edition go to the base constructor, which stores them in shared module fields that the
' grid code reads.
Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.有料サービス

''' <summary>
''' 有料サービス: new prices of the paid services, saved into M_登録情報_居住サービス_201910.
''' </summary>
Public Class 保険外サービス_一括登録_有料サービス
    Inherits 保険外サービス_一括登録_課金単位別画面

    Public Sub New(ByVal iサービス区分 As Utility.サービス区分, ByVal is住宅版 As Boolean)
        ' The base stores these two values in shared fields of grid有料サービスExtension, so any screen
        ' constructed later overwrites them for all open screens.
        MyBase.New(iサービス区分, is住宅版)
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        form有料サービスExtension.フォーム初期処理(Me)
    End Sub

    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        form有料サービスExtension.フォーム終了時処理(Me, e)
    End Sub

    ''' <summary>
    ''' The save button follows last, so it sees the tick a new price has just set.
    ''' </summary>
    Private Sub grid保険外サービス_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grid保険外サービス.CellValueChanged
        grid保険外サービス.RefreshGrid(e, 0)
        grid保険外サービス.新価格入力でチェックをつける(e)
        grid保険外サービス.新価格入力で税込み価格を自動計算する(e)
        form有料サービスExtension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub grid保険外サービス_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles grid保険外サービス.EditingControlShowing
        form有料サービスExtension.grid保険外サービス_KeyPress_イベントハンドラ制御(Me, e)
    End Sub

    Private Sub btn表示条件の変更_Click(sender As Object, e As EventArgs) Handles btn表示条件の変更.Click
        form有料サービスExtension.表示条件の変更ウィンドウへ遷移(Me)
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        form有料サービスExtension.変更内容保存(Me)
        form有料サービスExtension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub btnチェック切り替え_Click(sender As Object, e As EventArgs) Handles btnチェック切り替え.Click
        form有料サービスExtension.全行チェック切り替え(Me)
        form有料サービスExtension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub 価格の一括複写_Click(sender As Object, e As EventArgs) Handles 価格の一括複写.Click
        grid保険外サービス.価格の一括複写()
        ' Passing True asks for every row to be ticked rather than a toggle, so all the copied
        ' prices are marked for saving.
        form有料サービスExtension.全行チェック切り替え(Me, True)
        form有料サービスExtension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub 一括登録の使い方_Click(sender As Object, e As EventArgs) Handles 一括登録の使い方.Click
        form有料サービスExtension.新価格一括登録の使い方_表示(Me)
    End Sub

End Class
