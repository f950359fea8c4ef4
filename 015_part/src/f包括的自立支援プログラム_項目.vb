''' <summary>
''' The plain entry part of the 包括的自立支援プログラム sheets (在宅の検討, ケアチェック表1..7): their sheet buttons, tagged as
''' the base screen finds them (新規, 保存, 削除, 印刷), and one input a field of the sheet's data class, tagged with the
''' field's name as CreateControlList binds it: a check box for a Boolean, a date for a Date, a text box for a String
''' or a number. The record's keys (作成番号, 登録seq番号, the resident) are the program's own and get none.
''' </summary>
Friend Module m包括的自立支援プログラム_項目
    Public Sub Add項目(form As Form, top As Integer, dataType As Type)
        Dim x As Integer = 420
        For Each name In {"新規", "保存", "削除", "印刷"}
            form.Controls.Add(New Button With {.Name = "btn" & name, .Text = name, .Tag = name, .Location = New Point(x, 8), .Size = New Size(76, 28)})
            x += 82
        Next
        Dim panel As New Panel With {.Location = New Point(8, top), .Size = New Size(form.ClientSize.Width - 16, form.ClientSize.Height - top - 8), .AutoScroll = True}
        Dim i As Integer = 0
        For Each fi In dataType.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            If fi.Name = "作成番号" Then Continue For
            Dim c As Control
            If fi.FieldType Is GetType(Boolean) Then
                c = New CheckBox With {.Text = fi.Name, .Tag = fi.Name & ",varchar"}
            ElseIf fi.FieldType Is GetType(Date) Then
                c = New MyDate With {.Tag = fi.Name & ",datetime"}
            ElseIf fi.FieldType Is GetType(String) OrElse fi.FieldType Is GetType(Integer) Then
                c = New TextBox With {.Tag = fi.Name & If(fi.FieldType Is GetType(String), ",varchar", ",int")}
            Else
                Continue For
            End If
            c.Name = fi.Name
            Dim left As Integer = (i Mod 2) * 480
            Dim y As Integer = (i \ 2) * 26
            If TypeOf c Is CheckBox Then
                c.SetBounds(left, y, 460, 22)
            Else
                panel.Controls.Add(New Label With {.Text = fi.Name, .Location = New Point(left, y + 3), .Size = New Size(200, 20)})
                c.SetBounds(left + 204, y, 256, 22)
            End If
            panel.Controls.Add(c)
            i += 1
        Next
        form.Controls.Add(panel)
    End Sub
End Module
