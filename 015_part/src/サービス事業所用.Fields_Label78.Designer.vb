Partial Class サービス事業所用
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are declared WithEvents so that Handles clauses elsewhere in the form can
    ''' attach to them. Assigning a new control to a field unhooks those handlers from the old
    ''' control and hooks them to the new one. Renaming a field breaks every Handles clause and
    ''' reference that uses the old name.
    ''' </summary>
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A RadioButton clears only the other RadioButtons that share its direct parent control.
    ''' Moving a button into a different GroupBox or Panel changes which buttons it deselects when
    ''' checked.
    ''' </summary>
    Friend WithEvents RadioButton190 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton202 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton203 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A Panel nested inside a GroupBox is a separate parent, so RadioButtons placed on it form
    ''' their own exclusive set, apart from buttons placed directly on the GroupBox.
    ''' </summary>
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton189 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton223 As System.Windows.Forms.RadioButton
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton186 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton187 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton188 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton224 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton225 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton242 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton243 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton244 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton253 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton261 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton262 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton269 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton270 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton271 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton272 As System.Windows.Forms.RadioButton
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents GroupBox43 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox44 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton241 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton254 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton255 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton256 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton257 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton258 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton259 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton260 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton263 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton264 As System.Windows.Forms.RadioButton
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox48 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    ''' <summary>
    ''' If the box is left empty, Text returns an empty string rather than Nothing, so code that
    ''' reads it should test for empty text.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    ''' <summary>
    ''' If no entry has been chosen, SelectedIndex is -1 and SelectedItem is Nothing, so code that
    ''' reads the choice must handle that case.
    ''' </summary>
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents GroupBox50 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton267 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton268 As System.Windows.Forms.RadioButton
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
End Class
