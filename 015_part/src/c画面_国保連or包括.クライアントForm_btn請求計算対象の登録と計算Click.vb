' Drives the enabled state and button colours of the billing form's calculation tab through the
' クライアントForm field, and fills its drive list. The calculation-start handler locks the tab: it
' disables both main buttons, resets the group's checkboxes, clears the candidate file list and
' disables the destination group. disp請求データ出力先の指定と出力 does the reverse. It re-enables the
' calculation button, opens destination selection and refreshes the drive combo. The radio handler
' enables output only when the candidate list has entries, and in MO mode only when a drive is
' selected. The drive handler lists ready drives and preselects the one whose letter matches
' PropIni.請求オプション_FDまたはMO.
Option Strict Off
Option Explicit On

Imports System.IO
Imports FCLib

Partial Public Class c画面_国保連or包括
    Inherits c画面_基本_XXリストなし

    ''' <summary>
    ''' When True, the checkbox chk様式2_3_6_8 is disabled when calculation starts, and both
    ''' transfer-software radio buttons are disabled when output opens.
    ''' </summary>
    Private mIs包括支援_データ出力 As Boolean
    ''' <summary>
    ''' Every handler here reads and changes controls of this form only. They share its state, such
    ''' as lst国保連ファイル and the drive combo, across calls.
    ''' </summary>
    Private WithEvents クライアントForm As f請求_国保連or包括

