Partial Public Class f吹き出し_66_予防通所リハ

End Class
