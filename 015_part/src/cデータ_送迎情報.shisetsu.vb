' Binds the record to table T_施設利用管理_送迎情報 and passes eight listed column names to ModifyList.
Partial Public Class cデータ_送迎情報
    Public Sub New()
        MyBase.New(Nothing, "T_施設利用管理_送迎情報")
        For Each f As String In New String() {"PK_送迎", "送迎区分", "FK_利用者", "FK_部屋コード", "FK_送迎車", "運転手職員コード", "同行者職員コードCSV", "送迎時メモ"}
            ModifyList(f)
        Next
    End Sub
End Class
