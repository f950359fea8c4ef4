' Collects an office number, an eight-part license code and optional cloud codes, validates them
' through m認証, and on registration writes the license, dates and cloud settings into PropDB and
' PropIni_. Load fills the boxes from the stored code and decides whether they are editable; codes
' whose first segment has "D" fourth or "S" fifth are read-only and unlock online activation
' instead. Every edit reruns checkNinsyo, which alone decides whether the register button is
' enabled. Online activation and the clipboard label fill the boxes and then call the register
' handler directly, and mIsオンラインアクティベーション is raised around that call so cloud handling is skipped.
' The caller reads DialogResult (OK, Retry or Cancel) and Is体験版Click.
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.f_MsgBox
Imports FCLib.ModuleFc設定
Imports FCLib.ModuleMsg
Imports FCLib.ModuleApp
Public Class d認証

    ''' <summary>
    ''' Set only by the trial button, whose handler closes without assigning DialogResult, so the
    ''' caller must check this flag to tell the trial choice apart.
    ''' </summary>
    Public Is体験版Click As Boolean = False
    ''' <summary>
    ''' Built in the register handler from the eight boxes; only the first segment is upper-cased.
    ''' </summary>
    Public 認証Str As String = ""

    ''' <summary>
    ''' True when the first segment starts with "T"; an empty box gives "" and so False.
    ''' </summary>
    Private Function Isトータルマネジメント認証() As Boolean
        'クラウド
        Return (Mid(txt認証番号0.Text, 1, 1) = "T")
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn製品版登録.Click
        ' Client count before the new code is saved; it is compared again after saving to decide
        ' whether the login-user table is cleared.
        Dim Before認証ライセンス = m認証.Calc認証番号からクライアント数_計算("", "")
        ' MessageBox.Show with only the default OK button returns OK, so a "T" code without the
        ' cloud box checked always aborts here.
        If Isトータルマネジメント認証 And chkgaltaviaクラウドサービスの利用.Checked = False Then
            If MessageBox.Show("「トータルマネジメント」を利用するには" & vbCrLf & _
                               "「クラウドサービスを利用する」にチェックを入れ" & vbCrLf & _
                               " クラウドコードを入力してください。") = DialogResult.OK Then
                Exit Sub
            End If
        End If
        ' Example: "abcde","1234567","111111",... gives "ABCDE-1234567-111111-...".
        Me.認証Str = UCase(Me.txt認証番号0.Text) & "-" & _
                     Me.txt認証番号1.Text & "-" & _
                     Me.txt認証番号2.Text & "-" & _
                     Me.txt認証番号3.Text & "-" & _
                     Me.txt認証番号4.Text & "-" & _
                     Me.txt認証番号5.Text & "-" & _
                     Me.txt認証番号6.Text & "-" & _
                     Me.txt認証番号7.Text

        Dim cloudID As String
        Dim cloudcode1 As String
        Dim cloudcode2 As String

        cloudID = ""
        cloudcode1 = Me.txtクラウドコード1.Text
        cloudcode2 = Me.txtクラウドコード2.Text

        ' During online activation the whole cloud block is skipped and the stored cloud codes are
        ' left untouched further down.
        If mIsオンラインアクティベーション = False Then
            If chkgaltaviaクラウドサービスの利用.Checked = True Then
                'Cloud
                Call m認証.Checkクラウドコードの妥当性(cloudcode1, cloudcode2, cloudID)


                If rdoあずけて利用.Checked Then
                    Dim cert_number As String

                    'galtaviaクラウド・FCTool登録
                    cert_number = m常駐ソフト関連.ExecFCCert(txtNum事業所番号.Text, cloudID)

                    ' The pattern has no wildcards, so only the exact string "00000000" counts as
                    ' success.
                    If (cert_number Like "00000000") Then
                        '↓FCTool登録成功

                        'FCTool(クラウドサービス)スタートアップ登録のみ。
                        'SQLサーバーは、このマシンにあるのか調べる、 このマシンにある場合はFCToolをスタートアップに登録する
                        Dim sqlSERVERNAME As String = PropRes.SQL_ServerName()
                        ' Case-insensitive match of the configured SQL server name against this
                        ' machine's name, so startup registration happens only on the server
                        ' machine.
                        If sqlSERVERNAME.ToUpper = nネットワーク関係.コンピュータ名().ToUpper Then
                            '自マシンにSQLサーバーがある場合。
                            m常駐ソフト関連.スタートアップ登録_FCTool()
                        Else
                            '自マシンにSQLサーバーがない場合。
                            MsgBox("クラウドコードの認証に成功しましたが、クラウドサービス（FCTool）" & vbCrLf & _
                                   "をスタートアップに登録できませんでした。" & vbCrLf & _
                                   vbCrLf & _
                                   "クラウドサービスをご利用になる場合は、サーバ機で認証を行ってください。" & vbCrLf & _
                                   vbCrLf & _
                                   "※「galtaviaクラウドのサービス」をご利用になるには" & vbCrLf & _
                                   "スタートアップに登録を行う必要があります。")
                        End If
                    Else
                        MsgBox("クラウドコードの認証に失敗しました。" & vbCrLf & _
                               vbCrLf & _
                               "事業所番号、クラウドコードをご確認ください。" & vbCrLf & vbCrLf)
                        ' Aborts before any license data is written, but after nothing else has
                        ' been saved.
                        Exit Sub

                    End If
                    ' "1" and "2" are the values Load maps back to the two radio buttons; "" means
                    ' neither.
                    PropIni_.クラウドサービスの利用確認 = "1"
                Else
                    If rdoスマート伝送利用.Checked Then
                        PropIni_.クラウドサービスの利用確認 = "2"
                    Else
                        PropIni_.クラウドサービスの利用確認 = ""
                        ' Neither option chosen: the setting is cleared and registration stops.
                        MsgBox("クラウドサービスの利用確認を選択してください。")
                        Exit Sub
                    End If
                End If
            Else
                ' With the cloud box unchecked the empty values are later written over the stored
                ' cloud codes and ID.
                cloudID = ""
                cloudcode1 = ""
                cloudcode2 = ""
                PropIni_.クラウドサービスの利用確認 = ""
            End If

        End If

        Dim bResult As Boolean
        ' Full check of the joined code (flag True, whereas checkNinsyo passes False); on failure
        ' the dialog closes with Retry, although a cloud setting and FCTool registration above may
        ' already have taken effect.
        bResult = m認証.Check認証番号の妥当性(txtNum事業所番号.Text, Me.認証Str, True)
        If Not (bResult) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Retry
            Me.Close()
            Exit Sub
        End If

        ' Install dates are reset only when a trial date is set or no office number was stored
        ' before, so re-registering a licensed install keeps its original dates.
        If isNullDate(PropDB.FC_体験版用インストール日時) = False OrElse PropDB.FC_認証時の事業所番号 = "" Then
            PropDB.FC_初期インストール日時 = d日付関係.当日()
            PropDB.FC_解約用インストール日時 = PropDB.FC_初期インストール日時
        End If

        ' Clearing the trial date is what moves the install out of trial state.
        PropDB.FC_体験版用インストール日時 = Nothing
        PropDB.FC_認証時の事業所番号 = txtNum事業所番号.Text
        PropDB.FC_認証番号 = 認証Str
        ' Same monthly-code test as in Load. Expiry is one month ahead with the day capped at 28,
        ' e.g. Jan 31 gives Feb 28; Dec 15 passes month 13, which DateSerial rolls to Jan 15 of
        ' the next year.
        If "D" = UCase(Mid(Me.txt認証番号0.Text, 4, 1)) OrElse "S" = UCase(Mid(Me.txt認証番号0.Text, 5, 1)) Then
            PropDB.FC_認証期限日付 = DateSerial(Year(d日付関係.当日()), Month(d日付関係.当日()) + 1, Math.Min(28, d日付関係.日付D_Int(d日付関係.当日())))
            PropDB.FC_基準年月作成期限日付 = Nothing
        Else
            ' Non-monthly codes carry their expiry in segments two and three, and it also serves
            ' as the base-month creation deadline.
            PropDB.FC_認証期限日付 = m認証.s_Get認証番号2番目と3番目から認証日付取得(txt認証番号1.Text, txt認証番号2.Text)
            PropDB.FC_基準年月作成期限日付 = PropDB.FC_認証期限日付
        End If

        ' Stores a timestamp when the helper-assign license applies, otherwise "".
        PropDB.FC_ヘルパーアサイン認証番号 = IIf(m認証.Isヘルパーアサイン認証, d日付関係.西暦YMDHM(d日付関係.当日), "")


        If mIsオンラインアクティベーション = False Then
            PropDB.FC_クラウドコード1 = cloudcode1
            PropDB.FC_クラウドコード2 = cloudcode2
            PropDB.FC_クラウドID = cloudID
        End If

        ' Runs after all PropDB license fields are written, so the cache is rebuilt against the
        ' new license.
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)

        Call PropMsg.Show("1094", MsgBoxStyle.OkOnly, "")

        ' When the licensed client count changed, every login-user row is deleted; each Delete is
        ' committed by its Update.
        If Before認証ライセンス <> m認証.Calc認証番号からクライアント数_計算("", "") Then
            For Each ado As cAdo In New SelectUpdate("M_ログインユーザー情報", "", Nothing)
                'M_ログインユーザー情報を削除
                ado.Delete()
                ado.Update()
            Next
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn終了.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn体験版試用_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn体験版試用.Click
        Me.Is体験版Click = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The register button starts disabled; assigning the code boxes below fires their TextChanged
    ''' handlers, which run checkNinsyo and may enable it.
    ''' </summary>
    Private Sub d認証_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim key() As String

        '暫定的にfalse
        Me.btn製品版登録.Enabled = False


        ' Prefixing "-" shifts the segments to indices 1..8 with key(0) empty, e.g.
        ' "A-B-C-D-E-F-G-H" gives key(1)="A" through key(8)="H". An empty or missing eighth
        ' segment clears all boxes.
        key = s文字関係.RedimPreserve(Split("-" & PropDB.FC_認証番号, "-"), 8)

        If "" = key(8) Then
            Call Debug.Print("認証番号がVer4のもののため、リセット")
            key = New String(8) {"", "", "", "", "", "", "", "", ""}
        End If

        '認証番号を元データに
        txtNum事業所番号.Text = PropDB.FC_認証時の事業所番号
        txt認証番号0.Text = key(1)
        ' These MaxLength values also drive the auto-advance of focus in the TextChanged handler.
        txt認証番号0.MaxLength = 5
        txt認証番号1.Text = key(2)
        txt認証番号1.MaxLength = 7
        txt認証番号2.Text = key(3)
        txt認証番号2.MaxLength = 6
        txt認証番号3.Text = key(4)
        txt認証番号3.MaxLength = 6
        txt認証番号4.Text = key(5)
        txt認証番号4.MaxLength = 6
        txt認証番号5.Text = key(6)
        txt認証番号5.MaxLength = 6
        txt認証番号6.Text = key(7)
        txt認証番号6.MaxLength = 6
        txt認証番号7.Text = key(8)
        txt認証番号7.MaxLength = 6

        'アクティベーション部分を制御
        Me.btnアクティベーション.Enabled = False
        ' Monthly codes cannot be typed over; their Click handler is attached only here, so
        ' activation is reachable only for them.
        If "D" = UCase(Mid(Me.txt認証番号0.Text, 4, 1)) OrElse "S" = UCase(Mid(Me.txt認証番号0.Text, 5, 1)) Then
            Me.txt認証番号0.ReadOnly = True
            Me.txt認証番号1.ReadOnly = True
            Me.txt認証番号2.ReadOnly = True
            Me.txt認証番号3.ReadOnly = True
            Me.txt認証番号4.ReadOnly = True
            Me.txt認証番号5.ReadOnly = True
            Me.txt認証番号6.ReadOnly = True
            Me.txt認証番号7.ReadOnly = True
            Me.btnアクティベーション.Enabled = True
            AddHandler btnアクティベーション.Click, AddressOf btnアクティベーション_Click
        Else
            Me.txt認証番号0.ReadOnly = False
            Me.txt認証番号1.ReadOnly = False
            Me.txt認証番号2.ReadOnly = False
            Me.txt認証番号3.ReadOnly = False
            Me.txt認証番号4.ReadOnly = False
            Me.txt認証番号5.ReadOnly = False
            Me.txt認証番号6.ReadOnly = False
            Me.txt認証番号7.ReadOnly = False
            Me.btnアクティベーション.Enabled = False
        End If

        Me.txtNum事業所番号.Text = PropDB.FC_認証時の事業所番号
        Me.txtNum事業所番号.MaxLength = 10
        ' Attached after the office number is assigned, so loading it does not move focus.
        AddHandler Me.txtNum事業所番号.TextChanged, AddressOf txtNum事業所番号_TextChanged


        ' Evaluated after the boxes are filled, so trial use is offered only when the stored code
        ' does not validate.
        Me.btn体験版試用.Enabled = Not Me.btn製品版登録.Enabled

        Me.rdoあずけて利用.Checked = False
        Me.rdoスマート伝送利用.Checked = False
        Me.chkgaltaviaクラウドサービスの利用.Checked = False
        Me.txtクラウドコード1.Text = ""
        Me.txtクラウドコード2.Text = ""

        Select Case PropIni_.クラウドサービスの利用確認
            Case "1"
                Me.rdoあずけて利用.Checked = True
            Case "2"
                Me.rdoスマート伝送利用.Checked = True
        End Select

        ' Restored before the CheckedChanged handler is attached, so loading does not show the
        ' terms dialog.
        If PropDB.FC_クラウドID <> "" Then
            Me.chkgaltaviaクラウドサービスの利用.Checked = True
            Me.txtクラウドコード1.Text = PropDB.FC_クラウドコード1
            Me.txtクラウドコード2.Text = PropDB.FC_クラウドコード2
        End If
        AddHandler chkgaltaviaクラウドサービスの利用.CheckedChanged, AddressOf chkgaltaviaクラウドサービスの利用_CheckedChanged

        Call Me.SetWindowSize()


    End Sub

    Private Sub txtNum事業所番号_TextChanged(sender As Object, e As EventArgs)
        Call checkNinsyo()
        ' A full 10-character office number moves focus to the first code box.
        If Me.txtNum事業所番号.Text.Length = 10 Then
            Me.txt認証番号0.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Selecting on Enter is undone by the click that placed the caret, so MouseUp selects again
    ''' once after an entry.
    ''' </summary>
    Private mEnterFlag As Boolean = False
    Private Sub txt認証番号1_Enter(sender As Object, e As EventArgs) Handles txt認証番号1.Enter, txt認証番号2.Enter, txt認証番号3.Enter, txt認証番号4.Enter, _
        txt認証番号5.Enter, txt認証番号6.Enter, txt認証番号7.Enter, txt認証番号0.Enter
        mEnterFlag = True
        Dim Host_Textbox As TextBox
        Host_Textbox = DirectCast(sender, TextBox)
        Host_Textbox.SelectAll()
    End Sub

    Private Sub txt認証番号1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt認証番号1.MouseUp, txt認証番号2.MouseUp, txt認証番号3.MouseUp, txt認証番号4.MouseUp, _
        txt認証番号5.MouseUp, txt認証番号6.MouseUp, txt認証番号7.MouseUp, txt認証番号0.MouseUp
        Dim Host_Textbox As TextBox
        Host_Textbox = DirectCast(sender, TextBox)
        If mEnterFlag = True Then
            mEnterFlag = False
            Host_Textbox.SelectAll()
        End If
    End Sub

    Private Sub txt認証番号1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt認証番号1.TextChanged, txt認証番号2.TextChanged, txt認証番号3.TextChanged, txt認証番号4.TextChanged, txt認証番号5.TextChanged, txt認証番号6.TextChanged, txt認証番号7.TextChanged, txt認証番号0.TextChanged
        Call checkNinsyo()
        ' Each box that reaches its MaxLength passes focus to the next, including when a whole
        ' segment is pasted; the last box stays put.
        If sender.Equals(Me.txt認証番号0) Then
            If Me.txt認証番号0.MaxLength = Me.txt認証番号0.Text.Length Then
                Me.txt認証番号1.Focus()
            End If
        End If

        If sender.Equals(Me.txt認証番号1) Then
            If Me.txt認証番号1.MaxLength = Me.txt認証番号1.Text.Length Then
                Me.txt認証番号2.Focus()
            End If
        End If

        If sender.Equals(Me.txt認証番号2) Then
            If Me.txt認証番号2.MaxLength = Me.txt認証番号2.Text.Length Then
                Me.txt認証番号3.Focus()
            End If
        End If

        If sender.Equals(Me.txt認証番号3) Then
            If Me.txt認証番号3.MaxLength = Me.txt認証番号3.Text.Length Then
                Me.txt認証番号4.Focus()
            End If
        End If

        If sender.Equals(Me.txt認証番号4) Then
            If Me.txt認証番号4.MaxLength = Me.txt認証番号4.Text.Length Then
                Me.txt認証番号5.Focus()
            End If
        End If

        If sender.Equals(Me.txt認証番号5) Then
            If Me.txt認証番号5.MaxLength = Me.txt認証番号5.Text.Length Then
                Me.txt認証番号6.Focus()
            End If
        End If

        If sender.Equals(Me.txt認証番号6) Then
            If Me.txt認証番号6.MaxLength = Me.txt認証番号6.Text.Length Then
                Me.txt認証番号7.Focus()
            End If
        End If

        If sender.Equals(Me.txt認証番号7) Then
            If Me.txt認証番号7.MaxLength = Me.txt認証番号7.Text.Length Then

            End If
        End If
    End Sub

    Private Sub checkNinsyo()
        Dim result As Boolean = m認証.Check認証番号の妥当性(txtNum事業所番号.Text, _
                                                             txt認証番号0.Text, _
                                                             txt認証番号1.Text, _
                                                             txt認証番号2.Text, _
                                                             txt認証番号3.Text, _
                                                             txt認証番号4.Text, _
                                                             txt認証番号5.Text, _
                                                             txt認証番号6.Text, _
                                                             txt認証番号7.Text, _
                                                             False)

        ' During online activation the cloud codes are ignored, so an activated code alone can
        ' enable registration.
        If mIsオンラインアクティベーション = False Then
            If result = True Then
                'クラウドコードもチェック
                If Me.chkgaltaviaクラウドサービスの利用.Checked = True Then
                    Dim cloudcode1 As String
                    Dim cloudcode2 As String
                    Dim cloudID As String

                    cloudcode1 = Me.txtクラウドコード1.Text
                    cloudcode2 = Me.txtクラウドコード2.Text
                    cloudID = ""

                    result = m認証.Checkクラウドコードの妥当性(cloudcode1, cloudcode2, cloudID)
                End If
            End If
        End If

        ' This is the only place the register button is enabled.
        Me.btn製品版登録.Enabled = result
    End Sub

    Private mIsオンラインアクティベーション As Boolean = False
    Private Sub btnアクティベーション_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox("インターネット経由でアクティベーション(認証)" & Chr(13) & "を行うために、認証サイトへ接続しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' Shared members are reset before the dialog runs so an earlier success is not reused.
            dFTPによる月額利用型アクティベーション.Isアクティベーション成功 = False
            Dim key As String = ""
            Dim fAct As New dFTPによる月額利用型アクティベーション
            dFTPによる月額利用型アクティベーション.入力_認証時の事業所番号 = Me.txtNum事業所番号.Text
            fAct.ShowDialog()
            key = dFTPによる月額利用型アクティベーション.New認証番号
            ' Failure or an empty key shows the failure dialog and leaves the boxes unchanged.
            If dFTPによる月額利用型アクティベーション.Isアクティベーション成功 = False OrElse "" = key Then
                Dim d認証不可 As New d月額利用_3_認証不可
                d認証不可.ShowDialog()
            Else
                ' Raised before filling the boxes so checkNinsyo and the register handler skip
                ' cloud logic; lowered again once registration is attempted.
                mIsオンラインアクティベーション = True
                Dim d認証OK As New d月額利用_4_認証OK
                d認証OK.ShowDialog()

                Dim ninsyobangou() As String
                ninsyobangou = Split(key, "-")
                ' A key with fewer than eight segments leaves the missing entries as Nothing
                ' instead of causing an index error.
                ReDim Preserve ninsyobangou(7)
                txt認証番号0.Text = ninsyobangou(0)
                txt認証番号1.Text = ninsyobangou(1)
                txt認証番号2.Text = ninsyobangou(2)
                txt認証番号3.Text = ninsyobangou(3)
                txt認証番号4.Text = ninsyobangou(4)
                txt認証番号5.Text = ninsyobangou(5)
                txt認証番号6.Text = ninsyobangou(6)
                txt認証番号7.Text = ninsyobangou(7)
                Call checkNinsyo()
                If btn製品版登録.Enabled = True Then
                    Call OK_Button_Click(btn製品版登録, New EventArgs)
                End If
                mIsオンラインアクティベーション = False
            End If
        End If
    End Sub


    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        If My.Computer.Clipboard.ContainsText = False Then
            Exit Sub
        End If

        Dim clipstring As String

        Dim jigyoushoNumber As String
        Dim Ninsyou As String()
        clipstring = My.Computer.Clipboard.GetText

        ' Expected clipboard text: a 10-character office number, a tab, then eight
        ' hyphen-separated segments, i.e. what Label2 writes.
        jigyoushoNumber = Mid(clipstring, 1, 10)
        Ninsyou = Split(Mid(clipstring, 12), "-")

        If 10 <> Len(jigyoushoNumber) OrElse vbTab <> Mid(clipstring, 11, 1) Then
            Exit Sub
        End If

        ' Seven or nine segments are rejected; nothing is filled in.
        If Ninsyou.Length <> 8 Then
            Exit Sub
        End If

        txtNum事業所番号.Text = jigyoushoNumber
        txt認証番号0.Text = Ninsyou(0)
        txt認証番号1.Text = Ninsyou(1)
        txt認証番号2.Text = Ninsyou(2)
        txt認証番号3.Text = Ninsyou(3)
        txt認証番号4.Text = Ninsyou(4)
        txt認証番号5.Text = Ninsyou(5)
        txt認証番号6.Text = Ninsyou(6)
        txt認証番号7.Text = Ninsyou(7)
        ' Filling the boxes already reran checkNinsyo, so the register button's state reflects the
        ' pasted values.
        If btn製品版登録.Enabled = True Then
            Call OK_Button_Click(btn製品版登録, New EventArgs)
        End If


    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Dim jigyoushoNumber As String
        jigyoushoNumber = Me.txtNum事業所番号.Text
        If 10 <> Len(jigyoushoNumber) Then
            Exit Sub
        End If

        Dim toSetClipboardString As String
        ' Same layout that Label1 reads back; copying is refused unless the office number has
        ' exactly 10 characters.
        toSetClipboardString = jigyoushoNumber & vbTab & _
            Me.txt認証番号0.Text & "-" & _
            Me.txt認証番号1.Text & "-" & _
            Me.txt認証番号2.Text & "-" & _
            Me.txt認証番号3.Text & "-" & _
            Me.txt認証番号4.Text & "-" & _
            Me.txt認証番号5.Text & "-" & _
            Me.txt認証番号6.Text & "-" & _
            Me.txt認証番号7.Text

        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(toSetClipboardString)
        Catch ex As Exception
            MsgBox("クリップボードへの保存に失敗しました")
            ' Breaks into the debugger only in debug mode.
            If fc._IsDebug Then Stop
        End Try

    End Sub

    Private Sub chkgaltaviaクラウドサービスの利用_CheckedChanged(sender As Object, e As EventArgs)
        If chkgaltaviaクラウドサービスの利用.Checked = True Then
            Dim FCC利用規約に同意 As New dFCC利用規約に同意
            ' Unless the terms are accepted the box is unchecked again, which raises this handler
            ' a second time with Checked False.
            chkgaltaviaクラウドサービスの利用.Checked = (DialogResult.Yes = FCC利用規約に同意.ShowDialog(Me))
        End If

        Call SetWindowSize()
        Call checkNinsyo()

    End Sub

    ''' <summary>
    ''' Grows the form and shows the cloud code panel and usage choices only while cloud use is
    ''' checked.
    ''' </summary>
    Private Sub SetWindowSize()
        If chkgaltaviaクラウドサービスの利用.Checked = True Then
            lbl利用規約に同意.Visible = True
            lbl注意書き.Visible = False
            Me.Height = 336
            Me.My3Dパネル1.Height = 181
            Me.pnlクラウドコード.Visible = True
            Me.grpクラウドサービス利用確認.Visible = True
        Else
            lbl利用規約に同意.Visible = False
            lbl注意書き.Visible = True
            Me.Height = 258
            Me.My3Dパネル1.Height = 98
            Me.pnlクラウドコード.Visible = False
            Me.grpクラウドサービス利用確認.Visible = False
        End If
    End Sub

    Private Sub txtクラウドコード1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtクラウドコード1.TextChanged, txtクラウドコード2.TextChanged
        ' A full first cloud code moves focus to the second; both codes rerun the validity check.
        If sender.Equals(Me.txtクラウドコード1) Then
            If Me.txtクラウドコード1.MaxLength = Me.txtクラウドコード1.Text.Length Then
                Me.txtクラウドコード2.Focus()
            End If
        End If

        Call checkNinsyo()

    End Sub


End Class
