Partial Class fR4_2_適正アセスメント
    Inherits System.Windows.Forms.Form

End Class
