Imports System.Reflection

''' <summary>
''' The designer's Part1 creates every control but places only some. Part2 to Part6 name the rest
''' after their fields, put the tab pages in their tab controls, and lay the others out plainly:
''' each control goes, in the order the controls are declared, into the empty group box or panel
''' declared last before it (or the current tab page, or the form), one under another.
''' </summary>
Partial Class f登録_職員画面

    Private Function 宣言順コントロール() As List(Of Control)
        Dim ret As New List(Of Control)
        For Each p As PropertyInfo In GetType(f登録_職員画面).GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If GetType(Control).IsAssignableFrom(p.PropertyType) Then ret.Add(CType(p.GetValue(Me, Nothing), Control))
        Next
        Return ret
    End Function

    Private Sub InitializeComponentPart2()
        For Each p As PropertyInfo In GetType(f登録_職員画面).GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            Dim c As Control = If(GetType(Control).IsAssignableFrom(p.PropertyType), CType(p.GetValue(Me, Nothing), Control), Nothing)
            If c IsNot Nothing AndAlso c.Name = "" Then c.Name = p.Name
        Next
        ' The staff code and name boxes bind to their M_登録情報_職員 columns by their tags.
        Me.txt職員コード.Tag = "職員コード,varchar,50" : Me.txt姓.Tag = "職員名称_姓,varchar,50" : Me.txt名.Tag = "職員名称_名,varchar,50"
        Me.txt姓_かな.Tag = "職員名称_姓F,varchar,50" : Me.txt名_かな.Tag = "職員名称_名F,varchar,50"
    End Sub

    Private Sub InitializeComponentPart3()
        Me.tab居宅版.TabPages.AddRange(New TabPage() {TabPage1, TabPage2, TabPage3, TabPage4, TabPage5, TabPage6, TabPage7, TabPage8, TabPage9, TabPage10, TabPage11})
        Me.tab特養版.TabPages.AddRange(New TabPage() {TabPage17, TabPage20, TabPage21})
        Me.tab老健版.TabPages.AddRange(New TabPage() {TabPage16, TabPage19, TabPage23, TabPage24})
        Me.tab介護医療院版.TabPages.AddRange(New TabPage() {TabPage12, TabPage13, TabPage14, TabPage15})
    End Sub

    Private Sub InitializeComponentPart4()
        Dim page As Control = Nothing, box As Control = Nothing
        For Each c As Control In 宣言順コントロール()
            If TypeOf c Is TabPage Then
                page = c : box = Nothing
                Continue For
            End If
            Dim isBox As Boolean = (TypeOf c Is GroupBox OrElse TypeOf c Is Panel) AndAlso c.Controls.Count = 0
            If c.Parent Is Nothing Then
                Dim parent As Control = If(TypeOf c Is TabControl, Me, If(isBox, If(page, Me), If(box, If(page, CType(Me, Control)))))
                If TypeOf c Is TabControl Then page = Nothing : box = Nothing
                Dim y As Integer = 16
                For Each s As Control In parent.Controls
                    y = Math.Max(y, s.Bottom + 3)
                Next
                c.Location = New Point(6, y)
                parent.Controls.Add(c)
            End If
            If isBox Then box = c
        Next
    End Sub

    Private Sub InitializeComponentPart5()
        For Each c As Control In 宣言順コントロール()
            If TypeOf c Is GroupBox OrElse TypeOf c Is Panel Then c.AutoSize = True
            If TypeOf c Is PictureBox Then CType(c, System.ComponentModel.ISupportInitialize).EndInit()
        Next
    End Sub

    Private Sub InitializeComponentPart6()
        For Each c As Control In 宣言順コントロール()
            c.ResumeLayout(False)
            If TypeOf c Is TabControl Then
                Dim w As Integer = 400, h As Integer = 200
                For Each pg As TabPage In CType(c, TabControl).TabPages
                    For Each s As Control In pg.Controls
                        w = Math.Max(w, s.Right + 30) : h = Math.Max(h, s.Bottom + 50)
                    Next
                Next
                c.Size = New Size(w, h)
            End If
        Next
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
