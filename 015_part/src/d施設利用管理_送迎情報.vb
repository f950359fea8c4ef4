''' <summary>
''' Declares a public class with no fields or methods, so instances carry only what Object provides.
''' </summary>
Public Class d施設利用管理_送迎情報

End Class
