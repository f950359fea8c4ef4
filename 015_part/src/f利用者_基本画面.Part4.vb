Partial Public Class f利用者_基本画面

    ''' <summary>
    ''' Lays out the controls that parts 1 to 3 create but do not place: the bank transfer fields,
    ''' the payment method choice, the service type and the integrated code tabs, and the form itself.
    ''' A control's Tag names its column the same way as in parts 1 to 3.
    ''' </summary>
    Private Sub InitializeComponentPart4()
        ' The bank transfer group (口座振替), as 各種登録情報 → 自社's 口座振替情報 builds its own: the bank's and the branch's
        ' number, name and kana name in history combos, the account and its holder in text boxes, each bound to the
        ' resident's column. Rows start right of 口座振替機能を利用しない and 銀行マスター参照, which lie over the group's left.
        Me.Label56.Name = "Label56" : Me.Label56.Text = "振替期間"
        Me.MyDate5.Tag = "口座振替_開始日,datetime"
        Me.MyDate6.Tag = "口座振替_終了日,datetime"
        For Each h As Object() In New Object()() {
                New Object() {Me.MyHistoryCombo1, "引落とし銀行番号", 4, False, False},
                New Object() {Me.MyHistoryCombo2, "引落とし銀行名", 15, True, False},
                New Object() {Me.MyHistoryCombo6, "引落とし銀行名_カナ", 15, True, True},
                New Object() {Me.MyHistoryCombo3, "引落とし銀行支店番号", 3, False, False},
                New Object() {Me.MyHistoryCombo4, "引落とし銀行支店名", 15, True, False},
                New Object() {Me.MyHistoryCombo9, "引落とし銀行支店名_カナ", 15, True, True}}
            Dim hc As MyHistoryCombo = h(0)
            hc._Myヒストリ項目名 = h(1) : hc.Tag = h(1) & ",varchar," & h(2) : hc._MyMax漢字文字数 = h(2)
            hc._Myかな漢字モード_半角カタカナ固定 = h(4) : hc._Myかな漢字モード = h(3)
            hc.ImeMode = If(h(3), ImeMode.On, ImeMode.Disable)
        Next
        Me.TextBox15.Tag = "口座番号,varchar,7" : Me.TextBox15.ImeMode = ImeMode.Disable
        Me.TextBox16.Tag = "預金者名,varchar,30" : Me.TextBox16.ImeMode = ImeMode.On
        Me.TextBox20.Tag = "預金者名_カナ,varchar,30" : Me.TextBox20.ImeMode = ImeMode.KatakanaHalf
        Dim x As Integer = 0
        For Each p As Object() In New Object()() {
                New Object() {Me.Label65, "Label65", "預金者名", Me.TextBox16, "TextBox16", 240, 300, 0, 150},
                New Object() {Me.Label41, "Label41", "預金者名ｶﾅ", Me.TextBox20, "TextBox20", 465, 540, 0, 173},
                New Object() {Me.Label55, "Label55", "銀行コード", Me.MyHistoryCombo1, "MyHistoryCombo1", 60, 120, 22, 59},
                New Object() {Me.Label57, "Label57", "銀行名", Me.MyHistoryCombo2, "MyHistoryCombo2", 195, 245, 22, 173},
                New Object() {Me.Label58, "Label58", "銀行名ｶﾅ", Me.MyHistoryCombo6, "MyHistoryCombo6", 430, 495, 22, 173},
                New Object() {Me.Label38, "Label38", "支店コード", Me.MyHistoryCombo3, "MyHistoryCombo3", 60, 120, 43, 44},
                New Object() {Me.Label39, "Label39", "支店名", Me.MyHistoryCombo4, "MyHistoryCombo4", 195, 245, 43, 173},
                New Object() {Me.Label40, "Label40", "支店名ｶﾅ", Me.MyHistoryCombo9, "MyHistoryCombo9", 430, 495, 43, 173},
                New Object() {Me.Label60, "Label60", "口座番号", Me.TextBox15, "TextBox15", 230, 290, 65, 58}}
            Dim lbl As Control = p(0), c As Control = p(3)
            lbl.Name = p(1) : lbl.Text = p(2) : lbl.AutoSize = True : lbl.Location = New Point(p(5), p(7) + 4)
            c.Name = p(4) : c.Location = New Point(p(6), p(7)) : c.Size = New Size(p(8), 20) : c.TabIndex = 200 + x
            x += 1
        Next
        Me.Label59.Name = "Label59" : Me.Label59.Text = "預金科目" : Me.Label59.AutoSize = True : Me.Label59.Location = New Point(34, 69)
        Me.MyDate5.Name = "MyDate5" : Me.MyDate5.Location = New Point(105, 97) : Me.MyDate5.Size = New Size(100, 20) : Me.MyDate5.TabIndex = 200 + x
        Me.MyDate6.Name = "MyDate6"
        Me.MyDate6.Location = New Point(240, 97)
        Me.MyDate6.Size = New Size(100, 20)

        Dim y As Integer = 20
        For Each r As RadioButton In {Me.radioお支払い方法_集金, Me.radioお支払い方法_口座自動引落, Me.radioお支払い方法_指定口座振込, Me.radioお支払い方法_その他}
            r.Text = {"集金", "口座自動引落", "指定口座振込", "その他"}((y - 20) \ 56)
            r.Name = "radioお支払い方法_" & r.Text
            r.Tag = "支払方法,varchar,20," & {"現金集金", "口座自動引落", "指定口座振込", "その他"}((y - 20) \ 56) ' 集金 stores 現金集金 (cデータ_利用者_基本.支払い方法_現金集金)
            r.AutoSize = True
            r.Location = New Point(15, y)
            y += 56
        Next
        Me.histお支払い方法_その他.Name = "histお支払い方法_その他"
        Me.histお支払い方法_その他.Location = New Point(135, 188)
        Me.histお支払い方法_その他.Size = New Size(300, 20)
        Me.histお支払い方法_その他.Tag = "支払方法_その他,varchar,100"
        Me.btn設定のクリア.Name = "btn設定のクリア"
        Me.btn設定のクリア.Text = "設定のクリア"
        Me.btn設定のクリア.Location = New Point(780, 15)
        Me.btn設定のクリア.Size = New Size(100, 25)
        Me.Panel4.Name = "Panel4" : Me.Panel5.Name = "Panel5" : Me.Panel6.Name = "Panel6"
        ' The three panels hold nothing and no line gives their bounds: hidden, not over 集金, 口座自動引落 and the group's caption.
        Me.Panel4.Visible = False : Me.Panel5.Visible = False : Me.Panel6.Visible = False

        Me.RadioButton3.Name = "RadioButton3" : Me.RadioButton3.AutoSize = True : Me.RadioButton3.Location = New Point(15, 15)
        Me.RadioButton4.Name = "RadioButton4" : Me.RadioButton4.AutoSize = True : Me.RadioButton4.Location = New Point(120, 15)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Text = "サービスの種類"
        Me.GroupBox13.Location = New Point(7, 40)
        Me.GroupBox13.Size = New Size(906, 210)
        Me.chk種類_老人福祉施設.Name = "chk種類_老人福祉施設"
        Me.chk種類_老人福祉施設.Tag = "種類51_老人福祉施設,varchar,1"
        Me.chk種類_老人福祉施設.Text = "老人福祉施設"
        Dim i As Integer = 0
        For Each c As CheckBox In {Me.chk種類_老人福祉施設, Me.CheckBox3, Me.CheckBox5, Me.CheckBox6, Me.CheckBox7, Me.CheckBox8, Me.CheckBox9, Me.CheckBox10,
                                   Me.CheckBox11, Me.CheckBox12, Me.CheckBox13, Me.CheckBox14, Me.CheckBox15, Me.CheckBox18, Me.CheckBox21, Me.CheckBox22, Me.CheckBox23}
            If i > 0 Then c.Name = "CheckBox" & {3, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 18, 21, 22, 23}(i - 1)
            c.AutoSize = True
            c.Location = New Point(15 + (i Mod 4) * 220, 20 + (i \ 4) * 36)
            Me.GroupBox13.Controls.Add(c)
            i += 1
        Next
        Me.TabPage5.Controls.AddRange({Me.RadioButton3, Me.RadioButton4, Me.GroupBox13})
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "サービスの種類"
        Me.TabPage5.Location = New Point(4, 22)
        Me.TabPage5.Size = New Size(937, 260)

        Me.Label35.Name = "Label35" : Me.Label35.Text = "統合利用者コード" : Me.Label35.AutoSize = True : Me.Label35.Location = New Point(20, 23)
        Me.txt統合利用者コード.Name = "txt統合利用者コード"
        Me.txt統合利用者コード.Tag = "統合利用者コード,varchar,50"
        Me.txt統合利用者コード.Location = New Point(130, 20)
        Me.txt統合利用者コード.Size = New Size(200, 20)
        Me.TextBox4.Name = "TextBox4" : Me.TextBox4.Location = New Point(130, 50) : Me.TextBox4.Size = New Size(200, 20)
        Me.btn新規登録_TM.Name = "btn新規登録_TM" : Me.btn新規登録_TM.Text = "新規登録" : Me.btn新規登録_TM.Location = New Point(345, 18) : Me.btn新規登録_TM.Size = New Size(100, 25)
        Me.TabPage統合利用者コード.Controls.AddRange({Me.Label35, Me.txt統合利用者コード, Me.TextBox4, Me.btn新規登録_TM})
        Me.TabPage統合利用者コード.Name = "TabPage統合利用者コード"
        Me.TabPage統合利用者コード.Text = "統合利用者コード"
        Me.TabPage統合利用者コード.Location = New Point(4, 22)
        Me.TabPage統合利用者コード.Size = New Size(937, 260)

        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Location = New Point(18, 45)
        Me.My利用者パネル1.Size = New Size(712, 56)
        Me.ClientSize = New Size(1020, 667)
        Me.Controls.AddRange({Me.My利用者パネル1, Me.CheckBox1, Me.Button3, Me.Button2, Me.btn新規作成, Me.Panel3, Me.TabControl1, Me.PictureBox1})
        Me.Name = "f利用者_基本画面"
        For Each c As Control In {Me.TabPage統合利用者コード, Me.GroupBox13, Me.TabPage5, Me.zBase口座振替, Me.GroupBox1, Me.GroupBox11, Me.Panel1, Me.TabPage4,
                                  Me.GroupBox9, Me.GroupBox10, Me.TabPage3, Me.GroupBox4, Me.GroupBox8, Me.GroupBox7, Me.GroupBox12, Me.TabPage2,
                                  Me.gb家族図, Me.GroupBox5, Me.GroupBox6, Me.GroupBox14, Me.Panel2, Me.TabPage1, Me.zBase入退所情報_入力, Me.Panel8,
                                  Me.zBase入退所情報, Me.TabPage6, Me.TabControl1, Me.住所, Me.担当者, Me.GroupBox2, Me.grp入所_退所情報, Me.Panel3, Me.GroupBox3,
                                  Me.zBase施設入退所情報, Me.zBaseサービス開始と中止情報, Me.grpサービス開始_中止情報, Me}
            c.ResumeLayout(False)
            c.PerformLayout()
        Next
    End Sub
End Class
