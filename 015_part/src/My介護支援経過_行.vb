' A row control for a care-support progress record. It maps the base class's abstract screen
' properties onto its own controls and adds time, place, service-type checkboxes, a photo image
' and a family-share flag. The constructor lays out the designer controls, wires the handlers,
' then sets up the combos and limits. Edits and clicks are routed to the base class's
' コントロールTextChanged and コントロールClick. Row height and Panel1's position follow the bottom of the
' content box, or the image's bottom when the photo is shown and reaches lower.
Imports FC.ImageEx
Imports FCLib

Public Class My介護支援経過_行
    Inherits My記録系_行_基本

    ''' <summary>
    ''' The 画面_ overrides let the shared base-class logic read and write this row's own controls
    ''' without knowing their names.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_行番号lbl As Label
        Get
            Return Me.lbl行番号
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者名 As ComboBox
        Get
            Return Me.利用者氏名
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_内容 As TransTextbox
        Get
            Return Me.支援経過内容
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_年月日 As MyDate
        Get
            Return Me.年月日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_分類 As MyHistoryCombo
        Get
            Return Me.cmb分類
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_報告者名 As MyCombo職員情報
        Get
            Return Me.報告者
        End Get
    End Property

    Public Overrides Sub _ClearControls()
        ' Base clearing runs first, then only the controls this row adds are reset, with the image
        ' cleared last.
        MyBase._ClearControls()
        Me.時刻.Text = ""
        Me.cmb場所.ComboBox1.Text = ""
        ' chk情報公開 is in this list, so clearing also resets the share flag. Unchecking chk写真 raises
        ' CheckedChanged, which hides the photo and shrinks the row.
        Dim chks = {Me.強調印字オプション, Me.印刷オプション, Me.chk入所, Me.chk短期, Me.chk通所, Me.chk写真, Me.chk情報公開}
        For Each chk In chks
            chk.Checked = False
        Next
        Me.MyImage1._Clear()
    End Sub

    Public Overrides Sub SelectedChanged()
        ' A selected row is always AliceBlue. An unselected row uses the share colour only when
        ' chk情報公開 is checked and the service flag is on; otherwise it is light grey. BackColor is
        ' copied from Color in every case.
        If Me._Selected Then
            Me.Color = Color.AliceBlue
        Else
            If Me.chk情報公開.Checked And mCashManager.m初期値情報.利用者状況提供サービスフラグ Then
                Me.Color = cBrivariaMethods.BackColor経過記録_ご家族へ公開
            Else
                Me.Color = Color.FromArgb(235, 235, 235)
            End If
        End If
        Me.BackColor = Me.Color
    End Sub

    Public Overrides Sub 内容_SizeChanged(sender As Object, e As EventArgs)
        ' Both sides of And are evaluated. This branch fits the row to the image bottom plus 10,
        ' with Panel1 5 pixels below it.
        If Me.chk写真.Checked And 支援経過内容.Top + 支援経過内容.Height < Me.MyImage1.Top + MyImage1.Height Then
            If Me.支援経過内容.Top + 支援経過内容.Height <= MyImage1.Top + MyImage1.Height Then
                Me.Height = MyImage1.Top + MyImage1.Height + 10
                Me.Panel1.Top = MyImage1.Top + MyImage1.Height + 5
            Else
                Me.Height = 支援経過内容.Top + 支援経過内容.Height + 10
                Me.Panel1.Top = 支援経過内容.Top + 支援経過内容.Height + 5
            End If
        Else

            ' Rows without a photo, or with a photo that ends above the text, take a 5-pixel
            ' margin up to a text bottom of 132 and 10 beyond it. For example, a bottom of 120
            ' gives height 125, and 200 gives 210. Panel1 is always 5 below the text.
            If Me.支援経過内容.Top + 支援経過内容.Height <= 132 Then
                Me.Height = Me.支援経過内容.Top + Me.支援経過内容.Height + 5
            Else
                Me.Height = Me.支援経過内容.Top + Me.支援経過内容.Height + 10
            End If
            Me.Panel1.Top = Me.支援経過内容.Top + Me.支援経過内容.Height + 5

        End If
    End Sub

    Public Overrides Sub AddHandler_Sub()
        ' Called once from New; each further call would attach every handler again. chk写真 gets two
        ' CheckedChanged handlers, run in the order added, so the edit is registered before the
        ' row resizes. chk情報公開 uses CheckedChanged, so clearing counts as an edit too.
        MyBase.AddHandler_Sub()
        AddHandler 時刻._MyChange, AddressOf コントロールTextChanged
        AddHandler 時刻.Click, AddressOf コントロールClick
        AddHandler 強調印字オプション.Click, AddressOf コントロールTextChanged
        AddHandler 印刷オプション.Click, AddressOf コントロールTextChanged
        AddHandler 強調印字オプション.Click, AddressOf コントロールClick
        AddHandler 印刷オプション.Click, AddressOf コントロールClick
        AddHandler cmb分類.Click, AddressOf コントロールClick
        AddHandler cmb分類._MyTextChanged, AddressOf コントロールTextChanged
        AddHandler cmb場所.Click, AddressOf コントロールClick
        AddHandler cmb場所._MyTextChanged, AddressOf コントロールTextChanged

        AddHandler chk入所.Click, AddressOf コントロールTextChanged
        AddHandler chk短期.Click, AddressOf コントロールTextChanged
        AddHandler chk通所.Click, AddressOf コントロールTextChanged

        AddHandler Me.MyImage1.TextChanged, AddressOf コントロールTextChanged

        AddHandler Me.chk写真.CheckedChanged, AddressOf コントロールTextChanged
        AddHandler Me.chk写真.CheckedChanged, AddressOf chk写真_CheckChanged

        AddHandler Me.chk情報公開.Click, AddressOf コントロールClick
        AddHandler Me.chk情報公開.CheckedChanged, AddressOf コントロールTextChanged
    End Sub

    Public Overrides Sub InitControls()
        MyBase.InitControls()
        Me.利用者氏名.Visible = False '利用者選択は辞める。利用者セクションで選ぶので。そのため上をあけると美しくないのでもらくの位置にしている。

        ' The content box's context menu is bound to the progress-record table and its content
        ' history item, and receives both combos.
        Me.支援経過内容.TextBox1.ContextMenuStrip = New cMyContextMenu(FCLib.mAdo.TBL_KAIGOSHIENKEIKA, "経過記録_内容", "", "", cmb分類, cmb場所)

        ' Both combos are editable dropdowns filled from their own history items. Category allows
        ' 10 kanji characters, and place allows 25 with kana-kanji mode on.
        With cmb分類
            .ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
            ._Myヒストリ項目名 = "経過記録_分類"
            ._Myデータ読込み("", True, True)
            ._MyMax漢字文字数 = 10
        End With

        With cmb場所
            .ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
            ._Myヒストリ項目名 = "経過記録_場所"
            ._Myデータ読込み("", True, True)
            ._Myかな漢字モード = True
            ._MyMax漢字文字数 = 25
        End With

        Me.画面_内容.MaxLength = 2000
    End Sub


    Sub New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler_Sub()
        InitControls()
        If False Then

            Me.gbサービス区分.Top = 0
            Me.gbサービス区分.Left = Me.Width - Me.gbサービス区分.Width - 5

            Dim gapHeight = (Me.gbサービス区分.Top + Me.gbサービス区分.Height)
            Me.Height = Me.Height + gapHeight

            For Each ctl As Control In Me.Controls
                If ctl.Name <> "gbサービス区分" Then
                    ctl.Top = ctl.Top + gapHeight
                End If
            Next
        Else
            Me.gbサービス区分.Visible = False
        End If

        ' The share checkbox is only visible when the service flag is on, the same flag
        ' SelectedChanged checks before using the share colour.
        Me.chk情報公開.Visible = mCashManager.m初期値情報.利用者状況提供サービスフラグ

    End Sub

    Private Sub chk写真_CheckChanged(sender As Object, e As EventArgs)
        ' Checking the photo sets the content to 19 lines and fits the row to whichever bottom is
        ' lower, image or text, plus 10. Unchecking returns to 10 lines and fits to the text
        ' alone. Image visibility is set after the layout.
        If chk写真.Checked Then
            支援経過内容.行数 = 19
            If Me.支援経過内容.Top + 支援経過内容.Height <= MyImage1.Top + MyImage1.Height Then
                Me.Height = MyImage1.Top + MyImage1.Height + 10
                Me.Panel1.Top = MyImage1.Top + MyImage1.Height + 5
            Else
                Me.Height = 支援経過内容.Top + 支援経過内容.Height + 10
                Me.Panel1.Top = 支援経過内容.Top + 支援経過内容.Height + 5
            End If
        Else
            支援経過内容.行数 = 10
            Me.Height = Me.支援経過内容.Top + Me.支援経過内容.Height + 10
            Me.Panel1.Top = Me.支援経過内容.Top + Me.支援経過内容.Height + 5
        End If
        Me.MyImage1.Visible = Me.chk写真.Checked
    End Sub

End Class
