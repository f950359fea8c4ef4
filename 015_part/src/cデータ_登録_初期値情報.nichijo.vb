Partial Public Class cデータ_登録_初期値情報
    ''' <summary>The excretion aids offered in 排泄記録 (d排泄_排泄用具): names, each EncodeChar'd, joined by tabs.</summary>
    Public 排泄記録_排泄用具_項目名 As String
End Class
