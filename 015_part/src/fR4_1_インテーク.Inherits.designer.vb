Partial Class fR4_1_インテーク
    Inherits System.Windows.Forms.Form

End Class
