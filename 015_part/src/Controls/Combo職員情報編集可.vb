''' <summary>A staff name box: Init lists the valid staff, and any other name may be typed.</summary>
Partial Public Class Combo職員情報編集可
    Inherits ComboBox

    Public Sub Init()
        Dim text As String = Me.Text
        Items.Clear()
        If mCashManager.mSyokuinJoho Is Nothing Then Return
        For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
            If s IsNot Nothing AndAlso s.SyokuinCode <> "" AndAlso s.IsYuko Then Items.Add(New cComboData(s.氏名, s.SyokuinCode))
        Next
        Me.Text = text
    End Sub
End Class
