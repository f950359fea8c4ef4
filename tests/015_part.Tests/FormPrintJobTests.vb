Imports System.IO
Imports Xunit

''' <summary>
''' Printed forms laid out by their own cells, read back from the PDF with the words' places (pdftotext -bbox).
''' </summary>
Partial Public Class PrintJobTests

    ''' <summary>The words of the PDF printed since the start, each with its page (from 1) and box in points, and each page's size.</summary>
    Private Function PrintedWords() As (Pages As List(Of SizeF), Words As List(Of (Page As Integer, Text As String, Box As RectangleF)))
        Printed()
        Dim pdf = Directory.GetFiles(PdfDir, "*.pdf").Except(mPdfsBefore).Single
        Dim pages As New List(Of SizeF), words As New List(Of (Integer, String, RectangleF))
        Dim n = Function(m As Text.RegularExpressions.Match, a As String) CSng(Val(m.Groups(a).Value))
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(Shell("pdftotext", "-bbox """ & pdf & """ -"), "<page width=""(?<w>[\d.]+)"" height=""(?<h>[\d.]+)""|<word xMin=""(?<l>[\d.]+)"" yMin=""(?<t>[\d.]+)"" xMax=""(?<r>[\d.]+)"" yMax=""(?<b>[\d.]+)"">(?<s>[^<]*)<")
            If m.Groups("w").Success Then pages.Add(New SizeF(n(m, "w"), n(m, "h"))) : Continue For
            words.Add((pages.Count, Net.WebUtility.HtmlDecode(m.Groups("s").Value), RectangleF.FromLTRB(n(m, "l"), n(m, "t"), n(m, "r"), n(m, "b"))))
        Next
        Return (pages, words)
    End Function

    ''' <summary>
    ''' 維持管理 → FAX連絡票印刷, the screen's copy added: page 1 is two columns of label | value rows inside the paper,
    ''' page 2 the copy of the frame's client area.
    ''' </summary>
    <Fact>
    Public Sub FaxForm_PrintedAsTwoColumnsOfLabelAndValue_WithTheScreensCopy()
        Start()
        Open(Of Form)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録) ' leaves the TOP screen
        Open(Of Form)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_業務日誌)
        Open(Of Form)(en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_TOP)
        Dim frame = Run.メインフレームForm
        Click(CType(Run.クライアントForm, f維持管理_TOP画面).btnFAX連絡票印刷)
        Dim p = PrintedWords()
        Assert.Equal(2, p.Pages.Count)
        Assert.True(p.Pages(0).Width > p.Pages(0).Height, p.Pages(0).ToString)
        ' Every word of page 1 lies on the paper.
        Dim words = p.Words.Where(Function(w) w.Page = 1).ToList
        Assert.All(words, Sub(w) Assert.True(w.Box.Left >= 0 AndAlso w.Box.Right <= p.Pages(0).Width AndAlso w.Box.Bottom <= p.Pages(0).Height, $"{w.Text} {w.Box}"))
        Dim at = Function(t As String) words.Where(Function(w) w.Text = t).OrderBy(Function(w) w.Box.Top).Last.Box ' the form's, not the heading's (ＴＥＬ, ＦＡＸ)
        Dim level = Sub(label As String, value As String) Assert.True(Math.Abs(at(value).Top - at(label).Top) < 3 AndAlso at(value).Left > at(label).Right, $"{value} {at(value)} beside {label} {at(label)}")
        ' The left column: labels at the paper's left, one under the other, a value on its label's row to its right.
        Dim labels = {"事業所名称", "サービス計画事業所名", "住", "ＴＥＬ", "担当者名", "Ｏ", "ＣＰＵ種別", "画面解像度", "ドライブ情報", "パソコン区分", "プリンター名", "外部バックアップの手段**"}.Select(at).ToArray
        For i = 1 To labels.Length - 1
            Assert.True(labels(i).Top > labels(i - 1).Bottom AndAlso labels(i).Left < labels(0).Right / 2, $"{i}: {labels(i)} under {labels(i - 1)}")
        Next
        level("ＴＥＬ", "ＦＡＸ") : level("担当者名", "利用者数：1名") : level("画面解像度", "搭載メモリ容量") : level("パソコン区分", "デスクトップ・ノート")
        ' The right column: its labels one under the other right of the left column, the first level with its first row.
        level("事業所名称", "連絡区分**") : level("連絡区分**", "要望")
        Dim right = {"連絡区分**", "標", "機能名**", "内"}.Select(at).ToArray
        Assert.True(right(0).Left > at("利用者数：1名").Right, $"{right(0)}")
        For i = 1 To right.Length - 1
            Assert.True(right(i).Top > right(i - 1).Bottom AndAlso Math.Abs(right(i).Left - right(0).Left) < 3, $"{i}: {right(i)} under {right(i - 1)}")
        Next
        ' Page 2: the frame's client area, without the screen below and right of it.
        Dim img = Shell("pdfimages", "-list """ & Directory.GetFiles(PdfDir, "*.pdf").Except(mPdfsBefore).Single & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(2).Select(Function(l) l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)).Single(Function(c) c(0) = "2")
        Assert.Equal({frame.ClientSize.Width, frame.ClientSize.Height}, {CInt(img(3)), CInt(img(4))})
    End Sub

    ''' <summary>施設日常業務 → 報告連絡's 印刷, its dialog's 印刷: the page is portrait, header, rows and footer on the paper.</summary>
    <Fact>
    Public Sub Report_PrintedPortrait_HeaderRowsAndFooterOnThePaper()
        Start()
        Dim f = Open(Of f日常業務_報告連絡)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡)
        Click(f.btn行追加)
        Dim row = CType(f.Panel追加行.Controls(0), My記録系_行_基本)
        row.画面_分類.ComboBox1.Text = "申し送り" : row.画面_内容.TextBox1.Text = "夜間は良眠"
        Click(f.btn保存)
        mPress = "btnOK"
        Click(f.btn印刷)
        Dim p = PrintedWords()
        Dim page = p.Pages.Single
        Assert.True(page.Height > page.Width, page.ToString)
        Assert.All(p.Words, Sub(w) Assert.True(w.Box.Left >= 0 AndAlso w.Box.Right <= page.Width AndAlso w.Box.Bottom <= page.Height, $"{w.Text} {w.Box}"))
        Dim at = Function(t As String) p.Words.First(Function(w) w.Text.StartsWith(t)).Box
        ' The header (the print date and the creator's line at its right), the row, the footer's facility and page number.
        For Each t In {"印刷日", "作成者", "申し送り", "夜間は良眠", "介護保険施設名"}
            Assert.Contains(p.Words, Function(w) w.Text.StartsWith(t))
        Next
        Assert.Contains(p.Words, Function(w) w.Text = "1" AndAlso w.Box.Top > at("介護保険施設名").Bottom)
        ' The title stands over the page's middle.
        Dim title = p.Words.Single(Function(w) w.Text = "報告連絡一覧").Box
        Assert.True(Math.Abs(title.Left + title.Width / 2 - page.Width / 2) < page.Width / 10, $"{title} on {page}")
    End Sub
End Class
