''' <summary>Print dialog of the insurance certificate list; c印刷ダイアログ_被保険者証一覧 fills it and reads the choices.</summary>
Public Class d被保険者証一覧印刷
    Inherits Form
    ''' <summary>
    ''' The two sort options are inside gb順, so they exclude only each other.
    ''' </summary>
    Friend RadioButton1 As New RadioButton With {.Text = "氏名順", .Location = New Point(10, 18), .AutoSize = True, .Checked = True}
    Friend RadioButton2 As New RadioButton With {.Text = "保険者番号・被保険者番号順", .Location = New Point(130, 18), .AutoSize = True}
    ''' <summary>
    ''' The four target options are inside gb期間, a separate group, so the user picks one of these as
    ''' well as a sort order; their points are relative to that group box.
    ''' </summary>
    Friend radioすべて As New RadioButton With {.Text = "すべて", .Location = New Point(10, 18), .AutoSize = True, .Checked = True}
    Friend radio開始年月 As New RadioButton With {.Text = "有効期間の開始年月", .Location = New Point(10, 40), .AutoSize = True}
    Friend radio終了年月 As New RadioButton With {.Text = "有効期間の終了年月", .Location = New Point(10, 62), .AutoSize = True}
    Friend radio3ヶ月後以内に終了する利用者のみ印刷する As New RadioButton With {.Text = "3ヶ月後以内に終了する利用者のみ", .Location = New Point(10, 84), .AutoSize = True}
    ''' <summary>
    ''' No items are added here, so the combo starts empty.
    ''' </summary>
    Friend ComboBox2 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(180, 50), .Width = 140}
    ''' <summary>
    ''' The two check boxes are independent filters that can be combined.
    ''' </summary>
    Friend chk無効利用者を印刷しない As New CheckBox With {.Text = "無効の利用者を印刷しない", .Location = New Point(20, 180), .AutoSize = True}
    Friend chk死亡した利用者を印刷しない As New CheckBox With {.Text = "死亡した利用者を印刷しない", .Location = New Point(20, 202), .AutoSize = True}
    Friend MyDate1 As New MyDate With {.Location = New Point(100, 228)}
    Friend ComboBox1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(100, 256), .Width = 60}
    ''' <summary>
    ''' Neither button sets DialogResult, and no AcceptButton or CancelButton is set, so closing on
    ''' them is left to the handlers of their Click.
    ''' </summary>
    Friend OK_Button As New Button With {.Name = "OK_Button", .Text = "印刷", .Location = New Point(150, 290), .Size = New Size(90, 28)}
    Friend Cancel_Button As New Button With {.Name = "Cancel_Button", .Text = "キャンセル", .Location = New Point(250, 290), .Size = New Size(90, 28)}

    Public Sub New()
        ClientSize = New Size(360, 330) : Text = "被保険者証一覧印刷"
        FormBorderStyle = FormBorderStyle.FixedDialog : MaximizeBox = False : MinimizeBox = False : StartPosition = FormStartPosition.CenterParent
        ' Copies 1 to 10 are listed as strings, and none is selected at the start.
        For i As Integer = 1 To 10 : ComboBox1.Items.Add(CStr(i)) : Next
        Dim gb順 As New GroupBox With {.Text = "印刷順", .Location = New Point(10, 6), .Size = New Size(340, 46)}
        Dim gb期間 As New GroupBox With {.Text = "対象", .Location = New Point(10, 58), .Size = New Size(340, 112)}
        gb順.Controls.AddRange({RadioButton1, RadioButton2})
        gb期間.Controls.AddRange({radioすべて, radio開始年月, radio終了年月, radio3ヶ月後以内に終了する利用者のみ印刷する, ComboBox2})
        Controls.AddRange({gb順, gb期間, chk無効利用者を印刷しない, chk死亡した利用者を印刷しない, New Label With {.Text = "印刷日", .Location = New Point(20, 232), .AutoSize = True}, MyDate1,
                           New Label With {.Text = "部数", .Location = New Point(20, 260), .AutoSize = True}, ComboBox1, OK_Button, Cancel_Button})
    End Sub
End Class
