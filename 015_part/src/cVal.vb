' Converts between stored code strings such as "2.あり" and WinForms radio buttons, check boxes,
' combo boxes and booleans. Reading a value mostly relies on the integer ToInt gives for it: 2 or
' above means present or applicable, anything lower means none. Writing a value joins a numeric
' prefix to the checked control's Text, so the button captions become part of the stored data.
' Grade groups use two numberings: the Ⅰ/Ⅱ/Ⅲ helpers store Ⅰ as 2, Ⅱ as 3 and Ⅲ as 4, while the Ⅳ
' variants store Ⅰ as 5, Ⅱ as 2, Ⅲ as 3 and Ⅳ as 4.
Imports FCLib.fc

Public Class cVal
    Public Const _1減算型 As String = "1.減算型"
    Public Const _2基準型 As String = "2.基準型"

    Public Shared Function _1なし() As String
        Return "1.なし"
    End Function
    Public Shared Function _2あり() As String
        Return "2.あり"
    End Function
    Public Shared Function To_1なし_or_2あり(ByVal value As Boolean) As String
        ' IIf evaluates both branches before choosing, which is harmless here because both return
        ' constants; the Object result is cast back to String.
        Return CType(IIf(value, _2あり(), _1なし()), String)
    End Function
    Public Shared Function To_1非該当_or_2該当(ByVal value As Boolean) As String
        Return CType(IIf(value, _2該当(), _1非該当()), String)
    End Function
    ''' <summary>
    ''' Only 1 and 2 have their own labels; 0, negatives and any other number all give "00.正看護師".
    ''' </summary>
    Public Shared Function To_00正看護師_or_01准看護師_or_02理学療法士(ByVal value As Integer) As String
        If 1 = value Then
            Return "01.准看護師"
        ElseIf 2 = value Then
            Return "02.理学療法士"
        End If
        Return "00.正看護師"
    End Function



    Public Shared Function _1加算なし() As String
        Return "1.加算なし"
    End Function
    Public Shared Function _2加算あり() As String
        Return "2.加算あり"
    End Function
    Public Shared Function _2加算Ⅰ() As String
        Return "2.加算Ⅰ"
    End Function
    Public Shared Function _1市町村独自加算なし() As String
        Return "1.市町村独自加算なし"
    End Function
    Public Shared Function _1非該当() As String
        Return "1.非該当"
    End Function
    Public Shared Function _2該当() As String
        Return "2.該当"
    End Function
    Public Shared Function _1対応不可() As String
        Return "1.対応不可"
    End Function
    Public Shared Function _2対応可() As String
        Return "2.対応可"
    End Function
    Public Shared Function _1減算なし() As String
        Return "1.減算なし"
    End Function
    Public Shared Function _2減算あり() As String
        Return "2.減算あり"
    End Function
    Public Shared Function _5Ⅰ() As String
        Return "5.Ⅰ"
    End Function
    Public Shared Function _2Ⅱ() As String
        Return "2.Ⅱ"
    End Function
    Public Shared Function _3Ⅲ() As String
        Return "3.Ⅲ"
    End Function
    Public Shared Function _4Ⅳ() As String
        Return "4.Ⅳ"
    End Function
    Public Shared Function _5加算Ⅰ() As String
        Return "5.加算Ⅰ"
    End Function
    Public Shared Function _2加算Ⅱ() As String
        Return "2.加算Ⅱ"
    End Function
    Public Shared Function _3加算Ⅲ() As String
        Return "3.加算Ⅲ"
    End Function
    Public Shared Function _4加算Ⅳ() As String
        Return "4.加算Ⅳ"
    End Function

    ''' <summary>
    ''' Isなし and Is非該当 are the exact complements of Isあり and Is該当; for example, a value for which
    ''' ToInt gives 1 or 0 counts as none.
    ''' </summary>
    Public Shared Function Isなし(ByVal value As String) As Boolean
        If 2 <= ToInt(value, False) Then Return False
        Return True
    End Function
    Public Shared Function Isあり(ByVal value As String) As Boolean
        If 2 <= ToInt(value, False) Then Return True
        Return False
    End Function
    Public Shared Function Is非該当(ByVal value As String) As Boolean
        If 2 <= ToInt(value, False) Then Return False
        Return True
    End Function
    Public Shared Function Is該当(ByVal value As String) As Boolean
        If 2 <= ToInt(value, False) Then Return True
        Return False
    End Function
    Public Shared Function Isあり_減算区分(ByVal value As String) As Boolean
        ' Looks only for "超" or "欠" anywhere in the text, ignoring any numeric prefix, so "定員超過"
        ' and "職員欠員" both count as present.
        If 0 < InStr(value, "超") OrElse 0 < InStr(value, "欠") Then Return True
        Return False
    End Function

    Public Shared Function Toなし_定超_人欠(ByVal value As String) As String
        ' The numeric test runs first, so when ToInt gives 4 for "4.定員超過・職員欠員" the result is
        ' "職員欠員" even though the text contains "超". A value without a dot or a leading digit falls
        ' through to the substring checks.
        If 0 < InStr(value, ".") AndAlso s文字関係.Is全部数字(Mid(value, 1, 1)) AndAlso 2 <= ToInt(value, False) Then Return "職員欠員"
        If 0 < InStr(value, "超") Then
            Return "定員超過"
        ElseIf 0 < InStr(value, "欠") Then
            Return "職員欠員"
        End If
        Return ""
    End Function
    Public Shared Function Is資格者区分_01准看護師(ByVal value As String) As Boolean
        Return 1 = ToInt(value, False)
    End Function
    Public Shared Sub ToRadioButton_なし_定超_人欠(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                              ByVal iRB定員超過 As System.Windows.Forms.RadioButton,
                                              ByVal iRB職員欠員 As System.Windows.Forms.RadioButton,
                                              ByVal value As String)
        ' Each button is set from its own substring test, and the なし button is set last; it is
        ' checked for an empty value or one containing "なし".
        iRB定員超過.Checked = (0 < InStr(value, "超"))
        iRB職員欠員.Checked = (0 < InStr(value, "欠"))
        iRBなし.Checked = ("" = value OrElse (0 < InStr(value, "なし")))
    End Sub
    Public Shared Function FromRadioButton_なし_定超_人欠(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                                     ByVal iRB定員超過 As System.Windows.Forms.RadioButton,
                                                     ByVal iRB職員欠員 As System.Windows.Forms.RadioButton) As String
        ' 職員欠員 takes precedence over 定員超過; when neither of those two buttons is checked, the
        ' result is "" rather than a "1." code.
        If iRB職員欠員 IsNot Nothing Then If iRB職員欠員.Checked Then Return "職員欠員"
        If iRB定員超過 IsNot Nothing Then If iRB定員超過.Checked Then Return "定員超過"
        Return ""
    End Function
    Public Shared Sub ToRadioButton_なし_あり(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                              ByVal iRBあり As System.Windows.Forms.RadioButton,
                                              ByVal value As String)
        If iRBなし IsNot Nothing Then iRBなし.Checked = Isなし(value)
        If iRBあり IsNot Nothing Then iRBあり.Checked = Isあり(value)
    End Sub
    Public Shared Sub ToRadioButton_なし_Ⅰ_Ⅱ(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                              ByVal iRBⅠ As System.Windows.Forms.RadioButton,
                                              ByVal iRBⅡ As System.Windows.Forms.RadioButton,
                                              ByVal value As String)
        ' Each button is assigned true or false, so a value of 4 or more clears all three. The Ⅲ
        ' overload relies on this because it sets Ⅲ before calling this method.
        If iRBⅡ IsNot Nothing Then iRBⅡ.Checked = (3 = ToInt(value, False))
        iRBⅠ.Checked = (2 = ToInt(value, False))
        If iRBなし IsNot Nothing Then iRBなし.Checked = (1 >= ToInt(value, False))
    End Sub
    Public Shared Sub ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                                 ByVal iRBⅠ As System.Windows.Forms.RadioButton,
                                                 ByVal iRBⅡ As System.Windows.Forms.RadioButton,
                                                 ByVal iRBⅢ As System.Windows.Forms.RadioButton,
                                                 ByVal value As String)
        If iRBⅢ IsNot Nothing Then iRBⅢ.Checked = (4 = ToInt(value, False))
        ToRadioButton_なし_Ⅰ_Ⅱ(iRBなし, iRBⅠ, iRBⅡ, value)
    End Sub
    Public Shared Sub ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ_Ⅳ_処遇改善や提供体制加算用(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                                 ByVal iRBⅠ As System.Windows.Forms.RadioButton,
                                                 ByVal iRBⅡ As System.Windows.Forms.RadioButton,
                                                 ByVal iRBⅢ As System.Windows.Forms.RadioButton,
                                                 ByVal iRBⅣ As System.Windows.Forms.RadioButton,
                                                 ByVal value As String)
        ' Tests from Ⅳ downwards and stops at the first match, and it only ever sets Checked to
        ' True. Here Ⅰ corresponds to 5: "5.加算Ⅰ" checks Ⅰ, while 2 checks Ⅱ. Any other number, or
        ' a match whose button is Nothing, falls through to なし.
        If iRBⅣ IsNot Nothing Then If 4 = ToInt(value, False) Then iRBⅣ.Checked = True : Return
        If iRBⅢ IsNot Nothing Then If 3 = ToInt(value, False) Then iRBⅢ.Checked = True : Return
        If iRBⅡ IsNot Nothing Then If 2 = ToInt(value, False) Then iRBⅡ.Checked = True : Return
        If iRBⅠ IsNot Nothing Then If 5 = ToInt(value, False) Then iRBⅠ.Checked = True : Return
        If iRBなし IsNot Nothing Then iRBなし.Checked = True : Return
    End Sub
    Public Shared Function FromRadioButton_なし_Ⅰ_Ⅱ(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅠ As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅡ As System.Windows.Forms.RadioButton) As String
        ' The stored label is the button's Text; a Ⅰ button captioned "加算Ⅰ" yields "2.加算Ⅰ", which
        ' matches _2加算Ⅰ.
        If iRBⅠ IsNot Nothing Then If iRBⅠ.Checked Then Return "2." & iRBⅠ.Text
        If iRBⅡ IsNot Nothing Then If iRBⅡ.Checked Then Return "3." & iRBⅡ.Text
        ' _1なし is a function called without parentheses, so this returns "1.なし"; the なし button
        ' itself is never consulted.
        Return cVal._1なし
    End Function
    Public Shared Function FromRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅠ As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅡ As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅢ As System.Windows.Forms.RadioButton) As String
        ' Ⅲ is stored with the prefix "4."; otherwise the three-button numbering applies.
        If iRBⅢ IsNot Nothing Then If iRBⅢ.Checked Then Return "4." & iRBⅢ.Text
        Return FromRadioButton_なし_Ⅰ_Ⅱ(iRBなし, iRBⅠ, iRBⅡ)
    End Function
    Public Shared Function FromRadioButton_なし_Ⅰ_Ⅱ_Ⅲ_Ⅳ(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅠ As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅡ As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅢ As System.Windows.Forms.RadioButton,
                                                     ByVal iRBⅣ As System.Windows.Forms.RadioButton) As String
        ' Uses the Ⅳ numbering, which matches ToRadioButton_..._処遇改善や提供体制加算用, so a checked Ⅰ is
        ' written as "5." and read back as Ⅰ.
        If iRBⅣ IsNot Nothing Then If iRBⅣ.Checked Then Return "4." & iRBⅣ.Text
        If iRBⅢ IsNot Nothing Then If iRBⅢ.Checked Then Return "3." & iRBⅢ.Text
        If iRBⅡ IsNot Nothing Then If iRBⅡ.Checked Then Return "2." & iRBⅡ.Text
        If iRBⅠ IsNot Nothing Then If iRBⅠ.Checked Then Return "5." & iRBⅠ.Text
        Return "1.なし"
    End Function
    Public Shared Function FromRadioButton_なし_あり(ByVal iRBなし As System.Windows.Forms.RadioButton,
                                                     ByVal iRBあり As System.Windows.Forms.RadioButton) As String
        If iRBあり IsNot Nothing Then If iRBあり.Checked Then Return "2." & iRBあり.Text
        Return cVal._1なし
    End Function

    Public Shared Sub ToCheckBox_あり(ByVal iCheckBox As System.Windows.Forms.CheckBox, ByVal value As String)
        ' Only exactly 2 ticks the box; a value for which ToInt gives 3 leaves it unticked,
        ' whereas Isあり would return True.
        If iCheckBox IsNot Nothing Then iCheckBox.Checked = (2 = ToInt(value, False))
    End Sub
    Public Shared Sub ToCheckBox_あり(ByVal iCheckBox As System.Windows.Forms.CheckBox, ByVal value As Boolean)
        If iCheckBox IsNot Nothing Then iCheckBox.Checked = (value)
    End Sub
    Public Shared Function FromCheckBox_あり(ByVal iCheckBox As System.Windows.Forms.CheckBox) As String
        ' A missing check box reads as unchecked, so the result is "1.なし".
        If iCheckBox IsNot Nothing Then Return CType(CType(IIf(iCheckBox.Checked, _2あり(), _1なし()), String), String)
        Return cVal._1なし
    End Function
    Public Shared Function FromCheckBox_該当(ByVal iCheckBox As System.Windows.Forms.CheckBox) As String
        If iCheckBox IsNot Nothing Then Return CType(CType(IIf(iCheckBox.Checked, _2該当(), _1非該当()), String), String)
        Return cVal._1非該当
    End Function
    '
    Public Shared Sub ToComboBox_選択値(ByVal iComboBox As System.Windows.Forms.ComboBox, ByVal value As String)
        If iComboBox Is Nothing Then Exit Sub
        Dim o As FCLib.cComboData
        ' Every item must be a cComboData, because For Each casts each entry to that type.
        For Each o In iComboBox.Items
            If o.内部キー = value Then
                iComboBox.SelectedItem = o
                Exit Sub
            End If
            '以下は２重定員NG対応 
            If 0 < (InStr(o.内部キー, ".")) Then 'o.内部キーは、 0.定員内 or 1.定員超過 or 2.職員欠員 or 3.定員内・職員欠員 or 4.定員超過・職員欠員  の形式である。
                ' Compares only the part before the first dot, so the value "1.定員超過" selects an
                ' item keyed "1.定員超過" or "1.他の表記" alike. The first item that matches either
                ' exactly or by prefix wins.
                If (s文字関係.Mid_指定文字直前まで(o.内部キー, ".") = s文字関係.Mid_指定文字直前まで(value, ".")) Then
                    iComboBox.SelectedItem = o
                    Exit Sub
                End If
            End If
        Next
        ' When nothing matches, the first item is selected; an empty list leaves the selection
        ' untouched.
        If 0 < iComboBox.Items.Count Then iComboBox.SelectedIndex = 0
    End Sub
    Public Shared Function FromComboBox_選択値(ByVal iComboBox As System.Windows.Forms.ComboBox) As String
        ' The combo box must not be Nothing; when nothing is selected, the result is "".
        If iComboBox.SelectedItem IsNot Nothing Then Return CType(iComboBox.SelectedItem, FCLib.cComboData).内部キー
        Return ""
    End Function

End Class
