Imports System.Reflection

''' <summary>
''' The designer's Part1 creates every control but places only some. Part2 to Part6 name the rest
''' after their fields, put the tab pages in their tab controls, and lay the others out plainly:
''' each control goes, in the order the controls are declared, into the empty group box or panel
''' declared last before it (or the current tab page, or the form); in each, the controls the
''' designer did not place flow in rows below the placed ones, each field after a caption taken
''' from its name (or its column), and the form scrolls.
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
                parent.Controls.Add(c)
            End If
            If isBox Then box = c
        Next
    End Sub

    Private Sub InitializeComponentPart5()
        For Each c As Control In 宣言順コントロール()
            If TypeOf c Is PictureBox Then CType(c, System.ComponentModel.ISupportInitialize).EndInit()
        Next
        並べる(Me, 940)
        Me.PictureBox1.SendToBack() ' the background picture
        Me.AutoScroll = True
    End Sub

    ''' <summary>A field's caption: what its name says (名前の見出し), or, for a name like TextBox2, its column; none for a bare kind and number.</summary>
    Private Shared Function 見出し(c As Control) As String
        Dim s As String = 名前の見出し(c.Name)
        Return If(s = "" AndAlso CStr(c.Tag) <> "", CStr(c.Tag).Split(","c)(0), s)
    End Function

    Private Shared Function 入力欄(c As Control) As Boolean
        Return TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox OrElse (TypeOf c Is UserControl AndAlso Not TypeOf c Is MyImage)
    End Function

    Private Shared Function 見える(c As Control) As Boolean
        Return c.Dock = DockStyle.None AndAlso Not (TypeOf c Is Label AndAlso c.Text = "")
    End Function

    Private Function 見出しラベル(p As Control, c As Control) As Label
        Dim t As String = 見出し(c)
        If t = "" Then Return Nothing
        Dim l As New Label With {.Text = t, .AutoSize = True}
        p.Controls.Add(l)
        l.Size = l.GetPreferredSize(Size.Empty)
        Return l
    End Function

    ''' <summary>
    ''' Lays out the boxes and pages inside p first, then p's own controls that the designer left
    ''' unplaced, in rows no wider than w below the placed ones; a textless label holds nothing
    ''' to see and is hidden. The designer adds a placed box's controls last one first.
    ''' </summary>
    Private Sub 並べる(p As Control, w As Integer)
        Dim cs As List(Of Control) = p.Controls.Cast(Of Control).ToList()
        For Each c As Control In cs
            If TypeOf c Is GroupBox OrElse TypeOf c Is Panel Then 並べる(c, If(c.Location.IsEmpty, 450, c.Width))
            If TypeOf c Is TabControl Then
                CType(c, TabControl).ItemSize = New Size(0, 18) ' as m宣言順レイアウト's tab row: its first page may have no caption
                For Each pg As TabPage In CType(c, TabControl).TabPages
                    If pg.Text = "" Then pg.Text = 見出し(pg)
                    並べる(pg, w - 12)
                    For Each s As Control In pg.Controls.Cast(Of Control).Where(AddressOf 見える)
                        c.Size = New Size(Math.Max(c.Width, s.Right + 14), Math.Max(c.Height, s.Bottom + 40))
                    Next
                Next
            End If
        Next
        Dim placed As List(Of Control) = cs.Where(Function(c) Not c.Location.IsEmpty OrElse c.Dock <> DockStyle.None).ToList()
        For Each c As Control In placed.Where(AddressOf 入力欄).ToList()
            Dim l As Label = 見出しラベル(p, c)
            If l Is Nothing Then Continue For
            l.Location = New Point(c.Left - l.Width - 3, c.Top + 3)
            If l.Left < 0 OrElse placed.Any(Function(s) s IsNot c AndAlso 見える(s) AndAlso s.Bounds.IntersectsWith(l.Bounds)) Then p.Controls.Remove(l) : l.Dispose()
        Next
        Dim y As Integer = If(TypeOf p Is GroupBox, 16, 6), x As Integer = 6, rowH As Integer = 0
        For Each c As Control In placed.Where(AddressOf 見える)
            y = Math.Max(y, c.Bottom + 6)
        Next
        Dim items As List(Of Control) = cs.Except(placed).ToList()
        If TypeOf p IsNot TabPage AndAlso TypeOf p IsNot Form AndAlso Not p.Location.IsEmpty Then items.Reverse()
        Dim tabAt As Point = Point.Empty
        For Each c As Control In items
            If Not 見える(c) Then c.Visible = False : Continue For
            If c.Text = "" AndAlso (TypeOf c Is ButtonBase OrElse TypeOf c Is GroupBox) Then c.Text = 見出し(c)
            If TypeOf c Is ButtonBase OrElse TypeOf c Is Label Then c.AutoSize = True : c.Size = c.GetPreferredSize(Size.Empty)
            If TypeOf c Is TabControl AndAlso Not tabAt.IsEmpty Then c.Location = tabAt : Continue For ' the edition's tabs share one place
            Dim l As Label = If(入力欄(c), 見出しラベル(p, c), Nothing)
            Dim lw As Integer = If(l Is Nothing, 0, l.Width + 3)
            If x > 6 AndAlso x + lw + c.Width > w Then x = 6 : y += rowH + 6 : rowH = 0
            If l IsNot Nothing Then l.Location = New Point(x, y + 3)
            c.Location = New Point(x + lw, y)
            If TypeOf c Is TabControl Then tabAt = c.Location
            x += lw + c.Width + 12 : rowH = Math.Max(rowH, c.Height)
        Next
        If TypeOf p Is GroupBox OrElse TypeOf p Is Panel Then
            For Each s As Control In p.Controls.Cast(Of Control).Where(AddressOf 見える)
                p.Size = New Size(Math.Max(p.Width, s.Right + 10), Math.Max(p.Height, s.Bottom + 10))
            Next
        End If
    End Sub

    Private Sub InitializeComponentPart6()
        For Each c As Control In 宣言順コントロール()
            c.ResumeLayout(False)
        Next
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
