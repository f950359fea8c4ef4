' Runs the report search-condition dialog. It fills the form with default dates, history lists,
' staff, floor and note choices, and rows of per-category and per-job controls. Event handlers
' keep dependent controls in step, and the class converts between the form's state and the
' cレポート_データ_検索条件.検索条件 held in m検索条件. The constructor attaches the handlers before applying
' defaults, so they already react while defaults are set. It then either captures the form into
' m検索条件 or pushes a given condition onto the form. Search validates and commits the form to m検索条件,
' cancel pushes m検索条件 back over any edits, and both then close the dialog.
Option Explicit On
Imports FCLib

Public Class cレポート_画面制御_検索設定

    ''' <summary>
    ''' The committed condition. It is replaced only by makeClassFromForm and the constructor, so it
    ''' keeps its value while the user edits the form, and cancel restores the form from it.
    ''' </summary>
    Private m検索条件 As cレポート_データ_検索条件.検索条件

    Public ReadOnly Property get検索条件セット() As cレポート_データ_検索条件.検索条件
        Get
            Return m検索条件
        End Get
    End Property

    ''' <summary>
    ''' The form these methods drive. Its control events are attached by AddHandler in
    ''' AddHandler_Sub and in RemakePanel職種リスト, not by Handles clauses.
    ''' </summary>
    Private WithEvents fm As fレポート_検索条件指定
    Private m分類_経過記録_名称 As String
    ''' <summary>
    ''' Set in SetDefaultValue and used both as row names and, with a digit appended, as row keys in
    ''' RemakePanel分類リスト.
    ''' </summary>
    Private m分類_バイタル_名称 As String
    Private m分類_入浴記録_名称 As String
    Private m分類_排泄記録_名称 As String
    Private m分類_食事水分_名称 As String

#Region "コントロール初期表示設定"
    ''' <summary>
    ''' Origin and spacing for the dynamically built rows: category rows are stacked 35 px apart,
    ''' and job rows are laid out in two columns 225 px apart with 32 px between rows.
    ''' </summary>
    Private Const LocationY As Integer = 0
    Private Const LocationX As Integer = 0
    Private Const LocationY_サブパネル As Integer = 0
    Private Const LocationX_サブパネル As Integer = 10

    Private Const PnlWidth_分類 As Integer = 390
    Private Const PnlWidth_職種 As Integer = 445

    Private Const Interval_vertival_分類 As Integer = 35
    Private Const Interval_vertival_職種 As Integer = 32
    Private Const Interval_horizonal As Integer = 225


    '以下はレポート検索条件指定のデザイナーで設定した値である。

    Private Const LocationY_入所施設 As Integer = 10
    Private Const LocationY_入所施設ラベル As Integer = 25
    Private Const LocationY_記録期間 As Integer = 50
    Private Const LocationY_記録期間ラベル As Integer = 65
    Private Const LocationY_掲載期間 As Integer = 127
    Private Const LocationY_掲載期間ラベル As Integer = 142
    Private Const LocationY_分類 As Integer = 171
    Private Const LocationY_分類ラベル As Integer = 186
    Private Const LocationY_職種 As Integer = 466
    Private Const LocationY_職種ラベル As Integer = 481
    Private Const LocationY_報告者 As Integer = 645
    Private Const LocationY_報告者ラベル As Integer = 650
    Private Const LocationY_キーワード As Integer = 674
    Private Const LocationY_キーワードラベル As Integer = 679

    ''' <summary>
    ''' Y positions used when the job section is hidden. The reporter and keyword rows sit 170 px
    ''' higher than their counterparts above (475 against 645, 504 against 674).
    ''' </summary>
    Private Const LocationY_入所施設_職種なし As Integer = 10
    Private Const LocationY_入所施設ラベル_職種なし As Integer = 25
    Private Const LocationY_記録期間_職種なし As Integer = 50
    Private Const LocationY_記録期間ラベル_職種なし As Integer = 65
    Private Const LocationY_掲載期間_職種なし As Integer = 127
    Private Const LocationY_掲載期間ラベル_職種なし As Integer = 142
    Private Const LocationY_分類_職種なし As Integer = 171
    Private Const LocationY_分類ラベル_職種なし As Integer = 186
    Private Const LocationY_報告者_職種なし As Integer = 475
    Private Const LocationY_報告者ラベル_職種なし As Integer = 480
    Private Const LocationY_キーワード_職種なし As Integer = 504
    Private Const LocationY_キーワードラベル_職種なし As Integer = 509

    Private Const LocationX_項目 As Integer = 105
    Private Const LocationX_表題 As Integer = 22

    Private Const 分類パネル_Height_職種なし As Integer = 287
#End Region

