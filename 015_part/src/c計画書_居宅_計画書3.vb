Imports FCLib

''' <summary>
''' The weekly plan page (計画書3, f計画書_居宅_週間): the resident's plans (1) listed newest first; the
''' chosen plan's page 3 (the main daily activities in half-hour rows, the services outside the weekly
''' pattern and the weekly items) is loaded by its FK_計画_基準 (cデータ_計画書_計画書3 makes it on first
''' load), saved and printed with the plan's print dialog. Its weekly services show in the week view
''' (My週間ビュー1) and its list; a service-type button dragged onto the view (or clicked) opens the plan
''' bubble, whose close merges the rows into cデータ_計画書_計画書3.計画書_週間リスト, as the program's R4
''' weekly sheet (cR4_9_週間サービス計画) joins its own. A subclass names the tables and the page
''' button; c計画書_施設_計画書3 is the facility one, the only one the program opens.
''' </summary>
Public MustInherit Class c計画書_居宅_計画書3
    Inherits c島村_画面_基本_パターン01

    Public MustOverride ReadOnly Property MyPageButton As Control
    Public MustOverride ReadOnly Property TBL_計画書１ As String
    Public MustOverride ReadOnly Property TBL_計画書_週間 As String
    Public MustOverride ReadOnly Property TBL_計画書３ As String
    Public MustOverride ReadOnly Property mIs施設系 As Boolean

    Private WithEvents クライアントForm As f計画書_居宅_週間
    Private mData As cデータ_計画書_計画書3
    Private WithEvents m活動状況 As c計画書_活動状況リスト
    Private m印刷処理クラス As c印刷_サービス計画_施設サービス計画_1_2_3

    Public Sub New()
        クライアントForm = New f計画書_居宅_週間
        Dim pageButton As Control = MyPageButton
        クライアントForm.Controls.Add(pageButton)
        pageButton.BringToFront()
        m無視するコントロール = {pageButton}
        mFindKey = "[FK_計画_基準] = '{0}'"
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_計画書_計画書3(CreateControlList(), TBL_計画書３, TBL_計画書_週間)
        m活動状況 = New c計画書_活動状況リスト(クライアントForm.base主な日常生活上の活動, クライアントForm.scrl主な日常生活上の活動, クライアントForm.hist活動状況1)
        mSelIndex = mBrivariaModule.m計画書1SelectedIndex
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
        Get
            Return TryCast(m無視するコントロール(0), MyAbstractPageChangeButton)
        End Get
    End Property

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>The plans (1) of the resident; page 3 hangs on each one's FK_計画_基準.</summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(TBL_計画書１, mV4_Ado.SQL_検索_FK_利用者(Selected利用者Key), "[計画書番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim k1 As cデータ_施設計画書_計画書1 = DirectCast(d, cデータ_施設計画書_計画書1)
        Return New cComboData(If(k1.Is短期入所療養介護計画, "短:", "　 ") & Format(k1.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(k1.S計画変更日, False), CStr(k1.FK_計画_基準))
    End Function

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m計画書1SelectedIndex = mSelIndex
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        m活動状況.BeginUpdate()
        Dim lines() As String = Split(mData.主な日常生活上の活動 & "", vbCr)
        For i As Integer = 0 To Math.Min(lines.Length, m活動状況.Items.Length) - 1
            m活動状況.Items(i) = lines(i)
        Next
        m活動状況.EndUpdate()
        dispView週間_計画書表示(c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(cデータ_計画書_計画書3.計画書_週間リスト))
    End Sub

    ''' <summary>No plan shown: the view holds no services (and a click on it finds an empty list).</summary>
    Public Overrides Function InvokeClearData() As Boolean
        dispView週間_計画書表示(New List(Of c表示用スケジュール_共通))
        Return MyBase.InvokeClearData()
    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data() Then Return False
        mData.主な日常生活上の活動 = String.Join(vbCr, m活動状況.Items)
        Return True
    End Function

    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        m活動状況.ヒストリ保存()
        Return MyBase.InvokeSaveData(isNew)
    End Function

    ''' <summary>The half-hour rows start at the scroll bar's hour (it counts half-hours).</summary>
    Private Sub m活動状況_MyNeedViewTop時間(ByRef oTop時間_60分単位 As Integer) Handles m活動状況._MyNeedViewTop時間
        oTop時間_60分単位 = クライアントForm.scrl主な日常生活上の活動.Value \ 2
    End Sub

    ''' <summary>The view follows the activities' scroll bar (the blocks shown, moved ones too).</summary>
    Private Sub m活動状況_MyListVScrollChange(sender As Object, topListIndex As Integer) Handles m活動状況._MyListVScrollChange
        dispView週間_計画書表示(クライアントForm.My週間ビュー1._My表示ViewManager.表示用スケジュールリスト)
    End Sub

    Private Sub m活動状況_MyValueChanged(sender As c計画書_活動状況リスト, idx As Integer, changedData As String) Handles m活動状況._MyValueChanged
        IsUpdate = True
    End Sub

#Region " 週間ビューとサービス種類ボタン (as the R4 weekly sheet cR4_9_週間サービス計画 joins its own) "
    Private Const m曜日 As String = "月火水木金土日"
    ''' <summary>The type box put on the type button under the mouse, dragged from it onto the view.</summary>
    Private WithEvents btnドラッグ中サービス種類 As New PictureBox With {.Cursor = Cursors.Hand, .Visible = False}
    Private mDragSyuruiStartXY As Point
    Private mIsDragInView As Boolean
    Private mViewLeft As Integer
    Private mViewTop As Integer
    Private mSyuruiCaption As String
    Private mSyuruiFocusNo As Integer
    Private m吹き出しキャンセル後の処理 As en.定義_吹き出しキャンセル後の処理
    Private m吹き出し表示用データ As c表示用スケジュール_共通

    Private ReadOnly Property 種類ボタン As MyButton()
        Get
            With クライアントForm
                Return {.btn種類_11, .btn種類_12, .btn種類_13, .btn種類_14, .btn種類_31, .btn種類_71, .btn種類_15, .btn種類_16, .btn種類_72, .btn種類_99}
            End With
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            For Each btn As MyButton In 種類ボタン
                AddHandler btn._MyClick, AddressOf クライアントForm_Setサービス種類_モード
                AddHandler btn._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            Next
            AddHandler .My週間ビュー1._MyDel, AddressOf クライアントForm_Delete週間スケジュール
            AddHandler .My週間ビュー1._MyDoubleClick, AddressOf クライアントForm_DoubleClick週間スケジュール
            AddHandler .My週間ビュー1._MyChanged, AddressOf クライアントForm_Changed週間スケジュール
            AddHandler .picゲージ_24時間.Paint, AddressOf disp時間ゲージ
            AddHandler .baseビュー.Paint, AddressOf disp曜日
            .Controls.Add(btnドラッグ中サービス種類)
        End With
    End Sub

    ''' <summary>The type button clicked shows as the one chosen.</summary>
    Private Sub クライアントForm_Setサービス種類_モード(ByVal sender As Object, ByVal e As EventArgs)
        For Each btn As MyButton In 種類ボタン
            btn._MyIs選択状態 = (btn Is sender)
        Next
    End Sub

    Private Sub クライアントForm_Focusサービス種類_ボタン(ByVal sender As MyButton, ByVal isOn As Boolean)
        With btnドラッグ中サービス種類
            .Bounds = New Rectangle(sender.Left + sender.Parent.Left, sender.Top + sender.Parent.Top, sender.Width, sender.Height)
            .BringToFront()
            .Visible = True
        End With
        mSyuruiCaption = sender._My文字列
        mSyuruiFocusNo = fc.ToInt(Mid(sender.Name, sender.Name.Length - 1), False)
    End Sub

    Private Sub btnドラッグ中サービス種類_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnドラッグ中サービス種類.MouseDown
        mDragSyuruiStartXY = e.Location
        With クライアントForm.My週間ビュー1
            ._My表示ViewManager.Reset選択中解除_表示スケジュール()
            .Refresh()
        End With
    End Sub

    ''' <summary>Over the view the box takes a new block's size (その他 one hour, the others four) with the mouse in its middle.</summary>
    Private Sub btnドラッグ中サービス種類_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnドラッグ中サービス種類.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        Dim wBtn As PictureBox = btnドラッグ中サービス種類
        wBtn.Location = New Point(wBtn.Left + e.X - mDragSyuruiStartXY.X, wBtn.Top + e.Y - mDragSyuruiStartXY.Y)
        With クライアントForm.My週間ビュー1
            mViewLeft = クライアントForm.baseビュー.Left + .Left
            mViewTop = クライアントForm.baseビュー.Top + .Top
            Dim isIn As Boolean = New Rectangle(mViewLeft, mViewTop, .Width, .Height).Contains(wBtn.Left + mDragSyuruiStartXY.X, wBtn.Top + mDragSyuruiStartXY.Y)
            If isIn AndAlso Not mIsDragInView Then
                wBtn.Size = New Size(._MyTimeWidth, ._MyTimeHeight * If(99 = mSyuruiFocusNo, 2, 8))
                mDragSyuruiStartXY.X = wBtn.Width \ 2
            ElseIf mIsDragInView AndAlso Not isIn Then
                wBtn.Size = クライアントForm.btn種類_99.Size
            End If
            mIsDragInView = isIn
        End With
        wBtn.Refresh()
    End Sub

    Private Sub btnドラッグ中サービス種類_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnドラッグ中サービス種類.MouseLeave
        ' Mono raises a leave as the box is shown under the mouse: it goes once the mouse is off it.
        If btnドラッグ中サービス種類.ClientRectangle.Contains(btnドラッグ中サービス種類.PointToClient(Cursor.Position)) Then Return
        btnドラッグ中サービス種類.Visible = False
    End Sub

    ''' <summary>A drop on the view opens the bubble on its day and time; a click alone opens it with neither.</summary>
    Private Sub btnドラッグ中サービス種類_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnドラッグ中サービス種類.MouseUp
        Dim isDragInView As Boolean = mIsDragInView
        mIsDragInView = False
        m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.追加_時間帯未設定
        Dim w今 As Date = DateJp.CDate(fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日(False)))
        Dim w仮作成スケジュール As c表示用スケジュール_共通 = c表示用スケジュール_共通.Create仮作成_表示用スケジュール(CStr(mSyuruiFocusNo), Selected利用者Key, "", w今, w今, "")
        With w仮作成スケジュール
            If isDragInView Then
                .left = btnドラッグ中サービス種類.Left - mViewLeft
                .top = btnドラッグ中サービス種類.Top - mViewTop
                .width = btnドラッグ中サービス種類.Width
                .height = btnドラッグ中サービス種類.Height
            Else
                .サービス開始日時 = Nothing
                .サービス終了日時 = Nothing
            End If
            .Isボタン_状態 = en.ボタン_状態.有効
        End With
        With クライアントForm.My週間ビュー1
            ._My表示ViewManager.表示用スケジュールリスト.Add(w仮作成スケジュール)
            If isDragInView Then .Calcドット数To時間() : .Refresh()
        End With
        btnドラッグ中サービス種類.Visible = False
        クライアントForm_DoubleClick週間スケジュール(Nothing, w仮作成スケジュール)
    End Sub

    Private Sub btnドラッグ中サービス種類_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles btnドラッグ中サービス種類.Paint
        Dim g3dデータ As New g3D_Data
        g3dデータ.表面色 = PropIni_.SS_FaceColor(mSyuruiFocusNo, en.定義_透明度.半透明)
        g3dデータ.暗影色 = PropIni_.SS_DarkShadowColor(mSyuruiFocusNo, en.定義_透明度.なし)
        g3dデータ.明影色 = PropIni_.SS_BrightShadowColor(mSyuruiFocusNo, en.定義_透明度.なし)
        g3dデータ.文字色 = Color.Black
        g3dデータ.文字列 = mSyuruiCaption
        g3dデータ.文字表示位置 = en.表示位置.中央
        fc.gグラフィック関係.draw3Dボタン(e.Graphics, 0, 0, btnドラッグ中サービス種類.Width - 1, btnドラッグ中サービス種類.Height - 1, g3dデータ)
    End Sub

    ''' <summary>The service's rows go to the plan bubble; its close (サービス種類吹き出し_Closed) takes what it hands back.</summary>
    Private Sub クライアントForm_DoubleClick週間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
        m吹き出し表示用データ = clickObj
        Dim wスケジュールDB As New c週間DB_計画書
        With wスケジュールDB
            .対象_サービス種類 = clickObj.対象_サービス種類
            If 11 = fc.ToInt(.対象_サービス種類, False) Then .対象_11_介護内容区分 = If(clickObj.Is通院乗降, "2.通院乗降", "1.身体・生活")
            .サービス開始日時 = clickObj.サービス開始日時
            .サービス終了日時 = clickObj.サービス終了日時
            .対象_曜日 = clickObj.対象_曜日
            .更新キー = clickObj.更新キー
        End With
        Run.Showサービス種類吹き出し(New c吹き出し_画面_計画書_クライアント(wスケジュールDB, Nothing))
    End Sub

    Private Sub クライアントForm_Changed週間スケジュール(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)
        クライアントForm_DoubleClick週間スケジュール(sender, 変更スケジュール)
    End Sub

    ''' <summary>The blocks selected in the view are taken off the plan's rows (Delete key).</summary>
    Private Sub クライアントForm_Delete週間スケジュール(ByVal sender As Object, ByVal delList As List(Of c表示用スケジュール_共通))
        Dim iDeleteCount As Integer = cデータ_計画書_計画書3.計画書_週間リスト.RemoveAll(Function(k) delList.Exists(Function(d) d.更新キー = k.更新キー))
        If 0 < iDeleteCount Then
            IsUpdate = True
            dispView週間_計画書表示(c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(cデータ_計画書_計画書3.計画書_週間リスト))
            MsgBox(iDeleteCount & " 件、削除しました")
        End If
    End Sub

    ''' <summary>
    ''' The plan bubble closed (Run.Closedサービス種類吹き出し): its OK merges its rows (one a weekday) into the plan's
    ''' rows, its delete takes the matching rows off; a cancel puts the block shown back (a new one off the view).
    ''' </summary>
    Public Overrides Sub サービス種類吹き出し_Closed(ByRef iスケジュール_計画書リスト As List(Of c週間DB_計画書))
        Dim w週間リスト As List(Of c週間DB_計画書) = cデータ_計画書_計画書3.計画書_週間リスト
        Dim wキャンセル後の処理 As en.定義_吹き出しキャンセル後の処理 = m吹き出しキャンセル後の処理
        m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.通常

        If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.キャンセル Then
            Dim w表示リスト As List(Of c表示用スケジュール_共通) = クライアントForm.My週間ビュー1._My表示ViewManager.表示用スケジュールリスト
            Dim w表示 As c表示用スケジュール_共通 = w表示リスト.Find(Function(h) h.更新キー = m吹き出し表示用データ.更新キー)
            If w表示 Is Nothing Then
            ElseIf wキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.追加_時間帯未設定 Then
                w表示リスト.Remove(w表示)
            ElseIf Not mAdo.isNullDate(w表示.更新直前_開始時間) Then
                w表示.サービス開始日時 = w表示.更新直前_開始時間
                w表示.サービス終了日時 = w表示.更新直前_終了時間
                w表示.対象_曜日 = w表示.更新直前_曜日
            End If
            dispView週間_計画書表示(w表示リスト)
            Return
        End If

        Dim fg削除あり As Boolean = False
        If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除 Then
            Dim w吹き出しリスト As List(Of c週間DB_計画書) = iスケジュール_計画書リスト
            fg削除あり = 0 < w週間リスト.RemoveAll(Function(k) w吹き出しリスト.Exists(Function(b) k.Equals_スケジュール一致(b, False)))
        ElseIf Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.登録 Then
            ' The row edited keeps its key; a new one takes the resident and the plan shown.
            Dim w新計画書 As New c週間DB_計画書 With {.更新キー = Guid.NewGuid().ToString(), .FK_利用者 = Selected利用者Key, .FK_計画_基準 = mData.FK_計画_基準}
            Dim k既存計画書 As c週間DB_計画書 = w週間リスト.Find(Function(k) k.更新キー = m吹き出し表示用データ.更新キー)
            If k既存計画書 IsNot Nothing Then
                w新計画書.Clone(k既存計画書)
                w新計画書.更新キー = k既存計画書.更新キー
            End If
            ' The weekdays of the bubble but the one the block was moved to (compared by their first character).
            Dim w変更後曜日 As String = If(m吹き出し表示用データ.更新直前_曜日 <> m吹き出し表示用データ.対象_曜日, Mid(m吹き出し表示用データ.対象_曜日, 1, 1), "")
            Dim w曜日リスト As New List(Of String)
            For Each k吹き出し計画書 As c週間DB_計画書 In iスケジュール_計画書リスト
                If Mid(k吹き出し計画書.対象_曜日, 1, 1) <> w変更後曜日 Then w曜日リスト.Add(Mid(k吹き出し計画書.対象_曜日, 1, 1))
            Next
            c週間DB_計画書.計画書DBリストのマージ(w新計画書, w曜日リスト, w週間リスト, iスケジュール_計画書リスト)
        End If
        dispView週間_計画書表示(c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(w週間リスト))
        IsUpdate = True
        クライアントForm.btn印刷.Enabled = True
        If fg削除あり Then MsgBox("スケジュールを削除しました")
    End Sub

    ''' <summary>
    ''' The blocks in the view from the top hour of the activities' scroll bar, and in the list by weekday and time
    ''' (weekday, start and name: a type's name where the row holds none: only その他 (99) carries its own).
    ''' </summary>
    Private Sub dispView週間_計画書表示(ByVal keikakuWeekList As List(Of c表示用スケジュール_共通))
        For Each h As c表示用スケジュール_共通 In keikakuWeekList
            If "" = h.サービスコード名称 AndAlso Not h.Is保険外 Then h.サービスコード名称 = c請求_基本.Getサービス種類名称(fc.ToInt(h.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号なし)
        Next
        With クライアントForm
            .My週間ビュー1._MyTop時間 = .scrl主な日常生活上の活動.Value \ 2
            .My週間ビュー1.LoadData(keikakuWeekList)
            .My週間ビュー1.Refresh()
            .picゲージ_24時間.Refresh()
            Dim w表示リスト = .My週間ビュー1._My表示ViewManager.表示用スケジュールリスト.Where(Function(h) "" <> h.対象_曜日).OrderBy(Function(h) InStr(m曜日, Mid(h.対象_曜日, 1, 1))).ThenBy(Function(h) h.サービス開始日時).ToList
            .lbl週間スケジュール_件数.Text = w表示リスト.Count & " 件"
            With .lst種類別_週間スケジュール
                .ListClear()
                .BeginUpdate()
                For Each h As c表示用スケジュール_共通 In w表示リスト
                    .ListAdd(New cComboData(Mid(h.対象_曜日, 1, 1) & " " & fc.d日付関係.時間HM(h.サービス開始日時, False) & " " & h.サービスコード名称, h.更新キー))
                Next
                .EndUpadte()
            End With
        End With
    End Sub

    ''' <summary>The hour beside each hour row of the view, on the R4 sheet's colours of the day's times.</summary>
    Private Sub disp時間ゲージ(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim h As Integer = クライアントForm.My週間ビュー1._MyTimeHeight * 2
        For i As Integer = 0 To クライアントForm.picゲージ_24時間.Height \ h
            Dim i時 As Integer = (クライアントForm.My週間ビュー1._MyTop時間 + i) Mod 24
            Dim i色 As Color = If(8 <= i時 AndAlso i時 < 18, Color.FromArgb(&HE8, &HEB, &HCF), If(i時 < 6 OrElse 22 <= i時, Color.FromArgb(&H85, &HB4, &HF2), Color.FromArgb(&HC9, &HEA, &HCF)))
            Using b As New SolidBrush(i色)
                e.Graphics.FillRectangle(b, 0, i * h, クライアントForm.picゲージ_24時間.Width, h)
            End Using
            e.Graphics.DrawLine(Pens.Gray, 0, i * h, クライアントForm.picゲージ_24時間.Width, i * h)
            e.Graphics.DrawString(CStr(i時), クライアントForm.Font, Brushes.Black, 0, i * h + 1)
        Next
    End Sub

    ''' <summary>The weekdays over the view's columns (the title image pic曜日_日付ゲージ is a placeholder).</summary>
    Private Sub disp曜日(ByVal sender As Object, ByVal e As PaintEventArgs)
        With クライアントForm.My週間ビュー1
            For i As Integer = 0 To 6
                e.Graphics.DrawString(Mid(m曜日, i + 1, 1), クライアントForm.Font, Brushes.Black, .Left + i * ._MyTimeWidth + ._MyTimeWidth \ 2 - 6, 3)
            Next
        End With
    End Sub
#End Region

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_サービス計画_施設サービス計画_1_2_3(クライアントForm, Selected利用者Key, mViewList, mSelIndex, en.印刷_方向.横, mData, mData.FK_計画_基準, True)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>Only the weekly plan is printed from this page.</summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As EventArgs)
        With DirectCast(sender, Dlg印刷_サービス計画_施設サービス計画_1_2_3)
            For Each chk As CheckBox In {.chkサービス計画書1, .chkサービス計画書2, .chk週間計画表, .chk日課計画表, .chk担当者会議, .chk照会内容, .chk計画書1事業者用, .chk担当者会議_出席者捺印欄}
                chk.Checked = (chk Is .chk週間計画表)
                chk.Enabled = (chk Is .chk週間計画表)
            Next
        End With
    End Sub
End Class
