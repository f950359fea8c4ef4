' Some screens name the controls by the folders they once stood in: these names point at the one class.
Namespace BaseClass
    Public Class MyButton : Inherits FCLib.MyButton : End Class
    Public Class MyDate : Inherits FCLib.MyDate : End Class
    Public Class MyTel : Inherits FCLib.MyTel : End Class
    Public Class MyYubin : Inherits FCLib.MyYubin : End Class
    Public Class MyHistoryCombo : Inherits FCLib.MyHistoryCombo : End Class
    Public Class My利用者パネル : Inherits FCLib.My利用者パネル : End Class
End Namespace
Namespace MyCustomControl
    Public Class MyDate : Inherits FCLib.MyDate : End Class
    Public Class MyHistoryCombo : Inherits FCLib.MyHistoryCombo : End Class
    Public Class MyRadioButton : Inherits FCLib.MyRadioButton : End Class
End Namespace
Namespace MyUserControl
    Public Class My利用者パネル : Inherits FCLib.My利用者パネル : End Class
End Namespace
Namespace CustomControl
    Public Class MyDate : Inherits FCLib.MyDate : End Class
End Namespace
Namespace Controls
    Public Class MyButton : Inherits FCLib.MyButton : End Class
End Namespace
Namespace 離れたグリッド用のコントロール
    Public Class MyGradSelectList : Inherits FCLib.MyGradSelectList : End Class
End Namespace
