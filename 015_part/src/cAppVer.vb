Imports FCLib
Partial Public Class cAppVer

End Class
