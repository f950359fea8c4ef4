<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_経過記録
    Inherits System.Windows.Forms.Form

End Class
