' Builds, filters and draws the owner-drawn list of applicants shown in 申込み者リストForm. make申込み者リスト
' joins the cached people in mRiyosya with their newest row from T_施設利用管理_利用申込み and applies the
' kana-row, validity, service-type and status filters. It then groups the matches under
' tab-prefixed kana header rows, each carrying a count. Renew申込み者リスト pushes that array into
' MyNameList1, Disp行情報 paints each row from the same array, and Refresh申込み者リスト only re-reads cache
' objects when the order is unchanged. Form events change the module-level filter fields and call
' Renew again, while selection is carried between calls in Selected利用者Key and mClick直前の利用者Key.
Imports FCLib

Module m申込み者リスト
    ''' <summary>
    ''' Re-entry guard for 申込み者リストForm_MyClick; it is True only while the client's Click handler is
    ''' running.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False
    Private mIs強制クリックイベント As Boolean = False
    Public Is申込み者リストRefresh中 As Boolean = False
    ''' <summary>
    ''' Holds every displayed row, header rows included, in list order, so a MyNameList index is
    ''' used directly as an index into this array.
    ''' </summary>
    Public 申込み者リスト() As cCashRiyosya
    ''' <summary>
    ''' Counts people whose validity matches the 無効 checkbox, before the kana, service and status
    ''' filters; the footer shows it on every tab except 面談報告.
    ''' </summary>
    Public 申込み者リスト全利用者数 As Integer
    ''' <summary>
    ''' Counts people who passed every filter and were placed in the list; the footer shows it on
    ''' the 面談報告 tab.
    ''' </summary>
    Public 申込み者リスト_面談報告画面限定_利用者数 As Integer
    Private m選択済_サービス種類データ As FCLib.cComboData
    ''' <summary>
    ''' Holds the key of the row being clicked only while the client's Clicking handler runs, and is
    ''' cleared straight after.
    ''' </summary>
    Public クリックされようとしているFK_申込み者 As String
    Public mClick利用者_内部キー As String
    ''' <summary>
    ''' Key accepted by the last Clicking event; Renew申込み者リスト copies it into Selected利用者Key, and
    ''' Disp行情報 compares it with the key-move row.
    ''' </summary>
    Private mClick直前の利用者Key As String

    ''' <summary>
    ''' Creates the form on first use, wires its events and registers it with the shared list-form
    ''' collections; the combos are rebuilt only when non-Nothing combo boxes are passed, so Renew
    ''' can call this cheaply with Nothing.
    ''' </summary>
    Public Sub 申込み者リスト_Init(ByVal cmb申込み状態 As ComboBox, ByVal cmbサービス種類 As ComboBox)

        ' The form is assigned before RenewCashAnd申込み者リスト runs, so the nested Renew → Init call
        ' sees a form and does not create a second one or register it twice.
        If 申込み者リストForm Is Nothing Then

            申込み者リストForm = New f申込み者リスト

            申込み者リストForm.Icon = fc_.iアイコン関係.Getアイコン()
            申込み者リストForm.Tag = en.XXリスト表示.申込者リスト.ToString

            Call AddHandlerSub_申込み者リストForm()
            If 申込み者リスト Is Nothing Then
                ' Passing True makes the cache check skip its own rebuild and forces a full list
                ' rebuild straight after.
                Call RenewCashAnd申込み者リスト(True)
            End If
            XXリストForm_リスト.Add(申込み者リストForm)
            ' The Show delegate is stored next to the form so shared code can show or hide every
            ' list form in the same way.
            XXリストForm_Show_リスト.Add(AddressOf Show申込み者リスト)
        End If
        If cmb申込み状態 IsNot Nothing Then
            Call 申込み者リスト_make申込み状態コンボ(cmb申込み状態, Nothing)
            Call 申込み者リスト_makeサービス種類コンボ(cmbサービス種類, Nothing, 0)
        End If

    End Sub

    ''' <summary>
    ''' Hides all controls, sets the form's visibility, places it on its first show, and then turns
    ''' back on only the controls used by the current tab.
    ''' </summary>
    Public Sub Show申込み者リスト(isVisible As Boolean)
        With 申込み者リストForm
            ' Everything is hidden first so a control left visible by a previous tab does not stay
            ' on screen.
            .MyBtnLeft.Visible = False
            .MyBtnRight.Visible = False
            .chk無効.Visible = False
            .chk日付順.Visible = False
            .cmbサービス種類.Visible = False
            .cmb申込み状態.Visible = False
            .MyBtn居宅.Visible = False
            .MyBtn予防.Visible = False
            .lblサービス種類.Visible = False
            .lbl申込み状態.Visible = False
            .MyNameList1.Visible = False
            .Visible = isVisible
            ' Clearing TopMost on hide stops a hidden list from staying above other windows when
            ' it is shown again.
            If Not isVisible Then
                .TopMost = False
            Else
                ' Size and position are set only once per session, so any later move by the user
                ' is kept.
                If Not Is申込み者リスト座標初期化済み Then
                    Is申込み者リスト座標初期化済み = True
                    .ClientSize = New Size(240, 631)
                    ' Example: main form Left 100, Width 800, border 4 and list width 256 give
                    ' 1160; with a working-area right edge of 1920, the minimum is 1160 and X =
                    ' 1160 − 256 = 904. A main form near the screen edge is clamped so the list
                    ' stays on screen.
                    With メインフレームForm
                        'パレットの一番右上に表示する
                        利用者リスト_表示座標.X = Math.Min(.Left + .Width + SystemInformation.FrameBorderSize.Width + Run.申込み者リストForm.Width, My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width) - Run.申込み者リストForm.Width
                        利用者リスト_表示座標.Y = (.Top + 70) - My.Computer.Screen.WorkingArea.Top

                    End With
                    .Location = 利用者リスト_表示座標
                End If

            End If
            ' The date-order checkbox and both kana-group buttons stay hidden in the end; only the
            ' validity checkbox, service-type combo and name list are shown on every tab.
            .chk無効.Visible = True
            .chk日付順.Visible = True
            .cmbサービス種類.Visible = True

            .MyBtn居宅.Visible = False
            .MyBtn予防.Visible = False
            .lblサービス種類.Visible = True
            .chk日付順.Visible = False
            .MyNameList1.Visible = True
            ' The status filter is offered only on the 申込み管理 tab, the only tab where make申込み者リスト
            ' applies it.
            If MinorNo = en.タブシート_番号.施設管理_申込み管理 Then
                .lbl申込み状態.Visible = True
                .cmb申込み状態.Visible = True
            End If


        End With
    End Sub
    ''' <summary>
    ''' Kana filter chosen in the name list: 1 shows every row, and n &gt; 1 keeps only kana row n −
    ''' 1.
    ''' </summary>
    Public 申込み者リストYomi As Integer = 1
    ''' <summary>
    ''' The old… fields are the snapshot isNeedRenew compares against; the −1 start makes its first
    ''' comparison report a change.
    ''' </summary>
    Private old申込み者リストYomi As Integer = -1
    Public 申込み者リスト申込み状態 As String = ""
    Private old申込み者リスト申込み状態 As String = ""
    Private old申込み者リストサービス種類 As String = ""
    Public 申込み者リストサービス種類 As String = ""

    Public 申込み者リストKyotakuYobo As Integer = 0
    Private old申込み者リストKyotakuYobo As Integer = 0
    Public 申込み者リストYuko As Boolean = True
    Private old申込み者リストYuko As Boolean = True
    Public 申込み者リストSakuseibiJun As Boolean = True
    Private old申込み者リストSakuseibiJun As Boolean = True

    Private YOMI_KANA As String = "　あかさたなはまやらわ"

    ''' <summary>
    ''' Owner-draw callback for one list row. Rows whose key starts with a tab are painted as kana
    ''' group headers; other rows look up the person at the same index in 申込み者リスト and draw the name
    ''' plus tab-specific columns.
    ''' </summary>
    Public Sub Disp行情報(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics,
        ByVal Status As FCLib.en.ボタン_表示状態, ByRef cd As FCLib.cComboData, ByRef isNoDisp As Boolean)

        isNoDisp = True
        With cd
            ' Header keys are built in make申込み者リスト as tab + kana + "行" + " N名"; a key with no kana
            ' ("行…") is the overflow group and is shown as "その他".
            If "" & Chr(&H9) = Mid(.内部キー, 1, 1) Then
                isNoDisp = True
                Dim col行名 As String = Mid(.内部キー, 2)
                If "行" = Mid(col行名, 1, 1) Then
                    col行名 = "その他" & Mid(col行名, 2)
                End If
                Dim col追記 As String = ""
                ' The key is split at its first space, with the space kept on both parts: "か行 3名"
                ' gives "か行 " drawn in bold at x 10 and " 3名" drawn plain at x 60.
                If 0 < InStr(col行名, " ") Then
                    col追記 = Mid(col行名, InStr(col行名, " "))
                    col行名 = Mid(col行名, 1, InStr(col行名, " "))
                End If
                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, Color.FromArgb(&HD4, &HD8, &HDC), Color.FromArgb(&HE4, &HE6, &HE9))
                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, &H99, &HFF), 1)
                fc.gグラフィック関係.draw文字列(g, 10, 2, col行名, Color.Black, "ＭＳ ゴシック", 9, True)
                fc.gグラフィック関係.draw文字列(g, 60, 2, col追記, Color.Black, "ＭＳ ゴシック", 9, False)
                Return
            End If

        End With
        ' The list index maps straight to the array because Renew adds one list item for each
        ' non-Nothing entry and make申込み者リスト leaves no gaps.
        Dim riyosya As cCashRiyosya = 申込み者リスト(Index + 0)
        If riyosya Is Nothing Then Return

        If "" = riyosya.PK_Key Then Return
        Dim hokensyoInf As cCashHokensyo = riyosya.GetHokensyoInf
        申込み者リストForm.chk日付順.Visible = False
        Dim 指定年月日 As New Date
        Dim 被保険者証Inf As cCashHokensyo = Nothing
        Dim col確定色 As Color = Color.White
        Dim col砂時計色 As Color = Color.Black
        ' Background colour depends on the row state: grey for the selected row, light blue for
        ' the keyboard-highlighted row, white otherwise.
        Select Case Status

            Case FCLib.en.ボタン_表示状態.無し
            Case FCLib.en.ボタン_表示状態.選択
                col確定色 = Color.FromArgb(&HC0, &HC0, &HC0)
                col砂時計色 = Color.White
            Case FCLib.en.ボタン_表示状態.キー移動

                If mClick直前の利用者Key = cd.内部キー Then
                    Status = FCLib.en.ボタン_表示状態.選択
                End If

                col確定色 = Color.FromArgb(&HD1, &HEA, &HFC)
        End Select
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, col確定色, col確定色, 1)


        Dim Y As Integer = 2
        Dim col名 As Color = Color.Black
        ' On the 空床管理 tab, a name whose current certificate level contains "要支援" is drawn in blue
        ' instead of black.
        If MinorNo = en.タブシート_番号.施設管理_空床管理 Then
            Dim 要介護認定済み被保険者証Inf As cCashHokensyo = riyosya.GetHokensyoInf(fc.d日付関係.当日)
            If 0 < InStr(要介護認定済み被保険者証Inf.Yokaigodo, "要支援") Then
                col名 = Color.FromArgb(&H76, &H76, &HFA)
            End If
        End If
        fc.gグラフィック関係.draw文字列(g, 2, Y, riyosya.simei, col名, "ＭＳ ゴシック", 9, False)

        If MinorNo = en.タブシート_番号.施設管理_空床管理 Then


            Dim _指定日_空室状況 As Date = fc.d日付関係.当日
            被保険者証Inf = riyosya.GetHokensyoInf(_指定日_空室状況)
            Dim col自立 As Color = Color.FromArgb(&HFF, &HC4, &H88)
            Dim D_X As Integer = 100
            Dim D_Y As Integer = 3
            Dim D_FW As Integer = 15
            Dim D_FH As Integer = D_FW
            ' A person marked 自立 gets a green "自" badge; anyone else gets an orange "保" badge when
            ' the certificate end date is empty or earlier than today.
            If riyosya.Is自立 Then
                Dim col予防 As Color = Color.ForestGreen
                fc.gグラフィック関係.draw文字列(g, D_X, D_Y, "自", col予防, "ＭＳ ゴシック", 9, False)
                fc.gグラフィック関係.draw四角形(g, D_X - 1, D_Y - 2, D_X + D_FW - 1, D_Y + D_FH - 3, col予防, 1)
            Else
                If mAdo.isNullDate(被保険者証Inf.syuryoBi(False)) OrElse CDate(fc.d日付関係.西暦YMD(被保険者証Inf.syuryoBi(False))) < CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日())) Then
                    fc.gグラフィック関係.draw文字列(g, D_X, D_Y, "保", col自立, "ＭＳ ゴシック", 9, False)
                    fc.gグラフィック関係.draw四角形(g, D_X - 1, D_Y - 2, D_X + D_FW - 1, D_Y + D_FH - 3, col自立, 1)
                End If
            End If

            '●入所日
            Dim isValue As Boolean = False
            Dim D_日付ID As Date = riyosya.SisetuNyusyoBi
            Dim KyotakuSyuryoStr As String = ""
            Dim col腕 As Color = Color.Black
            ' The discharge date replaces the admission date only when it is set, not earlier than
            ' admission, and already past; it is then drawn in maroon with " (退)". Otherwise the
            ' admission date is shown, or nothing if it is empty.
            If Not mAdo.isNullDate(riyosya.SisetuTaisyoBi) AndAlso riyosya.SisetuNyusyoBi <= riyosya.SisetuTaisyoBi AndAlso riyosya.SisetuTaisyoBi < fc.d日付関係.当日 Then
                col腕 = Color.Maroon
                D_日付ID = riyosya.SisetuTaisyoBi
                KyotakuSyuryoStr = " (退)"
            End If
            If Not mAdo.isNullDate(D_日付ID) Then
                Dim s As String = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(D_日付ID) & KyotakuSyuryoStr
                fc.gグラフィック関係.draw文字列(g, 130, Y, s, col腕, "ＭＳ ゴシック", 9, False)
            End If
        Else

            col砂時計色 = Color.Black
            Dim Disp文字 As String = ""
            Dim col予定年月日 As String = ""
            Dim col時計色 As Color = Color.Black
            ' The status column text is picked by keyword: "面談", "判定" or "入所" give a waiting label
            ' plus the date stored by make申込み者リスト, and the 生活介護 edition says 入居 instead of 入所.
            If 0 < InStr(riyosya.施設利用_申込み状態, "面談") Then
                Disp文字 = "面談待ち"

                Disp文字 = Disp文字 & fc.d日付関係.__和暦MD_MyDate内部用(riyosya.施設利用_申込み状態の年月日, col予定年月日)

            ElseIf 0 < InStr(riyosya.施設利用_申込み状態, "判定") Then
                Disp文字 = "判定待ち"

                Disp文字 = Disp文字 & fc.d日付関係.__和暦MD_MyDate内部用(riyosya.施設利用_申込み状態の年月日, col予定年月日)
            ElseIf 0 < InStr(riyosya.施設利用_申込み状態, "入所") Then
                Disp文字 = "入所待ち"

                If fc.Is生活介護版 Then Disp文字 = Replace(Disp文字, "入所", "入居")
                Disp文字 = Disp文字 & fc.d日付関係.__和暦MD_MyDate内部用(riyosya.施設利用_申込み状態の年月日, col予定年月日)
            ElseIf "" <> riyosya.施設利用_申込み状態 Then
                Disp文字 = "キャンセル"

                If "" <> riyosya.施設利用_申込み状態 Then
                    Disp文字 = Disp文字 & ":" & Mid(riyosya.施設利用_申込み状態, 1, 4)
                Else
                    Disp文字 = Disp文字 & fc.d日付関係.__和暦MD_MyDate内部用(riyosya.施設利用_申込み状態の年月日, col予定年月日)
                End If
            End If
            fc.gグラフィック関係.draw文字列(g, 115, Y, Disp文字, col砂時計色, "ＭＳ ゴシック", 9, False)
        End If


    End Sub
    ''' <summary>
    ''' Wires every form event to this module; it is called once from 申込み者リスト_Init, so calling it
    ''' again would make each handler fire twice.
    ''' </summary>
    Public Sub AddHandlerSub_申込み者リストForm()
        AddHandler 申込み者リストForm.MyNameList1._MyClicking, AddressOf 申込み者リストForm_MyClicking
        AddHandler 申込み者リストForm.MyNameList1._MyClick, AddressOf 申込み者リストForm_MyClick
        AddHandler 申込み者リストForm.MyNameList1._MySelectYomi, AddressOf 申込み者リストForm_MySelectYomi

        AddHandler 申込み者リストForm.MyBtn居宅._MyClicking, AddressOf 申込み者リストForm_居宅ボタン_Clicking
        AddHandler 申込み者リストForm.MyBtn予防._MyClicking, AddressOf 申込み者リストForm_予防ボタン_Clicking
        AddHandler 申込み者リストForm.chk無効.Click, AddressOf 申込み者リストForm_無効_Click
        AddHandler 申込み者リストForm.chk日付順.Click, AddressOf 申込み者リストForm_作成日順_Click
        AddHandler 申込み者リストForm.cmb申込み状態.SelectedIndexChanged, AddressOf 申込み者リストForm_cmb申込み状態Click
        AddHandler 申込み者リストForm.cmbサービス種類.SelectedIndexChanged, AddressOf 申込み者リストForm_cmbサービス種類_Click


    End Sub
    ''' <summary>
    ''' Lets the click through only for keys starting with "KY", so header rows and any other keys
    ''' cannot be selected. The client screen can then veto the click through isCancel while
    ''' クリックされようとしているFK_申込み者 holds the target key.
    ''' </summary>
    Private Sub 申込み者リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As FCLib.cComboData, ByRef クリック直前のObj As FCLib.cComboData, ByRef クリックされようとしているObj As FCLib.cComboData)
        If クライアントClass Is Nothing Then Return

        If "KY" <> Mid(クリックされようとしているObj.内部キー, 1, 2) Then isCancel = True : Return

        クリックされようとしているFK_申込み者 = クリックされようとしているObj.内部キー
        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        クリックされようとしているFK_申込み者 = ""
        If isCancel Then Return
        ' Remembering the accepted key lets Renew申込み者リスト restore this selection even if the list
        ' is rebuilt before MyClick runs.
        If クリックされようとしているObj Is Nothing = False Then mClick直前の利用者Key = クリックされようとしているObj.内部キー
        Return
    End Sub

    ''' <summary>
    ''' Forwards a new selection to the client screen once; clicking the row that is already
    ''' selected does nothing.
    ''' </summary>
    Private Sub 申込み者リストForm_MyClick(ByVal Index As Integer, ByRef obj As FCLib.cComboData)
        If クライアントClass Is Nothing Then Return

        '再帰呼び出し回避
        If mIs再帰呼び出し回避 Then Return
        mIs再帰呼び出し回避 = True

        If Selected利用者Key <> obj.内部キー Then

            ' Wait cursors cover both the client form and the list for the whole client Click, and
            ' the Using blocks restore them even if it fails.
            Using New cWaitカーソル(クライアントForm, True)
                Using New cWaitカーソル(申込み者リストForm, True)
                    Selected利用者Key = obj.内部キー
                    クライアントClass.カテゴリ別共通リスト_Click(Selected利用者Key)
                End Using
            End Using


        End If

        mIs再帰呼び出し回避 = False
    End Sub


    ''' <summary>
    ''' Choosing a kana tab stores its index as the filter and forces a full rebuild, with index 1
    ''' meaning all.
    ''' </summary>
    Private Sub 申込み者リストForm_MySelectYomi(ByVal Index As Integer)

        申込み者リストYomi = Index

        Renew申込み者リスト(, , , True)

    End Sub


    ''' <summary>
    ''' The 居宅 and 予防 buttons act as a mutually exclusive toggle on 申込み者リストKyotakuYobo (0 none, 1
    ''' 居宅, 2 予防), and selecting one clears the other.
    ''' </summary>
    Private Sub 申込み者リストForm_居宅ボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then
            申込み者リストKyotakuYobo = 0
        Else
            申込み者リストKyotakuYobo = 1
            申込み者リストForm.MyBtn予防._MyIs選択状態 = False
            申込み者リストForm.MyBtn予防.Refresh()
        End If
        Renew申込み者リスト(, , , True)
        ' When the button was already selected, it is cleared by hand and the click is cancelled,
        ' so MyButton does not toggle it back on.
        If sender._MyIs選択状態 Then
            sender._MyIs選択状態 = False : sender.Refresh()
            isCancel = True
        End If
    End Sub

    Private Sub 申込み者リストForm_予防ボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then
            申込み者リストKyotakuYobo = 0
        Else
            申込み者リストKyotakuYobo = 2
            申込み者リストForm.MyBtn居宅._MyIs選択状態 = False
            申込み者リストForm.MyBtn居宅.Refresh()
        End If
        Renew申込み者リスト(, , , True)
        If sender._MyIs選択状態 Then
            sender._MyIs選択状態 = False : sender.Refresh()
            isCancel = True
        End If
    End Sub
    ''' <summary>
    ''' Selects the service-type combo item whose key converts to the given date, raising
    ''' mIs強制クリックイベント around the assignment that fires SelectedIndexChanged.
    ''' </summary>
    Public Sub Select基準年月(i基準年月_初日 As Date)
        If 申込み者リストForm Is Nothing Then Return

        For Each d As FCLib.cComboData In 申込み者リストForm.cmbサービス種類.Items
            If DateJp.CDate(d.内部キー) = i基準年月_初日 Then
                mIs強制クリックイベント = True
                申込み者リストForm.cmbサービス種類.SelectedItem = d
                mIs強制クリックイベント = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Ignores events while the combo is hidden or has no selection, and rebuilds only when the key
    ''' really changes, so reassigning the same item costs nothing.
    ''' </summary>
    Private Sub 申込み者リストForm_cmbサービス種類_Click(sender As Object, e As EventArgs)
        Dim cmb As ComboBox = sender
        If Not (cmb.Visible) Or 0 > cmb.SelectedIndex Then Return
        Dim IkouSyubetu As String
        IkouSyubetu = DirectCast(cmb.SelectedItem, FCLib.cComboData).内部キー
        If IkouSyubetu <> 申込み者リストサービス種類 Then
            申込み者リストサービス種類 = IkouSyubetu
            Call Renew申込み者リスト(, , , True)
        End If
    End Sub
    Private Sub 申込み者リストForm_cmb申込み状態Click(sender As Object, e As EventArgs)
        Dim cmb As ComboBox = sender
        If Not (cmb.Visible) Or 0 > cmb.SelectedIndex Then Return
        Dim Taisyoujoutai As String
        Taisyoujoutai = DirectCast(cmb.SelectedItem, FCLib.cComboData).内部キー
        If Taisyoujoutai <> 申込み者リスト申込み状態 Then
            申込み者リスト申込み状態 = Taisyoujoutai
            Call Renew申込み者リスト(, , , True)
        End If
    End Sub
    ''' <summary>
    ''' The checkbox shows invalid entries, so the stored flag is its inverse: checked sets
    ''' 申込み者リストYuko to False, and make申込み者リスト then keeps only people whose IsYuko is False.
    ''' </summary>
    Public Sub 申込み者リストForm_無効_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim chk As CheckBox = sender
        If Not chk.Visible Then Return
        Dim isValue As Boolean = Not chk.Checked
        If isValue <> 申込み者リストYuko Then
            申込み者リストYuko = isValue

            Call Renew申込み者リスト(, , , True)
        End If

    End Sub

    Public Sub 申込み者リストForm_作成日順_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox = sender
        If Not chk.Visible Then Return
        Dim isValue As Boolean = Not chk.Checked
        If isValue <> 申込み者リストSakuseibiJun Then
            申込み者リストSakuseibiJun = isValue

            Call Renew申込み者リスト(, , , True)
        End If
    End Sub
    ''' <summary>
    ''' Clears the selection everywhere, including the pending click key, so a later Renew does not
    ''' restore it.
    ''' </summary>
    Public Sub UnSelect申込み者リスト()
        If 申込み者リストForm Is Nothing Then Return

        mClick直前の利用者Key = ""
        Selected利用者Key = ""
        申込み者リストForm.MyNameList1.MySelectList1.ListIndex = -1
    End Sub
    ''' <summary>
    ''' Lighter update for when membership and order are unchanged: each array entry is replaced
    ''' with the current cache object, and the list is redrawn or re-pointed at the selected person.
    ''' </summary>
    Public Sub Refresh申込み者リスト()
        If 申込み者リストForm Is Nothing Then Return

        ' Setting ListIndex to −1 may raise list events, so the selected key is saved first and
        ' put back afterwards.
        Dim bak利用者Key As String = Selected利用者Key
        mClick直前の利用者Key = ""
        申込み者リストForm.MyNameList1.MySelectList1.ListIndex = -1
        Selected利用者Key = bak利用者Key

        Is申込み者リストRefresh中 = True

        Dim sel As Integer = 申込み者リストForm.MyNameList1.ListIndex
        Dim indexNo As Integer = -1
        ' Array index equals list index here, so the position found can be assigned to ListIndex
        ' directly; −1 means the selected person is no longer listed.
        For i As Integer = 0 To 申込み者リスト.Length - 1
            If 申込み者リスト(i) Is Nothing Then Continue For
            申込み者リスト(i) = mCashManager.Get利用者情報(申込み者リスト(i).PK_Key)
            If "" <> Selected利用者Key AndAlso Selected利用者Key = 申込み者リスト(i).PK_Key Then
                indexNo = i
            End If
        Next

        ' If the selection has not moved, a repaint is enough; otherwise setting ListIndex moves
        ' the highlight, or clears it when indexNo is −1.
        If indexNo >= 0 AndAlso indexNo = sel Then
            申込み者リストForm.MyNameList1.Refresh()

        Else
            申込み者リストForm.MyNameList1.ListIndex = indexNo
        End If

        Is申込み者リストRefresh中 = False

    End Sub

    ''' <summary>
    ''' Consumes the cache manager's person-update flag and reacts to it; it returns True when an
    ''' update was pending, even if isNoUpdate suppressed the list work.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        Dim isUpdate As Boolean = False
        Dim 更新状態 As FCLib.en.キャッシュ更新状態 = mCashManager.IsCash更新あり_利用者情報
        ' The flag is reset before any work, so each change is handled once, even if the rebuild
        ' below fails.
        mCashManager.IsCash更新あり_利用者情報 = 0
        If 更新状態 = 1 Then
            If Not isNoUpdate Then
                ' State 1: the array is rebuilt; a different length forces a full Renew, and equal
                ' lengths are checked key by key against the list items in order.
                Dim oldCount As Integer = 申込み者リスト.Length
                Call make申込み者リスト()
                If oldCount <> 申込み者リスト.Length Then
                    Debug.Print("自動キャッシュ更新：申込み者リストReNew")
                    Call Renew申込み者リスト(, , , True)
                Else
                    Dim isChanged As Boolean = False
                    Dim listNo As Integer = -1
                    ' listNo counts only non-Nothing entries, matching how Renew added them, so
                    ' the first key mismatch means the order changed and a full rebuild is needed.
                    For i As Integer = 0 To 申込み者リスト.Length - 1
                        If 申込み者リスト(i) Is Nothing Then Continue For
                        listNo += 1
                        If 申込み者リストForm IsNot Nothing AndAlso listNo < 申込み者リストForm.MyNameList1.MySelectList1.List.Count AndAlso 申込み者リスト(i).PK_Key <> 申込み者リストForm.MyNameList1.MySelectList1.List(listNo).内部キー Then
                            isChanged = True
                            Exit For
                        End If
                    Next
                    If isChanged Then
                        Call Renew申込み者リスト(, , , True)
                    Else
                        Debug.Print("自動キャッシュ更新：申込み者リストRefresh")
                        Call Refresh申込み者リスト()
                    End If
                End If
            End If
            isUpdate = True
        ElseIf 更新状態 = 2 Then
            If Not isNoUpdate Then Call Renew申込み者リスト(, , , True)
            isUpdate = True
        End If
        Return isUpdate
    End Function

    ''' <summary>
    ''' With isRenew True, the cache check only clears the flag and the explicit full Renew below
    ''' does the work; with False, the cache check rebuilds or refreshes on its own.
    ''' </summary>
    Public Sub RenewCashAnd申込み者リスト(Optional ByVal isRenew As Boolean = False)
        Call キャッシュ自動更新(isRenew)
        If isRenew Then Call Renew申込み者リスト(, , , isRenew)
    End Sub

    ''' <summary>
    ''' Makes sure the form exists, applies any tab numbers passed in, rebuilds 申込み者リスト and copies
    ''' it into MyNameList1, either updating rows in place or, for an empty list or isRenew,
    ''' clearing and re-adding them all.
    ''' </summary>
    Public Sub Renew申込み者リスト(
                                        Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化,
                                        Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化,
                                        Optional ByVal iPageNo As Integer = -1,
                                        Optional ByVal isRenew As Boolean = False
                                        )

        申込み者リスト_Init(Nothing, Nothing)

        ' A click accepted before this rebuild becomes the selection, so the highlight follows it
        ' into the new list.
        If mClick直前の利用者Key <> "" Then
            Selected利用者Key = mClick直前の利用者Key
            mClick直前の利用者Key = ""
        End If
        If 申込み者リストForm Is Nothing Then Return

        Dim nameList As MyNameList = 申込み者リストForm.MyNameList1
        If nameList Is Nothing Then
            MsgBox("MyNameListのインスタンスがNothing")
            If fc._IsDebug() Then Stop
        End If
        ' Only non-negative arguments overwrite the shared tab state; the defaults leave MajorNo,
        ' MinorNo and PageNo unchanged.
        If iMajorNo >= 0 Then MajorNo = iMajorNo
        If iMinorNo >= 0 Then MinorNo = iMinorNo
        If iPageNo >= 0 Then PageNo = iPageNo
        With nameList
            Call make申込み者リスト()
            ' An empty list cannot be updated in place, so it is treated as a full rebuild; that
            ' also enables restoring the selection below.
            If .ListCount = 0 Or isRenew Then
                isRenew = True
                .ListClear()
            End If
            .BeginUpdate()

            Dim dataCount As Integer = 0
            Dim Selected_Namesakinoindex As Integer = -1

            Dim ListMaxCount As Integer = .ListCount

            Dim _Riyosya As cCashRiyosya
            For Each _Riyosya In 申込み者リスト
                If _Riyosya Is Nothing Then Continue For

                Dim col名 As String = _Riyosya.simei
                Dim col名色 As Color = Color.Black
                Dim do担当者 As String = _Riyosya.TantosyaSimei
                Dim col背景 As Color = Run.Get背景色と枠色(Run.MajorNo)
                ' Each item is keyed by PK_Key, so header rows carry their tab-prefixed key into
                ' Disp行情報 and the Clicking filter.
                Dim c As New FCLib.cComboData(Chr(0), _Riyosya.PK_Key)

                c.表示テキスト情報 = New List(Of FCLib.cComboData.ComboTextItem)
                Dim ti As New FCLib.cComboData.ComboTextItem
                ti.表示位置 = 2
                ti.表示色 = col名色
                ' The stored text is Chr(0), a space and at most eight name characters; the
                ' visible row is painted by Disp行情報.
                ti.表示テキスト = String.Format("{0} {1}", Chr(0), Mid(col名, 1, 8))
                c.表示テキスト情報.Add(ti)

                ' Rows past the current count are appended, and existing positions are overwritten
                ' by index, so position i always matches 申込み者リスト's i-th non-Nothing entry.
                If isRenew Or ListMaxCount <= dataCount Then
                    .ListAdd(c)
                Else
                    .ListUpd(dataCount, c)
                End If
                If Selected利用者Key = _Riyosya.PK_Key Then
                    Selected_Namesakinoindex = dataCount
                End If
                dataCount += 1
            Next
            ' Deleting runs from the last index down to dataCount, so removing one row does not
            ' shift the indices still to be removed.
            If UBound(申込み者リスト) - 1 < .ListCount Then
                For i As Integer = .ListCount - 1 To dataCount Step -1
                    .ListDel(i)
                Next
            End If

            .EndUpdate()

            ' The selection is restored only after a full rebuild; an in-place update keeps
            ' whatever the list already had selected.
            If isRenew Then
                If 0 <= Selected_Namesakinoindex Then
                    .ListIndex = Selected_Namesakinoindex
                End If
            End If
        End With


    End Sub


    ''' <summary>
    ''' Newest application per person: key, status text, the date that belongs to that status, and
    ''' the requested service code.
    ''' </summary>
    Private Structure DB申込み利用者_データ
        Dim FK_利用者 As String
        Dim 申込み状態 As String
        Dim 申込み状態の年月日 As Date

        Dim intサービス種類 As Integer
    End Structure
    ''' <summary>
    ''' Reports whether isRenew is set or any filter differs from the last snapshot, and then
    ''' updates the snapshot, so a second call with the same filters returns False.
    ''' </summary>
    Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
        Dim sRtn As Boolean = False

        If isRenew Then sRtn = True
        If 申込み者リストYomi <> old申込み者リストYomi Or 申込み者リスト申込み状態 <> old申込み者リスト申込み状態 Or 申込み者リストサービス種類 <> old申込み者リストサービス種類 Or 申込み者リストKyotakuYobo <> old申込み者リストKyotakuYobo Or 申込み者リストSakuseibiJun <> old申込み者リストSakuseibiJun Or 申込み者リストYuko <> old申込み者リストYuko Then sRtn = True

        old申込み者リストYomi = 申込み者リストYomi
        old申込み者リスト申込み状態 = 申込み者リスト申込み状態
        old申込み者リストサービス種類 = 申込み者リストサービス種類
        old申込み者リストKyotakuYobo = 申込み者リストKyotakuYobo
        old申込み者リストSakuseibiJun = 申込み者リストSakuseibiJun
        old申込み者リストYuko = 申込み者リストYuko
        Return sRtn

    End Function
    ''' <summary>
    ''' Rebuilds 申込み者リスト from the cache and the application table, clearing and setting each
    ''' person's 施設利用_申込み状態 fields as a side effect, and ends with a trimmed array of kana headers
    ''' and people, each header holding its member count.
    ''' </summary>
    Private Sub make申込み者リスト()

        If mRiyosya Is Nothing Then
            ReDim 申込み者リスト(-1)
            Return
        End If
        ' Worst-case size: every person plus spare header slots, with 11 extras when all kana rows
        ' are shown so all 11 headers fit. With 50 people the array holds 62 slots before
        ' trimming.
        ReDim 申込み者リスト(UBound(mRiyosya) + 2)

        If 申込み者リストYomi = 1 Then
            ReDim 申込み者リスト(UBound(mRiyosya) + 11)
        End If
        Dim indexNo As Integer = -1

        '申込み中の取得
        Dim uke_A_List As New List(Of DB申込み利用者_データ)
        ' Rows come in descending application number, and a person already collected is skipped,
        ' so only the newest application per person is kept.
        For Each gAdo As cAdo In (New SelectAll("T_施設利用管理_利用申込み", "", "[申込み番号] desc", Nothing))

            Dim bKari As Boolean = False
            For i As Integer = 0 To uke_A_List.Count - 1
                If uke_A_List(i).FK_利用者 = gAdo.GetString("FK_利用者") Then bKari = True : Exit For
            Next
            If bKari = False Then
                Dim uke_A_rec As New DB申込み利用者_データ
                uke_A_rec.FK_利用者 = gAdo.GetString("FK_利用者")
                uke_A_rec.申込み状態 = gAdo.GetString("申込み状態")
                ' Status decides which date column is kept: interview, judgement, admission wait
                ' or, for anything else, cancellation.
                If 0 < InStr(uke_A_rec.申込み状態, "面談") Then
                    uke_A_rec.申込み状態の年月日 = gAdo.GetDate("面談予定日")
                ElseIf 0 < InStr(uke_A_rec.申込み状態, "判定") Then
                    uke_A_rec.申込み状態の年月日 = gAdo.GetDate("判定会予定日")
                ElseIf 0 < InStr(uke_A_rec.申込み状態, "入所") Then
                    uke_A_rec.申込み状態の年月日 = gAdo.GetDate("入所待ち予定日")
                Else
                    uke_A_rec.申込み状態の年月日 = gAdo.GetDate("キャンセル日")
                End If

                ' The requested service is kept as an integer so it can be compared with the
                ' numeric key of the service-type combo.
                uke_A_rec.intサービス種類 = fc.ToInt(gAdo.GetString("希望サービス"), False)

                uke_A_List.Add(uke_A_rec)

            End If


        Next

        ' One flag per kana header index 0–11, set once its header row has been inserted, so each
        ' header appears at most once.
        Dim blnListAIoUseFlg() As Boolean = {False, False, False, False, False, False, False, False, False, False, False, False}
        ' Index 1–10 list the kana for each row; 0 is a sentinel, and people matching no row end
        ' up in index 11.
        Dim YomiID() As String = {"", "あいうえお", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", "たちつてとだぢづでど", "なにぬねの", "はひふへほばびぶべぼぱぴぷぺぽ", "まみむめも", "やゆよ", "らりるれろ", "わ"}

        申込み者リスト全利用者数 = 0
        申込み者リスト_面談報告画面限定_利用者数 = 0
        Dim YomiIndex As Integer = 0
        For index_r As Integer = 0 To UBound(mRiyosya)
            Dim _Riyosya As cCashRiyosya = mRiyosya(index_r)

            If _Riyosya Is Nothing OrElse "" = _Riyosya.PK_Key Then Continue For
            ' Searches kana rows from 10 down to 1 for the hiragana form of the first KanaSei
            ' character; a person with no reading or an unlisted first character drops to 0.
            YomiIndex = 10
            Do
                If "" <> Mid(_Riyosya.KanaSei, 1, 1) AndAlso InStr(YomiID(YomiIndex), fc.s文字関係.To全角ひらがな(Mid(_Riyosya.KanaSei, 1, 1))) > 0 Then
                    Exit Do
                End If
                YomiIndex -= 1
            Loop While 0 < YomiIndex

            ' Index 11 has no character in "あかさたなはまやらわ", so its header key becomes tab + "行",
            ' which Disp行情報 shows as "その他".
            If YomiIndex = 0 Then YomiIndex = 11  'その他

            Dim nyuuryoku_kanou As Boolean = True
            ' The validity filter is applied before the total count, so the full count ignores the
            ' kana, service and status filters.
            If _Riyosya.IsYuko <> 申込み者リストYuko Then nyuuryoku_kanou = False
            If nyuuryoku_kanou Then
                申込み者リスト全利用者数 += 1
            End If

            ' With a kana tab n > 1, only people in row n − 1 stay; tab 3, for example, keeps only
            ' the か row.
            If 1 < 申込み者リストYomi Then
                If YomiIndex <= 0 OrElse Not (申込み者リストYomi = 1 Or YomiIndex = 申込み者リストYomi - 1) Then
                    nyuuryoku_kanou = False
                End If
            End If
            ' Status fields are cleared on the shared cache object, so a person filtered out this
            ' time does not keep an old status for Disp行情報.
            _Riyosya.施設利用_申込み状態 = ""
            _Riyosya.施設利用_申込み状態の年月日 = Nothing
            Dim target_coubone As String = 申込み者リスト申込み状態
            If MinorNo = en.タブシート_番号.施設管理_面談報告 Then target_coubone = "面談待ち"
            If nyuuryoku_kanou Then
                nyuuryoku_kanou = False

                Dim isHit As Boolean = False
                For Each u_rec As DB申込み利用者_データ In uke_A_List

                    ' For a matching application, the service filter (when set) must equal its
                    ' service code, and on the 申込み管理 tab a non-empty status filter must equal its
                    ' status text exactly.
                    If _Riyosya.PK_Key = u_rec.FK_利用者 Then
                        isHit = True

                        If "" <> 申込み者リストサービス種類 Then
                            If fc.ToInt(申込み者リストサービス種類, False) = u_rec.intサービス種類 Then
                                nyuuryoku_kanou = True
                            End If
                        Else
                            nyuuryoku_kanou = True
                        End If
                        If MinorNo = en.タブシート_番号.施設管理_面談報告 Then
                            If target_coubone <> u_rec.申込み状態 AndAlso "判定会待ち" <> u_rec.申込み状態 Then
                            End If
                        Else
                            If MinorNo = en.タブシート_番号.施設管理_申込み管理 Then
                                If "" <> target_coubone AndAlso target_coubone <> u_rec.申込み状態 Then
                                    nyuuryoku_kanou = False
                                End If
                            End If
                        End If

                        If nyuuryoku_kanou Then
                            _Riyosya.施設利用_申込み状態 = u_rec.申込み状態
                            _Riyosya.施設利用_申込み状態の年月日 = u_rec.申込み状態の年月日
                        End If
                        Exit For
                    End If
                Next
                ' People with no application are listed only when neither a service nor a status
                ' filter is active.
                If Not isHit Then
                    If "" = 申込み者リストサービス種類 Then
                        If "" = target_coubone Then
                            nyuuryoku_kanou = True
                        End If
                    End If
                End If
            End If

            If nyuuryoku_kanou Then
                申込み者リスト_面談報告画面限定_利用者数 += 1
                ' When all rows are shown, headers for every earlier unused row are inserted too,
                ' so empty groups still appear in kana order; with a kana tab, only this row's
                ' header is added.
                If blnListAIoUseFlg(YomiIndex) = False Then
                    Dim Riyosya As New cCashRiyosya
                    Dim start As Integer = 1
                    If 1 = 申込み者リストYomi Then
                        start = 1
                    Else
                        start = YomiIndex
                    End If
                    For iStart As Integer = start To YomiIndex
                        If blnListAIoUseFlg(iStart) = False Then
                            blnListAIoUseFlg(iStart) = True
                            indexNo += 1
                            Riyosya = New cCashRiyosya
                            With Riyosya
                                .PK_Key = Chr(&H9) & Mid("あかさたなはまやらわ", iStart, 1) & "行"
                            End With
                            申込み者リスト(indexNo) = Riyosya
                        End If
                    Next
                End If
                indexNo += 1
                _Riyosya.YomiIndex = YomiIndex
                申込み者リスト(indexNo) = _Riyosya
            End If
        Next
        ' With all rows shown, headers still missing, including the trailing ones, are appended so
        ' the list always has all 11 groups.
        If 1 = 申込み者リストYomi Then
            For i As Integer = 1 To blnListAIoUseFlg.Length - 1
                If blnListAIoUseFlg(i) = False Then
                    indexNo += 1
                    Dim Riyosya As New cCashRiyosya
                    With Riyosya
                        .PK_Key = Chr(&H9) & Mid("あかさたなはまやらわ", i, 1) & "行"
                    End With
                    申込み者リスト(indexNo) = Riyosya
                End If
            Next
        End If
        ' Trims the array to the slots actually used, which makes the array index equal the list
        ' position later on.
        ReDim Preserve 申込み者リスト(indexNo)

        indexNo = 0
        ' Walks backwards, counting people until a header is met, then appends " N名" to that
        ' header; a header followed directly by another header gets " 0名".
        For i As Integer = UBound(申込み者リスト) To 0 Step -1

            If 申込み者リスト(i) Is Nothing Then Continue For
            If Chr(&H9) = Mid(申込み者リスト(i).PK_Key, 1, 1) Then
                申込み者リスト(i).PK_Key &= " " & indexNo & "名"
                indexNo = 0
            Else
                indexNo += 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Paints the column titles above the list, placed to match the columns Disp行情報 draws for the
    ''' same tab.
    ''' </summary>
    Public Sub 申込み者リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByVal i表面色 As Color)

        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(&HD4, &HD8, &HDC), Color.FromArgb(&HE4, &HE6, &HE9))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)

        Dim Y As Integer = 4
        Dim col名 As String = ("利用者名")
        fc.gグラフィック関係.draw文字列(g, 10, Y, col名, Color.Black, "ＭＳ ゴシック", 9, True)
        ' The 空床管理 tab titles the admission/discharge date column, with 入・退居 wording for the 生活介護
        ' edition; other tabs title the status column.
        If MinorNo = en.タブシート_番号.施設管理_空床管理 Then

            Dim disp As String = IIf(fc.Is生活介護版, "入・退居日", "入・退所日")
            fc.gグラフィック関係.draw文字列(g, 130, Y, disp, i表面色, "ＭＳ ゴシック", 9, True)
        Else
            fc.gグラフィック関係.draw文字列(g, 150, Y, "状態", i表面色, "ＭＳ ゴシック", 9, True)
        End If

    End Sub

    '----------------------------------------------------------------------------
    '   機能：My3D.パネル（フッダー）に文字列描画する
    '   引数：[IN]    パネル、グラフィックスオブジェクト、色
    '----------------------------------------------------------------------------
    Public Sub 申込み者リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByVal i表面色 As Color)

        '背景塗りつぶし
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)

        '表示文字列生成
        Dim str As String = "全利用者数：" & Format(CInt(IIf(MinorNo = en.タブシート_番号.施設管理_面談報告, 申込み者リスト_面談報告画面限定_利用者数, 申込み者リスト全利用者数)), "##,##0") & "名"

        '描画文字列のサイズを取得
        Dim font As New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        ' Shows the filtered count on the 面談報告 tab and the validity count elsewhere, formatted
        ' with thousands separators (1234 → "1,234"); the measured width right-aligns the text 8
        ' pixels from the edge.
        Dim size As SizeF = g.MeasureString(str, font)

        '生成した文字列を描画
        fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(size.Width) - 8, 4, str, Color.Black, font)
        ' The font is created by this method, so it is disposed here after drawing.
        font.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the service-type combo with a blank "(サービス種類)" entry plus only those codes for which
    ''' the cache manager has a company office, and then selects the entry matching iサービス種類, or the
    ''' first entry.
    ''' </summary>
    Public Sub 申込み者リスト_makeサービス種類コンボ(cmbサービス種類 As ComboBox, Optional ByVal i指定年月日 As Date = Nothing, Optional ByVal iサービス種類 As Integer = 0)
        If cmbサービス種類 Is Nothing Then Return

        If mAdo.isNullDate(i指定年月日) Then

            i指定年月日 = fc.d日付関係.月初(fc.d日付関係.当日(False))

        End If

        ' The 生活介護 edition swaps the list for the two codes that belong to its certified facility
        ' type; without one of those certifications, the standard list is kept.
        Dim サービス種類一覧 As String() = {"11.訪問介護", "12.訪問入浴", "13.訪問看護", "14.訪問リハビリ", "15.通所介護", "16.通所リハビリ", "17.福祉用具貸与", "21.短期入所", "22.短期老健", "31.療養指導", "51.老人福祉施設", "54.老人福祉施設", "52.老人保健施設", "71.夜間訪問", "72.認知通所"}
        If fc.Is生活介護版 Then
            If Is認証_生活介護版_GH Then
                サービス種類一覧 = {"32.ｸﾞﾙｰﾌﾟﾎｰﾑ", "38.GH(短期)"}
            ElseIf Is認証_生活介護版_地域特定施設 Then
                サービス種類一覧 = {"36.地域特定", "28.地域特定(短期)"}
            ElseIf Is認証_生活介護版_特定施設 Then
                サービス種類一覧 = {"33.特定施設", "27.特定施設(短期)"}
            End If
        End If

        Dim new表示内容 As New List(Of FCLib.cComboData)

        ' The empty key means "no service filter" in make申込み者リスト.
        new表示内容.Add(New FCLib.cComboData("(サービス種類)", ""))
        For Each s As String In サービス種類一覧

            ' fc.ToInt turns each label into the numeric code used both for the office lookup and
            ' as the item key.
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(s, False)) Then
                new表示内容.Add(New FCLib.cComboData(s, fc.ToInt(s, False)))
            End If
        Next
        With cmbサービス種類

            .Items.Clear()
            Dim 選択済_サービス種類データ As FCLib.cComboData = Nothing
            For Each c As FCLib.cComboData In new表示内容

                .Items.Add(c)
                If iサービス種類 = fc.ToInt(c.内部キー, False) Then
                    選択済_サービス種類データ = c
                End If
            Next
            ' Setting the selection raises SelectedIndexChanged, whose handler does nothing while
            ' the combo is hidden.
            If 選択済_サービス種類データ Is Nothing Then
                .SelectedIndex = 0
            Else
                .SelectedItem = 選択済_サービス種類データ
            End If
        End With

    End Sub

    ''' <summary>
    ''' Fills the status combo with a fixed set of choices and selects "(全ての状態)", whose empty key
    ''' turns the status filter off.
    ''' </summary>
    Public Sub 申込み者リスト_make申込み状態コンボ(cmb申込み状態 As ComboBox, Optional ByVal i指定年月日 As Date = Nothing)
        If cmb申込み状態 Is Nothing Then Return

        If mAdo.isNullDate(i指定年月日) Then

            i指定年月日 = fc.d日付関係.月初(fc.d日付関係.当日(False))

        End If

        With cmb申込み状態

            .Items.Clear()
            ' Display text and key can differ: the key must equal the 申込み状態 text stored in the
            ' application table, because make申込み者リスト compares them exactly.
            .Items.Add(New FCLib.cComboData("(全ての状態)", ""))

            .Items.Add(New FCLib.cComboData("面談待ち", "面談待ち"))
            ' "判定待ち" filters on "判定会待ち", and "キャンセル" filters on "その他".
            .Items.Add(New FCLib.cComboData("判定待ち", "判定会待ち"))
            .Items.Add(New FCLib.cComboData(IIf(fc.Is生活介護版, "入居待ち", "入所待ち"), "入所待ち"))
            .Items.Add(New FCLib.cComboData("キャンセル", "その他"))

            .SelectedIndex = 0
        End With

    End Sub

End Module
