''' <summary>A combo entry with a description shown as its tooltip.</summary>
Partial Public Class cToolTipComboData
    Inherits cComboData

    Public ReadOnly ToolTip As String

    Public Sub New(text As String, key As String, toolTip As String)
        MyBase.New(text, key)
        Me.ToolTip = toolTip
    End Sub
End Class
