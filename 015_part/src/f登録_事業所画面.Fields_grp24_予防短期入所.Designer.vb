Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend lets any code in this assembly reach these controls. With WithEvents, Handles clauses
    ''' in this class attach to whatever instance the field holds, so assigning a new control or
    ''' Nothing moves or drops those handlers.
    ''' </summary>
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons only exclude each other within the same parent container. Which panel owns a
    ''' button is set where the controls are built, not by the order of these declarations.
    ''' </summary>
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton136 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton396 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton397 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton398 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton399 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton400 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton401 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton402 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton403 As System.Windows.Forms.RadioButton
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' Other code in this assembly binds to this name, so renaming it means updating every Handles
    ''' clause and reference to it.
    ''' </summary>
    Friend WithEvents grp24_予防短期入所 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel164 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton161 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton162 As System.Windows.Forms.RadioButton
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel163 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton173 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton174 As System.Windows.Forms.RadioButton
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton175 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton176 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton177 As System.Windows.Forms.RadioButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These two buttons are named, unlike their neighbours. Renaming either one breaks code in
    ''' this assembly that refers to it by name.
    ''' </summary>
    Friend WithEvents radio介護予防短期生活_ユニットケア体制_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護予防短期生活_ユニットケア体制_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton178 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton391 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton392 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton393 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton394 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton395 As System.Windows.Forms.RadioButton
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton64 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton65 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton66 As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton85 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton86 As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton89 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton90 As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
End Class
