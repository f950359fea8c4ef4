''' <summary>
''' Print dialog of the resident list: order, print date, copies and the filters. The choices are kept in the
''' shared _cl一覧_絞り込み条件やソート順 (so they stay for the next opening) when OK closes it.
''' </summary>
Public Class dNew利用者一覧印刷
    Inherits Form

    ''' <summary>
    ''' A new settings object holds 0 here, which is 氏名順, so the name order is the default.
    ''' </summary>
    Public Enum enum印刷順序
        氏名順
        保険者番号_被保険者番号順
        担当者_要介護度順
    End Enum

    ''' <summary>The filters and order of the list; 担当者コード, strフロア情報 (building Tab floor) and 要介護度 empty are no filter.</summary>
    Public Class Cls一覧_絞り込み条件やソート順
        ''' <summary>
        ''' A new object leaves both dates at the Date default, and Load copies whatever is here
        ''' into the MyDate controls.
        ''' </summary>
        Public date対象年月_初日, date印刷日付 As Date
        Public 担当者コード As String = "", strフロア情報 As String = "", 要介護度 As String = ""
        Public enソート_印刷順 As enum印刷順序
        ''' <summary>
        ''' int部数 starts at 1, which is ComboBox1 index 0. int認定証_第n段階 is the index in cmb第n段階: 0
        ''' means no filter, and 1 to 4 are the listed stages.
        ''' </summary>
        Public int部数 As Integer = 1, int認定証_第n段階 As Integer
        Public is無効も含む, is誕生月の利用者のみ, is対象月入所中 As Boolean
    End Class

    ''' <summary>
    ''' The object is shared by every instance of the dialog. It stays Nothing until OK or the
    ''' caller assigns it.
    ''' </summary>
    Public Shared _cl一覧_絞り込み条件やソート順 As Cls一覧_絞り込み条件やソート順

    Friend RadioButton1 As New RadioButton With {.Text = "氏名順", .Location = New Point(20, 12), .AutoSize = True}
    Friend RadioButton2 As New RadioButton With {.Text = "保険者番号・被保険者番号順", .Location = New Point(20, 34), .AutoSize = True}
    Friend RadioButton5 As New RadioButton With {.Text = "担当者・要介護度順", .Location = New Point(20, 56), .AutoSize = True}
    Friend date対象年月 As New MyDate With {.Location = New Point(120, 84)}
    Friend chk無効も含む As New CheckBox With {.Text = "無効の利用者も含む", .Location = New Point(20, 112), .AutoSize = True}
    Friend chk誕生月 As New CheckBox With {.Text = "対象月が誕生月の利用者のみ", .Location = New Point(20, 134), .AutoSize = True}
    Friend chk入所中 As New CheckBox With {.Text = "対象月に入所中の利用者のみ", .Location = New Point(20, 156), .AutoSize = True}
    Friend cmb第n段階 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(120, 180), .Width = 160}
    Friend MyDate1 As New MyDate With {.Location = New Point(120, 208)}
    Friend ComboBox1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(120, 236), .Width = 60}
    Friend WithEvents OK_Button As New Button With {.Text = "印刷", .Location = New Point(150, 270), .Size = New Size(90, 28)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "キャンセル", .Location = New Point(250, 270), .Size = New Size(90, 28), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        ClientSize = New Size(360, 310) : Text = "利用者一覧印刷"
        FormBorderStyle = FormBorderStyle.FixedDialog : MaximizeBox = False : MinimizeBox = False : StartPosition = FormStartPosition.CenterParent
        ' The order of these entries gives int認定証_第n段階 its meaning, so adding or moving one
        ' changes the stored values.
        cmb第n段階.Items.AddRange({"（指定なし）", "第一段階", "第二段階", "第三段階", "第一～第三段階"})
        For i As Integer = 1 To 10 : ComboBox1.Items.Add(CStr(i)) : Next
        Controls.AddRange({RadioButton1, RadioButton2, RadioButton5, New Label With {.Text = "対象年月", .Location = New Point(20, 88), .AutoSize = True}, date対象年月, chk無効も含む, chk誕生月, chk入所中,
                           New Label With {.Text = "減額認定証", .Location = New Point(20, 184), .AutoSize = True}, cmb第n段階, New Label With {.Text = "印刷日", .Location = New Point(20, 212), .AutoSize = True}, MyDate1,
                           New Label With {.Text = "部数", .Location = New Point(20, 240), .AutoSize = True}, ComboBox1, OK_Button, Cancel_Button})
        ' Esc closes with Cancel and leaves the shared settings as they were. There is no
        ' AcceptButton, so Enter does not print.
        CancelButton = Cancel_Button
    End Sub

    ' Read on Load: the caller sets the defaults after creating the dialog.
    Private Sub dNew利用者一覧印刷_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When nothing is stored yet, a default object is used only for display and is not kept.
        Dim c As Cls一覧_絞り込み条件やソート順 = If(_cl一覧_絞り込み条件やソート順, New Cls一覧_絞り込み条件やソート順)
        RadioButton1.Checked = c.enソート_印刷順 = enum印刷順序.氏名順
        RadioButton2.Checked = c.enソート_印刷順 = enum印刷順序.保険者番号_被保険者番号順
        ' A value outside the three members leaves all three radios unchecked.
        RadioButton5.Checked = c.enソート_印刷順 = enum印刷順序.担当者_要介護度順
        date対象年月._My日付 = c.date対象年月_初日 : MyDate1._My日付 = c.date印刷日付
        chk無効も含む.Checked = c.is無効も含む : chk誕生月.Checked = c.is誕生月の利用者のみ : chk入所中.Checked = c.is対象月入所中
        ' Copies map to index count−1, so 3 copies is index 2. A count below 1 clamps to index 0.
        ' More than 10 copies, or a stage index outside 0 to 4, is rejected by SelectedIndex with
        ' an exception.
        cmb第n段階.SelectedIndex = c.int認定証_第n段階 : ComboBox1.SelectedIndex = Math.Max(0, c.int部数 - 1)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The shared object is created only on the first OK, so a cancelled first opening stores
        ' nothing.
        If _cl一覧_絞り込み条件やソート順 Is Nothing Then _cl一覧_絞り込み条件やソート順 = New Cls一覧_絞り込み条件やソート順
        With _cl一覧_絞り込み条件やソート順
            ' RadioButton2 is tested first, then RadioButton5. With neither checked, the order
            ' falls back to 氏名順.
            .enソート_印刷順 = If(RadioButton2.Checked, enum印刷順序.保険者番号_被保険者番号順, If(RadioButton5.Checked, enum印刷順序.担当者_要介護度順, enum印刷順序.氏名順))
            ' The target month is stored as its first day, whatever day was picked in date対象年月.
            .date対象年月_初日 = fc.d日付関係.月初(date対象年月._My日付) : .date印刷日付 = MyDate1._My日付
            .is無効も含む = chk無効も含む.Checked : .is誕生月の利用者のみ = chk誕生月.Checked : .is対象月入所中 = chk入所中.Checked
            .int認定証_第n段階 = cmb第n段階.SelectedIndex : .int部数 = ComboBox1.SelectedIndex + 1
        End With
        ' OK_Button has no DialogResult of its own, so the values are saved before this line
        ' closes the modal dialog with OK.
        DialogResult = DialogResult.OK
    End Sub
End Class
