' Builds the transport-list screen in code and turns its filter controls into typed conditions.
' Fixed-choice combos come from Combo, which selects their first item. The vehicle and driver
' combos are filled in the constructor with an all entry, the registered entries and a not-set
' entry, each keyed through cComboData. The grid's columns are bound by property name to the row
' class aliased E, through 送迎一覧BindingSource. The Condition properties turn the selected indices
' and keys into E's enums and key values, so the item order given to Combo must match those enums'
' order.
Imports FCLib
Imports E = 施設版.c一覧表示_送迎管理

''' <summary>
''' The transport list of a day: the calendar, the filter combos (admission type, in/out, pick-up/drop-off,
''' time of day, vehicle, driver, name) read as the Condition* values, the sort order and the rows bound through
''' 送迎一覧BindingSource. c施設利用管理_送迎一覧 fills and filters it.
''' </summary>
Public Class f施設利用管理_送迎一覧
    Inherits Form

    Friend Timer1 As New Timer
    Friend dateカレンダー As New MyCalendar With {.Location = New Point(12, 12), .Size = New Size(200, 180)}
    Friend My日付表示パネル1 As New My日付表示パネル With {.Location = New Point(230, 12), .Size = New Size(300, 24)}
    Friend lbl入所区分 As New Label With {.Text = "入所区分", .Location = New Point(230, 48), .AutoSize = True}
    Friend lbl入退所区分 As New Label With {.Text = "入退所", .Location = New Point(380, 48), .AutoSize = True}
    Friend lbl送迎区分 As New Label With {.Text = "送迎区分", .Location = New Point(530, 48), .AutoSize = True}
    Friend lbl入退所時間帯 As New Label With {.Text = "時間帯", .Location = New Point(680, 48), .AutoSize = True}
    Friend lbl送迎車 As New Label With {.Text = "送迎車", .Location = New Point(230, 100), .AutoSize = True}
    Friend lbl運転手 As New Label With {.Text = "運転手", .Location = New Point(430, 100), .AutoSize = True}
    ''' <summary>
    ''' Field initialisers run before the constructor body, so these combos already exist with their
    ''' items when New goes on to fill the rest.
    ''' </summary>
    Friend cbo入所区分 As ComboBox = Combo(230, 66, 140, "（すべて）", "入所", "ショート")
    Friend cbo入退所区分 As ComboBox = Combo(380, 66, 140, "（すべて）", "入所", "退所")
    Friend cbo送迎区分 As ComboBox = Combo(530, 66, 140, "（すべて）", "迎", "送", "なし")
    Friend cbo入退所時間帯 As ComboBox = Combo(680, 66, 140, "（すべて）", "午前", "午後", "未設定")
    ''' <summary>
    ''' Given no items, the vehicle and driver combos start without a selection; the constructor
    ''' fills them and selects their first entry.
    ''' </summary>
    Friend cbo送迎車 As ComboBox = Combo(230, 118, 190)
    Friend cbo運転手 As ComboBox = Combo(430, 118, 190)
    Friend cbo表示順 As ComboBox = Combo(830, 118, 140, "利用者名", "入退所時刻", "送迎車", "運転手名")
    Friend txt氏名 As New TextBox With {.Location = New Point(630, 118), .Size = New Size(190, 20)}
    Friend lbl表示件数 As New Label With {.Location = New Point(230, 160), .AutoSize = True}
    Friend btn印刷 As New Button With {.Text = "印刷", .Tag = "印刷", .Location = New Point(900, 156), .Size = New Size(90, 28)}
    ' Typed by its row class from the start, so the grid's columns are bound to the row's properties before any row comes.
    Friend 送迎一覧BindingSource As New BindingSource With {.DataSource = GetType(E)}
    ''' <summary>
    ''' Adding rows is switched off, so the grid never shows the blank row used for new entries.
    ''' </summary>
    Friend view送迎 As New DataGridView With {.Location = New Point(12, 200), .Size = New Size(990, 420), .AllowUserToAddRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Friend col入所区分, col送迎加算有無, col送迎車, col運転手, col同行者, col送迎時メモ As DataGridViewTextBoxColumn

    Private Shared Function Combo(x As Integer, y As Integer, w As Integer, ParamArray items() As String) As ComboBox
        Dim c As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(x, y), .Size = New Size(w, 20)}
        c.Items.AddRange(items)
        ' An empty item list leaves SelectedIndex at -1.
        If items.Length > 0 Then c.SelectedIndex = 0
        Return c
    End Function

    Private Function Column(見出し As String, 項目 As String) As DataGridViewTextBoxColumn
        ' Name and DataPropertyName both take the row property, so a column can be found by that
        ' name and binds to that property.
        Dim c As New DataGridViewTextBoxColumn With {.HeaderText = 見出し, .DataPropertyName = 項目, .Name = 項目}
        view送迎.Columns.Add(c)
        Return c
    End Function

    Public Sub New()
        ' The clock stops with the form, so no tick reaches the screen after it is closed.
        AddHandler FormClosed, Sub() Timer1.Dispose()
        ' Vehicles and drivers: all, each registered one, or none set.
        cbo送迎車.Items.Add(New cComboData("（すべて）", Int32.MinValue))
        For Each r As cデータ_登録_送迎車 In cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_送迎車)("M_登録情報_送迎車", Nothing, "表示順", "")
            ' Each registered vehicle shows its name and carries its PK as the key.
            cbo送迎車.Items.Add(New cComboData(r.送迎車名, r.PK_送迎車))
        Next
        cbo送迎車.Items.Add(New cComboData("（未設定）", Int32.MaxValue))
        cbo運転手.Items.Add(New cComboData("（すべて）", ""))
        ' When the cached staff list is Nothing, the If yields an empty array and the loop adds
        ' nobody. Nothing entries inside the list are skipped.
        For Each s As cデータ_ログイン In If(mCashManager.mSyokuinJoho, New cデータ_ログイン() {})
            ' The shown name is the surname and given name joined by a space, and the key is the
            ' staff code.
            If s IsNot Nothing Then cbo運転手.Items.Add(New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode))
        Next
        cbo運転手.Items.Add(New cComboData("（未設定）", "NONE"))
        ' These two combos were empty when Combo ran, so their 'all' entries are selected here.
        cbo送迎車.SelectedIndex = 0 : cbo運転手.SelectedIndex = 0
        Column("利用者名", "表示用_利用者名") : Column("棟", "表示用_棟") : Column("部屋", "表示用_部屋") : Column("ベッド", "表示用_ベッド")
        col入所区分 = Column("入所区分", "表示用_入所区分")
        Column("入退所", "表示用_入退所状況") : Column("時刻", "表示用_入退所時刻")
        col送迎加算有無 = Column("送迎加算", "表示用_送迎加算有無")
        col送迎車 = Column("送迎車", "表示用_送迎車")
        col運転手 = Column("運転手", "表示用_運転手")
        col同行者 = Column("同行者", "表示用_同行者")
        col送迎時メモ = Column("送迎時メモ", "表示用_送迎時メモ")
        ' The columns are added before the DataSource is set, so the bound rows meet columns that
        ' already name their properties.
        view送迎.DataSource = 送迎一覧BindingSource
        Controls.AddRange(New Control() {dateカレンダー, My日付表示パネル1, lbl入所区分, lbl入退所区分, lbl送迎区分, lbl入退所時間帯, lbl送迎車, lbl運転手,
            cbo入所区分, cbo入退所区分, cbo送迎区分, cbo入退所時間帯, cbo送迎車, cbo運転手, txt氏名, cbo表示順, lbl表示件数, btn印刷, view送迎,
            New Label With {.Text = "氏名（カナ）", .Location = New Point(630, 100), .AutoSize = True}, New Label With {.Text = "表示順", .Location = New Point(830, 100), .AutoSize = True}})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "送迎一覧"
    End Sub

    Friend ReadOnly Property Condition入所区分 As E.enum入所区分
        Get
            ' The cast takes the index as the enum value, so （すべて） gives 0, 入所 gives 1 and ショート
            ' gives 2.
            Return CType(cbo入所区分.SelectedIndex, E.enum入所区分)
        End Get
    End Property
    Friend ReadOnly Property Condition入退所区分 As E.enum入退所区分
        Get
            Return CType(cbo入退所区分.SelectedIndex, E.enum入退所区分)
        End Get
    End Property
    ''' <summary>（すべて） is None; 迎, 送 and なし are their flags.</summary>
    Friend ReadOnly Property Condition送迎区分 As E.enum送迎区分
        Get
            ' An index of 0 or -1 gives None, and each other entry becomes one flag. 迎 at index 1
            ' gives 1 << 0 = 1, 送 gives 2 and なし gives 4.
            Return If(cbo送迎区分.SelectedIndex <= 0, E.enum送迎区分.None, CType(1 << (cbo送迎区分.SelectedIndex - 1), E.enum送迎区分))
        End Get
    End Property
    Friend ReadOnly Property Condition時間帯 As E.enum時間帯
        Get
            Return CType(cbo入退所時間帯.SelectedIndex, E.enum時間帯)
        End Get
    End Property
    ''' <summary>Int32.MinValue for all vehicles, Int32.MaxValue for rows without one.</summary>
    Friend ReadOnly Property Condition送迎車キー As Integer
        Get
            ' With nothing selected this returns the 'all' key, and otherwise the selected item's
            ' key converted to Integer.
            Return If(cbo送迎車.SelectedItem Is Nothing, Int32.MinValue, CInt(CType(cbo送迎車.SelectedItem, cComboData).内部キー))
        End Get
    End Property
    ''' <summary>"" for all drivers, "NONE" for rows without one.</summary>
    Friend ReadOnly Property Condition運転手職員キー As String
        Get
            Return If(cbo運転手.SelectedItem Is Nothing, "", CType(cbo運転手.SelectedItem, cComboData).内部キー)
        End Get
    End Property
    Friend ReadOnly Property Condition利用者名ｶﾅ As String
        Get
            ' Trimming turns an entry of spaces alone into an empty condition.
            Return txt氏名.Text.Trim()
        End Get
    End Property
    Friend ReadOnly Property Condition表示順 As E.enum表示順
        Get
            ' Math.Max turns a missing selection (-1) into 0, the first order (利用者名).
            Return CType(Math.Max(0, cbo表示順.SelectedIndex), E.enum表示順)
        End Get
    End Property
End Class
