' Holds part of the add-user dialog, which fills a sample user from the current clock, keeps the
' name fields in sync, refreshes cached master data after saving and builds test data. On load it
' wires the handlers, fills the office combo and calls s_show氏名情報 to pick sex, given name, birth
' date and an unused surname. Edits to the four name boxes are copied into sei, mei, seiKana and
' meiKana unless isIgnoreTextChanged is set. The test-data button creates one month of data and
' can copy that month's monthly rows to the next month, holding a database lock during the copy.
Option Explicit On


Imports FCLib


Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Refreshes only the cached sections whose registered flags are set, so untouched masters are
    ''' not reloaded. It ends with ReloadCashData(True) after every section update. The basic user
    ''' info is refreshed only when a new user key exists, meaning the key is not an empty string.
    ''' </summary>
    Private Sub s_doデータ登録後の処理(ByVal adoObj As cAdo)
        If "" <> mFK_利用者_新規追加後 Then
            mCashManager.Update管理情報_利用者基本(adoObj, mFK_利用者_新規追加後)
        End If


        If mIs職員情報_登録済み Then
            mCashManager.Update管理情報_職員情報(adoObj)
        End If


        If mIs自社情報_登録済み Then
            mCashManager.Update管理情報_自社情報(adoObj)
        End If
        If mIs職員情報_登録済み Then
            mCashManager.Update管理情報_職員情報(adoObj)
        End If
        If mIs保険者情報_登録済み Then
            mCashManager.Update管理情報_保険者情報(adoObj)
        End If

        If mIs事業所情報_登録済み Then
            mCashManager.Update管理情報_事業所情報(adoObj)
        End If
        If mIs課金情報_登録済み Then
            mCashManager.Update管理情報_課金情報(adoObj)
        End If

        If mIs初期値情報_登録済み Then
            mCashManager.Update管理情報_初期値情報(adoObj)
        End If
        If mIs部屋マスター登録済み Then
            mCashManager.Update管理情報_部屋情報(adoObj)
        End If
        If mIs居住サービス登録済み Then
            mCashManager.Update管理情報_有料サービス情報(adoObj)
        End If


        mCashManager.ReloadCashData(True)
    End Sub

    ''' <summary>
    ''' Hides GroupBox5 and moves GroupBox6 into its place. GroupBox7 is then placed 5 pixels below
    ''' GroupBox6's bottom edge, which closes the gap.
    ''' </summary>
    Private Sub s_showサービス種類()
        GroupBox5.Visible = False

        GroupBox6.Location = GroupBox5.Location
        GroupBox7.Top = GroupBox6.Top + GroupBox6.Height + 5

        Dim ud As Point
    End Sub

    ''' <summary>
    ''' Acts as a toggle on GroupBox5's check boxes. A caption containing "する" checks every enabled
    ''' box, and any other caption unchecks them. Disabled boxes keep their state. The caption is
    ''' then flipped so the next click does the opposite.
    ''' </summary>
    Private Sub s_evサービス種類ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim c As Control
        Dim chk As CheckBox

        For Each c In GroupBox5.Controls
            If TypeOf c Is CheckBox Then
                chk = TryCast(c, CheckBox)

                If chk.Enabled Then
                    chk.Checked = 0 < InStr(DirectCast(sender, Control).Text, "する")
                End If
            End If
        Next

        If 0 < InStr(DirectCast(sender, Control).Text, "する") Then
            DirectCast(sender, Control).Text = "全てチェックしない"
        Else
            DirectCast(sender, Control).Text = "全てチェックする"
        End If
    End Sub

    Private Sub s_show氏名情報()
        ' Set while the text boxes are filled here, so txt姓名やカナ_Changed does not copy half-updated
        ' box contents back into the name fields.
        isIgnoreTextChanged = True

        sei = ""
        mei = ""
        seiKana = ""
        meiKana = ""

        Dim i As Integer
        Dim adoObj As cAdo

        Dim data姓() As String
        Dim dataカナ() As String

        Dim str姓 As String
        Dim strカナ As String


        Dim now As String = fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日())

        ' Compares the last digit of the timestamp as a string, so "5" to "9" give 男性 and "0" to
        ' "4" give 女性.
        seibetu = IIf("4" < Mid(now, Len(now)), "男性", "女性")
        Label6.Text = seibetu

        ' Takes the last character of the selected ComboBox1 item, narrowed to half-width, as an
        ' index into the six-entry given-name arrays below. Only an item ending in a digit from 0
        ' to 5 stays in range.
        Dim index As Integer = FCLib.fc.ToInt(StrConv(Mid(ComboBox1.SelectedItem, Len(ComboBox1.SelectedItem)), VbStrConv.Narrow))

        mei = New String() {"零", "一", "二", "三", "四", "五"}(index)

        meiKana = ""

        mei += IIf(seibetu = "男性", "郎", "子")
        meiKana += IIf(seibetu = "男性", New String() {"ｾﾞﾛ", "ｲﾁ", "ｼﾞ", "ｻﾌﾞ", "ｼ", "ｺﾞ"}(index) & "ﾛｳ", New String() {"ﾚｲ", "ｲﾁ", "ﾌﾐ", "ﾐﾂ", "ﾖｼ", "ｲﾂ"}(index) & "ｺ")

        TextBox4.Text = meiKana
        TextBox5.Text = mei

        ' Builds a Showa date from the time part of the timestamp (characters 9–10, 11–12 and
        ' 13–14). Year is (9–10 + 13–14) mod 10 + 2, giving 2–11. Month is (11–12 + 13–14) mod 11
        ' + 1, giving 1–11. Day is (13–14) mod 27 + 1, giving 1–27, which is valid in every month.
        ' For example, 14, 30 and 45 give year 11, month 10 and day 19.
        birth = DateJp.CDate("昭和" & ((fc.ToInt(Mid(now, 9, 2)) + fc.ToInt(Mid(now, 13, 2))) Mod 10 + 2) & "年" & ((fc.ToInt(Mid(now, 11, 2)) + fc.ToInt(Mid(now, 13, 2))) Mod 11 + 1) & "月" & fc.ToInt(Mid(now, 13, 2)) Mod 27 + 1 & "日")
        Label7.Text = fc.d日付関係.和暦YMD(birth)


        ' Uses the characters from position 7 of the current time string onward as the starting
        ' surname index. A tail of "37" picks entry 37.
        Dim index辻 As Integer = FCLib.fc.ToInt(Mid(fc.d日付関係.時間HMS(fc.d日付関係.当日()), 7))

        data姓 = New String() {"青木", "井上", "内田", "遠藤", "小川", "川田", "木下", "工藤", "児玉", "佐藤", "渋谷", "鈴木", "瀬戸", "園田", "高木", "千葉", "土屋", "寺田", "遠山", "内藤", "西村", "沼田", "根本", "野沢", "服部", "平井", "藤田", "別所", "本田", "前川", "三浦", "村井", "目黒", "森口", "山田", "結城", "吉田", "渡辺", "北海", "青森", "秋田", "岩手", "山形", "福島", "宮城", "栃木", "群馬", "茨城", "埼玉", "千葉", "東京", "神奈川", "新潟", "富山", "石川", "福井", "山梨", "長野", "岐阜", "静岡", "愛知", "三重", "滋賀", "京都", "大阪", "兵庫", "奈良", "和歌山", "鳥取", "島根", "岡山", "広島", "山口", "徳島", "愛媛", "香川", "高知", "福岡", "佐賀", "宮崎", "熊本", "鹿児島", "沖縄", "長崎", "大分", "麻生", "多摩", "川崎", "中原", "宮前", "春", "夏", "秋", "冬", "東", "西", "南", "北"}
        dataカナ = New String() {"ｱｵｷ", "ｲﾉｳｴ", "ｳﾁﾀﾞ", "ｴﾝﾄﾞｳ", "ｵｶﾞﾜ", "ｶﾜﾀﾞ", "ｷﾉｼﾀ", "ｸﾄﾞｳ", "ｺﾀﾞﾏ", "ｻﾄｳ", "ｼﾌﾞﾔ", "ｽｽﾞｷ", "ｾﾄ", "ｿﾉﾀﾞ", "ﾀｶｷﾞ", "ﾁﾊﾞ", "ﾂﾁﾔ", "ﾃﾗﾀﾞ", "ﾄｳﾔﾏ", "ﾅｲﾄｳ", "ﾆｼﾑﾗ", "ﾇﾏﾀ", "ﾈﾓﾄ", "ﾉｻﾞﾜ", "ﾊｯﾄﾘ", "ﾋﾗｲ", "ﾌｼﾞﾀ", "ﾍﾞｯｼｮ", "ﾎﾝﾀﾞ", "ﾏｴｶﾜ", "ﾐｳﾗ", "ﾑﾗｲ", "ﾒｸﾞﾛ", "ﾓﾘｸﾞﾁ", "ﾔﾏﾀﾞ", "ﾕｳｷ", "ﾖｼﾀﾞ", "ﾜﾀﾅﾍﾞ", "ﾎｯｶｲ", "ｱｵﾓﾘ", "ｱｷﾀ", "ｲﾜﾃ", "ﾔﾏｶﾞﾀ", "ﾌｸｼﾏ", "ﾐﾔｷﾞ", "ﾄﾁｷﾞ", "ｸﾞﾝﾏ", "ｲﾊﾞﾗｷ", "ｻｲﾀﾏ", "ﾁﾊﾞ", "ﾄｳｷｮｳ", "ｶﾅｶﾞﾜ", "ﾆｲｶﾞﾀ", "ﾄﾔﾏ", "ｲｼｶﾜ", "ﾌｸｲ", "ﾔﾏﾅｼ", "ﾅｶﾞﾉ", "ｷﾞﾌ", "ｼｽﾞｵｶ", "ｱｲﾁ", "ﾐｴ", "ｼｶﾞ", "ｷｮｳﾄ", "ｵｵｻｶ", "ﾋｮｳｺﾞ", "ﾅﾗ", "ﾜｶﾔﾏ", "ﾄｯﾄﾘ", "ｼﾏﾈ", "ｵｶﾔﾏ", "ﾋﾛｼﾏ", "ﾔﾏｸﾞﾁ", "ﾄｸｼﾏ", "ｴﾋﾒ", "ｶｶﾞﾜ", "ｺｳﾁ", "ﾌｸｵｶ", "ｻｶﾞ", "ﾐﾔｻﾞｷ", "ｸﾏﾓﾄ", "ｶｺﾞｼﾏ", "ｵｷﾅﾜ", "ﾅｶﾞｻｷ", "ｵｵｲﾀ", "ｱｻｵ", "ﾀﾏ", "ｶﾜｻｷ", "ﾅｶﾊﾗ", "ﾐﾔﾏｴ", "ﾊﾙ", "ﾅﾂ", "ｱｷ", "ﾌﾕ", "ﾋｶﾞｼ", "ﾆｼ", "ﾐﾅﾐ", "ｷﾀ"}

        ' Builds a prefix from the check boxes. CheckBox2 wins and gives 生単. CheckBox3 gives 公,
        ' with 減 added when CheckBox5 is also checked. CheckBox5 alone gives 減. Otherwise there is
        ' no prefix.
        If CheckBox2.Checked Then
            sei &= "生単"
            seiKana &= "ｺﾀﾝ"
        ElseIf CheckBox3.Checked Then
            sei &= "公"
            seiKana &= "ｺ"

            If CheckBox5.Checked Then
                sei &= "減"
                seiKana &= "ｹﾞﾝ"
            End If
        ElseIf CheckBox5.Checked Then
            sei &= "減"
            seiKana &= "ｹﾞﾝ"
        Else
            sei &= ""
        End If

        i = 0
        str姓 = sei & data姓(index辻)
        strカナ = seiKana & dataカナ(index辻)

        ' Searches for a surname that is not yet in M_利用者_個人. The first check uses the clock-based
        ' candidate, and after each hit the next candidate is taken from the list in order
        ' starting at entry 0. If every checked candidate exists, the value left is the one
        ' assigned in the final pass.
        For i = 0 To data姓.Length - 1
            Dim result As Boolean = False

            For Each adoObj In New SelectAll("M_利用者_個人", String.Format("[姓] = '{0}'", str姓), "", Nothing)
                result = True
            Next

            If result = False Then
                Exit For
            Else
                str姓 = sei & data姓(i)
                strカナ = seiKana & dataカナ(i)
            End If
        Next
        sei = str姓
        seiKana = strカナ

        TextBox2.Text = strカナ
        TextBox3.Text = str姓

        isIgnoreTextChanged = False
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The order of steps matters here. The Furigana helpers attach before the change handlers are
    ''' added. ComboBox1 is set before its SelectedIndexChanged handler is added, so the start-up
    ''' selection does not regenerate the name, and s_show氏名情報 is called once later.
    ''' </summary>
    Private Sub dlg利用者追加_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        execトータルテスト更新_前準備()
        m姓ふりがな = New 施設版.IMEComp.Furigana(TextBox3)
        m名ふりがな = New 施設版.IMEComp.Furigana(TextBox5)
        AddHandler TextBox2.TextChanged, AddressOf txt姓名やカナ_Changed
        AddHandler TextBox3.TextChanged, AddressOf txt姓名やカナ_Changed
        AddHandler TextBox4.TextChanged, AddressOf txt姓名やカナ_Changed
        AddHandler TextBox5.TextChanged, AddressOf txt姓名やカナ_Changed

        ' Uses the time string tail mod 5, so the combo index set below lies between 2 and 6.
        Dim index月 As Integer = FCLib.fc.ToInt(Mid(fc.d日付関係.時間HMS(fc.d日付関係.当日()), 7)) Mod 5

        ComboBox1.SelectedIndex = index月 + 2
        AddHandler ComboBox1.SelectedIndexChanged, AddressOf Button1_Click

        AddHandler CheckBox1.CheckedChanged, AddressOf evCheckBox1_Click

        date開始日._My日付 = fc.d日付関係.当日()

        Dim s_認証事業所 As String = PropDB.FC_認証時の事業所番号

        Dim jigyosyo As cCashJigyosyo = Nothing
        jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(43))

        If "" = jigyosyo.PK_サービス事業者 Then
        End If

        ' The authenticated office goes first when it has an office number. After it come the
        ' other offices that offer service 43 or 46, with the same office skipped by its key and a
        ' suffix added when 46 is offered. The first entry is selected when the list is not empty.
        With ComboBox5
            If "" <> jigyosyo.事業所番号 Then
                .Items.Add(New cComboData(jigyosyo.事業所番号 & " " & jigyosyo.GetKobetuMeisyo(43), jigyosyo.PK_サービス事業者))
            End If

            For Each cJigyosyo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                If Nothing Is cJigyosyo Then
                    Continue For
                End If

                If (False = cJigyosyo.GetTantoService(43)) AndAlso
                    (False = cJigyosyo.GetTantoService(46)) Then
                    Continue For
                End If

                If cJigyosyo.PK_サービス事業者 = jigyosyo.PK_サービス事業者 Then
                    Continue For
                End If

                .Items.Add(New cComboData(cJigyosyo.事業所番号 & " " & cJigyosyo.GetKobetuMeisyo(43) & CStr(IIf(cJigyosyo.GetTantoService(46), "(+予防あり)", "")), cJigyosyo.PK_サービス事業者))

            Next

            If 0 < .Items.Count Then
                .SelectedIndex = 0
            End If
        End With

        s_show氏名情報()

        s_showサービス種類()

        If fc.Is老健版 Then
            If cCashJigyosyo.f_Get施設区分_タイプ(0) = cCashJigyosyo.en施設区分_タイプ.ユニット施設 Then
                radioユニット型個室.Checked = True
            End If
        ElseIf fc.Is特養版 Then
            If cCashJigyosyo.f_Get施設区分_タイプ(0) = cCashJigyosyo.en施設区分_タイプ.ユニット施設 Then
                radioユニット型個室.Checked = True
            End If
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        s_show氏名情報()
    End Sub

    Private Sub evCheckBox1_Click(sender As Object, e As EventArgs)
        ' Checking the box selects entry 2 of ComboBox2 only when nothing is selected yet, so an
        ' earlier choice is kept. Unchecking clears the selection.
        If CheckBox1.Checked Then
            If ComboBox2.SelectedItem Is Nothing Then
                ComboBox2.SelectedIndex = 2
            End If
        Else
            ComboBox2.SelectedItem = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Appends the reading produced by IME conversion of the surname box to the surname kana box.
    ''' Each conversion adds to the text rather than replacing it.
    ''' </summary>
    Private Sub m姓ふりがな_Converted(sender As System.Object, e As IMEComp.ConvertedEventArgs) Handles m姓ふりがな.Converted
        TextBox2.Text &= e.FuriganaString
    End Sub

    Private Sub m名ふりがな_Converted(sender As System.Object, e As IMEComp.ConvertedEventArgs) Handles m名ふりがな.Converted
        TextBox4.Text &= e.FuriganaString
    End Sub


    Private Sub txt姓名やカナ_Changed(sender As System.Object, e As System.EventArgs)
        If isIgnoreTextChanged Then
            Exit Sub
        End If

        Dim txtBox As TextBox
        txtBox = DirectCast(sender, TextBox)


        ' Emptying a name box also empties its kana box, because the Furigana handlers only ever
        ' append. All four boxes are then copied into the fields, whichever box changed.
        If txtBox.Equals(TextBox3) Then
            '姓が変更されたとき
            If "" = txtBox.Text Then
                TextBox2.Text = ""
            End If
        ElseIf txtBox.Equals(TextBox5) Then
            '名が変更されたとき
            If "" = txtBox.Text Then
                TextBox4.Text = ""
            End If
        End If

        seiKana = TextBox2.Text
        sei = TextBox3.Text
        meiKana = TextBox4.Text
        mei = TextBox5.Text
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires for the button being unchecked. The early exit lets only the newly
    ''' checked button choose the meal setting: ショート selects three meals, and 入所 selects a whole
    ''' day.
    ''' </summary>
    Private Sub radio入所_短期Click(sender As Object, e As EventArgs) Handles radioショート.CheckedChanged, radio入所.CheckedChanged
        Dim radio As RadioButton = DirectCast(sender, RadioButton)
        If radio.Checked = False Then
            Exit Sub
        End If

        If radio.Equals(radioショート) Then
            radio朝昼夕の3食.Checked = True
        Else
            radio食事一日分.Checked = True
        End If
    End Sub

    Private Sub btn平成26年度4月版テストデータ生成Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim 作成年月 As Integer = 201403
        If MsgBox("【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(作成年月)) & "分】 のテストデータを自動生成しますか？",
                  MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If


        ' The Shift state is read before generation starts, so holding Shift at the click skips
        ' the copy prompt even if the key is released during the long run.
        Dim bShiftキーは押されているか As Boolean = My.Computer.Keyboard.ShiftKeyDown

        s_createテストデータ_平成26年度4月版(作成年月)

        If bShiftキーは押されているか OrElse MsgBox("続いて、翌月へ複写しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            s_copyテストデータ_平成23年3月から平成23年4月へ(作成年月)
        End If

        MsgBox("テストデータを自動生成しました。")
    End Sub

    ''' <summary>
    ''' Copies the 作成年月 rows of the monthly results table and the monthly provision-form table into
    ''' the following month. For example, 201403 becomes 201404. Each table's source rows are read
    ''' fully into a list before the append cursor opens, and each copy gets a fresh GUID update key
    ''' and the new month.
    ''' </summary>
    Private Sub s_copyテストデータ_平成23年3月から平成23年4月へ(ByVal i作成年月 As Integer)
        Dim i対象年月 As Integer = fc.d日付関係.西暦YM_Int翌月または前月(i作成年月, 1)

        Dim strMsg As String = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i対象年月)) & "分】 のテストデータを前月から複写します..."
        Dim f_pgb As New d請求計算_進行状況
        f_pgb.Text = "データ複写中..."
        f_pgb.Total利用者数 = 9999
        f_pgb.lblMsg.Text = strMsg
        f_pgb.lblMsg.Refresh()
        f_pgb.Show(Me)
        fc._DoEvents()

        ' The lock taken here is shared by every select and append below, through adoObject.
        Dim adoObject As cAdo = mLock.LockDB

        Try
            'まず月単位情報
            Dim x月単位情報s As New List(Of cV4_請求_月単位情報)

            For Each adoObj As cAdo In New SelectUpdate("T_実績管理_月間個人実績_月単位", mV4_Ado.SQL_検索_対象年月(i作成年月), adoObject)
                Dim data As cV4_請求_月単位情報 = New cV4_請求_月単位情報("", 0)
                data.LoadData_Ado(adoObj)

                x月単位情報s.Add(data)

                With f_pgb
                    .lblMsg.Text = strMsg & " 『月単位情報』 " & x月単位情報s.Count & " 件目を読込中..."
                    .lblMsg.Refresh()
                End With
            Next

            With f_pgb.pbar進行状況
                .Minimum = 0
                .Value = 0
                .Maximum = x月単位情報s.Count
                .Refresh()
            End With

            For Each adoObj As cAdo In New SelectAppend("T_実績管理_月間個人実績_月単位", adoObject)
                Dim data As cV4_請求_月単位情報
                Dim lst As cFor(Of cV4_請求_月単位情報) = New cFor(Of cV4_請求_月単位情報)(x月単位情報s, cFor(Of cV4_請求_月単位情報).en処理順.先頭から)
                For Each data In lst
                    adoObj.Append()
                    data.更新キー = System.Guid.NewGuid.ToString
                    data.対象年月 = i対象年月
                    data.SaveData_Ado(adoObj)

                    ' Math.Min keeps Value at or below Maximum, because a ProgressBar throws when
                    ' Value goes past Maximum.
                    f_pgb.pbar進行状況.Value = Math.Min(f_pgb.pbar進行状況.Maximum, f_pgb.pbar進行状況.Value + 1)

                    With f_pgb
                        .lblMsg.Text = strMsg & " 『月単位情報』を複写中 (" & (lst._pInt処理中Index + 1) & "/" & x月単位情報s.Count & ")"
                        .lblMsg.Refresh()
                    End With
                Next
            Next

            Dim x提供票データs As New List(Of cV4_提供票_月間DB_データ)
            For Each adoObj As cAdo In New SelectUpdate("T_予定管理_提供票_月間", mV4_Ado.SQL_検索_対象年月(i作成年月), adoObject)
                Dim data As cV4_提供票_月間DB_データ = New cV4_提供票_月間DB_データ()
                data.LoadData_Ado(adoObj)

                x提供票データs.Add(data)

                With f_pgb
                    .lblMsg.Text = strMsg & " 『提供票データ』 " & x提供票データs.Count & " 件目を読込中..."
                    .lblMsg.Refresh()
                End With
            Next

            ' The progress bar is reset for the second table, so its count starts again at zero.
            With f_pgb.pbar進行状況
                .Minimum = 0
                .Value = 0
                .Maximum = x提供票データs.Count
                .Refresh()
            End With

            For Each adoObj As cAdo In New SelectAppend("T_予定管理_提供票_月間", adoObject)
                Dim data As cV4_提供票_月間DB_データ
                Dim lst As cFor(Of cV4_提供票_月間DB_データ) = New cFor(Of cV4_提供票_月間DB_データ)(x提供票データs, cFor(Of cV4_提供票_月間DB_データ).en処理順.先頭から)

                For Each data In lst
                    adoObj.Append()
                    data.更新キー = System.Guid.NewGuid.ToString
                    data.対象年月 = i対象年月
                    data.SaveData_Ado(adoObj)

                    f_pgb.pbar進行状況.Value = Math.Min(f_pgb.pbar進行状況.Maximum, f_pgb.pbar進行状況.Value + 1)

                    With f_pgb
                        .lblMsg.Text = strMsg & " 『提供票データ』を複写中 (" & (lst._pInt処理中Index + 1) & "/" & x提供票データs.Count & ")"
                        .lblMsg.Refresh()
                    End With
                Next
            Next

            ' On success the lock is released. On any exception CancelLockDB is called instead and
            ' the exception is rethrown. The progress form closes in both cases.
            mLock.UnLockDB(adoObject)
        Catch ex As Exception
            mLock.CancelLockDB(adoObject)
            f_pgb.Close()
            Throw
        End Try
        f_pgb.Close()
    End Sub

End Class
