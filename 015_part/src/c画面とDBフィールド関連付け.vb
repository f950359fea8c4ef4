' Binds public fields of a data object to WinForms controls through reflection and copies values
' between them in both directions. f_Make画面フィールド紐付け_リスト is called once per field to build the
' binding list, load combo items and hook change events. After that, f_ClearData resets the data
' object, f_Data2Screen fills the controls from it and f_Screen2Data reads the controls back into
' it. Change events from any bound control are forwarded as _MyIsUpdate, except while
' f_Data2Screen is writing to the controls. Each list entry is itself an instance of this class,
' used only as a record of a field, its controls and their options.
Imports FCLib

Public Class c画面とDBフィールド関連付け

	''' <summary>
	''' Raised by s_イベント補足 when a bound control changes; sender and e are passed on unchanged from
	''' the control's own event.
	''' </summary>
	Public Event _MyIsUpdate(sender As Object, e As EventArgs)	'*** 更新ワークの QryFine データ　と　画面 を 紐づけた

	''' <summary>
	''' Filled only on the instance that makes the bindings; the entries it holds are new instances
	''' whose own list stays Nothing.
	''' </summary>
	Dim m画面とDBフィールド関連付け_リスト As List(Of c画面とDBフィールド関連付け)
	''' <summary>
	''' Read and written with GetValue and SetValue on whatever data instance is passed to the copy
	''' methods.
	''' </summary>
	Public fi項目情報 As Reflection.FieldInfo	'*** DBプロパティ Reflection


	''' <summary>
	''' The type of the first control decides how the entry is handled; only radio button groups use
	''' more than one control, matched by index to ラジオボタン値List.
	''' </summary>
	Public ctlリスト As List(Of Control)
	Public isチェックボックスは反転値 As Boolean		'*** チェックBoxのみ
	Public ラジオボタン値List() As String      '*** 紐付けられたフィールドが文字列の場合, ラジオボタンのタグ値のリストを、フィールドの入る可能性順に指定
	Public コンボボタンなどの複数値List() As cComboData	'*** 属するフィールドの内のコードの種類をリスト指定
	''' <summary>
	''' Read only by f_ClearData.
	''' </summary>
	Public デフォルト値 As Object
	''' <summary>
	''' Applied at binding time to TextBox.MaxLength or to the history combo's limit, and kept on
	''' the entry.
	''' </summary>
	Public 最大文字数 As Integer


	''' <summary>
	''' True only during f_Data2Screen, so changes made by the program do not raise _MyIsUpdate.
	''' </summary>
	Private mIs画面更新フラグ_抑制中 As Boolean


	''' <summary>
	''' For example, field Code bound to TextBox1 and TextBox2 gives "Code= TextBox1 TextBox2".
	''' </summary>
	Public Function toString() As String
		Dim effe As String = ""
		effe &= Me.fi項目情報.Name & "="
		If Me.ctlリスト IsNot Nothing Then
			For Each ctl As Control In Me.ctlリスト
				effe &= " " & ctl.Name
			Next
		End If
		Return effe
	End Function

    ''' <summary>
    ''' GetFields with no flags returns the public instance and shared fields of this binding class
    ''' itself, so the array lists fi項目情報, ctlリスト and the other public fields here, not those of a
    ''' data object.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFields As Reflection.FieldInfo()
        Get
            Dim fi() As Reflection.FieldInfo
            Dim type_ As Type = GetType(c画面とDBフィールド関連付け)
            fi = type_.GetFields()
            Return fi
        End Get
    End Property


    ''' <summary>
    ''' Returns True only when a new entry was added; a missing field, a field already bound, or a
    ''' combo with no item list returns False.
    ''' </summary>
    Public Function f_Make画面フィールド紐付け_リスト(iPublicFields As Reflection.FieldInfo(),
											iPublic変数名の一部 As String, iList() As Control,
											Optional iチェックボックスは反転値 As Boolean = False,
											Optional iラジオボタン値List() As String = Nothing,
											Optional iコンボボタンなどの複数値List() As cComboData = Nothing,
											Optional iデフォルト値 As Object = Nothing,
											Optional i最大文字入力数 As Integer = 0) As Boolean
		If Me.m画面とDBフィールド関連付け_リスト Is Nothing Then
			Me.m画面とDBフィールド関連付け_リスト = New List(Of c画面とDBフィールド関連付け)
		End If

		Dim Self As c画面とDBフィールド関連付け = Nothing
		Dim fi項目情報 As Reflection.FieldInfo = Nothing

		For Each pf As Reflection.FieldInfo In iPublicFields
			' InStr gives a 1-based position or 0, so this is a substring match where the first
			' field in iPublicFields order wins; for example, part "Code" matches "CodeA" if that
			' field comes before "Code".
			If 0 < InStr(pf.Name, iPublic変数名の一部) Then
				fi項目情報 = pf
				Exit For
			End If
		Next
        If fi項目情報 Is Nothing Then
            fc._Assert(False, "Public変数未定義 - " & iPublic変数名の一部)
            Return False
        End If

        ' A field that is already bound is rejected without an assertion, so a repeated call keeps
        ' the first binding's controls and options.
        For Each 既存 As c画面とDBフィールド関連付け In Me.m画面とDBフィールド関連付け_リスト
			If fi項目情報.Equals(既存.fi項目情報) Then
				Return False
			End If
		Next

		Self = New c画面とDBフィールド関連付け
		Me.m画面とDBフィールド関連付け_リスト.Add(Self)
		With Self
			.fi項目情報 = fi項目情報
			' Copies the array, so later changes to iList do not reach the entry.
			.ctlリスト = New List(Of Control)(iList)
			.isチェックボックスは反転値 = iチェックボックスは反転値
			.ラジオボタン値List = iラジオボタン値List
			.コンボボタンなどの複数値List = iコンボボタンなどの複数値List
			.デフォルト値 = iデフォルト値
			.最大文字数 = i最大文字入力数

			' Combo items are loaded into the control only here, which is what lets f_Data2Screen
			' later find an item by its 内部キー.
			If TypeOf iList(0) Is ComboBox OrElse TypeOf iList(0) Is MyComboButton Then
				If .コンボボタンなどの複数値List Is Nothing Then
					fc._Assert(False, "コンボボックスの初期値リストが未指定 - " & iPublic変数名の一部)
					Return False
				Else
					If TypeOf iList(0) Is ComboBox Then
						Dim cmb As ComboBox = TryCast(iList(0), ComboBox)
						For Each item As cComboData In .コンボボタンなどの複数値List
							cmb.Items.Add(item)
						Next
						' The handler belongs to Me, so Me's suppression flag and Me's _MyIsUpdate
						' cover every entry.
						AddHandler cmb.SelectedIndexChanged, AddressOf s_イベント補足
					Else
						Dim cmb As MyComboButton = TryCast(iList(0), MyComboButton)
						For Each item As cComboData In .コンボボタンなどの複数値List
							cmb.Items.Add(item)
						Next
						AddHandler cmb.SelectedIndexChanged, AddressOf s_イベント補足
					End If
				End If
			ElseIf TypeOf iList(0) Is MyHistoryCombo Then
				' This is only an assertion; the limit is still assigned when it is zero.
				fc._Assert(0 < i最大文字入力数, "Myヒストリコンボには、最大全角文字数を指定すること")
				Dim cmb As MyHistoryCombo = TryCast(iList(0), MyHistoryCombo)
				cmb._MyMax漢字文字数 = i最大文字入力数
				cmb._Myデータ読込み("")
				' The history combo reports edits through its own _MyTextChanged event rather than
				' a standard control event.
				AddHandler cmb._MyTextChanged, AddressOf s_イベント補足
			ElseIf TypeOf iList(0) Is CheckBox Then
				AddHandler TryCast(iList(0), CheckBox).CheckedChanged, AddressOf s_イベント補足
			ElseIf TypeOf iList(0) Is TextBox Then
				fc._Assert(0 < i最大文字入力数, "TextBoxには、最大文字数を指定すること")
				Dim txt As TextBox = iList(0)
				txt.MaxLength = i最大文字入力数
				' The IME is turned on for every bound TextBox.
				txt.ImeMode = ImeMode.[On]
				AddHandler TryCast(iList(0), TextBox).TextChanged, AddressOf s_イベント補足
			ElseIf TypeOf iList(0) Is RadioButton Then
				' Unlike the other kinds, every button in the group is hooked, because each button
				' raises its own CheckedChanged.
				For Each rb As Control In .ctlリスト
					AddHandler TryCast(rb, RadioButton).CheckedChanged, AddressOf s_イベント補足
				Next
			End If
		End With
		Return True
	End Function
	Private Sub s_イベント補足(sender As Object, e As EventArgs)
		If Me.mIs画面更新フラグ_抑制中 Then 'f_Data2Screen 中かもしれない
			Return
		End If
		RaiseEvent _MyIsUpdate(sender, e)
	End Sub

	''' <summary>
	''' Only controls held in the entries change; other controls on the form keep their state.
	''' </summary>
	Public Sub s_SetEnabled画面コントロール(isEnabled As Boolean)
		Dim Fields紐付 As c画面とDBフィールド関連付け
		Dim ctl As Control
		For Each Fields紐付 In m画面とDBフィールド関連付け_リスト
			If Fields紐付.ctlリスト IsNot Nothing Then
				For Each ctl In Fields紐付.ctlリスト
					ctl.Enabled = isEnabled
				Next
			End If
		Next
	End Sub
	''' <summary>
	''' Writes only to dataInstance; the controls change only when f_Data2Screen runs afterwards.
	''' Without a default, String becomes "", Integer becomes Integer.MinValue and DateTime becomes
	''' DateTime.MinValue, the same empty markers that f_Screen2Data writes for a combo with no
	''' selection.
	''' </summary>
	Public Function f_ClearData(dataInstance As Object) As Boolean
		Dim Fields紐付 As c画面とDBフィールド関連付け
		For Each Fields紐付 In m画面とDBフィールド関連付け_リスト
			If Fields紐付.fi項目情報.FieldType.Equals(GetType(Boolean)) Then
				If (Fields紐付.デフォルト値 Is Nothing) Then
                    ' CBool(Nothing) is False, so an inverted checkbox with no default stores
                    ' True, which f_Data2Screen shows as unchecked.
                    If Fields紐付.isチェックボックスは反転値 Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, Not (CBool(Fields紐付.デフォルト値)))
                    Else
                        Fields紐付.fi項目情報.SetValue(dataInstance, False)
                    End If
                    Continue For
                Else
                    ' An inverted default of True stores False; the value is inverted here so that
                    ' the screen later shows the default itself.
                    If Fields紐付.isチェックボックスは反転値 Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, Not (CBool(Fields紐付.デフォルト値)))
                    Else
                        Fields紐付.fi項目情報.SetValue(dataInstance, Fields紐付.デフォルト値)
                    End If
                    Continue For
                End If
			ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(String)) Then
                If (Fields紐付.デフォルト値 Is Nothing) Then
                    Fields紐付.fi項目情報.SetValue(dataInstance, "")
                    Continue For
                End If
            ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(Integer)) Then
                If (Fields紐付.デフォルト値 Is Nothing) Then
                    Fields紐付.fi項目情報.SetValue(dataInstance, Integer.MinValue)
                    Continue For
                End If
            ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(DateTime)) Then
                If (Fields紐付.デフォルト値 Is Nothing) Then
                    Fields紐付.fi項目情報.SetValue(dataInstance, DateTime.MinValue)
                    Continue For
                End If
			End If
			' Reached when a non-Boolean field has a default, or for field types not listed above.
			Fields紐付.fi項目情報.SetValue(dataInstance, Fields紐付.デフォルト値)
		Next
		Return True
	End Function
	Public Function f_Data2Screen(dataInstance As Object) As Boolean
        ' Set before any control is written and cleared only after the whole loop has finished.
        Me.mIs画面更新フラグ_抑制中 = True

        Dim Fields紐付 As c画面とDBフィールド関連付け
		For Each Fields紐付 In m画面とDBフィールド関連付け_リスト
			If Fields紐付.ctlリスト Is Nothing OrElse 0 = Fields紐付.ctlリスト.Count Then
				Continue For
			End If
			Dim ctl As Control
			ctl = Fields紐付.ctlリスト(0)

			If TypeOf ctl Is TextBox Then
				' Relies on implicit conversion of the field value to String.
				ctl.Text = Fields紐付.fi項目情報.GetValue(dataInstance)
			ElseIf TypeOf ctl Is CheckBox Then
				Dim val As Boolean = Fields紐付.fi項目情報.GetValue(dataInstance)
				TryCast(ctl, CheckBox).Checked = IIf(Fields紐付.isチェックボックスは反転値, Not val, val)
			ElseIf TypeOf ctl Is ComboBox Then
				Dim zCmb As ComboBox
				zCmb = ctl
				Dim valString As String
				valString = Fields紐付.fi項目情報.GetValue(dataInstance)
                Dim dat As cComboData
                dat = Nothing
                ' dat is reset after each mismatch, so it stays set only when Exit For is hit. For
                ' example, with keys "01" and "02", value "02" selects the second item, while "03"
                ' leaves dat as Nothing and clears the selection.
                For Each dat In zCmb.Items
                    If valString = dat.内部キー Then
                        Exit For
                    End If
                    dat = Nothing
                Next
                If dat Is Nothing Then
                    zCmb.SelectedIndex = -1
                Else
                    zCmb.SelectedItem = dat
                End If
            ElseIf TypeOf ctl Is MyComboButton Then
                Dim zCmb As MyComboButton
                zCmb = ctl
                Dim valString As String
                valString = Fields紐付.fi項目情報.GetValue(dataInstance)
                Dim dat As cComboData
                dat = Nothing
                For Each dat In zCmb.Items
                    If valString = dat.内部キー Then
                        Exit For
                    End If
                    dat = Nothing
                Next
                If dat Is Nothing Then
                    zCmb.SelectedIndex = -1
                Else
                    zCmb.SelectedItem = dat
                End If
            ElseIf TypeOf ctl Is MyHistoryCombo Then
                Dim zHisCmb As MyHistoryCombo = ctl
                Dim val As String = Fields紐付.fi項目情報.GetValue(dataInstance)
                zHisCmb._Myデータ取得または設定 = val
            ElseIf TypeOf ctl Is RadioButton Then           'ラジオボタンの並び順と、DBのフィールドの内容は違うところが、あるかも
				Dim val As String = Fields紐付.fi項目情報.GetValue(dataInstance)
                ' A Boolean field arrives as the string "True" or "False" and is compared in lower
                ' case; False becomes "" and True becomes "1", so a Boolean group's value list
                ' should hold "" and "1".
                If Fields紐付.fi項目情報.FieldType.Equals(GetType(Boolean)) Then
                    If LCase("false") = LCase(val) Then
                        val = ""
                    Else
                        val = "1"
                    End If
                End If
                If Fields紐付.ラジオボタン値List IsNot Nothing Then
                    For idx As Integer = 0 To Fields紐付.ctlリスト.Count - 1
                        ' The second "=" is a comparison: button idx is checked exactly when val
                        ' equals ラジオボタン値List(idx), so the list must follow ctlリスト order, and a
                        ' value matching no entry leaves every button unchecked.
                        TryCast(Fields紐付.ctlリスト(idx), RadioButton).Checked = val = Fields紐付.ラジオボタン値List(idx)
                    Next
                End If
            ElseIf TypeOf ctl Is MyDate Then
				TryCast(ctl, MyDate)._My日付 = DateJp.CDate(Fields紐付.fi項目情報.GetValue(dataInstance))
			Else
				fc._Assert(False, "不明なコントロール???")
			End If
		Next
		Me.mIs画面更新フラグ_抑制中 = False
		Return True
	End Function

	''' <summary>
	''' Handles the same control kinds as f_Data2Screen in reverse, writing into dataInstance
	''' without raising any event.
	''' </summary>
	Public Function f_Screen2Data(dataInstance As Object) As Boolean
		Dim Fields紐付 As c画面とDBフィールド関連付け
		For Each Fields紐付 In m画面とDBフィールド関連付け_リスト
			If Fields紐付.ctlリスト Is Nothing OrElse 0 = Fields紐付.ctlリスト.Count Then
				Continue For
			End If
			Dim ctl As Control
			ctl = Fields紐付.ctlリスト(0)
			If TypeOf ctl Is TextBox Then
				Fields紐付.fi項目情報.SetValue(dataInstance, ctl.Text)
			ElseIf TypeOf ctl Is MyDate Then
				Fields紐付.fi項目情報.SetValue(dataInstance, TryCast(ctl, MyDate)._My日付)
			ElseIf TypeOf ctl Is CheckBox Then
				Dim val As Boolean = TryCast(ctl, CheckBox).Checked
				' Inverts again, so a round trip through f_Data2Screen keeps the stored value.
				Fields紐付.fi項目情報.SetValue(dataInstance, IIf(Fields紐付.isチェックボックスは反転値, Not val, val))
			ElseIf TypeOf ctl Is ComboBox Then
				Dim valstring As ComboBox = ctl
                ' With nothing selected the empty markers are stored; fields of any type other
                ' than String, Integer or DateTime keep their value in both branches.
                If valstring.SelectedItem Is Nothing Then
                    If Fields紐付.fi項目情報.FieldType.Equals(GetType(String)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, "")
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(Integer)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, Integer.MinValue)
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(DateTime)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, DateTime.MinValue)
                    End If
                Else
                    If Fields紐付.fi項目情報.FieldType.Equals(GetType(String)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, (TryCast(valstring.SelectedItem, cComboData)).内部キー)
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(Integer)) Then
                        ' The selected item's key is converted with fc.ToInt for Integer fields
                        ' and with DateJp.CDate for DateTime fields.
                        Fields紐付.fi項目情報.SetValue(dataInstance, fc.ToInt((TryCast(valstring.SelectedItem, cComboData)).内部キー, True))
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(DateTime)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, DateJp.CDate((TryCast(valstring.SelectedItem, cComboData)).内部キー))
                    End If
                End If
            ElseIf TypeOf ctl Is MyComboButton Then
                Dim valstring As MyComboButton = ctl
                If valstring.SelectedItem Is Nothing Then
                    If Fields紐付.fi項目情報.FieldType.Equals(GetType(String)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, "")
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(Integer)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, Integer.MinValue)
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(DateTime)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, DateTime.MinValue)
                    End If
                Else
                    If Fields紐付.fi項目情報.FieldType.Equals(GetType(String)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, valstring.SelectedItem.内部キー)
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(Integer)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, fc.ToInt(valstring.SelectedItem.内部キー, True))
                    ElseIf Fields紐付.fi項目情報.FieldType.Equals(GetType(DateTime)) Then
                        Fields紐付.fi項目情報.SetValue(dataInstance, DateJp.CDate(valstring.SelectedItem.内部キー))
                    End If
                End If
            ElseIf TypeOf ctl Is MyHistoryCombo Then
                Dim zHisCmb As MyHistoryCombo
                zHisCmb = TryCast(ctl, MyHistoryCombo)
                Fields紐付.fi項目情報.SetValue(dataInstance, zHisCmb._Myデータ取得または設定)
            ElseIf TypeOf ctl Is RadioButton Then
				' Resets the field first, so a group with no checked button stores False or "".
				If Fields紐付.fi項目情報.FieldType.Equals(GetType(Boolean)) Then
					Fields紐付.fi項目情報.SetValue(dataInstance, False)
				Else
					Fields紐付.fi項目情報.SetValue(dataInstance, "")
				End If
				If Fields紐付.ラジオボタン値List IsNot Nothing Then
					Dim idx As Integer
					For idx = 0 To Fields紐付.ctlリスト.Count - 1
						' Every checked button writes, so the last one in list order wins. A
						' Boolean field gets True for any non-empty list value; for example, list
						' {"", "1"} with the second button checked stores True, matching
						' f_Data2Screen.
						If TryCast(Fields紐付.ctlリスト(idx), RadioButton).Checked Then
							If Fields紐付.fi項目情報.FieldType.Equals(GetType(Boolean)) Then
								Fields紐付.fi項目情報.SetValue(dataInstance, Not ("" = Fields紐付.ラジオボタン値List(idx)))
							Else
								Fields紐付.fi項目情報.SetValue(dataInstance, Fields紐付.ラジオボタン値List(idx))
							End If
						End If
					Next
				End If
			End If
		Next
		Return True
	End Function
	''' <summary>
	''' For each history combo, calls _Myデータ保存 and then _Myデータ読込み, both with ""; entries bound to
	''' other controls are skipped.
	''' </summary>
	Public Function f_SaveMyヒストリコンボ履歴() As Boolean
		Dim Fields紐付 As c画面とDBフィールド関連付け
		For Each Fields紐付 In m画面とDBフィールド関連付け_リスト
			If Fields紐付.ctlリスト Is Nothing OrElse 0 = Fields紐付.ctlリスト.Count Then
				Continue For
			End If
			If TypeOf Fields紐付.ctlリスト(0) Is MyHistoryCombo Then
				TryCast(Fields紐付.ctlリスト(0), MyHistoryCombo)._Myデータ保存("")
				TryCast(Fields紐付.ctlリスト(0), MyHistoryCombo)._Myデータ読込み("")
			End If
		Next
		Return True
	End Function
End Class
