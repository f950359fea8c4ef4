''' <summary>
''' One row of the care-record list: shows one Iデータ_ケア記録.
''' </summary>
Public Class ケア記録行表示Ctl
    Inherits UserControl
End Class
