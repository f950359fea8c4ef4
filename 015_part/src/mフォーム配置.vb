''' <summary>
''' 配置を持たない画面（コントローラのコードが使うコントロールだけの画面）の並べ方。
''' </summary>
Friend Module mフォーム配置
    ''' <summary>コントロールを左から順に並べ、行がいっぱいになれば次の行へ移る</summary>
    Public Sub Place(parent As Control, ParamArray cs() As Control)
        Dim x As Integer = 8, y As Integer = 8
        For Each c As Control In cs
            ' With a 500-pixel client width, x runs 8 and 218, then 428 + 200 exceeds 500, so the
            ' third control wraps to y 30; the 8 < x test keeps a too-wide first control on its
            ' row.
            If 8 < x AndAlso x + 200 > parent.ClientSize.Width Then x = 8 : y += 22
            c.SetBounds(x, y, 200, 20)
            x += 210
            parent.Controls.Add(c)
        Next
    End Sub
End Module
