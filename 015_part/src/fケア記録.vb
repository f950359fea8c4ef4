''' <summary>
''' Declares the public class fケア記録; this declaration adds no members.
''' </summary>
Public Class fケア記録

End Class
