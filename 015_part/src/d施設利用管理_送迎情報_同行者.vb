''' <summary>
''' Declares a public class with no members; it adds no state or behavior beyond Object.
''' </summary>
Public Class d施設利用管理_送迎情報_同行者

End Class
