' Implements the shared behaviour of a borderless schedule dialog whose window is clipped to a
' rounded outline and can be dragged by its title picture. Subclasses supply the controls through
' the abstract properties; InitContorols wires their events and the window shape, InitControls_週間
' builds the seven weekday buttons, and 初期表示_共通 fills the controls from the first entry of the
' schedule list. Clicking a weekday button or editing the times copies the times back into every
' schedule entry and enables OK only while both times parse. OK, Cancel and 削除 each set a result
' in Run and then close the form through the Cancel handler.
Imports FCLib
Imports FcBackupKit

Public MustInherit Class c吹き出し_画面_計画書_共通
Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' 時間数 holds the raw minute difference from the last time edit, so it can be negative when the
    ''' end is past midnight.
    ''' </summary>
    Public タイトル_サービス種類 As String = ""
    Public 時間数 As Integer = 0
    Public 日数 As Integer = 0

    Private mToolTipXY As System.Drawing.Point


    ''' <summary>
    ''' Declared with upper bound 7, so there are eight slots; InitControls_週間 fills slots 1 to 7
    ''' and slot 0 stays Nothing, which is why loops over this array skip Nothing.
    ''' </summary>
    Public 画面_曜日ボタン(7) As MyButton
    ''' <summary>
    ''' Diameter of each corner arc in make吹き出し輪郭; it is 8 until InitContorols sets it to 10, and
    ''' painting uses whatever value is current.
    ''' </summary>
    Private mArcSize As Integer = 8


    ''' <summary>
    ''' Drag state: the flag is set between MouseDown and MouseUp, and the point is where the mouse
    ''' was pressed inside the title picture.
    ''' </summary>
    Private mIsタイトル_ドラッグ As Boolean
    Private mタイトルXY As System.Drawing.Point

    Public MustOverride ReadOnly Property 画面_base背景 As System.Windows.Forms.PictureBox
    Public MustOverride ReadOnly Property 画面_picタイトル As System.Windows.Forms.PictureBox

    Public MustOverride ReadOnly Property 画面_lblサービス種類タイトル As System.Windows.Forms.Label

    Public MustOverride ReadOnly Property 画面_text開始時間 As MyTime
    Public MustOverride ReadOnly Property 画面_text終了時間 As MyTime

    Public MustOverride ReadOnly Property 画面_lbl時間間隔 As System.Windows.Forms.Label
    Public MustOverride ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label

    Public MustOverride ReadOnly Property 画面_OK_ボタン As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_Cancel_ボタン As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button


    Public MustOverride ReadOnly Property 画面_radioサービス区分_身体 As System.Windows.Forms.RadioButton
    Public MustOverride ReadOnly Property 画面_radioサービス区分_乗降 As System.Windows.Forms.RadioButton

    Public MustOverride ReadOnly Property 画面_hist保険外サービス_名称 As MyHistoryCombo
    Public MustOverride ReadOnly Property 画面_lbl保険外サービス_名称 As System.Windows.Forms.Label

    Public MustOverride ReadOnly Property 週間データ用_曜日(ByVal n曜日 As Integer) As String



    Public MustOverride Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As List(Of c週間DB_計画書)

    ''' <summary>
    ''' CType throws InvalidCastException unless the screen data is a c吹き出し_データ_計画書_共通.
    ''' </summary>
    Public Function スケジュール_計画書_基本() As List(Of c週間DB_計画書)
        Return CType(Me.Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ
    End Function

    ''' <summary>
    ''' Builds a single log line from the first schedule entry and the current control states, for
    ''' the debug log after a weekday click.
    ''' </summary>
    Public Function Make週間計画書ログInf() As String
        Dim str As String = ""
        Dim lst As List(Of c週間DB_計画書) = Me.スケジュール_計画書_基本()
        If Nothing IsNot lst AndAlso 0 < lst.Count Then
            str = str & "種類=" & lst(0).対象_サービス種類 & " 新規:" & lst(0).Is新規スケジュール.ToString
        Else
            str = str & " スケジュールなし"

        End If

        Dim wk曜日 As String = "なし"
        ' Reports only the first selected button in Monday-to-Sunday order.
        For Each n As MyButton In Me.画面_曜日ボタン
            If n Is Nothing Then Continue For
            If n._MyIs選択状態 = True Then
                wk曜日 = n._My文字列
                Exit For
            End If
        Next n

        str = str & " 曜日=" & wk曜日
        ' The end time is left out while the 乗降 radio is checked, because that radio also hides
        ' the end time box.
        str = str & " 時間=" & Me.画面_text開始時間.Text & IIf(Me.画面_radioサービス区分_乗降.Checked = True, "", " - " & Me.画面_text終了時間.Text)
        If Me.画面_radioサービス区分_身体.Visible = True Then
            str = str & " 区分=" & IIf(Me.画面_radioサービス区分_身体.Checked = True, Me.画面_radioサービス区分_身体.Text, IIf(Me.画面_radioサービス区分_乗降.Checked = True, Me.画面_radioサービス区分_乗降.Text, "なし"))
        End If
        str = str & " 名称=" & Me.画面_hist保険外サービス_名称._Myデータ取得または設定
        str = str & " MSG=" & Me.画面_lblMsg.Text
        str = str & " OK:" & Me.画面_OK_ボタン.Enabled.ToString

        Return str
    End Function

    Public Sub InitContorols()
        Me.画面_lblサービス種類タイトル.Visible = False

        ' This parses as Visible = (11 = service type), so the category radio group is shown only
        ' for type 11. It indexes entry 0, so the schedule list must be non-empty before this is
        ' called.
        Me.画面_radioサービス区分_身体.Parent.Visible = 11 = fc.ToInt(Me.スケジュール_計画書_基本()(0).対象_サービス種類, False)

        Me.画面_hist保険外サービス_名称.Parent.Visible = False

        Me.画面_lblMsg.Text = ""
        Me.画面_lblMsg.AutoSize = True

        AddHandler Me.画面_OK_ボタン.Click, AddressOf btnOK_Click
        AddHandler Me.画面_Cancel_ボタン.Click, AddressOf btnCancel_Click
        AddHandler Me.画面_削除_ボタン.Click, AddressOf btn削除_Click

        AddHandler Me.画面_radioサービス区分_身体.CheckedChanged, AddressOf クライアントForm_radio訪問介護区分_Click
        AddHandler Me.画面_radioサービス区分_乗降.CheckedChanged, AddressOf クライアントForm_radio訪問介護区分_Click

        AddHandler Me.画面_hist保険外サービス_名称._MyTextChanged, AddressOf クライアントForm_hist保険外サービス_Changed

        AddHandler Me.画面_base背景.Paint, AddressOf base背景_Paint
        AddHandler Me.画面_picタイトル.Paint, AddressOf picタイトル_Paint
        AddHandler Me.画面_picタイトル.MouseDown, AddressOf picタイトル_MouseDown
        AddHandler Me.画面_picタイトル.MouseMove, AddressOf picタイトル_MouseMove
        AddHandler Me.画面_picタイトル.MouseUp, AddressOf picタイトル_MouseUp

        ' Only the start box is checked for Nothing; the end box is assumed to exist whenever the
        ' start box does.
        If Me.画面_text開始時間 IsNot Nothing Then
            AddHandler Me.画面_text開始時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
            AddHandler Me.画面_text終了時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
        End If

        Dim frm As Form = Me.Getフォーム_クライアント

        mArcSize = 10
        ' Example: with mArcSize 10 and a 300 by 200 form, the path's corner arcs reach x 0 to 300
        ' and y 0 to 200, so the region rounds each corner with a 10-pixel arc.
        Dim gpath As System.Drawing.Drawing2D.GraphicsPath = make吹き出し輪郭(0, 0, frm.Width, frm.Height)
        Dim myReg As New System.Drawing.Region(gpath)
        frm.Region = myReg
        gpath.Dispose()
        ' The region is not disposed: Mono keeps the one given and clips each paint with it.
    End Sub
    ''' <summary>
    ''' Creates the seven weekday buttons in a row: 21-pixel squares at top 30, Monday at left 8 and
    ''' each next one 21 further, so Sunday sits at 134.
    ''' </summary>
    Public Sub InitControls_週間()
        Const DEF_BTN_LEFT As Integer = 8
        Const DEF_BTN_TOP As Integer = 30
        Const DEF_BTN_WIDTH As Integer = 21
        Const DEF_BTN_HEIGHT As Integer = DEF_BTN_WIDTH


        Dim wk曜日 As MyButton
        Dim wk_Left As Integer = DEF_BTN_LEFT
        For I As Integer = 1 To 7
            wk曜日 = New MyButton
            Me.画面_曜日ボタン(I) = wk曜日

            With wk曜日
                .Name = "btn曜日" & I
                ._MyIs選択状態 = False
                ._My文字列 = Mid("月火水木金土日", I, 1)
                If ._My文字列 = "土" Then
                    ._My通常_文字色 = Color.Blue
                ElseIf ._My文字列 = "日" Then
                    ._My通常_文字色 = Color.Red
                End If
                ._My通常_表面色 = Color.FromArgb(230, 230, 230)
                ._My通常_左上枠色 = Color.FromArgb(255, 255, 255)
                ._My通常_右下枠色 = Color.FromArgb(128, 128, 128)
                ._Myボタンタイプ = en.ButtonType.Normal
                .Top = DEF_BTN_TOP
                .Left = wk_Left
                .Width = DEF_BTN_WIDTH
                .Height = DEF_BTN_HEIGHT
                wk_Left += DEF_BTN_WIDTH
            End With
            ' The buttons are added to the background's parent and brought to front so they draw
            ' above the background picture.
            Me.画面_base背景.Parent.Controls.Add(wk曜日)
            wk曜日.BringToFront()
            ' Selecting and unselecting both go to btn曜日_Click, which reads _MyIs選択状態 to tell
            ' which happened.
            AddHandler wk曜日._MyClick, AddressOf btn曜日_Click
            AddHandler wk曜日._MyUnClick, AddressOf btn曜日_Click
        Next

    End Sub

    ''' <summary>
    ''' Builds a closed rounded rectangle from four quarter arcs. width is used as the right edge
    ''' coordinate, not as an offset from left. height is first raised by mArcSize and the bottom
    ''' arcs are placed at height minus two arcs; with top 0, height 100 and arc 10 the bottom arcs
    ''' span y 90 to 100.
    ''' </summary>
    Private Function make吹き出し輪郭(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As System.Drawing.Drawing2D.GraphicsPath
        'ArcSizeは枠線の曲率となるように設定

        Dim myPath As System.Drawing.Drawing2D.GraphicsPath
        myPath = New System.Drawing.Drawing2D.GraphicsPath

        height += mArcSize

        myPath.StartFigure()

        myPath.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
        myPath.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
        myPath.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 0, 90)
        myPath.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)

        myPath.CloseFigure()

        Return myPath

    End Function

    Private Sub base背景_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Inset by one pixel on every side so the black outline stays inside the picture box.
        Dim myPath As System.Drawing.Drawing2D.GraphicsPath = make吹き出し輪郭(1, 1, Me.画面_base背景.Width - 1 - 1, Me.画面_base背景.Height - 1 - 1)

        e.Graphics.DrawPath(Pens.Black, myPath)
        myPath.Dispose()

    End Sub

    Public Sub 初期表示_共通()
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 01")
        ' Cancel is the default result, so closing by any path other than OK or 削除 reports キャンセル.
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.キャンセル
        画面_OK_ボタン.Enabled = False

        Dim frm As Form = Run.クライアントForm
        Dim lst As List(Of c週間DB_計画書) = Me.スケジュール_計画書_基本()
        If lst Is Nothing OrElse lst.Count = 0 Then
            PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 02(Nothing)")
            fc._Assert(Not (lst Is Nothing OrElse lst.Count = 0), "スケジュールデータが存在しない")
        Else

            ' For service type 11 nothing is hidden; for any other type, every control named "grp"
            ' directly on the client form is hidden.
            Dim サービス種類 As Integer = fc.ToInt(lst(0).対象_サービス種類, False)
            '保険外サービスは常に表示
            For Each c As Control In frm.Controls
                If サービス種類 = 11 Then
                ElseIf c.Name = "grp" Then
                    c.Visible = False
                End If

            Next

        End If
        frm = Nothing


        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 03")

        ' The times shown come from entry 0 only, even when the list holds several entries.
        Me.画面_text開始時間.Text = fc.d日付関係.時間HM(Me.スケジュール_計画書_基本()(0).サービス開始日時, False)
        Me.画面_text終了時間.Text = fc.d日付関係.時間HM(Me.スケジュール_計画書_基本()(0).サービス終了日時, False)

        Dim 曜日 As String

        曜日 = Mid(Me.スケジュール_計画書_基本()(0).対象_曜日, 1, 1)

        ' With no weekday on the entry, both time boxes are cleared instead of showing the stored
        ' times.
        If "" = 曜日 Then
            Me.画面_text開始時間.Text = ""
            Me.画面_text終了時間.Text = ""
        End If

        Me.画面_lblMsg.Text = ""

        If "" <> 曜日 Then
            Me.btn曜日_Click処理(曜日, True)


            ' Marks the first button whose character matches the entry's first weekday character.
            For Each c曜日 In Me.画面_曜日ボタン
                If Nothing IsNot c曜日 Then
                    If c曜日._My文字列 = 曜日 Then
                        c曜日._MyIs選択状態 = True
                        Exit For
                    End If
                End If
            Next
        End If

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 04(Exit)")

    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean

        Dim dtサービス開始日時 As DateTime
        Dim dtサービス終了日時 As DateTime
        Dim lstAllスケジュール As List(Of c週間DB_計画書) = Me.スケジュール_計画書_基本()
        ' Every entry gets the same start and end times; OK stays enabled only while both boxes
        ' parse as dates.
        For Each n As c週間DB_計画書 In Me.スケジュール_計画書_基本()
            With n
                ' 時間
                If IsDate(画面_text開始時間.Text) AndAlso IsDate(画面_text終了時間.Text) Then
                    .サービス開始日時 = DateJp.CDate(画面_text開始時間.Text)
                    .サービス終了日時 = DateJp.CDate(画面_text終了時間.Text)
                    画面_OK_ボタン.Enabled = True
                Else
                    画面_OK_ボタン.Enabled = False
                End If
            End With
        Next n
    End Function

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        'すでに一覧ボタンが選択されているので表示しない
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
    End Sub

    Public Overridable Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
    End Sub

    ''' <summary>
    ''' The result and schedule list are stored in Run before the form closes, so they are set by
    ''' the time Closedサービス種類吹き出し runs.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim スケジュールデータ As c週間DB_計画書 = Me.スケジュール_計画書_基本()(0)

        ' Stores the history combo's entry with an empty argument before the result is set.
        Me.画面_hist保険外サービス_名称._Myデータ保存("")

        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK
        Run.サービス種類吹き出し_計画書_スケジュール = CType(Me.Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ

        PropLog.Debug週間計画書Log("吹き出しClosed By [OK ボタン] ==================================")

        ' Reuses the Cancel handler only to close the form and notify Run; the OK result set above
        ' is left in place.
        btnCancel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Closes the form and tells Run the dialog has closed; the result stays whatever was set last,
    ''' キャンセル by default.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Run.クライアントForm.Close()

        PropLog.Debug週間計画書Log("吹き出しForm Close() Called ==================================")
        Run.Closedサービス種類吹き出し()


    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Answering No leaves the result unchanged and keeps the dialog open.
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除
        Run.サービス種類吹き出し_計画書_スケジュール = CType(Me.Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ

        PropLog.Debug週間計画書Log("吹き出しClosed By [削除 ボタン] ==================================")

        btnCancel_Click(sender, e)
    End Sub

    Private Sub picタイトル_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Const ＭＳ_ゴシック As String = "ＭＳ ゴシック"

        ' Outside design mode, the title text is drawn at (3, 3) from the hidden label's text.
        If Not fc._Isデザインモード Then
            fc.gグラフィック関係.draw文字列(g, 3, 3, 画面_lblサービス種類タイトル.Text, Color.Black, ＭＳ_ゴシック, 10, True)
        End If
    End Sub

    Private Sub picタイトル_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = True
        mタイトルXY.X = e.Location.X
        mタイトルXY.Y = e.Location.Y

    End Sub

    Private Sub picタイトル_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mIsタイトル_ドラッグ Then
            Dim frm As Form

            frm = Me.Getフォーム_クライアント
            With frm
                ' The title picture moves with the form, so the mouse keeps the same offset from
                ' the grab point and each move shifts the form by the small remaining difference.
                .Left = .Left + (e.Location.X - Me.mタイトルXY.X)
                .Top = .Top + (e.Location.Y - Me.mタイトルXY.Y)

                ' The new position is written to mFirstCare_共通情報, keyed by the list option type of
                ' m事業所リスト.
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top

            End With
        End If

    End Sub

    Private Sub picタイトル_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = False
    End Sub

    Private Sub Showツールチップ(ByVal x As Integer, ByVal y As Integer, ByVal text As String)

    End Sub


    Private Sub btn曜日_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim wkBtn曜日_Click As MyButton

        wkBtn曜日_Click = CType(sender, MyButton)

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 曜日ボタン Click Text[" & wkBtn曜日_Click._My文字列 & "]")

        ' After the weekday is passed on, the times are copied back into the schedule entries and
        ' the resulting state is logged.
        Me.btn曜日_Click処理(wkBtn曜日_Click._My文字列, wkBtn曜日_Click._MyIs選択状態)

        Dim lst As List(Of c週間DB_計画書) = CType(Me.Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ

        Me.InvokeScreen2Data()
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 曜日ボタンt <Exit> " & Me.Make週間計画書ログInf)

    End Sub

    Public Sub btn曜日_Click処理(ByVal i曜日 As String, ByVal isOn As Boolean)

        If i曜日 = "" Then
            Exit Sub
        End If

    End Sub

    Public Overridable Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsDate(Me.画面_text開始時間.Text) AndAlso IsDate(Me.画面_text終了時間.Text) Then
            ' Minutes from start to end. Example: 23:00 to 01:00 gives -1320, which has 1440 added
            ' below and shows as 【120分未満】.
            Me.時間数 = DateDiff(DateInterval.Minute, DateJp.CDate(Me.画面_text開始時間.Text), DateJp.CDate(Me.画面_text終了時間.Text))
            Dim str As String = Me.時間数

            If Me.時間数 < 0 Then
                str = Me.時間数 + 60 * 24

            End If
            画面_lbl時間間隔.Text = String.Format("【{0}分未満】", str)
        Else
            画面_lbl時間間隔.Text = ""
        End If
    End Sub


    Public Sub クライアントForm_radio訪問介護区分_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A change on the 身体 radio shows the end time box and clears it only if it was hidden; a
        ' change on any other radio hides the box.
        If sender.Equals(Me.画面_radioサービス区分_身体) Then
            If Me.画面_text終了時間.Visible = False Then
                Me.画面_text終了時間.Visible = True
                Me.画面_text終了時間.Text = ""
            End If
        Else
            Me.画面_text終了時間.Visible = False
        End If
    End Sub

    Public Sub クライアントForm_hist保険外サービス_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The four standard button styles are made system modal; any other style goes to MsgBox
    ''' unchanged. Example: YesNo becomes SystemModal Or YesNo.
    ''' </summary>
    Public Function ShowMsg(ByVal msg As String, Optional ByVal button As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult

        Select Case button
            Case MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, MsgBoxStyle.YesNo, MsgBoxStyle.YesNoCancel
                button = MsgBoxStyle.SystemModal Or button
        End Select

        'ここはMouse関係なく、メッセージは画面下部にでるMsgが原型

        Return MsgBox(msg, button)

    End Function

    ''' <summary>
    ''' Returning False tells the base screen that a new entry needs no refresh of the user list.
    ''' </summary>
    Public Overrides Function IsNew時RefreshRiyosyaListが必要() As Boolean
        Return False
    End Function


End Class
