''' <summary>
''' The vacant-bed screen's room view. f施設利用管理_空床管理 sets on it exactly the members of the rooms-by-day
''' view (Clickスケジュール, Click利用者, Items, 対象日, 表示用_Items), so it is that view. Its stays' colours are its
''' own (the outing view draws its stays with them, to match): color.ini [V4空床管理] スケジュール表面色_, _明影色_,
''' _暗影色_ and the sex, else the colours of its rooms.
''' </summary>
Public Class Myビュー_施設利用管理_空床管理
    Inherits Myビュー_日常業務_外出外泊管理

    Public Shared Shadows Function Colorスケジュール表面色(is予約確定 As Boolean, 性別 As en.部屋情報_性別, is入所 As Boolean) As Color
        Return スケジュール色("スケジュール表面色_", 性別, "164,203,247")
    End Function
    Public Shared Shadows Function Colorスケジュール明影色(is予約確定 As Boolean, 性別 As en.部屋情報_性別, is入所 As Boolean) As Color
        Return スケジュール色("スケジュール明影色_", 性別, "205,253,255")
    End Function
    Public Shared Shadows Function Colorスケジュール暗影色(is予約確定 As Boolean, 性別 As en.部屋情報_性別, is入所 As Boolean) As Color
        Return スケジュール色("スケジュール暗影色_", 性別, "123,152,185")
    End Function

    Private Shared Function スケジュール色(key As String, 性別 As en.部屋情報_性別, 既定 As String) As Color
        Dim buf As String = PropIni.GetString("V4空床管理", key & 性別.ToString(), "color.ini")
        Return PropIni.ToRGB(If(buf = "", 既定, buf), 255)
    End Function
End Class
