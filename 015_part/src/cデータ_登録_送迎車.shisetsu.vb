' The default constructor binds the record to table M_登録情報_送迎車, then passes three column names to
' ModifyList.
Partial Public Class cデータ_登録_送迎車
    Public Sub New()
        Me.New(Nothing, "M_登録情報_送迎車")
        ModifyList("PK_送迎車") : ModifyList("送迎車名") : ModifyList("表示順")
    End Sub
End Class
