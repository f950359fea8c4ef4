Partial Class f施設利用管理_利用申込み管理
    Inherits System.Windows.Forms.Form

End Class
