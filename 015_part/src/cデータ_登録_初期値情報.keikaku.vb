Partial Public Class cデータ_登録_初期値情報
    ''' <summary>M_初期値情報.TMSと利用者情報の連携を行う: resident information is linked with TMS.</summary>
    Public TMSと利用者情報の連携を行う As Boolean
End Class
