''' <summary>
''' The login settings of the staff member chosen in the staff list (c登録_ユーザログイン): password, admin, the rights
''' per service kind and function, billing rights per office, the services in charge; and the PCs logged in.
''' Controls bound to M_登録情報_職員 carry "column,type,length" tags; the edition sets the service rights' tags.
''' </summary>
Public Class f維持管理_ログインユーザー設定画面
    Inherits Form

    ''' <summary>
    ''' Kana sits in a small row at y 4 and the names in 12-point type at y 20. 姓 is at x 10 and 名
    ''' at x 110 in both rows.
    ''' </summary>
    Friend lbl姓_かな As New Label With {.Location = New Point(10, 4), .AutoSize = True}
    Friend lbl名_かな As New Label With {.Location = New Point(110, 4), .AutoSize = True}
    Friend lbl姓 As New Label With {.Location = New Point(10, 20), .AutoSize = True, .Font = New Font(Control.DefaultFont.FontFamily, 12)}
    Friend lbl名 As New Label With {.Location = New Point(110, 20), .AutoSize = True, .Font = New Font(Control.DefaultFont.FontFamily, 12)}
    ''' <summary>
    ''' The tab control starts under the name rows. 48 + 610 = 658, which fits the 667-high client
    ''' area.
    ''' </summary>
    Friend TabMain As New TabControl With {.Location = New Point(4, 48), .Size = New Size(1010, 610)}
    Friend Tab設定 As New TabPage With {.Text = "ログイン設定"}
    Friend Tab利用状況 As New TabPage With {.Text = "利用状況"}

    ''' <summary>
    ''' Tag reads column パスワード, type varchar, length 20. The text is masked with the system password
    ''' character.
    ''' </summary>
    Friend txtパスワード As New TextBox With {.Tag = "パスワード,varchar,20", .UseSystemPasswordChar = True, .Location = New Point(90, 12), .Width = 160}
    ''' <summary>
    ''' A check box bound to a one-character varchar column, per its Tag.
    ''' </summary>
    Friend chkAdmin As New CheckBox With {.Text = "管理者（Admin）", .Tag = "権限_Admin,varchar,1", .Location = New Point(280, 12), .AutoSize = True}
    ''' <summary>
    ''' Has no Tag, so it is not one of the column-bound controls.
    ''' </summary>
    Friend Button1 As New Button With {.Text = "ログインできないようにする", .Location = New Point(440, 8), .Size = New Size(190, 26)}
    ''' <summary>
    ''' Its Tag holds no comma-separated column, unlike the bound controls.
    ''' </summary>
    Friend btn保存 As New Button With {.Text = "保存", .Tag = "保存", .Location = New Point(650, 8), .Size = New Size(80, 26)}

    Friend grpサービス種類毎の機能利用権限 As New GroupBox With {.Text = "サービス種類毎の機能利用権限", .Location = New Point(10, 44), .Size = New Size(480, 60)}
    ''' <summary>
    ''' CheckBox20 and CheckBox21 share the point (12,24) with CheckBox1 and start hidden, so
    ''' CheckBox1 is what shows there unless visibility changes. The visible columns across the
    ''' groups are x 12, 160 and 320.
    ''' </summary>
    Friend CheckBox1 As New CheckBox With {.Text = "CheckBox1", .Location = New Point(12, 24), .AutoSize = True}
    Friend CheckBox20 As New CheckBox With {.Text = "通所介護", .Location = New Point(12, 24), .AutoSize = True, .Visible = False}
    Friend CheckBox21 As New CheckBox With {.Text = "通所リハ", .Location = New Point(12, 24), .AutoSize = True, .Visible = False}
    Friend CheckBox22 As New CheckBox With {.Text = "CheckBox22", .Location = New Point(160, 24), .AutoSize = True, .Visible = False}
    Friend CheckBox25 As New CheckBox With {.Text = "CheckBox25", .Location = New Point(320, 24), .AutoSize = True, .Visible = False}

    ''' <summary>
    ''' Placed right of the left groups (10 + 480 = 490, plus 10). It holds only labels, one every
    ''' 20 pixels from y 24 to y 244, so nothing in it takes input here.
    ''' </summary>
    Friend grp担当する介護サービス As New GroupBox With {.Text = "担当する介護サービス", .Location = New Point(500, 44), .Size = New Size(200, 290)}
    Friend lblサービス43 As New Label With {.Text = "居宅介護支援", .Location = New Point(12, 24), .AutoSize = True}
    Friend lblサービス11 As New Label With {.Text = "訪問介護", .Location = New Point(12, 44), .AutoSize = True}
    Friend lblサービス12 As New Label With {.Text = "訪問入浴介護", .Location = New Point(12, 64), .AutoSize = True}
    Friend lblサービス13 As New Label With {.Text = "訪問看護", .Location = New Point(12, 84), .AutoSize = True}
    Friend lblサービス14 As New Label With {.Text = "訪問リハビリテーション", .Location = New Point(12, 104), .AutoSize = True}
    Friend lblサービス15 As New Label With {.Text = "通所介護", .Location = New Point(12, 124), .AutoSize = True}
    Friend lblサービス16 As New Label With {.Text = "通所リハビリテーション", .Location = New Point(12, 144), .AutoSize = True}
    Friend lblサービス17 As New Label With {.Text = "福祉用具貸与", .Location = New Point(12, 164), .AutoSize = True}
    Friend lblサービス31 As New Label With {.Text = "居宅療養管理指導", .Location = New Point(12, 184), .AutoSize = True}
    Friend lblサービス71 As New Label With {.Text = "夜間対応型訪問介護", .Location = New Point(12, 204), .AutoSize = True}
    Friend lblサービス72 As New Label With {.Text = "認知症対応型通所介護", .Location = New Point(12, 224), .AutoSize = True}
    Friend lblサービス73 As New Label With {.Text = "小規模多機能型居宅介護", .Location = New Point(12, 244), .AutoSize = True}

    ''' <summary>
    ''' y 110 follows the group above (44 + 60 + 6). Its rows are 24 apart (20, 44, 68, 92) on the
    ''' same three columns.
    ''' </summary>
    Friend grp機能毎の利用権限 As New GroupBox With {.Text = "機能毎の利用権限", .Location = New Point(10, 110), .Size = New Size(480, 130)}
    Friend CheckBox2 As New CheckBox With {.Text = "CheckBox2", .Location = New Point(12, 20), .AutoSize = True}
    Friend CheckBox3 As New CheckBox With {.Text = "CheckBox3", .Location = New Point(160, 20), .AutoSize = True}
    Friend CheckBox6 As New CheckBox With {.Text = "CheckBox6", .Location = New Point(320, 20), .AutoSize = True}
    Friend CheckBox8 As New CheckBox With {.Text = "アセスメント", .Location = New Point(12, 44), .AutoSize = True}
    Friend CheckBox10 As New CheckBox With {.Text = "CheckBox10", .Location = New Point(160, 44), .AutoSize = True}
    Friend CheckBox11 As New CheckBox With {.Text = "CheckBox11", .Location = New Point(320, 44), .AutoSize = True}
    Friend CheckBox27 As New CheckBox With {.Text = "CheckBox27", .Location = New Point(12, 68), .AutoSize = True}
    Friend CheckBox28 As New CheckBox With {.Text = "入所", .Location = New Point(160, 68), .AutoSize = True}
    Friend CheckBox36 As New CheckBox With {.Text = "日常業務TOP画面は予定表", .Location = New Point(320, 68), .AutoSize = True}
    ''' <summary>
    ''' In this group only chkお薬手帳 carries a column Tag. The other check boxes get none in this
    ''' class.
    ''' </summary>
    Friend chkお薬手帳 As New CheckBox With {.Text = "お薬手帳", .Tag = "権限_お薬手帳管理,varchar,1", .Location = New Point(12, 92), .AutoSize = True}
    Friend chkMCS連携 As New CheckBox With {.Text = "MCS連携", .Location = New Point(160, 92), .AutoSize = True}

    Friend grp請求処理機能 As New GroupBox With {.Text = "請求処理機能", .Location = New Point(10, 246), .Size = New Size(480, 230)}
    Friend chk売上データ出力 As New CheckBox With {.Text = "売上データ出力", .Location = New Point(12, 20), .AutoSize = True}
    Friend chk売掛入金管理 As New CheckBox With {.Text = "売掛入金管理", .Location = New Point(160, 20), .AutoSize = True}
    ''' <summary>
    ''' Kept as a field, unlike the other grid columns, so code can reach the 請求 column by
    ''' reference. DataPropertyName ties it to the 請求 column of whatever source the grid is bound
    ''' to.
    ''' </summary>
    Friend col請求処理請求 As New DataGridViewCheckBoxColumn With {.HeaderText = "請求", .DataPropertyName = "請求", .Width = 60}
    ''' <summary>
    ''' Rows cannot be added or deleted by the user, so the rows shown are those of the bound
    ''' source. AutoGenerateColumns stays at its default, so a source column not named by a
    ''' DataPropertyName would appear as an extra column.
    ''' </summary>
    Friend dgv事業所請求権限 As New DataGridView With {.Location = New Point(12, 46), .Size = New Size(456, 172), .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}

    ''' <summary>
    ''' y 482 is 246 + 230 + 6, directly under the billing group.
    ''' </summary>
    Friend grp日誌の閲覧 As New GroupBox With {.Text = "日誌の閲覧", .Location = New Point(10, 482), .Size = New Size(480, 50)}
    Friend RadioButton1 As New RadioButton With {.Text = "すべての日誌を閲覧する", .Location = New Point(12, 20), .AutoSize = True}

    ''' <summary>
    ''' On the usage tab the list starts at y 40, under the count label and the delete button
    ''' sharing the top row.
    ''' </summary>
    Friend MyGradSelectList1 As New MyGradSelectList With {.Location = New Point(10, 40), .Size = New Size(560, 480)}
    Friend lblログイン数 As New Label With {.Location = New Point(10, 14), .AutoSize = True}
    Friend btn選択行のPCを削除 As New MyButton With {.Text = "選択行のPCを削除", .Location = New Point(420, 8), .Size = New Size(150, 26)}

    Public Sub New()
        grpサービス種類毎の機能利用権限.Controls.AddRange(New Control() {CheckBox1, CheckBox20, CheckBox21, CheckBox22, CheckBox25})
        grp担当する介護サービス.Controls.AddRange(New Control() {lblサービス43, lblサービス11, lblサービス12, lblサービス13, lblサービス14, lblサービス15, lblサービス16, lblサービス17, lblサービス31, lblサービス71, lblサービス72, lblサービス73})
        grp機能毎の利用権限.Controls.AddRange(New Control() {CheckBox2, CheckBox3, CheckBox6, CheckBox8, CheckBox10, CheckBox11, CheckBox27, CheckBox28, CheckBox36, chkお薬手帳, chkMCS連携})
        ' Column order is office number and name (both read-only), then the 請求 and FC伝送 check
        ' columns, which stay editable. Widths total 420, which fits the grid's 456.
        dgv事業所請求権限.Columns.AddRange(New DataGridViewColumn() {
            New DataGridViewTextBoxColumn With {.HeaderText = "事業所番号", .DataPropertyName = "事業所番号", .ReadOnly = True, .Width = 100},
            New DataGridViewTextBoxColumn With {.HeaderText = "事業所名", .DataPropertyName = "事業所名", .ReadOnly = True, .Width = 200},
            col請求処理請求,
            New DataGridViewCheckBoxColumn With {.HeaderText = "FC伝送", .DataPropertyName = "FC伝送", .Width = 60}})
        grp請求処理機能.Controls.AddRange(New Control() {chk売上データ出力, chk売掛入金管理, dgv事業所請求権限})
        grp日誌の閲覧.Controls.Add(RadioButton1)
        ' The caption label at (12,15) stands left of txtパスワード at x 90, vertically in line with
        ' it.
        Tab設定.Controls.AddRange(New Control() {New Label With {.Text = "パスワード", .Location = New Point(12, 15), .AutoSize = True}, txtパスワード, chkAdmin, Button1, btn保存,
                                  grpサービス種類毎の機能利用権限, grp担当する介護サービス, grp機能毎の利用権限, grp請求処理機能, grp日誌の閲覧})
        Tab利用状況.Controls.AddRange(New Control() {lblログイン数, btn選択行のPCを削除, MyGradSelectList1})
        ' 設定 is added first, so it is the tab selected when the form opens.
        TabMain.TabPages.AddRange(New TabPage() {Tab設定, Tab利用状況})
        ' The name labels belong to the form, not to a tab, so they stay visible whichever tab is
        ' chosen.
        Controls.AddRange(New Control() {lbl姓_かな, lbl名_かな, lbl姓, lbl名, TabMain})
        ClientSize = New Size(1020, 667)
        Text = "ログインユーザー設定"
    End Sub
End Class
