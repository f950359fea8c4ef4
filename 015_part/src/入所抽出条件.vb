' A user control that gathers the filter conditions for extracting admission records: an admission
' category, a trimmed kana name with autocomplete, a gender choice and a set of checkboxes. The
' constructor fills the combo boxes and the name list, but skips this at design time. Callers read
' the chosen category and name through read-only properties and subscribe to checkbox changes
' through one event. Two settable properties move the name label and box and show or hide the
' vacancy-period controls. Both are applied again on every layout pass.
Option Explicit On

Imports FCLib
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class 入所抽出条件

    ''' <summary>
    ''' Applied at once by the setter and again by OnLayout, so later layout changes cannot undo it.
    ''' </summary>
    Private m空床期間Visible As Boolean = False
    <DefaultValue(False)> _
    Public Property 空床期間Visible As Boolean
        Get
            Return m空床期間Visible
        End Get
        Set(ByVal value As Boolean)
            m空床期間Visible = value
            Adjust空床期間Visible(value)
        End Set
    End Property

    Private m氏名Left As Integer = 3
    <DefaultValue(3)> _
    Public Property 氏名Left As Integer
        Get
            Return m氏名Left
        End Get
        Set(ByVal value As Integer)
            m氏名Left = value
            Adjust氏名Location(value)
        End Set
    End Property

    Public ReadOnly Property Condition入所区分 As en.入所区分
        Get
            ' SelectedValue is Nothing before the data source binds or when nothing is selected;
            ' in that case the result falls back to 指定なし.
            Return CType(If(cmb入所区分.SelectedValue, en.入所区分.指定なし), en.入所区分)
        End Get
    End Property

    Public ReadOnly Property Condition利用者名ｶﾅ As String
        Get
            Return txt氏名.Text.Trim()
        End Get
    End Property

    ''' <summary>
    ''' Subscribers are attached directly to the five checkboxes, so the sender is the checkbox that
    ''' changed. The hidden 本日外泊 box is included too.
    ''' </summary>
    Public Custom Event CheckBoxCheckedChanged As EventHandler
        AddHandler(ByVal value As EventHandler)
            AddHandler chk利用床.CheckedChanged, value
            AddHandler chk未利用床.CheckedChanged, value
            AddHandler chk本日入所.CheckedChanged, value
            AddHandler chk本日退所.CheckedChanged, value
            AddHandler chk本日外泊.CheckedChanged, value
        End AddHandler
        RemoveHandler(ByVal value As EventHandler)
            RemoveHandler chk利用床.CheckedChanged, value
            RemoveHandler chk未利用床.CheckedChanged, value
            RemoveHandler chk本日入所.CheckedChanged, value
            RemoveHandler chk本日退所.CheckedChanged, value
            RemoveHandler chk本日外泊.CheckedChanged, value
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As EventArgs)
        End RaiseEvent
    End Event

    Public Sub New()
        InitializeComponent()
        ' Design time ends here, so the designer never reads the cache or the fc_ labels.
        If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Exit Sub

        '//外泊コントロールは非表示
        chk本日外泊.Visible = False
        lbl入所区分.Text = String.Format("{0}区分", fc_.Get入所Or入居())
        chk本日入所.Text = fc_.Get入所Or入居()
        chk本日退所.Text = fc_.Get退所Or退居()

        Initialize入所区分()
        Initialize性別ComboBox()
        Initialize利用者AutoComplete()
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Adjust氏名Location(氏名Left)
        Adjust空床期間Visible(空床期間Visible)
    End Sub

    Private Sub Initialize入所区分()
        Dim data = New KeyValuePair(Of en.入所区分, String)() {
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.指定なし, "（すべて）"),
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.入所, en.Get入所区分Text(en.入所区分.入所)),
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.ショート, en.Get入所区分Text(en.入所区分.ショート))
        }

        ' ValueMember "Key" makes SelectedValue the enum itself, which Condition入所区分 casts back.
        Me.cmb入所区分.ValueMember = "Key"
        Me.cmb入所区分.DisplayMember = "Value"
        Me.cmb入所区分.DataSource = data
    End Sub

    Private Sub Initialize性別ComboBox()
        With cmb性別.Items
            .Add(New cComboData("(指定なし)", FCLib.en.部屋情報_性別.指定なし.ToString()))
            .Add(New cComboData("男性のみ", FCLib.en.部屋情報_性別.男性のみ.ToString()))
            .Add(New cComboData("女性のみ", FCLib.en.部屋情報_性別.女性のみ.ToString()))
        End With
        cmb性別.SelectedIndex = 0
    End Sub

    Private Sub Initialize利用者AutoComplete()
        Dim source As New AutoCompleteStringCollection()
        For Each r In mCashManager.mRiyosya
            If (r Is Nothing) Then Continue For
            ' Rows that are Nothing are skipped. The Contains check keeps repeated kana names from
            ' appearing twice in the suggestions.
            If source.Contains(r.simeiKana) Then Continue For
            source.Add(r.simeiKana)
        Next
        txt氏名.AutoCompleteCustomSource = source
    End Sub

    Private Sub Adjust氏名Location(ByVal left As Integer)
        ' Keeps the gap between label and box. With the label at 3, the box at 60 and left 10,
        ' they move to 10 and 67.
        Dim offset = txt氏名.Left - lbl氏名.Left
        lbl氏名.Left = left
        txt氏名.Left = left + offset
    End Sub

    Private Sub Adjust空床期間Visible(ByVal visible As Boolean)
        Me.lbl空床期間.Visible = visible
        Me.hist空床期間.Visible = visible
        Me.lbl空床期間単位.Visible = visible

        ' When visible, 本日入所 is pushed right by the width the period controls add past 未利用床. When
        ' hidden, it takes the period label's place, and 本日退所 follows 6 pixels after it.
        Dim offset = lbl空床期間単位.Right - chk未利用床.Right
        If (visible) Then
            Me.chk本日入所.Left = lbl空床期間.Left + offset
        Else
            Me.chk本日入所.Left = lbl空床期間.Left
        End If
        Me.chk本日退所.Left = chk本日入所.Right + 6
    End Sub

End Class
