''' <summary>
''' The placeholder row type of the vacancy screen's list (c施設利用管理_床部屋状況表示.mViewList); no
''' member of it is used.
''' </summary>
Public Class cデータ_施設系_空床管理_ダミー
    Inherits cデータ_基本
End Class