#Region "初期設定"
    ''' <summary>
    ''' The handlers must be attached before SetDefaultValue so that setting the ALL checkboxes, the
    ''' display radio button and the floor index runs the same dependent logic as user input. A
    ''' Nothing condition means the form's defaults become the committed condition.
    ''' </summary>
    Public Sub New(ByRef 検索設定Form As fレポート_検索条件指定, _
                   _検索条件 As cレポート_データ_検索条件.検索条件)

        fm = 検索設定Form
        AddHandler_Sub()
        SetDefaultValue()

        If _検索条件 Is Nothing Then
            makeClassFromForm()


        Else
            m検索条件 = _検索条件
            SetClassToForm(m検索条件, True)
        End If

    End Sub
#End Region

#Region "Open、クリア、キャンセルボタン処理"
    ''' <summary>
    ''' Re-applying m検索条件 before showing makes the dialog open with the last committed condition.
    ''' ShowDialog blocks until one of the buttons closes the form.
    ''' </summary>
    Public Sub OpenForm()
        If m検索条件 IsNot Nothing Then
            SetClassToForm(m検索条件, True)
        End If

        '職員情報検索BOXの描画バグを解消するため
        'フォームをロード前にVisible = Falseにしておくことで
        '最初の1度が描画されない現象を解決できている
        fm.Visible = False
        fm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Resets the controls and immediately commits them, so after a clear, cancel restores the
    ''' defaults rather than the earlier condition.
    ''' </summary>
    Public Sub ClearForm()
        SetDefaultValue()
        makeClassFromForm()
    End Sub

    Private Sub makeClassFromForm()
        m検索条件 = GetDataClassFromForm()
    End Sub

    ''' <summary>
    ''' Rebuilds every list, combo and row panel from scratch and puts each control in its default
    ''' state. It is called from the constructor and from ClearForm.
    ''' </summary>
    Private Sub SetDefaultValue()

        With fm

            ' Start date is what 翌月または前月 returns for today with -1; end date is today.
            ' SetClassToForm uses the same pair as its fallback.
            .Date開始日._My日付 = FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.当日(False), -1)
            .Date終了日._My日付 = FCLib.fc.d日付関係.当日(False)
            .rb期間指定有.Checked = False

            m分類_バイタル_名称 = "バイタル記録"
            m分類_入浴記録_名称 = "入浴記録"
            m分類_排泄記録_名称 = "排泄記録"
            m分類_食事水分_名称 = "食事/水分摂取記録"

            ' All three posting periods start checked, so 掲載期間チェック passes until the user clears
            ' all of them.
            .chk3days.Checked = True
            .chkWeek.Checked = True
            .chkMonth.Checked = True

            ' The lists must be filled before the ALL boxes are set. Checking an ALL box fires
            ' chk経過記録分類ALL_CheckedChanged or chk経過記録場所ALL_CheckedChanged, which clears any
            ' selection in the matching list.
            Remake分類ComboList()
            .rb経過記録表示.Checked = True
            .chk経過記録分類ALL.Checked = True
            .chk経過記録場所ALL.Checked = True


            .MyCombo職員情報1._Isリスト先頭に空行あり = False

            ' Passing Nothing initialises the reporter combo with no job filter, and
            ' RemakeCombo職員情報List then puts "(全員)" first with an empty key.
            RemakeCombo職員情報List(Nothing)

            RemakePanel分類表示()

            '日付が変わっても変わらないだろう
            makeUnitAndFloor()
            ' Floor is selected before note because a floor change fires
            ' cmbフロア_SelectedIndexChanged, which rebuilds the note combo; the note index is set on
            ' the rebuilt list.
            .cmbフロア.SelectedIndex = 0
            .cmb備考.SelectedIndex = 0

            ' Builds and positions the job rows or hides them, so pnl職種_サブ has rows only in the
            ' non-生活介護版 layout, which GetDataClassFromForm relies on for its job count.
            Ctl職種検索PanelOn生活介護版()

            .txtキーワード.Text = ""

            .lbl施設.Text = fc_.Get入所Or入居() & "施設"

        End With

    End Sub

    ''' <summary>
    ''' Wires the controls whose state changes others: the period radio enables the date pickers,
    ''' the display radio enables the list controls, the floor combo rebuilds the note combo, and
    ''' the ALL boxes and lists clear each other.
    ''' </summary>
    Private Sub AddHandler_Sub()

        With fm
            AddHandler .rb期間指定有.CheckedChanged, AddressOf rb期間指定_checkedchanged
            AddHandler .rb経過記録表示.CheckedChanged, AddressOf rb経過記録表示_CheckedChanged
            AddHandler .cmbフロア.SelectedIndexChanged, AddressOf cmbフロア_SelectedIndexChanged
            AddHandler .chk経過記録分類ALL.CheckedChanged, AddressOf chk経過記録分類ALL_CheckedChanged
            AddHandler .chk経過記録場所ALL.CheckedChanged, AddressOf chk経過記録場所ALL_CheckedChanged
            AddHandler .lst経過記録_分類.SelectedValueChanged, AddressOf lst経過記録_分類_SelectedValueChanged
            AddHandler .lst経過記録_場所.SelectedValueChanged, AddressOf lst経過記録_場所_SelectedValueChanged
        End With
    End Sub


#End Region

#Region "ボタン処理"
    ''' <summary>
    ''' Returns False and leaves the dialog open when either check fails, without touching m検索条件. On
    ''' True the caller can read the new condition through get検索条件セット.
    ''' </summary>
    Public Function Click_btn検索() As Boolean

        If 掲載期間チェック() = False Then
            Show掲載期間Message()
            Return False
        End If

        If 記録期間チェック() = False Then
            Show記録期間Message()
            Return False
        End If

        ' The form is captured only after both checks pass, so m検索条件 never holds a reversed date
        ' range while a period is specified.
        makeClassFromForm()

        fm.Close()

        Return True

    End Function

    ''' <summary>
    ''' Pushing the committed condition back discards the user's edits, so the next OpenForm or the
    ''' caller sees the previous state.
    ''' </summary>
    Public Sub Click_btnキャンセル()
        SetClassToForm(m検索条件, True)

        fm.Close()
    End Sub
