' Binds one screen control to one database column and to one field of a cデータ_基本 record object,
' which it reads and writes through reflection. Add parses a control's comma-separated tag (column
' name, type, length, then a radio value or 反) into a cItemData, sets the control's input length,
' and appends the item to a shared list. DispVal copies the field value onto the control, and
' ReadVal copies the control back into the field. SaveVal writes the field into a cAdo record and
' logs old and new values, so ReadVal must run before SaveVal for screen edits to reach the
' record. ReadVal writes Integer.MinValue or DateTime.MinValue for an empty choice or an
' unparsable date, and DispVal shows those values as empty text. Changeコントロール points an existing
' item at a different control that carries the same column name.
Imports System.Reflection

Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.s文字関係

''' <summary>
''' Each instance pairs one control with one column and one field. The same field can have several
''' instances when several radio buttons share it, and each of them holds its own ラジオボタン値.
''' </summary>
Public Class cItemData
    Public 画面_コントロール As Control  '画面上のコントロール
    ''' <summary>
    ''' For a RadioButton, this is the text stored in the field when the button is checked, and it
    ''' is compared with the field to decide whether to check the button. For a CheckBox with a
    ''' non-empty value, it is the text SaveVal writes when the field is True.
    ''' </summary>
    Public ラジオボタン値 As String = ""
    Public DB_項目名 As String = ""
    ''' <summary>
    ''' Add lowercases this value. SaveVal writes only "varchar", "int" and "datetime" columns. An
    ''' empty type in the tag becomes "datetime" for a MyCalendar and "varchar" for any other
    ''' control.
    ''' </summary>
    Public DB_タイプ As String = ""
    ''' <summary>
    ''' Comes from the tag's third part and is 0 when that part is absent or not numeric. Add turns
    ''' it into control input limits, and SaveVal cuts string values to it but skips the cut when it
    ''' is 0.
    ''' </summary>
    Public DB_長さ As Integer = 0
    Public FI_項目 As FieldInfo '項目情報を示すオブジェクト（メモリ上のフィールドを操作するため）
    Public 数値_編集パターン As String = ""
    ''' <summary>
    ''' Set by Add when the tag's fourth part is 反. DispVal and ReadVal then flip the Boolean in
    ''' both directions, so a field value of True shows an unchecked box.
    ''' </summary>
    Public Is値反転 As Boolean '各種チェックボックスの0,1のフィールド値反転用

    ''' <summary>
    ''' Builds one line of text from the column name, field name, type and length. It reads
    ''' FI_項目.Name, so FI_項目 must be set.
    ''' </summary>
    Public Function ToString() As String
        Dim ls As String = ""
        ToString = ls & "DB項目名=" & Me.DB_項目名 _
                      & " メモリ：" & Me.FI_項目.Name & " Type=" & Me.DB_タイプ & " Len=" & Me.DB_長さ
    End Function

    ''' <summary>
    ''' The tag format is column,type,length,value. For example, "氏名,,40" on a TextBox with IME on
    ''' gives column 氏名, type varchar, length 40 and MaxLength 20. An empty tag adds nothing, and
    ''' the list is changed in place.
    ''' </summary>
    Public Shared Sub Add(ByRef dbItemList As List(Of cItemData), ByVal ctlObj As Control, ByVal fldTag As String, ByVal fi As FieldInfo)
        'コントロールにバインドされたフィールドの情報を DBItemList に追加

        If fldTag = "" Then Exit Sub

        ' The duplicate check runs only when a field is given, and it looks at the control of the
        ' existing item, not at ctlObj. A match on the field name blocks the new item unless the
        ' existing item's control is a RadioButton.
        If fi IsNot Nothing Then
            For Each itm As cItemData In dbItemList
                If itm.FI_項目 IsNot Nothing Then
                    ' RadioButtonに複数指定されている場合、同じFIを参照するItemが複数になるため
                    If Not TypeOf itm.画面_コントロール Is RadioButton And itm.FI_項目.Name = fi.Name Then
                        ' ハンドリングするべきtagを通過してきたとすると、ControlとFieldInfoの重複登録を避けたい
                        Exit Sub
                    End If
                End If
            Next
        End If

        Dim ls_項目名 As String = "", ls_型 As String = ""
        Dim li_長さ As Integer = 0
        ' The reads of ar(1) to ar(3) below rely on the array returned by RedimPreserve having at
        ' least four entries, even for a one-part tag.
        Dim ar() As String = Split(fldTag, ",")
        ar = RedimPreserve(ar, 10)
        ' 1個目は 必須項目
        ls_項目名 = Null2String(ar(0))
        ls_型 = Null2String(ar(1)).ToLower
        If ls_型 = "" Then
            If TypeOf ctlObj Is MyCalendar Then
                ls_型 = "datetime"
            Else
                ls_型 = "varchar"
            End If
        End If

        ' A non-numeric length shows a message box naming the column and leaves the length at 0.
        ' The item is still added with that length.
        If Null2String(ar(2)) <> "" Then
            If Is数値(ar(2), True, True) = False Then
                MsgBox(String.Format("項目長が数字ではありません。項目名={0}, 長さ=<{1}>", ls_項目名, CStr(ar(2))))
            Else
                li_長さ = ToInt(ar(2), False)
            End If
        Else
            li_長さ = 0
        End If

        Dim ls_ラジオボタン値 As String = Null2String(ar(3))
        Dim dbItem As New cItemData
        With dbItem
            .画面_コントロール = ctlObj
            .DB_項目名 = ls_項目名
            .DB_タイプ = ls_型
            .DB_長さ = li_長さ
            .FI_項目 = fi

            ' Without an explicit fourth part, a MyRadioButton whose length is above 1 takes its
            ' own Text as ラジオボタン値. For example, a button labelled 男 with tag "性別,,2" gets 男. In
            ' every other case the given value is kept, even if it is empty.
            If ls_ラジオボタン値 = "" Then

                If ctlObj IsNot Nothing AndAlso 1 < li_長さ AndAlso TypeOf ctlObj Is MyRadioButton Then
                    .ラジオボタン値 = ctlObj.Text
                Else
                    .ラジオボタン値 = ls_ラジオボタン値
                End If
            Else
                .ラジオボタン値 = ls_ラジオボタン値
            End If

            ' The first matching control type wins. A TextBox or an editable ComboBox gets the
            ' full length, even 0, only in the Disable, Off and KatakanaHalf IME modes. Any other
            ' mode halves a positive length, and the Double result is rounded to the nearest even
            ' Integer: 10 gives 5, 5 gives 2 and 15 gives 8.
            If TypeOf ctlObj Is System.Windows.Forms.TextBox Then
                Dim tb As TextBox = CType(ctlObj, TextBox)
                If tb.ImeMode = ImeMode.Disable Or tb.ImeMode = ImeMode.Off Or tb.ImeMode = ImeMode.KatakanaHalf Then
                    tb.MaxLength = .DB_長さ
                Else
                    If 0 < .DB_長さ Then
                        tb.MaxLength = .DB_長さ / 2
                    End If
                End If
            ElseIf TypeOf ctlObj Is TransTextbox Then
                Dim tb As TransTextbox = CType(ctlObj, TransTextbox)
                If 0 < .DB_長さ Then tb.MaxLength = .DB_長さ / 2
            ElseIf TypeOf ctlObj Is CheckBox Then
                ' Comparing ar(3) with 反 marks an inverted checkbox. Clearing ラジオボタン値 afterwards
                ' sends it down SaveVal's plain Boolean path instead of the text path.
                If "反" = ar(3) Then
                    .Is値反転 = True
                    .ラジオボタン値 = ""
                End If
            ElseIf TypeOf ctlObj Is MaskedTextBox Then
                Dim mtb As MaskedTextBox = CType(ctlObj, MaskedTextBox)
                If 0 < .DB_長さ Then
                    mtb.MaxLength = .DB_長さ
                End If
            ElseIf TypeOf ctlObj Is ComboBox Then
                Dim cb As ComboBox = CType(ctlObj, ComboBox)
                ' Only an editable DropDown combo gets a length limit; a DropDownList accepts only
                ' its listed items.
                If cb.DropDownStyle = ComboBoxStyle.DropDown Then
                    If cb.ImeMode = ImeMode.Disable Or cb.ImeMode = ImeMode.Off Or cb.ImeMode = ImeMode.KatakanaHalf Then
                        cb.MaxLength = .DB_長さ
                    Else
                        If 0 < .DB_長さ Then
                            cb.MaxLength = .DB_長さ / 2
                        End If
                    End If
                End If
            ElseIf TypeOf ctlObj Is MyComboButton Then
                Dim cb As MyComboButton = CType(ctlObj, MyComboButton)
            ElseIf TypeOf ctlObj Is MyDate Then
                ' Date and numeric controls get IME disabled on their inner TextBox1. MyNumeric
                ' also takes the full length as MaxLength, even when it is 0.
                Dim d As MyDate = CType(ctlObj, MyDate)
                d.TextBox1.ImeMode = ImeMode.Disable
            ElseIf TypeOf ctlObj Is MyNumeric Then
                Dim n As MyNumeric = CType(ctlObj, MyNumeric)
                n.TextBox1.ImeMode = ImeMode.Disable
                n.TextBox1.MaxLength = .DB_長さ

            ElseIf TypeOf ctlObj Is MyHistoryCombo Then
                Dim myhis As MyHistoryCombo = CType(ctlObj, MyHistoryCombo)
                ' In kana-kanji mode a positive length is halved unless half-width katakana is
                ' fixed, so length 30 gives 15, or 30 when katakana is fixed. Outside that mode
                ' the full length is used, even when it is 0.
                If myhis._Myかな漢字モード Then
                    If 0 < .DB_長さ Then
                        If myhis._Myかな漢字モード_半角カタカナ固定 Then
                            myhis._MyMax漢字文字数 = .DB_長さ
                        Else
                            myhis._MyMax漢字文字数 = .DB_長さ / 2
                        End If
                    End If
                Else
                    myhis._MyMax漢字文字数 = .DB_長さ
                End If

            End If

            Dim ls名前 As String = ""
            If .画面_コントロール IsNot Nothing Then
                ls名前 = .画面_コントロール.Name
            End If

        End With

        ' The item is appended even when ctlObj or fi is Nothing. Only an empty tag or the
        ' duplicate-field check stops it.
        dbItemList.Add(dbItem)

    End Sub


    ''' <summary>
    ''' Integer and DateTime fields count their MinValue as empty, which matches what ReadVal writes
    ''' for an unselected list or an unparsable date. A field of any other type is never empty here.
    ''' </summary>
    Private Shared Function isItemIsNull(item As cItemData, dataInstance As cデータ_基本) As Boolean

        If item.FI_項目.FieldType.Equals(GetType(Integer)) Then
            If Integer.MinValue = CInt(item.FI_項目.GetValue(dataInstance)) Then Return True
        ElseIf item.FI_項目.FieldType.Equals(GetType(System.DateTime)) Then
            If System.DateTime.MinValue = DateJp.CDate(item.FI_項目.GetValue(dataInstance)) Then Return True
        End If

        Return False

    End Function
    ''' <summary>
    ''' Returns the field value converted to String on return, or "" for the empty markers.
    ''' </summary>
    Private Shared Function getTextValue(item As cItemData, dataInstance As cデータ_基本) As String

        If isItemIsNull(item, dataInstance) Then
            Return ""
        Else
            Return item.FI_項目.GetValue(dataInstance)
        End If

    End Function

    ''' <summary>
    ''' Pushes the field value onto the control through the first matching type branch and leaves
    ''' unlisted control types untouched. It only sets control properties and never writes the
    ''' field.
    ''' </summary>
    Public Shared Sub DispVal(item As cItemData, dataInstance As cデータ_基本)

        If item Is Nothing Then Return

        If "申込者_氏名" = item.DB_項目名 Then
            item = item
        End If

        With item
            If TypeOf .画面_コントロール Is TextBox Then
                Dim tbx As TextBox = CType(.画面_コントロール, TextBox)
                ' Before display, DecodeChar is applied to the stored text of multiline boxes.
                Dim ls As String = getTextValue(item, dataInstance)
                If tbx.Multiline Then
                    ' Tagに代替行数指定があった場合はMultiline_FC()で処理
                    ls = s文字関係.DecodeChar(ls, True)
                End If
                '20170718 現場の声-------------------------------------------------

                Dim ar() As String = Split(CStr(IIf(.画面_コントロール.Tag Is Nothing, "", .画面_コントロール.Tag)), ",")
                ' An alternate line count is taken from the tag's last comma part when that part
                ' is L followed by digits. Tag "備考,varchar,400,,L5" gives 5, and a tag without
                ' such a part leaves the count at 0.
                Dim iAltLines As Integer = 0
                If 0 < ar.Length Then
                    If "L" = Mid(ar(ar.Length - 1), 1, 1) AndAlso s文字関係.Is全部数字(Mid(ar(ar.Length - 1), 2)) Then
                        iAltLines = ToInt(Mid(ar(ar.Length - 1), 2), False)
                    End If
                End If
                ' The text is set through s_Init複数行テキストボックス_データ初期設定 together with that count, not
                ' by assigning tbx.Text.
                c画面_基本.s_Init複数行テキストボックス_データ初期設定(tbx, iAltLines, ls)
                '20170718 現場の声-------------------------------------------------

            ElseIf TypeOf .画面_コントロール Is MyNumeric Then
                Dim n As MyNumeric = CType(.画面_コントロール, MyNumeric)
                n.TextBox1.Text = getTextValue(item, dataInstance)

            ElseIf TypeOf .画面_コントロール Is MaskedTextBox Then
                Dim mt As MaskedTextBox = CType(.画面_コントロール, MaskedTextBox)
                mt.Text = getTextValue(item, dataInstance)

            ElseIf TypeOf .画面_コントロール Is TransTextbox Then
                Dim tbx As TransTextbox = CType(.画面_コントロール, TransTextbox)
                tbx.Text = getTextValue(item, dataInstance)

            ElseIf TypeOf .画面_コントロール Is MyToggleList Then
                Dim mtl As MyToggleList = CType(.画面_コントロール, MyToggleList)
                mtl.ComboBox1.Text = getTextValue(item, dataInstance)

            ElseIf TypeOf .画面_コントロール Is My家族図_画面用 Then
                Dim k家族図 As My家族図_画面用 = CType(.画面_コントロール, My家族図_画面用)
                k家族図.Data2Screen(getTextValue(item, dataInstance), False)

            ElseIf TypeOf .画面_コントロール Is Label Then
                Dim lbl As Label = CType(.画面_コントロール, Label)
                lbl.Text = getTextValue(item, dataInstance)
                ' A label bound to a column whose name contains 年月日 shows a parseable date in 和暦MD
                ' form. Other labels show the raw text.
                If 0 < InStr(.DB_項目名, "年月日") Then
                    If IsDate(lbl.Text) Then
                        lbl.Text = fc.d日付関係.和暦MD(DateJp.CDate(lbl.Text), False)
                    End If
                End If
            ElseIf TypeOf .画面_コントロール Is MyCombo職員情報 Then
                Dim cb職員 As MyCombo職員情報 = CType(.画面_コントロール, MyCombo職員情報)
                Dim ls As String = getTextValue(item, dataInstance)
                cb職員._Selected職員Key = ls
            ElseIf TypeOf .画面_コントロール Is ComboBox Then
                Dim cb As ComboBox = CType(.画面_コントロール, ComboBox)
                Dim ls As String = getTextValue(item, dataInstance)
                ' A DropDownList selects, by position, the first item whose 内部キー equals the field
                ' text, and every item is cast to cComboData. If no item matches, the selection is
                ' cleared with -1.
                If cb.DropDownStyle = ComboBoxStyle.DropDownList Then
                    Dim idx As Integer = 0
                    Dim isKeyFind As Boolean = False
                    For Each itm As Object In cb.Items
                        Dim cbd As cComboData = itm
                        If cbd.内部キー = ls Then
                            cb.SelectedIndex = idx
                            isKeyFind = True
                            Exit For
                        End If
                        idx += 1
                    Next
                    If isKeyFind = False Then cb.SelectedIndex = -1
                Else
                    ' An editable combo receives the text directly, so a value that is not in the
                    ' list still shows.
                    cb.Text = ls
                    If "" = ls Then
                        Dim val As Object = Nothing
                        For Each itm As Object In cb.Items
                            If TypeOf itm Is cComboData Then
                                If CType(itm, cComboData).表示テキスト情報(0).表示テキスト = ls Then
                                    val = itm
                                End If
                            ElseIf TypeOf itm Is String Then
                                If CStr(itm) = ls Then
                                    val = itm
                                End If
                            End If
                        Next
                        If cb.SelectedItem IsNot Nothing Then
                            cb.SelectedItem = val
                        End If
                    End If
                End If

            ElseIf TypeOf .画面_コントロール Is MyComboButton Then
                Dim cb As MyComboButton = CType(.画面_コントロール, MyComboButton)
                Dim ls As String = getTextValue(item, dataInstance)
                Dim idx As Integer = 0
                Dim isKeyFind As Boolean = False
                ' A Nothing item list is replaced by an empty one so the search loop can run. With
                ' no items, the selection ends at -1.
                If cb.Items Is Nothing Then cb.Items = New List(Of cComboData)
                For Each itm As cComboData In cb.Items
                    With itm
                        If .内部キー = ls Then
                            cb.SelectedIndex = idx
                            isKeyFind = True
                            Exit For
                        End If
                    End With
                    idx += 1
                Next
                If isKeyFind = False Then cb.SelectedIndex = -1

            ElseIf TypeOf .画面_コントロール Is MyHistoryCombo Then
                Dim cb As MyHistoryCombo = CType(.画面_コントロール, MyHistoryCombo)
                cb._Myデータ取得または設定 = getTextValue(item, dataInstance)

            ElseIf TypeOf .画面_コントロール Is MyDate Then
                Dim d As MyDate = CType(.画面_コントロール, MyDate)
                ' The date is reset to MinValue first and replaced only when the text parses as a
                ' date; Refresh then redraws the control.
                d._My日付 = System.DateTime.MinValue
                If IsDate(getTextValue(item, dataInstance)) Then
                    d._My日付 = DateJp.CDate(getTextValue(item, dataInstance))
                Else
                    d._My日付 = System.DateTime.MinValue
                End If
                d.Refresh()

            ElseIf TypeOf .画面_コントロール Is MyCalendar Then
                Dim d As MyCalendar = CType(.画面_コントロール, MyCalendar)
                ' Both defaults are cleared before parsing, so a value that is not a date leaves
                ' the calendar at 0 and MinValue. A parsed date also fills the integer day through
                ' 日付D_Int.
                d._Myデフォルト日付 = 0
                d._Myデフォルト年月 = System.DateTime.MinValue
                If IsDate(getTextValue(item, dataInstance)) Then
                    d._Myデフォルト年月 = DateJp.CDate(getTextValue(item, dataInstance))
                    d._Myデフォルト日付 = fc.d日付関係.日付D_Int(d._Myデフォルト年月)
                End If
                d.Refresh()

            ElseIf TypeOf .画面_コントロール Is MyYubin Then
                Dim y As MyYubin = CType(.画面_コントロール, MyYubin)
                ' A cMy郵便番号 takes its value through s_Disp値_警告メッセージ抑制あり. Other MyYubin controls
                ' get the text written into TextBox1.
                If TypeOf y Is cMy郵便番号 Then
                    CType(y, cMy郵便番号).s_Disp値_警告メッセージ抑制あり(getTextValue(item, dataInstance))
                Else
                    y.TextBox1.Text = getTextValue(item, dataInstance)
                End If

            ElseIf TypeOf .画面_コントロール Is MyTel Then
                Dim y As MyTel = CType(.画面_コントロール, MyTel)
                y.TextBox1.Text = getTextValue(item, dataInstance)

            ElseIf TypeOf .画面_コントロール Is MyTime Then
                Dim mt As MyTime = CType(.画面_コントロール, MyTime)
                mt.Text = getTextValue(item, dataInstance)

            ElseIf TypeOf .画面_コントロール Is CheckBox Then
                Dim ckb As CheckBox = CType(.画面_コントロール, CheckBox)
                ' The field is converted with CBool and then flipped when Is値反転 is set.
                ckb.Checked = CBool(.FI_項目.GetValue(dataInstance))
                If .Is値反転 Then ckb.Checked = Not ckb.Checked

            ElseIf TypeOf .画面_コントロール Is RadioButton Then
                Dim rdb As RadioButton = CType(.画面_コントロール, RadioButton)
                ' Each radio button that shares the field compares its own value with the field
                ' text. For example, a field of "2" checks only the button whose ラジオボタン値 is "2".
                rdb.Checked = (.ラジオボタン値 = CStr(.FI_項目.GetValue(dataInstance)))

            End If
        End With
    End Sub

    ''' <summary>
    ''' Does the reverse of DispVal. It tests control types in the same order, converts by DB_タイプ
    ''' and stores the result with SetValue, so the converted value must fit the field's declared
    ''' type.
    ''' </summary>
    Public Shared Sub ReadVal(item As cItemData, dataInstance As cデータ_基本)
        If item Is Nothing Then Return

        With item
            If TypeOf .画面_コントロール Is TextBox Then
                Dim tbx As TextBox = CType(.画面_コントロール, TextBox)
                ' For datetime, text that does not parse stores DateTime.MinValue. For int, the
                ' text goes through ToInt. Any other type stores the raw text.
                If .DB_タイプ = "datetime" Then
                    If IsDate(tbx.Text) Then
                        .FI_項目.SetValue(dataInstance, DateJp.CDate(tbx.Text))
                    Else
                        .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                    End If
                ElseIf .DB_タイプ = "int" Then
                    .FI_項目.SetValue(dataInstance, ToInt(tbx.Text, False))
                Else
                    .FI_項目.SetValue(dataInstance, tbx.Text)
                End If
            ElseIf TypeOf .画面_コントロール Is MyNumeric Then
                Dim mum As MyNumeric = CType(.画面_コントロール, MyNumeric)
                If .DB_タイプ = "int" Then
                    .FI_項目.SetValue(dataInstance, ToInt(mum.TextBox1.Text, True))
                Else
                    .FI_項目.SetValue(dataInstance, mum.TextBox1.Text)
                End If
            ElseIf TypeOf .画面_コントロール Is MaskedTextBox Then
                Dim mtb As MaskedTextBox = CType(.画面_コントロール, MaskedTextBox)
                If .DB_タイプ = "datetime" Then
                    If IsDate(mtb.Text) Then
                        .FI_項目.SetValue(dataInstance, DateJp.CDate(mtb.Text))
                    Else
                        .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                    End If
                ElseIf .DB_タイプ = "int" Then
                    .FI_項目.SetValue(dataInstance, ToInt(mtb.Text, False))
                Else
                    .FI_項目.SetValue(dataInstance, mtb.Text)
                End If

            ElseIf TypeOf .画面_コントロール Is TransTextbox Then
                Dim ttb As TransTextbox = CType(.画面_コントロール, TransTextbox)
                .FI_項目.SetValue(dataInstance, ttb.Text)

            ElseIf TypeOf .画面_コントロール Is MyToggleList Then
                Dim mtg As MyToggleList = CType(.画面_コントロール, MyToggleList)
                .FI_項目.SetValue(dataInstance, mtg.ComboBox1.Text)

            ElseIf TypeOf .画面_コントロール Is My家族図_画面用 Then
                Dim k画面 As My家族図_画面用 = CType(.画面_コントロール, My家族図_画面用)
                .FI_項目.SetValue(dataInstance, k画面.m家族図Data)

            ElseIf TypeOf .画面_コントロール Is MyCombo職員情報 Then
                Dim cb職員 As MyCombo職員情報 = CType(.画面_コントロール, MyCombo職員情報)
                .FI_項目.SetValue(dataInstance, cb職員._Selected職員Key)

            ElseIf TypeOf .画面_コントロール Is ComboBox Then
                Dim cb As ComboBox = CType(.画面_コントロール, ComboBox)
                If cb.DropDownStyle = ComboBoxStyle.DropDownList Then
                    ' With no selection, the empty marker for the column type is stored:
                    ' DateTime.MinValue, Integer.MinValue or "". DispVal shows the first two as
                    ' empty text again.
                    If cb.SelectedIndex < 0 Then
                        If .DB_タイプ = "datetime" Then
                            .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                        ElseIf .DB_タイプ = "int" Then
                            .FI_項目.SetValue(dataInstance, Integer.MinValue)
                        Else
                            .FI_項目.SetValue(dataInstance, "")
                        End If
                    Else
                        ' A selection stores the item's 内部キー, not its shown text, converted the
                        ' same way as typed text.
                        Dim cbd As cComboData = cb.SelectedItem
                        If .DB_タイプ = "datetime" Then
                            If IsDate(cbd.内部キー) Then
                                .FI_項目.SetValue(dataInstance, DateJp.CDate(cbd.内部キー))
                            Else
                                .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                            End If
                        ElseIf .DB_タイプ = "int" Then
                            .FI_項目.SetValue(dataInstance, ToInt(cbd.内部キー, False))
                        Else
                            .FI_項目.SetValue(dataInstance, cbd.内部キー)
                        End If
                    End If
                Else
                    If .DB_タイプ = "datetime" Then
                        If IsDate(cb.Text) Then
                            .FI_項目.SetValue(dataInstance, DateJp.CDate(cb.Text))
                        Else
                            .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                        End If
                    ElseIf .DB_タイプ = "int" Then
                        .FI_項目.SetValue(dataInstance, ToInt(cb.Text, False))
                    Else
                        .FI_項目.SetValue(dataInstance, cb.Text)
                    End If
                End If

            ElseIf TypeOf .画面_コントロール Is MyComboButton Then
                Dim cb As MyComboButton = CType(.画面_コントロール, MyComboButton)

                If cb.SelectedIndex < 0 Then
                    If .DB_タイプ = "datetime" Then
                        .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                    ElseIf .DB_タイプ = "int" Then
                        .FI_項目.SetValue(dataInstance, Integer.MinValue)
                    Else
                        .FI_項目.SetValue(dataInstance, "")
                    End If
                Else
                    Dim cbd As cComboData = cb.SelectedItem
                    If .DB_タイプ = "datetime" Then
                        If IsDate(cbd.内部キー) Then
                            .FI_項目.SetValue(dataInstance, DateJp.CDate(cbd.内部キー))
                        Else
                            .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                        End If
                    ElseIf .DB_タイプ = "int" Then
                        .FI_項目.SetValue(dataInstance, ToInt(cbd.内部キー, False))
                    Else
                        .FI_項目.SetValue(dataInstance, cbd.内部キー)
                    End If
                End If

            ElseIf TypeOf .画面_コントロール Is MyHistoryCombo Then
                Dim cb As MyHistoryCombo = CType(.画面_コントロール, MyHistoryCombo)
                .FI_項目.SetValue(dataInstance, cb._Myデータ取得または設定)

            ElseIf TypeOf .画面_コントロール Is MyDate Then
                Dim d As MyDate = CType(.画面_コントロール, MyDate)
                ' isNullDate decides whether the date is empty, and an empty date stores
                ' DateTime.MinValue.
                If Not isNullDate(d._My日付) Then
                    .FI_項目.SetValue(dataInstance, d._My日付)
                Else
                    .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                End If

            ElseIf TypeOf .画面_コントロール Is MyCalendar Then
                Dim d As MyCalendar = CType(.画面_コントロール, MyCalendar)
                If Not isNullDate(d._Myデフォルト年月) Then
                    ' The calendar date is turned into 西暦YMD text and parsed back with
                    ' DateJp.CDate before it is stored.
                    .FI_項目.SetValue(dataInstance, DateJp.CDate(fc.d日付関係.西暦YMD(d._Myデフォルト年月)))
                Else
                    .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                End If

            ElseIf TypeOf .画面_コントロール Is MyYubin Then
                Dim y As MyYubin = CType(.画面_コントロール, MyYubin)
                ' Postal code text that holds only spaces and hyphens is stored as "".
                .FI_項目.SetValue(dataInstance, null2YubinVal(y.TextBox1.Text))

            ElseIf TypeOf .画面_コントロール Is MyTel Then
                Dim y As MyTel = CType(.画面_コントロール, MyTel)
                .FI_項目.SetValue(dataInstance, null2TelVal(y.TextBox1.Text))

            ElseIf TypeOf .画面_コントロール Is MyTime Then
                ' The fixed date 1900/01/01 is put in front of the time text, so "09:30" stores
                ' 1900/01/01 09:30. Text that does not parse stores DateTime.MinValue.
                Dim mt As MyTime = CType(.画面_コントロール, MyTime)

                '20190107---------------------------------------------
                If IsDate("1900/01/01 " & mt.TextBox1.Text) Then
                    '20190107---------------------------------------------
                    .FI_項目.SetValue(dataInstance, DateJp.CDate("1900/01/01 " & mt.TextBox1.Text))
                Else
                    .FI_項目.SetValue(dataInstance, System.DateTime.MinValue)
                End If

            ElseIf TypeOf .画面_コントロール Is CheckBox Then
                Dim ckb As CheckBox = CType(.画面_コントロール, CheckBox)
                Dim ck As Boolean = ckb.Checked
                ' The inversion is undone before storing, so the field holds the logical value
                ' rather than the box state.
                If .Is値反転 Then ck = Not ck
                .FI_項目.SetValue(dataInstance, ck)

            ElseIf TypeOf .画面_コントロール Is RadioButton Then
                Dim rdb As RadioButton = CType(.画面_コントロール, RadioButton)
                ' Only a checked button writes its value. Unchecked buttons in the same group
                ' leave the field alone, so with none checked the field keeps its previous value.
                If rdb.Checked Then
                    .FI_項目.SetValue(dataInstance, .ラジオボタン値)
                End If

            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the input unchanged at the first character that is neither a space nor a hyphen.
    ''' Input that is empty or holds only those characters gives "". For example, "   -    " gives
    ''' "", and "123-4567" is returned as it is.
    ''' </summary>
    Private Shared Function null2YubinVal(value As String) As String
        Dim c As Char
        For Each c In value
            If c = " "c OrElse c = "-"c Then
                Continue For
            Else
                Return value
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Applies the same rule to phone text: "  -    -    " gives "", and any other character keeps
    ''' the whole text unchanged.
    ''' </summary>
    Private Shared Function null2TelVal(value As String) As String
        Dim c As Char
        For Each c In value
            If c = " "c OrElse c = "-"c Then
                Continue For
            Else
                Return value
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Writes the field into the column DB_項目名 of adoObj. Before most writes it reads the current
    ''' column value and adds a log entry when the new value differs, so the log holds what adoObj
    ''' had before this call. Columns typed other than varchar, int or datetime are skipped.
    ''' </summary>
    Public Shared Sub SaveVal(ByRef adoObj As cAdo, item As cItemData, dataInstance As cデータ_基本, 新旧値変更ログ_リスト As List(Of String))

        If item Is Nothing Then Return

        With item
            If .DB_タイプ = "varchar" Then
                If TypeOf .画面_コントロール Is CheckBox Then
                    ' A CheckBox with a stored value writes text rather than a Boolean. When the
                    ' field is True it writes the value itself; otherwise it writes an opposite
                    ' chosen from the value's first character and from its text starting at the
                    ' third character.
                    If "" <> .ラジオボタン値 Then
                        Dim value As String = .ラジオボタン値
                        Dim not該当ADL As String = "N.非該当"
                        ' For example, 1.該当 becomes 2.非該当 when unchecked, 1.あり gives 2.なし, 2.あり
                        ' gives 1.なし and Y.あり gives N.なし. Any other value falls back to N.非該当.
                        If "1" = Mid(value, 1, 1) Then
                            If "該当" = Mid(value, 3) Then
                                not該当ADL = "2.非該当"
                            ElseIf "あり" = Mid(value, 3) Then ' 1.なし　になる(CheckBoxは数値変換されている）
                                not該当ADL = "2.なし"
                            End If
                        ElseIf "2" = Mid(value, 1, 1) Then
                            If "あり" = Mid(value, 3) Then ' 1.なし　になる(CheckBoxは数値変換されている）
                                not該当ADL = "1.なし"
                            End If
                        ElseIf "Y" = Mid(value, 1, 1) Then
                            If "あり" = Mid(value, 3) Then ' 1.なし　になる(CheckBoxは数値変換されている）
                                not該当ADL = "N.なし"
                            End If
                        End If
                        Dim valString As String = value
                        If Not CBool(.FI_項目.GetValue(dataInstance)) Then
                            valString = not該当ADL
                        End If

                        ' The log compares the raw old column text with the new text.
                        Dim old As String = adoObj.GetString(.DB_項目名)
                        If old <> valString Then
                            新旧値変更ログ_リスト.Add(cデータ_基本.f_Editログ情報_新旧フィールド値(.DB_項目名, old, valString))
                        End If
                        adoObj.SetString(.DB_項目名, valString)
                    Else
                        ' A CheckBox without a value string writes a Boolean column and logs
                        ' Boolean old and new values.
                        Dim b As Boolean = CBool(.FI_項目.GetValue(dataInstance))
                        Dim old As Boolean = adoObj.GetBoolean(.DB_項目名)
                        If old <> b Then
                            新旧値変更ログ_リスト.Add(cデータ_基本.f_Editログ情報_新旧フィールド値(.DB_項目名, old, b))
                        End If
                        adoObj.SetBoolean(.DB_項目名, b)
                    End If

                ElseIf TypeOf .画面_コントロール Is RadioButton Then
                    Dim rv As String = CStr(.FI_項目.GetValue(dataInstance))
                    Dim old As String = adoObj.GetString(.DB_項目名)
                    ' The old text goes through DecodeChar before the comparison, so only a change
                    ' after decoding is logged. The log entry itself keeps the undecoded old text.
                    If DecodeChar(old, True) <> rv Then
                        新旧値変更ログ_リスト.Add(cデータ_基本.f_Editログ情報_新旧フィールド値(.DB_項目名, old, rv))
                    End If
                    adoObj.SetString(.DB_項目名, rv)
                Else
                    ' Boolean fields on other controls are written without reading the old value,
                    ' so they never add a log entry.
                    If .FI_項目.FieldType.Equals(GetType(Boolean)) Then
                        adoObj.SetBoolean(.DB_項目名, CBool(.FI_項目.GetValue(dataInstance)))
                    Else
                        Dim fldLen As Integer = .DB_長さ
                        ' Only Disable, Off and KatakanaHalf keep the full length here. Every other IME
                        ' mode halves it, with the same rounding as in Add. Example: length 100
                        ' cuts a 60-character value to 50.
                        If TypeOf .画面_コントロール Is TextBox AndAlso
                            (CType(.画面_コントロール, TextBox).ImeMode <> ImeMode.Disable _
                            AndAlso CType(.画面_コントロール, TextBox).ImeMode <> ImeMode.Off _
                            AndAlso CType(.画面_コントロール, TextBox).ImeMode <> ImeMode.KatakanaHalf) Then
                            fldLen = CInt(.DB_長さ / 2)
                        End If
                        Dim value As String = CStr(.FI_項目.GetValue(dataInstance))
                        ' A length of 0 skips the cut. Otherwise Mid keeps the first fldLen
                        ' characters.
                        If 0 < fldLen Then
                            If Len(value) > fldLen Then
                                value = Mid(value, 1, fldLen)
                            End If
                        End If
                        Dim old As String = adoObj.GetString(.DB_項目名)
                        If DecodeChar(old, True) <> value Then
                            新旧値変更ログ_リスト.Add(cデータ_基本.f_Editログ情報_新旧フィールド値(.DB_項目名, old, value))
                        End If
                        adoObj.SetString(.DB_項目名, value)
                    End If

                End If

            ElseIf .DB_タイプ = "int" Then
                ' int and datetime columns are compared as values. An empty marker such as
                ' Integer.MinValue or DateTime.MinValue is passed to SetInt or SetDate as it is.
                Dim i As Integer = CInt(.FI_項目.GetValue(dataInstance))
                Dim old As Integer = adoObj.GetInt(.DB_項目名)
                If old <> i Then
                    新旧値変更ログ_リスト.Add(cデータ_基本.f_Editログ情報_新旧フィールド値(.DB_項目名, old, i))
                End If
                adoObj.SetInt(.DB_項目名, i)

            ElseIf .DB_タイプ = "datetime" Then
                Dim dt As System.DateTime = DateJp.CDate(.FI_項目.GetValue(dataInstance))
                Dim old As System.DateTime = adoObj.GetDate(.DB_項目名)
                If old <> dt Then
                    新旧値変更ログ_リスト.Add(cデータ_基本.f_Editログ情報_新旧フィールド値(.DB_項目名, old, dt))
                End If
                adoObj.SetDate(.DB_項目名, dt)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Compares the first part of the control's tag with each item's DB_項目名 and repoints only the
    ''' first match. Field, type and length stay as Add set them, and the new control gets no
    ''' MaxLength or IME setup.
    ''' </summary>
    Public Shared Sub Changeコントロール(itemList As List(Of cItemData), ctl As Control)
        ' 複数レコード記録の場合に選択レコードの変わったコントロールに対応するItemにコントロールを差し替える

        Dim fldTag As String = Mid_指定文字直前まで(CStr(ctl.Tag), ",")

        ' Tag単位でなく、コントロール単位で作成していたDBデータ操作用リストから、
        ' コントロールの置き換え対象となるアイテムを探す。
        For Each dbItem As cItemData In itemList
            If fldTag = dbItem.DB_項目名 Then
                dbItem.画面_コントロール = ctl
                Exit For
            End If
        Next
    End Sub


End Class
