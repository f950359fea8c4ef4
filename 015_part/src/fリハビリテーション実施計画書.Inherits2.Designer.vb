Partial Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

End Class
