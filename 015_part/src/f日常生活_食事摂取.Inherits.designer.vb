Partial Public Class f日常生活_食事摂取
    Inherits System.Windows.Forms.Form

End Class