#End Region

#Region "ボタン処理上のチェック"
    ''' <summary>
    ''' Fails only when all three posting-period boxes are unchecked; any one checked passes.
    ''' </summary>
    Private Function 掲載期間チェック() As Boolean

        If (fm.chk3days.Checked = False) AndAlso _
           (fm.chkWeek.Checked = False) AndAlso _
           (fm.chkMonth.Checked = False) Then

            Return False

        Else
            Return True
        End If

    End Function

    Private Sub Show掲載期間Message()
        MsgBox("掲載期間が一つも選択されていません。")
    End Sub

    ''' <summary>
    ''' Dates are compared only when a period is specified, so a reversed range is accepted while
    ''' rb期間指定有 is unchecked. Equal dates pass, for example start and end on the same day.
    ''' </summary>
    Private Function 記録期間チェック() As Boolean

        If (fm.rb期間指定有.Checked = True) And _
           (fm.Date開始日._My日付 > fm.Date終了日._My日付) Then

            Return False

        Else
            Return True
        End If

    End Function

    Private Sub Show記録期間Message()
        MsgBox("開始日が終了日よりも未来の日付です。")
    End Sub
#End Region

#Region "制約関連"


    ''' <summary>
    ''' Both pickers follow the period radio, so they are editable only while a period is specified.
    ''' </summary>
    Private Sub rb期間指定_checkedchanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        fm.Date開始日.Enabled = fm.rb期間指定有.Checked
        fm.Date終了日.Enabled = fm.rb期間指定有.Checked
    End Sub

    ''' <summary>
    ''' All four list controls follow the display radio, so category and place can be narrowed only
    ''' while the progress-record display is on.
    ''' </summary>
    Private Sub rb経過記録表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With fm
            .lst経過記録_分類.Enabled = .rb経過記録表示.Checked
            .lst経過記録_場所.Enabled = .rb経過記録表示.Checked
            .chk経過記録分類ALL.Enabled = .rb経過記録表示.Checked
            .chk経過記録場所ALL.Enabled = .rb経過記録表示.Checked

        End With
    End Sub

    ''' <summary>
    ''' Checking ALL clears the list. Unchecking it changes nothing, so the user must then pick
    ''' items.
    ''' </summary>
    Private Sub chk経過記録分類ALL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If fm.chk経過記録分類ALL.Checked = True Then
            fm.lst経過記録_分類.ClearSelected()
        End If

    End Sub

    Private Sub chk経過記録場所ALL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If fm.chk経過記録場所ALL.Checked = True Then
            fm.lst経過記録_場所.ClearSelected()
        End If
    End Sub

    ''' <summary>
    ''' Any selected item unchecks ALL, which keeps ALL and an explicit selection from being active
    ''' together. When the list is cleared by the ALL handler, no item is selected and ALL stays
    ''' checked.
    ''' </summary>
    Private Sub lst経過記録_分類_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
            If fm.lst経過記録_分類.GetSelected(i) Then
                fm.chk経過記録分類ALL.Checked = False
            End If
        Next
    End Sub

    Private Sub lst経過記録_場所_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For i As Integer = 0 To fm.lst経過記録_場所.Items.Count - 1
            If fm.lst経過記録_場所.GetSelected(i) Then
                fm.chk経過記録場所ALL.Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the note combo for the chosen floor and then tries to keep the note that was
    ''' selected before the rebuild.
    ''' </summary>
    Private Sub cmbフロア_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The previous note is remembered by internal key because the rebuild replaces all items,
        ' and SelectedItem would otherwise be lost.
        Dim strBIKOU As String = ""
        If fm.cmb備考.SelectedIndex > -1 Then
            strBIKOU = CType(fm.cmb備考.SelectedItem, cComboData).内部キー
        End If

        ' Index 0 is the no-filter entry, so the note combo is built with empty filters, the same
        ' as in makeUnitAndFloor.
        If fm.cmbフロア.SelectedIndex = 0 Then
            cデータ_NewType_登録_部屋情報.Make備考区分Combo(mCashManager.mRoom _
                                                , fm.cmb備考 _
                                                , "" _
                                                , "")
        Else
            Dim strTemp As String = CType(fm.cmbフロア.SelectedItem, cComboData).内部キー
            ' The floor key is split on spaces, and its first two parts are passed as the two
            ' filters; for a key "A 3" these are "A" and "3". A key without a space falls back to
            ' empty filters.
            Dim strTempList() As String = Split(strTemp, " ")
            If strTempList.Length > 1 Then
                cデータ_NewType_登録_部屋情報.Make備考区分Combo(mCashManager.mRoom _
                                                    , fm.cmb備考 _
                                                    , strTempList(0) _
                                                    , strTempList(1))
            Else
                cデータ_NewType_登録_部屋情報.Make備考区分Combo(mCashManager.mRoom _
                                                    , fm.cmb備考 _
                                                    , "" _
                                                    , "")
            End If
        End If

        ' Index 0 is selected first as the fallback. If the remembered key is found again, that
        ' item is chosen by setting Text to its display string; otherwise index 0 stays.
        fm.cmb備考.SelectedIndex = 0
        If strBIKOU <> "" Then
            Dim strItem As cComboData
            For Each strItem In fm.cmb備考.Items
                If strItem.内部キー = strBIKOU Then
                    fm.cmb備考.Text = strItem.ToString
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Attached to each job row's rb非表示 in RemakePanel職種リスト, so it runs whenever that radio is
    ''' checked or unchecked. It rebuilds the reporter combo from the rows whose rbすべて is checked,
    ''' adding one job search per such row.
    ''' </summary>
    Private Sub 職種RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim selectedValue As String = fm.MyCombo職員情報1._Selected職員Key
        ' The previous reporter is taken from the item at the current index, so it can be restored
        ' by key after the combo is rebuilt.
        selectedValue = CType(fm.MyCombo職員情報1.Items.Item(fm.MyCombo職員情報1.SelectedIndex), cComboData).内部キー

        fm.MyCombo職員情報1.Items.Clear()


        ' Every control in pnl職種_サブ is cast to the job row type, so the panel must contain only
        ' those rows.
        For Each ctl As Control In fm.pnl職種_サブ.Controls

            Dim s As レポート_検索行表示Ctl_職種 = CType(ctl, レポート_検索行表示Ctl_職種)
            If s.rbすべて.Checked = True Then
                fm.MyCombo職員情報1._AddCombo検索(New Finder職員情報_施設の職種(s.名称))
            Else

            End If


        Next


        ' "(全員)" with an empty key goes to index 0 after the searches are added, matching
        ' RemakeCombo職員情報List, and is the fallback when the previous reporter is no longer listed.
        fm.MyCombo職員情報1.Items.Insert(0, New cComboData("(全員)", ""))
        fm.MyCombo職員情報1.SelectedIndex = 0

        For i = 0 To fm.MyCombo職員情報1.Items.Count - 1
            If CType(fm.MyCombo職員情報1.Items.Item(i), cComboData).内部キー = selectedValue Then
                fm.MyCombo職員情報1.SelectedIndex = i
                Exit For
            End If
        Next

    End Sub

