Imports Xunit

' リハビリ計画 and 療養指導 (主治医意見書), laid out in declaration order, as a user works them; 職員 shares their caption rule.
Partial Public Class PlanJobTests

    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (d As IntPtr, screen As Integer, x As Integer, y As Integer, delay As ULong) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (d As IntPtr, button As UInteger, press As Boolean, delay As ULong) As Integer
    Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (d As IntPtr, key As UInteger, press As Boolean, delay As ULong) As Integer
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (d As IntPtr, sym As IntPtr) As UInteger
    Private Declare Function XFlush Lib "libX11.so.6" (d As IntPtr) As Integer

    ' A real click at the middle of c, then the ASCII text typed, as the X server delivers them to the program.
    Friend Shared Sub ClickAndType(c As Control, text As String)
        Static d As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim p = c.PointToScreen(New Point(c.Width \ 2, c.Height \ 2))
        XTestFakeMotionEvent(d, -1, p.X, p.Y, 0)
        XTestFakeButtonEvent(d, 1, True, 0) : XTestFakeButtonEvent(d, 1, False, 0)
        For Each k In text.Select(Function(ch) XKeysymToKeycode(d, New IntPtr(AscW(ch))))
            XTestFakeKeyEvent(d, k, True, 0) : XTestFakeKeyEvent(d, k, False, 0)
        Next
        XFlush(d)
        For i = 1 To 30
            Application.DoEvents() : Threading.Thread.Sleep(20)
        Next
    End Sub

    ' 療養指導: 新規, the doctor's name typed on 基本情報, section 1 (its 保存しますか？ answered Yes), 身長 and 体重 clicked and typed,
    ' 保存: both stored. (Mono's masked box must take the focus from its click after the section switch, or the typing is lost.)
    <Fact>
    Public Sub DoctorOpinion_HeightAndWeight_TypedAfterNew_AreStored()
        Start("")
        Dim f = Open(Of f主治医意見書)(8, minor:=en.タブシート_番号.施設サービス計画書_療養指導)
        f.Parent.Show()
        Click(f.btn新規)
        ClickAndType(f.txt医師名, "yamamoto")
        ClickAndType(f.btn1, "")
        Assert.True(f.Pnl1.Visible)
        ClickAndType(f.mtb身長, "160")
        ClickAndType(f.mtb体重, "55")
        Assert.Equal({"160", "55"}, {f.mtb身長.Text, f.mtb体重.Text})
        Assert.True(f.btn保存.Enabled)
        Click(f.btn保存)
        Dim d = cデータ_基本.MakeList(Of cデータ_主治医意見書)(c主治医意見書.DB_TBL_NAME, "").Single
        Assert.Equal({"yamamoto", "160", "55"}, {d.主治医_氏名, d.身長, d.体重})
    End Sub

    ' The sheets laid out from their declarations show no field's name with its kind's prefix as a caption (none for Label34, GroupBox3, TabPage2; 新規 for
    ' btn新規), a caption stands on its box's row, and リハビリ計画 opens on the tab of its inputs.
    <Fact>
    Public Sub RehabSheetsAndStaff_ShowNoFieldNameAsCaption()
        Start("")
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(p) p.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(all(c)))
        Dim r = Open(Of fリハビリテーション実施計画書)(0, minor:=en.タブシート_番号.施設サービス計画書_リハビリ計画)
        Assert.Same(r.TabPage日常生活社会活動1, r.TabControl1.SelectedTab)
        Assert.True(r.TabPage日常生活社会活動1.Contains(r.MyDate1))
        Assert.Equal({"", "日常生活社会活動1", "新規"}, {r.TabPage2.Text, r.TabPage日常生活社会活動1.Text, r.btn新規.Text})
        Assert.InRange(r.TabControl1.GetTabRect(0).Height, 12, 24) ' a tab of no caption as high as the others (Mono sizes the row from the first tab's caption)
        Dim d = Open(Of f主治医意見書)(8, minor:=en.タブシート_番号.施設サービス計画書_療養指導)
        For Each box As Control In {d.txt医師名, d.zip主治医}
            Dim caption = box.Parent.Controls.OfType(Of Label).Single(Function(l) l.Text = CStr(box.Tag).Split(","c)(0))
            Assert.Equal(box.Top, caption.Top)
            Assert.True(caption.Right < box.Left)
        Next
        Dim s = Open(Of f登録_職員画面)(0, en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_職員)
        For Each f As Form In {r, d, s}
            Dim fields = f.GetType.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Select(Function(p) p.Name).ToList
            Assert.Empty(all(f).Where(Function(c) fields.Contains(c.Text) AndAlso c.Text Like "[A-Za-z]*").Select(Function(c) c.Name & " " & c.Text))
        Next
    End Sub
End Class
