' Checks three controls on their own, with no program running: each is built in code, its
' protected event methods are raised by reflection, and its values, events and laid-out lines are
' compared.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>The value handling of MyDate, the click events of MyButton and the line layout of PrintPageBreak.</summary>
Public Class ControlTests
    ''' <summary>
    ''' Looks the method up on Control, so it reaches only On* methods declared there, e.g. OnClick
    ''' or OnValidating.
    ''' </summary>
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    <Fact>
    Public Sub MyDate_ReadsInput_EmptyIsNoDate_InvalidTextGivesBackTheLastDate()
        Dim d As New MyDate, changes As Integer = 0, byCode As New List(Of Boolean)
        AddHandler d._MyTextChanged, Sub(s, e) changes += 1
        AddHandler d.TextBox1.TextChanged, Sub(s, e) byCode.Add(d.NotChanging)
        ' Setting the date from code writes the era form into the text box. That TextChanged sees
        ' NotChanging as True.
        d._My日付 = #4/1/2024#
        Assert.Equal("令和 06年04月01日", d.TextBox1.Text)
        ' Eight digits are read as year, month, day: "20240510" becomes 2024-05-10.
        d.TextBox1.Text = "20240510"
        Assert.Equal(#5/10/2024#, d._My日付)
        ' An era-letter form is read too: R06 is Reiwa 6, that is 2024.
        d.TextBox1.Text = "R06/06/01"
        Assert.Equal(#6/1/2024#, d._My日付)
        d.TextBox1.Text = "2024/13/45"
        ' Validating the invalid text restores the last valid date and rewrites its era text. That
        ' rewrite counts as a change from code.
        Raise(d.TextBox1, "OnValidating", New CancelEventArgs)
        Assert.Equal(#6/1/2024#, d._My日付)
        Assert.Equal("令和 06年06月01日", d.TextBox1.Text)
        d.TextBox1.Text = ""
        ' Empty text gives New Date, the default date, rather than keeping the last value.
        Assert.Equal(New Date, d._My日付)
        ' Six TextChanged events in order: the date set from code (True), three typed texts
        ' (False), the restore on validating (True) and the clear (False). Each one also raised
        ' _MyTextChanged, so changes is 6.
        Assert.Equal({True, False, False, False, True, False}, byCode.ToArray)
        Assert.Equal(6, changes)
    End Sub

    <Fact>
    Public Sub MyButton_ClickingMayCancel_OnOffButtonTurnsOverWithUnClick()
        Dim b As New MyButton, log As New List(Of String), cancel As Boolean = True
        ' The ByRef flag set in _MyClicking cancels the click, so the first raise logs nothing.
        AddHandler b._MyClicking, Sub(s As MyButton, ByRef isCancel As Boolean) isCancel = cancel
        AddHandler b._MyClick, Sub(s, e) log.Add("click")
        Raise(b, "OnClick", EventArgs.Empty)
        Assert.Empty(log)
        cancel = False
        Raise(b, "OnClick", EventArgs.Empty)
        Assert.Equal({"click"}, log.ToArray)
        ' With no _MyUnClick handler a click leaves the selected state False.
        Assert.False(b._MyIs選択状態)

        ' Once _MyUnClick has a handler, clicks alternate click and unclick, and the state is
        ' False again after the pair.
        AddHandler b._MyUnClick, Sub(s, e) log.Add("unclick")
        Raise(b, "OnClick", EventArgs.Empty)
        Raise(b, "OnClick", EventArgs.Empty)
        Assert.Equal({"click", "click", "unclick"}, log.ToArray)
        Assert.False(b._MyIs選択状態)
    End Sub

    <Fact>
    Public Sub PrintPageBreak_RecordTakesItsLongestCell_ColumnThatMissedRecordsIsFilled()
        Dim c1 As New PrintPageBreak.PrintOneLineStringColumList, c2 As New PrintPageBreak.PrintOneLineStringColumList
        ' A cell width of 3 splits "abcdef" into "abc" and "def".
        Dim r1 As New PrintPageBreak.PrintSentenceOneLineList From {New cレポート_印刷.PrintSentenceCellNormalText(False, "abcdef", 3, c1)}
        r1.CreatePrintCellList()
        Dim r2 As New PrintPageBreak.PrintSentenceOneLineList From {New cレポート_印刷.PrintSentenceCellNormalText(False, "x", 3, c1), New cレポート_印刷.PrintSentenceCellNormalText(False, "y", 3, c2)}
        r2.CreatePrintCellList()
        Dim r3 As New PrintPageBreak.PrintSentenceOneLineList From {New cレポート_印刷.PrintSentenceCellNormalText(False, "1234", 3, c1)}
        r3.CreatePrintCellList()
        Dim g As New PrintPageBreak.PrintOneLineStringColumListGroup From {c1, c2}
        ' Every record is stretched to its longest cell: r1 has 2 lines, r2 has 1 and r3 has 2,
        ' giving 5 lines in each column.
        g.SetLinesMaxSentenceLength()
        Assert.Equal(5, g.SentenceLength)
        Assert.Equal({"abc", "def", "x", "123", "4"}, c1.Select(Function(l) l.Text).ToArray)
        ' c2 gets empty lines for r1 and r3, which had no cell in it, so both columns keep the
        ' same length.
        Assert.Equal({"", "", "y", "", ""}, c2.Select(Function(l) l.Text).ToArray)
        ' IsFastLine marks each record's first line: abc, x and 123.
        Assert.Equal({True, False, True, True, False}, c1.Select(Function(l) l.IsFastLine).ToArray)
        ' IsLastLine marks each record's last line, also on filled lines: positions 2, 3 and 5.
        Assert.Equal({False, True, True, False, True}, c2.Select(Function(l) l.IsLastLine).ToArray)
    End Sub
End Class
