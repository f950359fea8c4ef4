''' <summary>The radio button of the input screens; its Tag names the column it keeps.</summary>
Partial Public Class MyRadioButton
    Inherits RadioButton
End Class
