''' <summary>Values the billing check reads, gathered from the schedule classes.</summary>
Public Class CALC計算済の定数
    ''' <summary>The サービス提供体制強化加算 codes of every service type (the Shared Codeサービス提供体制… fields of the cV4_月間スケジュールNN classes).</summary>
    Public Shared ReadOnly Property Fix定数_キー_サービス提供体制強化加算_種類 As List(Of String)
        Get
            Dim ret As New List(Of String)
            For Each t As Type In GetType(CALC計算済の定数).Assembly.GetTypes()
                If Not t.Name.StartsWith("cV4_月間スケジュール") Then Continue For
                For Each f As Reflection.FieldInfo In t.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                    If f.Name.StartsWith("Codeサービス提供体制") AndAlso f.FieldType Is GetType(String) AndAlso "" <> CStr(f.GetValue(Nothing)) Then ret.Add(CStr(f.GetValue(Nothing)))
                Next
            Next
            Return ret
        End Get
    End Property
End Class
