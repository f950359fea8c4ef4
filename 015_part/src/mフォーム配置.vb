''' <summary>
''' 配置を持たない画面（コントローラのコードが使うコントロールだけの画面）の並べ方。
''' </summary>
Friend Module mフォーム配置
    ''' <summary>コントロールを上から順に並べ、列がいっぱいになれば右の列へ移る</summary>
    Public Sub Place(parent As Control, ParamArray cs() As Control)
        Dim x As Integer = 8, y As Integer = 8
        For Each c As Control In cs
            If y + 22 > Math.Max(parent.Height, 200) Then x += 210 : y = 8
            c.SetBounds(x, y, 200, 20)
            y += 22
            parent.Controls.Add(c)
        Next
    End Sub
End Module