#End Region

#Region "初期表示設定"
    ''' <summary>
    ''' Fills the category and place lists from the history items named "経過記録_分類" and "経過記録_場所". A
    ''' temporary MySentakuCombo loads each set, and its items are copied in order as cComboData.
    ''' </summary>
    Private Sub Remake分類ComboList()

        With fm
            'ヒストリから読み込み(任意の項目があったらそれも読み込む)

            Dim MyCombo分類 As New MySentakuCombo()
            ' Clearing first means repeated calls from ClearForm do not duplicate items.
            .lst経過記録_分類.Items.Clear()

            MyCombo分類._Myヒストリ項目名 = "経過記録_分類"
            MyCombo分類._Myデータ読込み("", True, False)

            For i As Integer = 0 To MyCombo分類.ComboBox1.Items.Count - 1
                .lst経過記録_分類.Items.Add(CType(MyCombo分類.ComboBox1.Items(i), cComboData))
            Next

            Dim MyCombo場所 As New MySentakuCombo()
            .lst経過記録_場所.Items.Clear()

            MyCombo場所._Myヒストリ項目名 = "経過記録_場所"
            MyCombo場所._Myデータ読込み("", True, False)

            For i As Integer = 0 To MyCombo場所.ComboBox1.Items.Count - 1
                .lst経過記録_場所.Items.Add(CType(MyCombo場所.ComboBox1.Items(i), cComboData))
            Next
        End With
    End Sub

    ''' <summary>
    ''' argFinder decides which staff are listed. The "(全員)" entry with an empty key is then
    ''' inserted at index 0 and selected, so an empty reporter key means no reporter filter.
    ''' </summary>
    Private Sub RemakeCombo職員情報List(ByVal argFinder As Finder職員情報)
        fm.MyCombo職員情報1._InitCombo検索(argFinder)
        fm.MyCombo職員情報1.Items.Insert(0, New cComboData("(全員)", ""))
        fm.MyCombo職員情報1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lays out the four category rows inside the progress-record group. The panel is cleared first
    ''' so ClearForm does not stack a second set.
    ''' </summary>
    Private Sub RemakePanel分類表示()

        fm.pnl分類_サブ.Controls.Clear()
        Dim CtlList As List(Of レポート_検索行表示Ctl_分類) = RemakePanel分類リスト()
        With fm.pnl分類_サブ
            ' The sub-panel is placed 137 px below the top of grp経過記録 and given the same width.
            .Location = New System.Drawing.Point(fm.grp経過記録.Location.X, _
                                                 fm.grp経過記録.Location.Y + 137)
            fm.pnl分類_サブ.Width = fm.grp経過記録.Width
        End With

        Dim 設定Height As Integer = 0
        Dim i As Integer = 0
        For Each c As レポート_検索行表示Ctl_分類 In CtlList
            ' Rows are stacked by index: the fourth row (i = 3) sits at Y = 0 + 35 × 3 = 105.
            c.Location = New System.Drawing.Point(LocationX, LocationY_サブパネル + (Interval_vertival_分類 * i))
            fm.pnl分類_サブ.Controls.Add(c)
            i += 1
            設定Height += c.gb.Height
        Next

        ' Height is the sum of the rows' gb heights, not the 35 px spacing used for positions.
        fm.pnl分類_サブ.Height = 設定Height
    End Sub

    ''' <summary>
    ''' Builds the four category rows in display order: vital, meal and water, excretion, bathing.
    ''' Each row's name is also its label, and its key is the name with 1 to 4 appended.
    ''' </summary>
    Private Function RemakePanel分類リスト() As List(Of レポート_検索行表示Ctl_分類)

        Dim ret As New List(Of レポート_検索行表示Ctl_分類)

        With fm

            Dim c As レポート_検索行表示Ctl_分類

            c = New レポート_検索行表示Ctl_分類(1, 1, 1, m分類_バイタル_名称, m分類_バイタル_名称, 0, m分類_バイタル_名称 & "1")
            ret.Add(c)

            c = New レポート_検索行表示Ctl_分類(1, 1, 1, m分類_食事水分_名称, m分類_食事水分_名称, 0, m分類_食事水分_名称 & "2")
            ret.Add(c)

            c = New レポート_検索行表示Ctl_分類(1, 1, 1, m分類_排泄記録_名称, m分類_排泄記録_名称, 0, m分類_排泄記録_名称 & "3")
            ret.Add(c)

            c = New レポート_検索行表示Ctl_分類(1, 1, 1, m分類_入浴記録_名称, m分類_入浴記録_名称, 0, m分類_入浴記録_名称 & "4")
            ret.Add(c)

        End With

        Return ret

    End Function


    ''' <summary>
    ''' Lays out the nine job rows in two columns inside pnl職種_サブ and sizes the panel to the rows
    ''' used.
    ''' </summary>
    Private Sub RemakePanel職種表示()

        Dim CtlList As List(Of レポート_検索行表示Ctl_職種) = RemakePanel職種リスト()
        fm.pnl職種_サブ.Controls.Clear()

        With fm.pnl職種_サブ
            .Location = New System.Drawing.Point(LocationX_サブパネル, LocationY_サブパネル)
            fm.pnl職種_サブ.Width = PnlWidth_職種
        End With

        Dim i As Integer = 0
        Dim h As Integer = 0
        For Each c As レポート_検索行表示Ctl_職種 In CtlList
            'Interval_horizonal = 225  Interval_vertival_職種 = 32
            If i Mod 2 = 0 Then
                ' Even indices go in the left column and odd indices in the right, both on row i ÷
                ' 2 rounded down. For i = 3 the row goes at X = 225, Y = 32 × 1 = 32. Because i or
                ' i − 1 is even, the division is exact.
                c.Location = New System.Drawing.Point(LocationX + (0), _
                                                      LocationY_サブパネル + (Interval_vertival_職種 * (i / 2)))
            Else
                c.Location = New System.Drawing.Point(LocationX + (Interval_horizonal), _
                                                      LocationY_サブパネル + (Interval_vertival_職種 * ((i - 1) / 2)))

            End If

            fm.pnl職種_サブ.Controls.Add(c)

            i = i + 1
        Next

        ' Height covers every used row, counting a half-filled last row. With nine rows, i ends at
        ' 9, which is odd, so the height is 32 × (10 / 2) = 160.
        If i Mod 2 = 0 Then
            h = CInt(Interval_vertival_職種 * (i / 2))
        Else
            h = CInt(Interval_vertival_職種 * ((i + 1) / 2))
        End If

        fm.pnl職種_サブ.Height = h

    End Sub

    ''' <summary>
    ''' Builds one row per job in a fixed order, each named by a Finder職員情報 string with a digit
    ''' appended for its key. Every row's rb非表示 is hooked to 職種RadioButton_CheckedChanged so the
    ''' reporter list follows the job choices.
    ''' </summary>
    Private Function RemakePanel職種リスト() As List(Of レポート_検索行表示Ctl_職種)


        Dim ret As New List(Of レポート_検索行表示Ctl_職種)

        With fm

            Dim c As レポート_検索行表示Ctl_職種

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_介護員, _
                                                Finder職員情報.文字列_介護員, _
                                                Finder職員情報.文字列_介護員 & "1")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_看護師, _
                                                Finder職員情報.文字列_看護師, _
                                                Finder職員情報.文字列_看護師 & "2")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_療法士, _
                                                Finder職員情報.文字列_療法士, _
                                                Finder職員情報.文字列_療法士 & "3")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_介護支援専門員, _
                                    Finder職員情報.文字列_介護支援専門員, _
                                    Finder職員情報.文字列_介護支援専門員 & "4")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_支援相談員, _
                                                Finder職員情報.文字列_支援相談員, _
                                                Finder職員情報.文字列_支援相談員 & "5")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)
            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_管理栄養士, _
                                                Finder職員情報.文字列_管理栄養士, _
                                                Finder職員情報.文字列_管理栄養士 & "6")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_医師, _
                                                Finder職員情報.文字列_医師, _
                                                Finder職員情報.文字列_医師 & "7")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_施設長, _
                                    Finder職員情報.文字列_施設長, _
                                    Finder職員情報.文字列_施設長 & "8")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

            c = New レポート_検索行表示Ctl_職種(Finder職員情報.文字列_その他, _
                                    Finder職員情報.文字列_その他, _
                                    Finder職員情報.文字列_その他 & "9")
            AddHandler c.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
            ret.Add(c)

        End With

        Return ret

    End Function

    ''' <summary>
    ''' Builds the floor combo from the room data and an unfiltered note combo, so SetDefaultValue
    ''' can then select index 0 in both.
    ''' </summary>
    Private Sub makeUnitAndFloor()
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom _
                                            , fm.cmbフロア)
        cデータ_NewType_登録_部屋情報.Make備考区分Combo(mCashManager.mRoom _
                                            , fm.cmb備考 _
                                            , "" _
                                            , "")
    End Sub
#End Region

    ''' <summary>
    ''' Chooses between two layouts. In 生活介護版 the job section is hidden and the reporter and keyword
    ''' rows, the buttons and the form height move up; otherwise the job rows are built and every
    ''' section takes the Y positions from the region constants.
    ''' </summary>
    Private Sub Ctl職種検索PanelOn生活介護版()
        With fm
            If fc.Is生活介護版 Then
                .lbl検索_職種.Visible = False
                .pnl職種.Visible = False

                'その1
                .lbl施設.Location = New System.Drawing.Point(LocationX_表題, 25)
                .pnl施設.Location = New System.Drawing.Point(LocationX_項目, 10)

                'その2
                .lbl記録期間.Location = New System.Drawing.Point(LocationX_表題, 65)
                .grp記録期間.Location = New System.Drawing.Point(LocationX_項目, 50)

                .lbl掲載期間.Location = New System.Drawing.Point(LocationX_表題, 142)
                .pnl掲載期間.Location = New System.Drawing.Point(LocationX_項目, 127)

                'その3
                .lbl分類.Location = New System.Drawing.Point(LocationX_表題, 186)
                .pnl分類.Location = New System.Drawing.Point(LocationX_項目, 171)
                .pnl分類.Height = 分類パネル_Height_職種なし

                '職種はない

                'その4
                .lbl検索_報告者.Location = New System.Drawing.Point(LocationX_表題, LocationY_報告者ラベル_職種なし)
                ' These use the 職種なし constants, 170 px above their positions in the layout with
                ' job rows.
                .MyCombo職員情報1.Location = New System.Drawing.Point(LocationX_項目, LocationY_報告者_職種なし)


                .lbl検索_キーワード.Location = New System.Drawing.Point(LocationX_表題, LocationY_キーワードラベル_職種なし)
                .txtキーワード.Location = New System.Drawing.Point(LocationX_項目, LocationY_キーワード_職種なし)


                ' The form shrinks by 130 px, and both buttons are aligned with the keyword row at
                ' Y 504.
                .Height = .Height - 130

                .btnキャンセル.Location = New System.Drawing.Point(.btnキャンセル.Location.X, LocationY_キーワード_職種なし)
                .btn検索.Location = New System.Drawing.Point(.btn検索.Location.X, LocationY_キーワード_職種なし)

            Else
                ' The job rows are built only in this branch, so in 生活介護版 pnl職種_サブ gets no rows
                ' from this class.
                RemakePanel職種表示()
                .lbl検索_職種.Visible = True
                .pnl職種.Visible = True

                'その1
                .lbl施設.Location = New System.Drawing.Point(LocationX_表題, 25)
                .pnl施設.Location = New System.Drawing.Point(LocationX_項目, 10)

                'その2
                .lbl記録期間.Location = New System.Drawing.Point(LocationX_表題, 65)
                .grp記録期間.Location = New System.Drawing.Point(LocationX_項目, 50)

                .lbl掲載期間.Location = New System.Drawing.Point(LocationX_表題, 142)
                .pnl掲載期間.Location = New System.Drawing.Point(LocationX_項目, 127)

                'その3
                .lbl分類.Location = New System.Drawing.Point(LocationX_表題, 186)
                .pnl分類.Location = New System.Drawing.Point(LocationX_項目, 171)
                .pnl分類.Height = 分類パネル_Height_職種なし

                ' The job section goes at Y 466, and the reporter row below it goes at 645,
                ' leaving room for the job rows.
                .lbl検索_職種.Location = New System.Drawing.Point(LocationX_表題, LocationY_職種ラベル)
                .pnl職種.Location = New System.Drawing.Point(LocationX_項目, LocationY_職種)

                'その4
                .lbl検索_報告者.Location = New System.Drawing.Point(LocationX_表題, LocationY_報告者ラベル)
                .MyCombo職員情報1.Location = New System.Drawing.Point(LocationX_項目, LocationY_報告者)


                .lbl検索_キーワード.Location = New System.Drawing.Point(LocationX_表題, LocationY_キーワードラベル)
                .txtキーワード.Location = New System.Drawing.Point(LocationX_項目, LocationY_キーワード)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Captures every control into a new condition. The category and job arrays are sized from the
    ''' panel row counts and filled in panel order.
    ''' </summary>
    Private Function GetDataClassFromForm() As cレポート_データ_検索条件.検索条件
        Dim arg As New cレポート_データ_検索条件.検索条件
        Dim 分類Index As Integer = Me.fm.pnl分類_サブ.Controls.Count
        Dim 職種Index As Integer = Me.fm.pnl職種_サブ.Controls.Count
        ' arg is passed ByRef and replaced inside InitXmlClass_ALL, so the instance created on the
        ' line above is discarded.
        InitXmlClass_ALL(arg, 分類Index, 職種Index)

        ' For floor and note, index 0 is the no-filter entry and is stored as "", as is no
        ' selection; any other index stores the item's internal key.
        With arg

            'フロア、備考
            If fm.cmbフロア.SelectedIndex > 0 Then
                .フロア = CType(fm.cmbフロア.SelectedItem, cComboData).内部キー
            Else
                .フロア = ""
            End If

            If fm.cmb備考.SelectedIndex > 0 Then
                .備考 = CType(fm.cmb備考.SelectedItem, cComboData).内部キー
            Else
                .備考 = ""
            End If

            '期間
            .期間指定有 = fm.rb期間指定有.Checked
            .キーワード = fm.txtキーワード.Text
            .開始日 = fm.Date開始日._My日付
            .終了日 = fm.Date終了日._My日付
            .掲載期間_3日間 = fm.chk3days.Checked
            .掲載期間_1週間 = fm.chkWeek.Checked
            .掲載期間_1カ月 = fm.chkMonth.Checked
            .経過記録表示 = fm.rb経過記録表示.Checked

            Dim iB As Integer = 0

            Dim iC As Integer = 0


            '経過記録
            If fm.chk経過記録分類ALL.Checked = False Then

                ' Only checked-off ALL lists are scanned. Each selected item grows the array by
                ' one with ReDim Preserve, so three selected items give indices 0 to 2.
                For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1

                    If fm.lst経過記録_分類.GetSelected(i) Then

                        ReDim Preserve .経過記録分類リスト(iB)
                        .経過記録分類リスト(iB) = New cレポート_データ_検索条件.経過記録条件
                        .経過記録分類リスト(iB).名称 = CType(fm.lst経過記録_分類.Items(i), cComboData).内部キー

                        iB = iB + 1
                    End If
                Next
                ' The single-value field takes the first selected category. If nothing is
                ' selected, it keeps the value the new instance started with.
                If iB > 0 Then
                    .経過記録分類 = .経過記録分類リスト(0).名称
                End If

            Else
                ' With ALL checked, the list is Nothing and the single value is "", which
                ' SetClassToForm reads as no narrowing.
                .経過記録分類 = ""
                .経過記録分類リスト = Nothing
            End If

            '場所
            If fm.chk経過記録場所ALL.Checked = False Then
                For i As Integer = 0 To fm.lst経過記録_場所.Items.Count - 1

                    If fm.lst経過記録_場所.GetSelected(i) Then
                        ReDim Preserve .経過記録場所リスト(iC)
                        .経過記録場所リスト(iC) = New cレポート_データ_検索条件.経過記録条件
                        .経過記録場所リスト(iC).名称 = CType(fm.lst経過記録_場所.Items(i), cComboData).内部キー

                        iC = iC + 1
                    End If
                Next
            Else
                .経過記録場所リスト = Nothing
            End If

            ' The reporter key is "" when "(全員)" is selected, which SetClassToForm matches back to
            ' that first entry.
            If Not Me.fm.MyCombo職員情報1 Is Nothing Then
                .報告者番号 = Me.fm.MyCombo職員情報1._Selected職員Key
            End If

            ' Row i of the panel goes to slot i of the array, recording which radio is checked and
            ' the row name that SetClassToForm matches on.
            For i As Integer = 0 To 分類Index - 1
                Dim c As レポート_検索行表示Ctl_分類 = CType(Me.fm.pnl分類_サブ.Controls.Item(i), レポート_検索行表示Ctl_分類)
                .分類(i) = New cレポート_データ_検索条件.コントロール情報
                .分類(i).選択 = c.CheckedRadioBtn
                .分類(i).名称 = c.名称
            Next

            For i As Integer = 0 To 職種Index - 1
                Dim c As レポート_検索行表示Ctl_職種 = CType(Me.fm.pnl職種_サブ.Controls.Item(i), レポート_検索行表示Ctl_職種)
                .職種(i) = New cレポート_データ_検索条件.コントロール情報
                .職種(i).選択 = c.CheckedRadioBtn
                .職種(i).名称 = c.名称
            Next


        End With

        Return arg

    End Function

    ''' <summary>
    ''' Creates a fresh condition and sizes its category and job arrays to the row counts, for
    ''' example 4 rows give 分類(0 To 3) and 9 give 職種(0 To 8). A count of 0 or 1 leaves the array as
    ''' the new instance holds it.
    ''' </summary>
    Private Sub InitXmlClass_ALL(ByRef arg As cレポート_データ_検索条件.検索条件 _
                                 , ByVal Count分類 As Integer _
                                 , ByVal Count職種 As Integer)

        arg = New cレポート_データ_検索条件.検索条件

        If 1 < Count分類 Then
            ReDim arg.分類(Count分類 - 1)
        End If
        If 1 < Count職種 Then
            ReDim arg.職種(Count職種 - 1)
        End If

    End Sub

    ''' <summary>
    ''' Pushes a condition onto the form. Values absent from the form's lists leave those controls
    ''' as they are. IsSetDate chooses between restoring the stored dates and resetting them to the
    ''' defaults.
    ''' </summary>
    Private Sub SetClassToForm(ByVal ReadClass As cレポート_データ_検索条件.検索条件 _
                               , ByVal IsSetDate As Boolean)

        With ReadClass

            ' Floor is applied before note because the floor change rebuilds the note combo, and
            ' the note is then matched against the rebuilt items. Both are compared with each
            ' item's ToString, and the first match is selected.
            For i As Integer = 0 To fm.cmbフロア.Items.Count - 1
                If .フロア = CType(Me.fm.cmbフロア.Items.Item(i), cComboData).ToString Then
                    Me.fm.cmbフロア.SelectedIndex = i
                    Exit For
                End If
            Next

            For i As Integer = 0 To fm.cmb備考.Items.Count - 1
                If .備考 = CType(fm.cmb備考.Items.Item(i), cComboData).ToString Then
                    Me.fm.cmb備考.SelectedIndex = i
                    Exit For
                End If
            Next


            '期間
            fm.rb期間指定有.Checked = .期間指定有
            fm.rb期間指定無.Checked = Not .期間指定有

            ' Stored dates are used only when both are set; Date.MinValue in either one, as in a
            ' condition that never had dates, falls back to the defaults.
            If IsSetDate = True AndAlso .開始日 <> Date.MinValue AndAlso .終了日 <> Date.MinValue Then
                fm.Date開始日._My日付 = .開始日
                fm.Date終了日._My日付 = .終了日
            Else
                fm.Date開始日._My日付 = FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.当日(False), -1)
                fm.Date終了日._My日付 = FCLib.fc.d日付関係.当日(False)
            End If

            fm.chk3days.Checked = .掲載期間_3日間
            fm.chkWeek.Checked = .掲載期間_1週間
            fm.chkMonth.Checked = .掲載期間_1カ月
            fm.txtキーワード.Text = .キーワード


            'チェックボックスも表示を変えないだけで自己完結しているから、クラスに書かれていない項目は
            '変更しない

            fm.rb経過記録表示.Checked = .経過記録表示
            fm.rb経過記録非表示.Checked = Not .経過記録表示

            ' Each flag becomes False as soon as one stored item is selected, and it is written to
            ' the ALL box afterwards. Selecting items first fires the list handlers, and the final
            ' assignment settles the box.
            Dim chk経過記録分類ALL As Boolean = True
            Dim chk経過記録場所ALL As Boolean = True


            ' The single-value category is applied first, and every name in the list is then
            ' applied as well. A condition that has only the single value still selects its
            ' category.
            If .経過記録分類 <> "" Then
                For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
                    If .経過記録分類 = CType(fm.lst経過記録_分類.Items(i), cComboData).内部キー Then
                        fm.lst経過記録_分類.SetSelected(i, True)
                        chk経過記録分類ALL = False
                        Exit For
                    End If
                Next
            End If

            ' Each list item is selected if any stored entry has the same internal key, so stored
            ' names no longer in the history list are ignored.
            If Not .経過記録分類リスト Is Nothing Then
                For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
                    For Each obj As cレポート_データ_検索条件.経過記録条件 In .経過記録分類リスト
                        If obj.名称 = CType(fm.lst経過記録_分類.Items(i), cComboData).内部キー Then
                            fm.lst経過記録_分類.SetSelected(i, True)
                            chk経過記録分類ALL = False
                            Exit For
                        End If
                    Next
                Next
            End If

            ' Checking ALL here also clears the list through chk経過記録分類ALL_CheckedChanged, so ALL
            ' and a selection never stay active together.
            fm.chk経過記録分類ALL.Checked = chk経過記録分類ALL

            If Not .経過記録場所リスト Is Nothing Then
                For j As Integer = 0 To fm.lst経過記録_場所.Items.Count - 1
                    For Each obj As cレポート_データ_検索条件.経過記録条件 In .経過記録場所リスト
                        If obj.名称 = CType(fm.lst経過記録_場所.Items(j), cComboData).内部キー Then
                            fm.lst経過記録_場所.SetSelected(j, True)
                            chk経過記録場所ALL = False
                            Exit For
                        End If
                    Next
                Next
            End If

            fm.chk経過記録場所ALL.Checked = chk経過記録場所ALL


            ' Each job row takes the choice from the first non-Nothing stored entry with the same
            ' name. Rows with no match keep their current radio, and the array's order does not
            ' matter.
            For i As Integer = 0 To fm.pnl職種_サブ.Controls.Count - 1
                For Each obj As cレポート_データ_検索条件.コントロール情報 In .職種
                    If obj Is Nothing Then
                        Continue For
                    Else
                        Dim u As レポート_検索行表示Ctl_職種 = CType(fm.pnl職種_サブ.Controls.Item(i), レポート_検索行表示Ctl_職種)
                        If obj.名称 = u.名称 Then
                            u.CheckedRadioBtn = obj.選択
                            Exit For
                        End If
                    End If
                Next
            Next

            ' Category rows are matched by name in the same way. The Nothing check allows a
            ' condition whose category array was never sized.
            If Not .分類 Is Nothing Then
                For i As Integer = 0 To fm.pnl分類_サブ.Controls.Count - 1
                    For Each obj As cレポート_データ_検索条件.コントロール情報 In .分類
                        If obj Is Nothing Then
                            Continue For
                        Else
                            Dim u As レポート_検索行表示Ctl_分類 = _
                                CType(fm.pnl分類_サブ.Controls.Item(i), レポート_検索行表示Ctl_分類)
                            If obj.名称 = u.名称 Then
                                u.CheckedRadioBtn = obj.選択
                                Exit For
                            End If
                        End If
                    Next
                Next
            End If


            'xmlクラスにて記録職員情報が書かれていない時、第一項目としてこのクラスが用意した(全員）が選択されるのかどうか
            'を確認する必要がある。

            For i As Integer = 0 To fm.MyCombo職員情報1.Items.Count - 1
                ' Selects the staff item whose key equals the stored reporter key; an empty key
                ' matches the "(全員)" entry at index 0. With no match, the current selection stays.
                If .報告者番号 = CType(fm.MyCombo職員情報1.Items.Item(i), cComboData).内部キー Then
                    fm.MyCombo職員情報1.SelectedIndex = i
                    Exit For
                End If
            Next


        End With

    End Sub

End Class
