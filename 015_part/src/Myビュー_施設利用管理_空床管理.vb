''' <summary>
''' The vacant-bed screen's room view. f施設利用管理_空床管理 sets on it exactly the members of the rooms-by-day
''' view (Clickスケジュール, Click利用者, Items, 対象日, 表示用_Items), so it is that view.
''' </summary>
Public Class Myビュー_施設利用管理_空床管理
    Inherits Myビュー_日常業務_外出外泊管理
End Class
