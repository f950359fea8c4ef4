''' <summary>A MyCombo職員情報 that lists only the staff a Finder職員情報 lets through (all valid ones without a finder; of
''' _指定サービス種類 when set): _InitCombo検索 makes the list anew, _AddCombo検索 adds to it.</summary>
Partial Public Class MyCombo職員情報_検索
    Inherits MyCombo職員情報

    Public Sub _InitCombo検索(finder As Finder職員情報)
        Items.Clear()
        If _Isリスト先頭に空行あり Then Items.Add(New cComboData(_空行のキャプション, ""))
        _AddCombo検索(finder)
    End Sub

    Public Sub _AddCombo検索(finder As Finder職員情報)
        If mCashManager.mSyokuinJoho Is Nothing Then Return
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
            If s Is Nothing OrElse s.SyokuinCode = "" OrElse Not s.IsYuko OrElse (finder IsNot Nothing AndAlso Not finder.isSatisfiedBy(s)) Then Continue For
            If _指定サービス種類 > 0 AndAlso s.GetTantoService(_指定サービス種類) = "" Then Continue For
            If Not Items.Cast(Of cComboData).Any(Function(c) c.内部キー = s.SyokuinCode) Then Items.Add(New cComboData(s.氏名, s.SyokuinCode))
        Next
    End Sub
End Class
