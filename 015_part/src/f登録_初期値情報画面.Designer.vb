Partial Class f登録_初期値情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tabControlメイン = New System.Windows.Forms.TabControl()
        Me.tabPage共通 = New System.Windows.Forms.TabPage()
        Me.tabControl共通 = New System.Windows.Forms.TabControl()
        Me.tabPage画面操作 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmb預り金累計開始月 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.grp印刷位置調整 = New System.Windows.Forms.GroupBox()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.GroupBox85 = New System.Windows.Forms.GroupBox()
        Me.Label398 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.numA4たて_上位置 = New MyNumeric()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.numA4たて_左位置 = New MyNumeric()
        Me.GroupBox86 = New System.Windows.Forms.GroupBox()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.numA4よこ_上位置 = New MyNumeric()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.numA4よこ_左位置 = New MyNumeric()
        Me.zBase保存と一覧 = New System.Windows.Forms.Panel()
        Me.chk保存確認 = New System.Windows.Forms.CheckBox()
        Me.chk機能ボタンクリック時に一覧表示画面を表示 = New System.Windows.Forms.CheckBox()
        Me.zBase老健版_経過記録への反映オプション = New System.Windows.Forms.GroupBox()
        Me.chkBx記録系_排泄管理画面で経過記録へ反映 = New System.Windows.Forms.CheckBox()
        Me.chkbx記録系_外出外泊画面で経過記録へ反映 = New System.Windows.Forms.CheckBox()
        Me.chkBx記録系_バイタル画面で経過記録へ反映 = New System.Windows.Forms.CheckBox()
        Me.GroupBox84 = New System.Windows.Forms.GroupBox()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.lblロゴ設定状態 = New System.Windows.Forms.Label()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.btnFaxロゴ設定 = New System.Windows.Forms.Button()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.num介護経過読込み件数 = New MyNumeric()
        Me.tabPage判定会登録メンバー = New System.Windows.Forms.TabPage()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.ComboBox43 = New System.Windows.Forms.ComboBox()
        Me.TabPage支援経過 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chk履歴有無 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.btn支援経過_文例 = New System.Windows.Forms.Button()
        Me.btn支援経過_場所 = New System.Windows.Forms.Button()
        Me.btn支援経過_分類 = New System.Windows.Forms.Button()
        Me.dgv経過記録_場所 = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgv経過記録_文例 = New System.Windows.Forms.DataGridView()
        Me.dgv経過記録_分類 = New System.Windows.Forms.DataGridView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tabPage食事関係 = New System.Windows.Forms.TabPage()
        Me.gb食事_水分摂取 = New System.Windows.Forms.GroupBox()
        Me.rdoBtn水分摂取addNo = New System.Windows.Forms.RadioButton()
        Me.rdoBtn水分摂取addお茶 = New System.Windows.Forms.RadioButton()
        Me.btnその他水分摂取_内容 = New System.Windows.Forms.Button()
        Me.dgvその他水分摂取_内容 = New System.Windows.Forms.DataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.grb食事時間 = New System.Windows.Forms.GroupBox()
        Me.MyTime5 = New MyTime()
        Me.MyTime4 = New MyTime()
        Me.MyTime3 = New MyTime()
        Me.MyTime食事時間_amおやつ = New MyTime()
        Me.MyTime1 = New MyTime()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl食事時間_amおやつ = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gb食事_記入リスト = New System.Windows.Forms.GroupBox()
        Me.CheckBox78 = New System.Windows.Forms.CheckBox()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox76 = New System.Windows.Forms.CheckBox()
        Me.CheckBox75 = New System.Windows.Forms.CheckBox()
        Me.CheckBox74 = New System.Windows.Forms.CheckBox()
        Me.gb食事_コメント設定 = New System.Windows.Forms.GroupBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.gb食事_おやつ = New System.Windows.Forms.GroupBox()
        Me.rdoBtn食事_おやつ_午前と午後 = New System.Windows.Forms.RadioButton()
        Me.rdoBtn食事_おやつ_午後のみ = New System.Windows.Forms.RadioButton()
        Me.gb食事_副食形態 = New System.Windows.Forms.GroupBox()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.gb食事_主食形態 = New System.Windows.Forms.GroupBox()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.tabPageバイタル関係 = New System.Windows.Forms.TabPage()
        Me.GroupBox81 = New System.Windows.Forms.GroupBox()
        Me.MyNumeric12 = New MyNumeric()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.MyNumeric11 = New MyNumeric()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.MyNumeric9 = New MyNumeric()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.MyNumeric10 = New MyNumeric()
        Me.MyNumeric7 = New MyNumeric()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.MyNumeric8 = New MyNumeric()
        Me.MyNumeric5 = New MyNumeric()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.MyNumeric6 = New MyNumeric()
        Me.MyNumeric3 = New MyNumeric()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.MyNumeric4 = New MyNumeric()
        Me.MyNumeric2 = New MyNumeric()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.MyNumeric1 = New MyNumeric()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.tabPage排泄関係 = New System.Windows.Forms.TabPage()
        Me.LabelIconEx = New System.Windows.Forms.Label()
        Me.btn排泄_アイコン = New System.Windows.Forms.Button()
        Me.排泄記録_排泄アイコンリスト = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btn排泄記録_排泄用具 = New System.Windows.Forms.Button()
        Me.dgv排泄記録_排泄用具 = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btn排泄記録_排便形態 = New System.Windows.Forms.Button()
        Me.dgv排泄記録_排便形態 = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btn排泄記録_排便量 = New System.Windows.Forms.Button()
        Me.dgv排泄記録_排便量 = New System.Windows.Forms.DataGridView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btn排泄記録_排尿形態 = New System.Windows.Forms.Button()
        Me.dgv排泄記録_排尿形態 = New System.Windows.Forms.DataGridView()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btn排泄記録_排尿量 = New System.Windows.Forms.Button()
        Me.dgv排泄記録_排尿量 = New System.Windows.Forms.DataGridView()
        Me.tabPage入浴 = New System.Windows.Forms.TabPage()
        Me.btn入浴記録_入浴方法 = New System.Windows.Forms.Button()
        Me.dgv入浴記録_入浴方法 = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tabPage勤務帯 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt夜勤2 = New MyTime()
        Me.tabPage送迎車 = New System.Windows.Forms.TabPage()
        Me.btn送迎車_送迎車設定 = New System.Windows.Forms.Button()
        Me.dgv送迎車_送迎車 = New System.Windows.Forms.DataGridView()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tabPage療養食 = New System.Windows.Forms.TabPage()
        Me.gb療養食加算 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rdoBtn療養食加算_食事箋なし_記録なし = New System.Windows.Forms.RadioButton()
        Me.rdoBtn療養食加算_食事箋あり_記録なし = New System.Windows.Forms.RadioButton()
        Me.rdoBtn療養食加算_食事箋あり_記録あり = New System.Windows.Forms.RadioButton()
        Me.tabPageショートステイ_付帯サービス = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TabControl11 = New System.Windows.Forms.TabControl()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.ComboBox115 = New System.Windows.Forms.ComboBox()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.ComboBox116 = New System.Windows.Forms.ComboBox()
        Me.ComboBox117 = New System.Windows.Forms.ComboBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.ComboBox118 = New System.Windows.Forms.ComboBox()
        Me.ComboBox119 = New System.Windows.Forms.ComboBox()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.ComboBox120 = New System.Windows.Forms.ComboBox()
        Me.ComboBox121 = New System.Windows.Forms.ComboBox()
        Me.ComboBox122 = New System.Windows.Forms.ComboBox()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.ComboBox123 = New System.Windows.Forms.ComboBox()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.ComboBox124 = New System.Windows.Forms.ComboBox()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.ComboBox125 = New System.Windows.Forms.ComboBox()
        Me.ComboBox126 = New System.Windows.Forms.ComboBox()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.radio短期老健_施設区分_8 = New System.Windows.Forms.RadioButton()
        Me.radio短期老健_施設区分_7 = New System.Windows.Forms.RadioButton()
        Me.radio短期老健_施設区分_6 = New System.Windows.Forms.RadioButton()
        Me.radio短期老健_施設区分_5 = New System.Windows.Forms.RadioButton()
        Me.radio短期老健_施設区分_2 = New System.Windows.Forms.RadioButton()
        Me.radio短期老健_施設区分_1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox61 = New System.Windows.Forms.GroupBox()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.RadioButton110 = New System.Windows.Forms.RadioButton()
        Me.RadioButton109 = New System.Windows.Forms.RadioButton()
        Me.RadioButton108 = New System.Windows.Forms.RadioButton()
        Me.RadioButton123 = New System.Windows.Forms.RadioButton()
        Me.RadioButton124 = New System.Windows.Forms.RadioButton()
        Me.RadioButton125 = New System.Windows.Forms.RadioButton()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.RadioButton126 = New System.Windows.Forms.RadioButton()
        Me.RadioButton127 = New System.Windows.Forms.RadioButton()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.RadioButton128 = New System.Windows.Forms.RadioButton()
        Me.RadioButton129 = New System.Windows.Forms.RadioButton()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.RadioButton130 = New System.Windows.Forms.RadioButton()
        Me.RadioButton131 = New System.Windows.Forms.RadioButton()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.RadioButton133 = New System.Windows.Forms.RadioButton()
        Me.RadioButton134 = New System.Windows.Forms.RadioButton()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.RadioButton135 = New System.Windows.Forms.RadioButton()
        Me.RadioButton136 = New System.Windows.Forms.RadioButton()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.RadioButton137 = New System.Windows.Forms.RadioButton()
        Me.RadioButton138 = New System.Windows.Forms.RadioButton()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.RadioButton139 = New System.Windows.Forms.RadioButton()
        Me.RadioButton140 = New System.Windows.Forms.RadioButton()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.rdb短期_送迎加算_無 = New System.Windows.Forms.RadioButton()
        Me.rdb短期_送迎加算_送 = New System.Windows.Forms.RadioButton()
        Me.rdb短期_送迎加算_迎 = New System.Windows.Forms.RadioButton()
        Me.rdb短期_送迎加算_送迎 = New System.Windows.Forms.RadioButton()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.GroupBox65 = New System.Windows.Forms.GroupBox()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.rdb短期_送迎加算_無_予防 = New System.Windows.Forms.RadioButton()
        Me.rdb短期_送迎加算_送_予防 = New System.Windows.Forms.RadioButton()
        Me.rdb短期_送迎加算_迎_予防 = New System.Windows.Forms.RadioButton()
        Me.rdb短期_送迎加算_送迎_予防 = New System.Windows.Forms.RadioButton()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.GroupBox66 = New System.Windows.Forms.GroupBox()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.RadioButton153 = New System.Windows.Forms.RadioButton()
        Me.RadioButton154 = New System.Windows.Forms.RadioButton()
        Me.RadioButton155 = New System.Windows.Forms.RadioButton()
        Me.RadioButton156 = New System.Windows.Forms.RadioButton()
        Me.RadioButton157 = New System.Windows.Forms.RadioButton()
        Me.RadioButton158 = New System.Windows.Forms.RadioButton()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.RadioButton159 = New System.Windows.Forms.RadioButton()
        Me.RadioButton160 = New System.Windows.Forms.RadioButton()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.RadioButton166 = New System.Windows.Forms.RadioButton()
        Me.RadioButton168 = New System.Windows.Forms.RadioButton()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.RadioButton169 = New System.Windows.Forms.RadioButton()
        Me.RadioButton170 = New System.Windows.Forms.RadioButton()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.RadioButton208 = New System.Windows.Forms.RadioButton()
        Me.RadioButton209 = New System.Windows.Forms.RadioButton()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.RadioButton210 = New System.Windows.Forms.RadioButton()
        Me.RadioButton213 = New System.Windows.Forms.RadioButton()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.GroupBox63 = New System.Windows.Forms.GroupBox()
        Me.RadioButton111 = New System.Windows.Forms.RadioButton()
        Me.RadioButton141 = New System.Windows.Forms.RadioButton()
        Me.RadioButton142 = New System.Windows.Forms.RadioButton()
        Me.RadioButton143 = New System.Windows.Forms.RadioButton()
        Me.RadioButton144 = New System.Windows.Forms.RadioButton()
        Me.RadioButton167 = New System.Windows.Forms.RadioButton()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.ComboBox127 = New System.Windows.Forms.ComboBox()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.ComboBox128 = New System.Windows.Forms.ComboBox()
        Me.ComboBox129 = New System.Windows.Forms.ComboBox()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.ComboBox130 = New System.Windows.Forms.ComboBox()
        Me.ComboBox131 = New System.Windows.Forms.ComboBox()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.ComboBox132 = New System.Windows.Forms.ComboBox()
        Me.ComboBox133 = New System.Windows.Forms.ComboBox()
        Me.ComboBox134 = New System.Windows.Forms.ComboBox()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.ComboBox135 = New System.Windows.Forms.ComboBox()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.ComboBox136 = New System.Windows.Forms.ComboBox()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.ComboBox137 = New System.Windows.Forms.ComboBox()
        Me.ComboBox138 = New System.Windows.Forms.ComboBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.tabPage入所_付帯サービス = New System.Windows.Forms.TabPage()
        Me.TabControl12 = New System.Windows.Forms.TabControl()
        Me.TabPage27 = New System.Windows.Forms.TabPage()
        Me.GroupBox73 = New System.Windows.Forms.GroupBox()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.ComboBox139 = New System.Windows.Forms.ComboBox()
        Me.ComboBox140 = New System.Windows.Forms.ComboBox()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.ComboBox141 = New System.Windows.Forms.ComboBox()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.ComboBox142 = New System.Windows.Forms.ComboBox()
        Me.ComboBox143 = New System.Windows.Forms.ComboBox()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.ComboBox144 = New System.Windows.Forms.ComboBox()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.ComboBox145 = New System.Windows.Forms.ComboBox()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.ComboBox146 = New System.Windows.Forms.ComboBox()
        Me.ComboBox147 = New System.Windows.Forms.ComboBox()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.ComboBox148 = New System.Windows.Forms.ComboBox()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.ComboBox149 = New System.Windows.Forms.ComboBox()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.ComboBox150 = New System.Windows.Forms.ComboBox()
        Me.GroupBox70 = New System.Windows.Forms.GroupBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.GroupBox67 = New System.Windows.Forms.GroupBox()
        Me.RadioButton229 = New System.Windows.Forms.RadioButton()
        Me.RadioButton228 = New System.Windows.Forms.RadioButton()
        Me.RadioButton161 = New System.Windows.Forms.RadioButton()
        Me.RadioButton162 = New System.Windows.Forms.RadioButton()
        Me.RadioButton163 = New System.Windows.Forms.RadioButton()
        Me.RadioButton164 = New System.Windows.Forms.RadioButton()
        Me.GroupBox71 = New System.Windows.Forms.GroupBox()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.RadioButton230 = New System.Windows.Forms.RadioButton()
        Me.RadioButton231 = New System.Windows.Forms.RadioButton()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.RadioButton171 = New System.Windows.Forms.RadioButton()
        Me.RadioButton172 = New System.Windows.Forms.RadioButton()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.RadioButton173 = New System.Windows.Forms.RadioButton()
        Me.RadioButton174 = New System.Windows.Forms.RadioButton()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.RadioButton175 = New System.Windows.Forms.RadioButton()
        Me.RadioButton176 = New System.Windows.Forms.RadioButton()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.RadioButton185 = New System.Windows.Forms.RadioButton()
        Me.RadioButton186 = New System.Windows.Forms.RadioButton()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.RadioButton179 = New System.Windows.Forms.RadioButton()
        Me.RadioButton178 = New System.Windows.Forms.RadioButton()
        Me.RadioButton177 = New System.Windows.Forms.RadioButton()
        Me.RadioButton195 = New System.Windows.Forms.RadioButton()
        Me.RadioButton196 = New System.Windows.Forms.RadioButton()
        Me.RadioButton197 = New System.Windows.Forms.RadioButton()
        Me.RadioButton198 = New System.Windows.Forms.RadioButton()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.RadioButton199 = New System.Windows.Forms.RadioButton()
        Me.RadioButton200 = New System.Windows.Forms.RadioButton()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.tabPageGH_特定_付帯サービス = New System.Windows.Forms.TabPage()
        Me.TabControl10 = New System.Windows.Forms.TabControl()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_分類1 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_介護給付_付帯サービス_分類4 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_介護給付_付帯サービス_名称6 = New System.Windows.Forms.ComboBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_名称1 = New System.Windows.Forms.ComboBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_名称3 = New System.Windows.Forms.ComboBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_名称4 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_介護給付_付帯サービス_分類6 = New System.Windows.Forms.ComboBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_分類2 = New System.Windows.Forms.ComboBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_分類3 = New System.Windows.Forms.ComboBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_分類5 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_介護給付_付帯サービス_名称5 = New System.Windows.Forms.ComboBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.cmb生活介護_介護給付_付帯サービス_名称2 = New System.Windows.Forms.ComboBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_分類1 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_予防給付_付帯サービス_分類4 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_予防給付_付帯サービス_名称6 = New System.Windows.Forms.ComboBox()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_名称1 = New System.Windows.Forms.ComboBox()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_名称3 = New System.Windows.Forms.ComboBox()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_名称4 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_予防給付_付帯サービス_分類6 = New System.Windows.Forms.ComboBox()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_分類2 = New System.Windows.Forms.ComboBox()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_分類3 = New System.Windows.Forms.ComboBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_分類5 = New System.Windows.Forms.ComboBox()
        Me.cmb生活介護_予防給付_付帯サービス_名称5 = New System.Windows.Forms.ComboBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.cmb生活介護_予防給付_付帯サービス_名称2 = New System.Windows.Forms.ComboBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.TabPageTMS = New System.Windows.Forms.TabPage()
        Me.lblTree_1 = New System.Windows.Forms.Label()
        Me.chkCsuApi_Sub = New System.Windows.Forms.CheckBox()
        Me.chkCsuApi = New System.Windows.Forms.CheckBox()
        Me.chkStaffApi = New System.Windows.Forms.CheckBox()
        Me.lblTree_2 = New System.Windows.Forms.Label()
        Me.GroupBox72 = New System.Windows.Forms.GroupBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.GroupBox77 = New System.Windows.Forms.GroupBox()
        Me.RadioButton180 = New System.Windows.Forms.RadioButton()
        Me.RadioButton181 = New System.Windows.Forms.RadioButton()
        Me.GroupBox78 = New System.Windows.Forms.GroupBox()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.GroupBox80 = New System.Windows.Forms.GroupBox()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Link療養食加算 = New System.Windows.Forms.LinkLabel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlメイン.SuspendLayout()
        Me.tabPage共通.SuspendLayout()
        Me.tabControl共通.SuspendLayout()
        Me.tabPage画面操作.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grp印刷位置調整.SuspendLayout()
        Me.GroupBox85.SuspendLayout()
        Me.GroupBox86.SuspendLayout()
        Me.zBase保存と一覧.SuspendLayout()
        Me.zBase老健版_経過記録への反映オプション.SuspendLayout()
        Me.GroupBox84.SuspendLayout()
        Me.tabPage判定会登録メンバー.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.TabPage支援経過.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgv経過記録_場所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv経過記録_文例, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv経過記録_分類, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage食事関係.SuspendLayout()
        Me.gb食事_水分摂取.SuspendLayout()
        CType(Me.dgvその他水分摂取_内容, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb食事時間.SuspendLayout()
        Me.gb食事_記入リスト.SuspendLayout()
        Me.gb食事_コメント設定.SuspendLayout()
        Me.gb食事_おやつ.SuspendLayout()
        Me.gb食事_副食形態.SuspendLayout()
        Me.gb食事_主食形態.SuspendLayout()
        Me.tabPageバイタル関係.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        Me.tabPage排泄関係.SuspendLayout()
        CType(Me.排泄記録_排泄アイコンリスト, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排泄用具, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排便形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排便量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排尿形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排尿量, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage入浴.SuspendLayout()
        CType(Me.dgv入浴記録_入浴方法, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage勤務帯.SuspendLayout()
        Me.tabPage送迎車.SuspendLayout()
        CType(Me.dgv送迎車_送迎車, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage療養食.SuspendLayout()
        Me.gb療養食加算.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.tabPageショートステイ_付帯サービス.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl11.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.tabPage入所_付帯サービス.SuspendLayout()
        Me.TabControl12.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.tabPageGH_特定_付帯サービス.SuspendLayout()
        Me.TabControl10.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.TabPageTMS.SuspendLayout()
        Me.GroupBox72.SuspendLayout()
        Me.GroupBox77.SuspendLayout()
        Me.GroupBox78.SuspendLayout()
        Me.GroupBox80.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(904, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 107
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_8_登録
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1012, 671)
        Me.PictureBox1.TabIndex = 103
        Me.PictureBox1.TabStop = False
        '
        'tabControlメイン
        '
        Me.tabControlメイン.Controls.Add(Me.tabPage共通)
        Me.tabControlメイン.Controls.Add(Me.tabPageショートステイ_付帯サービス)
        Me.tabControlメイン.Controls.Add(Me.tabPage入所_付帯サービス)
        Me.tabControlメイン.Controls.Add(Me.tabPageGH_特定_付帯サービス)
        Me.tabControlメイン.Controls.Add(Me.TabPageTMS)
        Me.tabControlメイン.Location = New System.Drawing.Point(29, 115)
        Me.tabControlメイン.Name = "tabControlメイン"
        Me.tabControlメイン.SelectedIndex = 0
        Me.tabControlメイン.Size = New System.Drawing.Size(949, 528)
        Me.tabControlメイン.TabIndex = 235
        '
        'tabPage共通
        '
        Me.tabPage共通.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage共通.Controls.Add(Me.tabControl共通)
        Me.tabPage共通.Location = New System.Drawing.Point(4, 22)
        Me.tabPage共通.Name = "tabPage共通"
        Me.tabPage共通.Size = New System.Drawing.Size(941, 502)
        Me.tabPage共通.TabIndex = 2
        Me.tabPage共通.Text = "　　共　　通　　"
        '
        'tabControl共通
        '
        Me.tabControl共通.Controls.Add(Me.tabPage画面操作)
        Me.tabControl共通.Controls.Add(Me.tabPage判定会登録メンバー)
        Me.tabControl共通.Controls.Add(Me.TabPage支援経過)
        Me.tabControl共通.Controls.Add(Me.tabPage食事関係)
        Me.tabControl共通.Controls.Add(Me.tabPageバイタル関係)
        Me.tabControl共通.Controls.Add(Me.tabPage排泄関係)
        Me.tabControl共通.Controls.Add(Me.tabPage入浴)
        Me.tabControl共通.Controls.Add(Me.tabPage勤務帯)
        Me.tabControl共通.Controls.Add(Me.tabPage送迎車)
        Me.tabControl共通.Controls.Add(Me.tabPage療養食)
        Me.tabControl共通.Location = New System.Drawing.Point(8, 10)
        Me.tabControl共通.Name = "tabControl共通"
        Me.tabControl共通.SelectedIndex = 0
        Me.tabControl共通.Size = New System.Drawing.Size(900, 447)
        Me.tabControl共通.TabIndex = 240
        '
        'tabPage画面操作
        '
        Me.tabPage画面操作.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage画面操作.Controls.Add(Me.GroupBox4)
        Me.tabPage画面操作.Controls.Add(Me.GroupBox1)
        Me.tabPage画面操作.Controls.Add(Me.grp印刷位置調整)
        Me.tabPage画面操作.Controls.Add(Me.zBase保存と一覧)
        Me.tabPage画面操作.Controls.Add(Me.zBase老健版_経過記録への反映オプション)
        Me.tabPage画面操作.Controls.Add(Me.GroupBox84)
        Me.tabPage画面操作.Controls.Add(Me.Label374)
        Me.tabPage画面操作.Controls.Add(Me.Label375)
        Me.tabPage画面操作.Controls.Add(Me.num介護経過読込み件数)
        Me.tabPage画面操作.Location = New System.Drawing.Point(4, 22)
        Me.tabPage画面操作.Name = "tabPage画面操作"
        Me.tabPage画面操作.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage画面操作.Size = New System.Drawing.Size(892, 421)
        Me.tabPage画面操作.TabIndex = 0
        Me.tabPage画面操作.Text = "画面操作"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.cmb預り金累計開始月)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Location = New System.Drawing.Point(473, 93)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(398, 58)
        Me.GroupBox4.TabIndex = 374
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "預り金"
        '
        'cmb預り金累計開始月
        '
        Me.cmb預り金累計開始月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb預り金累計開始月.FormattingEnabled = True
        Me.cmb預り金累計開始月.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmb預り金累計開始月.Location = New System.Drawing.Point(117, 23)
        Me.cmb預り金累計開始月.Name = "cmb預り金累計開始月"
        Me.cmb預り金累計開始月.Size = New System.Drawing.Size(39, 20)
        Me.cmb預り金累計開始月.TabIndex = 373
        Me.cmb預り金累計開始月.Tag = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(19, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(159, 12)
        Me.Label23.TabIndex = 372
        Me.Label23.Text = "累計の開始月　　　　　　　　　月"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox15)
        Me.GroupBox1.Location = New System.Drawing.Point(473, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(398, 58)
        Me.GroupBox1.TabIndex = 369
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "各種登録情報"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(195, 25)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(181, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Tag = "各種登録情報_部屋情報に体制加算を設定する,varchar,1"
        Me.CheckBox1.Text = "部屋情報に体制加算を設定する"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(21, 26)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(134, 16)
        Me.CheckBox15.TabIndex = 0
        Me.CheckBox15.Tag = "各種登録情報_部屋情報の家賃を使う,varchar,1"
        Me.CheckBox15.Text = "部屋情報の家賃を使う"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'grp印刷位置調整
        '
        Me.grp印刷位置調整.Controls.Add(Me.Label404)
        Me.grp印刷位置調整.Controls.Add(Me.GroupBox85)
        Me.grp印刷位置調整.Controls.Add(Me.GroupBox86)
        Me.grp印刷位置調整.Location = New System.Drawing.Point(9, 75)
        Me.grp印刷位置調整.Name = "grp印刷位置調整"
        Me.grp印刷位置調整.Size = New System.Drawing.Size(448, 104)
        Me.grp印刷位置調整.TabIndex = 368
        Me.grp印刷位置調整.TabStop = False
        Me.grp印刷位置調整.Text = "印刷位置調整"
        '
        'Label404
        '
        Me.Label404.AutoSize = True
        Me.Label404.Location = New System.Drawing.Point(118, 11)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(99, 12)
        Me.Label404.TabIndex = 252
        Me.Label404.Text = "※ １単位は約3mm"
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me.Label398)
        Me.GroupBox85.Controls.Add(Me.Label400)
        Me.GroupBox85.Controls.Add(Me.Label399)
        Me.GroupBox85.Controls.Add(Me.numA4たて_上位置)
        Me.GroupBox85.Controls.Add(Me.Label401)
        Me.GroupBox85.Controls.Add(Me.numA4たて_左位置)
        Me.GroupBox85.Location = New System.Drawing.Point(229, 18)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Size = New System.Drawing.Size(213, 80)
        Me.GroupBox85.TabIndex = 250
        Me.GroupBox85.TabStop = False
        Me.GroupBox85.Text = "A4たて印刷"
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(104, 52)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(103, 12)
        Me.Label398.TabIndex = 250
        Me.Label398.Text = "単位 (最大 2 単位)"
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(104, 27)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(103, 12)
        Me.Label400.TabIndex = 249
        Me.Label400.Text = "単位 (最大 5 単位)"
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(16, 53)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(55, 12)
        Me.Label399.TabIndex = 247
        Me.Label399.Text = "下へずらす"
        '
        'numA4たて_上位置
        '
        Me.numA4たて_上位置._MyToolTip = ""
        Me.numA4たて_上位置.BackColor = System.Drawing.Color.White
        Me.numA4たて_上位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4たて_上位置.Isピリオドを許可する = True
        Me.numA4たて_上位置.Isマイナスを許可する = True
        Me.numA4たて_上位置.Location = New System.Drawing.Point(77, 49)
        Me.numA4たて_上位置.Name = "numA4たて_上位置"
        Me.numA4たて_上位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4たて_上位置.TabIndex = 246
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(16, 28)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(55, 12)
        Me.Label401.TabIndex = 244
        Me.Label401.Text = "右へずらす"
        '
        'numA4たて_左位置
        '
        Me.numA4たて_左位置._MyToolTip = ""
        Me.numA4たて_左位置.BackColor = System.Drawing.Color.White
        Me.numA4たて_左位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4たて_左位置.Isピリオドを許可する = True
        Me.numA4たて_左位置.Isマイナスを許可する = True
        Me.numA4たて_左位置.Location = New System.Drawing.Point(77, 24)
        Me.numA4たて_左位置.Name = "numA4たて_左位置"
        Me.numA4たて_左位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4たて_左位置.TabIndex = 243
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.Label402)
        Me.GroupBox86.Controls.Add(Me.Label406)
        Me.GroupBox86.Controls.Add(Me.Label403)
        Me.GroupBox86.Controls.Add(Me.numA4よこ_上位置)
        Me.GroupBox86.Controls.Add(Me.Label405)
        Me.GroupBox86.Controls.Add(Me.numA4よこ_左位置)
        Me.GroupBox86.Location = New System.Drawing.Point(11, 18)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox86.TabIndex = 249
        Me.GroupBox86.TabStop = False
        Me.GroupBox86.Text = "A4よこ印刷"
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.Location = New System.Drawing.Point(104, 53)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(103, 12)
        Me.Label402.TabIndex = 252
        Me.Label402.Text = "単位 (最大 7 単位)"
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Location = New System.Drawing.Point(104, 27)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(103, 12)
        Me.Label406.TabIndex = 251
        Me.Label406.Text = "単位 (最大 5 単位)"
        '
        'Label403
        '
        Me.Label403.AutoSize = True
        Me.Label403.Location = New System.Drawing.Point(16, 53)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(55, 12)
        Me.Label403.TabIndex = 247
        Me.Label403.Text = "下へずらす"
        '
        'numA4よこ_上位置
        '
        Me.numA4よこ_上位置._MyToolTip = ""
        Me.numA4よこ_上位置.BackColor = System.Drawing.Color.White
        Me.numA4よこ_上位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4よこ_上位置.Isピリオドを許可する = True
        Me.numA4よこ_上位置.Isマイナスを許可する = True
        Me.numA4よこ_上位置.Location = New System.Drawing.Point(77, 49)
        Me.numA4よこ_上位置.Name = "numA4よこ_上位置"
        Me.numA4よこ_上位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4よこ_上位置.TabIndex = 246
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Location = New System.Drawing.Point(16, 28)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(55, 12)
        Me.Label405.TabIndex = 244
        Me.Label405.Text = "右へずらす"
        '
        'numA4よこ_左位置
        '
        Me.numA4よこ_左位置._MyToolTip = ""
        Me.numA4よこ_左位置.BackColor = System.Drawing.Color.White
        Me.numA4よこ_左位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4よこ_左位置.Isピリオドを許可する = True
        Me.numA4よこ_左位置.Isマイナスを許可する = True
        Me.numA4よこ_左位置.Location = New System.Drawing.Point(77, 24)
        Me.numA4よこ_左位置.Name = "numA4よこ_左位置"
        Me.numA4よこ_左位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4よこ_左位置.TabIndex = 243
        '
        'zBase保存と一覧
        '
        Me.zBase保存と一覧.Controls.Add(Me.chk保存確認)
        Me.zBase保存と一覧.Controls.Add(Me.chk機能ボタンクリック時に一覧表示画面を表示)
        Me.zBase保存と一覧.Location = New System.Drawing.Point(17, 22)
        Me.zBase保存と一覧.Name = "zBase保存と一覧"
        Me.zBase保存と一覧.Size = New System.Drawing.Size(275, 42)
        Me.zBase保存と一覧.TabIndex = 367
        '
        'chk保存確認
        '
        Me.chk保存確認.AutoSize = True
        Me.chk保存確認.Location = New System.Drawing.Point(3, 3)
        Me.chk保存確認.Name = "chk保存確認"
        Me.chk保存確認.Size = New System.Drawing.Size(226, 16)
        Me.chk保存確認.TabIndex = 240
        Me.chk保存確認.Text = "保存ボタンクリック時に保存確認を省略する"
        Me.chk保存確認.UseVisualStyleBackColor = True
        '
        'chk機能ボタンクリック時に一覧表示画面を表示
        '
        Me.chk機能ボタンクリック時に一覧表示画面を表示.AutoSize = True
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Location = New System.Drawing.Point(3, 25)
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Name = "chk機能ボタンクリック時に一覧表示画面を表示"
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Size = New System.Drawing.Size(262, 16)
        Me.chk機能ボタンクリック時に一覧表示画面を表示.TabIndex = 241
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Text = "機能ボタンクリック時に「一覧表示画面」を表示する"
        Me.chk機能ボタンクリック時に一覧表示画面を表示.UseVisualStyleBackColor = True
        '
        'zBase老健版_経過記録への反映オプション
        '
        Me.zBase老健版_経過記録への反映オプション.Controls.Add(Me.chkBx記録系_排泄管理画面で経過記録へ反映)
        Me.zBase老健版_経過記録への反映オプション.Controls.Add(Me.chkbx記録系_外出外泊画面で経過記録へ反映)
        Me.zBase老健版_経過記録への反映オプション.Controls.Add(Me.chkBx記録系_バイタル画面で経過記録へ反映)
        Me.zBase老健版_経過記録への反映オプション.Location = New System.Drawing.Point(9, 195)
        Me.zBase老健版_経過記録への反映オプション.Name = "zBase老健版_経過記録への反映オプション"
        Me.zBase老健版_経過記録への反映オプション.Size = New System.Drawing.Size(279, 121)
        Me.zBase老健版_経過記録への反映オプション.TabIndex = 366
        Me.zBase老健版_経過記録への反映オプション.TabStop = False
        Me.zBase老健版_経過記録への反映オプション.Text = "経過記録への反映オプション"
        '
        'chkBx記録系_排泄管理画面で経過記録へ反映
        '
        Me.chkBx記録系_排泄管理画面で経過記録へ反映.AutoSize = True
        Me.chkBx記録系_排泄管理画面で経過記録へ反映.Location = New System.Drawing.Point(15, 82)
        Me.chkBx記録系_排泄管理画面で経過記録へ反映.Name = "chkBx記録系_排泄管理画面で経過記録へ反映"
        Me.chkBx記録系_排泄管理画面で経過記録へ反映.Size = New System.Drawing.Size(228, 16)
        Me.chkBx記録系_排泄管理画面で経過記録へ反映.TabIndex = 243
        Me.chkBx記録系_排泄管理画面で経過記録へ反映.Text = "排泄画面のデータを経過記録にも反映する"
        Me.chkBx記録系_排泄管理画面で経過記録へ反映.UseVisualStyleBackColor = True
        '
        'chkbx記録系_外出外泊画面で経過記録へ反映
        '
        Me.chkbx記録系_外出外泊画面で経過記録へ反映.AutoSize = True
        Me.chkbx記録系_外出外泊画面で経過記録へ反映.Location = New System.Drawing.Point(15, 27)
        Me.chkbx記録系_外出外泊画面で経過記録へ反映.Name = "chkbx記録系_外出外泊画面で経過記録へ反映"
        Me.chkbx記録系_外出外泊画面で経過記録へ反映.Size = New System.Drawing.Size(252, 16)
        Me.chkbx記録系_外出外泊画面で経過記録へ反映.TabIndex = 242
        Me.chkbx記録系_外出外泊画面で経過記録へ反映.Text = "外出外泊画面のデータを経過記録にも反映する"
        Me.chkbx記録系_外出外泊画面で経過記録へ反映.UseVisualStyleBackColor = True
        '
        'chkBx記録系_バイタル画面で経過記録へ反映
        '
        Me.chkBx記録系_バイタル画面で経過記録へ反映.AutoSize = True
        Me.chkBx記録系_バイタル画面で経過記録へ反映.Location = New System.Drawing.Point(15, 55)
        Me.chkBx記録系_バイタル画面で経過記録へ反映.Name = "chkBx記録系_バイタル画面で経過記録へ反映"
        Me.chkBx記録系_バイタル画面で経過記録へ反映.Size = New System.Drawing.Size(241, 16)
        Me.chkBx記録系_バイタル画面で経過記録へ反映.TabIndex = 241
        Me.chkBx記録系_バイタル画面で経過記録へ反映.Text = "バイタル画面のデータを経過記録にも反映する"
        Me.chkBx記録系_バイタル画面で経過記録へ反映.UseVisualStyleBackColor = True
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.Label394)
        Me.GroupBox84.Controls.Add(Me.lblロゴ設定状態)
        Me.GroupBox84.Controls.Add(Me.Label396)
        Me.GroupBox84.Controls.Add(Me.btnFaxロゴ設定)
        Me.GroupBox84.Location = New System.Drawing.Point(9, 330)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Size = New System.Drawing.Size(434, 50)
        Me.GroupBox84.TabIndex = 359
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "FAX連絡票"
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(318, 25)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(107, 12)
        Me.Label394.TabIndex = 361
        Me.Label394.Text = "size:120 × 120（px）"
        '
        'lblロゴ設定状態
        '
        Me.lblロゴ設定状態.AutoSize = True
        Me.lblロゴ設定状態.Location = New System.Drawing.Point(167, 25)
        Me.lblロゴ設定状態.Name = "lblロゴ設定状態"
        Me.lblロゴ設定状態.Size = New System.Drawing.Size(41, 12)
        Me.lblロゴ設定状態.TabIndex = 360
        Me.lblロゴ設定状態.Text = "未設定"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(20, 25)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(143, 12)
        Me.Label396.TabIndex = 358
        Me.Label396.Text = "自社ロゴの設定　設定状況："
        '
        'btnFaxロゴ設定
        '
        Me.btnFaxロゴ設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFaxロゴ設定.Location = New System.Drawing.Point(217, 21)
        Me.btnFaxロゴ設定.Name = "btnFaxロゴ設定"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
