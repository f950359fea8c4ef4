Imports System.Reflection

''' <summary>
''' For the forms whose designer pieces declare their controls but have no InitializeComponent:
''' creates the declared controls and lays them out plainly, in the order they are declared.
''' </summary>
Friend Module m宣言順レイアウト

    ''' <summary>
    ''' Creates every declared control and component of f through its WithEvents property (so Handles
    ''' clauses stay joined), names each after its field, and returns the controls in declaration order.
    ''' </summary>
    Friend Function 宣言コントロール作成(f As Form) As List(Of Control)
        Dim ret As New List(Of Control)
        For Each p As PropertyInfo In f.GetType.GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If Not p.CanWrite OrElse Not GetType(System.ComponentModel.Component).IsAssignableFrom(p.PropertyType) Then Continue For
            Dim o As Object = Activator.CreateInstance(p.PropertyType)
            p.SetValue(f, o, Nothing)
            If TypeOf o Is Control Then CType(o, Control).Name = p.Name : ret.Add(CType(o, Control))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Puts each control, in declaration order (from PictureBox1, the designer's first: the pieces' files
    ''' come in the build's order), into the box (Panel or GroupBox) declared last before it, else the
    ''' current section or tab page, else the form. Boxes go into the current section or tab page (before
    ''' any section: the first one); tab pages into the form's tab control; the tab control and the
    ''' controls of 表 into the form. The sections (980 x 440, scrolling) lie on one another under the
    ''' form's controls; the form is the borderless 1014 x 664 MDI client; the user panel takes the size
    ''' every screen gives it, a control with none (MyButton) a button's. Buttons, labels, boxes and tab
    ''' pages show what their field's name says (名前の見出し); the 新規/保存/削除/印刷 buttons get the Tag the
    ''' screen's controller finds them by. The sheet opens on the first tab page that holds a bound input.
    ''' </summary>
    Friend Sub 宣言順に配置(f As Form, ctls As List(Of Control), sections As Control(), 表 As Control())
        Dim tabs As TabControl = ctls.OfType(Of TabControl).FirstOrDefault
        Dim area As Control = Nothing, box As Control = Nothing
        Dim i As Integer = Math.Max(0, ctls.FindIndex(Function(x) x.Name = "PictureBox1"))
        f.FormBorderStyle = FormBorderStyle.None
        f.ClientSize = New Size(1014, 664)
        For Each s As Control In sections
            s.SetBounds(18, 0, 980, 440) : CType(s, ScrollableControl).AutoScroll = True
        Next
        For Each c As Control In ctls.Skip(i).Concat(ctls.Take(i))
            If TypeOf c Is ButtonBase OrElse TypeOf c Is MyButton OrElse TypeOf c Is Label OrElse TypeOf c Is GroupBox OrElse TypeOf c Is TabPage Then c.Text = 名前の見出し(c.Name)
            If TypeOf c Is Button AndAlso {"btn新規", "btn保存", "btn削除", "btn印刷"}.Contains(c.Name) Then c.Tag = c.Name.Substring(3)
            If c.Width < 8 Then c.Size = New Size(75, 23)
            If TypeOf c Is My利用者パネル Then c.Size = New Size(712, 56)
            Dim isBox As Boolean = c.GetType Is GetType(Panel) OrElse c.GetType Is GetType(GroupBox)
            Dim parent As Control = If(isBox, If(area, If(sections.FirstOrDefault, f)), If(box, If(area, f)))
            If TypeOf c Is TabPage Then parent = tabs : area = c : box = Nothing
            If TypeOf c Is TabControl Then parent = f : area = Nothing : box = Nothing : c.Width = 990
            If 表.Contains(c) Then parent = f
            If sections.Contains(c) Then
                area = c : box = Nothing
            Else
                If isBox Then c.Size = New Size(12, If(TypeOf c Is GroupBox, 22, 12))
                置く(parent, c)
                If isBox Then box = c
            End If
        Next
        If tabs IsNot Nothing Then
            tabs.Height = Math.Max(300, 658 - tabs.Top)
            tabs.ItemSize = New Size(0, 18) ' Mono makes the tab row as high as the first page's caption: none, a few pixels
            tabs.SelectedTab = If(tabs.TabPages.Cast(Of TabPage).FirstOrDefault(Function(pg) ctls.Any(Function(x) x.Tag IsNot Nothing AndAlso pg.Contains(x))), tabs.SelectedTab)
        End If
        Dim top As Integer = f.Controls.Cast(Of Control).Select(Function(x) x.Bottom + 3).DefaultIfEmpty(0).Max
        For Each s As Control In sections
            s.Top = top : f.Controls.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' A caption for a control: what its name says after its kind's prefix (btn, lbl, chk, rb, TabPage,
    ''' Label …), none where the name is only its kind and a number (Label34, GroupBox3, TabPage2).
    ''' </summary>
    Friend Function 名前の見出し(name As String) As String
        Dim s As String = name.TrimStart("ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz".ToCharArray)
        Return If(s.All(AddressOf Char.IsDigit), "", s)
    End Function

    ''' <summary>
    ''' Adds c to p right of p's last control, or in a new row under them past the row width (1000 on
    ''' the form, 940 in a container), with the label of its column that stands before it (its caption
    ''' stays on its row), or (左上) at p's top left, for a control the screen's code moves down; a box
    ''' grows to hold it, and starts a new row when it grows too wide.
    ''' </summary>
    Friend Sub 置く(p As Control, c As Control, Optional 左上 As Boolean = False)
        Dim x As Integer = 6, top As Integer = If(TypeOf p Is GroupBox, 16, 6), y As Integer = top, bottom As Integer = top, last As Control = Nothing
        For Each s As Control In p.Controls
            x = s.Right + 6 : y = s.Top : bottom = Math.Max(bottom, s.Bottom + 3) : last = s
        Next
        If 左上 Then
            x = 6 : y = top
        ElseIf x + c.Width > If(TypeOf p Is Form, 1000, 940) Then
            x = 6 : y = bottom
            If TypeOf last Is Label AndAlso last.Left > 6 AndAlso last.Name = CStr(c.Tag)?.Split(","c)(0) Then last.Location = New Point(x, y) : x = last.Right + 6
        End If
        c.Location = New Point(x, y)
        p.Controls.Add(c)
        If (p.GetType IsNot GetType(Panel) AndAlso p.GetType IsNot GetType(GroupBox)) OrElse (TypeOf p Is Panel AndAlso CType(p, Panel).AutoScroll) Then Return
        p.Size = New Size(Math.Max(p.Width, c.Right + 6), Math.Max(p.Height, c.Bottom + 6))
        If p.Left > 6 AndAlso p.Right > If(TypeOf p.Parent Is Form, 1000, 940) Then p.Location = New Point(6, p.Parent.Controls.Cast(Of Control).Where(Function(s) s IsNot p).Max(Function(s) s.Bottom + 3))
    End Sub

    ''' <summary>
    ''' The plain plan sheets (照会内容, 担当者会議): their controls from the top down, each after its caption (見出し; none
    ''' for ""). The resident panel and the page buttons as wide as the other plan sheets' designers make them, 照会内容's
    ''' rows 980 x 440, a button 76 x 26, a multi-line box four lines high, any other 400 x 20.
    ''' </summary>
    Friend Sub 上から配置(f As Form, ctls As Control(), 見出し As Func(Of Control, String))
        Dim y As Integer = 0
        For Each c As Control In ctls
            Dim caption As String = 見出し(c)
            If caption <> "" Then f.Controls.Add(New Label With {.Text = caption, .Location = New Point(8, y + If(TypeOf c Is Label, 0, 3)), .AutoSize = True})
            Dim s As Size = If(TypeOf c Is My利用者パネル, New Size(712, 56), If(TypeOf c Is My施設_計画書PageButton, New Size(700, 42), If(TypeOf c Is My照会内容パネル, New Size(980, 440),
                            If(TypeOf c Is Button, New Size(76, 26), New Size(400, If(TypeOf c Is TextBox AndAlso CType(c, TextBox).Multiline, 60, 20))))))
            c.SetBounds(If(caption = "", 8, 108), y, s.Width, s.Height)
            y += c.Height + 2
            f.Controls.Add(c)
        Next
    End Sub
End Module
