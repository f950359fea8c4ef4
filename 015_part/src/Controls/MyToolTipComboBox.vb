''' <summary>A combo box whose entries (cToolTipComboData) show their description as a tooltip when picked.</summary>
Partial Public Class MyToolTipComboBox
    Inherits ComboBox

    Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
        Dim d As cToolTipComboData = TryCast(SelectedItem, cToolTipComboData)
        Tip.SetToolTip(Me, If(d Is Nothing, "", d.ToolTip))
        MyBase.OnSelectedIndexChanged(e)
    End Sub
End Class