#Region "クライアントイベント"


    ''' <summary>
    ''' 「請求計算対象の登録と計算」タブの［調定を開始する］ボタン押下　イベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub クライアントForm_btn請求計算対象の登録と計算Click(sender As System.Object, e As System.EventArgs)

        'イベント                : 「請求計算対象の登録と計算」タブの［調定を開始する］ボタン押下 クリックイベント
        '機能                    : 1.［調定を開始する］ボタン表示状態を"使用不可"にする
        '                          2.［請求データ保存先の指定と出力］ボタン表示状態を"使用不可"にする
        '                          3.タブグループ［請求計算対象の登録と計算］配下の各コントロールの使用可否を設定する
        '引き数                  : なし
        '戻り値                  : なし
        '備考                    : なし

        Dim stdctl As System.Windows.Forms.Control

        ' The two buttons are left in opposite states to the ones disp請求データ出力先の指定と出力 leaves. That
        ' method later reverses this step.
        With クライアントForm

            '---------------------------------------------------------------------------------
            '1.「請求計算対象の登録と計算」タブの［調定を開始する］ボタン表示状態を"使用不可"にする
            '---------------------------------------------------------------------------------
            With .btn請求計算対象の登録と計算
                .Enabled = False
                ' The disabled colours are copied from the "selected" colours, so the disabled
                ' calculation button is drawn as selected rather than greyed out.
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My通常_右下枠色 = ._My選択中_右下枠色
                ' Repaints at once so the new colours show immediately.
                .Refresh()
            End With

            '---------------------------------------------------------------------------------
            '2.「請求計算対象の登録と計算」タブの［請求データ保存先の指定と出力］ボタン表示状態を"使用不可"にする
            '---------------------------------------------------------------------------------
            With .btn請求データ保存先の指定と出力
                .Enabled = False
                ' The output button instead gets the plain disabled look: grey text (200,200,200)
                ' on white, with the normal border colour.
                ._My無効_文字色 = Color.FromArgb(200, 200, 200)
                ._My無効_表面色 = Color.White
                ._My無効_左上枠色 = ._My通常_左上枠色
                ._My通常_右下枠色 = ._My通常_右下枠色
                .Refresh()
            End With

            ' Only the group's direct child controls are visited, and each is matched by reference
            ' against specific form fields.
            For Each stdctl In .grp請求計算対象の登録と計算.Controls

                '3.タブグループ［請求計算対象の登録と計算］　配下のコントロールのEnabledプロパティ設定
                If stdctl.Equals(.chk様式2_3_6_8) Then

                    'Enabledプロパティ設定
                    stdctl.Enabled = Not Me.mIs包括支援_データ出力
                ElseIf stdctl.Equals(.chk様式11) OrElse stdctl.Equals(.chk様式7) Then
                    ' The 様式11 and 様式7 checkboxes are enabled only when fc.Is施設系 is False. Every
                    ' other child control is enabled except the two print buttons.
                    stdctl.Enabled = Not fc.Is施設系

                Else
                    '印刷ボタンは Enabledプロパティ:=False、それ以外は True
                    stdctl.Enabled = Not (stdctl.Equals(.btn請求データ印刷_様式) OrElse stdctl.Equals(.btn請求データ印刷_一覧))
                End If

            Next

            '「●　[1.調定年月@]　…」(請求ファイル収録候補)をクリアする
            .lst国保連ファイル.ListClear()
            ' The radio handler enables output only when this list has items. Right after this
            ' clear it therefore leaves the output button disabled.
            .lst国保連ファイル.Refresh()

            '-------------------------
            '出力先:=使用不可(False)
            '-------------------------
            .grpデータ出力先の選択.Enabled = False

        End With

    End Sub

    ''' <summary>
    ''' 「請求計算対象の登録と計算」タブの［請求データ保存先の指定と出力］ボタン押下　イベントハンドラー
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub disp請求データ出力先の指定と出力()

        'イベント                : 「請求計算対象の登録と計算」タブの［請求データ保存先の指定と出力］ボタン押下 クリックイベント
        '機能                    : 1.［"調定を開始する]ボタン表示状態を"使用可"にする
        '                          2.［請求データ保存先の指定と出力］ボタン表示状態を"使用不可"にする
        '                          3."データ出力先の選択"グループ:=有効
        '                          4."請求データ出力先の状態"グループ:=無効
        '引き数                  : なし
        '戻り値                  : なし
        '備考                    : なし

        With クライアントForm

            '---------------------------------------------------------------------------------
            '1.［"調定を開始する]ボタン表示状態を"使用可"にする
            '---------------------------------------------------------------------------------
            With .btn請求計算対象の登録と計算
                ' The normal colours are set explicitly: black text, white face, light (230)
                ' upper-left border and darker (160) lower-right border. This undoes the
                ' selected-style look applied when calculation started.
                .Enabled = True
                ._My通常_文字色 = Color.Black
                ._My通常_表面色 = Color.White
                ._My通常_左上枠色 = Color.FromArgb(230, 230, 230)
                ._My通常_右下枠色 = Color.FromArgb(160, 160, 160)
                .Refresh()
            End With

            '---------------------------------------------------------------------------------
            '2.［請求データ保存先の指定と出力］ボタン表示状態を"使用不可"にする
            '---------------------------------------------------------------------------------
            With .btn請求データ保存先の指定と出力
                .Enabled = False
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My通常_右下枠色 = ._My選択中_右下枠色
                .Refresh()
            End With

            '-------------------------------------------
            '3."データ出力先の選択"グループ:=使用可
            '-------------------------------------------
            .grpデータ出力先の選択.Enabled = True

            '------------------------------------------------------
            '4."請求データ出力先の状態"グループ:=使用不可
            '------------------------------------------------------
            .grp請求データ出力先の状態.Enabled = False

            'レポート出力オプション
            .radio国保連伝送ソフトへ引継ぎ.Enabled = Not Me.mIs包括支援_データ出力
            ' Only the MO/floppy option stays available when mIs包括支援_データ出力 is True.
            .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Enabled = Not Me.mIs包括支援_データ出力
            .radioMOフロッピィ.Enabled = True
            .chk複数メディア分割.Enabled = True
            ' The split-across-media checkbox is seeded from the saved setting each time this
            ' method runs, which discards any earlier manual change.
            .chk複数メディア分割.Checked = PropIni.請求オプション_ファイル分割

            ' Passing Nothing as sender suppresses the "drive not found" message. The call still
            ' rebuilds the drive combo and sets the output button state for MO mode.
            Call クライアントForm_btnドライブ再表示_Click(Nothing, Nothing)

        End With

    End Sub



    ''' <summary>
    ''' 「請求計算対象の登録と計算」タブの請求オプショングループのラジオボタン群クリックイベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub クライアントForm_radio請求オプション_Click(sender As System.Object, e As System.EventArgs)

        'イベント                : （国保連伝送ソフトへ引継ぎ・インターネット請求・MOフロッピィ）のラジオボタン
        '                          いずれかのクリックイベント
        '機能                    : 選択に応じて[選択先へ出力]ボタン(btn選択先へ出力)等の表示状態を設定する
        '                          ①[作成した請求ファイルの状態]グループ(grp請求データ出力先の状態)
        '                          ②[請求データ出力先の選択]グループ(grpデータ出力先の選択)
        '引き数                  : なし
        '戻り値                  : なし
        '備考                    : なし

        With クライアントForm

            '----------------------------------------------------------------------------------
            '最初に[選択先へ出力]ボタン(btn選択先へ出力)の表示状態は "使用不可(False)"にする
            '----------------------------------------------------------------------------------
            .btn選択先へ出力.Enabled = False

            ' The output button was disabled just above, so it stays disabled when the candidate
            ' list is empty, whichever radio is checked.
            If .lst国保連ファイル.List.Count > 0 Then

                ' The transfer-software options need no drive, so output is enabled at once and
                ' the refresh handler is invoked.
                If .radio国保連伝送ソフトへ引継ぎ.Checked OrElse .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                    '------------------------------------------------
                    '[選択先へ出力]ボタンの表示状態:=使用可(True) 
                    '------------------------------------------------
                    .btn選択先へ出力.Enabled = True

                    '------------------------------------------------------
                    '[請求データ出力先の状態]グループ:=使用可(True)
                    '------------------------------------------------------
                    .grp請求データ出力先の状態.Enabled = True

                    '------------------------
                    'Call [再表示]ボタンClick
                    '------------------------
                    Call クライアントForm_btn再表示_Click(Nothing, Nothing)

                ' MO mode needs a drive. If none is selected, the combo is rebuilt silently so the
                ' configured drive can be preselected.
                ElseIf .radioMOフロッピィ.Checked Then

                    If .cmbドライブ_国保連.SelectedItem Is Nothing Then
                        クライアントForm_btnドライブ再表示_Click(Nothing, Nothing)
                    End If

                    ' If the rebuild found no drive matching the setting, nothing is selected and
                    ' SelectedIndex is -1. In that case the button and the groups keep their
                    ' current state.
                    If .cmbドライブ_国保連.SelectedIndex >= 0 Then
                        '----------------------------------------------------------------
                        '[選択先へ出力]ボタンの表示状態:=使用可(True) 
                        '[データ出力先の選択]グループ:=使用可
                        '[請求データ出力先の状態]グループ:=使用可
                        '----------------------------------------------------------------
                        .btn選択先へ出力.Enabled = True
                        .grpデータ出力先の選択.Enabled = True
                        .grp請求データ出力先の状態.Enabled = True

                        '------------------------
                        'Call [再表示]ボタンClick
                        '------------------------
                        Call クライアントForm_btn再表示_Click(Nothing, Nothing)
                    End If

                Else
                    '----------------------------------------------------------------
                    '[選択先へ出力]ボタンの表示状態:=使用可(True) 
                    '[請求データ出力先の状態]グループ:=使用可
                    '----------------------------------------------------------------
                    .btn選択先へ出力.Enabled = True
                    ' This branch runs when none of the three radios is checked, and it is treated
                    ' like the transfer options.
                    .grp請求データ出力先の状態.Enabled = True

                    '------------------------
                    'Call [再表示]ボタンClick
                    '------------------------
                    Call クライアントForm_btn再表示_Click(Nothing, Nothing)
                End If


            End If

        End With

    End Sub

    ''' <summary>
    ''' "請求計算対象の登録と計算"タブの[ドライブ再表示]ボタンクリックイベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub クライアントForm_btnドライブ再表示_Click(sender As System.Object, e As System.EventArgs)


        'イベント       : [再表示]ボタンクリックイベント
        '機能           : 1.コンボボックス(cmbドライブ_国保連)に表示するドライブ一覧を作成する
        '               : 2.設定情報の"FDまたはMO"に登録されているドライブと一致するものを選択状態にする
        '引数           : sender　Nothing以外の場合、該当ドライブがなければメッセージを表示する
        '戻り値         : なし

        Dim co As cComboData = Nothing

        '------------
        'コンボボックス(cmbドライブ_国保連)クリア
        '------------

        クライアントForm.cmbドライブ_国保連.Items.Clear()

        ' The combo was cleared first, so repeated calls rebuild the list instead of adding
        ' duplicate entries.
        Dim i As Integer

        'マイコンピュータに接続されている全てのドライブ
        Dim Drives() As DriveInfo = DriveInfo.GetDrives()


        '---------------------------------------------------------------
        '　ドライブの状態確認を行い、対象ドライブの情報をコンボボックスへ設定する
        '---------------------------------------------------------------
        For i = 0 To Drives.Length - 1

            '-----------------
            '対象ドライブ抽出
            '-----------------
            Dim drv As System.IO.DriveInfo = Drives(i)

            ' The label built here is appended to the drive name in the combo text.
            Dim Noe As String = ""

            ' Drives that are not ready are skipped entirely, such as a floppy or MO drive with no
            ' disk. This is why the message below asks the user to insert a disk and refresh.
            If drv.IsReady Then

                Debug.Print(drv.ToString & " " & drv.Name & " " & drv.VolumeLabel)

                ' Only removable drives are always listed. CD-ROM and other types are skipped, and
                ' fixed disks are skipped unless Ctrl and Shift are both held while the handler
                ' runs.
                Select Case drv.DriveType
                    Case DriveType.CDRom  'CD-ROMドライブ
                        Noe = "CD-ROM"
                        Continue For

                    Case DriveType.Fixed  'ディスク
                        Noe = "ディスク " & drv.VolumeLabel

                        '-------------------------------------
                        'キー操作 ctrl + shift
                        '-------------------------------------

                        If My.Computer.Keyboard.CtrlKeyDown = True AndAlso My.Computer.Keyboard.ShiftKeyDown = True Then
                        Else
                            Continue For
                        End If


                    Case DriveType.Removable   'リムーバブル
                        Noe = "リムーバブル"
                        ' Drive letters A and B are labelled as floppy. For example, "A:\" has the
                        ' first character "A", so it becomes フロッピィ, while "E:\" stays リムーバブル.
                        If "A" = Mid(drv.ToString, 1, 1) OrElse "B" = Mid(drv.ToString, 1, 1) Then
                            Noe = "フロッピィ"
                        End If

                    Case Else            'その他
                        Noe = "不明"
                        Continue For
                End Select

                ' The display text is the drive name followed directly by the label, for example
                ' "E:\リムーバブル". The stored value is the bare name "E:\".
                Dim cd As New cComboData(drv.ToString & "" & Noe, drv.ToString)

                クライアントForm.cmbドライブ_国保連.Items.Add(cd)

                '-------------------
                '完全一致なら選択対象にする
                '-------------------
                If Mid(drv.ToString, 1, 1) = PropIni.請求オプション_FDまたはMO Then
                    ' The first letter of the drive is compared with the saved setting; for
                    ' example, a setting of "E" matches "E:\". Drive letters are unique, so at
                    ' most one item is chosen.
                    co = cd
                End If

            End If

        Next i

        'コンボボックスをあらかじめ指定値で選択しておく

        If Not co Is Nothing Then '該当ドライブあり

            クライアントForm.cmbドライブ_国保連.SelectedItem = co

            ' A preselected drive enables output only while the MO/floppy option is checked. The
            ' other options do not depend on the drive.
            If クライアントForm.radioMOフロッピィ.Checked = True Then
                クライアントForm.btn選択先へ出力.Enabled = True
            End If
        Else   '該当ドライブなし

            ' sender is Nothing when this method is called from code rather than by the button.
            ' The message is therefore shown only after a real click.
            If sender IsNot Nothing Then

                MsgBox("左の▼ボタンを押しても、該当のドライブが見つからない場合は、" & vbCr & _
                        "フロッピィまたはMOドライブにディスクを挿入してから、再度" & vbCr & _
                        "この「再表示」ボタンを押してください")
            End If

            ' With no matching drive the combo has no selection, so output stays disabled in MO
            ' mode.
            If クライアントForm.radioMOフロッピィ.Checked = True Then
                クライアントForm.btn選択先へ出力.Enabled = False
            End If

        End If

    End Sub


#End Region

#Region "メイン処理"

    ''' <summary>
    ''' "請求計算対象の登録と計算"タブの[選択先へ出力]ボタンクリックイベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub クライアントForm_btn選択先へ出力_Click(sender As System.Object, e As System.EventArgs)

        'イベント       : [選択先へ出力]ボタンクリックイベント
        '機能           : 請求ファイルを出力する

        Call Output請求ファイル()

    End Sub


#End Region


End Class
