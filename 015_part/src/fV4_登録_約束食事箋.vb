''' <summary>
''' Declares public class fV4_登録_約束食事箋; this declaration itself adds no members or logic.
''' </summary>
Public Class fV4_登録_約束食事箋

End Class
