<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg判定会議事録印刷
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo6 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo7 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo8 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo9 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo10 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo5 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo4 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo3 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo2 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.lbl判定会メンバー職種10 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種9 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種8 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種7 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種6 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種5 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種4 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種3 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種2 = New System.Windows.Forms.Label()
        Me.lbl判定会メンバー職種1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(358, 177)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(203, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(95, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ（印刷）"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(109, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo10)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox23.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種10)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種9)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種8)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種7)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種6)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種5)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種4)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種3)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種2)
        Me.GroupBox23.Controls.Add(Me.lbl判定会メンバー職種1)
        Me.GroupBox23.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(545, 152)
        Me.GroupBox23.TabIndex = 29
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "判定会メンバー指定"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 20
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(20, 115)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo6.TabIndex = 623
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 20
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(124, 115)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo7.TabIndex = 622
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 20
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(229, 115)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo8.TabIndex = 621
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 20
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(334, 115)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo9.TabIndex = 620
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 20
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(439, 115)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo10.TabIndex = 619
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 20
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(439, 50)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo5.TabIndex = 618
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 20
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(334, 50)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo4.TabIndex = 617
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 20
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(229, 50)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo3.TabIndex = 616
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 20
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(125, 50)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo2.TabIndex = 598
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 20
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "議事録印刷_メンバー"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(20, 50)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo1.TabIndex = 597
        '
        'lbl判定会メンバー職種10
        '
        Me.lbl判定会メンバー職種10.Location = New System.Drawing.Point(444, 91)
        Me.lbl判定会メンバー職種10.Name = "lbl判定会メンバー職種10"
        Me.lbl判定会メンバー職種10.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種10.TabIndex = 615
        Me.lbl判定会メンバー職種10.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種9
        '
        Me.lbl判定会メンバー職種9.Location = New System.Drawing.Point(344, 91)
        Me.lbl判定会メンバー職種9.Name = "lbl判定会メンバー職種9"
        Me.lbl判定会メンバー職種9.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種9.TabIndex = 614
        Me.lbl判定会メンバー職種9.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種8
        '
        Me.lbl判定会メンバー職種8.Location = New System.Drawing.Point(239, 91)
        Me.lbl判定会メンバー職種8.Name = "lbl判定会メンバー職種8"
        Me.lbl判定会メンバー職種8.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種8.TabIndex = 611
        Me.lbl判定会メンバー職種8.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種7
        '
        Me.lbl判定会メンバー職種7.Location = New System.Drawing.Point(135, 91)
        Me.lbl判定会メンバー職種7.Name = "lbl判定会メンバー職種7"
        Me.lbl判定会メンバー職種7.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種7.TabIndex = 610
        Me.lbl判定会メンバー職種7.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種6
        '
        Me.lbl判定会メンバー職種6.Location = New System.Drawing.Point(29, 91)
        Me.lbl判定会メンバー職種6.Name = "lbl判定会メンバー職種6"
        Me.lbl判定会メンバー職種6.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種6.TabIndex = 609
        Me.lbl判定会メンバー職種6.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種5
        '
        Me.lbl判定会メンバー職種5.Location = New System.Drawing.Point(444, 29)
        Me.lbl判定会メンバー職種5.Name = "lbl判定会メンバー職種5"
        Me.lbl判定会メンバー職種5.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種5.TabIndex = 608
        Me.lbl判定会メンバー職種5.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種4
        '
        Me.lbl判定会メンバー職種4.Location = New System.Drawing.Point(344, 29)
        Me.lbl判定会メンバー職種4.Name = "lbl判定会メンバー職種4"
        Me.lbl判定会メンバー職種4.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種4.TabIndex = 607
        Me.lbl判定会メンバー職種4.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種3
        '
        Me.lbl判定会メンバー職種3.Location = New System.Drawing.Point(239, 29)
        Me.lbl判定会メンバー職種3.Name = "lbl判定会メンバー職種3"
        Me.lbl判定会メンバー職種3.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種3.TabIndex = 606
        Me.lbl判定会メンバー職種3.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種2
        '
        Me.lbl判定会メンバー職種2.Location = New System.Drawing.Point(135, 29)
        Me.lbl判定会メンバー職種2.Name = "lbl判定会メンバー職種2"
        Me.lbl判定会メンバー職種2.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種2.TabIndex = 605
        Me.lbl判定会メンバー職種2.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl判定会メンバー職種1
        '
        Me.lbl判定会メンバー職種1.Location = New System.Drawing.Point(29, 29)
        Me.lbl判定会メンバー職種1.Name = "lbl判定会メンバー職種1"
        Me.lbl判定会メンバー職種1.Size = New System.Drawing.Size(89, 14)
        Me.lbl判定会メンバー職種1.TabIndex = 604
        Me.lbl判定会メンバー職種1.Text = "介護支援専門員"
        Me.lbl判定会メンバー職種1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlg判定会議事録印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(573, 215)
        Me.Controls.Add(Me.GroupBox23)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg判定会議事録印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "判定会議事録印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl判定会メンバー職種10 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種9 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種8 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種7 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種6 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種5 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種4 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種3 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種2 As System.Windows.Forms.Label
    Friend WithEvents lbl判定会メンバー職種1 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo1 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo6 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo7 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo8 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo9 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo10 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo5 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo4 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo2 As 施設版.MyHistoryCombo
End Class
