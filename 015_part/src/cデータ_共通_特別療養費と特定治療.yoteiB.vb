Partial Public MustInherit Class cデータ_共通_特別療養費と特定治療
    ''' <summary>The values of the controls bound by s_InitForm into iData.</summary>
    Public Sub s_Screen2Data(Of T As cデータ_共通_特別療養費と特定治療)(ByVal iData As T)
        For Each item As cItemData In m画面項目
            cItemData.ReadVal(item, iData)
        Next
    End Sub

    ''' <summary>iData shown in the controls bound by s_InitForm.</summary>
    Public Sub s_Data2Screen(Of T As cデータ_共通_特別療養費と特定治療)(ByVal iData As T)
        s_Data2Screen(CType(iData, cデータ_共通_特別療養費と特定治療))
    End Sub
End Class
