<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg所定疾患療養費の設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlg所定疾患療養費の設定))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl日間 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_算定終了年月日 = New 施設版.MyDate()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_算定開始年月日 = New 施設版.MyDate()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_摘要_入所 = New System.Windows.Forms.TextBox()
        Me.所定疾患療養費用_開始年月日6 = New 施設版.MyDate()
        Me.所定疾患療養費用_病名6 = New 施設版.MyHistoryCombo()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_開始年月日5 = New 施設版.MyDate()
        Me.所定疾患療養費用_病名5 = New 施設版.MyHistoryCombo()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_開始年月日4 = New 施設版.MyDate()
        Me.所定疾患療養費用_病名4 = New 施設版.MyHistoryCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_開始年月日3 = New 施設版.MyDate()
        Me.所定疾患療養費用_病名3 = New 施設版.MyHistoryCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_開始年月日2 = New 施設版.MyDate()
        Me.所定疾患療養費用_病名2 = New 施設版.MyHistoryCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.所定疾患療養費用_開始年月日1 = New 施設版.MyDate()
        Me.所定疾患療養費用_病名1 = New 施設版.MyHistoryCombo()
        Me.btn設定のクリア = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(417, 512)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "保存"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "病名1："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl日間)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_算定終了年月日)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_算定開始年月日)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_摘要_入所)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_開始年月日6)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_病名6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_開始年月日5)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_病名5)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_開始年月日4)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_病名4)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_開始年月日3)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_病名3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_開始年月日2)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_病名2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_開始年月日1)
        Me.GroupBox1.Controls.Add(Me.所定疾患療養費用_病名1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 488)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'lbl日間
        '
        Me.lbl日間.AutoSize = True
        Me.lbl日間.Location = New System.Drawing.Point(371, 21)
        Me.lbl日間.Name = "lbl日間"
        Me.lbl日間.Size = New System.Drawing.Size(35, 12)
        Me.lbl日間.TabIndex = 33
        Me.lbl日間.Text = "-日間"
        '
        '所定疾患療養費用_算定終了年月日
        '
        Me.所定疾患療養費用_算定終了年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_算定終了年月日._MyIsボタン表示 = False
        Me.所定疾患療養費用_算定終了年月日._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_算定終了年月日.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_算定終了年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_算定終了年月日.Location = New System.Drawing.Point(234, 18)
        Me.所定疾患療養費用_算定終了年月日.Name = "所定疾患療養費用_算定終了年月日"
        Me.所定疾患療養費用_算定終了年月日.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_算定終了年月日.TabIndex = 32
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(211, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "～"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "算定期間："
        '
        '所定疾患療養費用_算定開始年月日
        '
        Me.所定疾患療養費用_算定開始年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_算定開始年月日._MyIsボタン表示 = False
        Me.所定疾患療養費用_算定開始年月日._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_算定開始年月日.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_算定開始年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_算定開始年月日.Location = New System.Drawing.Point(79, 18)
        Me.所定疾患療養費用_算定開始年月日.Name = "所定疾患療養費用_算定開始年月日"
        Me.所定疾患療養費用_算定開始年月日.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_算定開始年月日.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(43, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "摘要："
        '
        '所定疾患療養費用_摘要_入所
        '
        Me.所定疾患療養費用_摘要_入所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所定疾患療養費用_摘要_入所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.所定疾患療養費用_摘要_入所.Location = New System.Drawing.Point(90, 222)
        Me.所定疾患療養費用_摘要_入所.MaxLength = 1280
        Me.所定疾患療養費用_摘要_入所.Multiline = True
        Me.所定疾患療養費用_摘要_入所.Name = "所定疾患療養費用_摘要_入所"
        Me.所定疾患療養費用_摘要_入所.Size = New System.Drawing.Size(392, 247)
        Me.所定疾患療養費用_摘要_入所.TabIndex = 27
        Me.所定疾患療養費用_摘要_入所.Text = resources.GetString("所定疾患療養費用_摘要_入所.Text")
        '
        '所定疾患療養費用_開始年月日6
        '
        Me.所定疾患療養費用_開始年月日6._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_開始年月日6._MyIsボタン表示 = True
        Me.所定疾患療養費用_開始年月日6._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_開始年月日6.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_開始年月日6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_開始年月日6.Location = New System.Drawing.Point(383, 185)
        Me.所定疾患療養費用_開始年月日6.Name = "所定疾患療養費用_開始年月日6"
        Me.所定疾患療養費用_開始年月日6.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_開始年月日6.TabIndex = 26
        '
        '所定疾患療養費用_病名6
        '
        Me.所定疾患療養費用_病名6._MyMax漢字文字数 = 20
        Me.所定疾患療養費用_病名6._Myかな漢字モード = True
        Me.所定疾患療養費用_病名6._Myかな漢字モード_半角カタカナ固定 = False
        Me.所定疾患療養費用_病名6._Myツールチップ = Nothing
        Me.所定疾患療養費用_病名6._Myデータ取得または設定 = ""
        Me.所定疾患療養費用_病名6._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.所定疾患療養費用_病名6.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_病名6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所定疾患療養費用_病名6.Location = New System.Drawing.Point(61, 185)
        Me.所定疾患療養費用_病名6.Name = "所定疾患療養費用_病名6"
        Me.所定疾患療養費用_病名6.Size = New System.Drawing.Size(306, 20)
        Me.所定疾患療養費用_病名6.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "病名6："
        '
        '所定疾患療養費用_開始年月日5
        '
        Me.所定疾患療養費用_開始年月日5._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_開始年月日5._MyIsボタン表示 = True
        Me.所定疾患療養費用_開始年月日5._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_開始年月日5.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_開始年月日5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_開始年月日5.Location = New System.Drawing.Point(383, 160)
        Me.所定疾患療養費用_開始年月日5.Name = "所定疾患療養費用_開始年月日5"
        Me.所定疾患療養費用_開始年月日5.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_開始年月日5.TabIndex = 23
        '
        '所定疾患療養費用_病名5
        '
        Me.所定疾患療養費用_病名5._MyMax漢字文字数 = 20
        Me.所定疾患療養費用_病名5._Myかな漢字モード = True
        Me.所定疾患療養費用_病名5._Myかな漢字モード_半角カタカナ固定 = False
        Me.所定疾患療養費用_病名5._Myツールチップ = Nothing
        Me.所定疾患療養費用_病名5._Myデータ取得または設定 = ""
        Me.所定疾患療養費用_病名5._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.所定疾患療養費用_病名5.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_病名5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所定疾患療養費用_病名5.Location = New System.Drawing.Point(61, 160)
        Me.所定疾患療養費用_病名5.Name = "所定疾患療養費用_病名5"
        Me.所定疾患療養費用_病名5.Size = New System.Drawing.Size(306, 20)
        Me.所定疾患療養費用_病名5.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "病名5："
        '
        '所定疾患療養費用_開始年月日4
        '
        Me.所定疾患療養費用_開始年月日4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_開始年月日4._MyIsボタン表示 = True
        Me.所定疾患療養費用_開始年月日4._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_開始年月日4.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_開始年月日4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_開始年月日4.Location = New System.Drawing.Point(383, 135)
        Me.所定疾患療養費用_開始年月日4.Name = "所定疾患療養費用_開始年月日4"
        Me.所定疾患療養費用_開始年月日4.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_開始年月日4.TabIndex = 20
        '
        '所定疾患療養費用_病名4
        '
        Me.所定疾患療養費用_病名4._MyMax漢字文字数 = 20
        Me.所定疾患療養費用_病名4._Myかな漢字モード = True
        Me.所定疾患療養費用_病名4._Myかな漢字モード_半角カタカナ固定 = False
        Me.所定疾患療養費用_病名4._Myツールチップ = Nothing
        Me.所定疾患療養費用_病名4._Myデータ取得または設定 = ""
        Me.所定疾患療養費用_病名4._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.所定疾患療養費用_病名4.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_病名4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所定疾患療養費用_病名4.Location = New System.Drawing.Point(61, 135)
        Me.所定疾患療養費用_病名4.Name = "所定疾患療養費用_病名4"
        Me.所定疾患療養費用_病名4.Size = New System.Drawing.Size(306, 20)
        Me.所定疾患療養費用_病名4.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "病名4："
        '
        '所定疾患療養費用_開始年月日3
        '
        Me.所定疾患療養費用_開始年月日3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_開始年月日3._MyIsボタン表示 = True
        Me.所定疾患療養費用_開始年月日3._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_開始年月日3.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_開始年月日3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_開始年月日3.Location = New System.Drawing.Point(383, 110)
        Me.所定疾患療養費用_開始年月日3.Name = "所定疾患療養費用_開始年月日3"
        Me.所定疾患療養費用_開始年月日3.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_開始年月日3.TabIndex = 17
        '
        '所定疾患療養費用_病名3
        '
        Me.所定疾患療養費用_病名3._MyMax漢字文字数 = 20
        Me.所定疾患療養費用_病名3._Myかな漢字モード = True
        Me.所定疾患療養費用_病名3._Myかな漢字モード_半角カタカナ固定 = False
        Me.所定疾患療養費用_病名3._Myツールチップ = Nothing
        Me.所定疾患療養費用_病名3._Myデータ取得または設定 = ""
        Me.所定疾患療養費用_病名3._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.所定疾患療養費用_病名3.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_病名3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所定疾患療養費用_病名3.Location = New System.Drawing.Point(61, 110)
        Me.所定疾患療養費用_病名3.Name = "所定疾患療養費用_病名3"
        Me.所定疾患療養費用_病名3.Size = New System.Drawing.Size(306, 20)
        Me.所定疾患療養費用_病名3.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "病名3："
        '
        '所定疾患療養費用_開始年月日2
        '
        Me.所定疾患療養費用_開始年月日2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_開始年月日2._MyIsボタン表示 = True
        Me.所定疾患療養費用_開始年月日2._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_開始年月日2.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_開始年月日2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_開始年月日2.Location = New System.Drawing.Point(383, 85)
        Me.所定疾患療養費用_開始年月日2.Name = "所定疾患療養費用_開始年月日2"
        Me.所定疾患療養費用_開始年月日2.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_開始年月日2.TabIndex = 14
        '
        '所定疾患療養費用_病名2
        '
        Me.所定疾患療養費用_病名2._MyMax漢字文字数 = 20
        Me.所定疾患療養費用_病名2._Myかな漢字モード = True
        Me.所定疾患療養費用_病名2._Myかな漢字モード_半角カタカナ固定 = False
        Me.所定疾患療養費用_病名2._Myツールチップ = Nothing
        Me.所定疾患療養費用_病名2._Myデータ取得または設定 = ""
        Me.所定疾患療養費用_病名2._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.所定疾患療養費用_病名2.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_病名2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所定疾患療養費用_病名2.Location = New System.Drawing.Point(61, 85)
        Me.所定疾患療養費用_病名2.Name = "所定疾患療養費用_病名2"
        Me.所定疾患療養費用_病名2.Size = New System.Drawing.Size(306, 20)
        Me.所定疾患療養費用_病名2.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "病名2："
        '
        '所定疾患療養費用_開始年月日1
        '
        Me.所定疾患療養費用_開始年月日1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.所定疾患療養費用_開始年月日1._MyIsボタン表示 = True
        Me.所定疾患療養費用_開始年月日1._My日付 = New Date(CType(0, Long))
        Me.所定疾患療養費用_開始年月日1.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_開始年月日1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.所定疾患療養費用_開始年月日1.Location = New System.Drawing.Point(383, 60)
        Me.所定疾患療養費用_開始年月日1.Name = "所定疾患療養費用_開始年月日1"
        Me.所定疾患療養費用_開始年月日1.Size = New System.Drawing.Size(126, 19)
        Me.所定疾患療養費用_開始年月日1.TabIndex = 11
        '
        '所定疾患療養費用_病名1
        '
        Me.所定疾患療養費用_病名1._MyMax漢字文字数 = 20
        Me.所定疾患療養費用_病名1._Myかな漢字モード = True
        Me.所定疾患療養費用_病名1._Myかな漢字モード_半角カタカナ固定 = False
        Me.所定疾患療養費用_病名1._Myツールチップ = Nothing
        Me.所定疾患療養費用_病名1._Myデータ取得または設定 = ""
        Me.所定疾患療養費用_病名1._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.所定疾患療養費用_病名1.BackColor = System.Drawing.Color.White
        Me.所定疾患療養費用_病名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所定疾患療養費用_病名1.Location = New System.Drawing.Point(61, 60)
        Me.所定疾患療養費用_病名1.Name = "所定疾患療養費用_病名1"
        Me.所定疾患療養費用_病名1.Size = New System.Drawing.Size(306, 20)
        Me.所定疾患療養費用_病名1.TabIndex = 10
        '
        'btn設定のクリア
        '
        Me.btn設定のクリア.Location = New System.Drawing.Point(19, 513)
        Me.btn設定のクリア.Name = "btn設定のクリア"
        Me.btn設定のクリア.Size = New System.Drawing.Size(75, 23)
        Me.btn設定のクリア.TabIndex = 9
        Me.btn設定のクリア.Text = "設定のクリア"
        Me.btn設定のクリア.UseVisualStyleBackColor = True
        '
        'dlg所定疾患療養費の設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(575, 546)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btn設定のクリア)
        Me.Text = "所定疾患療養費の設定"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg所定疾患療養費の設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents 所定疾患療養費用_摘要_入所 As System.Windows.Forms.TextBox
    Friend WithEvents 所定疾患療養費用_開始年月日6 As MyDate
    Friend WithEvents 所定疾患療養費用_病名6 As MyHistoryCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 所定疾患療養費用_開始年月日5 As MyDate
    Friend WithEvents 所定疾患療養費用_病名5 As MyHistoryCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 所定疾患療養費用_開始年月日4 As MyDate
    Friend WithEvents 所定疾患療養費用_病名4 As MyHistoryCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 所定疾患療養費用_開始年月日3 As MyDate
    Friend WithEvents 所定疾患療養費用_病名3 As MyHistoryCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 所定疾患療養費用_開始年月日2 As MyDate
    Friend WithEvents 所定疾患療養費用_病名2 As MyHistoryCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 所定疾患療養費用_開始年月日1 As MyDate
    Friend WithEvents 所定疾患療養費用_病名1 As MyHistoryCombo
    Friend WithEvents btn設定のクリア As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl日間 As System.Windows.Forms.Label
    Friend WithEvents 所定疾患療養費用_算定終了年月日 As MyDate
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 所定疾患療養費用_算定開始年月日 As MyDate
End Class
