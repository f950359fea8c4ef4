''' <summary>
''' 印刷処理を行う。
''' </summary>
''' <remarks></remarks>
Public Class c印刷ダイアログ_在所者集計表印刷
    ''' <summary>
    ''' Becomes True only when the OK/preview button is clicked and False on cancel, so the caller
    ''' can tell after the dialog closes whether to go on to output.
    ''' </summary>
    Public IsOK As Boolean = False

    ''' <summary>
    ''' クライアントフォームの基本プロパティ
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents クライアントForm As New 施設版.d在所者集計表

    ''' <summary>
    ''' 各イベント処理の制御を行うためのフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private mIs初期化中 As Boolean = True

    ''' <summary>
    ''' Handlers are attached before InitContorols, so any CheckedChanged raised by defaulting to
    ''' print mode already sets the button label and GroupBox2 state.
    ''' </summary>
    Public Sub New()
        Me.AddHandler_Sub()
        Me.InitContorols()
    End Sub

    ''' <summary>
    ''' クライアントフォームのイベントをリンクさせる。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
            AddHandler .RadioCsv.CheckedChanged, AddressOf クライアントForm_ラジオボタン変更
            AddHandler .RadioPrint.CheckedChanged, AddressOf クライアントForm_ラジオボタン変更
        End With
    End Sub

    ''' <summary>
    ''' Passes the CSV/print choice and the chosen date to cV4_施設実績管理_一覧.c印刷_在所者集計表印刷 and
    ''' FCLib.PropRes, and sets IsOK before Close so it is already True when the form closes.
    ''' </summary>
    Private Sub クライアントForm_プレビューボタンClick(sender As Object, e As EventArgs)
        With クライアントForm
            cV4_施設実績管理_一覧.c印刷_在所者集計表印刷.IsCSV = .RadioCsv.Checked
            cV4_施設実績管理_一覧.c印刷_在所者集計表印刷.IsPrint = .RadioPrint.Checked
            cV4_施設実績管理_一覧.c印刷_在所者集計表印刷.印刷日付 = .MyDate1._My日付
            FCLib.PropRes.DlgPrintDate = .MyDate1._My日付
            Me.IsOK = True
        End With

        クライアントForm.Close()
    End Sub

    ''' <summary>
    ''' Only clears IsOK; this handler does not close the form itself.
    ''' </summary>
    Private Sub クライアントForm_キャンセルボタンClick(sender As Object, e As EventArgs)
        Me.IsOK = False
    End Sub

    ''' <summary>
    ''' ラジオボタンの状態によってボタンの文字を変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_ラジオボタン変更(sender As Object, e As EventArgs)
        ' Both radio buttons call this handler, and the result depends only on RadioCsv, so
        ' repeated calls on one switch give the same state.
        If クライアントForm.RadioCsv.Checked Then
            クライアントForm.OK_Button.Text = "出力"
            クライアントForm.GroupBox2.Enabled = False
        Else
            クライアントForm.OK_Button.Text = "次へ(プレビュー)"
            クライアントForm.GroupBox2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Defaults the print date to now and selects print mode; mIs初期化中 is cleared only after both
    ''' defaults are applied.
    ''' </summary>
    Public Sub InitContorols()
        With クライアントForm
            ' 印刷日付の初期設定
            .MyDate1._My日付 = Now
            .RadioPrint.Checked = True
            mIs初期化中 = False
        End With
    End Sub
End Class
