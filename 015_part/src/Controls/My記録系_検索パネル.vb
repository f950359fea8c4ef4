''' <summary>The search row of a record screen (パネル種類: which screen): cmb検索利用者 lists the valid residents
''' after "(全員)" (cmb検索利用者Refresh); Init puts the search back to everyone.</summary>
Partial Public Class My記録系_検索パネル
    Inherits UserControl

    Public Enum eパネル種類
        報告連絡
    End Enum

    Public Property パネル種類 As eパネル種類
    Public WithEvents cmb検索利用者 As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}

    Public Sub New()
        Controls.Add(cmb検索利用者)
    End Sub

    Public Sub cmb検索利用者Refresh()
        cmb検索利用者.Items.Clear()
        cmb検索利用者.Items.Add(New cComboData("(全員)", ""))
        For Each r As cCashRiyosya In If(mCashManager.mRiyosya, New cCashRiyosya() {})
            If r IsNot Nothing AndAlso r.IsYuko Then cmb検索利用者.Items.Add(New cComboData(r.simei, r.PK_Key))
        Next
        cmb検索利用者.SelectedIndex = 0
    End Sub

    Public Sub Init()
        If cmb検索利用者.Items.Count > 0 Then cmb検索利用者.SelectedIndex = 0
    End Sub
End Class
