''' <summary>
''' Edit dialog of a charge record (課金記録) of the care-record list.
''' </summary>
Public Class dケア記録_課金記録
    Inherits Form
End Class
