' Extension methods run the service selection form. On load it determines the edition and shows
' only that edition's button group. Unless the management record already marks bulk copying as
' complete, it recomputes the shared per-service flags. If everything is done it records
' completion, announces it and closes; otherwise it shows the usage dialog. A service button opens
' the matching entry form modally, and after that form closes the completion check runs again and
' may close this form.
Imports System.Linq
Imports System.Windows.Forms

Namespace 保険外サービス
''' <summary>
''' 保険外サービス型番・金額マスター登録選択フォームの拡張メソッド定義クラス
''' </summary>
Public Module form保険外サービス選択Extension

#Region " フォーム処理 "

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    <Runtime.CompilerServices.Extension>
    Public Sub フォーム初期処理(ByVal frm As 保険外サービス選択)

        'エディション判定
        FCLibValues.エディション判定()

        ' A non-empty completion flag in the management information means an earlier run finished
        ' all copying, which skips the per-service checks below.
        Dim blnDeterminedComplete As Boolean

        If Not String.IsNullOrEmpty(Utility.K_管理情報_一括複写完了フラグ) Then

            blnDeterminedComplete = True

        End If

        ' Flags are reset first, so services that the chosen branch does not compute stay False.
        FCLibValues.is複写データあり_付帯単独 = False
        FCLibValues.is複写データあり_居住サービス = False
        FCLibValues.is複写データあり_有料サービス = False

        frm.grp居宅版.Visible = False
        frm.grp住宅版.Visible = False
        frm.grp施設版.Visible = False

        ' Editions are tested in order: facility, then elderly housing, otherwise home care. Each
        ' branch computes only its own subset of flags.
        If FCLibValues.is施設版 Then

            frm.grp施設版.Visible = True

            'ボタンの選択前に判定が完了しているか確認（ボタン選択後の再判定用）
            If Not blnDeterminedComplete Then

                'サービス項目別の判定（複写対象データの有無)
                FCLibValues.is複写データあり_付帯単独 = Utility.サービス別_複写データ対象データの有無(Utility.サービス区分.付帯または単独サービス, False)
                FCLibValues.is複写データあり_居住サービス = Utility.サービス別_複写データ対象データの有無(Utility.サービス区分.居住サービス, False)

            End If

        ElseIf FCLibValues.is高齢者住宅版 Then

            frm.grp住宅版.Visible = True

            'ボタンの選択前に判定が完了しているか確認（ボタン選択後の再判定用）
            If Not blnDeterminedComplete Then

                'サービス項目別の判定（複写対象データの有無)
                FCLibValues.is複写データあり_付帯単独 = Utility.サービス別_複写データ対象データの有無(Utility.サービス区分.付帯または単独サービス, False)
                ' Housing computes three flags and passes True as the second argument for paid and
                ' residential services; the other branches pass False throughout.
                FCLibValues.is複写データあり_有料サービス = Utility.サービス別_複写データ対象データの有無(Utility.サービス区分.有料サービス, True)
                FCLibValues.is複写データあり_居住サービス = Utility.サービス別_複写データ対象データの有無(Utility.サービス区分.居住サービス, True)

            End If

        Else

            frm.grp居宅版.Visible = True

            'ボタンの選択前に判定が完了しているか確認（ボタン選択後の再判定用）
            If Not blnDeterminedComplete Then

                'サービス項目別の判定（複写対象データの有無)
                FCLibValues.is複写データあり_付帯単独 = Utility.サービス別_複写データ対象データの有無(Utility.サービス区分.付帯または単独サービス, False)
                FCLibValues.is複写データあり_有料サービス = Utility.サービス別_複写データ対象データの有無(Utility.サービス区分.有料サービス, False)

            End If

        End If

        ' When freshly computed flags report everything done, the completion flag is written to
        ' the management information so later startups take the shortcut above.
        If Not blnDeterminedComplete Then

            If FCLibValues.すべてデータ複写が完了 Then

                blnDeterminedComplete = True

                'すべて完了している場合には、管理情報に一括複写完了をセット
                Call Utility.DB更新_K_管理情報_一括複写完了フラグ_更新処理()

            End If

        End If

        If blnDeterminedComplete Then

            '共通部分はすべて新金額データ登録済み場合、フォームを閉じて終わる。
            MessageBox.Show(String.Format("すべての保険外サービスについて、令和元年10月以降の新しい金額を登録済みです。{0}画面を終了します。", vbCrLf), "FirstCareV7")

            ' The form closes during initialization, so the user sees only the message.
            frm.フォームを閉じる()

        Else

            '使い方を表示する
            Call 新価格一括登録の使い方_初回表示(frm)

        End If

    End Sub

    ''' <summary>
    ''' 終了時処理
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    <Runtime.CompilerServices.Extension>
    Public Sub フォーム終了時処理(ByVal frm As 保険外サービス選択)

        'フォームを閉じる時、表示している場合は本フォームを閉じる。
        Dim frm新金額一括登録の使い方_保険外サービス = Application.OpenForms.OfType(Of 新金額一括登録の使い方_保険外サービス).FirstOrDefault
        ' The helper is found by type among open forms, so it is closed whichever method opened
        ' it.
        If Not frm新金額一括登録の使い方_保険外サービス Is Nothing Then

            frm新金額一括登録の使い方_保険外サービス.Close()
            frm新金額一括登録の使い方_保険外サービス.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' フォームを閉じる
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    <Runtime.CompilerServices.Extension>
    Private Sub フォームを閉じる(ByVal frm As 保険外サービス選択)

        ' Setting Opacity to 0 before Close hides the window at once while closing proceeds.
        frm.Opacity = 0
        frm.Close()

    End Sub

#End Region

#Region " ボタンクリック処理 "

    ''' <summary>
    ''' サービスボタン選択後の画面表示
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <param name="sender">サービスボタン</param>
    <Runtime.CompilerServices.Extension>
    Public Sub サービスボタン選択後の画面表示(ByVal frm As 保険外サービス選択, ByVal sender As Object)

        '住宅版の場合
        Dim is住宅版 = False

        '住宅版のケースはTrue
        If CType(sender, Button).Name = "btn居住サービス_住宅版" OrElse CType(sender, Button).Name = "btn有料サービス_住宅版" Then

            ' Only the two housing buttons, identified by control name, set 住宅版; the service type
            ' itself is read from the button text.
            is住宅版 = True

        End If

        '選択項目に応じて画面を表示
        Dim strTag As String = CType(sender, Button).Text

        ' Button text must equal an enum member name of Utility.サービス区分; text that matches none
        ' opens no form.
        If strTag = Utility.サービス区分.付帯または単独サービス.ToString Then

            frm.付帯または単独サービスの画面を表示()

        ElseIf strTag = Utility.サービス区分.有料サービス.ToString Then

            frm.有料サービスの画面を表示(is住宅版)

        ElseIf strTag = Utility.サービス区分.居住サービス.ToString Then

            frm.居住サービスの画面を表示(is住宅版)

        End If

        ' This runs after the modal child returns, since that form may have changed the shared
        ' flags. The return value is always False and is ignored.
        frm.新価格は全て登録済み()

    End Sub

    ''' <summary>
    ''' 付帯または単独サービスの画面を表示
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    <Runtime.CompilerServices.Extension>
    Private Sub 付帯または単独サービスの画面を表示(ByVal frm As 保険外サービス選択)

        Dim frm付帯単独 = New 保険外サービス_一括登録_単独付帯サービス
        frm付帯単独.StartPosition = FormStartPosition.CenterParent
        ' ShowDialog with this form as owner blocks until the entry form closes, after which it is
        ' disposed.
        frm付帯単独.ShowDialog(frm)
        frm付帯単独.Dispose()

    End Sub

    ''' <summary>
    ''' 有料サービスの画面を表示
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <param name="is住宅版">高齢者住宅の場合はTrue</param>
    <Runtime.CompilerServices.Extension>
    Private Sub 有料サービスの画面を表示(ByVal frm As 保険外サービス選択, ByVal is住宅版 As Boolean)

        Dim frm有料 = New 保険外サービス_一括登録_有料サービス(Utility.サービス区分.有料サービス, is住宅版)
        frm有料.StartPosition = FormStartPosition.CenterParent
        frm有料.ShowDialog(frm)
        frm有料.Dispose()

    End Sub

    ''' <summary>
    ''' 居住サービスの画面を表示
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <param name="is住宅版">高齢者住宅の場合はTrue</param>
    <Runtime.CompilerServices.Extension>
    Private Sub 居住サービスの画面を表示(ByVal frm As 保険外サービス選択, ByVal is住宅版 As Boolean)

        ' A database name containing 特定 or 地特, or a housing button, sets the flag. When it is True
        ' the 保険外サービス_一括登録_居住サービス form opens, otherwise its 軽減税率食事関連なし variant; both get the same
        ' arguments.
        Dim is軽減税率食事関連なし As Boolean = False

        '特定、地特、住宅なら、軽減税率＆食事関連なし（FC５）に遷移
        If InStr(DBConnection.DBName, "特定") > 0 OrElse InStr(DBConnection.DBName, "地特") > 0 OrElse is住宅版 Then

            is軽減税率食事関連なし = True

        End If

        If is軽減税率食事関連なし Then

            Dim frm居住 = New 保険外サービス_一括登録_居住サービス(Utility.サービス区分.居住サービス, is住宅版)
            frm居住.StartPosition = FormStartPosition.CenterParent
            frm居住.ShowDialog(frm)
            frm居住.Dispose()

        Else

            Dim frm居住 = New 保険外サービス_一括登録_居住サービス_軽減税率食事関連なし(Utility.サービス区分.居住サービス, is住宅版)
            frm居住.StartPosition = FormStartPosition.CenterParent
            frm居住.ShowDialog(frm)
            frm居住.Dispose()

        End If

    End Sub

#End Region

#Region " 新金額の使い方フォーム "

    ''' <summary>
    ''' 新金額一括登録の使い方_保険外サービス（補助画面）を表示する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    <Runtime.CompilerServices.Extension>
    Public Sub 新価格一括登録の使い方_表示(ByVal frm As 保険外サービス選択)

        ' This static is separate from the entry form's own static, but each helper is closed by
        ' type when either form exits.
        Static 使い方_保険外サービス As 新金額一括登録の使い方_保険外サービス

        'インスタンスが開いていない、または既に破棄されている状態であれば新インスタンスを開く
        If 使い方_保険外サービス Is Nothing OrElse 使い方_保険外サービス.IsDisposed Then

            使い方_保険外サービス = New 新金額一括登録の使い方_保険外サービス

            使い方_保険外サービス.StartPosition = FormStartPosition.Manual

            '本体画面の横に表示したい
            Dim basedisplayPosition As Point = frm.Location

            ' Placement matches the entry form: right of this form, clamped so its 330-pixel width
            ' stays within the virtual screen width.
            Dim displaysLeft As Integer = basedisplayPosition.X + frm.Width

            '右にはみ出すなら画面の右端に合わせる
            If displaysLeft + 330 > SystemMetrics.VirtualScreenWidth Then

                displaysLeft = SystemMetrics.VirtualScreenWidth - 330

            End If

            使い方_保険外サービス.Location = New Point(displaysLeft, basedisplayPosition.Y)
            使い方_保険外サービス.Size = New Size(330, frm.Height) 'この画面と高さを合わせる

            使い方_保険外サービス.Label1.Text = 使い方_保険外サービス.Label1.Text.Replace("　", "")
            使い方_保険外サービス.Show()

        Else

            '既にインスタンスなら、前面化＆アクティベート(必要なら)
            If 使い方_保険外サービス.WindowState = FormWindowState.Minimized Then

                使い方_保険外サービス.WindowState = FormWindowState.Normal

            End If

            使い方_保険外サービス.BringToFront()

        End If

    End Sub

    ''' <summary>
    ''' 新金額一括登録の使い方_保険外サービスを初回表示する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    Private Sub 新価格一括登録の使い方_初回表示(ByVal frm As 保険外サービス選択)

        ' Created to read its checkbox, and shown modally and centred only when that box is
        ' unchecked.
        Dim frm使い方 As New 新金額一括登録の使い方_保険外サービス

        '起動時に表示しない設定でなければ表示する
        If Not frm使い方.起動時に表示しない.Checked Then

            frm使い方.FormBorderStyle = FormBorderStyle.FixedSingle
            frm使い方.StartPosition = FormStartPosition.CenterParent
            frm使い方.ShowDialog()
            frm使い方.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' すべてのデータ複写が完了していれば、管理情報を更新してフォームを閉じる
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <returns>常にFalse</returns>
    <Runtime.CompilerServices.Extension>
    Private Function 新価格は全て登録済み(ByVal frm As 保険外サービス選択) As Boolean

        ' Reads the shared flags; when all are complete it writes the completion flag, tells the
        ' user and closes this selection form.
        If FCLibValues.すべてデータ複写が完了 Then

            Call Utility.DB更新_K_管理情報_一括複写完了フラグ_更新処理()

            MessageBox.Show(String.Format("すべての保険外サービスについて、令和元年10月以降の新しい金額を登録済みです。{0}画面を終了します。", vbCrLf), "FirstCareV7")

            frm.Close()

        End If

        Return False

    End Function

#End Region

End Module
End Namespace
