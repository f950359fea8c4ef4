' Handles the schedule screen's responses to deletion and to the user list, paints the blue
' divider lines, drags a floating copy of a service-type button onto the view, builds a log string
' of the month's plan rows, and runs the special medical-fee dialogs. The drag shares its state
' through fields. set座標_開始 sets the caption, saved caption, focus number and position. MouseDown
' records the grab offset, MouseMove moves the copy and sets mIsDragInView, and MouseUp reads and
' clears that flag to build a provisional schedule. The fee handler edits the lists in m請求計算情報,
' then recalculates and redraws.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports FCLib.fc

Imports FCLib
Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' The user list is renewed only when the base deletion succeeds, so the list and cache match
    ''' the deleted data. On failure the list is left as is and False is returned.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim aIsOk As Boolean

        aIsOk = MyBase.InvokeDeleteData()
        If aIsOk Then
            m利用者リスト.RenewCashAndRiyosyaList(False)
        End If

        Return aIsOk
    End Function

    ''' <summary>
    ''' The base refresh runs first, so the notification that follows sees the already refreshed
    ''' list.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' mIs画面切替え直前 is True only while the date check and the base handler run, so code called from
    ''' them can tell a screen switch is pending. The check runs only when there are unsaved
    ''' changes.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True
        If Me.IsUpdate Then
            Me.f_check特養_老健_摘要の日付など()
        End If
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False

        ' Focus handlers are detached only when the switch goes ahead. カテゴリ別共通リスト_Click attaches
        ' them again.
        If (isCancel = False) Then
            Me.RemoveHandler_Focusイベント()
        End If
    End Sub

    ''' <summary>
    ''' An empty key, or a click while leaving for another screen, is ignored before any handler is
    ''' attached.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then
            Exit Sub
        End If

        If Me.Is他の画面へ移ろうとしているとき Then
            Exit Sub
        End If

        Me.AddHandler_Focusイベント()

        ' For a different user, the selected date and the month combo (index -1) are cleared and
        ' the screen program restarts. Choosing the same user again only carries the combo's date
        ' into the shared info, if a month is selected.
        If Me.mSelected利用者Key <> PK_Riyosya Then
            Me.mSelected利用者Key = PK_Riyosya
            mFirstCare_共通情報.Selected対象年月日 = Nothing
            Me.クライアントForm.cmb対象年月.SelectedIndex = -1
            Me.クライアントForm_Myプログラム開始()
            Exit Sub
        End If

        If Not (Me.propSelected_Cmb対象年月 Is Nothing) Then
            mFirstCare_共通情報.Selected対象年月日 = propSelected_対象年月_年月日
        End If

    End Sub

    ''' <summary>
    ''' Shared paint handler for the three divider picture boxes. Each box is filled with one fixed
    ''' blue in both face and edge colour.
    ''' </summary>
    Private Sub pic青い線_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic月間ビュー_青い縦線.Paint, pic月間ビュー_青い横線_上段.Paint, pic月間ビュー_青い横線_下段.Paint
        Dim pic As PictureBox = CType(sender, PictureBox)
        Dim g As Graphics = e.Graphics
        Dim c As Color = Color.FromArgb(&H26, &HA1, &HF2)

        FCLib.fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, pic.Width, pic.Height, c, c, 1)
        '罫線
        '縦線
        Dim ClipStartX As Integer = 0
        ' The white points at x 232 and 884 on row 0 are drawn only for the facility monthly view,
        ' and only when the clip rectangle is wider than 100 pixels. Repaints of small regions
        ' skip them.
        If e.ClipRectangle.Width > 100 Then
            With Me.クライアントForm
                Select Case Me.mView表示形式
                    Case en.View表示形式.Monthly
                    Case en.View表示形式.Monthly施設
                        fc.gグラフィック関係.draw点(g, 232, 0, Color.White)
                        fc.gグラフィック関係.draw点(g, 884, 0, Color.White)
                End Select
            End With
        End If

    End Sub

    ''' <summary>
    ''' The press point is recorded in the button's own coordinates. MouseMove uses it as the grab
    ''' offset. The monthly view does not drag, so it records nothing.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnドラッグ中サービス種類.MouseDown
        If Me.mView表示形式 = en.View表示形式.Monthly Then
            Exit Sub
        End If

        Me.mDragSyuruiStartXY = e.Location
        With Me.クライアントForm
            Select Case Me.mView表示形式
                Case en.View表示形式.Daily
                Case en.View表示形式.Weekly
            End Select
        End With

    End Sub

    ''' <summary>
    ''' In the monthly view the floating copy is hidden on every move. In other views it is shown
    ''' with a hand cursor, but it moves only while the left button is held.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnドラッグ中サービス種類.MouseMove
        Dim a_btn As PictureBox = Me.btnドラッグ中サービス種類

        If Me.mView表示形式 = en.View表示形式.Monthly Then
            Me.btnドラッグ中サービス種類.Visible = False
            Me.btnドラッグ中サービス種類.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.btnドラッグ中サービス種類.Visible = True
        Me.btnドラッグ中サービス種類.Cursor = Cursors.Hand


        If e.Button <> MouseButtons.Left Then
            Exit Sub
        End If

        Dim is最初 As Boolean = False

        If Me.mView表示形式 = en.View表示形式.Monthly Then
            is最初 = False
        Else
            ' Moving by the difference between the pointer and the press point keeps the grab
            ' point under the cursor. For example, pressed at (10,5) with the pointer now at
            ' (14,9), the button shifts by (4,4).
            a_btn.Location = New Point(a_btn.Left + (e.Location.X - mDragSyuruiStartXY.X), a_btn.Top + (e.Location.Y - mDragSyuruiStartXY.Y))
        End If

        Dim w As Integer = 0
        Dim h As Integer = 0
        ' The view origin is stored in fields because MouseUp subtracts it to turn the button's
        ' position into view-relative coordinates.
        Me.mViewLeft = Me.クライアントForm.baseビュー.Left
        Me.mViewTop = Me.クライアントForm.baseビュー.Top
        Dim visibleRight As Integer = 0
        Dim visibleBottom As Integer = 0

        Select Case Me.mView表示形式
            Case en.View表示形式.Monthly


            Case en.View表示形式.Daily


            Case en.View表示形式.Weekly

        End Select


        ' Hit test on the grab point in parent coordinates (button edge plus press offset). Bounds
        ' are inclusive on all four sides. Inside, the copy takes the w by h size and
        ' mIsDragInView becomes True.
        If (Me.mViewLeft <= (a_btn.Left + Me.mDragSyuruiStartXY.X)) Then
            If ((a_btn.Left + Me.mDragSyuruiStartXY.X) <= visibleRight) Then
                If (Me.mViewTop <= (a_btn.Top + Me.mDragSyuruiStartXY.Y)) Then
                    If ((a_btn.Top + Me.mDragSyuruiStartXY.Y) <= visibleBottom) Then
                        a_btn.Width = w
                        a_btn.Height = h
                        Me.mIsDragInView = True

                        If is最初 Then
                            Me.mDragSyuruiStartXY.X = a_btn.Width / 2
                            Me.mSyuruiCaption = ""
                            Me.mSyuruiFaceColor = PropIni_.SS_FaceColor(Me.mSyuruiFocusNo, en.定義_透明度.不透明)
                            Me.btnドラッグ中サービス種類.Refresh()
                        End If
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Outside the view area, the copy takes the size of btn種類_16 and the flag is cleared.
        Me.mIsDragInView = False
        a_btn.Width = Me.クライアントForm.btn種類_16.Width
        a_btn.Height = Me.クライアントForm.btn種類_16.Height

        If is最初 Then
            Me.mSyuruiCaption = Me.mSaveCaption
            Me.mSyuruiFaceColor = Color.White
            Me.btnドラッグ中サービス種類.Refresh()
        End If
    End Sub

    Private Sub btnドラッグ中サービス種類_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnドラッグ中サービス種類.MouseLeave
        Me.btnドラッグ中サービス種類.Visible = False
    End Sub

    ''' <summary>
    ''' The flag is copied and then cleared at once, so a later release cannot reuse a stale in-view
    ''' state.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnドラッグ中サービス種類.MouseUp
        Me.btnドラッグ中サービス種類.Visible = False
        Dim wIsDragInView As Boolean = Me.mIsDragInView
        Me.mIsDragInView = False

        Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.殺す


        Dim サービス種類 As String = Me.mSyuruiFocusNo
        Dim 要介護度 As String = Me.m請求計算情報.保険証情報.月末の要介護度
        ' When the month-end care level contains "支援", the home-care service type is converted to
        ' its prevention counterpart before the schedule is created.
        If InStr(要介護度, "支援") > 0 Then
            サービス種類 = c請求_基本.Get居宅To予防_サービス種類(サービス種類)

        End If
        ' The provisional schedule uses today's date and time for both start and end. Its place
        ' and size are set below.
        Dim wSchedulre_ As c表示用スケジュール_共通 = c表示用スケジュール_共通.Create仮作成_表示用スケジュール(サービス種類, Me.mSelected利用者Key, "", FCLib.DateJp.CDate(fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日(False))), FCLib.DateJp.CDate(fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日(False))), "")

        Dim wSchedule As c表示用スケジュール_共通 = wSchedulre_

        With wSchedule

            ' Dropped inside the view, the schedule takes the button's rectangle relative to the
            ' view origin. For example, a button at left 350 with mViewLeft 200 gives left 150.
            ' Dropped outside, it gets a zero rectangle and cleared start and end times.
            If wIsDragInView Then
                .left = Me.btnドラッグ中サービス種類.Left - Me.mViewLeft
                .top = Me.btnドラッグ中サービス種類.Top - Me.mViewTop
                .width = Me.btnドラッグ中サービス種類.Width
                .height = Me.btnドラッグ中サービス種類.Height

            Else
                .left = 0
                .top = 0
                .width = 0
                .height = 0
                .サービス開始日時 = Nothing
                .サービス終了日時 = Nothing
            End If
            .Isボタン_状態 = en.ボタン_状態.下端固定_左端固定
        End With

        With Me
            ' Only the facility monthly view passes the schedule on to the monthly double-click
            ' handler.
            Select Case Me.mView表示形式
                Case en.View表示形式.Monthly施設
                    Me.クライアントForm_DoubleClick月間スケジュール(Nothing, wSchedulre_)
            End Select
        End With

    End Sub

    ''' <summary>
    ''' The monthly view draws a flat button: face and both shadows use the same opaque colour.
    ''' Other views draw a half-transparent face with opaque dark and bright shadows.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btnドラッグ中サービス種類.Paint
        Dim g As Graphics = e.Graphics
        Dim a3D As g3D_Data
        Dim h As Integer
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim w As Integer = Me.btnドラッグ中サービス種類.Width
        h = Me.btnドラッグ中サービス種類.Height

        a3D = New g3D_Data
        If Me.mView表示形式 = en.View表示形式.Monthly Then
            a3D.表面色 = PropIni_.SS_FaceColor(Me.mSyuruiFocusNo, en.定義_透明度.不透明)
            a3D.暗影色 = a3D.表面色
            a3D.明影色 = a3D.表面色
        Else
            a3D.表面色 = PropIni_.SS_FaceColor(Me.mSyuruiFocusNo, en.定義_透明度.半透明)
            a3D.暗影色 = PropIni_.SS_DarkShadowColor(Me.mSyuruiFocusNo, en.定義_透明度.不透明)
            a3D.明影色 = PropIni_.SS_BrightShadowColor(Me.mSyuruiFocusNo, en.定義_透明度.不透明)
        End If
        a3D.文字色 = Color.Black
        a3D.文字列 = Me.mSyuruiCaption
        a3D.文字表示位置 = en.表示位置.左

        fc.gグラフィック関係.draw3Dボタン(g, x, y, x + w - 1, y + h - 1, a3D)

        ' Text starts at x 2 and moves 6 pixels further right for "認知GH", "短期GH", any caption
        ' starting with "GH", or any three-character caption.
        x = 2
        If "認知GH" = a3D.文字列 Then
            x += 6
        ElseIf "短期GH" = a3D.文字列 Then
            x += 6
        ElseIf "GH" = Mid(a3D.文字列, 1, 2) Then
            x += 6
        ElseIf 3 = Len(a3D.文字列) Then
            x += 6
        End If
        fc.gグラフィック関係.draw文字列(g, x, 3, a3D.文字列)
    End Sub

    ''' <summary>
    ''' Lays the floating copy over the source button. Adding the base panel's location turns panel
    ''' coordinates into parent coordinates. For example, a button at (5,40) in a panel at (600,100)
    ''' lands at (605,140).
    ''' </summary>
    Private Sub set座標_開始_btnドラッグ中サービス種類(ByVal iBtnサービス種類 As MyButton, ByVal isOn As Boolean)
        Dim tBtnサービス種類 As PictureBox

        tBtnサービス種類 = Me.btnドラッグ中サービス種類
        tBtnサービス種類.BringToFront()

        tBtnサービス種類.Left = iBtnサービス種類.Location.X + Me.クライアントForm.baseサービス種類.Location.X
        tBtnサービス種類.Top = iBtnサービス種類.Location.Y + Me.クライアントForm.baseサービス種類.Location.Y
        tBtnサービス種類.Size = iBtnサービス種類.Size
        tBtnサービス種類.Visible = True
        Me.mSyuruiCaption = iBtnサービス種類._My文字列
        ' The caption is kept in mSaveCaption so MouseMove can restore it after the caption is
        ' cleared.
        Me.mSaveCaption = Me.mSyuruiCaption

        ' The focus number is the last two characters of the button name. For "btn種類_16" (8
        ' characters), Mid from position 7 gives "16".
        Me.mSyuruiFocusNo = Mid(iBtnサービス種類.Name, Len(iBtnサービス種類.Name) - 1)
        Me.mSyuruiFaceColor = Color.White

    End Sub

    ''' <summary>
    ''' Returns an empty string when the monthly list is Nothing. Otherwise each row adds "
    ''' [type+code name]", joined by commas.
    ''' </summary>
    Private Function f_makeロギング詳細情報() As String
        Dim aRet As String = ""
        If Me.m請求計算情報.DB提供票_月間_リスト Is Nothing Then
        Else
            For Each aV4_提供票_月間DB_データ In Me.m請求計算情報.DB提供票_月間_リスト
                If "" <> aRet Then
                    aRet &= ","
                End If
                aRet &= " [" & aV4_提供票_月間DB_データ.strサービス種類 & aV4_提供票_月間DB_データ.サービスコード & " " & aV4_提供票_月間DB_データ.サービスコード名称 & "]"
                Dim a日付 As String = ""
                ' Days 1 to 31 whose value is positive in the current plan or actual mode are
                ' listed. For example, days 1, 5 and 12 give " 日付<1,5,12>".
                For i = 1 To 31
                    If 0 < aV4_提供票_月間DB_データ.Get日付(Me.予定または実績モード, i, "") Then
                        If "" <> a日付 Then
                            a日付 &= ","
                        End If
                        a日付 &= i
                    End If
                Next
                aRet &= " 日付<" & a日付 & ">"
                Dim a付帯 As String = ""
                ' Ancillary codes are paired with the charge name from the cache manager, as "code
                ' name" items joined by commas.
                Dim aCodes As String() = aV4_提供票_月間DB_データ.Get付帯_サービスコード_リスト(False)
                For Each healthCode As String In aCodes
                    If "" <> a付帯 Then
                        a付帯 &= ","
                    End If
                    a付帯 &= healthCode
                    Dim aCHK As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(healthCode)
                    a付帯 &= " " & aCHK.課金名称
                Next

                aRet &= " 付帯<" & a付帯 & ">"
            Next

            ' Residence charges are logged only for these editions, and only when the existing
            ' expanded residence list is non-empty.
            If fc.Is生活介護_ワイド版 _
                OrElse fc.Is老健版 _
                OrElse fc.Is特養版 _
                OrElse fc.Is介護医療院版 Then
                If 0 < Me.m利用者_プロパティ.DB居住サービス_既存の展開済みデータ_リスト.Count Then
                    Dim a居住費 As String = ""

                    Dim a居住費Temp_リスト As List(Of cデータ_居住利用) = New List(Of cデータ_居住利用)
                    ' The listed entries are built fresh from room information. Entries are
                    ' deduplicated by charge code, keeping the first occurrence, and written as
                    ' code, name, then "\" and the amount.
                    For Each 居住利用Temp As cデータ_居住利用 In Me.m利用者_プロパティ.f_Make居住サービス_部屋情報から()
                        Dim a置き換えた As Boolean = False
                        For Each a居住サービス In a居住費Temp_リスト
                            If a居住サービス.課金コード = 居住利用Temp.課金コード Then
                                a置き換えた = True
                                Exit For
                            End If
                        Next
                        If Not a置き換えた Then
                            a居住費Temp_リスト.Add(居住利用Temp)
                        End If
                    Next

                    For Each 居住利用 In a居住費Temp_リスト
                        If "" <> a居住費 Then
                            a居住費 &= ","
                        End If
                        a居住費 &= 居住利用.課金コード & " " & 居住利用.課金名称 & " \" & 居住利用._金額
                    Next

                    aRet &= " 居住<" & a居住費 & ">"
                End If
            End If
        End If
        Return aRet
    End Function

    Private Sub クライアントForm_btn特別療養費算定Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As dlg特別療養費など選択

        Dim a入所日ある_短期入所 As Boolean = False
        Dim a入所日ある_所定疾患 As Boolean = False
        Dim a入所日ある_緊急時 As Boolean = False

        ' The first element holds decimal digit flags: ones for short-stay admission, tens for
        ' 所定疾患, hundreds for 緊急時. For example, "101" gives short-stay True (101 Mod 10 = 1), 所定疾患
        ' False (Fix(10.1) Mod 10 = 0) and 緊急時 True (Fix(1.01) Mod 10 = 1).
        Dim aサービス種類別_入所日リスト As String() = cデータ_共通_特別療養費と特定治療.f_Makeサービス種類別_入所日List(Me.予定または実績モード, Me.m請求計算情報.DB提供票_月間_リスト)

        a入所日ある_短期入所 = (CInt(aサービス種類別_入所日リスト(0)) Mod 10 = 1)
        a入所日ある_所定疾患 = (CInt(Fix(CInt(aサービス種類別_入所日リスト(0)) / 10) Mod 10) = 1)
        a入所日ある_緊急時 = (CInt(Fix(CInt(aサービス種類別_入所日リスト(0)) / 100) Mod 10) = 1)

        frm = New dlg特別療養費など選択
        Try
        With frm
            ' Each non-empty list marks its label "(登録済み)" in green.
            If 0 < Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count Then
                .Label1.Text = "(登録済み)"
                .Label1.ForeColor = Color.Green
            End If
            If 0 < Me.m請求計算情報.DB特定治療_リスト.Count Then
                .Label2.Text = "(登録済み)"
                .Label2.ForeColor = Color.Green
            End If
            If 0 < Me.m請求計算情報.DB特別療養費_リスト.Count Then
                .Label3.Text = "(登録済み)"
                .Label3.ForeColor = Color.Green
            End If

            ' The first non-empty list, in dialog order, preselects its option. With all three
            ' empty, OK starts disabled.
            If 0 < Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count Then
                .RadioButton1.Checked = True
            ElseIf 0 < Me.m請求計算情報.DB特定治療_リスト.Count Then
                .RadioButton2.Checked = True
            ElseIf 0 < Me.m請求計算情報.DB特別療養費_リスト.Count Then
                .RadioButton3.Checked = True
            Else
                .OK_Button.Enabled = False
            End If

            ' Without a short-stay admission, the first option is retitled and its label is moved
            ' to 10 pixels past the radio button.
            If Not a入所日ある_短期入所 Then
                .RadioButton1.Text = "緊急時治療管理"
                .Label1.Left = .RadioButton1.Left + .RadioButton1.Width + 10
            End If

            If fc.Is介護医療院版 Then
                .Text = "施設診療費の設定"
                .RadioButton1.Text = "緊急時治療管理"
                .Label1.Left = .RadioButton1.Left + .RadioButton1.Width + 10
                .RadioButton3.Text = "特別診療費"
            End If

            ' Cancel returns before any data changes. The outer Finally still disposes the chooser
            ' dialog.
            If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End With

        ' The sub-dialog edits either a Clone of the stored first entry or a new entry stamped
        ' with the user and month. Cancelling therefore leaves the stored list as it was.
        If frm.RadioButton1.Checked Then
            Dim f所定疾患か緊急時時 As dlg所定疾患と緊急時_施設療養費

            f所定疾患か緊急時時 = New dlg所定疾患と緊急時_施設療養費
            Try
            With f所定疾患か緊急時時
                .対象年月 = fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初)
                .公費リスト = Me.m請求計算情報.公費リスト
                .Is入所スケジュールあり = a入所日ある_短期入所
                .Is所定疾患療養費あり = a入所日ある_所定疾患
                .Is緊急時治療管理あり = a入所日ある_緊急時
                .特定治療_リスト = Me.m請求計算情報.DB特定治療_リスト

                .提供票データ_リスト = Me.m請求計算情報.DB提供票_月間_リスト
                If 0 = Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count Then
                    .データ_所定疾患か緊急時_施設療養費 = New cデータ_所定疾患と緊急時_施設療養費
                    .データ_所定疾患か緊急時_施設療養費.FK_利用者 = Me.m請求計算情報.FK_利用者
                    .データ_所定疾患か緊急時_施設療養費.対象年月 = fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初)
                Else
                    .データ_所定疾患か緊急時_施設療養費 = Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト(0).Clone(Of cデータ_所定疾患と緊急時_施設療養費)()
                End If
                .データ_所定疾患か緊急時_施設療養費.s_Makeサービス提供日List(Me.m請求計算情報.DB提供票_月間_リスト)

                Select Case .ShowDialog(クライアントForm)
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                End Select
                If (.Is両方の施設療養費を削除) Then

                    Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Clear()
                    For Each aV4_提供票_月間_DB_データ In Me.m請求計算情報.DB提供票_月間_リスト
                        For i = 1 To 31
                            aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code緊急時治療管理１)
                            aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code緊急時治療管理２)
                            If aV4_提供票_月間_DB_データ.intサービス種類 = 52 Then
                                aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ)
                                aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ)
                            End If
                        Next
                    Next
                ElseIf (.Is所定疾患療養費を削除) Then
                    For Each aV4_提供票_月間_DB_データ In Me.m請求計算情報.DB提供票_月間_リスト
                        If aV4_提供票_月間_DB_データ.intサービス種類 = 52 Then
                            For i = 1 To 31
                                aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ)
                                aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ)
                            Next
                        End If
                    Next
                    If 0 = Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count Then
                        If .データ_所定疾患か緊急時_施設療養費 Is Nothing Then
                        Else
                            Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Add(.データ_所定疾患か緊急時_施設療養費)
                        End If
                    Else
                        Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト(0) = .データ_所定疾患か緊急時_施設療養費
                    End If
                ElseIf (.Is緊急時治療管理を削除) Then
                    For Each aV4_提供票_月間_DB_データ In Me.m請求計算情報.DB提供票_月間_リスト
                        For i = 1 To 31
                            aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code緊急時治療管理１)
                            aV4_提供票_月間_DB_データ.Set日付(en.プランまたは実績.予定, i, 0, cV4_月間スケジュール52_保健施設.Code緊急時治療管理２)
                        Next
                    Next
                    If 0 = Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count Then
                        If .データ_所定疾患か緊急時_施設療養費 Is Nothing Then
                        Else
                            Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Add(.データ_所定疾患か緊急時_施設療養費)
                        End If
                    Else
                        Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト(0) = .データ_所定疾患か緊急時_施設療養費
                    End If

                Else
                    If 0 = Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count Then
                        If .データ_所定疾患か緊急時_施設療養費 Is Nothing Then
                        Else
                            Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Add(.データ_所定疾患か緊急時_施設療養費)
                        End If
                    Else
                        Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト(0) = .データ_所定疾患か緊急時_施設療養費
                    End If
                End If

            End With
            Finally
                f所定疾患か緊急時時.Dispose()
            End Try
        ElseIf frm.RadioButton2.Checked Then
            Dim f特定治療 As dlg特定治療

            f特定治療 = New dlg特定治療
            Try
            With f特定治療
                .FK_利用者 = Me.m請求計算情報.FK_利用者
                .対象年月 = fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初)
                .公費リスト = Me.m請求計算情報.公費リスト

                .提供票データ_リスト = Me.m請求計算情報.DB提供票_月間_リスト
                .所定疾患と緊急時_施設療養費_リスト = Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト
                ' The dialog works on a new list of Clone results. Only on OK does that list
                ' replace the stored one.
                .特定治療_リスト = New List(Of cデータ_特定治療)
                For Each wK As cデータ_特定治療 In Me.m請求計算情報.DB特定治療_リスト
                    Dim aw As cデータ_特定治療 = wK.Clone(Of cデータ_特定治療)()
                    .特定治療_リスト.Add(aw)
                Next
                .サービス種類別_入所日リスト = aサービス種類別_入所日リスト

                If (.ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel) Then
                    Exit Sub
                End If
                Me.m請求計算情報.DB特定治療_リスト = f特定治療.特定治療_リスト
            End With
            Finally
                f特定治療.Dispose()
            End Try
        ElseIf frm.RadioButton3.Checked Then
            Dim f特別療養費の設定 As dlg特別療養費の設定

            f特別療養費の設定 = New dlg特別療養費の設定
            Try
            With f特別療養費の設定
                .FK_利用者 = Me.m請求計算情報.FK_利用者
                .対象年月 = fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初)
                .公費リスト = Me.m請求計算情報.公費リスト

                .提供票データ_リスト = Me.m請求計算情報.DB提供票_月間_リスト
                ' Same copy-then-replace pattern as the treatment branch, so Cancel keeps the
                ' stored special fee list.
                .特別療養費_リスト = New List(Of cデータ_特別療養費)
                For Each wK As cデータ_特別療養費 In Me.m請求計算情報.DB特別療養費_リスト
                    Dim aw As cデータ_特別療養費 = wK.Clone(Of cデータ_特別療養費)()
                    .特別療養費_リスト.Add(aw)
                Next
                .サービス種類別_入所日リスト = aサービス種類別_入所日リスト

                If (.ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel) Then
                    Exit Sub
                End If
                Me.m請求計算情報.DB特別療養費_リスト = f特別療養費の設定.特別療養費_リスト
            End With
            Finally
                f特別療養費の設定.Dispose()
            End Try
        End If
        Finally
            frm.Dispose()
        End Try

        ' Every path that was not cancelled ends here. The billing is recalculated before the
        ' redraw, so the view shows the new amounts.
        Me.IsUpdate = True
        Me.calc請求計算()
        Me.mIsNeedRefreshView = True
        Me.dispViewMain()


    End Sub

End Class
